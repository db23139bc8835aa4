' Stand-in for the Microsoft Jet OLE DB provider, which this machine does not have: only the
' System.Data.OleDb members that ConectionModule calls, handing the work to SQLite through
' Mono.Data.Sqlite. The database file is the connection string's Data Source; when it is missing
' it is created from the .sql file of the same name beside it. Jet's #date# literals become
' parameters, and Jet's datediff is registered as a SQLite function.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As Mono.Data.Sqlite.SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal conStr As String)
            Dim jet As New Common.DbConnectionStringBuilder With {.ConnectionString = conStr}
            Dim file As String = CStr(jet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            Dim lite As New Mono.Data.Sqlite.SqliteConnectionStringBuilder With {.DataSource = file}
            Dim cmd As New Mono.Data.Sqlite.SqliteCommand(New Mono.Data.Sqlite.SqliteConnection(lite.ConnectionString))
            If Not IO.File.Exists(file) Then
                cmd.Connection.Open()
                cmd.CommandText = IO.File.ReadAllText(IO.Path.ChangeExtension(file, ".sql"))
                cmd.ExecuteNonQuery()
                cmd.Connection.Close()
            End If
            cmd.CommandText = Text.RegularExpressions.Regex.Replace(sql, "#([^#]*)#",
                Function(m)
                    Dim name As String = "@d" & cmd.Parameters.Count
                    cmd.Parameters.Add(name, DbType.DateTime).Value = CDate(m.Groups(1).Value)
                    Return name
                End Function)
            Adapter = New Mono.Data.Sqlite.SqliteDataAdapter(cmd)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Update(dataSet, srcTable)
        End Function

        Public WriteOnly Property UpdateCommand As Common.DbCommand
            Set(ByVal value As Common.DbCommand)
                Adapter.UpdateCommand = value
            End Set
        End Property

        Public WriteOnly Property DeleteCommand As Common.DbCommand
            Set(ByVal value As Common.DbCommand)
                Adapter.DeleteCommand = value
            End Set
        End Property

        Public WriteOnly Property InsertCommand As Common.DbCommand
            Set(ByVal value As Common.DbCommand)
                Adapter.InsertCommand = value
            End Set
        End Property
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As Mono.Data.Sqlite.SqliteCommandBuilder

        Public Sub New()
            Builder = New Mono.Data.Sqlite.SqliteCommandBuilder()
        End Sub

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New Mono.Data.Sqlite.SqliteCommandBuilder(adapter.Adapter)
        End Sub

        Public Function GetUpdateCommand() As Common.DbCommand
            Return Builder.GetUpdateCommand()
        End Function

        Public Function GetDeleteCommand() As Common.DbCommand
            Return Builder.GetDeleteCommand()
        End Function

        Public Function GetInsertCommand() As Common.DbCommand
            Return Builder.GetInsertCommand()
        End Function
    End Class

    ''' <summary>Jet's datediff(interval, a, b): b less a in the unit named, as VB's DateDiff counts it.</summary>
    <Mono.Data.Sqlite.SqliteFunction(Name:="datediff", Arguments:=3, FuncType:=Mono.Data.Sqlite.FunctionType.Scalar)>
    Public Class JetDateDiff
        Inherits Mono.Data.Sqlite.SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateDiff(CStr(args(0)), args(1), args(2))
        End Function
    End Class
End Namespace
