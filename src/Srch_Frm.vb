''' <summary>
''' Searches one of three event tables by an exact time or by a time range, shows the matches in
''' DataGridView1, and lets the user edit or delete the selected match. Each time is built from a
''' date picker plus hour, minute and second combo boxes; the TextChanged handlers carry overflow
''' upward from seconds to minutes, hours and the date. Cx_Btn_Click keeps the chosen table in tbl
''' and the query text in sql. The edit and delete handlers rerun that saved sql to refresh the
''' grid, so a search must run before either of them is useful. Results are read from Mytables(1)
''' after CreatSQL is called with "查询结果表".
''' </summary>
Public Class Srch_Frm
    ''' <summary>
    ''' tbl and sql stay at class level because Bj_Btn_Click compares tbl and both Bj_Btn_Click and
    ''' Sc_Btn_Click rerun sql after changing data.
    ''' </summary>
    Dim tbl, sql As String
    Private Sub Min_com2_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles Min_com2.SelectedIndexChanged

    End Sub

    Private Sub Sdcx_Rdio_CheckedChanged(ByVal sender As System.Object, ByVal e As _
                                         System.EventArgs) Handles _
                                         Sdcx_Rdio.CheckedChanged
        ' Panel5 holds the single-time inputs, so it can only be used while this option is
        ' checked.
        Panel5.Enabled = Sdcx_Rdio.Checked
    End Sub

    Private Sub Jtcx_Rdio_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles Jtcx_Rdio.CheckedChanged

        ' Panel3 holds the range inputs, so it can only be used while this option is checked.
        Panel3.Enabled = Jtcx_Rdio.Checked

    End Sub

    Private Sub Cx_Btn_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) _
                             Handles Cx_Btn.Click
        Dim dt1, dt2 As Date

        ' The two radio buttons pick "未完成事件表" or "待完成事件表"; any other state falls back to "已完成事件表".
        If Wwc_Btn.Checked = True Then
            tbl = "未完成事件表"

        ElseIf Dwc_Btn.Checked = True Then
            tbl = "待完成事件表"

        Else : tbl = "已完成事件表"
        End If

        If Sdcx_Rdio.Checked = True Then
            ' The time is the picked date plus the three combo values. Val returns 0 for an empty
            ' box, so a blank part adds nothing. Example: a date at midnight with 14, 5 and 30
            ' gives 14:05:30 that day.
            dt1 = Dt_com.Value
            dt1 = dt1.AddHours(Val(Hour_com.Text))
            dt1 = dt1.AddMinutes(Val(Min_com.Text))
            dt1 = dt1.AddSeconds(Val(Sec_com.Text))
            ' The Date is turned into text by the current culture's string conversion and wrapped
            ' in # delimiters, and only rows whose 时间 equals it exactly are returned.
            sql = "select * from " & tbl & " where 时间 = #" & dt1 & "# order by 时间"
        ElseIf Jtcx_Rdio.Checked = True Then
            dt1 = Dt_com2.Value
            dt1 = dt1.AddHours(Val(Hour_com2.Text))
            dt1 = dt1.AddMinutes(Val(Min_com2.Text))
            dt1 = dt1.AddSeconds(Val(Sec_com2.Text))
            dt2 = Dt_com3.Value
            dt2 = dt2.AddHours(Val(Hour_com3.Text))
            dt2 = dt2.AddMinutes(Val(Min_com3.Text))
            dt2 = dt2.AddSeconds(Val(Sec_com3.Text))
            ' A reversed range is rejected before any query runs. Equal ends are allowed, but they
            ' can match nothing, because the range below excludes both ends.
            If dt1 > dt2 Then
                MsgBox("第一个日期不能大与第二个日期!", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            ' In Jet SQL, datediff('s', a, b) is b minus a in seconds. The first test keeps rows
            ' with 时间 later than dt1, and the second keeps rows earlier than dt2. Example: with
            ' dt1 at 10:00:00, a row at 10:00:00 gives 0 and is left out.
            sql = "select * from " & _
                        tbl & " where datediff('s',时间,#" & dt1 & "# ) < 0 and datediff('s',时间,#" & _
                         dt2 & "# ) > 0 order by 时间"
        Else
            MsgBox("请选择查询方式!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        Try
            ' Mytables(1) is cleared only when the grid is showing rows, and then refilled under
            ' the "查询结果表" name.
            If DataGridView1.RowCount <> 0 Then Mytables(1).Clear()
            CreatSQL(sql, "查询结果表")
            DataGridView1.DataSource = Mytables(1).DefaultView
        Catch ex As Exception
            MsgBox("数据连接失败,请确定数据库完整性!", MsgBoxStyle.Information, "提示")
        End Try

    End Sub
    '限制用户只能从键盘输入数字
    Private Sub Hour_com_KeyPress(ByVal sender As System.Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                  Handles Hour_com.KeyPress
        ' Only the digits 0 to 9 and Backspace get through. Setting KeyChar to vbNullChar cancels
        ' any other key after the warning. The eight KeyPress handlers below apply the same filter
        ' to the other time boxes.
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Hour_com2_KeyPress(ByVal sender As System.Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                   Handles Hour_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Hour_com3_KeyPress(ByVal sender As System.Object, _
                                   ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                   Handles Hour_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Min_com_KeyPress(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                Handles Min_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Min_com2_KeyPress(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                Handles Min_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Min_com3_KeyPress(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                Handles Min_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Sec_com_KeyPress(ByVal sender As System.Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                  Handles Sec_com.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Sec_com2_KeyPress(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                             Handles Sec_com2.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub
    Private Sub Sec_com3_KeyPress(ByVal sender As System.Object, _
                             ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                             Handles Sec_com3.KeyPress
        If (e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = ControlChars.Back Then
        Else
            MsgBox("请输入数字！", MsgBoxStyle.Information, "警告")
            e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub Hour_com_TextChanged(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles Hour_com.TextChanged
        ' An hour above 23 moves the date forward one day and resets the hour to "0". Setting Text
        ' raises this handler again, but "0" passes the test, so the loop stops.
        If Val(Hour_com.Text) > 23 Then
            Dt_com.Value = Dt_com.Value.AddDays(1)
            Hour_com.Text = "0"
        End If
    End Sub

    Private Sub min_com_TextChanged(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles Min_com.TextChanged
        ' A minute above 59 adds one to the hour. That assignment runs the hour handler at once,
        ' so the carry can go on into the date. Example: 23 and 60 becomes the next day with hour
        ' 0 and minute 0.
        If Val(Min_com.Text) > 59 Then
            Hour_com.Text = Val(Hour_com.Text) + 1
            Min_com.Text = "0"
        End If
    End Sub

    Private Sub Sec_com_TextChanged(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles Sec_com.TextChanged
        ' A second above 59 adds one to the minute, which can pass on through the minute and hour
        ' handlers. For 23:59:60, the date moves forward one day and all three boxes end at 0.
        If Val(Sec_com.Text) > 59 Then
            Min_com.Text = Val(Min_com.Text) + 1
            Sec_com.Text = "0"
        End If
    End Sub

    Private Sub Hour_com2_TextChanged(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles Hour_com2.TextChanged
        ' Same day rollover as for Hour_com, applied to the start of the range.
        If Val(Hour_com2.Text) > 23 Then
            Dt_com2.Value = Dt_com2.Value.AddDays(1)
            Hour_com2.Text = "0"
        End If
    End Sub
    Private Sub Hour_com3_TextChanged(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles Hour_com3.TextChanged
        ' Same day rollover, applied to the end of the range.
        If Val(Hour_com3.Text) > 23 Then
            Dt_com3.Value = Dt_com3.Value.AddDays(1)
            Hour_com3.Text = "0"
        End If
    End Sub

    Private Sub min_com2_TextChanged(ByVal sender As System.Object, _
                       ByVal e As System.EventArgs) Handles Min_com2.TextChanged
        ' Carries minute overflow into Hour_com2, which may then roll Dt_com2.
        If Val(Min_com2.Text) > 59 Then
            Hour_com2.Text = Val(Hour_com2.Text) + 1
            Min_com2.Text = "0"
        End If
    End Sub
    Private Sub min_com3_TextChanged(ByVal sender As System.Object, _
                       ByVal e As System.EventArgs) Handles Min_com3.TextChanged
        ' Carries minute overflow into Hour_com3, which may then roll Dt_com3.
        If Val(Min_com3.Text) > 59 Then
            Hour_com3.Text = Val(Hour_com3.Text) + 1
            Min_com3.Text = "0"
        End If
    End Sub
    Private Sub Sec_com2_TextChanged(ByVal sender As System.Object, _
                      ByVal e As System.EventArgs) Handles Sec_com2.TextChanged
        If Val(Sec_com2.Text) > 59 Then
            ' Carries second overflow into Min_com2 and from there upward.
            Min_com2.Text = Val(Min_com2.Text) + 1
            Sec_com2.Text = "0"
        End If
    End Sub
    Private Sub Sec_com3_TextChanged(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles Sec_com3.TextChanged
        If Val(Sec_com3.Text) > 59 Then
            ' Carries second overflow into Min_com3 and from there upward.
            Min_com3.Text = Val(Min_com3.Text) + 1
            Sec_com3.Text = "0"
        End If
    End Sub

    Private Sub Srch_Frm_FormClosed(ByVal sender As System.Object, _
                                    ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                    Handles MyBase.FormClosed
        ' Every close, whether from Button1 or the window frame, reports Cancel to whoever showed
        ' this form.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Srch_Frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each date starts at today's date. Each time box starts at "0" and lists 0 to 23 for
        ' hours and 0 to 59 for minutes and seconds. Setting Text to "0" raises the TextChanged
        ' handlers, but no carry happens.
        Dt_com.Value = Today
        Dt_com2.Value = Today
        Dt_com3.Value = Today
        Dim i As Integer
        Hour_com.Text = "0"
        Hour_com2.Text = "0"
        Hour_com3.Text = "0"
        '小时
        For i = 0 To 23
            Hour_com.Items.Add(i)
            Hour_com2.Items.Add(i)
            Hour_com3.Items.Add(i)
        Next
        Min_com.Text = "0"
        Min_com2.Text = "0"
        Min_com3.Text = "0"
        '分钟
        For i = 0 To 59
            Min_com.Items.Add(i)
            Min_com2.Items.Add(i)
            Min_com3.Items.Add(i)
        Next
        Sec_com.Text = "0"
        Sec_com2.Text = "0"
        Sec_com3.Text = "0"
        For i = 0 To 59
            Sec_com.Items.Add(i)
            Sec_com2.Items.Add(i)
            Sec_com3.Items.Add(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Bj_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bj_Btn.Click
        Dim i As Integer
        ' An empty grid means there is no current row to edit.
        If DataGridView1.RowCount = 0 Then
            MsgBox("没有可编辑的记录!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' Isadd becomes True for results from the other two tables. It goes back to False when the
        ' dialog returns OK or Cancel.
        If tbl <> "待完成事件表" Then Isadd = True
        Try
            ' The row is found by matching column 0 of Mytables(1) against the first cell of the
            ' grid's current row, and the first match becomes Myrow.
            For i = 0 To Mytables(1).Rows.Count - 1
                If Mytables(1).Rows(i).Item(0) = DataGridView1.CurrentRow.Cells.Item(0).Value Then
                    Myrow = Mytables(1).Rows(i)
                    Exit For
                End If
            Next
            Using UF As New Update_Frm
                UF.ShowDialog()
                ' After OK, ClearDataset is called, then the "待完成事件表" query and the saved sql both
                ' run again, so the grid shows the edited data.
                If UF.DialogResult = DialogResult.OK Then
                    Isadd = False
                    ClearDataset()
                    CreatSQL("select * from 待完成事件表 order by 时间", "待完成事件表")
                    CreatSQL(sql, "查询结果表")
                    ' When the refreshed result is empty, the handler leaves without rebinding the
                    ' grid. Otherwise first_date takes column 0 of the first row of Mytables(0),
                    ' if that table has rows.
                    If Mytables(1).Rows.Count <> 0 Then
                        If Mytables(0).Rows.Count <> 0 Then first_date = Mytables(0).Rows(0).Item(0)
                    Else : Exit Sub
                    End If
                    DataGridView1.DataSource = Mytables(1).DefaultView
                ElseIf UF.DialogResult = DialogResult.Cancel Then
                    Isadd = False
                End If
            End Using
        Catch ex As Exception
            MsgBox("数据库连接失败!请确保数据库完整性", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub

    Private Sub Sc_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sc_Btn.Click
        Dim i As Integer
        ' The delete needs a current grid row to match against.
        If DataGridView1.RowCount = 0 Then
            MsgBox("没有记录!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If MsgBox("确定要删除此记录吗?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
        Try
            For i = 0 To Mytables(1).Rows.Count - 1
                ' The same column 0 match as in Bj_Btn_Click picks the DataRow to delete.
                If Mytables(1).Rows(i).Item(0) = DataGridView1.CurrentRow.Cells.Item(0).Value Then
                    Myrow = Mytables(1).Rows(i)
                    Exit For
                End If
            Next
            ' Delete only marks the row. Update_data is then called with "查询结果表", and both tables
            ' are cleared and refilled from the pending-events query and the saved sql.
            Myrow.Delete()
            Update_data("查询结果表")
            Mytables(0).Clear()
            Mytables(1).Clear()
            CreatSQL("select * from 待完成事件表 order by 时间", "待完成事件表")
            CreatSQL(sql, "查询结果表")
            DataGridView1.DataSource = Mytables(1).DefaultView
        Catch ex As Exception
            MsgBox("数据库连接失败", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
        ' The success message appears only when no exception reached the Catch block.
        MsgBox("数据删除成功!", MsgBoxStyle.Information, "提示")
    End Sub
End Class
