''' <summary>
''' Edits or adds one scheduled entry of eight fields: a time, five text fields stored as "无" when
''' unused, a repeat count and a repeat interval string. On load the time combo boxes get their item
''' lists and defaults, then show_data copies Myrow into the controls, and checking a box enables
''' its matching input. TextChanged handlers carry overflow upward (seconds into minutes, minutes
''' into hours, and on to days, months or the picker's date), while KeyPress handlers drop any key
''' other than a digit or backspace. Gx_Btn_Click builds the target time from either a picked date
''' plus clock or an offset from Now, validates each field, rejects a time already present in
''' Mytables(0), then either overwrites Myrow or appends a new row to Mytables(0), depending on
''' Isadd.
''' </summary>
Public Class Update_Frm

    ''' <summary>
    ''' Showing GroupBox3 grows the form from 619 to 754 pixels so the group fits, and hiding it
    ''' shrinks the form back. show_data checks this box, so a stored repeat also opens the group.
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
    ''' Every combo gets the text "0" before its list is filled, and show_data runs last so stored
    ''' values overwrite these defaults. Setting "0" fires the TextChanged handlers, but no carry
    ''' rule triggers at 0.
    ''' </summary>
    Private Sub Update_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Height = 619
        Hour_com.Text = "0"
        Hour_com2.Text = "0"
        Hour_com3.Text = "0"
        For i As Integer = 0 To 23
            Hour_com.Items.Add(i)
            Hour_com2.Items.Add(i)
            Hour_com3.Items.Add(i)
        Next
        min_com.Text = "0"
        min_com2.Text = "0"
        min_com3.Text = "0"
        For i As Integer = 0 To 59
            min_com.Items.Add(i)
            min_com2.Items.Add(i)
            min_com3.Items.Add(i)
        Next
        Sec_com.Text = "0"
        Sec_com2.Text = "0"
        Sec_com3.Text = "0"
        For i As Integer = 0 To 59
            Sec_com.Items.Add(i)
            Sec_com2.Items.Add(i)
            Sec_com3.Items.Add(i)
        Next
        Yr_com.Text = "0"
        Yr_com2.Text = "0"
        ' The year list only offers 0 to 10, yet typed years up to 99 are accepted by
        ' Yr_com_TextChanged.
        For i As Integer = 0 To 10
            Yr_com.Items.Add(i)
            Yr_com2.Items.Add(i)
        Next
        Mon_com.Text = "0"
        Mon_com2.Text = "0"
        For i As Integer = 0 To 11
            Mon_com.Items.Add(i)
            Mon_com2.Items.Add(i)
        Next
        Dy_com.Text = "0"
        Dy_com2.Text = "0"
        ' Days list 0 to 31, matching the over-31 carry rule in the day TextChanged handlers.
        For i As Integer = 0 To 31
            Dy_com.Items.Add(i)
            Dy_com2.Items.Add(i)
        Next

        show_data()

    End Sub

    ''' <summary>
    ''' Gx_Btn_Click reads the time from whichever of the two radio buttons is checked, and this
    ''' keeps only that mode's panel editable.
    ''' </summary>
    Private Sub Jtsj_Rdio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Jtsj_Rdio.CheckedChanged
        Panel1.Enabled = Jtsj_Rdio.Checked
    End Sub

    Private Sub Yhsj_Rdio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yhsj_Rdio.CheckedChanged
        Panel2.Enabled = Yhsj_Rdio.Checked
    End Sub

    Private Sub Xtcz_check_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Xtcz_check.CheckedChanged
        ' CheckState converts to Boolean here: Unchecked (0) gives False, while Checked and
        ' Indeterminate both give True. The next three handlers use the same conversion.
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

    Private Sub PathLl_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathLl_Btn.Click
        Try
            ' Filter entries come in description|pattern pairs, and FilterIndex is 1-based, so 1
            ' preselects the first pair, *.exe.
            OpenFileDialog1.Filter = "*.exe|*.exe|txt文本文件(*.txt)|*.txt|JPG图像(*.jpg)|*.jpg|BMP图像(*.BMP)|*.bmp|GIF图像(*.GIF)|*.gif|PNG图像(*.PNG)|*.png|mp3音频文件(*.mp3)|*.mp3|wma音频文件(*.wma)|*.wma|midi文件(*.mid)|*.mid|wav音频文件(*.wav)|*.wav|rmvb视频文件(*.rmvb)|*.rmvb|所有文件(*.*)|*.*"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.InitialDirectory = "c:\"
            OpenFileDialog1.Title = "打开文件"
            ' Path_txt changes only on OK, so cancelling keeps whatever path was there.
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Path_txt.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            MsgBox("文件打开失败,请确认该路径是否由该文件,以及此文件是否可打开.")
        End Try
    End Sub

    Private Sub NzLl_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NzLl_Btn.Click
        Try
            ' Offers audio types only, and FilterIndex 1 preselects mp3.
            OpenFileDialog1.Filter = "mp3音频文件(*.mp3)|*.mp3|wma音频文件(*.wma)|*.wma|midi文件(*.mid)|*.mid|wav音频文件(*.wav)|*.wav"
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.InitialDirectory = "c:\"
            OpenFileDialog1.Title = "打开文件"
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                NzLs_txt.Text = OpenFileDialog1.FileName
            End If
        Catch ex As Exception
            MsgBox("文件打开失败,请确认该路径是否由该文件,以及此文件是否可打开.")
        End Try
    End Sub

    Private Sub Mr_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mr_Btn.Click
        ' The default ringtone is clock.wma in the se folder beside the executable. Gx_Btn_Click
        ' still checks it against the audio path pattern before saving.
        NzLs_txt.Text = Application.StartupPath & "/se/clock.wma"
    End Sub


    Private Sub Hour_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hour_com.KeyPress
        ' Only digits and backspace are accepted. Setting KeyChar to vbNullChar discards
        ' the key.
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    ''' <summary>
    ''' Same digit-or-backspace rule as Hour_com_KeyPress, and every KeyPress handler below repeats
    ''' it.
    ''' </summary>
    Private Sub Mon_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mon_com2.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Hour_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Hour_com3.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Dy_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dy_com.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Dy_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dy_com2.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub min_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub min_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com2.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub min_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles min_com3.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Mon_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mon_com.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Sec_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Sec_com2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com2.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Sec_com3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Sec_com3.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub times_com_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles times_com.KeyPress
        If Not (((e.KeyChar >= "0") And (e.KeyChar <= "9")) Or (e.KeyChar = ControlChars.Back)) Then
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    ''' <summary>
    ''' An hour over 23 moves DateTimePicker1 forward one day and resets the hour. For example,
    ''' typing 24 gives hour 0 on the next date. Writing "0" refires this handler, which then does
    ''' nothing, so the chain stops.
    ''' </summary>
    Private Sub Hour_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com.TextChanged
        If Val(Hour_com.Text) > 23 Then
            DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
            Hour_com.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' A minute over 59 adds one to the hour through its text, which fires Hour_com_TextChanged.
    ''' For example, minute 60 at hour 23 sets hour 24, which rolls the picker to the next day. The
    ''' Double from Val is converted to a string on assignment.
    ''' </summary>
    Private Sub min_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com.TextChanged
        If Val(min_com.Text) > 59 Then
            Hour_com.Text = Val(Hour_com.Text) + 1
            min_com.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' A seconds overflow carries into min_com and can cascade through the hour into the date.
    ''' </summary>
    Private Sub Sec_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com.TextChanged
        If Val(Sec_com.Text) > 59 Then
            min_com.Text = Val(min_com.Text) + 1
            Sec_com.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Offset-mode hours carry into Dy_com, not into the date picker.
    ''' </summary>
    Private Sub Hour_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com2.TextChanged
        If Val(Hour_com2.Text) > 23 Then
            Dy_com.Text = Val(Dy_com.Text) + 1
            Hour_com2.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Interval hours carry into Dy_com2, the repeat interval's day box.
    ''' </summary>
    Private Sub Hour_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hour_com3.TextChanged
        If Val(Hour_com3.Text) > 23 Then
            Dy_com2.Text = Val(Dy_com2.Text) + 1
            Hour_com3.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' The carry uses a fixed 31-day limit rather than the real length of any month.
    ''' </summary>
    Private Sub Dy_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dy_com.TextChanged
        If Val(Dy_com.Text) > 31 Then
            Mon_com.Text = Val(Mon_com.Text) + 1
            Dy_com.Text = "0"
        End If

    End Sub

    Private Sub Dy_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dy_com2.TextChanged
        If Val(Dy_com2.Text) > 31 Then
            Mon_com2.Text = Val(Mon_com2.Text) + 1
            Dy_com2.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Twelve or more months carry one year.
    ''' </summary>
    Private Sub Mon_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mon_com.TextChanged
        If Val(Mon_com.Text) > 11 Then
            Yr_com.Text = Val(Yr_com.Text) + 1
            Mon_com.Text = "0"
        End If

    End Sub

    Private Sub Mon_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mon_com2.TextChanged
        If Val(Mon_com2.Text) > 11 Then
            Yr_com2.Text = Val(Yr_com2.Text) + 1
            Mon_com2.Text = "0"
        End If

    End Sub

    Private Sub min_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com2.TextChanged
        If Val(min_com2.Text) > 59 Then
            Hour_com2.Text = Val(Hour_com2.Text) + 1
            min_com2.Text = "0"
        End If

    End Sub

    Private Sub min_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles min_com3.TextChanged
        If Val(min_com3.Text) > 59 Then
            Hour_com3.Text = Val(Hour_com3.Text) + 1
            min_com3.Text = "0"
        End If

    End Sub

    Private Sub Sec_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com2.TextChanged
        If Val(Sec_com2.Text) > 59 Then
            min_com2.Text = Val(min_com2.Text) + 1
            Sec_com2.Text = "0"
        End If

    End Sub

    Private Sub Sec_com3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sec_com3.TextChanged
        If Val(Sec_com3.Text) > 59 Then
            min_com3.Text = Val(min_com3.Text) + 1
            Sec_com3.Text = "0"
        End If

    End Sub

    ''' <summary>
    ''' Years are clamped at 99 rather than carried. Writing 99 refires the handler, which then
    ''' leaves it alone.
    ''' </summary>
    Private Sub Yr_com_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yr_com.TextChanged
        If Val(Yr_com.Text) > 99 Then
            Yr_com.Text = 99
        End If

    End Sub
    Private Sub Yr_com2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Yr_com2.TextChanged
        If Val(Yr_com2.Text) > 99 Then
            Yr_com2.Text = 99
        End If

    End Sub

    ''' <summary>
    ''' Reads Myrow by index. Item 0 is a date split into the picker and three two-digit time
    ''' fields; for example, "08" reads back as 8 through Val. Each of items 1 to 5 checks its box
    ''' and fills its field unless it holds "无", and checking a box fires its handler, which enables
    ''' the field.
    ''' </summary>
    Private Sub show_data()
        Dim sj As Date
        sj = Myrow(0)
        ' Only the date part goes to the picker, so when Gx_Btn_Click adds the hours, minutes and
        ' seconds back, the time is not counted twice.
        DateTimePicker1.Value = sj.Date
        Hour_com.Text = Format(sj, "HH")
        min_com.Text = Format(sj, "mm")
        Sec_com.Text = Format(sj, "ss")
        Dim sjstr As String
        If Myrow(1) <> "无" Then
            Xtcz_check.CheckState = CheckState.Checked
            Xtcz_com.Text = Myrow(1)
        End If
        If Myrow(2) <> "无" Then
            Zxwj_check.CheckState = CheckState.Checked
            Path_txt.Text = Myrow(2)
        End If
        If Myrow(3) <> "无" Then
            Nzls_check.CheckState = CheckState.Checked
            NzLs_txt.Text = Myrow(3)
        End If
        If Myrow(4) <> "无" Then
            Dkwy_check.CheckState = CheckState.Checked
            net_txt.Text = Myrow(4)
        End If
        If Myrow(5) <> "无" Then
            Xsxx_check.CheckState = CheckState.Checked
            Bz_txt.Text = Myrow(5)
        End If
        ' A nonzero item 6 means the entry repeats, and item 7 is parsed from the format
        ' Gx_Btn_Click writes: "Y年M月D日H时M分S". The seconds have no trailing marker, so the last
        ' substring runs to the end of the string.
        If Myrow(6) <> 0 Then
            sjstr = Myrow(7).ToString()
            CheckBox6.CheckState = CheckState.Checked
            times_com.Value = Myrow(6)
            Yr_com2.Text = sjstr.Substring(0, sjstr.IndexOf("年"))
            ' Each length is the gap between two marker indexes minus one. In "0年1月2日3时4分5", 年 is
            ' at 1 and 月 at 3, so the month is Substring(2, 1), which gives "1". The seconds come
            ' from Substring(10, 11 - 9 - 1), which gives "5".
            Mon_com2.Text = sjstr.Substring(sjstr.IndexOf("年") + 1, sjstr.IndexOf("月") - sjstr.IndexOf("年") - 1)
            Dy_com2.Text = sjstr.Substring(sjstr.IndexOf("月") + 1, sjstr.IndexOf("日") - sjstr.IndexOf("月") - 1)
            Hour_com3.Text = sjstr.Substring(sjstr.IndexOf("日") + 1, sjstr.IndexOf("时") - sjstr.IndexOf("日") - 1)
            min_com3.Text = sjstr.Substring(sjstr.IndexOf("时") + 1, sjstr.IndexOf("分") - sjstr.IndexOf("时") - 1)
            Sec_com3.Text = sjstr.Substring(sjstr.IndexOf("分") + 1, sjstr.Length - sjstr.IndexOf("分") - 1)
            Me.Height = 754
        End If

    End Sub

    ''' <summary>
    ''' Every validation failure shows a message and returns before any data is touched, so a
    ''' rejected click leaves Myrow and Mytables(0) unchanged.
    ''' </summary>
    Private Sub Gx_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gx_Btn.Click
        Dim wyfile, wzls, xtczstr, zxwjpath, wzxsxx, cfsj As String
        Dim i As Integer
        Dim sj As DateTime
        If Jtsj_Rdio.Checked = True Then
            ' Picked-date mode adds the typed clock to the picker's value. For example, a picker
            ' at midnight plus hour 8 and minute 30 gives 8:30 that day.
            sj = DateTimePicker1.Value.AddHours(Val(Hour_com.Text))
            sj = sj.AddMinutes(Val(min_com.Text))
            sj = sj.AddSeconds(Val(Sec_com.Text))
        ElseIf Yhsj_Rdio.Checked = True Then
            ' Offset mode adds each unit to the current time in order, from years down to seconds.
            ' Val turns an empty box into 0, so an empty unit adds nothing.
            sj = Now.AddYears(Val(Yr_com.Text))
            sj = sj.AddMonths(Val(Mon_com.Text))
            sj = sj.AddDays(Val(Dy_com.Text))
            sj = sj.AddHours(Val(Hour_com2.Text))
            sj = sj.AddMinutes(Val(min_com2.Text))
            sj = sj.AddSeconds(Val(Sec_com2.Text))
        Else
            MsgBox("请填写执行时间!", MsgBoxStyle.Information, "提示")
            Return
        End If

        ' The time must be strictly later than Now, so a time equal to Now is also rejected.
        If sj <= Now Then
            MsgBox("该时间已过期,请重新输入!", MsgBoxStyle.Information, "提示")
            Return
        End If
        ' An empty field or an unchecked box both store "无", which is the value show_data tests
        ' for. Or evaluates both operands, but both are plain property reads.
        If Xtcz_com.Text = "" Or Xtcz_check.CheckState = CheckState.Unchecked Then
            xtczstr = "无"
        Else
            xtczstr = Xtcz_com.Text
        End If

        If Path_txt.Text = "" Or Zxwj_check.CheckState = CheckState.Unchecked Then
            zxwjpath = "无"
        Else
            ' The path must hold a drive letter, a colon and a backslash, followed by non-space
            ' characters containing a dot at the end of the text. The pattern has no start anchor,
            ' so the match may begin mid-string.
            If System.Text.RegularExpressions.Regex.IsMatch(Path_txt.Text, "[a-zA-Z]:\\[^\s]*\.[^\s]*$") Then
                zxwjpath = Path_txt.Text
            Else
                MsgBox("这不是一个合法的路径,请" & vbNewLine & "检查完毕后输入到执行文件框里!", MsgBoxStyle.Information, "提示")
                Return
            End If
        End If
        If NzLs_txt.Text = "" Or Nzls_check.CheckState = CheckState.Unchecked Then
            wzls = "无"
        Else
            ' Same drive prefix as the executable path, but the text must end in one of four audio
            ' extensions.
            If System.Text.RegularExpressions.Regex.IsMatch(NzLs_txt.Text, "[a-zA-Z]:\\[^\s]*(.mp3|.wma|.wav|.mid)$") Then
                wzls = NzLs_txt.Text
            Else
                MsgBox("这不是一个合法的音频路径,请检查" & vbNewLine & "完毕后重新输入到闹钟铃声框里!", MsgBoxStyle.Information, "提示")
                Return
            End If
        End If
        If net_txt.Text = "" Or Dkwy_check.CheckState = CheckState.Unchecked Then
            wyfile = "无"
        Else
            If System.Text.RegularExpressions.Regex.IsMatch(net_txt.Text, "[a-zA-z]+://[^\s]*(.com|.edu|.net|.cn|.uk|.org|.gov|.int|.mil)$") Then
                wyfile = net_txt.Text
            ElseIf System.Text.RegularExpressions.Regex.IsMatch(net_txt.Text, "[^\s]*\.[^\s]*(.com|.edu|.net|.cn|.uk|.org|.gov|.int|.mil)$") Then
                wyfile = "http://" & net_txt.Text
            Else
                MsgBox("这不是一个合法的网址!", MsgBoxStyle.Information, "提示")
                Return
            End If
        End If
        If Bz_txt.Text = "" Or Xsxx_check.CheckState = CheckState.Unchecked Then
            wzxsxx = "无"
        Else
            wzxsxx = Bz_txt.Text
        End If
        ' The interval is rejected only when all six boxes are empty, so an all-zero interval
        ' passes. Val makes each empty box 0: with only days set to 2, cfsj becomes "0年0月2日0时0分0",
        ' the format show_data parses back.
        If CheckBox6.CheckState = CheckState.Checked Then
            If Yr_com2.Text = "" And Mon_com2.Text = "" And Dy_com2.Text = "" And Hour_com3.Text = "" And min_com3.Text = "" And Sec_com3.Text = "" Then
                MsgBox("时间间隔不能全为空!", MsgBoxStyle.Information, "提示")
                Return
            End If
            i = Convert.ToInt32(times_com.Value)
            cfsj = Val(Yr_com2.Text) & "年" & Val(Mon_com2.Text) & "月" & Val(Dy_com2.Text) & "日" & Val(Hour_com3.Text) & "时" & Val(min_com3.Text) & "分" & Val(Sec_com3.Text)
        Else
            ' A count of 0 with an empty interval is what show_data reads as no repeat.
            i = 0
            cfsj = ""
        End If


        Try
            ' Any row whose time equals sj is rejected unless sj also equals Myrow's current time,
            ' so saving an edit without moving its time still passes.
            For index As Integer = 0 To Mytables(0).Rows.Count - 1
                If Mytables(0).Rows(index).Item(0) = sj And Myrow(0) <> sj Then
                    MsgBox("此时间事务已存在,请在编辑界面进行修改!", MsgBoxStyle.Information, "提示")
                    Return
                End If
            Next
            ' When Isadd is False, Myrow's items are overwritten in place and Update_data gets one
            ' argument. Otherwise a new row built from Mytables(0)'s columns is appended and the
            ' two-argument Update_data runs. Both branches write items 0 to 7 in the order
            ' show_data reads them.
            If Isadd = False Then
                With Myrow
                    .Item(0) = sj
                    .Item(1) = xtczstr
                    ' Trim removes leading and trailing spaces from the stored strings, but item 1
                    ' is stored untrimmed.
                    .Item(2) = Trim(zxwjpath)
                    .Item(3) = Trim(wzls)
                    .Item(4) = Trim(wyfile)
                    .Item(5) = Trim(wzxsxx)
                    .Item(6) = i
                    .Item(7) = cfsj
                End With
                Update_data("查询结果表")
            Else
                Dim newrow As DataRow = Mytables(0).NewRow()
                With newrow
                    .Item(0) = sj
                    .Item(1) = xtczstr
                    .Item(2) = Trim(zxwjpath)
                    .Item(3) = Trim(wzls)
                    .Item(4) = Trim(wyfile)
                    .Item(5) = Trim(wzxsxx)
                    .Item(6) = i
                    .Item(7) = cfsj
                End With
                Mytables(0).Rows.Add(newrow)
                Update_data(0, "待完成事件表")
                MsgBox(Mytables(0).Rows(Mytables(0).Rows.Count - 1).ToString)
            End If
        Catch ex As Exception
            ' An unsaved new row or edit is undone, so that a retry starts from what is stored.
            Mytables(0).RejectChanges()
            Myrow.RejectChanges()
            MsgBox("更新失败,请确认数据库完整性!", MsgBoxStyle.Information, "提示")
            Return
        End Try
        MsgBox("更新成功!", MsgBoxStyle.Information, "提示")
        ' Reached only when saving succeeded. Setting DialogResult closes a form shown with
        ' ShowDialog and reports OK to its caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
