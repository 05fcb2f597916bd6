''' <summary>
''' Le DataSet des classes : la table Classes (le nom de son image, puis son nom).
''' </summary>
Public Class DatasetClasses
    Inherits DataSet

    Public Sub New()
        Dim table As DataTable = Me.Tables.Add("Classes")
        table.Columns.Add("Image", GetType(String))
        table.Columns.Add("Nom", GetType(String))
    End Sub
End Class
