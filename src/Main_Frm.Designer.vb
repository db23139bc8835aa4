<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main_Frm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tj_Btn = New System.Windows.Forms.Button
        Me.Cx_Btn = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Tj_Btn
        '
        Me.Tj_Btn.Location = New System.Drawing.Point(30, 20)
        Me.Tj_Btn.Name = "Tj_Btn"
        Me.Tj_Btn.Size = New System.Drawing.Size(100, 30)
        Me.Tj_Btn.TabIndex = 0
        Me.Tj_Btn.Text = "添加事务"
        Me.Tj_Btn.UseVisualStyleBackColor = True
        '
        'Cx_Btn
        '
        Me.Cx_Btn.Location = New System.Drawing.Point(150, 20)
        Me.Cx_Btn.Name = "Cx_Btn"
        Me.Cx_Btn.Size = New System.Drawing.Size(100, 30)
        Me.Cx_Btn.TabIndex = 1
        Me.Cx_Btn.Text = "事务查询"
        Me.Cx_Btn.UseVisualStyleBackColor = True
        '
        'Main_Frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.GhostWhite
        Me.ClientSize = New System.Drawing.Size(280, 70)
        Me.Controls.Add(Me.Cx_Btn)
        Me.Controls.Add(Me.Tj_Btn)
        Me.Name = "Main_Frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "事务"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tj_Btn As System.Windows.Forms.Button
    Friend WithEvents Cx_Btn As System.Windows.Forms.Button

End Class
