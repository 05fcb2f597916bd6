' Manages book records on four pages: adding a book with its cover image, looking up and deleting
' one, viewing a full record with its borrower, and editing a book. Load fills the shared DataSets
' dataLivre and dataUtil through the accesbase adapters, clears every page, and fills six combo
' boxes from the word list file listeMots.bib. Lookups scan the Livres table for rows whose column
' 0 equals the number in a NumericUpDown. Adding formats the text through accestexte, appends new
' words to listeMots.bib, copies the cover into couvertures under a numbered name, and sends the
' change through adapterlivre.Update. sFichier holds the last file picked by either cover button,
' Button4 or Button15.
Imports System.IO

Partial Public Class Livres
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The adapters must fill both DataSets before any lookup runs. lieu records the stage reached
    ''' ("bases", "chargement", "listes") so that the single Catch can name the stage that failed.
    ''' lieu stays "bases" while the page resets run, but those resets catch their own exceptions.
    ''' </summary>
    Private Sub Livres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lieu As String = "debut"
        Try
            lieu = "bases"

            dataLivre = accesbase.DataSetLivres1
            dataUtil = accesbase.DataSetUtilisateur1



            ' The tables are filled as "Livres" and "Utilisateurs", the names that the row scans
            ' below read.
            adapterlivre = accesbase.LivresAdapter
            adapterlivre.Fill(dataLivre, "Livres")
            adapterUtil = accesbase.UtilisateursAdapter
            adapterUtil.Fill(dataUtil, "Utilisateurs")


            initialiser()
            initialisationPage2()
            initialisationPage3()
            initialisationPage4()


            lieu = "chargement"
            ' Each extension is added in both letter cases, and jpg and jpeg are also added
            ' without the dot, so a case-sensitive match finds either form.
            tabFormat.Add(".jpg")
            tabFormat.Add(".gif")
            tabFormat.Add(".tiff")
            tabFormat.Add(".bmp")
            tabFormat.Add(".JPG")
            tabFormat.Add(".GIF")
            tabFormat.Add(".TIFF")
            tabFormat.Add(".BMP")
            tabFormat.Add(".jpeg")
            tabFormat.Add("jpg")
            tabFormat.Add("jpeg")

            lieu = "listes"
            ' All six combo boxes share one word list, so a word saved from the add page also
            ' appears on the edit page.
            ChargementListeMot(ComboBox1)
            ChargementListeMot(ComboBox2)
            ChargementListeMot(ComboBox3)
            ChargementListeMot(ComboBox5)
            ChargementListeMot(ComboBox6)
            ChargementListeMot(ComboBox7)
            trier()
        Catch
            MessageBox.Show(lieu, "attention")
        End Try
    End Sub

    ''' <summary>
    ''' Button8 and Button9 also just close the form, one close button per page.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()

    End Sub




    ''' <summary>
    ''' Picks the cover for a new book. The folder "couvertures" is relative to the current
    ''' directory.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Try

            OpenFileDialog1.InitialDirectory = "couvertures"
            ' RestoreDirectory puts the current directory back after the dialog closes, which
            ' keeps the relative paths "couvertures", "livres" and "listeMots.bib" pointing at the
            ' same place.
            OpenFileDialog1.RestoreDirectory = True
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                ' Cancelling exits and keeps the previous sFichier. Button1 later copies the cover
                ' from this field.
                sFichier = OpenFileDialog1.FileName
            Else : Exit Sub
            End If
            Dim fichier As New FileInfo(sFichier)
            Try

                ' If the file is not a readable image, the message shows, TextBox8 keeps its old
                ' text, but sFichier already holds the new path.
                PictureBox1.Image = Image.FromFile(sFichier)
                TextBox8.Text = fichier.Name

            Catch
                MessageBox.Show("le fichier n'est pas un fichier image compatible", "attention")
            End Try

        Catch
        End Try

    End Sub
    ''' <summary>
    ''' VB treats a Nothing string comparison as a comparison with "", so an empty box counts as
    ''' missing while a box holding only spaces counts as filled. NumericUpDown5.Value &lt;&gt;
    ''' Nothing compares against 0, so book number 0 counts as missing. Because And is used, every
    ''' operand is evaluated.
    ''' </summary>
    Private Function verification() As Boolean
        Try
            If TextBox1.Text <> Nothing And TextBox2.Text <> Nothing And ComboBox1.Text <> Nothing And ComboBox2.Text <> Nothing And _
             ComboBox3.Text <> Nothing And TextBox6.Text <> Nothing And TextBox7.Text <> Nothing And TextBox8.Text <> Nothing And _
             NumericUpDown5.Value <> Nothing Then
                Return True
            Else : Return False
            End If
        Catch
        End Try
    End Function




    ''' <summary>
    ''' Clears the list and then adds one item per line of listeMots.bib, read with the VB
    ''' file-number functions. FreeFile supplies an unused file number.
    ''' </summary>
    Private Sub ChargementListeMot(ByVal liste As ComboBox)
        Try
            Dim num1 As Integer
            liste.Items.Clear()
            num1 = FreeFile()
            ' A missing word file leaves the list empty.
            If File.Exists("listeMots.bib") Then
                FileOpen(num1, "listeMots.bib", OpenMode.Input)
                Do Until EOF(num1)
                    liste.Items.Add(LineInput(num1))
                Loop

            End If
            FileClose(num1)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Items.Contains uses an exact, case-sensitive comparison, so "Roman" is written even if
    ''' "roman" is already listed. The lists reload only after all three checks, so the same new
    ''' word typed in two boxes is written twice. Button1 calls this after formatage, so the
    ''' formatted text is what gets compared and saved.
    ''' </summary>
    Private Sub ajouterMotListe()
        Try
            If ComboBox1.Items.Contains(ComboBox1.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox1.Text)
            If ComboBox2.Items.Contains(ComboBox2.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox2.Text)
            If ComboBox3.Items.Contains(ComboBox3.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox3.Text)
            ChargementListeMot(ComboBox1)
            ChargementListeMot(ComboBox2)
            ChargementListeMot(ComboBox3)
            ChargementListeMot(ComboBox5)
            ChargementListeMot(ComboBox6)
            ChargementListeMot(ComboBox7)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Resets the add page, the three iNbfois counters and the three LivresEmpruntes objects.
    ''' </summary>
    Private Sub initialiser()
        Try
            TextBox1.Text = Nothing
            TextBox2.Text = Nothing
            ComboBox1.Text = Nothing
            ComboBox2.Text = Nothing
            ComboBox3.Text = Nothing
            TextBox6.Text = Nothing
            TextBox7.Text = Nothing
            TextBox8.Text = Nothing
            PictureBox1.Image = Nothing
            ' Nothing converts to the Decimal 0 here.
            NumericUpDown5.Value = Nothing
            iNbfois1 = 0 : iNbfois2 = 0 : iNbfois3 = 0
            LivresEmpruntes1 = New livres.UtilLivre()
            LivresEmpruntes2 = New livres.UtilLivre()
            LivresEmpruntes3 = New livres.UtilLivre()
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            initialiser()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Finds a free numbered name for the cover by trying index, then index+1, and so on. Existence
    ''' is checked on index plus boite1.Text, but the copy uses index plus the source file name.
    ''' Button4 makes these two names equal. For example, with index 3 and cover.jpg, if
    ''' couvertures\3cover.jpg exists, the method recurses with 4, copies to 4cover.jpg, and puts
    ''' "4cover.jpg" in boite2.
    ''' </summary>
    Private Sub copierImagetext(ByVal sFichier As String, ByVal index As Integer, ByVal boite1 As TextBox, ByVal boite2 As TextBox)
        Try

            Dim nouveauFich As String
            nouveauFich = Path.Combine("couvertures", index.ToString + boite1.Text)
            Dim fichier As New FileInfo(sFichier)
            If Not File.Exists(nouveauFich) Then
                ' CopyTo without overwrite throws if the destination exists. The exception is
                ' rethrown to Button1.
                fichier.CopyTo("couvertures\" + index.ToString + fichier.Name)
                ' The text file in livres is named after the stored cover name plus ".txt".
                ' remplaceImage relies on this pairing when it renames the file.
                accestexte.creer("livres\" + index.ToString + fichier.Name + ".txt")
                boite2.Text = index.ToString + fichier.Name
            Else : copierImagetext(sFichier, index + 1, boite1, boite2)

            End If

        Catch
            ' Without its cover the book is not saved: the caller tells the user.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' The book number must be unused and every field filled before anything is written. Word-list
    ''' updates and the cover copy happen before ajouterLivre, so a failed copy still leaves any new
    ''' words in listeMots.bib.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Not numexiste(NumericUpDown5.Value) Then
                If verification() Then
                    TextBox1.Text = accestexte.formatage(TextBox1.Text)
                    TextBox2.Text = accestexte.formatage(TextBox2.Text)
                    ComboBox1.Text = accestexte.formatage(ComboBox1.Text)
                    ComboBox2.Text = accestexte.formatage(ComboBox2.Text)
                    ComboBox3.Text = accestexte.formatage(ComboBox3.Text)
                    TextBox6.Text = accestexte.formatage(TextBox6.Text)
                    TextBox7.Text = accestexte.formatage(TextBox7.Text)

                    ' Answering No closes the whole form instead of returning to the page.
                    If MessageBox.Show("êtes-vous sûr d'ajouter ce livre", "attention", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ajouterMotListe()
                        ' TextBox9 receives the numbered cover name, and that name is what
                        ' ajouterLivre stores, not TextBox8.
                        copierImagetext(sFichier, index, TextBox8, TextBox9)
                        accesbase.ajouterLivre(TextBox1.Text, TextBox2.Text, _
                        ComboBox1.Text, ComboBox2.Text, ComboBox3.Text, TextBox9.Text, TextBox6.Text, TextBox7.Text, TextBox10, NumericUpDown5.Value)
                        ' Sends the pending changes of the Livres table to the database.
                        ' initialiser then clears the page for the next book.
                        adapterlivre.Update(dataLivre, "Livres")
                        initialiser()
                        MessageBox.Show("le livre a été ajouté avec succès !", "Avertissement", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else : Me.Close()
                    End If
                Else : MessageBox.Show("remplissez tous les champs", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else : MessageBox.Show("Le numéro du livre est déjà utilisé", "Attention", MessageBoxButtons.OK)
            End If
        Catch
            MessageBox.Show("le livre n'a pas été ajouté", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' Button5 and NumericUpDown1_ValueChanged both make this same lookup into the page-2
            ' boxes.
            accesbase.chercheLivresup(NumericUpDown1.Value, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15, _
                                    TextBox16, PictureBox2)

        Catch
        End Try
    End Sub


    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Try
            If MessageBox.Show("êtes-vous certain de supprimer ce livre?", "attention", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            ' The row is removed first, then the page is cleared, then Update writes the deletion.
            accesbase.supprimeLivre(NumericUpDown1.Value)
            initialisationPage2()
            adapterlivre.Update(dataLivre, "Livres")
            MessageBox.Show("le livre a été définitivement supprimé", "attention")
        Catch
        End Try
    End Sub


    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            initialisationPage2()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Clears the lookup page.
    ''' </summary>
    Private Sub initialisationPage2()
        Try

            PictureBox2.Image = Nothing
            ' If the value changes, setting it raises NumericUpDown1_ValueChanged, which runs a
            ' lookup for number 0.
            NumericUpDown1.Value = Nothing
            TextBox11.Text = Nothing
            TextBox12.Text = Nothing
            TextBox13.Text = Nothing
            TextBox14.Text = Nothing
            TextBox15.Text = Nothing
            TextBox16.Text = Nothing
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every change of the number, so the lookup follows each step or typed digit.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try
            accesbase.chercheLivresup(NumericUpDown1.Value, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15, _
             TextBox16, PictureBox2)

        Catch
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Close()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            initialisationPage3()
        Catch
        End Try
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            chargementParam(NumericUpDown2.Value)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Compares every row's column 0 with num. Each matching row fills the boxes, so with duplicate
    ''' numbers the last match is shown. The Catch does nothing, so an exception partway leaves the
    ''' boxes filled so far.
    ''' </summary>
    Private Sub chargementParam(ByVal num As Integer)
        Try

            Dim nbChargement As Integer = 0
            For Each row As DataRow In dataLivre.Tables("Livres").Rows
                If row(0) = num Then

                    TextBox17.Text = row(1)
                    TextBox18.Text = row(2)
                    TextBox19.Text = row(3)
                    TextBox20.Text = row(4)
                    TextBox21.Text = row(5)
                    ' Remove(11, 8) keeps the first 11 characters of a 19-character value. A
                    ' string shorter than 19 throws.
                    TextBox22.Text = row(6).ToString().Remove(11, 8)
                    TextBox23.Text = row(7).ToString()
                    ' DataTable lookup by name ignores case here, so "utilisateurs" finds the
                    ' table filled as "Utilisateurs".
                    ' If no user matches the borrower column, TextBox24 stays empty.
                    TextBox24.Text = Nothing
                    For Each row2 As DataRow In dataUtil.Tables("utilisateurs").Rows
                        ' Columns are matched by position: user column 5 against book column 8.
                        ' With several matches the last one wins, shown as column 2, a space, then
                        ' column 1.
                        If row2(5) = row(8) Then
                            TextBox24.Text = row2(2) & " " & row2(1)

                        End If
                    Next
                    TextBox25.Text = row(9)
                    ' Column 9 holds only the file name inside couvertures. A missing file throws,
                    ' and the boxes after this line keep their previous text.
                    PictureBox3.Image = Image.FromFile(Path.Combine("couvertures", row(9)))
                    If row(10) = True Then
                        TextBox26.Text = "présent"
                    Else : TextBox26.Text = "absent"
                    End If
                    TextBox27.Text = row(11)
                    TextBox28.Text = row(12)
                    If row(13).ToString() <> Nothing Then
                        ' Keeps only the date, its first 10 characters. A value shorter than that
                        ' throws and ends the load. A DBNull becomes an empty string and takes the
                        ' Else branch instead.
                        TextBox29.Text = row(13).ToString.Substring(0, 10)
                    Else
                        TextBox29.Text = Nothing
                    End If
                    If row(14).ToString() <> Nothing Then
                        TextBox30.Text = row(14).ToString.Substring(0, 10)
                    Else
                        TextBox30.Text = Nothing
                    End If
                    nbChargement += 1


                End If

            Next
            ' nbChargement only tells whether any row matched. When none did, every page-3 box is
            ' cleared.
            If nbChargement = 0 Then
                TextBox17.Text = Nothing
                TextBox18.Text = Nothing
                TextBox19.Text = Nothing
                TextBox20.Text = Nothing
                TextBox21.Text = Nothing
                TextBox22.Text = Nothing
                TextBox23.Text = Nothing
                TextBox24.Text = Nothing
                TextBox25.Text = Nothing
                PictureBox3.Image = Nothing
                TextBox26.Text = Nothing
                TextBox27.Text = Nothing
                TextBox28.Text = Nothing
                TextBox29.Text = Nothing
                TextBox30.Text = Nothing
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' NumericUpDown2 is left unchanged, so Button11 clears the boxes but keeps the number.
    ''' </summary>
    Private Sub initialisationPage3()
        Try
            TextBox17.Text = Nothing
            TextBox18.Text = Nothing
            TextBox19.Text = Nothing
            TextBox20.Text = Nothing
            TextBox21.Text = Nothing
            TextBox22.Text = Nothing
            TextBox23.Text = Nothing
            TextBox24.Text = Nothing
            TextBox25.Text = Nothing
            PictureBox3.Image = Nothing
            TextBox26.Text = Nothing
            TextBox27.Text = Nothing
            TextBox28.Text = Nothing
            TextBox29.Text = Nothing
            TextBox30.Text = Nothing
        Catch
        End Try
    End Sub


    Private Sub NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown2.ValueChanged
        Try
            chargementParam(NumericUpDown2.Value)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A new cover can be chosen only after a book is loaded on the edit page. The choice goes to
    ''' sFichier, and its name goes to TextBox32.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            If estCharge() Then
                OpenFileDialog1.InitialDirectory = "couvertures"
                OpenFileDialog1.RestoreDirectory = True
                If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                    sFichier = OpenFileDialog1.FileName
                Else : Exit Sub
                End If
                Dim fichier As New FileInfo(sFichier)
                Try

                    PictureBox4.Image = Image.FromFile(sFichier)
                    TextBox32.Text = fichier.Name


                Catch
                    MessageBox.Show("le fichier n'est pas un fichier image compatible", "attention")
                End Try
            End If

        Catch
        End Try


    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Try
            ChargementParam2(NumericUpDown3.Value)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Loads the editable subset of columns into page 4. exnom keeps the stored cover name from
    ''' before any edit, so that remplaceImage can find livres\&lt;exnom&gt;.txt.
    ''' </summary>
    Private Sub ChargementParam2(ByVal num As Integer)
        Try

            Dim nbChargement As Integer = 0
            For Each row As DataRow In dataLivre.Tables("Livres").Rows
                If row(0) = num Then
                    TextBox44.Text = row(1)
                    TextBox43.Text = row(2)
                    ComboBox5.Text = row(3)
                    ComboBox6.Text = row(4)
                    ComboBox7.Text = row(5)
                    TextBox38.Text = row(11)
                    TextBox39.Text = row(12)
                    TextBox32.Text = row(9)
                    exnom = row(9)
                    ' As on page 3, a missing cover file throws and ends the load.
                    PictureBox4.Image = Image.FromFile(Path.Combine("couvertures", row(9)))
                    nbChargement += 1


                End If

            Next
            If nbChargement = 0 Then
                TextBox44.Text = Nothing
                TextBox43.Text = Nothing
                ComboBox5.Text = Nothing
                ComboBox6.Text = Nothing
                ComboBox7.Text = Nothing
                TextBox38.Text = Nothing
                TextBox39.Text = Nothing
                TextBox32.Text = Nothing
                PictureBox4.Image = Nothing
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Also clears imageRef and sets NumericUpDown3 to 0.
    ''' </summary>
    Private Sub initialisationPage4()
        Try
            TextBox44.Text = Nothing
            TextBox43.Text = Nothing
            ComboBox5.Text = Nothing
            ComboBox6.Text = Nothing
            ComboBox7.Text = Nothing
            TextBox38.Text = Nothing
            TextBox39.Text = Nothing
            TextBox32.Text = Nothing
            PictureBox4.Image = Nothing
            imageRef = Nothing
            NumericUpDown3.Value = Nothing


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The edit page counts as loaded when TextBox44, filled from column 1, is not empty.
    ''' </summary>
    Private Function estCharge() As Boolean
        Try
            If TextBox44.Text <> Nothing Then
                Return True
            Else : Return False
            End If

        Catch

        End Try
    End Function

    ''' <summary>
    ''' Counts the rows whose column 0 equals num and returns True for one or more. An empty table
    ''' gives False. If the scan throws, control falls past the Catch and the function returns the
    ''' Boolean default, False.
    ''' </summary>
    Private Function numexiste(ByVal num As Integer) As Boolean
        Try
            Dim i As Integer = 0

            For Each row As DataRow In dataLivre.Tables("Livres").Rows
                If row(0) = num Then i = i + 1

            Next
            If i <> 0 Then
                Return True
            Else : Return False
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Uses the same free-name search as copierImagetext, but renames the book's text file to
    ''' follow the new cover and writes the new name into boite1 itself. For example, with index 2,
    ''' boite1 "new.png" and exnom "5old.jpg", the cover is copied to 2new.png, livres\5old.jpg.txt
    ''' becomes livres\2new.png.txt, and boite1 shows "2new.png".
    ''' </summary>
    Private Sub remplaceImage(ByVal sFichier As String, ByVal index As Integer, ByVal boite1 As TextBox, ByVal exnom As String)
        Try

            Dim nouveauFich As String
            nouveauFich = Path.Combine("couvertures", index.ToString + boite1.Text)
            Dim fichier As New FileInfo(sFichier)
            If Not File.Exists(nouveauFich) Then
                fichier.CopyTo("couvertures\" + index.ToString + fichier.Name)
                ' This rename reads boite1.Text before the next line overwrites it with the
                ' numbered name. Reversing the two lines would add the index prefix twice.
                Rename("livres\" + exnom + ".txt", "livres\" + index.ToString + boite1.Text + ".txt")
                boite1.Text = index.ToString + fichier.Name
            Else : remplaceImage(sFichier, index + 1, boite1, exnom)
            End If
        Catch
            ' The book keeps its cover: the caller tells the user that it was not modified.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes the formatted page-4 values into the matching rows in memory. The column positions
    ''' mirror ChargementParam2. The changes reach the database only through a later
    ''' adapterlivre.Update.
    ''' </summary>
    Private Sub modificationLigne(ByVal num As Integer)
        Try
            For Each row As DataRow In dataLivre.Tables("Livres").Rows
                If row(0) = num Then
                    row(1) = accestexte.formatage(TextBox44.Text)
                    row(2) = accestexte.formatage(TextBox43.Text)
                    row(3) = accestexte.formatage(ComboBox5.Text)
                    row(4) = accestexte.formatage(ComboBox6.Text)
                    row(5) = accestexte.formatage(ComboBox7.Text)
                    row(11) = accestexte.formatage(TextBox38.Text)
                    row(12) = accestexte.formatage(TextBox39.Text)
                    ' The cover name is stored as typed, not passed through formatage, so it keeps
                    ' matching the file name in couvertures.
                    row(9) = TextBox32.Text
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Does for the edit page's three boxes what ajouterMotListe does for the add page, including
    ''' the reload of all six lists.
    ''' </summary>
    Private Sub AjoutMotListe2()
        Try

            If ComboBox5.Items.Contains(ComboBox5.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox5.Text)
            If ComboBox6.Items.Contains(ComboBox6.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox6.Text)
            If ComboBox7.Items.Contains(ComboBox7.Text) = False Then _
            accestexte.ecrire("listeMots.bib", ComboBox7.Text)
            ChargementListeMot(ComboBox1)
            ChargementListeMot(ComboBox2)
            ChargementListeMot(ComboBox3)
            ChargementListeMot(ComboBox5)
            ChargementListeMot(ComboBox6)
            ChargementListeMot(ComboBox7)
        Catch
        End Try
    End Sub


End Class
