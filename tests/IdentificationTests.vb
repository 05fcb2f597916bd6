''' <summary>
''' These tests drive the password dialog, the teacher's menu and identification's class and user
''' picker, checking which windows are shown or disposed and which files are written. Each test
''' works in a DossierTest: handlers given to Quand act on a window as it opens, and Messages
''' collects the texts shown. Valider registers its handler before clicking, because the menu opens
''' during the click. The password tests read the stored value back from datap.bib through
''' textes.lire1.
''' </summary>
Public Class IdentificationTests
    ' Types the password in the dialog opened from identification and clicks its OK button; says
    ' whether the teacher's menu opened (it is closed at once).
    Private Function Valider(ByVal d As DossierTest, ByVal dialogue As Mot_de_passe, ByVal motDePasse As String) As Boolean
        ' Only the handler sets this, so False means the menu never opened during the click.
        Dim ouvert As Boolean = False
        d.Quand(Of menuEnseignant)(Sub(m)
                                       ouvert = True
                                       m.Close()
                                   End Sub)
        dialogue.Show()
        dialogue.TextBox1.Text = motDePasse
        Cliquer(dialogue.Button1)
        Return ouvert
    End Function

    <Fact>
    Public Sub PremiereUtilisationGardeLeMotDePasse()
        Using d As New DossierTest()
            Dim ident As New identification
            ident.Show()
            Dim dialogue As New Mot_de_passe(ident)
            ' No datap.bib is written beforehand, so the typed password is accepted and becomes
            ' the stored one.
            Assert.True(Valider(d, dialogue, "secret"))
            Assert.Equal("secret", New textes().lire1("datap.bib"))
        End Using
    End Sub

    <Fact>
    Public Sub MauvaisMotDePasseRefuse()
        Using d As New DossierTest()
            Call New textes().ecrirenouveau("datap.bib", "secret")
            Dim ident As New identification
            ident.Show()
            Dim dialogue As New Mot_de_passe(ident)
            ' Only the case differs from the stored "secret", and the password is still refused.
            Assert.False(Valider(d, dialogue, "Secret"))
            Assert.Equal({"mot de passe incorrect"}, d.Messages)
            ' A refusal leaves both windows open and datap.bib unchanged.
            Assert.True(dialogue.Visible)
            Assert.True(ident.Visible)
            Assert.Equal("secret", New textes().lire1("datap.bib"))
        End Using
    End Sub

    <Fact>
    Public Sub BonMotDePasseOuvreLeMenuPuisFermeIdentification()
        Using d As New DossierTest()
            Call New textes().ecrirenouveau("datap.bib", "secret")
            Dim ident As New identification
            ident.Show()
            Dim dialogue As New Mot_de_passe(ident)
            Assert.True(Valider(d, dialogue, "secret"))
            ' The dialog is already disposed after the click, but identification closes only once
            ' pending messages have run.
            Assert.True(dialogue.IsDisposed)
            ' fermer is queued on identification until its dialog has returned.
            Application.DoEvents()
            Assert.True(ident.IsDisposed)
        End Using
    End Sub

    ' Under Mono a modal window left undisposed is finalized later, and that ends the program.
    <Fact>
    Public Sub FenetresDuMenuEnseignantLibereesApresFermeture()
        Using d As New DossierTest()
            Dim m As New menuEnseignant
            m.Show()
            Dim fenetres As New List(Of Form)
            Dim fermer As Action(Of Form) = Sub(f)
                                                fenetres.Add(f)
                                                f.Close()
                                            End Sub
            ' impression is registered first because the Livres handler clicks Button22, which
            ' opens it. The windows caught are therefore five opened from the menu plus that print
            ' window.
            d.Quand(Of impression)(fermer)
            ' The print is posted: under Mono the helper's timer does not tick again while it runs.
            d.Quand(Of Livres)(Sub(f) f.BeginInvoke(New MethodInvoker(Sub()
                                                                          Cliquer(f.Button22)
                                                                          fermer(f)
                                                                      End Sub)))
            ' Each handler is set before its button is clicked, so the window is caught as the
            ' click opens it.
            Cliquer(m.Button1)
            d.Quand(Of Utilisateurs)(fermer)
            Cliquer(m.Button2)
            d.Quand(Of Classes)(fermer)
            Cliquer(m.Button3)
            d.Quand(Of sauvegarde)(fermer)
            Cliquer(m.Button4)
            d.Quand(Of BaseDB)(fermer)
            Cliquer(m.Button5)
            ' Six windows in all: impression, Livres, Utilisateurs, Classes, sauvegarde and
            ' BaseDB, and every one must be disposed after Close.
            Assert.Equal(6, fenetres.Count)
            Assert.All(fenetres, Sub(f) Assert.True(f.IsDisposed))
        End Using
    End Sub

    <Fact>
    Public Sub ClasseEtUtilisateurMontresPuisChoisis()
        Using d As New DossierTest()
            ' All four pictures exist before the classes and users are added, so every name given
            ' below points to a real file.
            CreerImage(Path.Combine("classes", "cp.png"))
            CreerImage(Path.Combine("classes", "ce1.png"))
            CreerImage(Path.Combine("utilisateurs", "lea.png"))
            CreerImage(Path.Combine("utilisateurs", "tom.png"))
            Dim base As New BaseDB
            base.Show()
            base.ajouterClasse("CP", "cp.png", New TextBox)
            base.ajouterClasse("CE1", "ce1.png", New TextBox)
            base.ajoutUtil("Martin", "Léa", "CP", 3, "lea.png", New TextBox)
            base.ajoutUtil("Durand", "Tom", "CE1", 3, "tom.png", New TextBox)
            Dim f As New identification
            f.Show()
            ' The two classes come first, so the count reads 2. Either label order is accepted,
            ' and the picture beside the CP label is the one clicked.
            Assert.Equal("2", f.TextBox1.Text)
            Dim noms As New List(Of String) From {f.Label9.Text, f.Label10.Text}
            Dim image As PictureBox = If(f.Label9.Text = "CP", f.PictureBox1, f.PictureBox2)
            Assert.Contains("CP", noms)
            Assert.Contains("CE1", noms)
            Cliquer(image)
            ' Clicking CP shows its only pupil, Léa; Tom is in CE1, so the count drops to 1.
            Assert.Equal("1", f.TextBox1.Text)
            Assert.Equal("Léa", f.Label9.Text)
            Assert.True(f.Button3.Visible)
            ' Picking Léa's picture closes identification and writes her image name to
            ' utilisateur.txt.
            Cliquer(f.PictureBox1)
            Assert.True(f.IsDisposed)
            Assert.Equal("lea.png", File.ReadAllText("utilisateur.txt"))
        End Using
    End Sub
End Class
