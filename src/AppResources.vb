''' <summary>
''' The program's own resources, read from AppResources.resx.
''' </summary>
Friend Module AppResources
    Friend ReadOnly ResourceManager As New System.Resources.ResourceManager("网站黑连接监控器.AppResources", GetType(AppResources).Assembly)
End Module
