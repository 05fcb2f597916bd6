Public Class listes
    Public Sub chargementListe(ByVal nom As String, ByVal liste As ListBox)
    End Sub
End Class
