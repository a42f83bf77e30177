<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 配置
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
        Me.TextBox_监控间隔时间 = New System.Windows.Forms.TextBox()
        Me.CheckBox_开机运行 = New System.Windows.Forms.CheckBox()
        Me.CheckBox_最小化 = New System.Windows.Forms.CheckBox()
        Me.Button_保存 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "监控间隔时间（分钟）："
        '
        'TextBox_监控间隔时间
        '
        Me.TextBox_监控间隔时间.Location = New System.Drawing.Point(143, 12)
        Me.TextBox_监控间隔时间.Name = "TextBox_监控间隔时间"
        Me.TextBox_监控间隔时间.Size = New System.Drawing.Size(60, 21)
        Me.TextBox_监控间隔时间.TabIndex = 1
        '
        'CheckBox_开机运行
        '
        Me.CheckBox_开机运行.AutoSize = True
        Me.CheckBox_开机运行.Location = New System.Drawing.Point(14, 45)
        Me.CheckBox_开机运行.Name = "CheckBox_开机运行"
        Me.CheckBox_开机运行.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox_开机运行.TabIndex = 2
        Me.CheckBox_开机运行.Text = "开机运行"
        Me.CheckBox_开机运行.UseVisualStyleBackColor = True
        '
        'CheckBox_最小化
        '
        Me.CheckBox_最小化.AutoSize = True
        Me.CheckBox_最小化.Location = New System.Drawing.Point(14, 70)
        Me.CheckBox_最小化.Name = "CheckBox_最小化"
        Me.CheckBox_最小化.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox_最小化.TabIndex = 3
        Me.CheckBox_最小化.Text = "启动时最小化"
        Me.CheckBox_最小化.UseVisualStyleBackColor = True
        '
        'Button_保存
        '
        Me.Button_保存.Location = New System.Drawing.Point(143, 95)
        Me.Button_保存.Name = "Button_保存"
        Me.Button_保存.Size = New System.Drawing.Size(75, 23)
        Me.Button_保存.TabIndex = 4
        Me.Button_保存.Text = "保存"
        Me.Button_保存.UseVisualStyleBackColor = True
        '
        '配置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 130)
        Me.Controls.Add(Me.Button_保存)
        Me.Controls.Add(Me.CheckBox_最小化)
        Me.Controls.Add(Me.CheckBox_开机运行)
        Me.Controls.Add(Me.TextBox_监控间隔时间)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "配置"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "软件配置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_监控间隔时间 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_开机运行 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_最小化 As System.Windows.Forms.CheckBox
    Friend WithEvents Button_保存 As System.Windows.Forms.Button
End Class
