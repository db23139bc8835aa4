''' <summary>
''' Tests Srch_Frm's range and exact searches, and its edit and delete buttons. The helpers store
''' rows with Put, then show Main_Frm before the search form so that the pending table is in slot 0.
''' Range fills the range fields and presses search, and Listed reads a grid column. Edit selects a
''' grid row and hands the Update_Frm it opens to a callback. Dispose closes both forms after each
''' test.
''' </summary>
Public Class SrchTests
    Inherits TestBase
    Implements IDisposable

    Private ReadOnly main As New Main_Frm
    Private ReadOnly sf As New Srch_Frm

    ''' <summary>The main window loads the pending table into slot 0 before the search opens.</summary>
    Private Sub Open()
        main.Show()
        sf.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        sf.Dispose()
        main.Dispose()
    End Sub

    Private Shared Function Range(ByVal s As Srch_Frm, ByVal from As Date, ByVal till As Date) As List(Of String)
        s.Jtcx_Rdio.Checked = True
        ' Each bound is split into a date picker and separate hour, minute and second fields.
        s.Dt_com2.Value = from.Date : s.Hour_com2.Text = from.Hour : s.Min_com2.Text = from.Minute : s.Sec_com2.Text = from.Second
        s.Dt_com3.Value = till.Date : s.Hour_com3.Text = till.Hour : s.Min_com3.Text = till.Minute : s.Sec_com3.Text = till.Second
        Return New Dialogs().Run(AddressOf s.Cx_Btn.PerformClick)
    End Function

    ''' <summary>
    ''' Column 0 is the task time. Other columns are read by index, for example 5 for the note.
    ''' </summary>
    Private Shared Function Listed(ByVal s As Srch_Frm, Optional ByVal column As Integer = 0) As List(Of Object)
        Return s.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(column).Value).ToList()
    End Function

    ''' <summary>Stores tasks in tbl, then lists that table's tasks of the test day, as a user would.</summary>
    Private Sub Listing(ByVal tbl As String, ByVal interval As String, ParamArray at() As Date)
        Put(tbl, interval, at)
        Open()
        If tbl = "已完成事件表" Then sf.Ywc_Btn.Checked = True Else sf.Dwc_Btn.Checked = True
        ' Day to the next midnight covers every time the tests store.
        Range(sf, Day, Day.AddDays(1))
    End Sub

    ''' <summary>Presses 编辑 on the listed row at index and hands the Update_Frm it opens to edit.</summary>
    Private Function Edit(ByVal index As Integer, ByVal edit_form As Action(Of Update_Frm)) As List(Of String)
        ' Setting CurrentCell selects the row that Bj_Btn acts on.
        sf.DataGridView1.CurrentCell = sf.DataGridView1.Rows(index).Cells(0)
        Return New Dialogs With {.OnForm = Sub(f) edit_form(CType(f, Update_Frm))}.Run(AddressOf sf.Bj_Btn.PerformClick)
    End Function

    <Fact>
    Public Sub A_range_search_lists_the_tasks_inside_in_time_order_and_an_exact_search_finds_one()
        ' The times are stored out of order so that the listing has to sort them.
        Put("待完成事件表", "", Day.AddHours(10), Day.AddHours(8), Day.AddHours(12))
        Dim found As New List(Of List(Of Object))
        Dim d As New Dialogs With {.OnForm =
            Sub(f)
                Dim s As Srch_Frm = CType(f, Srch_Frm)
                s.Dwc_Btn.Checked = True
                ' The range from 7:00 to 11:00 takes 8:00 and 10:00 but not 12:00.
                Range(s, Day.AddHours(7), Day.AddHours(11))
                found.Add(Listed(s))
                s.Sdcx_Rdio.Checked = True
                s.Dt_com.Value = Day : s.Hour_com.Text = "12"
                s.Cx_Btn.PerformClick()
                found.Add(Listed(s))
            End Sub}
        main.Show()
        ' Cx_Btn opens Srch_Frm modally, so both searches run inside OnForm.
        d.Run(AddressOf main.Cx_Btn.PerformClick)
        Assert.Equal(New Object() {Day.AddHours(8), Day.AddHours(10)}, found(0))
        Assert.Equal(New Object() {Day.AddHours(12)}, found(1))
    End Sub

    <Fact>
    Public Sub Editing_a_pending_task_saves_it_in_place_and_the_grid_shows_it()
        Listing("待完成事件表", "", Day.AddHours(8), Day.AddHours(9))
        Assert.Equal({"更新成功!"}, Edit(0, Sub(uf)
                                               uf.Bz_txt.Text = "改了"
                                               uf.Nzls_check.Checked = True : uf.NzLs_txt.Text = "C:\se\clock.mid"
                                               uf.Gx_Btn.PerformClick()
                                           End Sub))
        ' The edited task stays in the first row. The note of the second task is unchanged.
        Assert.Equal(New Object() {"改了", "到点了"}, Listed(sf, 5))
        Dim saved As DataRowCollection = Rows("待完成事件表")
        ' Columns 3 and 5 hold the ringtone and the note saved by the edit.
        Assert.Equal({"C:\se\clock.mid", "改了"}, {saved(0)(3), saved(0)(5)})
        Assert.Equal("到点了", saved(1)(5))
    End Sub

    <Fact>
    Public Sub Rescheduling_a_completed_task_adds_a_pending_one()
        Listing("已完成事件表", "", Day.AddHours(8))
        Assert.Equal("更新成功!", Edit(0, Sub(uf)
                                          uf.DateTimePicker1.Value = Day.AddDays(1)
                                          uf.Gx_Btn.PerformClick()
                                      End Sub).Last())
        Assert.False(Isadd)
        ' Moving the completed task one day ahead adds a pending task at the same hour and leaves
        ' the completed row in place.
        Assert.Equal({Day.AddDays(1).AddHours(8)}, Times("待完成事件表"))
        Assert.Equal({Day.AddHours(8)}, Times("已完成事件表"))
    End Sub

    <Fact>
    Public Sub A_delete_answered_yes_removes_the_task_and_no_keeps_it()
        Listing("待完成事件表", "", Day.AddHours(8), Day.AddHours(9))
        sf.DataGridView1.CurrentCell = sf.DataGridView1.Rows(1).Cells(0)
        ' Answering No keeps both rows. Answering Yes removes the selected 9:00 task and leaves
        ' the 8:00 one.
        Assert.Equal({"确定要删除此记录吗?"}, New Dialogs With {.Answer = DialogResult.No}.Run(AddressOf sf.Sc_Btn.PerformClick))
        Assert.Equal(2, Listed(sf).Count)
        Assert.Equal({"确定要删除此记录吗?", "数据删除成功!"}, New Dialogs With {.Answer = DialogResult.Yes}.Run(AddressOf sf.Sc_Btn.PerformClick))
        Assert.Equal(New Object() {Day.AddHours(8)}, Listed(sf))
        Assert.Equal({Day.AddHours(8)}, Times("待完成事件表"))
    End Sub

    <Fact>
    Public Sub A_search_needs_a_mode_and_ordered_bounds_and_an_empty_grid_has_nothing_to_edit_or_delete()
        Open()
        ' Mono checks the first radio button in tab order when the form is shown.
        sf.Jtcx_Rdio.Checked = False
        Assert.Equal({"请选择查询方式!"}, New Dialogs().Run(AddressOf sf.Cx_Btn.PerformClick))
        ' A range whose first bound is later than its second is refused before any search runs.
        Assert.Equal({"第一个日期不能大与第二个日期!"}, Range(sf, Day.AddHours(9), Day.AddHours(8)))
        ' No search has run, so the grid is empty.
        Assert.Equal({"没有可编辑的记录!"}, New Dialogs().Run(AddressOf sf.Bj_Btn.PerformClick))
        Assert.Equal({"没有记录!"}, New Dialogs().Run(AddressOf sf.Sc_Btn.PerformClick))
    End Sub

    <Fact>
    Public Sub An_edit_may_keep_its_own_time_but_not_take_another_tasks()
        Listing("待完成事件表", "", Day.AddHours(8), Day.AddHours(9))
        ' The move to 9:00 is refused because another task holds that time, and the dialog stays
        ' open. Moving back to its own 8:00 is then saved.
        Assert.Equal({"此时间事务已存在,请在编辑界面进行修改!", "更新成功!"}, Edit(0, Sub(uf)
                                                                           uf.Hour_com.Text = "9"
                                                                           uf.Gx_Btn.PerformClick()
                                                                           uf.Hour_com.Text = "8"
                                                                           uf.Gx_Btn.PerformClick()
                                                                       End Sub))
    End Sub

    <Fact>
    Public Sub The_repeat_interval_is_read_back_into_its_six_fields()
        ' Put stores a count of 3 for any non-empty interval. The edit form is expected to show
        ' the six parts of the interval and that count.
        Listing("待完成事件表", "1年2月3日4时5分6", Day.AddHours(8))
        Dim fields As String() = Nothing
        Edit(0, Sub(uf)
                    fields = {uf.Yr_com2.Text, uf.Mon_com2.Text, uf.Dy_com2.Text, uf.Hour_com3.Text, uf.min_com3.Text, uf.Sec_com3.Text, CStr(uf.times_com.Value)}
                End Sub)
        Assert.Equal({"1", "2", "3", "4", "5", "6", "3"}, fields)
    End Sub
End Class
