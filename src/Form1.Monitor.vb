Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.Management
Imports System.Threading
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub 开始监控()
        ' An exception outside a site's own check, such as an interval that overflows, leaves the
        ' loop and ends the monitor thread.
        Try
            Do
                ToolStripButton_停止监控.Text = "停止监控"
                雷达效果.Visible = True
                _checkCount = _checkCount + 1
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    ' A failed request or an empty cell is shown in the status bar and skips this
                    ' site only.
                    Try
                        Dim 编码 As String = DataGridView1.Rows(i).Cells(Me.编码.Index).Value.ToString()
                        Dim 网页源码 As String = ""
                        Dim 域名 As String = DataGridView1.Rows(i).Cells(网站域名.Index).Value.ToString()
                        Dim 上次连接数量 As Integer = 0
                        Dim 本次连接数 As Integer = 0
                        Dim 网站名称 As String = DataGridView1.Rows(i).Cells(Me.网站名称.Index).Value.ToString()
                        Dim 网站id As Object = DataGridView1.Rows(i).Cells(Me.网站id.Index).Value.ToString()
                        上次连接数量 = CType(DataGridView1.Rows(i).Cells(外连.Index).Value.ToString(), Integer)
                        If 编码 <> "" And 域名 <> "" Then
                            ToolStripStatusLabel_状态.Text = "正在监控网站：" & 域名
                            Dim webRequest As System.Net.WebRequest
                            Dim webResponse As System.Net.WebResponse
                            ' Only the exact text "GBK" selects the GBK reader; any other encoding
                            ' value is read as UTF-8.
                            If 编码 = "GBK" Then
                                webRequest = System.Net.WebRequest.Create(域名)
                                webResponse = webRequest.GetResponse()
                                Dim ricstream As Stream = webResponse.GetResponseStream
                                Using sr As New StreamReader(ricstream, System.Text.Encoding.GetEncoding("GBK"))
                                    网页源码 = sr.ReadToEnd()
                                End Using
                            Else
                                webRequest = System.Net.WebRequest.Create(域名)
                                webResponse = webRequest.GetResponse()
                                Dim ricstream As Stream = webResponse.GetResponseStream
                                Using sr As New StreamReader(ricstream, System.Text.Encoding.UTF8)
                                    网页源码 = sr.ReadToEnd()
                                End Using
                            End If
                            ' ym is used only as a substring test against each anchor.
                            Dim ym As String = Utilities.IniFile.GetDomain(域名.Replace("http://", "").Replace("www.", "").Trim())
                            ' Matches only anchors whose href follows "<a " directly with a quote.
                            ' Lazy quantifiers keep each match to one anchor.
                            Dim re As String = "<a href=[" & Chr(34) & "'].*?>.*?</a>"
                            Dim ri As New Regex(re, regexoptions.IgnoreCase)
                            '//取匹配项列表
                            Dim sm As MatchCollection = ri.Matches(网页源码)
                            Dim url As String = ""
                            For j As Integer = 0 To sm.Count - 1 '次循环找出所有符合条件字符串」 
                                Dim anchor As String = sm(j).Value
                                ' A link is counted only if it lacks the site's own domain, its href
                                ' is not already in url, and it contains none of the listed fragments.
                                ' url serves both as the de-duplication list and as the alert text.
                                If (anchor.LastIndexOf(ym) < 0 And url.LastIndexOf(Utilities.IniFile.GetHref(anchor)) < 0 And anchor.LastIndexOf("publicnews") < 0 And anchor.LastIndexOf("<a/") < 0 And anchor.LastIndexOf("<a >") < 0 And anchor.LastIndexOf("<a  >") < 0 And anchor.LastIndexOf("<a js") < 0 And anchor.LastIndexOf("<a style") < 0 And anchor.LastIndexOf("<a U") < 0 And anchor.LastIndexOf("<a V") < 0 And anchor.LastIndexOf("<a bdsh") < 0 And anchor.LastIndexOf("<a &") < 0) Then
                                    url = url & anchor & "<br />"
                                    本次连接数 = 本次连接数 + 1
                                End If
                            Next
                            ' An alert needs a rise of more than 3 over the stored count. Last 2 and
                            ' now 6 gives 4 and opens the dialog; now 5 does not. ShowDialog blocks
                            ' this thread, so the remaining sites wait until it closes.
                            If 本次连接数 - 上次连接数量 > 3 Then
                                '弹出新窗体显示详细连接
                                Dim newjb As New 疑黑连接
                                newjb.编码 = 编码
                                newjb.域名 = 域名
                                newjb.网站id = 网站id
                                newjb.网站名称.Text = 网站名称
                                newjb.本次连接数 = 本次连接数
                                newjb.上次连接数量 = 上次连接数量
                                newjb.连接 = url
                                newjb.ShowDialog()
                            End If

                        End If
                    Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
                        ToolStripStatusLabel_状态.Text = "监控出错：" & ex.Message
                    End Try
                    ' Pause 2 seconds between sites within one pass.
                    Thread.Sleep(2000)
                Next
                ToolStripStatusLabel_状态.Text = "本次监控实行了【" & _checkCount & "】共"
                ' Registration check: once more passes have run than RetryCount and Edition
                ' differs from the decrypted value, the register dialog opens at the end of every
                ' later pass.
                If Edition <> DecryptDES("wm2sgdnSvvfHk53jlzk43EvomCg4nShW", Decode2("2vWnjhAGgfWcdHGHKVxSd21NEfvWyM[#MHxIKtjKmsnXkOiRFHP5iCqMm0aWuhDb48oN5K7lodPA")) And _checkCount > RetryCount Then
                    Call ShowRegisterDialog(Nothing, Nothing)
                End If
                If CooldownRemaining <= 0 Then
                    ' The interval is in minutes, so 5 gives 300000 ms. Above 35791 minutes the
                    ' Integer product overflows and the loop ends.
                    CooldownRemaining = 监控间隔 * 1000 * 60
                End If
                Thread.Sleep(监控间隔 * 1000 * 60)
            Loop
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OnFormLoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim query As New System.Management.ManagementObjectSearcher("select * from Win32_processor")
            Dim mo As ManagementObject
            Dim mos As ManagementObjectCollection = query.Get()
            Dim str As String = ""
            ' Keeps the UniqueId of the last processor returned.
            For Each mo In mos
                str = mo("UniqueId")
            Next
            Delimiter = str
            If Delimiter = "" Then
                Dim query1 As New System.Management.ManagementObjectSearcher("select * from win32_BaseBoard") '主板
                Dim mo1 As ManagementObject
                Dim mos1 As ManagementObjectCollection = query1.Get()
                Dim cpuinfo1 As UInteger
                For Each mo1 In mos1
                    ' A non-numeric serial throws here, which skips the rest of load, so
                    ' monitoring never starts.
                    cpuinfo1 = CType(mo1.Item("SerialNumber"), UInteger)
                Next
                ' A UInteger of 0 becomes "0", not empty, so the file fallback below is skipped.
                Delimiter = cpuinfo1
            End If
            If Delimiter <> "" Then
                ' Maps the shifted digit-row symbols back to digits.
                Delimiter = Delimiter.Replace("!", "0").Replace("@", "1").Replace("#", "2").Replace("$", "3").Replace("%", "4").Replace("^", "5").Replace("&", "6").Replace("*", "7").Replace("(", "8").Replace(")", "9")
            End If
            If Delimiter = "" Then
                Dim applicationpath As String = Application.StartupPath & DecryptDES("tplJYYkO/LIsk0Plw0iXVF2I1qOEqBdi", Decode2("42ed08384fb292910e6dbfc237dd591c"))
                If My.Computer.FileSystem.FileExists(applicationpath) = True Then
                    Delimiter = My.Computer.FileSystem.ReadAllText(applicationpath)
                    If Delimiter = "" Then
                        GoTo 创建CPU序列号
                    End If

                Else
