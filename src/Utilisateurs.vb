Public Class Utilisateurs
    Inherits System.Windows.Forms.Form
End Class
