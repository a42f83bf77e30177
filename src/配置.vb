''' <summary>
''' Settings dialog whose save writes the start-up, interval and minimize options to the config
''' table and copies them onto the open main window.
''' </summary>
Public Class 配置

    Private Sub Button_保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_保存.Click
        Dim 监控间隔 As Integer
        ' Text such as "", "abc" or "0" is refused before anything is written.
        If Not Integer.TryParse(TextBox_监控间隔时间.Text, 监控间隔) OrElse 监控间隔 <= 0 Then
            MsgBox("监控间隔时间必须是大于0的整数（分钟）！")
            Exit Sub
        End If
        accessdb.执行数据库("UPDATE [表_配置] SET [开机运行]=?, [监控间隔]=?, [最小化]=?", CheckBox_开机运行.Checked, 监控间隔, CheckBox_最小化.Checked)
        Dim main As Form1 = Utilities.IniFile.主窗口()
        main.监控间隔 = 监控间隔
        main.开机运行 = CheckBox_开机运行.Checked
        main.最小化 = CheckBox_最小化.Checked
        Me.Close()
    End Sub
End Class
