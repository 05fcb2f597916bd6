Imports System.IO.File, System.IO.path
Imports System.IO
Imports System.Data.OleDb
Partial Public Class identification

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Placez une initialisation quelconque après l'appel InitializeComponent()

    End Sub

    ' variables génerale 
    Dim photo As New ArrayList ' collection pour stocker les images
    ''' <summary>
    ''' Number of entries in photo loaded by the last call. It is the upper limit used by
    ''' affichage_image.
    ''' </summary>
    Dim nbPhotos As Integer ' nombre d'images dans la collection
    Dim text1 As String, text2 As String, text3 As String, text4 As String
    Dim text5 As String, text6 As String, text7 As String, text8 As String
    ''' <summary>
    ''' Either "classes" or "utilisateurs". It decides whether a click opens a class or chooses a
    ''' user.
    ''' </summary>
    Dim nomDossier As String
    ''' <summary>
    ''' Extensions read from format.bib, one per line.
    ''' </summary>
    Dim tabformat As New ArrayList
    Dim Accesbase As New BaseDB
    'les variables de base de données
    Dim dataclasse As DataSet
    Dim adapterclasses As OleDbDataAdapter
    Dim dataUtil As DataSet
    Dim adapterUtil As OleDbDataAdapter

    Private Sub charger_photo(ByVal dossier As String) ' procedure pour charger les images

        Try

            ' Only the counter is reset, not photo, so callers must clear photo first. Otherwise
            ' nbPhotos would cover older entries left at the start of the list.
            nbPhotos = 0
            Dim fich As FileInfo
            Dim f As String
            For Each f In Directory.GetFiles(dossier)
                fich = New FileInfo(f) ' je créé un objet fileinfo pour aller chercher les extenstion 
                ' Extension keeps the leading dot and its case, and Contains is case-sensitive, so
                ' each line of format.bib must match exactly. A ".jpg" line does not accept
                ' "a.JPG".
                If tabformat.Contains(fich.Extension) Then
                    photo.Add(f) 'stocker le nom de l'image
                    nbPhotos = nbPhotos + 1
                End If

            Next

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Shows up to eight pictures starting at position i and clears the slots past nbPhotos. For
    ''' example, with nbPhotos 10 and i 5, slots 1 to 5 show pictures 5 to 9 and slots 6 to 8 are
    ''' emptied. The single Catch means an unreadable image stops the later slots from being
    ''' updated.
    ''' </summary>
    Private Sub affichage_image(ByVal i As Integer) ' procedure affichage des images

        Try
            If i < nbPhotos Then
                ' Image.FromFile keeps the file open while the image is in use.
                Me.PictureBox1.Image = Image.FromFile(photo(i))

                ' The full path kept here is what a click uses. An empty text makes the click do
                ' nothing.
                Me.text1 = photo(i)

                Call RechNomClasse(photo(i), Label9)

                PictureBox1.Cursor = Cursors.Hand
            Else

                Me.PictureBox1.Image = Nothing
                text1 = ""
                Label9.Text = ""
                PictureBox1.Cursor = Cursors.Arrow
            End If
            If i + 1 < nbPhotos Then

                Me.PictureBox2.Image = Image.FromFile(photo(i + 1))

                Me.text2 = photo(i + 1)

                Call RechNomClasse(photo(i + 1), Label10)

                PictureBox2.Cursor = Cursors.Hand
            Else

                Me.PictureBox2.Image = Nothing
                text2 = ""
                Me.Label10.Text = Nothing
                PictureBox2.Cursor = Cursors.Arrow
            End If
            If i + 2 < nbPhotos Then

                Me.PictureBox3.Image = Image.FromFile(photo(i + 2))

                Me.text3 = photo(i + 2)

                Call RechNomClasse(photo(i + 2), Label11)

                PictureBox3.Cursor = Cursors.Hand
            Else

                Me.PictureBox3.Image = Nothing
                text3 = ""
                Me.Label11.Text = Nothing
                PictureBox3.Cursor = Cursors.Arrow
            End If
            If i + 3 < nbPhotos Then

                Me.PictureBox4.Image = Image.FromFile(photo(i + 3))

                Me.text4 = photo(i + 3)

                Call RechNomClasse(photo(i + 3), Label12)

                PictureBox4.Cursor = Cursors.Hand
            Else

                Me.PictureBox4.Image = Nothing
                text4 = ""
                Label12.Text = ""
                PictureBox4.Cursor = Cursors.Arrow
            End If
            If i + 4 < nbPhotos Then

                Me.PictureBox5.Image = Image.FromFile(photo(i + 4))


                Me.text5 = photo(i + 4)

                Call RechNomClasse(photo(i + 4), Label13)

                PictureBox5.Cursor = Cursors.Hand
            Else

                Me.PictureBox5.Image = Nothing
                text5 = ""
                Me.Label13.Text = Nothing
                PictureBox5.Cursor = Cursors.Arrow
            End If
            If i + 5 < nbPhotos Then

                Me.PictureBox6.Image = Image.FromFile(photo(i + 5))


                Me.text6 = photo(i + 5)

                Call RechNomClasse(photo(i + 5), Label14)

                PictureBox6.Cursor = Cursors.Hand
            Else

                Me.PictureBox6.Image = Nothing
                text6 = ""
                Me.Label14.Text = Nothing
                PictureBox6.Cursor = Cursors.Arrow
            End If
            If i + 6 < nbPhotos Then

                Me.PictureBox7.Image = Image.FromFile(photo(i + 6))

                Me.text7 = photo(i + 6)

                Call RechNomClasse(photo(i + 6), Label15)

                PictureBox7.Cursor = Cursors.Hand
            Else

                Me.PictureBox7.Image = Nothing
                text7 = ""
                Me.Label15.Text = Nothing
                PictureBox7.Cursor = Cursors.Arrow
            End If
            If i + 7 < nbPhotos Then

                Me.PictureBox8.Image = Image.FromFile(photo(i + 7))

                Me.text8 = photo(i + 7)

                Call RechNomClasse(photo(i + 7), Label16)

                PictureBox8.Cursor = Cursors.Hand
            Else

                Me.PictureBox8.Image = Nothing
                text8 = ""
                Me.Label16.Text = Nothing
                PictureBox8.Cursor = Cursors.Arrow
            End If
        Catch
        End Try
    End Sub
    ' choix de la classe
    Private Sub identification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Les variables de base de données
            dataUtil = Accesbase.DataSetUtilisateur1
            adapterUtil = Accesbase.UtilisateursAdapter
            ' Chargent les données.
            adapterUtil.Fill(dataUtil, "Utilisateurs")
            ' Les variables de base de données
            dataclasse = Accesbase.DatasetClasses1
            adapterclasses = Accesbase.ClassesAdapter
            ' Chargent les données.
            adapterclasses.Fill(dataclasse, "Classes")
            ' on charge les différents format d'images acceptés
            Call chargeformat()
            'on commence par effacer l'utilisateur car on changera d'utilisateur pour le retour au menu principal
            If System.IO.File.Exists("utilisateur.txt") Then Kill("utilisateur.txt")
            photo.Clear() ' vide la collection
            Me.Label4.Text = "choisis ta classe !" ' ecriture du texte explicatif
            Call charger_photo("classes") '  on charge les images
            ' This must be set before affichage_image, since RechNomClasse reads it.
            nomDossier = "classes"
            Call affichage_image(0) ' on affiche les images contenues dans la collection
            TextBox1.Text = nbPhotos.ToString
            Button3.Visible = False
            ' Zero classes shows the help box and hides all eight pictures. Button3_Click does not
            ' change this visibility.
            If TextBox1.Text = "0" Then ' si il n'y a aucune classe dans le fichier classe alors
                GroupBox1.Visible = True
                PictureBox1.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                PictureBox4.Visible = False
                PictureBox5.Visible = False
                PictureBox6.Visible = False
                PictureBox7.Visible = False
                PictureBox8.Visible = False
            Else
                GroupBox1.Visible = False
                PictureBox1.Visible = True
                PictureBox2.Visible = True
                PictureBox3.Visible = True
                PictureBox4.Visible = True
                PictureBox5.Visible = True
                PictureBox6.Visible = True
                PictureBox7.Visible = True
                PictureBox8.Visible = True
            End If

        Catch

        End Try

    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        ' deplacement dans la collectionvert ou vers le bas
        Try
            ' The scroll value is used directly as the first position shown, so one step moves by
            ' one picture, not one row.
            Call affichage_image(VScrollBar1.Value)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' This also runs on Escape because the form's CancelButton is Button1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'permet de quitter l'application
        ' Une boite de dialogue de la class MessageBox est affichée  avec 3 paramètres, un message, un titre et un bouton (ok annuler) 
        ' This window is disposed before End: Mono finalizes the box as the program ends, and the box still names it as owner.
        If MessageBox.Show("Etes-vous certain de vouloir quitter Ptitblio?", "Attention", MessageBoxButtons.OKCancel) = DialogResult.OK Then Me.Dispose() : End

    End Sub

    Private Sub ecrire(ByVal nom As String, ByVal texte As String) ' procedure pour ecrire dans un fichier texte 

        Try
            Dim fichier As Integer = FreeFile() ' ouverture d'un fichier texte
            FileOpen(fichier, nom, OpenMode.Output)
            ' Substring(13) drops the first 13 characters, which is the length of the
            ' "utilisateurs\" prefix that Directory.GetFiles puts on each path, so only the file
            ' name is written. For example, "utilisateurs\abc.jpg" gives "abc.jpg". A text shorter
            ' than 13 characters throws, the Catch swallows it, and no file is written.
            Print(fichier, texte.Substring(13)) 'elle ecrit une ligne!!!! (substring raccourci la chaine de caractères)
            FileClose()
        Catch

        End Try
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' premier click sur l'image dans la collection des images des classes
        Try
            If nomDossier = "classes" Then ' si le premier click est sur une classe alors
                ' In Visual Basic, comparing a string with Nothing treats Nothing as "", so this
                ' is the same test as <> "".
                If text1 <> Nothing Then
                    Me.PictureBox1.Cursor = Cursors.Hand
                    Call chargerUtil(text1) ' on charge l'url de l'image sur laquelle on a cliquée
                    ' nomDossier is switched before affichage_image(0) so that RechNomClasse
                    ' writes user names, not class names, under the pictures.
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
                'lorseque l'on clique sur une image, elle devient utilisatrice et on la charge dans un fichier texte
            ElseIf nomDossier = "utilisateurs" Then
                If text1 <> "" Then
                    Me.PictureBox1.Cursor = Cursors.Hand
                    ' The file is written before Close so that it exists when this form has gone.
                    Call ecrire("utilisateur.txt", text1)
                    Me.Close()
                End If
            End If


        Catch

        End Try
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        Try
            If nomDossier = "classes" Then
                If text2 <> Nothing Then
                    Me.PictureBox2.Cursor = Cursors.Hand
                    Call chargerUtil(text2) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text2 <> "" Then
                    Me.PictureBox2.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text2)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            If nomDossier = "classes" Then
                If text3 <> Nothing Then
                    Me.PictureBox3.Cursor = Cursors.Hand
                    Call chargerUtil(text3) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text3 <> "" Then
                    Me.PictureBox3.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text3)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Try
            If nomDossier = "classes" Then
                If text4 <> Nothing Then
                    Me.PictureBox4.Cursor = Cursors.Hand
                    Call chargerUtil(text4) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text4 <> "" Then
                    Me.PictureBox4.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text4)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Try
            If nomDossier = "classes" Then
                If text5 <> Nothing Then
                    Me.PictureBox5.Cursor = Cursors.Hand
                    Call chargerUtil(text5) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text5 <> "" Then
                    Me.PictureBox1.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text5)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Try
            If nomDossier = "classes" Then
                If text6 <> Nothing Then
                    Me.PictureBox6.Cursor = Cursors.Hand
                    Call chargerUtil(text6) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text6 <> "" Then
                    Me.PictureBox6.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text6)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Try
            If nomDossier = "classes" Then
                If text7 <> Nothing Then
                    Me.PictureBox7.Cursor = Cursors.Hand
                    Call chargerUtil(text7) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
            ElseIf nomDossier = "utilisateurs" Then
                If text7 <> "" Then
                    Me.PictureBox1.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text7)
                    Me.Close()
                End If
            End If

        Catch

        End Try
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        Try
            If nomDossier = "classes" Then
                If text8 <> Nothing Then
                    Me.PictureBox8.Cursor = Cursors.Hand
                    Call chargerUtil(text8) ' on charge l'url de l'image sur laquelle on a cliquée
                    nomDossier = "utilisateurs"
                    Call affichage_image(0)
                    TextBox1.Text = nbPhotos.ToString
                    Button3.Visible = True
                    Me.Label4.Text = "choisis ton image !"
                End If
                'lorseque l'on clique sur une image, elle devient utilisatrice et on la charge dans un fichier texte
            ElseIf nomDossier = "utilisateurs" Then
                If text8 <> "" Then
                    Me.PictureBox1.Cursor = Cursors.Hand
                    Call ecrire("utilisateur.txt", text8)
                    Me.Close()
                End If
            End If


        Catch

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' procedure pour le menu du prof
        Try
            Dim f As Form = New Mot_de_passe(Me)
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Public Sub fermer()

        Me.Close()

    End Sub

    Private Sub chargerUtil(ByVal NomImage As String) ' procedure pour charger les utilisateurs de la classe choisie
        Try
            Dim fichier() As String = Directory.GetFiles("utilisateurs")
            Dim lab() As Label = {Label9, Label10, Label11, Label12, Label13, Label14, Label15, Label16}
            Dim dossier As String
            Dim img As FileInfo
            Dim row As DataRow
            Dim rowClasse As DataRow
            Dim nomclasse As String
            ' Here photo and nbPhotos are both reset, so the list holds only this class's users.
            nbPhotos = 0
            img = New FileInfo(NomImage) ' je créé un objet fileinfo pour aller chercher le nom
            photo.Clear()
            ' Tables("classes") finds the table filled as "Classes" because DataSet table lookup
            ' ignores case when only one table matches. The same holds for "utilisateurs".
            For Each rowClasse In dataclasse.Tables("classes").Rows
                ' Column 0 is compared with the image file name including its extension. If
                ' several rows match, the last one wins.
                If rowClasse(0) = img.Name Then
                    nomclasse = rowClasse(1)
                End If
            Next
            For Each dossier In fichier

                For Each row In dataUtil.Tables("utilisateurs").Rows
                    ' GetFiles("utilisateurs") returns paths starting with "utilisateurs" and the
                    ' system's separator ("\" on Windows, "/" under Mono on Linux), so that prefix
                    ' is added to column 5 before comparing. Column 3 must hold the class name
                    ' found above. Pictures follow the folder order, not the table order, and a
                    ' file listed by two matching rows is added twice.
                    If (row(3) = nomclasse) And ("utilisateurs" & Path.DirectorySeparatorChar & row(5) = dossier) Then
                        photo.Add(dossier)
                        nbPhotos = nbPhotos + 1
                    End If
                Next
            Next
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Goes back to the class page. photo is cleared before reloading because charger_photo only
    ''' appends.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Try
            photo.Clear() ' vide la collection
            Me.Label4.Text = "choisis ta classe !" ' ecriture du texte explicatif
            Call charger_photo("classes") '  on charge les images
            nomDossier = "classes"
            Call affichage_image(0) ' on affiche les images contenues dans la collection
            TextBox1.Text = nbPhotos.ToString
            Button3.Visible = False
        Catch

        End Try
    End Sub

    Private Sub chargeformat()
        ' procedure pour charger la liste des formats d'images acceptés
        Dim fichier As Integer = FreeFile() ' ouverture d'un fichier texte
        FileOpen(fichier, "format.bib", OpenMode.Input)
        While Not EOF(fichier)
            ' Each line is taken whole as one accepted extension.
            Me.tabformat.Add(LineInput(fichier))

        End While
        FileClose(fichier)
    End Sub

    Private Sub RechNomClasse(ByVal NomImage As String, ByVal text As Label)
        ' procedure pour rechercher le nom des classes par rapport au chemin de l'image
        Try
            Dim rowClasse As DataRow
            Dim img As FileInfo
            Dim row As DataRow
            Dim nom, nomclasse As String
            img = New FileInfo(NomImage) ' je créé un objet fileinfo pour aller chercher le nom

            For Each rowClasse In dataclasse.Tables("classes").Rows
                If rowClasse(0) = img.Name Then
                    nomclasse = rowClasse(1)
                End If
            Next
            text.Text = nomclasse
            ' nomDossier must already be set before affichage_image runs. In user mode the class
            ' name written just above is replaced by column 2 of the last row whose column 5
            ' matches. If no row matches, the label is emptied.
            If nomDossier = "utilisateurs" Then

                For Each row In dataUtil.Tables("utilisateurs").Rows
                    If row(5) = img.Name Then
                        nom = row(2)
                    End If
                Next

                text.Text = nom
            End If
        Catch

        End Try
    End Sub

End Class
