''' <summary>
''' Drives each dialog through the main window or directly: adding a site, viewing source, settings,
''' skins, fonts and the tray restore. 关闭弹窗 hands each dialog to a handler that fills and submits it
''' before closing it, and the checks then read the database and the recorded dialog list.
''' </summary>
Public Class 对话框Tests

    <Fact>
    Public Sub 添加新网站()
        Dim main As Form1 = 新主窗口()
        关闭弹窗(Sub() main.ToolStripButton1.PerformClick(),
             Sub(f)
                 Dim add As addnews = TryCast(f, addnews)
                 If add Is Nothing Then Return
                 ' This first click has a name but no domain, so addnews shows its warning and
                 ' saves nothing.
                 add.TextBox_网站名称.Text = "无域名"
                 add.Button_添加.PerformClick()
                 add.TextBox_网站名称.Text = "测试"
                 add.TextBox_域名.Text = "http://127.0.0.1:1/"
                 add.ComboBox_编码.SelectedItem = "GB2312"
                 add.Button_添加.PerformClick()
             End Sub)
        ' Only the second click inserted, so exactly one row holds the typed name, domain and
        ' chosen encoding with a count of 0.
        Assert.Equal(1L, 读("SELECT count(*) FROM [表_网站]"))
        Assert.Equal("GB2312", 读("SELECT [编码] FROM [表_网站] WHERE [网站名称]=? AND [域名]=? AND [本次连接数]=?", "测试", "http://127.0.0.1:1/", 0))
        Assert.IsType(Of addnews)(弹窗(0))
        ' 弹窗 lists dialogs in the order the timer saw them: the form first, then the warning it
        ' raised.
        Assert.Equal("MessageBoxForm", 弹窗(1).GetType().Name)
    End Sub

    <Fact>
    Public Sub 查看源码显示网页源码()
        Dim main As Form1 = 新主窗口()
        Dim url As String = 服务页面("<p>源码内容</p>")
        加网站(main, url)
        Dim viewer As 查看源码 = 关闭弹窗(Sub() main.查看源码.PerformClick()).OfType(Of 查看源码)().Single()
        ' The site is stored as UTF-8, which matches the bytes the server writes, so the Chinese
        ' text comes back unchanged.
        Assert.Equal("<p>源码内容</p>", viewer.TextBox_源码.Text)
        Assert.Contains(url, viewer.Text)
    End Sub

    <Fact>
    Public Sub 配置保存监控间隔()
        Dim main As Form1 = 新主窗口()
        Dim shown As String = "", refused As Object = Nothing
        关闭弹窗(Sub() main.ToolStripButton2.PerformClick(),
             Sub(f)
                 Dim settings As 配置 = TryCast(f, 配置)
                 If settings Is Nothing Then Return
                 shown = settings.TextBox_监控间隔时间.Text
                 ' An empty interval fails TryParse, so the first save only warns, and the value
                 ' read right after is still the default 5.
                 settings.TextBox_监控间隔时间.Text = ""
                 settings.Button_保存.PerformClick()
                 refused = 读("SELECT [监控间隔] FROM [表_配置]")
                 settings.TextBox_监控间隔时间.Text = "7"
                 settings.CheckBox_最小化.Checked = True
                 settings.Button_保存.PerformClick()
             End Sub)
        Assert.Equal("0", shown)
        Assert.Equal(5L, refused)
        Assert.Equal(7L, 读("SELECT [监控间隔] FROM [表_配置]"))
        Assert.Equal(True, 读("SELECT [最小化] FROM [表_配置]"))
        Assert.Equal(7, main.监控间隔)
        Assert.True(main.最小化)
        Assert.Equal("MessageBoxForm", 弹窗(1).GetType().Name)
    End Sub

    <Fact>
    Public Sub 选择皮肤()
        Dim main As Form1 = 新主窗口()
        ' Picking a skin writes its file name to the config table and the skin engine; choosing no
        ' skin stores the text "False", which ApplySetting turns into Nothing.
        main.皮肤2ToolStripMenuItem.PerformClick()
        Assert.Equal("MACOS.ssk", 读("SELECT [皮肤] FROM [表_配置]"))
        Assert.Equal("MACOS.ssk", main.SkinEngine1.SkinFile)
        main.无皮肤ToolStripMenuItem.PerformClick()
        Assert.Equal("False", 读("SELECT [皮肤] FROM [表_配置]"))
        Assert.Null(main.SkinEngine1.SkinFile)
    End Sub

    <Fact>
    Public Sub 选择字体()
        Dim dialog As New 疑黑连接()
        dialog.Show()
        dialog.ComboBox1.SelectedItem = "Times New Roman"
        ' Choosing a font in the combo box changes the selection's family and keeps the box's
        ' size.
        Assert.Equal(New Font("Times New Roman", dialog.RichTextBox1.Font.Size).Name, dialog.RichTextBox1.SelectionFont.Name)
        Assert.Equal(dialog.RichTextBox1.Font.Size, dialog.RichTextBox1.SelectionFont.Size)
        dialog.Close()
    End Sub

    <Fact>
    Public Sub 最小化隐藏窗口托盘菜单显示()
        ' With no window manager under Xvfb a shown window is not minimized, so this one opens minimized.
        Dim main As New Form1() With {.WindowState = FormWindowState.Minimized}
        main.Show()
        ' Opening minimized hides the window and drops it from the taskbar; the tray menu item
        ' restores both and sets the Normal state.
        Assert.False(main.Visible)
        Assert.False(main.ShowInTaskbar)
        main.显示窗口ToolStripMenuItem.PerformClick()
        Assert.True(main.Visible)
        Assert.Equal(FormWindowState.Normal, main.WindowState)
        Assert.True(main.ShowInTaskbar)
    End Sub
End Class
