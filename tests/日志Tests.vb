''' <summary>
''' Tests of the suspect-link log: saving a confirmed count, listing a site's rows with their detail
''' text, and deleting a site along with its rows. Each test starts from a fresh main window and
''' checks the SQLite file directly.
''' </summary>
Public Class 日志Tests

    <Fact>
    Public Sub 确认正常后保存并刷新日志列表()
        Dim main As Form1 = 新主窗口()
        Dim id As Integer = 加网站(main, "http://127.0.0.1:1/")
        Dim dialog As New 疑黑连接 With {.网站id = id, .本次连接数 = 6, .上次连接数量 = 2, .连接 = "<a href='https://spam.example/'>x</a>"}
        dialog.Show()
        dialog.Button_网站连接正常.PerformClick()
        ' Confirming stores the new count 6 on the site and adds a log row that keeps the old
        ' count 2 and the link; it then hides the dialog and refreshes the main list to show that
        ' one row.
        Assert.Equal(6L, 读("SELECT [本次连接数] FROM [表_网站] WHERE [id]=?", id))
        Assert.Equal(2L, 读("SELECT [上次连接数] FROM [表_被监控疑黑连接] WHERE [网站id]=?", id))
        Assert.False(dialog.Visible)
        Assert.Equal(1, main.ListView1.Items.Count)
        Assert.Equal("<a href='https://spam.example/'>x</a>", main.ListView1.Items(0).SubItems(2).Text)
        ' Each write and read closes its connection.
        Assert.Equal(0, 打开的数据库())
    End Sub

    <Fact>
    Public Sub 选择网站列出日志并显示详情()
        Dim main As Form1 = 新主窗口()
        Dim id As Integer = 加网站(main, "http://127.0.0.1:1/")
        accessdb.执行数据库("INSERT INTO [表_被监控疑黑连接] ([网站id], [上次连接数], [本次连接数], [连接]) VALUES (?, ?, ?, ?)", id, 1, 7, "https://spam.example/")
        main.OnSiteRowSelected(Nothing, Nothing)
        Assert.Equal(1, main.ListView1.Items.Count)
        ' Selecting the row fills the detail box with that row's current count and link.
        main.ListView1.Items(0).Selected = True
        Application.DoEvents()
        Assert.Contains("本次有疑似黑链：7条", main.TextBox_详细日志.Text)
        Assert.Contains("疑似黑链接：https://spam.example/", main.TextBox_详细日志.Text)
    End Sub

    <Fact>
    Public Sub 删除网站同时删除日志()
        Dim main As Form1 = 新主窗口()
        ' With two sites that have a row each, only the selected one (the last added) and its rows
        ' are removed.
        Dim other As Integer = 加网站(main, "http://127.0.0.1:2/")
        Dim id As Integer = 加网站(main, "http://127.0.0.1:1/")
        accessdb.执行数据库("INSERT INTO [表_被监控疑黑连接] ([网站id], [连接]) VALUES (?, ?)", id, "x")
        accessdb.执行数据库("INSERT INTO [表_被监控疑黑连接] ([网站id], [连接]) VALUES (?, ?)", other, "x")
        ' The reload after the deletes runs a hidden query, which ends the handler there.
        main.删除该网站ToolStripMenuItem.PerformClick()
        Assert.Null(读("SELECT [id] FROM [表_网站] WHERE [id]=?", id))
        Assert.Null(读("SELECT [id] FROM [表_被监控疑黑连接] WHERE [网站id]=?", id))
        Assert.NotNull(读("SELECT [id] FROM [表_网站] WHERE [id]=?", other))
        Assert.NotNull(读("SELECT [id] FROM [表_被监控疑黑连接] WHERE [网站id]=?", other))
    End Sub
End Class
