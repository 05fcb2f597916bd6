Public Class Classes
    Inherits System.Windows.Forms.Form
End Class
