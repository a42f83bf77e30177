Imports StringResources
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.雷达效果 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_离下次检测时间 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_状态 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.版本 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.网站名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.网站id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.网站域名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.外连 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip_网站 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.查看源码 = New System.Windows.Forms.ToolStripMenuItem()
        Me.重新检测 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除该网站ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.WebBrowser_ad1 = New System.Windows.Forms.WebBrowser()
        Me.TextBox_详细日志 = New System.Windows.Forms.TextBox()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID = New System.Windows.Forms.ColumnHeader()
        Me.时间 = New System.Windows.Forms.ColumnHeader()
        Me.上次连接数 = New System.Windows.Forms.ColumnHeader()
        Me.本次连接数 = New System.Windows.Forms.ColumnHeader()
        Me.外站连接 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2430))
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2450))
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2476))
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2492))
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2510))
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2530))
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2556))
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader(StringLookup.GetString(2572))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.ContextMenuStrip_功能右键 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.显示窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.添加新网站ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.软件配置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.关闭软件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.皮肤1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.皮肤2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.皮肤3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.皮肤4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.皮肤5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.无皮肤ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton_停止监控 = New System.Windows.Forms.ToolStripButton()
        Me.我要注册软件 = New System.Windows.Forms.ToolStripLabel()
        Me.SkinEngine1 = New Sunisoft.IrisSkin.SkinEngine(CType(Me, System.ComponentModel.Component))
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label_公告 = New System.Windows.Forms.Label()
        Me.WebBrowser_ad2 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser_CPU序列号 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser_tj = New System.Windows.Forms.WebBrowser()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip_网站.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip_功能右键.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.雷达效果, Me.ToolStripStatusLabel_离下次检测时间, Me.ToolStripStatusLabel_状态, Me.ToolStripStatusLabel1, Me.版本})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 494)
        Me.StatusStrip1.Name = StringLookup.GetString(2590)
        Me.StatusStrip1.Size = New System.Drawing.Size(761, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = StringLookup.GetString(2618)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabel2.Name = StringLookup.GetString(2646)
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabel2.Text = StringLookup.GetString(2692)
        '
        '雷达效果
        '
        Me.雷达效果.Image = CType(resources.GetObject(StringLookup.GetString(2738)), System.Drawing.Image)
        Me.雷达效果.Name = StringLookup.GetString(2762)
        Me.雷达效果.Size = New System.Drawing.Size(16, 17)
        Me.雷达效果.Visible = False
        '
        'ToolStripStatusLabel_离下次检测时间
        '
        Me.ToolStripStatusLabel_离下次检测时间.Name = StringLookup.GetString(2774)
        Me.ToolStripStatusLabel_离下次检测时间.Size = New System.Drawing.Size(101, 17)
        Me.ToolStripStatusLabel_离下次检测时间.Text = StringLookup.GetString(2834)
        '
        'ToolStripStatusLabel_状态
        '
        Me.ToolStripStatusLabel_状态.Name = StringLookup.GetString(2854)
        Me.ToolStripStatusLabel_状态.Size = New System.Drawing.Size(65, 17)
        Me.ToolStripStatusLabel_状态.Text = StringLookup.GetString(2904)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = StringLookup.GetString(2918)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(281, 17)
        Me.ToolStripStatusLabel1.Text = StringLookup.GetString(2964)
        '
        '版本
        '
        Me.版本.Name = StringLookup.GetString(3038)
        Me.版本.Size = New System.Drawing.Size(23, 17)
        Me.版本.Text = StringLookup.GetString(3046)
        Me.版本.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 28)
        Me.GroupBox1.Name = StringLookup.GetString(3056)
        Me.GroupBox1.Size = New System.Drawing.Size(251, 449)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringLookup.GetString(3078)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(90, 20)
        Me.Label1.Name = StringLookup.GetString(3094)
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = StringLookup.GetString(3110)
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.网站名称, Me.网站id, Me.网站域名, Me.编码, Me.外连})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip_网站
        Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DataGridView1.Location = New System.Drawing.Point(5, 15)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = StringLookup.GetString(3130)
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(240, 428)
        Me.DataGridView1.TabIndex = 2
        '
        '网站名称
        '
        Me.网站名称.HeaderText = StringLookup.GetString(3160)
        Me.网站名称.Name = StringLookup.GetString(3172)
        Me.网站名称.ReadOnly = True
        Me.网站名称.Width = 237
        '
        '网站id
        '
        Me.网站id.HeaderText = StringLookup.GetString(3184)
        Me.网站id.Name = StringLookup.GetString(3196)
        Me.网站id.ReadOnly = True
        Me.网站id.Visible = False
        '
        '网站域名
        '
        Me.网站域名.HeaderText = StringLookup.GetString(3208)
        Me.网站域名.Name = StringLookup.GetString(3220)
        Me.网站域名.ReadOnly = True
        '
        '编码
        '
        Me.编码.HeaderText = StringLookup.GetString(3232)
        Me.编码.Name = StringLookup.GetString(3240)
        Me.编码.ReadOnly = True
        Me.编码.Visible = False
        '
        '外连
        '
        Me.外连.HeaderText = StringLookup.GetString(3248)
        Me.外连.Name = StringLookup.GetString(3256)
        Me.外连.ReadOnly = True
        Me.外连.Visible = False
        '
        'ContextMenuStrip_网站
        '
        Me.ContextMenuStrip_网站.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.查看源码, Me.重新检测, Me.ToolStripMenuItem1, Me.删除该网站ToolStripMenuItem})
        Me.ContextMenuStrip_网站.Name = StringLookup.GetString(3264)
        Me.ContextMenuStrip_网站.Size = New System.Drawing.Size(167, 98)
        '
        '查看源码
        '
        Me.查看源码.Name = StringLookup.GetString(3306)
        Me.查看源码.Size = New System.Drawing.Size(166, 22)
        Me.查看源码.Text = StringLookup.GetString(3318)
        '
        '重新检测
        '
        Me.重新检测.Name = StringLookup.GetString(3336)
        Me.重新检测.Size = New System.Drawing.Size(166, 22)
        Me.重新检测.Text = StringLookup.GetString(3348)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = StringLookup.GetString(3366)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(163, 6)
        '
        '删除该网站ToolStripMenuItem
        '
        Me.删除该网站ToolStripMenuItem.Name = StringLookup.GetString(3406)
        Me.删除该网站ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.删除该网站ToolStripMenuItem.Text = StringLookup.GetString(3454)
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.WebBrowser_ad1)
        Me.GroupBox2.Controls.Add(Me.TextBox_详细日志)
        Me.GroupBox2.Controls.Add(Me.ListView1)
        Me.GroupBox2.Location = New System.Drawing.Point(265, 28)
        Me.GroupBox2.Name = StringLookup.GetString(3474)
        Me.GroupBox2.Size = New System.Drawing.Size(487, 449)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = StringLookup.GetString(3496)
        '
        'WebBrowser_ad1
        '
        Me.WebBrowser_ad1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_ad1.Location = New System.Drawing.Point(6, 211)
        Me.WebBrowser_ad1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser_ad1.Name = StringLookup.GetString(3508)
        Me.WebBrowser_ad1.ScrollBarsEnabled = False
        Me.WebBrowser_ad1.Size = New System.Drawing.Size(478, 10)
        Me.WebBrowser_ad1.TabIndex = 2
        Me.WebBrowser_ad1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser_ad1.Visible = False
        '
        'TextBox_详细日志
        '
        Me.TextBox_详细日志.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox_详细日志.Location = New System.Drawing.Point(6, 223)
        Me.TextBox_详细日志.Multiline = True
        Me.TextBox_详细日志.Name = StringLookup.GetString(3540)
        Me.TextBox_详细日志.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox_详细日志.Size = New System.Drawing.Size(475, 220)
        Me.TextBox_详细日志.TabIndex = 1
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID, Me.时间, Me.上次连接数, Me.本次连接数, Me.外站连接})
        Me.ListView1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListView1.Font = New System.Drawing.Font(StringLookup.GetString(3568), 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(6, 15)
        Me.ListView1.Name = StringLookup.GetString(3576)
        Me.ListView1.Size = New System.Drawing.Size(475, 194)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID
        '
        Me.ID.Text = StringLookup.GetString(3598)
        Me.ID.Width = 40
        '
        '时间
        '
        Me.时间.Text = StringLookup.GetString(3606)
        Me.时间.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.时间.Width = 149
        '
        '上次连接数
        '
        Me.上次连接数.Text = StringLookup.GetString(3614)
        Me.上次连接数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.上次连接数.Width = 85
        '
        '本次连接数
        '
        Me.本次连接数.Text = StringLookup.GetString(3628)
        Me.本次连接数.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.本次连接数.Width = 87
        '
        '外站连接
        '
        Me.外站连接.Text = StringLookup.GetString(3642)
        Me.外站连接.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.外站连接.Width = 340
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = StringLookup.GetString(3654)
        Me.ColumnHeader4.Width = 67
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = StringLookup.GetString(3662)
        Me.ColumnHeader5.Width = 345
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = StringLookup.GetString(3670)
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = StringLookup.GetString(3682)
        Me.ColumnHeader7.Width = 120
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = StringLookup.GetString(3690)
        Me.ColumnHeader8.Width = 67
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = StringLookup.GetString(3698)
        Me.ColumnHeader9.Width = 345
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = StringLookup.GetString(3706)
        Me.ColumnHeader10.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = StringLookup.GetString(3718)
        Me.ColumnHeader11.Width = 120
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip_功能右键
        Me.NotifyIcon1.Icon = CType(resources.GetObject(StringLookup.GetString(3726)), System.Drawing.Icon)
        Me.NotifyIcon1.Text = StringLookup.GetString(3762)
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip_功能右键
        '
        Me.ContextMenuStrip_功能右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示窗口ToolStripMenuItem, Me.添加新网站ToolStripMenuItem, Me.软件配置ToolStripMenuItem, Me.ToolStripMenuItem2, Me.关闭软件ToolStripMenuItem})
        Me.ContextMenuStrip_功能右键.Name = StringLookup.GetString(3786)
        Me.ContextMenuStrip_功能右键.Size = New System.Drawing.Size(131, 98)
        '
        '显示窗口ToolStripMenuItem
        '
        Me.显示窗口ToolStripMenuItem.Image = CType(resources.GetObject(StringLookup.GetString(3832)), System.Drawing.Image)
        Me.显示窗口ToolStripMenuItem.Name = StringLookup.GetString(3890)
        Me.显示窗口ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.显示窗口ToolStripMenuItem.Text = StringLookup.GetString(3936)
        '
        '添加新网站ToolStripMenuItem
        '
        Me.添加新网站ToolStripMenuItem.Image = CType(resources.GetObject(StringLookup.GetString(3948)), System.Drawing.Image)
        Me.添加新网站ToolStripMenuItem.Name = StringLookup.GetString(4008)
        Me.添加新网站ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.添加新网站ToolStripMenuItem.Text = StringLookup.GetString(4056)
        '
        '软件配置ToolStripMenuItem
        '
        Me.软件配置ToolStripMenuItem.Image = CType(resources.GetObject(StringLookup.GetString(4070)), System.Drawing.Image)
        Me.软件配置ToolStripMenuItem.Name = StringLookup.GetString(4128)
        Me.软件配置ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.软件配置ToolStripMenuItem.Text = StringLookup.GetString(4174)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = StringLookup.GetString(4186)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(127, 6)
        '
        '关闭软件ToolStripMenuItem
        '
        Me.关闭软件ToolStripMenuItem.Image = CType(resources.GetObject(StringLookup.GetString(4226)), System.Drawing.Image)
        Me.关闭软件ToolStripMenuItem.Name = StringLookup.GetString(4284)
        Me.关闭软件ToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.关闭软件ToolStripMenuItem.Text = StringLookup.GetString(4330)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripDropDownButton1, Me.ToolStripButton_停止监控, Me.我要注册软件})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = StringLookup.GetString(4342)
        Me.ToolStrip1.Size = New System.Drawing.Size(761, 25)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = StringLookup.GetString(4366)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject(StringLookup.GetString(4390)), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = StringLookup.GetString(4438)
        Me.ToolStripButton1.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripButton1.Text = StringLookup.GetString(4474)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject(StringLookup.GetString(4486)), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = StringLookup.GetString(4534)
        Me.ToolStripButton2.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripButton2.Text = StringLookup.GetString(4570)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.皮肤1ToolStripMenuItem, Me.皮肤2ToolStripMenuItem, Me.皮肤3ToolStripMenuItem, Me.皮肤4ToolStripMenuItem, Me.皮肤5ToolStripMenuItem, Me.无皮肤ToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject(StringLookup.GetString(4582)), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = StringLookup.GetString(4646)
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(82, 22)
        Me.ToolStripDropDownButton1.Text = StringLookup.GetString(4698)
        '
        '皮肤1ToolStripMenuItem
        '
        Me.皮肤1ToolStripMenuItem.Name = StringLookup.GetString(4710)
        Me.皮肤1ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.皮肤1ToolStripMenuItem.Text = StringLookup.GetString(4754)
        '
        '皮肤2ToolStripMenuItem
        '
        Me.皮肤2ToolStripMenuItem.Name = StringLookup.GetString(4764)
        Me.皮肤2ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.皮肤2ToolStripMenuItem.Text = StringLookup.GetString(4808)
        '
        '皮肤3ToolStripMenuItem
        '
        Me.皮肤3ToolStripMenuItem.Name = StringLookup.GetString(4818)
        Me.皮肤3ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.皮肤3ToolStripMenuItem.Text = StringLookup.GetString(4862)
        '
        '皮肤4ToolStripMenuItem
        '
        Me.皮肤4ToolStripMenuItem.Name = StringLookup.GetString(4872)
        Me.皮肤4ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.皮肤4ToolStripMenuItem.Text = StringLookup.GetString(4916)
        '
        '皮肤5ToolStripMenuItem
        '
        Me.皮肤5ToolStripMenuItem.Name = StringLookup.GetString(4926)
        Me.皮肤5ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.皮肤5ToolStripMenuItem.Text = StringLookup.GetString(4970)
        '
        '无皮肤ToolStripMenuItem
        '
        Me.无皮肤ToolStripMenuItem.Checked = True
        Me.无皮肤ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.无皮肤ToolStripMenuItem.Name = StringLookup.GetString(4980)
        Me.无皮肤ToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.无皮肤ToolStripMenuItem.Text = StringLookup.GetString(5024)
        '
        'ToolStripButton_停止监控
        '
        Me.ToolStripButton_停止监控.Image = CType(resources.GetObject(StringLookup.GetString(5034)), System.Drawing.Image)
        Me.ToolStripButton_停止监控.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_停止监控.Name = StringLookup.GetString(5090)
        Me.ToolStripButton_停止监控.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripButton_停止监控.Text = StringLookup.GetString(5134)
        '
        '我要注册软件
        '
        Me.我要注册软件.Image = CType(resources.GetObject(StringLookup.GetString(5146)), System.Drawing.Image)
        Me.我要注册软件.Name = StringLookup.GetString(5174)
        Me.我要注册软件.Size = New System.Drawing.Size(69, 22)
        Me.我要注册软件.Text = StringLookup.GetString(5190)
        '
        'SkinEngine1
        '
        Me.SkinEngine1.SerialNumber = ""
        Me.SkinEngine1.SkinFile = Nothing
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(430, 11)
        Me.ProgressBar1.Name = StringLookup.GetString(5202)
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 11)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'Label_公告
        '
        Me.Label_公告.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_公告.AutoSize = True
        Me.Label_公告.Location = New System.Drawing.Point(12, 480)
        Me.Label_公告.Name = StringLookup.GetString(5230)
        Me.Label_公告.Size = New System.Drawing.Size(35, 12)
        Me.Label_公告.TabIndex = 4
        Me.Label_公告.Text = StringLookup.GetString(5250)
        '
        'WebBrowser_ad2
        '
        Me.WebBrowser_ad2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser_ad2.Location = New System.Drawing.Point(12, 457)
        Me.WebBrowser_ad2.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser_ad2.Name = StringLookup.GetString(5260)
        Me.WebBrowser_ad2.ScrollBarsEnabled = False
        Me.WebBrowser_ad2.Size = New System.Drawing.Size(241, 14)
        Me.WebBrowser_ad2.TabIndex = 4
        Me.WebBrowser_ad2.Visible = False
        '
        'WebBrowser_CPU序列号
        '
        Me.WebBrowser_CPU序列号.Location = New System.Drawing.Point(639, 477)
        Me.WebBrowser_CPU序列号.Name = StringLookup.GetString(5292)
        Me.WebBrowser_CPU序列号.Size = New System.Drawing.Size(54, 15)
        Me.WebBrowser_CPU序列号.TabIndex = 5
        Me.WebBrowser_CPU序列号.Visible = False
        '
        'WebBrowser_tj
        '
        Me.WebBrowser_tj.Location = New System.Drawing.Point(695, 477)
        Me.WebBrowser_tj.Name = StringLookup.GetString(5330)
        Me.WebBrowser_tj.Size = New System.Drawing.Size(54, 15)
        Me.WebBrowser_tj.TabIndex = 5
        Me.WebBrowser_tj.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 516)
        Me.Controls.Add(Me.WebBrowser_tj)
        Me.Controls.Add(Me.WebBrowser_CPU序列号)
        Me.Controls.Add(Me.WebBrowser_ad2)
        Me.Controls.Add(Me.Label_公告)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject(StringLookup.GetString(5360)), System.Drawing.Icon)
        Me.Name = StringLookup.GetString(5384)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringLookup.GetString(5398)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip_网站.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip_功能右键.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 皮肤1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 皮肤2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 皮肤3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 皮肤4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 皮肤5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_停止监控 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents 上次连接数 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 时间 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 本次连接数 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 外站连接 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents 我要注册软件 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SkinEngine1 As Sunisoft.IrisSkin.SkinEngine
    Friend WithEvents 无皮肤ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip_网站 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除该网站ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip_功能右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加新网站ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 软件配置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关闭软件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBox_详细日志 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 重新检测 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 查看源码 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents WebBrowser_ad1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ToolStripStatusLabel_离下次检测时间 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label_公告 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser_ad2 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser_CPU序列号 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser_tj As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripStatusLabel_状态 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 雷达效果 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 网站名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 网站id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 网站域名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 外连 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 版本 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
