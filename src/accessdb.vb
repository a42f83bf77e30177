Imports System.Data.OleDb

Public Class accessdb  'access类
    Dim accessdbpath As String = ""

    Public Function Decode2(Text As String) As String
        Dim TextChar As Integer
        Dim A As String = ""
        ' Reverses the text and lowers each character code by one, e.g. "cb" gives "ab"; empty
        ' input gives "".
        For i As Integer = Len(Text) To 1 Step -1
            TextChar = Asc(Mid(Text, i, 1))
            TextChar -= 1
            A += Chr(TextChar)
        Next
        Decode2 = A
    End Function


    ''' <summary>
    ''' The IV must match the one used to encrypt the password.
    ''' </summary>
    Private Shared DESIV As Byte() = New Byte() {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}

    Public Shared Function DecryptDES(decryptString As String, decryptKey As String) As String
        Try
            Dim rgbKey As Byte() = System.Text.Encoding.UTF8.GetBytes(decryptKey)
            Dim rgbIV As Byte() = DESIV
            Dim inputByteArray As Byte() = Convert.FromBase64String(decryptString)
            Dim dCSP As New System.Security.Cryptography.DESCryptoServiceProvider()
            Dim mStream As New System.IO.MemoryStream()
            Dim cStream As New System.Security.Cryptography.CryptoStream(mStream, dCSP.CreateDecryptor(rgbKey, rgbIV), System.Security.Cryptography.CryptoStreamMode.Write)
            cStream.Write(inputByteArray, 0, inputByteArray.Length)
            cStream.FlushFinalBlock()
            Return System.Text.Encoding.UTF8.GetString(mStream.ToArray())
        Catch
            ' Any failure, such as bad Base64 or a wrong key, returns the input unchanged instead
            ' of throwing.
            Return decryptString
        End Try
    End Function

    Public Shared Function DB_CnStr() As String
        'Microsoft.Jet
        Dim DB_Str1 As String = "Provider"
        Dim DB_Str2 As String = "=Microsoft."
        Dim DB_Str3 As String = "Jet.OLEDB.4.0;"
        Dim DB_Str As String = DB_Str1 & DB_Str2 & DB_Str3
        ' The DES key is DB_Str with "Provider=" stripped plus a suffix, so editing DB_Str1 to
        ' DB_Str3 changes the key and the password no longer decrypts. The file must sit in the
        ' startup folder.
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=" & DecryptDES("Kx0WbktrWWAtt40km2ImE+8KN2DJtgvMlz030hzHCu0dt3oclRqT0t==", DB_Str.Replace("Provider=", "") & "6407") & ";Data Source=" & Application.StartupPath & "\被黑连接监视器.mdb"

    End Function

    Shared Function 读取数据库(sqlstr As String) As DataTable  '读取sql
        Using sqlconn As New OleDbConnection
            sqlconn.ConnectionString = DB_CnStr()
            sqlconn.Open()
            Using comm As New OleDbCommand(sqlstr, sqlconn)
                Dim ad As New OleDbDataAdapter(comm) '定义一个sqlDataAdapter
                Dim ds As Object = New DataTable '定义一个dataset
                ad.Fill(ds) '利用DataAdapter中SelectCommand的值把记录读到dataset中
                Return ds
            End Using
        End Using
    End Function

    Shared Function 执行数据库(sqlstr As String, ParamArray values() As Object) As Boolean   '执行sql

        Using sqlconn As New OleDbConnection
            sqlconn.ConnectionString = DB_CnStr()
            sqlconn.Open()
            Using comm As New OleDbCommand(sqlstr, sqlconn)
                For Each value As Object In values
                    comm.Parameters.AddWithValue("?", value)
                Next
                comm.ExecuteNonQuery()
            End Using
        End Using
        ' Returns True or throws; never False.
        Return True


    End Function

End Class
