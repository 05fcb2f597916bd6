''' <summary>
''' Fills a ListBox from a text file, one item a line, through the FileOpen/LineInput file-number
''' calls. Errors are swallowed.
''' </summary>
Public Class listes
    Public Sub chargementListe(ByVal nom As String, ByVal liste As ListBox)
        Try
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                liste.Items.Add(LineInput(nFich))
            Loop
            ' Ferme le fichier
            FileClose(nFich)
        Catch
        End Try
    End Sub
End Class
