Imports StringResources
Imports Utilities

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private SupportContact As Object

    Public Sub 版本检测()
        Try
            Dim 远程版本信息 As String = CStr(IniFile.GetHtml(DecryptDES(StringLookup.GetString(5442), Decode2(StringLookup.GetString(5686))) & Delimiter))

            Dim 远程版本号 As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5706), StringLookup.GetString(5726), 2)
            Dim 远程公告 As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5732), StringLookup.GetString(5752), 2)

            Dim 远程备用链接 As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5758), StringLookup.GetString(5796), 2)
            Dim 远程更新内容 As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5802), StringLookup.GetString(5830), 2)

            Label_公告.Text = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5836), StringLookup.GetString(5846), 2)
            Dim 远程下载地址 As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5852), StringLookup.GetString(5866), 2)
            If 远程下载地址.LastIndexOf(Delimiter) > 0 Then
                Dim 下载链接 As String = ""

                下载链接 = IniFile.ReadINI(远程版本信息, StringLookup.GetString(5872), StringLookup.GetString(5888), 2)
                If 下载链接 <> "" Then
                    DownloadFile(下载链接, StringLookup.GetString(5894), ProgressBar1)
                End If

                If IO.File.Exists(StringLookup.GetString(5910)) Then
                    System.Diagnostics.Process.Start(StringLookup.GetString(5926))
                End If

            End If


            RetryCount = CInt(IniFile.ReadINI(远程版本信息, StringLookup.GetString(5942), StringLookup.GetString(5966), 2))


            If 远程版本信息.LastIndexOf(StringLookup.GetString(5972)) < 0 Then
                MsgBox(DecryptDES(StringLookup.GetString(5992), Decode2(StringLookup.GetString(6124))) & StringLookup.GetString(6144) & DecryptDES(StringLookup.GetString(6152), Decode2(StringLookup.GetString(6348))) & StringLookup.GetString(6368) & DecryptDES(StringLookup.GetString(6376), Decode2(StringLookup.GetString(6492))))
                System.Diagnostics.Process.GetCurrentProcess().Kill()
                Me.Close()
            End If


            ServerUrl = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6512), StringLookup.GetString(6538), 2)
            DownloadUrl = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6544), StringLookup.GetString(6566), 2)
            ProductName = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6572), StringLookup.GetString(6596), 2)

            InstallPath = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6602), StringLookup.GetString(6622), 2)
            HelpUrl = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6628), StringLookup.GetString(6652), 2)
            SupportContact = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6658), StringLookup.GetString(6678), 2)
            StatusMessage = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6684), StringLookup.GetString(6708), 2)
            FooterMessage = IniFile.ReadINI(远程版本信息, StringLookup.GetString(6714), StringLookup.GetString(6734), 2)


            If 远程版本号 <> 版本.Text Then

                If MsgBox(远程公告, MsgBoxStyle.YesNo, DecryptDES(StringLookup.GetString(6740), Decode2(StringLookup.GetString(6792)))) = MsgBoxResult.No Then
                    System.Diagnostics.Process.GetCurrentProcess().Kill()
                    Me.Close()
                Else

                    Dim rm As System.Resources.ResourceManager
                    Dim Buffer() As Byte
                    rm = AppResources.ResourceManager
                    Buffer = rm.GetObject(StringLookup.GetString(6812))
                    Dim FS As New System.IO.FileStream(Application.StartupPath & StringLookup.GetString(6828), System.IO.FileMode.Create)
                    Dim BW As New System.IO.BinaryWriter(FS)

                    BW.Write(Buffer)
                    FS.Close()

                    Dim fpath As Object = (System.Windows.Forms.Application.StartupPath & StringLookup.GetString(6854))
                    Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fpath)
                    If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & StringLookup.GetString(6880)) Then
                        Try
                            Dim mypath As String
                            mypath = (Application.StartupPath & StringLookup.GetString(6906))
                            WriteINI(StringLookup.GetString(6932), StringLookup.GetString(6948), 远程公告, mypath)
                            WriteINI(StringLookup.GetString(6956), StringLookup.GetString(6972), 远程备用链接, mypath)
                            WriteINI(StringLookup.GetString(6984), StringLookup.GetString(7000), 远程更新内容, mypath)

                            System.Diagnostics.Process.Start(Application.StartupPath & StringLookup.GetString(7010))
                            System.Diagnostics.Process.GetCurrentProcess().Kill()
                            Me.Close()

                        Catch ex As Exception

                        End Try
                    End If

                End If

            Else
                If My.Computer.FileSystem.FileExists(Application.StartupPath & StringLookup.GetString(7036)) Then
                    System.IO.File.Delete(Application.StartupPath & StringLookup.GetString(7062))
                    System.IO.File.Delete(Application.StartupPath & StringLookup.GetString(7088))
                End If

            End If
            Edition = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7114), StringLookup.GetString(7136), 2)


            Subtitle = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7142), StringLookup.GetString(7162), 2)


            IsRegistered = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7168), StringLookup.GetString(7188), 2)

            Dim _json_begin As String = ""
            If IsRegistered = StringLookup.GetString(7194) Then
                _json_begin = DecryptDES(StringLookup.GetString(7200), Decode2(StringLookup.GetString(7252)))
            Else
                _json_begin = DecryptDES(StringLookup.GetString(7272), Decode2(StringLookup.GetString(7324)))
            End If

            If Edition = DecryptDES(StringLookup.GetString(7344), Decode2(StringLookup.GetString(7372))) Then
                Text = Text & StringLookup.GetString(7392) & Subtitle & DecryptDES(StringLookup.GetString(7400), Decode2(StringLookup.GetString(7428))) & StringLookup.GetString(7448) & _json_begin
                我要注册软件.Visible = False
            End If

            If Edition = DecryptDES(StringLookup.GetString(7456), Decode2(StringLookup.GetString(7484))) Then

                Dim WebBrowser_ad1_url As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7504), StringLookup.GetString(7524), 2)
                Dim WebBrowser_ad1_high As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7538), StringLookup.GetString(7564), 2)
                Dim WebBrowser_ad1_width As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7578), StringLookup.GetString(7602), 2)
                Dim WebBrowser_ad2_url As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7616), StringLookup.GetString(7638), 2)
                Dim WebBrowser_ad2_width As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7652), StringLookup.GetString(7678), 2)

                Dim WebBrowser_ad2_high As String = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7692), StringLookup.GetString(7720), 2)

                Label_公告.Text = IniFile.ReadINI(远程版本信息, StringLookup.GetString(7734), StringLookup.GetString(7744), 2)

                If WebBrowser_ad1_url <> "" Then
                    WebBrowser_ad1.Visible = True
                    WebBrowser_ad1.Height = WebBrowser_ad1_high + 10
                    TextBox_详细日志.Height = TextBox_详细日志.Height - WebBrowser_ad1_high
                    TextBox_详细日志.Top = TextBox_详细日志.Top + WebBrowser_ad1_high
                    WebBrowser_ad1.Navigate(WebBrowser_ad1_url)
                    WebBrowser_ad1.Width = WebBrowser_ad1_width
                Else
                    WebBrowser_ad1.Visible = False
                End If

                If WebBrowser_ad2_url <> "" Then
                    WebBrowser_ad2.Visible = True
                    WebBrowser_ad2.Height = WebBrowser_ad2_high - 5
                    WebBrowser_ad2.Top = WebBrowser_ad2.Top - WebBrowser_ad2_high + 20
                    DataGridView1.Height = DataGridView1.Height - WebBrowser_ad2_high
                    WebBrowser_ad2.Width = WebBrowser_ad2_width
                    WebBrowser_ad2.Navigate(WebBrowser_ad2_url)
                Else
                    WebBrowser_ad2.Visible = False
                End If


            End If

        Catch ex As Exception

        End Try

    End Sub


    Public Sub 读取网站()


        Dim sdt As DataTable = accessdb.读取数据库(StringLookup.GetString(7750))

        If sdt.Rows.Count > 0 Then


            DataGridView1.DataSource = Nothing
            网站名称.DataPropertyName = StringLookup.GetString(7786)
            网站id.DataPropertyName = StringLookup.GetString(7794)
            网站域名.DataPropertyName = StringLookup.GetString(7806)
            编码.DataPropertyName = StringLookup.GetString(7814)
            外连.DataPropertyName = StringLookup.GetString(7822)
            DataGridView1.AutoGenerateColumns = False
            DataGridView1.DataSource = sdt

        End If

        Dim sdt1 As DataTable = accessdb.读取数据库(StringLookup.GetString(7836))
        If sdt1.Rows.Count > 0 Then

            开机运行 = sdt1.Rows(0).Item(StringLookup.GetString(7872))
            监控间隔 = sdt1.Rows(0).Item(StringLookup.GetString(7884))
            IniFile.ApplySetting(CStr(sdt1.Rows(0).Item(StringLookup.GetString(7896))))

            If sdt1.Rows(0).Item(StringLookup.GetString(7908)) = True Then
                最小化 = sdt1.Rows(0).Item(StringLookup.GetString(7922))
                Me.ShowInTaskbar = False
                Me.Hide()
                NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                NotifyIcon1.BalloonTipTitle = StringLookup.GetString(7936)
                NotifyIcon1.BalloonTipText = StringLookup.GetString(7958)
                NotifyIcon1.ShowBalloonTip(2000)
            End If


        End If

    End Sub

    Public Sub 显示窗口()
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True

    End Sub


End Class
