<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Frm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。   
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Frm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Mr_Btn = New System.Windows.Forms.Button
        Me.NzLl_Btn = New System.Windows.Forms.Button
        Me.NzLs_txt = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PathLl_Btn = New System.Windows.Forms.Button
        Me.Path_txt = New System.Windows.Forms.TextBox
        Me.Bz_txt = New System.Windows.Forms.TextBox
        Me.Xsxx_check = New System.Windows.Forms.CheckBox
        Me.net_txt = New System.Windows.Forms.TextBox
        Me.Dkwy_check = New System.Windows.Forms.CheckBox
        Me.Nzls_check = New System.Windows.Forms.CheckBox
        Me.Zxwj_check = New System.Windows.Forms.CheckBox
        Me.Xtcz_com = New System.Windows.Forms.ComboBox
        Me.Xtcz_check = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Sec_com2 = New System.Windows.Forms.ComboBox
        Me.min_com2 = New System.Windows.Forms.ComboBox
        Me.Hour_com2 = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Dy_com = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Mon_com = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Yr_com = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Sec_com = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.min_com = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Hour_com = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Yhsj_Rdio = New System.Windows.Forms.RadioButton
        Me.Jtsj_Rdio = New System.Windows.Forms.RadioButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Sec_com3 = New System.Windows.Forms.ComboBox
        Me.min_com3 = New System.Windows.Forms.ComboBox
        Me.Hour_com3 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Dy_com2 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Mon_com2 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Yr_com2 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.times_com = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Qd_Btn = New System.Windows.Forms.Button
        Me.Qx_Btn = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.times_com, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Bz_txt)
        Me.GroupBox1.Controls.Add(Me.Xsxx_check)
        Me.GroupBox1.Controls.Add(Me.net_txt)
        Me.GroupBox1.Controls.Add(Me.Dkwy_check)
        Me.GroupBox1.Controls.Add(Me.Nzls_check)
        Me.GroupBox1.Controls.Add(Me.Zxwj_check)
        Me.GroupBox1.Controls.Add(Me.Xtcz_com)
        Me.GroupBox1.Controls.Add(Me.Xtcz_check)
        Me.GroupBox1.Location = New System.Drawing.Point(19, 228)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(358, 318)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "事务添加"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Mr_Btn)
        Me.Panel5.Controls.Add(Me.NzLl_Btn)
        Me.Panel5.Controls.Add(Me.NzLs_txt)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(82, 101)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(270, 40)
        Me.Panel5.TabIndex = 14
        '
        'Mr_Btn
        '
        Me.Mr_Btn.Location = New System.Drawing.Point(229, 7)
        Me.Mr_Btn.Name = "Mr_Btn"
        Me.Mr_Btn.Size = New System.Drawing.Size(41, 23)
        Me.Mr_Btn.TabIndex = 11
        Me.Mr_Btn.Text = "默认"
        Me.Mr_Btn.UseVisualStyleBackColor = True
        '
        'NzLl_Btn
        '
        Me.NzLl_Btn.Location = New System.Drawing.Point(184, 8)
        Me.NzLl_Btn.Name = "NzLl_Btn"
        Me.NzLl_Btn.Size = New System.Drawing.Size(39, 23)
        Me.NzLl_Btn.TabIndex = 10
        Me.NzLl_Btn.Text = "浏览"
        Me.NzLl_Btn.UseVisualStyleBackColor = True
        '
        'NzLs_txt
        '
        Me.NzLs_txt.Location = New System.Drawing.Point(1, 8)
        Me.NzLs_txt.Name = "NzLs_txt"
        Me.NzLs_txt.Size = New System.Drawing.Size(177, 21)
        Me.NzLs_txt.TabIndex = 9
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.PathLl_Btn)
        Me.Panel4.Controls.Add(Me.Path_txt)
        Me.Panel4.Enabled = False
        Me.Panel4.Location = New System.Drawing.Point(79, 69)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 22)
        Me.Panel4.TabIndex = 13
        '
        'PathLl_Btn
        '
        Me.PathLl_Btn.Location = New System.Drawing.Point(188, -1)
        Me.PathLl_Btn.Name = "PathLl_Btn"
        Me.PathLl_Btn.Size = New System.Drawing.Size(38, 23)
        Me.PathLl_Btn.TabIndex = 6
        Me.PathLl_Btn.Text = "浏览"
        Me.PathLl_Btn.UseVisualStyleBackColor = True
        '
        'Path_txt
        '
        Me.Path_txt.Location = New System.Drawing.Point(4, 1)
        Me.Path_txt.Name = "Path_txt"
        Me.Path_txt.Size = New System.Drawing.Size(178, 21)
        Me.Path_txt.TabIndex = 5
        '
        'Bz_txt
        '
        Me.Bz_txt.Enabled = False
        Me.Bz_txt.Location = New System.Drawing.Point(26, 214)
        Me.Bz_txt.Multiline = True
        Me.Bz_txt.Name = "Bz_txt"
        Me.Bz_txt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Bz_txt.Size = New System.Drawing.Size(316, 87)
        Me.Bz_txt.TabIndex = 12
        '
        'Xsxx_check
        '
        Me.Xsxx_check.AutoSize = True
        Me.Xsxx_check.Location = New System.Drawing.Point(10, 192)
        Me.Xsxx_check.Name = "Xsxx_check"
        Me.Xsxx_check.Size = New System.Drawing.Size(78, 16)
        Me.Xsxx_check.TabIndex = 11
        Me.Xsxx_check.Text = "显示信息:"
        Me.Xsxx_check.UseVisualStyleBackColor = True
        '
        'net_txt
        '
        Me.net_txt.Enabled = False
        Me.net_txt.Location = New System.Drawing.Point(82, 141)
        Me.net_txt.Name = "net_txt"
        Me.net_txt.Size = New System.Drawing.Size(178, 21)
        Me.net_txt.TabIndex = 10
        '
        'Dkwy_check
        '
        Me.Dkwy_check.AutoSize = True
        Me.Dkwy_check.Location = New System.Drawing.Point(10, 146)
        Me.Dkwy_check.Name = "Dkwy_check"
        Me.Dkwy_check.Size = New System.Drawing.Size(78, 16)
        Me.Dkwy_check.TabIndex = 9
        Me.Dkwy_check.Text = "打开网页:"
        Me.Dkwy_check.UseVisualStyleBackColor = True
        '
        'Nzls_check
        '
        Me.Nzls_check.AutoSize = True
        Me.Nzls_check.Location = New System.Drawing.Point(10, 109)
        Me.Nzls_check.Name = "Nzls_check"
        Me.Nzls_check.Size = New System.Drawing.Size(78, 16)
        Me.Nzls_check.TabIndex = 5
        Me.Nzls_check.Text = "闹钟铃声:"
        Me.Nzls_check.UseVisualStyleBackColor = True
        '
        'Zxwj_check
        '
        Me.Zxwj_check.AutoSize = True
        Me.Zxwj_check.Location = New System.Drawing.Point(10, 71)
        Me.Zxwj_check.Name = "Zxwj_check"
        Me.Zxwj_check.Size = New System.Drawing.Size(78, 16)
        Me.Zxwj_check.TabIndex = 2
        Me.Zxwj_check.Text = "执行文件:"
        Me.Zxwj_check.UseVisualStyleBackColor = True
        '
        'Xtcz_com
        '
        Me.Xtcz_com.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Xtcz_com.Enabled = False
        Me.Xtcz_com.FormattingEnabled = True
        Me.Xtcz_com.Items.AddRange(New Object() {"关闭系统", "重新启动", "注销"})
        Me.Xtcz_com.Location = New System.Drawing.Point(83, 27)
        Me.Xtcz_com.Name = "Xtcz_com"
        Me.Xtcz_com.Size = New System.Drawing.Size(121, 20)
        Me.Xtcz_com.TabIndex = 1
        '
        'Xtcz_check
        '
        Me.Xtcz_check.AutoSize = True
        Me.Xtcz_check.Location = New System.Drawing.Point(10, 29)
        Me.Xtcz_check.Name = "Xtcz_check"
        Me.Xtcz_check.Size = New System.Drawing.Size(78, 16)
        Me.Xtcz_check.TabIndex = 0
        Me.Xtcz_check.Text = "系统操作:"
        Me.Xtcz_check.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Yhsj_Rdio)
        Me.GroupBox2.Controls.Add(Me.Jtsj_Rdio)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(358, 206)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "执行时间设置"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Sec_com2)
        Me.Panel2.Controls.Add(Me.min_com2)
        Me.Panel2.Controls.Add(Me.Hour_com2)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Dy_com)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Mon_com)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Yr_com)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(83, 96)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(253, 83)
        Me.Panel2.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(223, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 12)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "秒"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(156, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "分"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(84, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "时"
        '
        'Sec_com2
        '
        Me.Sec_com2.FormattingEnabled = True
        Me.Sec_com2.Location = New System.Drawing.Point(179, 50)
        Me.Sec_com2.Name = "Sec_com2"
        Me.Sec_com2.Size = New System.Drawing.Size(38, 20)
        Me.Sec_com2.TabIndex = 30
        '
        'min_com2
        '
        Me.min_com2.FormattingEnabled = True
        Me.min_com2.Location = New System.Drawing.Point(104, 50)
        Me.min_com2.Name = "min_com2"
        Me.min_com2.Size = New System.Drawing.Size(43, 20)
        Me.min_com2.TabIndex = 29
        '
        'Hour_com2
        '
        Me.Hour_com2.FormattingEnabled = True
        Me.Hour_com2.Location = New System.Drawing.Point(12, 50)
        Me.Hour_com2.Name = "Hour_com2"
        Me.Hour_com2.Size = New System.Drawing.Size(66, 20)
        Me.Hour_com2.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(223, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "天"
        '
        'Dy_com
        '
        Me.Dy_com.FormattingEnabled = True
        Me.Dy_com.Location = New System.Drawing.Point(179, 13)
        Me.Dy_com.Name = "Dy_com"
        Me.Dy_com.Size = New System.Drawing.Size(38, 20)
        Me.Dy_com.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(156, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "月"
        '
        'Mon_com
        '
        Me.Mon_com.FormattingEnabled = True
        Me.Mon_com.Location = New System.Drawing.Point(104, 13)
        Me.Mon_com.Name = "Mon_com"
        Me.Mon_com.Size = New System.Drawing.Size(43, 20)
        Me.Mon_com.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(84, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "年"
        '
        'Yr_com
        '
        Me.Yr_com.FormattingEnabled = True
        Me.Yr_com.Location = New System.Drawing.Point(12, 13)
        Me.Yr_com.Name = "Yr_com"
        Me.Yr_com.Size = New System.Drawing.Size(66, 20)
        Me.Yr_com.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Sec_com)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.min_com)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Hour_com)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Location = New System.Drawing.Point(86, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(256, 76)
        Me.Panel1.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(235, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "秒"
        '
        'Sec_com
        '
        Me.Sec_com.FormattingEnabled = True
        Me.Sec_com.Location = New System.Drawing.Point(191, 45)
        Me.Sec_com.Name = "Sec_com"
        Me.Sec_com.Size = New System.Drawing.Size(38, 20)
        Me.Sec_com.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "分"
        '
        'min_com
        '
        Me.min_com.FormattingEnabled = True
        Me.min_com.Location = New System.Drawing.Point(119, 45)
        Me.min_com.Name = "min_com"
        Me.min_com.Size = New System.Drawing.Size(40, 20)
        Me.min_com.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(97, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "点"
        '
        'Hour_com
        '
        Me.Hour_com.FormattingEnabled = True
        Me.Hour_com.Location = New System.Drawing.Point(48, 45)
        Me.Hour_com.Name = "Hour_com"
        Me.Hour_com.Size = New System.Drawing.Size(43, 20)
        Me.Hour_com.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "时间:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "日期:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(43, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(111, 21)
        Me.DateTimePicker1.TabIndex = 9
        Me.DateTimePicker1.Value = New Date(2008, 12, 27, 0, 0, 0, 0)
        '
        'Yhsj_Rdio
        '
        Me.Yhsj_Rdio.AutoSize = True
        Me.Yhsj_Rdio.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Yhsj_Rdio.Location = New System.Drawing.Point(6, 99)
        Me.Yhsj_Rdio.Name = "Yhsj_Rdio"
        Me.Yhsj_Rdio.Size = New System.Drawing.Size(82, 16)
        Me.Yhsj_Rdio.TabIndex = 9
        Me.Yhsj_Rdio.Text = "延后时间:"
        Me.Yhsj_Rdio.UseVisualStyleBackColor = True
        '
        'Jtsj_Rdio
        '
        Me.Jtsj_Rdio.AutoSize = True
        Me.Jtsj_Rdio.Checked = True
        Me.Jtsj_Rdio.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Jtsj_Rdio.Location = New System.Drawing.Point(6, 24)
        Me.Jtsj_Rdio.Name = "Jtsj_Rdio"
        Me.Jtsj_Rdio.Size = New System.Drawing.Size(82, 16)
        Me.Jtsj_Rdio.TabIndex = 8
        Me.Jtsj_Rdio.TabStop = True
        Me.Jtsj_Rdio.Text = "具体时间:"
        Me.Jtsj_Rdio.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(19, 561)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox6.TabIndex = 4
        Me.CheckBox6.Text = "重复执行"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.times_com)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 583)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(362, 119)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Sec_com3)
        Me.Panel3.Controls.Add(Me.min_com3)
        Me.Panel3.Controls.Add(Me.Hour_com3)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Dy_com2)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Mon_com2)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Yr_com2)
        Me.Panel3.Location = New System.Drawing.Point(66, 9)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(272, 69)
        Me.Panel3.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(198, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 45
        Me.Label13.Text = "秒"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(137, 47)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "分"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(74, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "时"
        '
        'Sec_com3
        '
        Me.Sec_com3.FormattingEnabled = True
        Me.Sec_com3.Location = New System.Drawing.Point(153, 42)
        Me.Sec_com3.Name = "Sec_com3"
        Me.Sec_com3.Size = New System.Drawing.Size(38, 20)
        Me.Sec_com3.TabIndex = 42
        '
        'min_com3
        '
        Me.min_com3.FormattingEnabled = True
        Me.min_com3.Location = New System.Drawing.Point(91, 42)
        Me.min_com3.Name = "min_com3"
        Me.min_com3.Size = New System.Drawing.Size(43, 20)
        Me.min_com3.TabIndex = 41
        '
        'Hour_com3
        '
        Me.Hour_com3.FormattingEnabled = True
        Me.Hour_com3.Location = New System.Drawing.Point(3, 42)
        Me.Hour_com3.Name = "Hour_com3"
        Me.Hour_com3.Size = New System.Drawing.Size(66, 20)
        Me.Hour_com3.TabIndex = 40
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(197, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 39
        Me.Label16.Text = "天"
        '
        'Dy_com2
        '
        Me.Dy_com2.FormattingEnabled = True
        Me.Dy_com2.Location = New System.Drawing.Point(152, 11)
        Me.Dy_com2.Name = "Dy_com2"
        Me.Dy_com2.Size = New System.Drawing.Size(38, 20)
        Me.Dy_com2.TabIndex = 38
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(136, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "月"
        '
        'Mon_com2
        '
        Me.Mon_com2.FormattingEnabled = True
        Me.Mon_com2.Location = New System.Drawing.Point(91, 11)
        Me.Mon_com2.Name = "Mon_com2"
        Me.Mon_com2.Size = New System.Drawing.Size(43, 20)
        Me.Mon_com2.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(73, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(17, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "年"
        '
        'Yr_com2
        '
        Me.Yr_com2.FormattingEnabled = True
        Me.Yr_com2.Location = New System.Drawing.Point(3, 11)
        Me.Yr_com2.Name = "Yr_com2"
        Me.Yr_com2.Size = New System.Drawing.Size(66, 20)
        Me.Yr_com2.TabIndex = 34
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(139, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 12)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "次"
        '
        'times_com
        '
        Me.times_com.Location = New System.Drawing.Point(69, 84)
        Me.times_com.Name = "times_com"
        Me.times_com.Size = New System.Drawing.Size(66, 21)
        Me.times_com.TabIndex = 35
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "重复次数:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "间隔时间:"
        '
        'Qd_Btn
        '
        Me.Qd_Btn.Location = New System.Drawing.Point(222, 557)
        Me.Qd_Btn.Name = "Qd_Btn"
        Me.Qd_Btn.Size = New System.Drawing.Size(75, 23)
        Me.Qd_Btn.TabIndex = 6
        Me.Qd_Btn.Text = "确定"
        Me.Qd_Btn.UseVisualStyleBackColor = True
        '
        'Qx_Btn
        '
        Me.Qx_Btn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Qx_Btn.Location = New System.Drawing.Point(309, 557)
        Me.Qx_Btn.Name = "Qx_Btn"
        Me.Qx_Btn.Size = New System.Drawing.Size(75, 23)
        Me.Qx_Btn.TabIndex = 7
        Me.Qx_Btn.Text = "取消"
        Me.Qx_Btn.UseVisualStyleBackColor = True
        '
        'Add_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(393, 716)
        Me.Controls.Add(Me.Qx_Btn)
        Me.Controls.Add(Me.Qd_Btn)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Add_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加事务"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.times_com, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Yhsj_Rdio As System.Windows.Forms.RadioButton
    Friend WithEvents Jtsj_Rdio As System.Windows.Forms.RadioButton
    Friend WithEvents Xtcz_com As System.Windows.Forms.ComboBox
    Friend WithEvents Xtcz_check As System.Windows.Forms.CheckBox
    Friend WithEvents Zxwj_check As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Xsxx_check As System.Windows.Forms.CheckBox
    Friend WithEvents net_txt As System.Windows.Forms.TextBox
    Friend WithEvents Dkwy_check As System.Windows.Forms.CheckBox
    Friend WithEvents Nzls_check As System.Windows.Forms.CheckBox
    Friend WithEvents Bz_txt As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents times_com As System.Windows.Forms.NumericUpDown
    Friend WithEvents Qd_Btn As System.Windows.Forms.Button
    Friend WithEvents Qx_Btn As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PathLl_Btn As System.Windows.Forms.Button
    Friend WithEvents Path_txt As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Sec_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents min_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Hour_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Dy_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Mon_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Yr_com As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Sec_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents min_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Hour_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Sec_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents min_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents Hour_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Dy_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Mon_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Yr_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Mr_Btn As System.Windows.Forms.Button
    Friend WithEvents NzLl_Btn As System.Windows.Forms.Button
    Friend WithEvents NzLs_txt As System.Windows.Forms.TextBox

End Class
