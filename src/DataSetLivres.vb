''' <summary>
''' Le DataSet des livres : la table Livres, avec les colonnes du SELECT de BaseDB, dans son ordre.
''' </summary>
Public Class DataSetLivres
    Inherits DataSet

    ''' <summary>
    ''' Other code reads these columns by position, such as row(0) for the number and row(9) for the
    ''' cover name, so their order must stay as it is.
    ''' </summary>
    Public Sub New()
        Dim table As DataTable = Me.Tables.Add("Livres")
        table.Columns.Add("01 Numero", GetType(Integer))
        table.Columns.Add("02 Titre", GetType(String))
        table.Columns.Add("03 Auteur", GetType(String))
        table.Columns.Add("04 Mot clef 1", GetType(String))
        table.Columns.Add("05 Mot clef 2", GetType(String))
        table.Columns.Add("06 Mot clef 3", GetType(String))
        ' chargementParam applies Remove(11, 8) to this column's text, so that text must be at
        ' least 19 characters long.
        table.Columns.Add("07 DateEntree", GetType(DateTime))
        table.Columns.Add("08 NombreFois", GetType(Integer))
        table.Columns.Add("09 DernierUtil", GetType(String))
        table.Columns.Add("10 Image", GetType(String))
        table.Columns.Add("11 Present", GetType(Boolean))
        table.Columns.Add("12 couleur", GetType(String))
        table.Columns.Add("13 Genre", GetType(String))
        ' chargementParam shows the first 10 characters of this column as the date, and an empty
        ' box when the value is null.
        table.Columns.Add("pris le", GetType(DateTime))
        table.Columns.Add("rendu le", GetType(DateTime))
    End Sub
End Class
