''' <summary>
''' Collects one scheduled task from the user and saves it as a new row in a data table. The run
''' time is set in one of two ways: a date from the picker plus a clock time, or a delay added to
''' the current moment. Optional actions can be attached: a system operation, a file to open, an
''' alarm sound, a web address and a message. An optional repeat count and interval can also be set.
''' TextChanged handlers carry an overflowing value from one time combo box into the next larger
''' unit, and KeyPress handlers let only digits be typed. The confirm button validates the input,
''' calls ClearDataset and CreatSQL, rejects a time already present in Mytables(0), appends the row,
''' saves it through Update_data and then returns OK.
''' </summary>
Public Class Add_Frm
    ''' <summary>
    ''' Shows or hides the repeat-interval group. The form is 754 high while GroupBox3 is visible
    ''' and 619 while it is hidden, and 619 is the same height that Load starts from.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.CheckState = CheckState.Checked Then
            Me.Height = 754
            GroupBox3.Visible = True
        Else
            GroupBox3.Visible = False
            Me.Height = 619
        End If
    End Sub

    ''' <summary>
    ''' Every combo box starts at "0". The lists offer hours 0–23, minutes and seconds 0–59, years
    ''' 0–10, months 0–11 and days 0–31. Months stop at 11 and hours at 23 because the TextChanged
    ''' handlers below turn 12 months or 24 hours into a carry to the next unit. Years are listed
    ''' only to 10, but typed years are accepted up to 99.
    ''' </summary>
    Private Sub Add_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a As Integer

        '设置初始窗体的最小高度，以方便重复执行选项
        Me.Height = 619
        Hour_com.Text = "0"
        Hour_com2.Text = "0"
        Hour_com3.Text = "0"
        For a = 0 To 23
            Hour_com.Items.Add(a)
            Hour_com2.Items.Add(a)
            Hour_com3.Items.Add(a)
        Next
        min_com.Text = "0"
        min_com2.Text = "0"
        min_com3.Text = "0"
        For a = 0 To 59
            min_com.Items.Add(a)
            min_com2.Items.Add(a)
            min_com3.Items.Add(a)
        Next
        Sec_com.Text = "0"
        Sec_com2.Text = "0"
        Sec_com3.Text = "0"
        For a = 0 To 59
            Sec_com.Items.Add(a)
            Sec_com2.Items.Add(a)
            Sec_com3.Items.Add(a)
        Next
        Yr_com.Text = "0"
        Yr_com2.Text = "0"
        For a = 0 To 10
            Yr_com.Items.Add(a)
            Yr_com2.Items.Add(a)
        Next
        Mon_com.Text = "0"
        Mon_com2.Text = "0"
        For a = 0 To 11
            Mon_com.Items.Add(a)
            Mon_com2.Items.Add(a)
        Next
        Dy_com.Text = "0"
        Dy_com2.Text = "0"
        For a = 0 To 31
            Dy_com.Items.Add(a)
            Dy_com2.Items.Add(a)
        Next
        ' This is the default alarm sound under the startup folder. Mr_Btn restores this same
        ' path.
        NzLs_txt.Text = Application.StartupPath & "/se/clock.wma"
        DateTimePicker1.Value = Today
        ' This default system operation is stored only when Xtcz_check is checked, because Qd_Btn
        ' turns it into "无" otherwise.
        Xtcz_com.Text = "关闭系统"
    End Sub

    ''' <summary>
    ''' Each radio button enables only its own panel. Qd_Btn reads the fields of whichever mode's
    ''' radio is checked and ignores the other panel.
    ''' </summary>
    Private Sub Jtsj_Rdio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jtsj_Rdio.CheckedChanged
        Panel1.Enabled = Jtsj_Rdio.Checked
    End Sub

    Private Sub Yhsj_Rdio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yhsj_Rdio.CheckedChanged
        Panel2.Enabled = Yhsj_Rdio.Checked
    End Sub

    ''' <summary>
    ''' Enabled is given a CheckState, which converts to Boolean. Unchecked (0) gives False, while
    ''' Checked and Indeterminate give True. The four handlers below use the same conversion.
    ''' </summary>
    Private Sub Xtcz_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xtcz_check.CheckedChanged
        Xtcz_com.Enabled = Xtcz_check.CheckState
    End Sub

    Private Sub Zxwj_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zxwj_check.CheckedChanged
        Panel4.Enabled = Zxwj_check.CheckState
    End Sub

    Private Sub Nzls_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nzls_check.CheckedChanged
        Panel5.Enabled = Nzls_check.CheckState
    End Sub

    Private Sub Dkwy_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dkwy_check.CheckedChanged
        net_txt.Enabled = Dkwy_check.CheckState
    End Sub

    Private Sub Xsxx_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xsxx_check.CheckedChanged
        Bz_txt.Enabled = Xsxx_check.CheckState
    End Sub

    ''' <summary>
    ''' Filter index 1 selects the .exe entry, so executables are listed first. The chosen name is
    ''' written only when the dialog returns OK, so cancelling leaves Path_txt unchanged. An
    ''' exception from the dialog shows a generic message instead of propagating.
    ''' </summary>
    Private Sub PathLl_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathLl_Btn.Click
        Try
            OpenFileDialog1.Filter = "*.exe|*.exe|txt文本文件(*.txt)|*.txt|JPG图像(*.jpg)|*.jpg|BMP图像(*.BMP)|*.bmp|GIF图像(*.GIF)|*.gif|PNG图像(*.PNG)|*.png|mp3音频文件(*.mp3)|*.mp3|wma音频文件(*.wma)|*.wma|midi文件(*.mid)|*.mid|wav音频文件(*.wav)|*.wav|rmvb视频文件(*.rmvb)|*.rmvb|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1 '设置默认过滤类型索引
            OpenFileDialog1.InitialDirectory = "c:\"  '设置默认打开的位置
            OpenFileDialog1.Title = "打开文件" '设置标题
            '显示对话框
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Path_txt.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            MsgBox("文件打开失败,请确认该路径是否由该文件,以及此文件是否可打开.")
        End Try
    End Sub

    ''' <summary>
    ''' This filter offers only the four audio extensions that Qd_Btn's sound-path pattern accepts,
    ''' so a file picked here passes that check unless its path contains whitespace.
    ''' </summary>
    Private Sub NzLl_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NzLl_Btn.Click
        Try
            OpenFileDialog1.Filter = "mp3音频文件(*.mp3)|*.mp3|wma音频文件(*.wma)|*.wma|midi文件(*.mid)|*.mid|wav音频文件(*.wav)|*.wav"
            OpenFileDialog1.FilterIndex = 1 '设置默认过滤类型索引
            OpenFileDialog1.InitialDirectory = "c:\"  '设置默认打开的位置
            OpenFileDialog1.Title = "打开文件" '设置标题
            '显示对话框
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                NzLs_txt.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            MsgBox("文件打开失败,请确认该路径是否由该文件,以及此文件是否可打开.")
        End Try

    End Sub

    ''' <summary>
    ''' Resets the alarm sound to the same default path that Load sets.
    ''' </summary>
    Private Sub Mr_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mr_Btn.Click
        NzLs_txt.Text = Application.StartupPath & "/se/clock.wma"
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: work out the run time, reject times that are not in the
    ''' future, then build each action string, using "无" for actions that are unused. Next come the
    ''' repeat settings and finally the database work. Every validation failure exits before the
    ''' table is loaded, so nothing is written unless all checks pass.
    ''' </summary>
    Private Sub Qd_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Qd_Btn.Click


        Dim Sqlstr As String = "select * from 待完成事件表 order by 时间"
        Dim tblname As String = "待完成事件添加表"  '执行挂起的数据表
        Dim times As Integer   '执行次数
        Dim new_row As DataRow
        Dim shijian_zxgc As String
        Dim Xtcz_str, Zxwj_str, Nzls_str, Dkwy_str, Xsxx_str As String
        Dim nowplay As Date
        Dim I As Integer
        If Jtsj_Rdio.Checked = True Then
            ' The clock time is added onto the picker's value, so its time of day must be
            ' midnight. Load sets the picker to today at midnight.
            nowplay = DateTimePicker1.Value.AddHours(Val(Hour_com.Text))
            nowplay = nowplay.AddMinutes(Val(min_com.Text))
            nowplay = nowplay.AddSeconds(Val(Sec_com.Text))
        ElseIf Yhsj_Rdio.Checked = True Then
            ' The delay is added largest unit first, and AddMonths clamps the day to the length of
            ' the month. For example, Jan 31 plus 1 month and 1 day becomes Feb 28 and then Mar 1
            ' in a non-leap year. Adding the day before the month would give Feb 29 instead.
            nowplay = Now.AddYears(Val(Yr_com.Text))
            nowplay = nowplay.AddMonths(Val(Mon_com.Text))
            nowplay = nowplay.AddDays(Val(Dy_com.Text))
            nowplay = nowplay.AddHours(Val(Hour_com2.Text))
            nowplay = nowplay.AddMinutes(Val(min_com2.Text))
            nowplay = nowplay.AddSeconds(Val(Sec_com2.Text))
        Else
            MsgBox("请填写执行时间!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' In delayed mode a zero delay is always rejected here, because Now can only have moved on
        ' since it was read above.
        If nowplay <= Now Then
            MsgBox("该时间已过期,请重新输入!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' For each action, empty text or an unchecked box stores "无". Because the test compares
        ' against Unchecked, an Indeterminate box counts as enabled.
        If Xtcz_com.Text = "" Or Xtcz_check.CheckState = CheckState.Unchecked Then
            Xtcz_str = "无"
        Else
            Xtcz_str = Xtcz_com.Text
        End If
        If Path_txt.Text = "" Or Zxwj_check.CheckState = CheckState.Unchecked Then
            Zxwj_str = "无"
        Else
            ' The pattern needs a drive letter, colon and backslash, followed by text without
            ' whitespace that contains a dot and runs to the end of the string. For example,
            ' D:\tools\run.exe passes, but D:\My Files\a.txt fails at the space.
            If System.Text.RegularExpressions.Regex.IsMatch(Path_txt.Text, "[a-zA-Z]:\\[^\s]*\.[^\s]*$") Then
                Zxwj_str = Path_txt.Text
            Else
                MsgBox("这不是一个合法的路径,请" + ControlChars.CrLf + "检查完毕后输入到执行文件框里!", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
        End If
        If NzLs_txt.Text = "" Or Nzls_check.CheckState = CheckState.Unchecked Then
            Nzls_str = "无"
        Else
            ' The sound path must be a drive-letter path without whitespace that ends in one of
            ' the four listed audio extensions. These are the same extensions that NzLl_Btn's
            ' dialog offers.
            If System.Text.RegularExpressions.Regex.IsMatch(NzLs_txt.Text, "[a-zA-Z]:\\[^\s]*(.mp3|.wma|.wav|.mid)$") Then
                Nzls_str = NzLs_txt.Text
            Else
                MsgBox("这不是一个合法的音频路径,请检查" + ControlChars.CrLf + "完毕后重新输入到闹钟铃声框里!", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
        End If
        If net_txt.Text = "" Or Dkwy_check.CheckState = CheckState.Unchecked Then
            Dkwy_str = "无"
        Else
            If System.Text.RegularExpressions.Regex.IsMatch(net_txt.Text, "[a-zA-z]+://[^\s]*(.com|.edu|.net|.cn|.uk|.org|.gov|.int|.mil)$") Then
                Dkwy_str = net_txt.Text
            ElseIf System.Text.RegularExpressions.Regex.IsMatch(net_txt.Text, "[^\s]*\.[^\s]*(.com|.edu|.net|.cn|.uk|.org|.gov|.int|.mil)$") Then
                Dkwy_str = "http://" + net_txt.Text
            Else
                MsgBox("这不是一个合法的网址!", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
        End If
        ' The message is stored as typed, and only leading and trailing spaces are removed when
        ' the row is filled.
        If Bz_txt.Text = "" Or Xsxx_check.CheckState = CheckState.Unchecked Then
            Xsxx_str = "无"
        Else
            Xsxx_str = Bz_txt.Text
        End If
        If CheckBox6.CheckState = CheckState.Checked Then
            ' The combo boxes start at "0", so this test fails only when the user has cleared all
            ' six of them. Fields left at 0 pass, and Val reads any single empty field as 0.
            If Yr_com2.Text = "" And Mon_com2.Text = "" And Dy_com2.Text = "" And Hour_com3.Text = "" And min_com3.Text = "" And Sec_com3.Text = "" Then
                MsgBox("时间间隔不能全为空!", MsgBoxStyle.Information, "提示")
                Exit Sub
            Else
                times = Convert.ToInt32(times_com.Value)
                ' The interval is stored as text with a unit after each part except the seconds.
                ' For example, 0 years, 1 month, 0 days, 2 hours, 30 minutes and 0 seconds gives
                ' "0年1月0日2时30分0".
                shijian_zxgc = Val(Yr_com2.Text) & "年" & Val(Mon_com2.Text) & "月" & Val(Dy_com2.Text) & "日" & Val(Hour_com3.Text) & "时" & Val(min_com3.Text) & "分" & Val(Sec_com3.Text)
            End If
        Else
            ' A task that does not repeat stores a count of 0 and an empty interval.
            times = 0
            shijian_zxgc = ""
        End If
        Try
            ' The same Mytables(0) serves the duplicate scan and receives the new row, so it
            ' must be loaded before both. Any exception from here through the save shows one
            ' generic message and leaves the form open.
            ClearDataset()
            CreatSQL(Sqlstr, tblname)
            ' Column 0 holds the run time, and the query sorts by it. A loaded row whose time
            ' equals nowplay ends the click without saving anything. Because this Exit Sub is
            ' inside the Try, neither the failure message nor the success message appears.
            For I = 0 To Mytables(0).Rows.Count() - 1
                If Mytables(0).Rows(I).Item(0) = nowplay Then
                    MsgBox("此时间事务已添加,请在编辑界面进行修改!", MsgBoxStyle.Information, "提示")
                    Exit Sub
                End If
            Next
            ' The item indexes follow the column order that the table must have: time, system
            ' operation, file, sound, web address, message, repeat count and interval. Reordering
            ' the table's columns would put the values in the wrong fields.
            new_row = Mytables(0).NewRow()
            new_row.Item(0) = nowplay
            new_row.Item(1) = Xtcz_str
            new_row.Item(2) = Trim(Zxwj_str)
            new_row.Item(3) = Trim(Nzls_str)
            new_row.Item(4) = Trim(Dkwy_str)
            new_row.Item(5) = Trim(Xsxx_str)
            new_row.Item(6) = times
            new_row.Item(7) = shijian_zxgc
            Mytables(0).Rows.Add(new_row)

            ' Up to this point the row exists only in Mytables(0). It is saved under the same
            ' table name that CreatSQL was given.
            Update_data(tblname)
        Catch ex As Exception
            MsgBox("添加失败,请确认数据库完整性!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
        MsgBox("添加成功!", MsgBoxStyle.Information, "提示")
        ' For a form opened with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller. The failure paths above never set it, so the form stays open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    '{{{限制填写
    Private Sub Hour_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hour_com.KeyPress
        ' Only digits and backspace get through; setting KeyChar to vbNullChar swallows the
        ' key. Pasted text does not raise KeyPress, and Val later reads only its leading number.
        ' The handlers below repeat this rule.
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Mon_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mon_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub


    Private Sub Hour_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hour_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Hour_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hour_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Dy_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dy_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Dy_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dy_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub min_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub min_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub min_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Mon_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mon_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Sec_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Sec_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Sec_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    ''' <summary>
    ''' The repeat count gets the same digit-only filter as the time fields.
    ''' </summary>
    Private Sub times_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles times_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    ''' <summary>
    ''' An hour above 23 moves the picker to the next day and resets the hour to "0", so any excess
    ''' is dropped. For example, typing 25 gives the next day at hour 0, not hour 1.
    ''' </summary>
    Private Sub Hour_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com.TextChanged
        If (Val(Hour_com.Text) > 23) Then
            DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
            Hour_com.Text = "0"
        End If
    End Sub


    ''' <summary>
    ''' Writing Hour_com.Text raises Hour_com_TextChanged, so carries cascade. For example, hour 23
    ''' and minute 60 makes the hour 24, which then moves the picker one day ahead and sets both the
    ''' hour and the minute to 0.
    ''' </summary>
    Private Sub min_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com.TextChanged
        If (Val(min_com.Text) > 59) Then
            Hour_com.Text = Val(Hour_com.Text) + 1
            min_com.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The seconds carry into the minutes. That assignment raises min_com_TextChanged, which can
    ''' carry further into the hours and the picker date.
    ''' </summary>
    Private Sub Sec_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com.TextChanged
        If (Val(Sec_com.Text) > 59) Then
            min_com.Text = Val(min_com.Text) + 1
            Sec_com.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' In delayed mode, extra hours carry into the delay days, not into the picker, because this
    ''' mode adds to Now instead of to a date.
    ''' </summary>
    Private Sub Hour_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com2.TextChanged
        If (Val(Hour_com2.Text) > 23) Then
            Dy_com.Text = Val(Dy_com.Text) + 1
            Hour_com2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Hours in the repeat interval carry into the interval's own day field, which keeps the
    ''' interval separate from the run-time fields.
    ''' </summary>
    Private Sub Hour_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com3.TextChanged
        If (Val(Hour_com3.Text) > 23) Then
            Dy_com2.Text = Val(Dy_com2.Text) + 1
            Hour_com3.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The carry threshold is 31 for every month, so 31 stays a valid delay of days and 32 becomes
    ''' one month. Because AddDays and AddMonths are applied separately, a month is not always the
    ''' same as 31 days.
    ''' </summary>
    Private Sub Dy_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dy_com.TextChanged
        If (Val(Dy_com.Text) > 31) Then
            Mon_com.Text = Val(Mon_com.Text) + 1
            Dy_com.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Interval days above 31 carry into interval months, using the same threshold as the delay
    ''' fields.
    ''' </summary>
    Private Sub Dy_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dy_com2.TextChanged
        If (Val(Dy_com2.Text) > 31) Then
            Mon_com2.Text = Val(Mon_com2.Text) + 1
            Dy_com2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Twelve months turn into one year: the month becomes 0 and Yr_com goes up by one.
    ''' Yr_com_TextChanged then keeps the year at no more than 99.
    ''' </summary>
    Private Sub Mon_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mon_com.TextChanged
        If (Val(Mon_com.Text) > 11) Then
            Yr_com.Text = Val(Yr_com.Text) + 1
            Mon_com.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Interval months carry into interval years in the same way, and those years are likewise kept
    ''' at no more than 99.
    ''' </summary>
    Private Sub Mon_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mon_com2.TextChanged
        If (Val(Mon_com2.Text) > 11) Then
            Yr_com2.Text = Val(Yr_com2.Text) + 1
            Mon_com2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Delay minutes above 59 carry into the delay hours. That can carry further into the delay
    ''' days and months.
    ''' </summary>
    Private Sub min_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com2.TextChanged
        If (Val(min_com2.Text) > 59) Then
            Hour_com2.Text = Val(Hour_com2.Text) + 1
            min_com2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Interval minutes above 59 carry into the interval hours, which can then carry into the
    ''' interval days.
    ''' </summary>
    Private Sub min_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com3.TextChanged
        If (Val(min_com3.Text) > 59) Then
            Hour_com3.Text = Val(Hour_com3.Text) + 1
            min_com3.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Delay seconds above 59 carry into the delay minutes, starting the same chain of carries as
    ''' in the other fields.
    ''' </summary>
    Private Sub Sec_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com2.TextChanged
        If (Val(Sec_com2.Text) > 59) Then
            min_com2.Text = Val(min_com2.Text) + 1
            Sec_com2.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Interval seconds above 59 carry into the interval minutes.
    ''' </summary>
    Private Sub Sec_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com3.TextChanged
        If (Val(Sec_com3.Text) > 59) Then
            min_com3.Text = Val(min_com3.Text) + 1
            Sec_com3.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Years are not carried anywhere but held at 99. Writing 99 raises this handler again, but 99
    ''' is not above 99, so the recursion stops there.
    ''' </summary>
    Private Sub Yr_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yr_com.TextChanged
        If (Val(Yr_com.Text) > 99) Then
            Yr_com.Text = 99
        End If
    End Sub

    ''' <summary>
    ''' The interval years are held at 99 in the same way, with the same single re-entry of this
    ''' handler.
    ''' </summary>
    Private Sub Yr_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yr_com2.TextChanged
        If (Val(Yr_com2.Text) > 99) Then
            Yr_com2.Text = 99
        End If
    End Sub
    '}}}限制填写

End Class
