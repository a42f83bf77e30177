Imports System.IO
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Shared _instances As New ArrayList()
    ''' <summary>
    ''' Fixed 8-byte IV shared by every DecryptDES call, matching the DES block size.
    ''' </summary>
    Private Shared _desIv As Byte() = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

    ''' <summary>
    ''' Reads the text from its last character to its first and lowers each character code by one,
    ''' so "fdc" becomes "bce"; an empty input returns "".
    ''' </summary>
    Function Decode2(ByVal Text As String) As String
        Dim Newtext As String = ""
        Dim i, Ascii As Integer
        For i = Len(Text) To 1 Step -1
            Ascii = Asc(Mid(Text, i, 1))
            Ascii -= 1
            Newtext += Chr(Ascii)
        Next
        Return Newtext
    End Function

    ''' <summary>
    ''' The key is the UTF-8 bytes of decryptKey, which DES accepts only at 8 bytes. Any failure,
    ''' such as bad Base64, a wrong key length or bad padding, returns the input string unchanged,
    ''' so callers cannot tell a decrypted result from the raw one.
    ''' </summary>
    Public Shared Function DecryptDES(ByVal decryptString As String, ByVal decryptKey As String) As String
        Try
            Dim rgbKeys As Byte() = Encoding.UTF8.GetBytes(decryptKey)
            Dim rgbIV As Byte() = _desIv
            Dim inputByteArray As Byte() = Convert.FromBase64String(decryptString)
            Dim provider As New DESCryptoServiceProvider()
            Dim mStream As New MemoryStream()
            Dim cStream As New CryptoStream(mStream, provider.CreateDecryptor(rgbKeys, rgbIV), CryptoStreamMode.Write)
            cStream.Write(inputByteArray, 0, inputByteArray.Length)
            ' Processes the last block and removes padding; reading mStream before this would miss
            ' the final bytes.
            cStream.FlushFinalBlock()
            Return Encoding.UTF8.GetString(mStream.ToArray())
        Catch
            Return decryptString
        End Try
    End Function

    Public Function GetINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As String
        Dim mini As String = ""
        ' Pads the buffer to 256 spaces so the API has room to write into, and Len(mini) then
        ' passes 256.
        mini = LSet(mini, 256)
        GetPrivateProfileStringA(Section, AppName, lpDefault, mini, Len(mini), FileName)
        ' Keeps the text before the first occurrence of the looked-up marker string.
        GetINI = Strings.Left(mini, InStr(mini, StringResources.StringLookup.GetString(5436)) - 1)
    End Function

    Public Function WriteINI(ByVal Section As String, ByVal AppName As String, ByVal lpDefault As String, ByVal FileName As String) As Long
        WriteINI = WritePrivateProfileStringA(Section, AppName, lpDefault, FileName)
    End Function

    Public Shared Sub DownloadFile(ByVal URL As String, ByVal Filename As String, ByVal Prog As ProgressBar)
        Dim Remoter As Stream = Nothing, Locer As Stream = Nothing
        Try
            Dim Request As HttpWebRequest, Response As HttpWebResponse, FileLength As Long, Ts As Integer
            Request = WebRequest.Create(URL)
            Response = Request.GetResponse()
            FileLength = Response.ContentLength
            ' ContentLength is -1 when the server sends no length; Maximum then keeps its earlier
            ' value.
            If FileLength > 0 Then Prog.Maximum = FileLength
            Remoter = Response.GetResponseStream() : Locer = New FileStream(Filename, FileMode.Create)
            ' A VB array bound is the upper index, so this buffer holds 1025 bytes.
            Dim Bs(1024) As Byte : Dim TotalReadBytes As Long = 0
            Ts = Remoter.Read(Bs, 0, Bs.Length)
            Do While Ts > 0
                TotalReadBytes = Ts + TotalReadBytes
                ' Lets the form repaint the progress bar and handle input between chunks.
                Application.DoEvents()
                Locer.Write(Bs, 0, Ts)
                Prog.Value = Math.Min(TotalReadBytes, Prog.Maximum)
                Ts = Remoter.Read(Bs, 0, Bs.Length)
            Loop : Locer.Close() : Remoter.Close()
        Catch ex As Exception
            ' A failed download leaves no partial file for the caller to find and start.
            If Remoter IsNot Nothing Then Remoter.Close()
            ' In a one-line If, both Close and Delete run only when the local file was opened.
            If Locer IsNot Nothing Then Locer.Close() : IO.File.Delete(Filename)
        End Try
    End Sub

End Class
