''' <summary>
''' Tests Add_Frm by setting its controls and reading back the messages it shows and the rows it
''' stores. Each test gets its own shown form with the picker on Day, which TestBase sets two days
''' ahead, so a plain save is not refused as past. Save presses the confirm button inside a Dialogs
''' run, which answers each message box and returns its text. The first test opens the form from
''' Main_Frm's add button and fills it in the OnForm callback.
''' </summary>
Public Class AddTests
    Inherits TestBase
    Implements IDisposable

    Private ReadOnly af As New Add_Frm

    Public Sub New()
        af.Show()
        af.DateTimePicker1.Value = Day
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        af.Dispose()
    End Sub

    Private Function Save() As List(Of String)
        Return New Dialogs().Run(AddressOf af.Qd_Btn.PerformClick)
    End Function

    <Fact>
    Public Sub Adding_a_task_from_the_main_window_stores_it_as_pending()
        Dim added As Add_Frm = Nothing
        ' Tj_Btn shows Add_Frm modally, so its fields can only be set from OnForm once the dialog
        ' is open.
        Dim d As New Dialogs With {.OnForm =
            Sub(f)
                added = CType(f, Add_Frm)
                added.DateTimePicker1.Value = Day
                added.Hour_com.Text = "8" : added.min_com.Text = "30" : added.Sec_com.Text = "5"
                added.Nzls_check.Checked = True : added.NzLs_txt.Text = "C:\se\clock.wma"
                added.Xsxx_check.Checked = True : added.Bz_txt.Text = "开会"
                added.CheckBox6.Checked = True : added.times_com.Value = 2
                added.Mon_com2.Text = "1" : added.Dy_com2.Text = "2" : added.Hour_com3.Text = "3"
                added.min_com3.Text = "4" : added.Sec_com3.Text = "5"
                ' Pressing confirm here ends the dialog with OK, so Handle finds a DialogResult
                ' and does not close the form.
                added.Qd_Btn.PerformClick()
            End Sub}
        Using main As New Main_Frm
            main.Show()
            Assert.Equal({"添加成功!"}, d.Run(AddressOf main.Tj_Btn.PerformClick))
            Assert.Equal(DialogResult.OK, added.DialogResult)
            ' When the dialog returns, Main_Frm's Load_data puts the pending table back in slot 0.
            Assert.Equal("待完成事件表", Mytables(0).TableName)
        End Using
        ' Unchecked options are stored as "无". The count reads back as a Long. The interval text
        ' joins the six fields, with the unset year written as 0.
        Assert.Equal(New Object() {Day.Add(New TimeSpan(8, 30, 5)), "无", "无", "C:\se\clock.wma", "无", "开会", 2L, "0年1月2日3时4分5"},
                     Rows("待完成事件表")(0).ItemArray)
    End Sub

    <Fact>
    Public Sub A_time_not_after_now_or_already_taken_is_refused()
        Put("待完成事件表", "", Day)
        af.DateTimePicker1.Value = Today
        ' Today is midnight, which is already past, so the save is refused.
        Assert.Equal({"该时间已过期,请重新输入!"}, Save())
        af.DateTimePicker1.Value = Day
        ' Day already holds a task from Put, so the second save is refused as a duplicate.
        Assert.Equal({"此时间事务已添加,请在编辑界面进行修改!"}, Save())
        Assert.Equal({Day}, Times("待完成事件表"))
    End Sub

    <Fact>
    Public Sub Bad_paths_and_addresses_are_refused_and_a_bare_address_gets_http()
        af.Zxwj_check.Checked = True : af.Path_txt.Text = "C:\My Files\a.exe"
        ' The test expects a path containing a space to be refused and the same file without the
        ' space to be accepted.
        Assert.Equal({"这不是一个合法的路径,请" & vbCrLf & "检查完毕后输入到执行文件框里!"}, Save())
        af.Path_txt.Text = "C:\tools\a.exe"
        af.Nzls_check.Checked = True : af.NzLs_txt.Text = "C:\se\clock.ogg"
        Assert.Equal({"这不是一个合法的音频路径,请检查" & vbCrLf & "完毕后重新输入到闹钟铃声框里!"}, Save())
        af.NzLs_txt.Text = "C:\se\clock.mid"
        af.Dkwy_check.Checked = True : af.net_txt.Text = "example"
        ' Each refused save leaves the earlier fields set, so the final save stores all three.
        Assert.Equal({"这不是一个合法的网址!"}, Save())
        af.net_txt.Text = "www.example.com"
        Assert.Equal({"添加成功!"}, Save())
        Assert.Equal(New Object() {"C:\tools\a.exe", "C:\se\clock.mid", "http://www.example.com"}, Rows("待完成事件表")(0).ItemArray.Skip(2).Take(3))
    End Sub

    <Fact>
    Public Sub A_delay_counts_from_now()
        af.Yhsj_Rdio.Checked = True
        af.Dy_com.Text = "1" : af.Hour_com2.Text = "2"
        Dim before As Date = Now
        Save()
        ' One day plus two hours is 26 hours. The stored time must fall between 26 hours after a
        ' moment taken before the save and 26 hours after a moment taken after it.
        Assert.InRange(Times("待完成事件表").Single(), before.AddHours(26), Now.AddHours(26))
    End Sub

    <Fact>
    Public Sub Overflowing_fields_carry_and_a_non_digit_key_is_swallowed()
        af.Sec_com.Text = "75"
        ' Entering 75 seconds leaves minute 1 and second 0.
        Assert.Equal({"1", "0"}, {af.min_com.Text, af.Sec_com.Text})
        af.Hour_com.Text = "24"
        ' Hour 24 moves the picker to the next day and sets the hour field to 0.
        Assert.Equal(Day.AddDays(1), af.DateTimePicker1.Value)
        Assert.Equal("0", af.Hour_com.Text)
        Dim key As New KeyPressEventArgs("a"c)
        ' OnKeyPress is protected, so the test reaches it through reflection.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal({"请输入数字！"}, New Dialogs().Run(Sub() onKeyPress.Invoke(af.Hour_com, {key})))
        Assert.Equal(vbNullChar, key.KeyChar)
    End Sub
End Class
