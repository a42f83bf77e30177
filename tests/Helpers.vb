Imports System.Net
Imports System.Reflection

''' <summary>
''' What the tests share: a fresh database and main window, sites in its grid, pages served on
''' 127.0.0.1, and dialogs that are recorded and closed as they open.
''' </summary>
Module Helpers
    Friend ReadOnly 数据库 As String = IO.Path.Combine(Application.StartupPath, "被黑连接监视器.mdb")
    Friend ReadOnly 弹窗 As New List(Of Form)

    ''' <summary>
    ''' A new main window on a new database, shown so that OnFormLoad runs. The window before it
    ''' is disposed (closing it would end the process).
    ''' </summary>
    Friend Function 新主窗口() As Form1
        For Each old As Form1 In Application.OpenForms.OfType(Of Form1)().ToList()
            ' Mono hands a disposed window the pointer's last moves, so they are taken while it is hidden.
            old.Hide()
            Application.DoEvents()
            old.Dispose()
        Next
        IO.File.Delete(数据库)
        Dim main As New Form1()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' Stores a site and puts it in the grid, selected, in the columns' order (the grid's own loader
    ''' rests on a hidden query).
    ''' </summary>
    Friend Function 加网站(main As Form1, 域名 As String, Optional 编码 As String = "UTF-8", Optional 连接数 As Integer = 0) As Integer
        accessdb.执行数据库("INSERT INTO [表_网站] ([网站名称], [域名], [编码], [本次连接数]) VALUES (?, ?, ?, ?)", "测试网站", 域名, 编码, 连接数)
        Dim id As Integer = CInt(读("SELECT max([id]) FROM [表_网站]"))
        Dim row As Integer = main.DataGridView1.Rows.Add("测试网站", id, 域名, 编码, 连接数)
        main.DataGridView1.CurrentCell = main.DataGridView1.Rows(row).Cells(0)
        Return id
    End Function

    Friend Function 读(sql As String, ParamArray values() As Object) As Object
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & 数据库)
            connection.Open()
            Using command As New Mono.Data.Sqlite.SqliteCommand(sql, connection)
                For Each value As Object In values
                    command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = value})
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' How many of this process's open files are the database.
    ''' </summary>
    Friend Function 打开的数据库() As Integer
        Return IO.Directory.GetFiles("/proc/self/fd").Count(Function(fd) Mono.Unix.UnixPath.TryReadLink(fd) = 数据库)
    End Function

    ''' <summary>
    ''' Serves the page on 127.0.0.1 and returns its address, which stands in the page for {self}.
    ''' </summary>
    Friend Function 服务页面(html As String) As String
        Dim port As Integer = New Random().Next(20000, 60000)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim serve As New Threading.Thread(
            Sub()
                Do
                    Dim context As HttpListenerContext = listener.GetContext()
                    Dim body As Byte() = Text.Encoding.UTF8.GetBytes(html.Replace("{self}", "http://127.0.0.1:" & port & "/"))
                    context.Response.OutputStream.Write(body, 0, body.Length)
                    context.Response.Close()
                Loop
            End Sub)
        serve.IsBackground = True
        serve.Start()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    ''' <summary>
    ''' Runs the action on this thread; each dialog that opens meanwhile is added to 弹窗, handed
    ''' to 处理 (outside the timer, so that its own message boxes are closed too) and closed.
    ''' </summary>
    Friend Function 关闭弹窗(action As Action, Optional 处理 As Action(Of Form) = Nothing) As List(Of Form)
        弹窗.Clear()
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    If f.Visible AndAlso f.Modal AndAlso Not TypeOf f Is Form1 AndAlso Not 弹窗.Contains(f) Then
                        弹窗.Add(f)
                        f.BeginInvoke(New MethodInvoker(
                            Sub()
                                If 处理 IsNot Nothing Then 处理(f)
                                f.Close()
                            End Sub))
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return 弹窗.ToList()
    End Function

    ''' <summary>
    ''' Pumps this thread's messages until the condition holds, for 20 seconds at most.
    ''' </summary>
    Friend Sub 等待(condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(20)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Calls a private handler or reads or sets a private field of a form.
    ''' </summary>
    Friend Function 调用(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    Friend Function 字段(target As Object, name As String) As FieldInfo
        Return target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function
End Module
