<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 查看源码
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
        Me.TextBox_源码 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBox_源码
        '
        Me.TextBox_源码.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox_源码.Multiline = True
        Me.TextBox_源码.Name = "TextBox_源码"
        Me.TextBox_源码.ReadOnly = True
        Me.TextBox_源码.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_源码.TabIndex = 0
        '
        '查看源码
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 516)
        Me.Controls.Add(Me.TextBox_源码)
        Me.Name = "查看源码"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "查看源码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_源码 As System.Windows.Forms.TextBox
End Class
