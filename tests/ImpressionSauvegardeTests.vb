''' <summary>
''' These tests check the print and backup windows against the files they read and write in a
''' DossierTest folder. The same impression instance is shown twice with different imprime.temp
''' contents, so its text must come from the file at each showing. sauvegarde copies the database,
''' the .bib files and four folders with their subfolders into the typed folder, replacing files
''' already there. A missing source folder gives an incomplete-backup message, and a missing target
''' gets nothing.
''' </summary>
Public Class ImpressionSauvegardeTests
    <Fact>
    Public Sub ImpressionRelitLeFichierAChaqueAffichage()
        Using d As New DossierTest()
            Dim imprimer As New impression
            Dim vus As New List(Of String)
            ' The second content has two lines and a tab, so the joined lines must read CM1|Paul,
            ' a tab, then Numéro: 3, with the tab kept.
            For Each contenu As String In {"LISTE DES MOTS-CLES", "CM1" & vbCrLf & "Paul" & vbTab & "Numéro: 3"}
                File.WriteAllText("imprime.temp", contenu & vbCrLf)
                d.Quand(Of impression)(Sub(f)
                                           vus.Add(String.Join("|", f.TextBox1.Lines))
                                           ' Button2 has to end the dialog, or ShowDialog would
                                           ' not return and the loop would stall.
                                           Cliquer(f.Button2)
                                       End Sub)
                imprimer.ShowDialog()
            Next
            Assert.Equal({"LISTE DES MOTS-CLES", "CM1|Paul" & vbTab & "Numéro: 3"}, vus)
        End Using
    End Sub

    <Fact>
    Public Sub SauvegardeCopieFichiersEtDossiers()
        Using d As New DossierTest()
            Dim cible As String = Path.Combine(d.Chemin, "cible")
            Directory.CreateDirectory(cible)
            For Each dossier As String In {"classes", "couvertures", "livres", "utilisateurs"}
                ' A subfolder in each of the four folders checks that the copy goes down the tree,
                ' as the recursive CopyFolder does.
                Directory.CreateDirectory(Path.Combine(dossier, "sous"))
                File.WriteAllText(Path.Combine(dossier, dossier & ".txt"), dossier)
                File.WriteAllText(Path.Combine(dossier, "sous", "a.txt"), "a")
            Next
            ' sup.bib already sits in the target with other bytes, so the byte comparison below
            ' proves it is overwritten.
            File.WriteAllText(Path.Combine(cible, "sup.bib"), "ancien")
            ' Une copie plus ancienne dont la source manque reste là.
            File.WriteAllText(Path.Combine(cible, "biblio01_sav.mdb"), "ancien")
            Dim f As New sauvegarde
            f.Show()
            f.TextBox1.Text = cible
            Cliquer(f.Button1)
            Assert.Equal({"Sauvegarde effectuée"}, d.Messages)
            Assert.True(f.IsDisposed)
            For Each nom As String In {"biblio01.mdb", "datap.bib", "format.bib", "listeMots.bib", "sup.bib", "supclasses.bib", "suputil.bib"}
                Assert.Equal(File.ReadAllBytes(nom), File.ReadAllBytes(Path.Combine(cible, nom)))
            Next
            For Each dossier As String In {"classes", "couvertures", "livres", "utilisateurs"}
                Assert.Equal(dossier, File.ReadAllText(Path.Combine(cible, dossier, dossier & ".txt")))
                Assert.Equal("a", File.ReadAllText(Path.Combine(cible, dossier, "sous", "a.txt")))
            Next
            Assert.Equal("ancien", File.ReadAllText(Path.Combine(cible, "biblio01_sav.mdb")))
        End Using
    End Sub

    <Fact>
    Public Sub SauvegardeIncompleteSignalee()
        Using d As New DossierTest()
            Dim cible As String = Path.Combine(d.Chemin, "cible")
            Directory.CreateDirectory(cible)
            ' With livres removed, the copy cannot be whole.
            Directory.Delete("livres", True)
            Dim f As New sauvegarde
            f.Show()
            f.TextBox1.Text = cible
            Cliquer(f.Button1)
            Assert.Equal({"La sauvegarde est incomplète"}, d.Messages)
            ' biblio01.mdb still reaches the target, so the missing folder does not stop the whole
            ' backup.
            Assert.True(File.Exists(Path.Combine(cible, "biblio01.mdb")))
        End Using
    End Sub

    <Fact>
    Public Sub SauvegardeVersDossierAbsentNeCopieRien()
        Using d As New DossierTest()
            Dim f As New sauvegarde
            f.Show()
            f.TextBox1.Text = Path.Combine(d.Chemin, "absent")
            Cliquer(f.Button1)
            ' No message is shown, the window stays open, and the folder is not created: an absent
            ' target is not made.
            Assert.Empty(d.Messages)
            Assert.True(f.Visible)
            Assert.False(Directory.Exists(Path.Combine(d.Chemin, "absent")))
        End Using
    End Sub
End Class
