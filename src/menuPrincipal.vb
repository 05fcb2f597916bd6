Public Class menuPrincipal
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal utilisateur As String)
    End Sub
End Class
