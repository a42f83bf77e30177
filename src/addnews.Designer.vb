<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addnews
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_网站名称 = New System.Windows.Forms.TextBox()
        Me.TextBox_域名 = New System.Windows.Forms.TextBox()
        Me.ComboBox_编码 = New System.Windows.Forms.ComboBox()
        Me.Button_添加 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "网站名称："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "网站域名："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "网站编码："
        '
        'TextBox_网站名称
        '
        Me.TextBox_网站名称.Location = New System.Drawing.Point(83, 12)
        Me.TextBox_网站名称.Name = "TextBox_网站名称"
        Me.TextBox_网站名称.Size = New System.Drawing.Size(250, 21)
        Me.TextBox_网站名称.TabIndex = 3
        '
        'TextBox_域名
        '
        Me.TextBox_域名.Location = New System.Drawing.Point(83, 42)
        Me.TextBox_域名.Name = "TextBox_域名"
        Me.TextBox_域名.Size = New System.Drawing.Size(250, 21)
        Me.TextBox_域名.TabIndex = 4
        '
        'ComboBox_编码
        '
        Me.ComboBox_编码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_编码.Items.AddRange(New Object() {"UTF-8", "GB2312", "GBK"})
        Me.ComboBox_编码.Location = New System.Drawing.Point(83, 72)
        Me.ComboBox_编码.Name = "ComboBox_编码"
        Me.ComboBox_编码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox_编码.TabIndex = 5
        '
        'Button_添加
        '
        Me.Button_添加.Location = New System.Drawing.Point(258, 100)
        Me.Button_添加.Name = "Button_添加"
        Me.Button_添加.Size = New System.Drawing.Size(75, 23)
        Me.Button_添加.TabIndex = 6
        Me.Button_添加.Text = "添加"
        Me.Button_添加.UseVisualStyleBackColor = True
        '
        'addnews
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(345, 135)
        Me.Controls.Add(Me.Button_添加)
        Me.Controls.Add(Me.ComboBox_编码)
        Me.Controls.Add(Me.TextBox_域名)
        Me.Controls.Add(Me.TextBox_网站名称)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addnews"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加新网站"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_网站名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_域名 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox_编码 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_添加 As System.Windows.Forms.Button
End Class
