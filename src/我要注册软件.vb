''' <summary>
''' A form showing a machine identifier and up to four registration links, all filled in by the
''' caller. The caller must set my硬盘号 and the title and URL fields before the form loads, because
''' Load copies the titles into the labels only once, while each click reads its URL field when it
''' happens. Links 1 to 3 open their URL with my硬盘号 appended, and any failure to start the process
''' is silently ignored.
''' </summary>
Public Class 我要注册软件
    Public my硬盘号 As String = ""
    ''' <summary>
    ''' These fields have no As clause, so they are Object, and &amp; turns Nothing into an empty
    ''' string.
    ''' </summary>
    Public regjctitle, regjcurl, reg1title, reg1url, reg2title, reg2url, reg3title, reg3url
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LinkLabel4.Text = regjctitle
        LinkLabel1.Text = reg1title
        LinkLabel2.Text = reg2title
        LinkLabel3.Text = reg3title
        ' Cleared first so that an empty my硬盘号 leaves the label blank.
        LinkLabel_硬盘号.Text = ""
        If my硬盘号 <> "" Then LinkLabel_硬盘号.Text = "请您记录下机器码：" & my硬盘号
    End Sub
    Private Sub LinkLabel_硬盘号_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel_硬盘号.LinkClicked
        ' This copies the label's whole text, prompt included, not just my硬盘号.
        Clipboard.SetDataObject(LinkLabel_硬盘号.Text)
        MsgBox("机器码已经自动复制到剪切板，您可以Ctrl+V粘贴发送到生成注册码的人！")
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://item.taobao.com")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' The identifier is appended directly, so reg1url must end exactly where it belongs.
            System.Diagnostics.Process.Start(reg1url & my硬盘号)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            System.Diagnostics.Process.Start(reg2url & my硬盘号)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel3_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            System.Diagnostics.Process.Start(reg3url & my硬盘号)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Try
            ' Unlike links 1 to 3, this opens regjcurl without appending the identifier.
            System.Diagnostics.Process.Start(regjcurl)
        Catch ex As Exception
        End Try
    End Sub
End Class
