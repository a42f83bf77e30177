''' <summary>
''' Tests of the monitor thread and its countdown: one pass over the sites, start and stop, the
''' trial limit and a rescan. 线程 reads the window's private _monitorThread, so a test can check that
''' it runs or wait for it to end.
''' </summary>
Public Class 监控Tests

    Private Shared Function 线程(main As Form1) As Threading.Thread
        Return CType(字段(main, "_monitorThread").GetValue(main), Threading.Thread)
    End Function

    <Fact>
    Public Sub 监控一轮统计外链并报警()
        ' Four outside links, one of them twice, and one link to the site itself.
        Dim url As String = 服务页面("<a href=""http://spam1.example/"">1</a><a href=""http://spam2.example/"">2</a>" & vbLf &
            "<a href=""http://spam3.example/"">3</a><a href=""http://spam4.example/"">4</a>" & vbLf &
            "<a href=""http://spam1.example/"">1</a><a href=""{self}about"">self</a>")
        Dim main As Form1 = 新主窗口()
        ' A site that cannot be reached is skipped, and the pass goes on.
        加网站(main, "http://127.0.0.1:1/")
        加网站(main, url)
        ' An interval this long overflows after the pass, which ends the loop.
        main.监控间隔 = 40000
        Dim alert As 疑黑连接 = 关闭弹窗(AddressOf main.开始监控).OfType(Of 疑黑连接)().Single()
        ' Five outside anchors hold four distinct links, so the count is 4 with a previous count
        ' of 0, and the self link is left out.
        Assert.Equal(4, alert.本次连接数)
        Assert.Equal(0, alert.上次连接数量)
        Assert.Contains("spam4.example", alert.连接)
        Assert.DoesNotContain("about", alert.连接)
    End Sub

    <Fact>
    Public Sub 开始停止监控()
        Dim main As Form1 = 新主窗口()
        ' With no site listed, starting shows a message box and then the add-site dialog, and no
        ' thread is created.
        Dim seen = 关闭弹窗(Sub() main.ToolStripButton_停止监控.PerformClick())
        Assert.Equal("MessageBoxForm", seen(0).GetType().Name)
        Assert.IsType(Of addnews)(seen(1))
        Assert.Null(线程(main))

        加网站(main, 服务页面("<p>no links</p>"))
        ' Once a site exists, the button starts the thread and the countdown timer and switches
        ' its text; a second click stops both, and the thread ends within five seconds.
        main.ToolStripButton_停止监控.PerformClick()
        Assert.True(线程(main).IsAlive)
        Assert.Equal("停止监控", main.ToolStripButton_停止监控.Text)
        Assert.True(main.Timer1.Enabled)
        main.ToolStripButton_停止监控.PerformClick()
        Assert.True(线程(main).Join(5000))
        Assert.Equal("开始监控", main.ToolStripButton_停止监控.Text)
        Assert.False(main.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub 试用次数用完后停止监控并打开注册窗口()
        Dim main As Form1 = 新主窗口()
        加网站(main, 服务页面("<p>no links</p>"))
        Dim seen = 关闭弹窗(Sub()
                            ' The click returns before the registration window opens, so the
                            ' action waits for it while the timer still collects dialogs.
                            main.ToolStripButton_停止监控.PerformClick()
                            等待(Function() 弹窗.OfType(Of 我要注册软件)().Any())
                        End Sub)
        Assert.Single(seen.OfType(Of 我要注册软件)())
        Assert.False(main.Timer1.Enabled)
        Assert.True(线程(main).Join(5000))
    End Sub

    <Fact>
    Public Sub 倒计时标签()
        Dim main As Form1 = 新主窗口()
        字段(main, "CooldownRemaining").SetValue(main, 6000)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        Assert.Equal("离下次检测还有4秒", main.ToolStripStatusLabel_离下次检测时间.Text)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        调用(main, "OnTimerTick", Nothing, EventArgs.Empty)
        Assert.Equal("正在检查中....", main.ToolStripStatusLabel_离下次检测时间.Text)
    End Sub

    <Fact>
    Public Sub 重新检测()
        Dim page As String = "<a href=""http://spam1.example/"">1</a><a href=""http://spam2.example/"">2</a>" & vbLf &
            "<a href=""https://spam3.example/"">3</a><a href=""https://spam4.example/"">4</a><a href=""{self}x"">self</a>"
        Dim main As Form1 = 新主窗口()
        加网站(main, 服务页面(page), 连接数:=0)
        ' With a stored count of 0, the rescan finds the four outside links and raises the alert
        ' with 0 as the previous count.
        Dim alert As 疑黑连接 = 关闭弹窗(Sub() main.重新检测.PerformClick()).OfType(Of 疑黑连接)().Single()
        Assert.Equal(4, alert.本次连接数)
        Assert.Equal(0, alert.上次连接数量)

        ' The trial allows one rescan per start.
        main = 新主窗口()
        加网站(main, 服务页面(page), 连接数:=1)
        ' With a stored count of 1 on a fresh window, no dialog opens and the status bar reports
        ' that no new links were added.
        Assert.Empty(关闭弹窗(Sub() main.重新检测.PerformClick()))
        Assert.Equal("没有新黑连接增加！", main.ToolStripStatusLabel_状态.Text)
    End Sub
End Class
