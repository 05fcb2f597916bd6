Imports System.IO

''' <summary>
''' Window of the teacher's menu that adds a user, with a picture copied into utilisateurs\, and
''' deletes a user by number. It works on its own BaseDB, whose tables are filled in Load.
''' </summary>
Public Class Utilisateurs
    Dim accesbase As New BaseDB
    Dim sFichier As String

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub Utilisateurs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            accesbase.UtilisateursAdapter.Fill(accesbase.DataSetUtilisateur1, "Utilisateurs")
            accesbase.ClassesAdapter.Fill(accesbase.DatasetClasses1, "Classes")
            ' The class list offers column 1 (Nom) of the Classes table.
            ComboBox1.Items.Clear()
            For Each row As DataRow In accesbase.DatasetClasses1.Tables("Classes").Rows
                ComboBox1.Items.Add(row(1))
            Next
        Catch
            MessageBox.Show("la base de données n'a pas pu être lue", "attention")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Restoring the current directory keeps the relative utilisateurs\ path pointing at
            ' the program's folder after the dialog closes.
            OpenFileDialog1.RestoreDirectory = True
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                sFichier = OpenFileDialog1.FileName
            Else : Exit Sub
            End If
            Try
                PictureBox1.Image = Image.FromFile(sFichier)
            Catch
                sFichier = Nothing
                MessageBox.Show("le fichier n'est pas un fichier image compatible", "attention")
            End Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A string compared with Nothing is compared with the empty string, and the number must be
    ''' non-zero. On an exception this returns False.
    ''' </summary>
    Private Function verification() As Boolean
        Try
            If TextBox1.Text <> Nothing And TextBox2.Text <> Nothing And ComboBox1.Text <> Nothing And _
             NumericUpDown1.Value <> Nothing And sFichier <> Nothing Then
                Return True
            Else : Return False
            End If
        Catch
        End Try
    End Function

    Private Sub initialiser()
        Try
            ' The class and the number of books stay chosen for the next user of the same class.
            TextBox1.Text = Nothing
            TextBox2.Text = Nothing
            PictureBox1.Image = Nothing
            sFichier = Nothing
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If verification() Then
                Dim fichier As New FileInfo(sFichier)
                ' The picture's file name is the user's key (identification, emprunter, rendre,
                ' autorisationLivre), so a name already in utilisateurs\ is refused: CopyTo does
                ' not overwrite and throws.
                Try
                    fichier.CopyTo("utilisateurs\" & fichier.Name)
                Catch
                    MessageBox.Show("l'image n'a pas pu être copiée : une image nommée " & fichier.Name & " existe déjà dans le dossier utilisateurs, renommez votre image", "attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                ' ajoutUtil saves the row and writes the new user's number in TextBox3.
                accesbase.ajoutUtil(TextBox1.Text, TextBox2.Text, ComboBox1.Text, NumericUpDown1.Value, fichier.Name, TextBox3)
                initialiser()
                MessageBox.Show("l'utilisateur a été ajouté avec le numéro " & TextBox3.Text, "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else : MessageBox.Show("remplissez tous les champs", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If accesbase.numLigneExiste(NumericUpDown2.Value) = False Then
                MessageBox.Show("aucun utilisateur ne porte le numéro " & NumericUpDown2.Value, "attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim intitule As String = Nothing
            For Each row As DataRow In accesbase.DataSetUtilisateur1.Tables("Utilisateurs").Rows
                If row(0) = NumericUpDown2.Value Then intitule = row(2) & " " & row(1)
            Next
            If MessageBox.Show("êtes-vous certain de supprimer l'utilisateur " & intitule & " ?", "attention", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            ' The picture is queued in suputil.bib and deleted at the next start.
            accesbase.SupprimeUtil(NumericUpDown2.Value)
            MessageBox.Show("l'utilisateur a été supprimé", "attention")
        Catch
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class
