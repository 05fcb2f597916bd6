''' <summary>
''' BaseDB on a fresh biblio01.mdb: the window's grids (job 8), its queries (job 9), and what its
''' writes leave in the database, read back by a new BaseDB.
''' </summary>
Public Class BaseDBTests

    ' A BaseDB shown, so that its Load fills the DataSets from biblio01.mdb.
    Private Function Ouvrir() As BaseDB
        ' Each call makes a new BaseDB. Tests that reassign b to Ouvrir() drop the DataSets in
        ' memory and see only what earlier windows wrote to biblio01.mdb.
        Dim b As New BaseDB
        b.Show()
        Return b
    End Function

    <Fact>
    Public Sub AjoutsRelusEtMontresDansLesGrilles()
        Using d As New DossierTest()
            Dim b As BaseDB = Ouvrir()
            ' The last argument, 1, is the book number that LivresExiste and afficheImage look up
            ' later.
            b.ajouterLivre("Le Petit Prince", "Saint-Exupéry", "conte", "étoile", "renard", "prince.png", "bleu", "roman", New TextBox, 1)
            b.ajoutUtil("Martin", "Léa", "CP", 2, "lea.png", New TextBox)
            b.ajouterClasse("CP", "cp.png", New TextBox)

            ' Reopening checks that the three adds reached the file. The grids must be bound to
            ' the very tables of the new DataSets, and book 2, never added, gives False and
            ' Nothing.
            b = Ouvrir()
            Assert.Same(b.DataSetLivres1.Tables("Livres"), b.DataGrid1.DataSource)
            Assert.Same(b.DataSetUtilisateur1.Tables("Utilisateurs"), b.DataGrid2.DataSource)
            Assert.Equal(1, b.DataSetLivres1.Tables("Livres").Rows.Count)
            Assert.Equal("Saint-Exupéry", b.DataSetLivres1.Tables("Livres").Rows(0)(2))
            Assert.Equal("cp.png", b.DatasetClasses1.Tables("Classes").Rows(0)(0))
            Assert.True(b.LivresExiste(1))
            Assert.False(b.LivresExiste(2))
            Assert.Equal("prince.png", b.afficheImage(1))
            Assert.Null(b.afficheImage(2))
            Assert.True(b.VerifClasseUtil("CP"))
            Assert.False(b.VerifClasseUtil("CE1"))
            ' The cover opens under Mono too, and the boxes after it are filled.
            CreerImage(Path.Combine("couvertures", "prince.png"))
            Dim couverture As New PictureBox
            Dim titre As New TextBox
            ' The cover is created just before this call, so the PictureBox can only be filled by
            ' loading that file from couvertures.
            b.chercheLivresup(1, titre, New TextBox, New TextBox, New TextBox, New TextBox, New TextBox, couverture)
            Assert.NotNull(couverture.Image)
            Assert.Equal("Le Petit Prince", titre.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EmpruntsEtRetoursEcritsDansLaBase()
        Using d As New DossierTest()
            Dim b As BaseDB = Ouvrir()
            b.ajouterLivre("Le Petit Prince", "Saint-Exupéry", "conte", "étoile", "renard", "prince.png", "bleu", "roman", New TextBox, 1)
            ' The fourth argument is the limit; with 1, the autorisationLivre check in each round
            ' turns on a single loan.
            b.ajoutUtil("Martin", "Léa", "CP", 1, "lea.png", New TextBox)
            Assert.True(b.LivresEnStock(1))
            Assert.False(b.LivresAbsent(1))
            ' Twice: first on the rows just added, then on rows read back from the database.
            For tour As Integer = 1 To 2
                b.emprunter(1, "lea.png")
                ' emprunter leaves the rows Modified, so Update sends an UPDATE. If it touched no
                ' record, the stub would throw DBConcurrencyException; the second round therefore
                ' shows that rows read back from the file are found.
                b.LivresAdapter.Update(b.DataSetLivres1, "Livres")
                b.UtilisateursAdapter.Update(b.DataSetUtilisateur1, "Utilisateurs")
                b = Ouvrir()
                Assert.True(b.LivresAbsent(1))
                Assert.False(b.LivresEnStock(1))
                ' Column 7 of Livres and column 4 of Utilisateurs read 1, then 2, so rendre does
                ' not reset them between rounds.
                Assert.Equal(tour, b.DataSetLivres1.Tables("Livres").Rows(0)(7))
                Assert.Equal(tour, b.DataSetUtilisateur1.Tables("Utilisateurs").Rows(0)(4))
                ' A limit of 1 with one book out: no more.
                Assert.False(b.autorisationLivre("lea.png"))
                ' Only Livres is saved after rendre, and the next Ouvrir shows that this is enough
                ' to put the book back in stock and lift the limit.
                b.rendre(1, "lea.png")
                b.LivresAdapter.Update(b.DataSetLivres1, "Livres")
                b = Ouvrir()
                Assert.True(b.LivresEnStock(1))
                Assert.True(b.autorisationLivre("lea.png"))
            Next
            Assert.StartsWith("le livre a été emprunté par Léa Martin", d.Messages(0))
            Assert.Equal("le livre a été rendu", d.Messages(1))

            ' Deletion is checked on a fresh window, so supprimeLivre has to write to the file
            ' itself.
            b.supprimeLivre(1)
            Assert.False(Ouvrir().LivresExiste(1))
        End Using
    End Sub

    <Fact>
    Public Sub UnLivreSortiNePeutEtreEmprunte()
        Using d As New DossierTest()
            Dim b As BaseDB = Ouvrir()
            b.ajouterLivre("Le Petit Prince", "Saint-Exupéry", "conte", "étoile", "renard", "prince.png", "bleu", "roman", New TextBox, 1)
            b.emprunter(1, "lea.png")
            ' The first loan gave message 0; tom's attempt on the same book is refused and gives
            ' message 1.
            b.emprunter(1, "tom.png")
            Assert.StartsWith("le livre n'a pas pu être emprunté", d.Messages(1))
            ' The refusal disposes the window, yet column 8 still names lea.png, so the failed
            ' loan leaves the row as it was.
            Assert.True(b.IsDisposed)
            Assert.Equal("lea.png", b.DataSetLivres1.Tables("Livres").Rows(0)(8))
        End Using
    End Sub

    <Fact>
    Public Sub UnNumeroLibereEstRepris()
        Using d As New DossierTest()
            Dim b As BaseDB = Ouvrir()
            Dim boite As New TextBox
            ' The three users take numbers 1 to 3, and the shared box ends on the last one, 3.
            For Each nom As String In New String() {"Martin", "Petit", "Durand"}
                b.ajoutUtil(nom, "Léa", "CP", 2, nom & ".png", boite)
            Next
            Assert.Equal("3", boite.Text)
            b.SupprimeUtil(2)

            b = Ouvrir()
            Assert.False(b.numLigneExiste(2))
            Assert.True(b.numLigneExiste(3))
            ' Number 2 was freed below the highest, 3, so the new user takes 2 rather than 4.
            b.ajoutUtil("Leroy", "Tom", "CE1", 2, "tom.png", boite)
            Assert.Equal("2", boite.Text)
            Assert.True(Ouvrir().numLigneExiste(2))
        End Using
    End Sub
End Class
