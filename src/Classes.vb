Imports System.IO

''' <summary>
''' Window of the teacher's menu that adds a class, with a picture copied into classes\, and
''' deletes a class that has no users. It works on its own BaseDB, whose tables are filled in Load.
''' </summary>
Public Class Classes
    Dim accesbase As New BaseDB
    Dim sFichier As String

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub Classes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The users are read too: VerifClasseUtil looks for them in DataSetUtilisateur1.
            accesbase.UtilisateursAdapter.Fill(accesbase.DataSetUtilisateur1, "Utilisateurs")
            accesbase.ClassesAdapter.Fill(accesbase.DatasetClasses1, "Classes")
            chargerClasses()
        Catch
            MessageBox.Show("la base de données n'a pas pu être lue", "attention")
        End Try
    End Sub

    ''' <summary>
    ''' Lists column 1 (Nom) of the Classes table.
    ''' </summary>
    Private Sub chargerClasses()
        Try
            ComboBox1.Items.Clear()
            For Each row As DataRow In accesbase.DatasetClasses1.Tables("Classes").Rows
                ComboBox1.Items.Add(row(1))
            Next
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Restoring the current directory keeps the relative classes\ path pointing at the
            ' program's folder after the dialog closes.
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

    Private Sub initialiser()
        Try
            TextBox1.Text = Nothing
            PictureBox1.Image = Nothing
            sFichier = Nothing
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If TextBox1.Text <> Nothing And sFichier <> Nothing Then
                Dim fichier As New FileInfo(sFichier)
                ' A picture name already in classes\ is refused: CopyTo does not overwrite and
                ' throws.
                Try
                    fichier.CopyTo("classes\" & fichier.Name)
                Catch
                    MessageBox.Show("l'image n'a pas pu être copiée : une image nommée " & fichier.Name & " existe déjà dans le dossier classes, renommez votre image", "attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End Try
                ' ajouterClasse saves the row and writes the picture's name in TextBox2.
                accesbase.ajouterClasse(TextBox1.Text, fichier.Name, TextBox2)
                initialiser()
                chargerClasses()
                MessageBox.Show("la classe a été ajoutée", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else : MessageBox.Show("remplissez tous les champs", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If ComboBox1.Text = Nothing Then
                MessageBox.Show("choisissez une classe", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If accesbase.VerifClasseUtil(ComboBox1.Text) Then
                MessageBox.Show("la classe " & ComboBox1.Text & " contient des utilisateurs, supprimez-les d'abord", "attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If MessageBox.Show("êtes-vous certain de supprimer la classe " & ComboBox1.Text & " ?", "attention", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            ' The picture is queued in supclasses.bib and deleted at the next start.
            accesbase.SupClasse(ComboBox1.Text)
            chargerClasses()
            MessageBox.Show("la classe a été supprimée", "attention")
        Catch
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

End Class
