Public Class Main_Frm
    Private Sub Main_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Load_data()
    End Sub

    Private Sub Tj_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tj_Btn.Click
        Using AF As New Add_Frm
            AF.ShowDialog()
        End Using
        Load_data()
    End Sub

    Private Sub Cx_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cx_Btn.Click
        Using SF As New Srch_Frm
            SF.ShowDialog()
        End Using
        Load_data()
    End Sub

    ''' <summary>
    ''' Slot 0 holds the pending table: Srch_Frm shows its result from Mytables(1), Update_Frm saves a
    ''' rescheduled task through slot 0, and Add_Frm leaves slot 0 under another name.
    ''' </summary>
    Private Sub Load_data()
        ClearDataset()
        CreatSQL("select * from 待完成事件表 order by 时间", "待完成事件表")
    End Sub
End Class
