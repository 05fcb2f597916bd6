Imports System.IO
''' <summary>
''' Main menu of a reader: borrow a book, return a book, search books by title, author and
''' keyword. utilisateur is the reader's picture name, the key that emprunter, rendre and
''' autorisationLivre compare with column 5 of Utilisateurs. Closing it brings identification back.
''' </summary>
Public Class menuPrincipal
    Dim accesbase As New BaseDB
    Dim accestexte As New textes
    Dim utilisateur As String
    ' One image name for each line of ListBox1, in the same order, filled by chercherLivre1 to 5.
    Dim tableauImage As New ArrayList

    Public Sub New(ByVal utilisateur As String)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.utilisateur = utilisateur
    End Sub

    Private Sub menuPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Every BaseDB call below reads these two tables.
            accesbase.LivresAdapter.Fill(accesbase.DataSetLivres1, "Livres")
            accesbase.UtilisateursAdapter.Fill(accesbase.DataSetUtilisateur1, "Utilisateurs")
            ChargementListeMot(ComboBox1)
        Catch
        End Try
    End Sub

    Private Sub ChargementListeMot(ByVal liste As ComboBox)
        Try
            Dim num1 As Integer
            liste.Items.Clear()
            num1 = FreeFile()
            If File.Exists("listeMots.bib") Then
                FileOpen(num1, "listeMots.bib", OpenMode.Input)
                Do Until EOF(num1)
                    liste.Items.Add(LineInput(num1))
                Loop
                FileClose(num1)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows the cover nom in boite; Nothing (book not found, its message already shown) empties it.
    ''' </summary>
    Private Sub afficherCouverture(ByVal nom As String, ByVal boite As PictureBox)
        Try
            boite.Image = Nothing
            If nom <> Nothing Then
                ' Path.Combine, since under Mono Image.FromFile gets the path unmapped.
                boite.Image = Image.FromFile(Path.Combine("couvertures", nom))
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' emprunter and rendre change only the DataSets, so both tables are saved after them.
    ''' </summary>
    Private Sub enregistrer()
        Try
            accesbase.LivresAdapter.Update(accesbase.DataSetLivres1, "Livres")
            accesbase.UtilisateursAdapter.Update(accesbase.DataSetUtilisateur1, "Utilisateurs")
        Catch
        End Try
    End Sub

    ' emprunter un livre

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            afficherCouverture(accesbase.chercherNumLivrePresent(NumericUpDown1.Value), PictureBox1)
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If accesbase.autorisationLivre(utilisateur) = False Then
                MessageBox.Show("vous avez déjà emprunté autant de livres que vous en avez le droit, rendez un livre avant d'en emprunter un autre", "emprunt impossible!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            accesbase.emprunter(NumericUpDown1.Value, utilisateur)
            enregistrer()
            PictureBox1.Image = Nothing
        Catch
        End Try
    End Sub

    ' rendre un livre

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            afficherCouverture(accesbase.chercheLivreAbsent(NumericUpDown2.Value), PictureBox2)
        Catch
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            accesbase.rendre(NumericUpDown2.Value, utilisateur)
            enregistrer()
            PictureBox2.Image = Nothing
        Catch
        End Try
    End Sub

    ' chercher un livre

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Formatted as the books are stored by Livres.
            Dim titre As String = accestexte.formatage(TextBox1.Text)
            Dim auteur As String = accestexte.formatage(TextBox2.Text)
            Dim mot As String = accestexte.formatage(ComboBox1.Text)
            Dim criteres As New ArrayList
            Dim places As New ArrayList
            ListBox1.Items.Clear()
            tableauImage.Clear()
            PictureBox3.Image = Nothing
            ' The filled boxes give the criteria in this order: title on column 1, author on
            ' column 2, and the keyword on columns 3, 4 and 5 (any of the book's three keywords).
            ' A book matching any one criterion is listed.
            If titre <> Nothing Then
                criteres.Add(titre) : places.Add(1)
            End If
            If auteur <> Nothing Then
                criteres.Add(auteur) : places.Add(2)
            End If
            If mot <> Nothing Then
                criteres.Add(mot) : places.Add(3)
                criteres.Add(mot) : places.Add(4)
                criteres.Add(mot) : places.Add(5)
            End If
            Select Case criteres.Count
                Case 1
                    accesbase.chercherLivre1(criteres(0), places(0), ListBox1, tableauImage)
                Case 2
                    accesbase.chercherLivre2(criteres(0), places(0), criteres(1), places(1), ListBox1, tableauImage)
                Case 3
                    accesbase.chercherLivre3(criteres(0), places(0), criteres(1), places(1), _
                    criteres(2), places(2), ListBox1, tableauImage)
                Case 4
                    accesbase.chercherLivre4(criteres(0), places(0), criteres(1), places(1), _
                    criteres(2), places(2), criteres(3), places(3), ListBox1, tableauImage)
                Case 5
                    accesbase.chercherLivre5(criteres(0), places(0), criteres(1), places(1), _
                    criteres(2), places(2), criteres(3), places(3), criteres(4), places(4), ListBox1, tableauImage)
            End Select
        Catch
        End Try
    End Sub

    Private Sub ListBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        Try
            If ListBox1.SelectedIndex >= 0 Then
                afficherCouverture(tableauImage(ListBox1.SelectedIndex), PictureBox3)
            End If
        Catch
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            TextBox1.Text = Nothing
            TextBox2.Text = Nothing
            ComboBox1.Text = Nothing
            ListBox1.Items.Clear()
            tableauImage.Clear()
            PictureBox3.Image = Nothing
        Catch
        End Try
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The start shows identification again once this window has closed.
        Me.Close()
    End Sub

End Class
