Imports Mono.Data.Sqlite

''' <summary>
''' Tests of the Livres window: each test opens it in a DossierTest, acts through its controls, and
''' checks biblio01.mdb directly through SQLite. It also checks the files in couvertures and livres,
''' listeMots.bib and sup.bib.
''' </summary>
Public Class LivresTests
    ' La fenêtre des livres, ouverte (son Load charge la base et les listes), les dates en français.
    Private Function Ouvrir() As Livres
        ' The expected dates use Now.ToString, whose "/" follows the current culture, so both the
        ' window and the test work under fr-FR.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Dim f As New Livres
        f.Show()
        Return f
    End Function

    ' Remplit la page d'ajout, choisit la couverture comme Button4, ajoute et confirme.
    Private Sub Ajouter(ByVal d As DossierTest, ByVal f As Livres, ByVal num As Integer, ByVal titre As String, ByVal couverture As String)
        f.TextBox1.Text = titre
        f.TextBox2.Text = "Hergé"
        f.ComboBox1.Text = "aventure"
        f.ComboBox2.Text = "bd"
        f.ComboBox3.Text = "mer"
        f.TextBox6.Text = "bleu"
        f.TextBox7.Text = "roman"
        f.NumericUpDown5.Value = num
        ' FixerChamp sets the private sFichier to the created image, as choosing a file would,
        ' while TextBox8 only holds the name.
        FixerChamp(f, "sFichier", CreerImage(couverture))
        f.TextBox8.Text = couverture
        f.PictureBox1.Image = Image.FromFile(couverture)
        d.Repondre(DialogResult.Yes)
        Cliquer(f.Button1)
    End Sub

    ' Jean Dupont (classe cp) emprunte le livre; il le rend aussitôt, autant de fois que rendus.
    Private Sub Emprunter(ByVal f As Livres, ByVal num As Integer, Optional ByVal rendus As Integer = 0)
        ' Champ reaches the window's private fields; base is typed Object, so its methods bind
        ' late.
        Dim base As Object = Champ(f, "Accesbase")
        ' Dupont is added only while no user exists, so repeated calls in one test reuse him.
        If Champ(f, "dataUtil").Tables("Utilisateurs").Rows.Count = 0 Then base.ajoutUtil("dupont", "jean", "cp", 3, "dupont.png", New TextBox)
        ' Each round is a loan followed by a return, so rendus = 2 leaves the book in, counted as
        ' borrowed twice.
        For i As Integer = 1 To rendus
            base.emprunter(num, "dupont.png")
            base.rendre(num, "dupont.png")
        Next
        If rendus = 0 Then base.emprunter(num, "dupont.png")
    End Sub

    ''' <summary>
    ''' This reads straight from the SQLite file, bypassing the window and the OleDb stub. COUNT(*)
    ''' comes back as a Long, hence 0L and 1L below.
    ''' </summary>
    Private Function Lire(ByVal sql As String, Optional ByVal fichier As String = "biblio01.mdb") As Object
        Using c As New SqliteConnection("Data Source=" & fichier)
            c.Open()
            Using commande As New SqliteCommand(sql, c)
                Return commande.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Le texte de imprime.temp quand la fenêtre d'impression s'ouvre par ce bouton.
    Private Function Imprimer(ByVal d As DossierTest, ByVal bouton As Button) As String
        Dim texte As String = Nothing
        ' The file is read while the print window is open; a later test shows that it is empty
        ' afterwards.
        d.Quand(Of impression)(Sub(i)
                                   texte = File.ReadAllText("imprime.temp")
                                   i.Close()
                               End Sub)
        Cliquer(bouton)
        Return texte
    End Function

    <Fact>
    Public Sub AjouterUnLivre()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            Assert.Equal("le livre a été ajouté avec succès !", d.Messages.Last())
            ' Titles are stored in lower case, so "Tintin" becomes "tintin".
            Assert.Equal("tintin", Lire("SELECT [02 Titre] FROM Livres WHERE [01 Numero] = 7"))
            ' The cover gets an index prefix, so couv.png, the first of its name, becomes
            ' 0couv.png. It is copied to couvertures, with a history file of that name plus .txt
            ' in livres.
            Assert.Equal("0couv.png", Lire("SELECT [10 Image] FROM Livres"))
            Assert.True(File.Exists(Path.Combine("couvertures", "0couv.png")))
            Assert.StartsWith("créé le " & Now.ToString("dd/MM/yyyy"), File.ReadAllText(Path.Combine("livres", "0couv.png.txt")))
            ' The three keywords from ComboBox1 to ComboBox3 go to listeMots.bib and are offered
            ' again in ComboBox7.
            Assert.Equal({"aventure", "bd", "mer"}, File.ReadAllLines("listeMots.bib"))
            Assert.Contains("mer", f.ComboBox7.Items.Cast(Of String)())
            Assert.Equal("", f.TextBox1.Text)
            ' Une autre couverture du même nom prend l'indice libre suivant.
            Ajouter(d, f, 8, "Tintin", "couv.png")
            Assert.Equal("1couv.png", Lire("SELECT [10 Image] FROM Livres WHERE [01 Numero] = 8"))
        End Using
    End Sub

    <Fact>
    Public Sub RefusDUnNumeroPrisEtDUnChampVide()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            ' Number 7 is already taken, so Milou is refused although every field is filled.
            Ajouter(d, f, 7, "Milou", "autre.png")
            Assert.Equal("Le numéro du livre est déjà utilisé", d.Messages.Last())
            ' Emptying only the author, with a free number, tests the empty-field rule on its own.
            f.TextBox2.Text = ""
            f.NumericUpDown5.Value = 8
            Cliquer(f.Button1)
            Assert.Equal("remplissez tous les champs", d.Messages.Last())
            ' Un nom de couverture tapé sans image choisie: le livre n'est pas ajouté, et on le dit.
            f.TextBox2.Text = "Hergé"
            FixerChamp(f, "sFichier", Nothing)
            f.TextBox8.Text = "tapee.png"
            d.Repondre(DialogResult.Yes)
            Cliquer(f.Button1)
            Assert.Equal("le livre n'a pas été ajouté", d.Messages.Last())
            Assert.Equal(1L, Lire("SELECT COUNT(*) FROM Livres"))
        End Using
    End Sub

    <Fact>
    Public Sub SupprimerUnLivre()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            f.NumericUpDown1.Value = 7
            ' Button5 shows the book chosen in NumericUpDown1; its date text ends with a space.
            Cliquer(f.Button5)
            Assert.Equal("tintin", f.TextBox11.Text)
            Assert.Equal(Now.ToString("dd/MM/yyyy "), f.TextBox13.Text)
            d.Repondre(DialogResult.Yes)
            ' After a Yes, Button6 deletes the book, removes its history file and appends the
            ' cover name to sup.bib.
            Cliquer(f.Button6)
            Assert.Equal("le livre a été définitivement supprimé", d.Messages.Last())
            Assert.Equal(0L, Lire("SELECT COUNT(*) FROM Livres"))
            Assert.False(File.Exists(Path.Combine("livres", "0couv.png.txt")))
            Assert.Equal({"0couv.png"}, File.ReadAllLines("sup.bib"))
            ' Deux livres de même couverture: le second se supprime sans son fichier d'historique.
            Ajouter(d, f, 7, "Tintin", "couv.png")
            Champ(f, "Accesbase").ajouterLivre("milou", "herge", "a", "b", "c", "1couv.png", "bleu", "roman", New TextBox, 8)
            For Each numero As Integer In {7, 8}
                f.NumericUpDown1.Value = numero
                ' Each deletion needs its own Yes, queued just before its click.
                d.Repondre(DialogResult.Yes)
                Cliquer(f.Button6)
            Next
            Assert.Equal(0L, Lire("SELECT COUNT(*) FROM Livres"))
        End Using
    End Sub

    <Fact>
    Public Sub DetailsDUnLivreSorti()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            Emprunter(f, 7)
            ' Setting NumericUpDown2 alone fills the details page, with no button clicked.
            f.NumericUpDown2.Value = 7
            Assert.Equal("tintin", f.TextBox17.Text)
            ' The borrower is shown first name then last name, both in lower case.
            Assert.Equal("jean dupont", f.TextBox24.Text)
            Assert.NotNull(f.PictureBox3.Image)
            Assert.Equal("absent", f.TextBox26.Text)
            Assert.Equal(Now.ToString("dd/MM/yyyy"), f.TextBox29.Text)
            Assert.Equal("", f.TextBox30.Text)
            ' Un livre jamais emprunté, montré après: pas d'emprunteur.
            Ajouter(d, f, 8, "Milou", "milou.png")
            f.NumericUpDown2.Value = 8
            Assert.Equal("milou", f.TextBox17.Text)
            ' Showing a book with no borrower empties the box left filled by book 7.
            Assert.Equal("", f.TextBox24.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ModifierAvecUneNouvelleCouverture()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            f.NumericUpDown3.Value = 7
            Assert.NotNull(f.PictureBox4.Image)
            f.TextBox44.Text = "Tintin au Tibet"
            f.ComboBox7.Text = "montagne"
            FixerChamp(f, "sFichier", CreerImage("neuve.png"))
            f.TextBox32.Text = "neuve.png"
            ' Button16 saves the title in lower case and stores the new cover as 0neuve.png with
            ' its history file. It also appends the old name 0couv.png to sup.bib and adds
            ' montagne to listeMots.bib.
            Cliquer(f.Button16)
            Assert.Equal("le livre a été modifié", d.Messages.Last())
            Assert.Equal("tintin au tibet", Lire("SELECT [02 Titre] FROM Livres"))
            Assert.Equal("0neuve.png", Lire("SELECT [10 Image] FROM Livres"))
            Assert.True(File.Exists(Path.Combine("couvertures", "0neuve.png")))
            Assert.True(File.Exists(Path.Combine("livres", "0neuve.png.txt")))
            Assert.Equal({"0couv.png"}, File.ReadAllLines("sup.bib"))
            Assert.Contains("montagne", File.ReadAllLines("listeMots.bib"))
            f.NumericUpDown3.Value = 7
            Assert.NotNull(f.PictureBox4.Image)
            ' Un nom tapé sans image choisie: le livre garde sa couverture, et on le dit.
            FixerChamp(f, "sFichier", Nothing)
            f.TextBox32.Text = "tapee.png"
            Cliquer(f.Button16)
            Assert.Equal("le livre n'a pas été modifié", d.Messages.Last())
            ' The refused change keeps both the cover and sup.bib as they were.
            Assert.Equal("0neuve.png", Lire("SELECT [10 Image] FROM Livres"))
            Assert.Equal({"0couv.png"}, File.ReadAllLines("sup.bib"))
        End Using
    End Sub

    <Fact>
    Public Sub HistoriqueDUnLivre()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            ' One loan and one return give three history lines: creation, loan, return.
            Emprunter(f, 7, 1)
            f.NumericUpDown4.Value = 7
            Assert.NotNull(f.PictureBox5.Image)
            Assert.Equal(3, f.ListBox1.Items.Count)
            Assert.StartsWith("créé le ", f.ListBox1.Items(0))
            Assert.StartsWith("7 tintin emprunté par jean dupont le ", f.ListBox1.Items(1))
            ' The return line names the borrower last name first, unlike the loan line.
            Assert.StartsWith("7 tintin rendu par dupont jean le ", f.ListBox1.Items(2))
        End Using
    End Sub

    <Fact>
    Public Sub LesTroisLivresLesPlusEmpruntes()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 1, "Un", "a.png")
            Ajouter(d, f, 2, "Deux", "b.png")
            Ajouter(d, f, 3, "Trois", "c.png")
            ' Book 2 is borrowed three times, book 1 twice and book 3 once, so Button24 ranks them
            ' 2, 1, 3 in Label48 to Label50.
            Emprunter(f, 1, 2)
            Emprunter(f, 2, 3)
            Emprunter(f, 3, 1)
            Cliquer(f.Button24)
            Assert.Equal("2-deux- Emprunté 3 fois", f.Label48.Text)
            Assert.Equal("1-un- Emprunté 2 fois", f.Label49.Text)
            Assert.Equal("3-trois- Emprunté 1 fois", f.Label50.Text)
            Ajouter(d, f, 4, "Quatre", "d.png")
            ' A fourth book that was never borrowed leaves the top label unchanged.
            Assert.Equal("2-deux- Emprunté 3 fois", f.Label48.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ImprimerLesLivresARendre()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            Emprunter(f, 7)
            ' Book 7 is out to dupont of class cp, so the list shows CP in upper case, then the
            ' name, the title and the number.
            Dim texte As String = Imprimer(d, f.Button23)
            Assert.Contains("LISTE DES LIVRES A RENDRE PAR CLASSE", texte)
            Assert.Matches("CP\s+dupont +tintin +\tNuméro:   7", texte)
            Assert.Equal("", File.ReadAllText("imprime.temp"))
        End Using
    End Sub

    <Fact>
    Public Sub ImprimerLaListeDesMotsCles()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            ' The list of books to return is printed first, so the keyword list must replace the
            ' text in imprime.temp rather than add to it.
            Imprimer(d, f.Button23)
            Dim texte As String = Imprimer(d, f.Button22)
            Assert.Equal("LISTE DES MOTS-CLES" & vbCrLf & vbCrLf & "aventure" & vbCrLf & "bd" & vbCrLf & "mer" & vbCrLf, texte)
        End Using
    End Sub

    <Fact>
    Public Sub EffacerLaBaseApresDeuxConfirmations()
        Using d As New DossierTest()
            Dim f As Livres = Ouvrir()
            Ajouter(d, f, 7, "Tintin", "couv.png")
            Emprunter(f, 7)
            ' Un second livre de même couverture, dont l'historique est déjà effacé avec le premier.
            Champ(f, "Accesbase").ajouterLivre("milou", "herge", "a", "b", "c", "0couv.png", "bleu", "roman", New TextBox, 8)
            ' OK answers the first confirmation and Cancel the second, so nothing is saved or
            ' erased.
            d.Repondre(DialogResult.OK, DialogResult.Cancel)
            Cliquer(f.Button21)
            Assert.Equal("l'effacement a été annulé", d.Messages.Last())
            Assert.False(File.Exists("biblio01_sav.mdb"))
            ' Ticking CheckBox1 must make the window 736 high.
            f.CheckBox1.Checked = True
            Assert.Equal(736, f.Height)
            ' With both answers OK, the two books are copied to biblio01_sav.mdb before Livres and
            ' Utilisateurs are emptied.
            d.Repondre(DialogResult.OK, DialogResult.OK)
            Cliquer(f.Button21)
            Assert.Equal(2L, Lire("SELECT COUNT(*) FROM Livres", "biblio01_sav.mdb"))
            Assert.Equal(0L, Lire("SELECT COUNT(*) FROM Livres"))
            Assert.Equal(0L, Lire("SELECT COUNT(*) FROM Utilisateurs"))
        End Using
    End Sub
End Class
