Imports System.Data.OleDb
Module ConectionModule
    Public Myrows As DataRow()
    Public Myrow As DataRow
    ''' <summary>
    ''' Mytables and myDataAdapters are parallel: slot i holds a table and the adapter that filled
    ''' it, so Update_data can write that table back.
    ''' </summary>
    Public Mytables(0 To 11) As DataTable
    Public myDataAdapters(0 To 11) As OleDbDataAdapter
    Public chronometer As Long '计时器
    Public stm As Boolean
    Public myConnnection As OleDb.OleDbConnection
    Public sim As Boolean
    Public Isadd As Boolean
    Public first_date As Date

    Public Sub ClearDataset()
        Dim i As Integer
        For i = 0 To 11
            If Not (Mytables(i) Is Nothing) Then Mytables(i).Dispose()
            If Not (myDataAdapters(i) Is Nothing) Then myDataAdapters(i).Dispose()
        Next i
    End Sub

    Public Sub CreatSQL(ByVal sql As String, ByVal tbl As String)
        Dim myDataAdapter As OleDb.OleDbDataAdapter
        Dim myDataset As DataTable
        myDataAdapter = New OleDbDataAdapter
        myDataset = New DataTable
        myDataAdapter.SelectCommand = New OleDbCommand
        myDataAdapter.SelectCommand.Connection = myConnnection
        myDataAdapter.SelectCommand.CommandText = sql
        myDataAdapter.Fill(myDataset)

        Dim i As Integer
        ' The filled table goes into the first slot that is Nothing; when all twelve are occupied
        ' it is kept nowhere.
        For i = 0 To 11
            If Mytables(i) Is Nothing Then
                Mytables(i) = myDataset
                myDataAdapters(i) = myDataAdapter
                myDataset.TableName = tbl
                Exit For
            End If
        Next i

    End Sub
    Public Sub Update_data(ByVal tbl As String)
        Dim myCommandBuilder As OleDbCommandBuilder
        Dim i As Integer
        For i = 0 To 11
            If Not (Mytables(i) Is Nothing) AndAlso tbl = Mytables(i).TableName Then
                ' The builder derives insert, update and delete commands from the select text,
                ' which needs a single table with a primary key.
                myCommandBuilder = New OleDbCommandBuilder(myDataAdapters(i))
                myDataAdapters(i).Update(Mytables(i))
                Exit For
            End If
        Next i
    End Sub
End Module
