''' <summary>
''' Dialog that saves a new site with a link count of 0, has the open main window reload its site
''' list, and then closes.
''' </summary>
Public Class addnews

    Private Sub addnews_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox_编码.SelectedIndex = 0
    End Sub

    Private Sub Button_添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_添加.Click
        If TextBox_网站名称.Text.Trim() = "" Or TextBox_域名.Text.Trim() = "" Then
            MsgBox("请填写网站名称和网站域名！")
            Exit Sub
        End If
        accessdb.执行数据库("INSERT INTO [表_网站] ([网站名称], [域名], [编码], [本次连接数]) VALUES (?, ?, ?, 0)", TextBox_网站名称.Text.Trim(), TextBox_域名.Text.Trim(), ComboBox_编码.Text)
        ' Any failure in the reload is swallowed, so the dialog still closes with the row already
        ' saved.
        Try
            Utilities.IniFile.主窗口().读取网站()
        Catch ex As Exception
        End Try
        Me.Close()
    End Sub
End Class
