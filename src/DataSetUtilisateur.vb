''' <summary>
''' Le DataSet des utilisateurs : la table Utilisateurs, avec les colonnes du SELECT de BaseDB,
''' dans son ordre.
''' </summary>
Public Class DataSetUtilisateur
    Inherits DataSet

    Public Sub New()
        Dim table As DataTable = Me.Tables.Add("Utilisateurs")
        table.Columns.Add("01 IDUtilisateur", GetType(Integer))
        table.Columns.Add("02 Nom", GetType(String))
        table.Columns.Add("03 Prenom", GetType(String))
        table.Columns.Add("04 Classe", GetType(String))
        table.Columns.Add("05 NbrEmprun", GetType(Integer))
        table.Columns.Add("06 Image", GetType(String))
        table.Columns.Add("07 livre", GetType(String))
        table.Columns.Add("08 autorisation", GetType(Integer))
        table.Columns.Add("09", GetType(String))
        table.Columns.Add("10", GetType(String))
    End Sub
End Class
