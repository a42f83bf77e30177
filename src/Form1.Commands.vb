#Region "Imports"
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.IO
Imports System.Management
Imports System.Threading
#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private SupportUrl As Object

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关闭软件ToolStripMenuItem.Click
        Try
            ' Close raises FormClosing, which kills the process.
            Me.Close()
            System.Diagnostics.Process.GetCurrentProcess.Kill()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub OnTrayAddSiteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加新网站ToolStripMenuItem.Click
        Try
            显示窗口()
            ' Shows the window first so the dialog opens over a visible form.
            OpenAddNewsDialog(Nothing, Nothing)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnTraySettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 软件配置ToolStripMenuItem.Click
        Try
            显示窗口()
            OpenSettingsDialog(Nothing, Nothing)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnAddNewsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            Dim addnews As New addnews
            addnews.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSettingsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim bb As New 配置
            ' Seeds the dialog with the current settings so it opens showing what is in effect.
            bb.TextBox_监控间隔时间.Text = 监控间隔
            bb.CheckBox_开机运行.Checked = 开机运行
            bb.CheckBox_最小化.Checked = 最小化

            bb.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnNoSkinClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 无皮肤ToolStripMenuItem.Click
        Try
            '是否取消皮肤
            Utilities.IniFile.WriteEntry("False")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSkin1Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 皮肤1ToolStripMenuItem.Click
        Try
            Utilities.IniFile.WriteEntry("WELVENIX.ssk")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSkin2Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 皮肤2ToolStripMenuItem.Click
        Try
            Utilities.IniFile.WriteEntry("MACOS.ssk")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSkin3Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 皮肤3ToolStripMenuItem.Click
        Try
            Utilities.IniFile.WriteEntry("greenday.ssk")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSkin4Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 皮肤4ToolStripMenuItem.Click
        Try
            Utilities.IniFile.WriteEntry("我的最爱.ssk")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnSkin5Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 皮肤5ToolStripMenuItem.Click
        Try
            Utilities.IniFile.WriteEntry("中国风.ssk")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnToggleMonitorClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_停止监控.Click
        Try
            ' The button caption is the only record of whether monitoring is running, so this text
            ' must match the caption set below.
            If ToolStripButton_停止监控.Text = "停止监控" Then
                _monitorThread.Abort()
                ToolStripButton_停止监控.Text = "开始监控"
                雷达效果.Visible = False
                Timer1.Enabled = False
            Else
                ' Monitoring needs at least one site row. Otherwise the user is sent to the add
                ' dialog.
                If DataGridView1.RowCount > 0 Then
                    _monitorThread = New Thread(AddressOf 开始监控)
                    _monitorThread.Start()
                    ToolStripButton_停止监控.Text = "停止监控"
                    雷达效果.Visible = True
                    Timer1.Enabled = True
                Else
                    MsgBox("请<添加新网站>中添加网站！")
                    OnAddNewsClick(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Overloads Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            '强制退出
            System.Diagnostics.Process.GetCurrentProcess.Kill()
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnOpenWebsiteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        Try
            Process.Start("http://www.cyvatia.com.cn")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            CooldownRemaining = CooldownRemaining - 1000
            ' The label subtracts another 1000 before converting. After the decrement leaves 5000
            ' ms, it shows 4 seconds.
            ToolStripStatusLabel_离下次检测时间.Text = "离下次检测还有" & (CooldownRemaining - 1000) / 1000 & "秒"
            If CooldownRemaining <= 0 Then
                ToolStripStatusLabel_离下次检测时间.Text = "正在检查中...."
            End If

            ' Same limit as the manual rescan, checked every second while the timer runs.
            If Edition <> DecryptDES("YOUR_DES_KEY", Decode2("YOUR_ENCODED_EDITION")) And _checkCount > RetryCount Then
                Timer1.Enabled = False
                _monitorThread.Abort()
                ShowRegisterDialog(Nothing, Nothing)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowRegisterDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 我要注册软件.Click
        Try
            显示窗口()
            Dim regok As New 我要注册软件

            regok.regjctitle = Me.ServerUrl
            regok.regjcurl = Me.DownloadUrl
            regok.reg1title = Me.ProductName
            regok.reg1url = Me.InstallPath
            regok.reg2title = Me.HelpUrl
            regok.reg2url = Me.SupportContact
            regok.reg3title = Me.StatusMessage
            regok.reg3url = Me.FooterMessage
            regok.my硬盘号 = Delimiter

            regok.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ScanCurrentSiteLinks(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 重新检测.Click
        Try
            '检测次数控制
            If Edition <> DecryptDES("YOUR_DES_KEY", Decode2("YOUR_ENCODED_EDITION")) And _checkCount > RetryCount Then
                Timer1.Enabled = False
                _monitorThread.Abort()
                ShowRegisterDialog(Nothing, Nothing)
            End If

            ' Raised before the download, so a failed or skipped scan still counts toward the
            ' limit.
            _checkCount = _checkCount + 1

            Dim bianma As String = DataGridView1.CurrentRow.Cells(Me.编码.Index).Value()
            Dim 网页源码 As String = ""
            Dim 域名 As String = DataGridView1.CurrentRow.Cells(网站域名.Index).Value()
            Dim 上次黑连接数量 As Integer = 0
            Dim 这次黑连接数量 As Integer = 0
            Dim 网站名称 As String = DataGridView1.CurrentRow.Cells(Me.网站名称.Index).Value()
            Dim 网站id As Object = DataGridView1.CurrentRow.Cells(Me.网站id.Index).Value()
            上次黑连接数量 = DataGridView1.CurrentRow.Cells(外连.Index).Value()
            ' An empty encoding or domain skips the scan, but the check count has already been
            ' raised.
            If bianma <> "" And 域名 <> "" Then
                ToolStripStatusLabel_状态.Text = "正在检测" & 域名

                ' Only the exact string "GB2312" selects that encoding. Any other non-empty value
                ' is read as UTF-8.
                If bianma = "GB2312" Then
                    Dim wReq As WebRequest = System.Net.WebRequest.Create(域名)

                    '取回Web请求的回应 WebResponse 

                    Dim wResp As WebResponse = wReq.GetResponse()

                    Dim respStream As Stream = wResp.GetResponseStream()

                    Using reader As StreamReader = New StreamReader(respStream, System.Text.Encoding.GetEncoding("GB2312"))

                        网页源码 = reader.ReadToEnd()
                    End Using
                Else
                    Dim wReq As WebRequest = System.Net.WebRequest.Create(域名)
                    '取回Web请求的回应 WebResponse 
                    Dim wResp As WebResponse = wReq.GetResponse()
                    Dim respStream As Stream = wResp.GetResponseStream()
                    Using reader As StreamReader = New StreamReader(respStream, System.Text.Encoding.UTF8)
                        网页源码 = reader.ReadToEnd()
                    End Using
                End If


                Dim 临时域名 As String = 域名.Replace("http://", "").Replace("www.", "").Trim().ToLower()


                ' The lazy match takes each anchor from "<a" to its first "</a>",
                ' case-insensitively, and the whole anchor text is tested below.
                Dim pattern As String = "<a\s+.*?href\s*=\s*(.*?)>(.*?)</a>"
                Dim regex As New Regex(pattern, RegexOptions.IgnoreCase)
                Dim matches As MatchCollection = regex.Matches(网页源码)
                Dim 取到的参数 As String = ""
                Dim i As Integer
                For i = 0 To matches.Count - 1
                    Dim value As String = matches.Item(i).Value

                    '4.判断值，做赋值

                    If value.LastIndexOf(临时域名) < 0 And 取到的参数.LastIndexOf(value.ToLower()) < 0 And value.LastIndexOf("javascript:") < 0 And value.LastIndexOf("sjmy.asp") < 0 And value.LastIndexOf("vip/index.asp") < 0 And value.LastIndexOf("/myfav.asp") < 0 And value.LastIndexOf("about:blank=""") < 0 And value.LastIndexOf("htm=""") < 0 And value.LastIndexOf("img") < 0 And value.LastIndexOf("inc") < 0 And value.LastIndexOf("comm") < 0 And value.LastIndexOf("same") < 0 And value.LastIndexOf("logo") < 0 Then
                        取到的参数 &= value & "=否是="
                        这次黑连接数量 += 1
                    End If
                Next


                ' Alerts only when this scan finds more than 3 suspicious links beyond the stored
                ' count. With 10 stored, 14 opens the dialog and 13 does not.
                If (这次黑连接数量 - 上次黑连接数量) > 3 Then
                    Dim 疑黑连接窗口 As New 疑黑连接
                    疑黑连接窗口.编码 = bianma
                    疑黑连接窗口.域名 = 域名
                    疑黑连接窗口.网站id = 网站id
                    疑黑连接窗口.网站名称.Text = 网站名称
                    疑黑连接窗口.本次连接数 = 这次黑连接数量
                    疑黑连接窗口.上次连接数量 = 上次黑连接数量
                    疑黑连接窗口.连接 = 取到的参数
                    疑黑连接窗口.ShowDialog()
                Else
                    ToolStripStatusLabel_状态.Text = "没有新黑连接增加！"
                End If

            End If
        Catch ex As Exception
            ToolStripStatusLabel_状态.Text = "检测失败：" & ex.Message

        End Try

    End Sub

    Private Sub OnDeleteSiteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除该网站ToolStripMenuItem.Click
        Try
            Dim 网站id As String = DataGridView1.CurrentRow.Cells(Me.网站id.Index).Value()
            Dim 网站编号 As Integer
            ' The id must parse as an integer before it is concatenated into the SQL. The config
            ' row and its monitoring data are both removed.
            If 网站id <> "" And Integer.TryParse(网站id, 网站编号) Then
                accessdb.执行数据库("delete from 网站配置表 where 网站id=" & 网站编号)
                accessdb.执行数据库("delete from 监控数据表 where 网站id=" & 网站编号)
                ListView1.Items.Clear()
                TextBox_详细日志.Text = ""
                ' Blocks the UI thread for two seconds before the site list is reloaded.
                Thread.Sleep(2000)
                读取网站()
                MsgBox("删除成功！")
            End If
        Catch ex As Exception

        End Try


    End Sub
End Class
