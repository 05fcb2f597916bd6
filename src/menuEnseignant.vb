Public Class menuEnseignant
    Inherits System.Windows.Forms.Form
End Class
