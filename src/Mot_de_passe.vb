Public Class Mot_de_passe
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal fenetre As identification)
    End Sub
End Class
