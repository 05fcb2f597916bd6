Imports System.Globalization
Imports System.Threading

Public Class MenuPrincipalTests
    ' Three books and a reader allowed two books, put in through BaseDB's own calls, then the
    ' reader's menu shown (its Load fills its tables).
    Private Function Preparer() As menuPrincipal
        ' The books, the reader and the cover files are all written through BaseDB, so the window
        ' created afterwards reads them from the database during its Load.
        Dim b As New BaseDB
        b.Show()
        For Each nom As String In {"11a.png", "12a.png", "13a.png"}
            ' Each cover must exist in couvertures/ under the file name that its book is given
            ' below.
            CreerImage(Path.Combine("couvertures", nom))
        Next
        ' The last argument is the book number (11, 12, 13) that the tests type into the number
        ' fields.
        b.ajouterLivre("le petit prince", "saint exupery", "conte", "etoile", "renard", "11a.png", "bleu", "roman", New TextBox, 11)
        b.ajouterLivre("les fables", "la fontaine", "animaux", "renard", "corbeau", "12a.png", "vert", "poesie", New TextBox, 12)
        b.ajouterLivre("croc blanc", "london", "loup", "neige", "aventure", "13a.png", "blanc", "roman", New TextBox, 13)
        ' Paul may hold 2 books, and he is identified by his picture name, which is also what the
        ' window at the next line is given.
        b.ajoutUtil("durand", "paul", "cm1", 2, "paul.png", New TextBox)
        Dim f As New menuPrincipal("paul.png")
        f.Show()
        Return f
    End Function

    Private Function Livre(ByVal numero As Integer) As DataRow
        Dim b As New BaseDB
        b.LivresAdapter.Fill(b.DataSetLivres1, "Livres")
        ' The column name starts with a digit and contains a space, so it needs brackets in the
        ' filter; (0) throws when no book has that number.
        Return b.DataSetLivres1.Tables("Livres").Select("[01 Numero] = " & numero)(0)
    End Function

    Private Sub Emprunter(ByVal f As menuPrincipal, ByVal numero As Integer)
        f.NumericUpDown1.Value = numero
        Cliquer(f.Button2)
    End Sub

    <Fact>
    Public Sub EmprunterDeuxPuisLaLimite()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' The form runs under fr-FR for this test, and the Finally puts the thread's culture back
        ' so that later tests are untouched.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            Using d As New DossierTest()
                Dim f As menuPrincipal = Preparer()
                f.NumericUpDown1.Value = 11
                ' Looking up book 11 shows its cover before anything is borrowed.
                Cliquer(f.Button1)
                Assert.NotNull(f.PictureBox1.Image)
                Emprunter(f, 11)
                Emprunter(f, 12)
                Emprunter(f, 13)
                ' With an allowance of 2, books 11 and 12 are lent and book 13 is refused, giving
                ' three messages.
                Assert.Equal(3, d.Messages.Count)
                Assert.Equal("le livre a été emprunté par paul durand", d.Messages(0))
                Assert.Equal("le livre a été emprunté par paul durand", d.Messages(1))
                Assert.Contains("autant de livres", d.Messages(2))
                ' The loans are in the database, not only in the window's DataSets.
                Assert.False(CBool(Livre(11)("11 Present")))
                Assert.Equal("paul.png", Livre(12)("09 DernierUtil"))
                Assert.True(CBool(Livre(13)("11 Present")))
                Dim b As New BaseDB
                b.UtilisateursAdapter.Fill(b.DataSetUtilisateur1, "Utilisateurs")
                ' Paul is the only user, so Rows(0) is his row; his count is 2, not 3.
                Assert.Equal(2, CInt(b.DataSetUtilisateur1.Tables("Utilisateurs").Rows(0)("05 NbrEmprun")))
                ' The history file is named after the cover, with .txt added.
                Assert.Contains("emprunté par paul durand", File.ReadAllText(Path.Combine("livres", "11a.png.txt")))
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub RendrePuisRendreEncore()
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("fr-FR")
        Try
            Using d As New DossierTest()
                Dim f As menuPrincipal = Preparer()
                Emprunter(f, 11)
                f.NumericUpDown2.Value = 11
                Cliquer(f.Button3)
                Assert.NotNull(f.PictureBox2.Image)
                ' Message 0 is the loan; the first return is message 1, and the second return of a
                ' book that is now present is refused as message 2.
                Cliquer(f.Button4)
                Cliquer(f.Button4)
                Assert.Equal("le livre a été rendu", d.Messages(1))
                Assert.Equal("le livre est déja dans la bibliothèque, ou il n'existe pas!", d.Messages(2))
                ' The return is in the database too.
                Assert.True(CBool(Livre(11)("11 Present")))
                Assert.False(IsDBNull(Livre(11)("rendu le")))
                ' The history writes the surname first here, unlike the loan message.
                Assert.Contains("rendu par durand paul", File.ReadAllText(Path.Combine("livres", "11a.png.txt")))
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub Chercher()
        Using d As New DossierTest()
            Dim f As menuPrincipal = Preparer()
            ' By keyword: "renard" is the 3rd keyword of book 11 and the 2nd of book 12.
            f.ComboBox1.Text = "Renard"
            Cliquer(f.Button5)
            ' Each entry is the number, the title and the author, followed by the 8th and then the
            ' 7th ajouterLivre arguments.
            Assert.Equal({"11-le petit prince-saint exupery-roman-bleu", "12-les fables-la fontaine-poesie-vert"}, f.ListBox1.Items.Cast(Of String)().ToArray())
            f.ListBox1.SelectedIndex = 1
            ' Clicking the selected entry shows that book's cover in PictureBox3.
            Cliquer(f.ListBox1)
            Assert.NotNull(f.PictureBox3.Image)
            Cliquer(f.Button6)
            ' Title and author together find either book.
            f.TextBox1.Text = "Le Petit Prince"
            f.TextBox2.Text = "la fontaine"
            Cliquer(f.Button5)
            Assert.Equal(2, f.ListBox1.Items.Count)
            ' The form's private list holds one entry per result, so its count matches the list.
            Assert.Equal(2, CType(Champ(f, "tableauImage"), ArrayList).Count)
            Assert.Empty(d.Messages)
        End Using
    End Sub
End Class
