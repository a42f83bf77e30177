''' <summary>
''' Tests of start-up: the application object builds and shows the main window on a fresh database,
''' a served file is saved to disk, and the registration window shows this machine's id.
''' </summary>
Public Class 启动Tests

    <Fact>
    Public Sub 程序启动后主窗口加载()
        IO.File.Delete(数据库)
        Dim app As New 网站黑连接监控器.My.MyApplication()
        调用(app, "OnCreateMainForm")
        ' MainForm is protected on the application base, so it is read by reflection with
        ' non-public binding flags.
        Dim main As Form1 = CType(app.GetType().GetProperty("MainForm", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(app), Form1)
        main.Show()
        Application.DoEvents()
        Assert.True(main.Visible)
        Assert.Equal("5398", main.Text)
        Assert.Equal("5134", main.ToolStripButton_停止监控.Text)
        ' OnFormLoad reached 读取网站, whose first query made the database from the schema.
        Assert.Equal(5L, 读("SELECT [监控间隔] FROM [表_配置]"))
    End Sub

    <Fact>
    Public Sub 下载更新文件()
        ' Served without a length, so the progress bar keeps its own maximum.
        Dim body As New String("x"c, 3000)
        Dim file As String = IO.Path.Combine(Application.StartupPath, "下载.tmp")
        Form1.DownloadFile(服务页面(body), file, New ProgressBar())
        Assert.Equal(body, IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub 注册窗口显示本机机器码()
        Dim main As Form1 = 新主窗口()
        Dim seen = 关闭弹窗(Sub() main.我要注册软件.PerformClick())
        Dim reg As 我要注册软件 = seen.OfType(Of 我要注册软件)().Single()
        ' The expected code is read the same way the Management stub reads the processor id, as
        ' the trimmed contents of /etc/machine-id.
        Assert.Equal("请您记录下机器码：" & IO.File.ReadAllText("/etc/machine-id").Trim(), reg.LinkLabel_硬盘号.Text)
    End Sub
End Class
