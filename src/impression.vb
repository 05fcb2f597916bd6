Public Class impression
    Inherits System.Windows.Forms.Form
End Class