创建CPU序列号:
                    Dim guid As Guid = Guid.NewGuid()
                    Dim str1 As String = guid.ToString().ToUpper()
                    Delimiter = str1.Replace("{", "").Replace("-", "+").Replace("}", "&").Replace("*", "/").Replace("(", "-").Replace(")", "_").Replace("[", "{").Replace("]", "}").Replace("|", "#").Replace("`", "@").Replace(",", ".")
                    ' The file receives the plain uppercase GUID in append mode, while Delimiter
                    ' keeps the substituted form.
                    My.Computer.FileSystem.WriteAllText(applicationpath, str1, True)
                End If

            End If

            '项目登记
            If Delimiter <> "" Then
                ' The machine id is appended to this address and sent through the hidden browser.
                Dim 登记项目 As String = DecryptDES("HpxPnUkHfeC1tFJt/MNiCg==", Decode2("01d707200c106957437c0e7542641c7446760525b8048ab30a94"))
                Dim 登记项目2 As String = 登记项目 & Delimiter
                WebBrowser_CPU序列号.Navigate(登记项目2)
            End If
            WebBrowser_tj.Navigate(DecryptDES("HpxPnUkHfeC1tFJt/MNiCg==", Decode2("06d407381007deb0b12f64b4ea1a642d64751efc82be25d198709ffe805afc4773d913048c423ddc")))
            版本检测()
            读取网站()
            ' Set before the monitor thread starts, because that thread writes to controls
            ' directly.
            CheckForIllegalCrossThreadCalls = False
            ' The thread starts only when at least one site row is loaded.
            If DataGridView1.RowCount > 0 Then
                Timer1.Enabled = True
                _monitorThread = New Thread(AddressOf 开始监控)
                _monitorThread.Start()
            Else
                ToolStripButton_停止监控.Text = "没有可监控的网站，已停止监控服务"
            End If


        Catch ex As Exception
        End Try

    End Sub

    Private Sub OpenAddNewsDialog(sender As System.Object, e As System.EventArgs)
        Try
            Dim my As New addnews
            my.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Friend Sub OnSiteRowSelected(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            TextBox_详细日志.Text = ""
            ListView1.Items.Clear()
            Dim wid As Integer = 0
            ' Only rows with an ID above 0 load a log. The value is converted to Integer before it
            ' is joined into the query.
            wid = CType(DataGridView1.CurrentRow.Cells(网站id.Index).Value, Integer)
            If (wid > 0) Then
                Dim jg As DataTable = accessdb.读取数据库("select * from 网站连接日志 where 网站id=" & wid)
                If jg.Rows.Count > 0 Then
                    For Each item As DataRow In jg.Rows
                        Dim my As New ListViewItem
                        With my
                            .Text = item("添加时间")
                            .SubItems.Add(item("本次连接数"))
                            .SubItems.Add(item("疑黑连接"))
                            .SubItems.Add(item("网站id"))
                        End With
                        ListView1.Items.Add(my)
                    Next
                End If
            End If
            ' Sorts by item text, the time added, compared as strings.
            ListView1.Sorting = SortOrder.Descending
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ShowSelectedLogDetails(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        Try
            ' This also fires when the selection is cleared. SelectedItems(0) then throws, and the
            ' text box stays empty.
            TextBox_详细日志.Text = "本次有疑似黑链：" & ListView1.SelectedItems(0).SubItems(1).Text & "条"
            TextBox_详细日志.Text = TextBox_详细日志.Text & Chr(&HD) & Chr(&HA) & "疑似黑链接：" & ListView1.SelectedItems(0).SubItems(2).Text & Chr(&HD) & Chr(&HA) & Chr(&HD) & Chr(&HA) & "网站全部外链接：" & ListView1.SelectedItems(0).SubItems(2).Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenSourceViewer(sender As System.Object, e As System.EventArgs) Handles 查看源码.Click
        Try
            Dim 域名 As String = ""
            Dim 编码 As String = ""
            域名 = DataGridView1.CurrentRow.Cells(网站域名.Index).Value
            编码 = DataGridView1.CurrentRow.Cells(Me.编码.Index).Value
            If 域名 <> "" And 编码 <> "" Then
                Dim my As New 查看源码
                my.编码 = 编码
                my.域名 = 域名
                my.ShowDialog()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OpenSettingsDialog(sender As System.Object, e As System.EventArgs)
        Try
            Dim my As New 配置
            my.TextBox_监控间隔时间.Text = 监控间隔
            my.CheckBox_开机运行.Checked = 开机运行
            my.CheckBox_最小化.Checked = 最小化
            my.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HideWhenMinimized(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Try
            ' The minimized form leaves the taskbar and is hidden. It is shown again only through
            ' the tray icon or its menu.
            If Me.WindowState = FormWindowState.Minimized Then
                Me.ShowInTaskbar = False
                Me.Hide()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnTrayIconDoubleClick(sender As System.Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Try
            显示窗口()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub OnShowWindowClick(sender As System.Object, e As System.EventArgs) Handles 显示窗口ToolStripMenuItem.Click
        Try
            显示窗口()
        Catch ex As Exception

        End Try
    End Sub

End Class
