''' <summary>
''' On load, downloads the address in 域名, decoded as GB2312 when 编码 says so and as UTF-8 otherwise;
''' any download failure leaves the box empty.
''' </summary>
Public Class 查看源码
    Public 编码 As String = ""
    Public 域名 As String = ""

    Private Sub 查看源码_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = "查看源码：" & 域名
            If 编码 = "GB2312" Then
                TextBox_源码.Text = Utilities.IniFile.simhei2(域名)
            Else
                TextBox_源码.Text = Utilities.IniFile.simhei(域名)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
