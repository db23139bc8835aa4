''' <summary>
''' Checks that opening Main_Frm puts the pending tasks into slot 0 in time order, even when they
''' were stored out of order.
''' </summary>
Public Class MainTests
    Inherits TestBase

    <Fact>
    Public Sub The_start_holds_the_pending_tasks_in_time_order_in_slot_0()
        Put("待完成事件表", "", Day.AddHours(9), Day.AddHours(8))
        Using main As New Main_Frm
            main.Show()
            Assert.Equal("待完成事件表", Mytables(0).TableName)
            Assert.Equal({Day.AddHours(8), Day.AddHours(9)}, Mytables(0).Rows.Cast(Of DataRow).Select(Function(r) CDate(r(0))))
        End Using
    End Sub
End Class
