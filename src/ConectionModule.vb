' Loads query results from the Access database in the application's data folder into one shared
' DataSet and writes edited tables back. CreatSQL fills a named table and stores that table and
' its adapter in two arrays, at the table's index in the dataset. The Update_data overloads then
' fetch that adapter, build commands from its select query, and save the changes.
Imports System.Data.OleDb
Module ConectionModule
    Public Mydataset As New DataSet
    Public Mydap As OleDbDataAdapter
    ''' <summary>
    ''' Indexed by a table's position in Mydataset, so 1025 slots, from 0 to 1024.
    ''' </summary>
    Public Mydaps(1024) As OleDbDataAdapter
    Public MyComBd As New OleDbCommandBuilder

    Public Mytables(1024) As DataTable
    Public Myrow As DataRow

    Public Isadd As Boolean = False
    Public first_date As Date


    Public Sub CreatSQL(ByVal sql As String, ByVal tblname As String)
        Dim i As Integer
        Dim conStr As String
        Try
            conStr = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\data\Mydata.mdb"
            Mydap = New OleDbDataAdapter(sql, conStr)
            Mydap.Fill(Mydataset, tblname)
            ' The slot is tblname's position in the dataset; filling an existing name adds rows to
            ' that table and keeps its slot.
            i = Mydataset.Tables.IndexOf(tblname)
            Mytables(i) = Mydataset.Tables(i)
            Mydaps(i) = Mydap
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    Public Sub ClearDataset()
        Mydataset.Clear()
        ' Clear empties rows only, and Tables.Clear then removes the tables themselves.
        Mydataset.Tables.Clear()
    End Sub

    Public Sub Update_data(ByVal tblname As String)
        ' Uses the adapter that last filled tblname.
        Mydap = Mydaps(Mydataset.Tables.IndexOf(tblname))
        ' The builder derives its commands from the adapter's select query, which needs a key
        ' column for update and delete.
        MyComBd = New OleDbCommandBuilder(Mydap)
        Mydap.UpdateCommand = MyComBd.GetUpdateCommand
        Mydap.DeleteCommand = MyComBd.GetDeleteCommand
        Mydap.InsertCommand = MyComBd.GetInsertCommand
        Mydap.Update(Mydataset, tblname)
    End Sub
    ''' <summary>
    ''' i must be the slot CreatSQL gave tblname.
    ''' </summary>
    Public Sub Update_data(ByVal i As Integer, ByVal tblname As String)
        MyComBd = New OleDbCommandBuilder(Mydaps(i))
        Mydaps(i).UpdateCommand = MyComBd.GetUpdateCommand
        Mydaps(i).DeleteCommand = MyComBd.GetDeleteCommand
        Mydaps(i).InsertCommand = MyComBd.GetInsertCommand
        Mydaps(i).Update(Mydataset, tblname)
    End Sub
End Module
