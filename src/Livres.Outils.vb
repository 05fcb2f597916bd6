' Runs the book form's editing, keyword lookup, database wipe and printing tabs. Editing checks
' the chosen number, swaps the cover when the name changed, rewrites the row and saves it through
' adapterlivre. Lookup finds a row in dataLivre by book number and loads its cover and keyword
' file. Printing writes either the outstanding loans grouped by class or the keyword list to
' imprime.temp, shows the impression dialog, then deletes and recreates that file. Because Kill
' raises an error on a missing file, imprime.temp has to exist before each print run.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb

Partial Public Class Livres
    Inherits System.Windows.Forms.Form

    Dim sFichier As String
    Dim accestexte As New textes
    Dim index As Integer
    ''' <summary>
    ''' Button16 compares this name with TextBox32. When the two differ, the cover is replaced and
    ''' this old name is appended to sup.bib.
    ''' </summary>
    Dim exnom As String

    Dim list As New listes

    Dim Accesbase As New BaseDB
    ''' <summary>
    ''' Holds the "Livres" table. The code reads column 0 as the number, 1 as the title, 7 as the
    ''' borrow count, 8 as the key matched against a user's column 5, 9 as the file base name, and
    ''' 10 as the flag tested for outstanding loans.
    ''' </summary>
    Dim dataLivre As DataSet
    ''' <summary>
    ''' Holds the "Utilisateurs" table, read as column 1 for the name, 3 for the class and 5 for the
    ''' key matched against a book's column 8.
    ''' </summary>
    Dim dataUtil As DataSet
    ''' <summary>
    ''' Only Button16 calls Update on it, and that call writes the edited dataLivre rows back to the
    ''' database.
    ''' </summary>
    Dim adapterlivre As OleDbDataAdapter
    Dim adapterUtil As OleDbDataAdapter
    Dim tabFormat As New ArrayList
    Dim imageRef As String

    ''' <summary>
    ''' Used in two ways. trier stores one outstanding loan in it for the class list, and it also
    ''' holds one ranked book for the top-three display.
    ''' </summary>
    Structure UtilLivre
        Public nom As String
        Public titre As String
        Public num As Integer
        Public classe As String
        Public iNbfois As Integer
    End Structure

    ''' <summary>
    ''' The three slots hold the most borrowed books in descending order. iNbfois1 to iNbfois3
    ''' mirror their counts so each new row can be compared against them.
    ''' </summary>
    Dim LivresEmpruntes1 As UtilLivre
    Dim LivresEmpruntes2 As UtilLivre
    Dim LivresEmpruntes3 As UtilLivre
    Dim iNbfois1 As Integer
    Dim iNbfois2 As Integer
    Dim iNbfois3 As Integer

    Dim imprimer As New impression

#Region " Code généré par le Concepteur Windows Form "

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
#End Region


#Region " Partie modifiage du Livre "

    ''' <summary>
    ''' Each check must pass before anything is written. When the name changed, the cover is
    ''' replaced first and the row is updated afterwards, and an exception at any step only shows
    ''' the "not modified" message.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Try
            If estCharge() Then
                If numexiste(NumericUpDown3.Value) Then
                    If Not (TextBox32.Text = exnom) Then
                        PictureBox4.Image = Nothing
                        remplaceImage(sFichier, index, TextBox32, exnom)
                        ' Queued once the new cover is in place, so a failed edit keeps the old one.
                        accestexte.ecrire("sup.bib", exnom)
                    End If
                    modificationLigne(NumericUpDown3.Value)

                    AjoutMotListe2()
                    ' The row and keyword changes stay in memory until this call sends them to the
                    ' database. initialisationPage4 then resets the page.
                    adapterlivre.Update(dataLivre, "Livres")
                    MessageBox.Show("le livre a été modifié", "attention", MessageBoxButtons.OK)
                    initialisationPage4()
                Else
                    MessageBox.Show("le numéro du livre n'existe pas dans la base, recommencez !", "attention", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("veuillez choisir un livre par son numéro !", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch
            MessageBox.Show("le livre n'a pas été modifié", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Close()
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Try
            initialisationPage4()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Every change of the number reloads the edit fields. A failed load is swallowed, which leaves
    ''' the fields as they were.
    ''' </summary>
    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        Try
            ChargementParam2(NumericUpDown3.Value)
        Catch
        End Try
    End Sub

#End Region



#Region " Traitement des mots clés pour la consultation"


    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Scans every row, so a duplicate number would load each match in turn. Any failure, such as a
    ''' missing cover file, silently ends the load. The cover loads first, so a missing image also
    ''' skips the keyword list.
    ''' </summary>
    Private Sub chargerHistorique(ByVal num As Integer)
        Try
            Dim Mesrows As DataRow
            ListBox1.Items.Clear()
            For Each Mesrows In dataLivre.Tables("Livres").Rows
                ' Column 0 is the book number. Column 9 is the base name shared by the cover in
                ' couvertures\ and the keyword file livres\<name>.txt.
                If Mesrows(0) = num Then
                    PictureBox5.Image = Image.FromFile(Path.Combine("couvertures", Mesrows(9)))
                    list.chargementListe("livres\" & Mesrows(9) & ".txt", ListBox1)
                End If
            Next
        Catch
        End Try
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Try
            ListBox1.ClearSelected()
            ' Zero means no book is selected, so nothing is loaded.
            If Not NumericUpDown4.Value = 0 Then
                chargerHistorique(NumericUpDown4.Value)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The list and cover are cleared before reloading. Setting the value to zero therefore leaves
    ''' the page empty.
    ''' </summary>
    Private Sub NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown4.ValueChanged
        Try
            ListBox1.Items.Clear()
            PictureBox5.Image = Nothing
            If Not NumericUpDown4.Value = 0 Then
                chargerHistorique(NumericUpDown4.Value)
            End If
        Catch
        End Try
    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Try
            ListBox1.Items.Clear()
            ' Setting zero triggers NumericUpDown4_ValueChanged, which also clears the cover.
            NumericUpDown4.Value = 0
        Catch
        End Try
    End Sub

#End Region

#Region "partie suppression de la base"

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Try
            supprimerDB()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Two confirmations are required, and Cancel at either one stops before any file is touched.
    ''' </summary>
    Public Sub supprimerDB()
        Try
            If MessageBox.Show("voulez-vous vraiment effacer toutes les données de la base de données ?", "ATTENTION", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
                MessageBox.Show("l'effacement a été annulé", "attention", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("    ATTENTION  ! cet effacement est définitif ! il effacera les LIVRES et les UTILISATEURS !", "ATTENTION", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning) = DialogResult.Cancel Then
                MessageBox.Show("l'effacement a été annulé", "attention", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' File.Copy without overwrite raises an error when the target exists, so the old
            ' backup is removed first.
            If File.Exists("biblio01_sav.mdb") Then
                Kill("biblio01_sav.mdb")
            End If
            ' If the copy fails, the Catch is reached before either erase runs, so the data is
            ' never deleted without a fresh backup.
            File.Copy("biblio01.mdb", "biblio01_sav.mdb")
            Accesbase.EffacerToutLivres()
            Accesbase.effacerToutUtil()
            MessageBox.Show("toute la base a été supprimée !, vous devez tout reparametrer !", "Avertissement", MessageBoxButtons.OK)
        Catch
            MessageBox.Show("l'effacement a échoué", "attention", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Partie impression"

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds the loan list and the top-three ranking from the in-memory datasets, then writes the
    ''' class list to imprime.temp.
    ''' </summary>
    Public Sub trier()
        Dim ifichier As Integer
        Try

            Dim j As Integer
            Dim Mesrows As DataRow
            Dim Mesrows2 As DataRow
            Dim Mesrows3 As DataRow
            Dim listeClasses As ArrayList
            listeClasses = New ArrayList
            Dim struct As UtilLivre
            Dim afaire As ArrayList
            Dim iLiv As Integer
            Dim icomp As Integer
            struct.nom = Nothing
            struct.titre = Nothing
            struct.num = Nothing
            struct.classe = Nothing

            afaire = New ArrayList

            j = 0
            ' The number is taken before the Try body runs any file work, so the Catch can close
            ' the same handle.
            ifichier = FreeFile()
            ' Classes come out distinct and in first-seen order, and this order is the order of
            ' the printed sections.
            For Each Mesrows In dataUtil.Tables("Utilisateurs").Rows
                If Not listeClasses.Contains(Mesrows(3)) Then
                    listeClasses.Add(Mesrows(3))
                End If
            Next

            afaire.Clear()
            ' Each book whose column 10 is False is paired with every user whose column 5 equals
            ' its column 8. j counts the pairs and always equals afaire.Count.
            For Each Mesrows2 In dataLivre.Tables("Livres").Rows
                If Mesrows2(10) = False Then
                    For Each Mesrows3 In dataUtil.Tables("Utilisateurs").Rows
                        If Mesrows3(5) = Mesrows2(8) Then
                            struct.nom = Mesrows3(1)
                            struct.titre = Mesrows2(1)
                            struct.num = Mesrows2(0)
                            struct.classe = Mesrows3(3)
                            j = j + 1

                            ' UtilLivre is a structure, so Add stores a copy. Reusing struct for
                            ' the next pair therefore leaves earlier entries unchanged.
                            afaire.Add(struct)
                        End If
                    Next
                End If
            Next

            LivresEmpruntes1 = New UtilLivre
            LivresEmpruntes2 = New UtilLivre
            LivresEmpruntes3 = New UtilLivre

            iNbfois1 = 0
            iNbfois2 = 0
            iNbfois3 = 0
            ' Inserts each book into a three-slot ranking. Counts 5, 8, 3, 8 give 5, then 8/5,
            ' then 8/5/3, and the last 8 ties slot 1 and lands in slot 2, giving 8/8/5. A book
            ' with a count of 0 is never ranked.
            For Each Mesrows2 In dataLivre.Tables("Livres").Rows

                If Mesrows2(7) > iNbfois1 Then
                    ' Assigning a structure copies it, so the shifted entries keep their values
                    ' when slot 1 is overwritten below.
                    LivresEmpruntes3 = LivresEmpruntes2
                    LivresEmpruntes2 = LivresEmpruntes1
                    iNbfois3 = iNbfois2
                    iNbfois2 = iNbfois1
                    LivresEmpruntes1.nom = Mesrows2(8)
                    LivresEmpruntes1.titre = Mesrows2(1)
                    LivresEmpruntes1.num = Mesrows2(0)
                    LivresEmpruntes1.iNbfois = Mesrows2(7)
                    iNbfois1 = LivresEmpruntes1.iNbfois
                ElseIf (iNbfois1 >= Mesrows2(7)) And (Mesrows2(7) > iNbfois2) Then
                    LivresEmpruntes3 = LivresEmpruntes2
                    iNbfois3 = iNbfois2
                    LivresEmpruntes2.nom = Mesrows2(8)
                    LivresEmpruntes2.titre = Mesrows2(1)
                    LivresEmpruntes2.num = Mesrows2(0)
                    LivresEmpruntes2.iNbfois = Mesrows2(7)
                    iNbfois2 = LivresEmpruntes2.iNbfois
                ElseIf (iNbfois2 >= Mesrows2(7)) And (Mesrows2(7) > iNbfois3) Then
                    LivresEmpruntes3.nom = Mesrows2(8)
                    LivresEmpruntes3.titre = Mesrows2(1)
                    LivresEmpruntes3.num = Mesrows2(0)
                    LivresEmpruntes3.iNbfois = Mesrows2(7)
                    iNbfois3 = LivresEmpruntes3.iNbfois
                End If
            Next

            ' An empty slot has a count of 0, and its label keeps its previous text. Button24
            ' clears the labels first.
            If LivresEmpruntes1.iNbfois > 0 Then
                Label48.Text = Nothing
                Label48.Visible = True
                Label48.Text = LivresEmpruntes1.num & "-" & LivresEmpruntes1.titre & "- Emprunté " & LivresEmpruntes1.iNbfois & " fois"
            End If
            If LivresEmpruntes2.iNbfois > 0 Then
                Label49.Text = Nothing
                Label49.Visible = True
                Label49.Text = LivresEmpruntes2.num & "-" & LivresEmpruntes2.titre & "- Emprunté " & LivresEmpruntes2.iNbfois & " fois"
            End If
            If LivresEmpruntes3.iNbfois > 0 Then
                Label50.Text = Nothing
                Label50.Visible = True
                Label50.Text = LivresEmpruntes3.num & "-" & LivresEmpruntes3.titre & "- Emprunté " & LivresEmpruntes3.iNbfois & " fois"
            End If

            ' Kill raises an error when the file is missing, which sends control to the Catch and
            ' writes no list.
            Kill("imprime.temp")
            accestexte.creer("imprime.temp")

            FileOpen(ifichier, "imprime.temp", OpenMode.Append)
            PrintLine(ifichier, "      LISTE DES LIVRES A RENDRE PAR CLASSE      ")
            PrintLine(ifichier)
            For iLiv = 0 To listeClasses.Count - 1
                PrintLine(ifichier)
                PrintLine(ifichier, listeClasses(iLiv).toUpper)
                PrintLine(ifichier)

                ' "Aucun" is printed under every class only when there are no loans at all. A
                ' class with no loans while others have some gets just its heading.
                If Not j = 0 Then
                    For icomp = 0 To j - 1
                        If afaire(icomp).classe = listeClasses(iLiv) Then
                            ' TAB(20) and TAB(50) align the name, title and number into columns.
                            PrintLine(ifichier, afaire(icomp).nom, TAB(20), afaire(icomp).titre, TAB(50), vbTab & "Numéro:   " & afaire(icomp).num)
                        End If
                    Next
                Else
                    PrintLine(ifichier, "Aucun")
                End If

            Next
            FileClose(ifichier)
        Catch
            ' A list stopped midway still closes imprime.temp, which the next print opens again.
            FileClose(ifichier)
        End Try

    End Sub
    ''' <summary>
    ''' The list is written before the dialog opens. The file is then deleted and recreated so the
    ''' next print run finds it present.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Try
            trier()
            imprimer.ShowDialog()
            Kill("imprime.temp")
            accestexte.creer("imprime.temp")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ChargementListeMot refills ComboBox4 first, and each item is then written on its own line
    ''' under a heading and a blank line.
    ''' </summary>
    Private Sub copiermotclefs()
        Try
            Dim nomcamp As String
            ChargementListeMot(ComboBox4)
            Kill("imprime.temp")
            accestexte.creer("imprime.temp")
            accestexte.ecrire("imprime.temp", "LISTE DES MOTS-CLES")
            accestexte.ecrire("imprime.temp", "")
            For Each nomcamp In ComboBox4.Items
                accestexte.ecrire("imprime.temp", nomcamp)
            Next
        Catch
        End Try
    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Try
            copiermotclefs()
            imprimer.ShowDialog()
            Kill("imprime.temp")
            accestexte.creer("imprime.temp")
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Only the height changes, between 736 and 456, and the tab control and form are resized
    ''' together.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TabControl1.Size = New Size(556, 736)
            Me.Size = New Size(556, 736)
        Else
            TabControl1.Size = New Size(556, 456)
            Me.Size = New Size(556, 456)
        End If
    End Sub


    ''' <summary>
    ''' The labels and slots are cleared so a book no longer in the top three does not stay shown.
    ''' trier also rewrites imprime.temp.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Label48.Text = Nothing : Label49.Text = Nothing : Label50.Text = Nothing

        LivresEmpruntes1 = New UtilLivre
        LivresEmpruntes2 = New UtilLivre
        LivresEmpruntes3 = New UtilLivre

        trier()
    End Sub

#End Region

End Class
