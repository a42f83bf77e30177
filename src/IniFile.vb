Imports System.Text.RegularExpressions

Namespace Global.Utilities
    ''' <summary>
    ''' Helpers that the forms call: page text, INI values, link parts, the skin and the log list.
    ''' </summary>
    Public Module IniFile

        ''' <summary>
        ''' The open main window. The monitor thread's default Form1 instance is another, unseen
        ''' form, so it is looked up among the open forms.
        ''' </summary>
        Friend Function 主窗口() As 网站黑连接监控器.Form1
            Return Application.OpenForms.OfType(Of 网站黑连接监控器.Form1)().First()
        End Function

        Private Function 读取网页(ByVal address As String, ByVal encoding As System.Text.Encoding) As String
            Using client As New System.Net.WebClient()
                client.Encoding = encoding
                Return client.DownloadString(address)
            End Using
        End Function

        Public Function GetHtml(ByVal address As String) As String
            Return simhei(address)
        End Function

        Public Function simhei(ByVal address As String) As String
            Return 读取网页(address, System.Text.Encoding.UTF8)
        End Function

        Public Function simhei2(ByVal address As String) As String
            Return 读取网页(address, System.Text.Encoding.GetEncoding("GB2312"))
        End Function

        ''' <summary>
        ''' The value of key=value in an INI text, or the default where the key is missing.
        ''' </summary>
        Public Function ReadINI(ByVal text As String, ByVal key As String, ByVal defaultValue As String, ByVal mode As Integer) As String
            For Each line As String In text.Split(New Char() {ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
                Dim i As Integer = line.IndexOf("="c)
                If i > 0 AndAlso line.Substring(0, i).Trim() = key Then Return line.Substring(i + 1).Trim()
            Next
            Return defaultValue
        End Function

        ''' <summary>
        ''' The host part of an address whose http:// and www. are already gone.
        ''' </summary>
        Public Function GetDomain(ByVal address As String) As String
            Return address.Split("/"c)(0)
        End Function

        Public Function GetHref(ByVal anchor As String) As String
            Return Regex.Match(anchor, "href\s*=\s*[""']?([^""'\s>]*)", RegexOptions.IgnoreCase).Groups(1).Value
        End Function

        ''' <summary>
        ''' Applies a skin file's name to the main window's skin engine; "False" means no skin.
        ''' </summary>
        Public Sub ApplySetting(ByVal skin As String)
            主窗口().SkinEngine1.SkinFile = If(skin = "False", Nothing, skin)
        End Sub

        Public Sub WriteEntry(ByVal skin As String)
            网站黑连接监控器.accessdb.执行数据库("UPDATE [表_配置] SET [皮肤]=?", skin)
            ApplySetting(skin)
        End Sub

        ''' <summary>
        ''' Reloads the main window's list of found suspect links for the selected site.
        ''' </summary>
        Public Sub 加载已经发现的疑黑连接()
            主窗口().OnSiteRowSelected(Nothing, Nothing)
        End Sub
    End Module
End Namespace
