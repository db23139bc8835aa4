''' <summary>
''' Checks that loading a table again keeps its first slot. Pending stays in slot 0 and completed
''' takes slot 1, so a row added to Mytables(1) is saved only to the completed table.
''' </summary>
Public Class ConectionTests
    Inherits TestBase

    <Fact>
    Public Sub A_table_reloaded_or_loaded_before_another_keeps_its_slot_and_saves_to_its_own_table()
        Put("已完成事件表", "", Day)
        CreatSQL("select * from 待完成事件表 order by 时间", "待完成事件表")
        CreatSQL("select * from 已完成事件表 order by 时间", "已完成事件表")
        CreatSQL("select * from 待完成事件表 order by 时间", "待完成事件表")
        Mytables(1).Rows.Add(Day.AddHours(8), "无", "无", "无", "无", "到点了", 0, "")
        Update_data("已完成事件表")
        Assert.Equal({Day, Day.AddHours(8)}, Times("已完成事件表"))
        Assert.Empty(Times("待完成事件表"))
    End Sub
End Class
