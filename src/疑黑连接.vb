''' <summary>
''' A form for one flagged site that shows the site's domain and two texts built from it, and
''' records the site's state when the user confirms it works. Callers set the public fields before
''' showing the form. Load fills the text boxes only when both 编码 and 域名 are non-empty. The confirm
''' button updates 表_网站, then inserts a row into 表_被监控疑黑连接, reloads the found-link list and closes.
''' Each step runs only if the one before it succeeds.
''' </summary>
Public Class 疑黑连接
    Public 域名 As String = ""
    Public 编码 As String = ""
    Public 网站id As Integer = 0
    Public 本次连接数 As Integer = 0
    Public 上次连接数量 As Integer = 0
    Public 连接 As String = ""

    Private Sub 疑黑连接_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ComboBox1.SelectedIndex = 0
            If 编码 <> "" And 域名 <> "" Then
                网站名称.Text = "网站名称：" & 域名
                ' Only "gb2312" selects simhei2; any other non-empty encoding uses simhei.
                If 编码 = "gb2312" Then
                    RichTextBox1.Text = Utilities.IniFile.simhei2(域名)
                    RichTextBox2.Text = Utilities.IniFile.simhei2(域名 & "：被注入了，网站没正常吗？")
                Else
                    RichTextBox1.Text = Utilities.IniFile.simhei(域名)
                    RichTextBox2.Text = Utilities.IniFile.simhei(域名 & "：被注入了，网站没正常吗？")
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
   
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try

            RichTextBox1.SelectAll()
            ' Keeps the current size and resets the style to Regular. A font name that cannot be
            ' built throws, and the Catch ignores it.
            RichTextBox1.SelectionFont = New Font(ComboBox1.Text, RichTextBox1.Font.Size, FontStyle.Regular)
            RichTextBox1.SelectionLength = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button_网站连接正常_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_网站连接正常.Click
        Try
          
            If accessdb.执行数据库("UPDATE [表_网站] set [本次连接数]=" & 本次连接数 & " WHERE [id]=" & 网站id) Then
                Threading.Thread.Sleep(2000)

                ' Single quotes in 连接 are doubled so the link stays inside the SQL string literal.
                If accessdb.执行数据库("INSERT into [表_被监控疑黑连接] ([网站id] ,[上次连接数]  ,[本次连接数]  ,[连接]) values (" & 网站id & "," & 上次连接数量 & "," & 本次连接数 & ",'" & Replace(连接, "'", "''") & "')") Then
                    Utilities.IniFile.加载已经发现的疑黑连接()
                    Me.Close()
                End If
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button_添加完毕_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_添加完毕.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
