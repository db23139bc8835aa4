<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from a new, empty database file, which the store creates from data/Mydata.sql.
''' </summary>
Public MustInherit Class TestBase
    Protected Shared ReadOnly Day As Date = Today.AddDays(2)

    Protected Sub New()
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "data", "Mydata.mdb"))
        ClearDataset()
    End Sub

    ''' <summary>The times stored in a table, read afresh, in time order.</summary>
    Protected Shared Function Times(ByVal tbl As String) As List(Of Date)
        Return Rows(tbl).Cast(Of DataRow).Select(Function(r) CDate(r(0))).ToList()
    End Function

    Protected Shared Function Rows(ByVal tbl As String) As DataRowCollection
        ClearDataset()
        CreatSQL("select * from " & tbl & " order by 时间", tbl)
        Return Mytables(0).Rows
    End Function

    ''' <summary>Stores tasks as if another program had written them.</summary>
    Protected Shared Sub Put(ByVal tbl As String, ByVal interval As String, ParamArray at() As Date)
        Rows(tbl)
        For Each t As Date In at
            Mytables(0).Rows.Add(t, "无", "无", "无", "无", "到点了", If(interval = "", 0, 3), interval)
        Next
        Update_data(0, tbl)
        ClearDataset()
    End Sub
End Class

''' <summary>
''' Answers the modal dialogs that an action opens: each message box is recorded and answered with
''' Answer; any other modal form is handed once to OnForm, which runs once the tick has returned, and
''' is then closed if it is still open, so that a refused save ends the dialog instead of the test.
''' </summary>
Public Class Dialogs
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public OnForm As Action(Of Form)

    Public Function Run(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of Form)
        Using timer As New Timer With {.Interval = 30}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If seen.Contains(f) OrElse Not f.Modal Then Continue For
                        seen.Add(f)
                        If f.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                            f.DialogResult = Answer
                        ElseIf OnForm IsNot Nothing Then
                            f.BeginInvoke(New MethodInvoker(Sub() Handle(f)))
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return Messages
    End Function

    Private Sub Handle(ByVal f As Form)
        OnForm(f)
        If f.DialogResult = DialogResult.None Then f.Close()
    End Sub
End Class
