''' <summary>
''' Tests the Classes and Utilisateurs windows, each against a fresh database in its own DossierTest
''' folder. Setup goes either through BaseDB's own add calls (Preparer) or by filling the add page
''' as a user would (Remplir). A button is then clicked with Cliquer, and the results are checked
''' three ways: by reading the tables back through a new BaseDB, by the files in classes/ and
''' utilisateurs/, and by the message boxes DossierTest answered. Deletions are checked by the
''' picture names written to suputil.bib and supclasses.bib; a deleted user's picture stays on disk
''' until supimages runs.
''' </summary>
Public Class UtilisateursClassesTests

    ' The users and classes as the database holds them, read by a fresh BaseDB.
    Private Function Base() As BaseDB
        Dim b As New BaseDB
        b.UtilisateursAdapter.Fill(b.DataSetUtilisateur1, "Utilisateurs")
        b.ClassesAdapter.Fill(b.DatasetClasses1, "Classes")
        Return b
    End Function

    Private Function Lignes(ByVal table As String) As DataRow()
        Dim b As BaseDB = Base()
        ' DataTableCollection returns Nothing for a table it lacks, so the name is looked up in
        ' the classes DataSet first and otherwise in the users DataSet.
        Return If(b.DatasetClasses1.Tables(table), b.DataSetUtilisateur1.Tables(table)).Rows.Cast(Of DataRow).ToArray()
    End Function

    ' Classes CP and CE1 and, when eleve is given, user 1 in CP with that picture name.
    Private Sub Preparer(ByVal eleve As String)
        Dim b As BaseDB = Base()
        b.ajouterClasse("CP", "cp.png", New TextBox)
        b.ajouterClasse("CE1", "ce1.png", New TextBox)
        ' VB compares a string with Nothing as with "", so both Nothing and an empty name leave
        ' the database without a user.
        If eleve <> Nothing Then b.ajoutUtil("Martin", "Léa", "CP", 3, eleve, New TextBox)
    End Sub

    ' The add page of Utilisateurs filled in, the picture chosen as the dialog would.
    Private Function Remplir(ByVal nom As String) As Utilisateurs
        Dim f As New Utilisateurs
        f.Show()
        f.TextBox1.Text = nom
        f.TextBox2.Text = "Léa"
        ' The form's load must already have filled this list from the Classes table, so Preparer
        ' has to run before Remplir; otherwise no item is selected.
        f.ComboBox1.SelectedItem = "CP"
        f.NumericUpDown1.Value = 3
        ' A full path to a new eleve.png in the folder root; the add is expected to copy it into
        ' utilisateurs/.
        FixerChamp(f, "sFichier", CreerImage("eleve.png"))
        Return f
    End Function

    <Fact>
    Public Sub ClasseAjouteeAvecSonImage()
        Using d As New DossierTest()
            Dim f As New Classes
            f.Show()
            f.TextBox1.Text = "CP"
            FixerChamp(f, "sFichier", CreerImage("cp.png"))
            Cliquer(f.Button2)
            Assert.True(File.Exists(Path.Combine("classes", "cp.png")))
            ' Column 1 holds the class name and column 0 its picture, so the single row reads
            ' "CP|cp.png".
            Assert.Equal("CP|cp.png", String.Join("|", Lignes("Classes").Select(Function(r) r(1) & "|" & r(0))))
            Assert.Equal({"CP"}, f.ComboBox1.Items.Cast(Of String))
        End Using
    End Sub

    <Fact>
    Public Sub UtilisateurAjouteAvecSonImage()
        Using d As New DossierTest()
            Preparer(Nothing)
            Dim f As Utilisateurs = Remplir("Martin")
            Assert.Equal({"CP", "CE1"}, f.ComboBox1.Items.Cast(Of String))
            Cliquer(f.Button2)
            ' The first user added gets number 1, shown back in TextBox3.
            Assert.Equal("1", f.TextBox3.Text)
            Assert.True(File.Exists(Path.Combine("utilisateurs", "eleve.png")))
            Dim r As DataRow = Lignes("Utilisateurs").Single()
            ' Columns 0, 1, 2, 3, 5 and 7 hold the number, the two names, the class, the picture
            ' and the allowance of 3 given by Remplir.
            Assert.Equal("1|Martin|Léa|CP|eleve.png|3", String.Join("|", r(0), r(1), r(2), r(3), r(5), r(7)))
        End Using
    End Sub

    <Fact>
    Public Sub ChampVideRefuse()
        Using d As New DossierTest()
            Preparer(Nothing)
            ' An empty name is refused before any copy: one message, no row, and no picture in
            ' utilisateurs/.
            Cliquer(Remplir("").Button2)
            Assert.Equal("remplissez tous les champs", d.Messages.Single())
            Assert.Empty(Lignes("Utilisateurs"))
            Assert.False(File.Exists(Path.Combine("utilisateurs", "eleve.png")))
        End Using
    End Sub

    <Fact>
    Public Sub NomDImageDejaPrisRefuse()
        Using d As New DossierTest()
            Preparer(Nothing)
            ' A picture already present under the same name in utilisateurs/ makes the add fail,
            ' even though the table is empty.
            CreerImage(Path.Combine("utilisateurs", "eleve.png"))
            Cliquer(Remplir("Martin").Button2)
            Assert.Contains("existe déjà", d.Messages.Single())
            Assert.Empty(Lignes("Utilisateurs"))
        End Using
    End Sub

    <Fact>
    Public Sub NumeroInexistantRefuse()
        Using d As New DossierTest()
            Preparer("eleve.png")
            Dim f As New Utilisateurs
            f.Show()
            f.NumericUpDown2.Value = 7
            Cliquer(f.Button3)
            Assert.Equal("aucun utilisateur ne porte le numéro 7", d.Messages.Single())
            Assert.Single(Lignes("Utilisateurs"))
        End Using
    End Sub

    <Fact>
    Public Sub UtilisateurSupprimeEtSonImageEffaceeAuDemarrage()
        Using d As New DossierTest()
            Preparer("eleve.png")
            Dim image As String = CreerImage(Path.Combine("utilisateurs", "eleve.png"))
            Dim f As New Utilisateurs
            f.Show()
            f.NumericUpDown2.Value = 1
            ' Answers the confirmation box that the deletion shows.
            d.Repondre(DialogResult.Yes)
            Cliquer(f.Button3)
            Assert.Empty(Lignes("Utilisateurs"))
            Assert.Equal({"eleve.png"}, File.ReadAllLines("suputil.bib"))
            ' Deletion only records the picture name; the file itself goes when supimages reads
            ' suputil.bib.
            Assert.True(File.Exists(image))
            Call New BaseDB().supimages()
            Assert.False(File.Exists(image))
        End Using
    End Sub

    <Fact>
    Public Sub ClasseAvecUtilisateursGardeeClasseVideSupprimee()
        Using d As New DossierTest()
            Preparer("eleve.png")
            Dim f As New Classes
            f.Show()
            f.ComboBox1.SelectedItem = "CP"
            Cliquer(f.Button3)
            ' A class that still has a user is refused with one message and no confirmation; CE1,
            ' being empty, is then deleted after a Yes.
            Assert.Contains("contient des utilisateurs", d.Messages.Single())
            f.ComboBox1.SelectedItem = "CE1"
            d.Repondre(DialogResult.Yes)
            Cliquer(f.Button3)
            Assert.Equal({"CP"}, Lignes("Classes").Select(Function(r) CStr(r(1))))
            Assert.Equal({"CP"}, f.ComboBox1.Items.Cast(Of String))
            Assert.Equal({"ce1.png"}, File.ReadAllLines("supclasses.bib"))
        End Using
    End Sub

End Class
