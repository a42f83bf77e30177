' Stand-in for Sunisoft.IrisSkin, a closed commercial skin library that no registry serves:
' it keeps the skin that it is given and draws nothing.
Namespace Global.Sunisoft.IrisSkin
    Public Class SkinEngine
        Inherits System.ComponentModel.Component

        Public Property SerialNumber As String
        Public Property SkinFile As String

        Public Sub New(ByVal owner As System.ComponentModel.Component)
        End Sub
    End Class
End Namespace
