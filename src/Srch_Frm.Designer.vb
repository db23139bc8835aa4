<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Srch_Frm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Srch_Frm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Ywc_Btn = New System.Windows.Forms.RadioButton
        Me.Dwc_Btn = New System.Windows.Forms.RadioButton
        Me.Wwc_Btn = New System.Windows.Forms.RadioButton
        Me.Cx_Btn = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Sec_com = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Min_com = New System.Windows.Forms.ComboBox
        Me.Hour_com = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Dt_com = New System.Windows.Forms.DateTimePicker
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Sec_com3 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Min_com3 = New System.Windows.Forms.ComboBox
        Me.Hour_com3 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Dt_com3 = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Sec_com2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Min_com2 = New System.Windows.Forms.ComboBox
        Me.Hour_com2 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Dt_com2 = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Sdcx_Rdio = New System.Windows.Forms.RadioButton
        Me.Jtcx_Rdio = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Sc_Btn = New System.Windows.Forms.Button
        Me.Bj_Btn = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Cx_Btn)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 204)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查询"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(361, 167)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(61, 31)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "取消"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Ywc_Btn)
        Me.GroupBox2.Controls.Add(Me.Dwc_Btn)
        Me.GroupBox2.Controls.Add(Me.Wwc_Btn)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(341, 49)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "查询范围"
        '
        'Ywc_Btn
        '
        Me.Ywc_Btn.AutoSize = True
        Me.Ywc_Btn.Location = New System.Drawing.Point(244, 22)
        Me.Ywc_Btn.Name = "Ywc_Btn"
        Me.Ywc_Btn.Size = New System.Drawing.Size(83, 16)
        Me.Ywc_Btn.TabIndex = 2
        Me.Ywc_Btn.Text = "已完成事务"
        Me.Ywc_Btn.UseVisualStyleBackColor = True
        '
        'Dwc_Btn
        '
        Me.Dwc_Btn.AutoSize = True
        Me.Dwc_Btn.Location = New System.Drawing.Point(132, 22)
        Me.Dwc_Btn.Name = "Dwc_Btn"
        Me.Dwc_Btn.Size = New System.Drawing.Size(83, 16)
        Me.Dwc_Btn.TabIndex = 1
        Me.Dwc_Btn.Text = "待完成事务"
        Me.Dwc_Btn.UseVisualStyleBackColor = True
        '
        'Wwc_Btn
        '
        Me.Wwc_Btn.AutoSize = True
        Me.Wwc_Btn.Checked = True
        Me.Wwc_Btn.Location = New System.Drawing.Point(14, 22)
        Me.Wwc_Btn.Name = "Wwc_Btn"
        Me.Wwc_Btn.Size = New System.Drawing.Size(83, 16)
        Me.Wwc_Btn.TabIndex = 0
        Me.Wwc_Btn.TabStop = True
        Me.Wwc_Btn.Text = "未完成事务"
        Me.Wwc_Btn.UseVisualStyleBackColor = True
        '
        'Cx_Btn
        '
        Me.Cx_Btn.Location = New System.Drawing.Point(361, 128)
        Me.Cx_Btn.Name = "Cx_Btn"
        Me.Cx_Btn.Size = New System.Drawing.Size(61, 33)
        Me.Cx_Btn.TabIndex = 4
        Me.Cx_Btn.Text = "查询"
        Me.Cx_Btn.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Sdcx_Rdio)
        Me.Panel1.Controls.Add(Me.Jtcx_Rdio)
        Me.Panel1.Location = New System.Drawing.Point(8, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(415, 105)
        Me.Panel1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Sec_com)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Min_com)
        Me.Panel5.Controls.Add(Me.Hour_com)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.Dt_com)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(90, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(313, 29)
        Me.Panel5.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(296, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "秒"
        '
        'Sec_com
        '
        Me.Sec_com.FormattingEnabled = True
        Me.Sec_com.Location = New System.Drawing.Point(251, 4)
        Me.Sec_com.Name = "Sec_com"
        Me.Sec_com.Size = New System.Drawing.Size(39, 20)
        Me.Sec_com.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(235, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "分"
        '
        'Min_com
        '
        Me.Min_com.FormattingEnabled = True
        Me.Min_com.Location = New System.Drawing.Point(185, 4)
        Me.Min_com.Name = "Min_com"
        Me.Min_com.Size = New System.Drawing.Size(44, 20)
        Me.Min_com.TabIndex = 14
        '
        'Hour_com
        '
        Me.Hour_com.FormattingEnabled = True
        Me.Hour_com.Location = New System.Drawing.Point(117, 4)
        Me.Hour_com.Name = "Hour_com"
        Me.Hour_com.Size = New System.Drawing.Size(44, 20)
        Me.Hour_com.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(167, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "时"
        '
        'Dt_com
        '
        Me.Dt_com.Location = New System.Drawing.Point(0, 4)
        Me.Dt_com.Name = "Dt_com"
        Me.Dt_com.Size = New System.Drawing.Size(112, 21)
        Me.Dt_com.TabIndex = 11
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Sec_com3)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Min_com3)
        Me.Panel3.Controls.Add(Me.Hour_com3)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Dt_com3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Sec_com2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Min_com2)
        Me.Panel3.Controls.Add(Me.Hour_com2)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Dt_com2)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(91, 37)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(313, 65)
        Me.Panel3.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(296, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "秒"
        '
        'Sec_com3
        '
        Me.Sec_com3.FormattingEnabled = True
        Me.Sec_com3.Location = New System.Drawing.Point(251, 36)
        Me.Sec_com3.Name = "Sec_com3"
        Me.Sec_com3.Size = New System.Drawing.Size(39, 20)
        Me.Sec_com3.TabIndex = 38
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(235, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "分"
        '
        'Min_com3
        '
        Me.Min_com3.FormattingEnabled = True
        Me.Min_com3.Location = New System.Drawing.Point(185, 36)
        Me.Min_com3.Name = "Min_com3"
        Me.Min_com3.Size = New System.Drawing.Size(44, 20)
        Me.Min_com3.TabIndex = 36
        '
        'Hour_com3
        '
        Me.Hour_com3.FormattingEnabled = True
        Me.Hour_com3.Location = New System.Drawing.Point(117, 36)
        Me.Hour_com3.Name = "Hour_com3"
        Me.Hour_com3.Size = New System.Drawing.Size(44, 20)
        Me.Hour_com3.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(167, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 12)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "时"
        '
        'Dt_com3
        '
        Me.Dt_com3.Location = New System.Drawing.Point(0, 36)
        Me.Dt_com3.Name = "Dt_com3"
        Me.Dt_com3.Size = New System.Drawing.Size(112, 21)
        Me.Dt_com3.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(296, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "秒"
        '
        'Sec_com2
        '
        Me.Sec_com2.FormattingEnabled = True
        Me.Sec_com2.Location = New System.Drawing.Point(251, 7)
        Me.Sec_com2.Name = "Sec_com2"
        Me.Sec_com2.Size = New System.Drawing.Size(39, 20)
        Me.Sec_com2.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(235, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "分"
        '
        'Min_com2
        '
        Me.Min_com2.FormattingEnabled = True
        Me.Min_com2.Location = New System.Drawing.Point(185, 7)
        Me.Min_com2.Name = "Min_com2"
        Me.Min_com2.Size = New System.Drawing.Size(44, 20)
        Me.Min_com2.TabIndex = 29
        '
        'Hour_com2
        '
        Me.Hour_com2.FormattingEnabled = True
        Me.Hour_com2.Location = New System.Drawing.Point(117, 7)
        Me.Hour_com2.Name = "Hour_com2"
        Me.Hour_com2.Size = New System.Drawing.Size(44, 20)
        Me.Hour_com2.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(167, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "时"
        '
        'Dt_com2
        '
        Me.Dt_com2.Location = New System.Drawing.Point(0, 7)
        Me.Dt_com2.Name = "Dt_com2"
        Me.Dt_com2.Size = New System.Drawing.Size(112, 21)
        Me.Dt_com2.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(66, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "至"
        '
        'Sdcx_Rdio
        '
        Me.Sdcx_Rdio.AutoSize = True
        Me.Sdcx_Rdio.Location = New System.Drawing.Point(15, 12)
        Me.Sdcx_Rdio.Name = "Sdcx_Rdio"
        Me.Sdcx_Rdio.Size = New System.Drawing.Size(77, 16)
        Me.Sdcx_Rdio.TabIndex = 3
        Me.Sdcx_Rdio.TabStop = True
        Me.Sdcx_Rdio.Text = "具体查询:"
        Me.Sdcx_Rdio.UseVisualStyleBackColor = True
        '
        'Jtcx_Rdio
        '
        Me.Jtcx_Rdio.AutoSize = True
        Me.Jtcx_Rdio.Location = New System.Drawing.Point(15, 46)
        Me.Jtcx_Rdio.Name = "Jtcx_Rdio"
        Me.Jtcx_Rdio.Size = New System.Drawing.Size(77, 16)
        Me.Jtcx_Rdio.TabIndex = 2
        Me.Jtcx_Rdio.TabStop = True
        Me.Jtcx_Rdio.Text = "时段查询:"
        Me.Jtcx_Rdio.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Sc_Btn)
        Me.Panel4.Controls.Add(Me.Bj_Btn)
        Me.Panel4.Controls.Add(Me.DataGridView1)
        Me.Panel4.Location = New System.Drawing.Point(9, 223)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(428, 234)
        Me.Panel4.TabIndex = 1
        '
        'Sc_Btn
        '
        Me.Sc_Btn.Location = New System.Drawing.Point(94, 199)
        Me.Sc_Btn.Name = "Sc_Btn"
        Me.Sc_Btn.Size = New System.Drawing.Size(75, 23)
        Me.Sc_Btn.TabIndex = 2
        Me.Sc_Btn.Text = "删除"
        Me.Sc_Btn.UseVisualStyleBackColor = True
        '
        'Bj_Btn
        '
        Me.Bj_Btn.Location = New System.Drawing.Point(7, 199)
        Me.Bj_Btn.Name = "Bj_Btn"
        Me.Bj_Btn.Size = New System.Drawing.Size(75, 23)
        Me.Bj_Btn.TabIndex = 1
        Me.Bj_Btn.Text = "编辑"
        Me.Bj_Btn.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 9)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(415, 184)
        Me.DataGridView1.TabIndex = 0
        '
        'Srch_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(450, 479)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Srch_Frm"
        Me.Text = "事务查询"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Sdcx_Rdio As System.Windows.Forms.RadioButton
    Friend WithEvents Jtcx_Rdio As System.Windows.Forms.RadioButton
    Friend WithEvents Cx_Btn As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Sec_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Min_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents Hour_com3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Dt_com3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Sec_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Min_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Hour_com2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Dt_com2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Sc_Btn As System.Windows.Forms.Button
    Friend WithEvents Bj_Btn As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Sec_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Min_com As System.Windows.Forms.ComboBox
    Friend WithEvents Hour_com As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dt_com As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Ywc_Btn As System.Windows.Forms.RadioButton
    Friend WithEvents Dwc_Btn As System.Windows.Forms.RadioButton
    Friend WithEvents Wwc_Btn As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
