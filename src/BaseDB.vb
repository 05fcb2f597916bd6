' Keeps the library's books, users and classes in three DataSets filled through OLE DB adapters
' when the form loads, and answers lookups, loans, returns, searches and edits by scanning those
' rows by column position. Loans and returns change book and user rows in memory and append a line
' to a per-book text file under livres named after the cover image. Adds and deletes send the
' table back to the database through its adapter. Deletions write the picture's file name to
' sup.bib, suputil.bib or supclasses.bib, and supimages later reads these lists, removes the
' pictures and recreates empty lists. Most methods wrap their work in a Try whose empty Catch
' drops the error, so a failure returns the type's default value or leaves changes half done.
Imports System.Data.OleDb
Imports System.IO

Public Class BaseDB
    Inherits System.Windows.Forms.Form
    Public DerniereErreur As String
    ''' <summary>
    ''' These public fields are set from the designer's connection and adapters when the object is
    ''' built; the methods below use LivresAdapter, UtilisateursAdapter and ClassesAdapter directly
    ''' rather than these fields.
    ''' </summary>
    Public connection As OleDbConnection = connectionBiblio01
    Public adapterLivre As OleDbDataAdapter = LivresAdapter
    Public adapterUtil As OleDbDataAdapter = UtilisateursAdapter
    Public adapterClasses As OleDbDataAdapter = ClassesAdapter
    ''' <summary>
    ''' Writer for the history and deletion-list files; each ecrire call here passes a relative file
    ''' path and one line of text.
    ''' </summary>
    Dim texte As New textes
    Private dataLivre As DataSet
    Private dataUtil As DataSet
    Private dataClasse As DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ' gestion de la table LIVRES

    Private Sub BaseDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The three tables are filled in this order inside one Try, so a failure in one Fill
            ' leaves the later tables empty and the grids unbound; every lookup below reads only
            ' these in-memory rows and rows added since.
            LivresAdapter.Fill(Me.DataSetLivres1, "Livres")
            UtilisateursAdapter.Fill(DataSetUtilisateur1, "Utilisateurs")
            ClassesAdapter.Fill(DatasetClasses1, "classes")
            DataGrid1.DataSource = Me.DataSetLivres1.Tables("Livres")
            DataGrid2.DataSource = DataSetUtilisateur1.Tables("Utilisateurs")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' cette fonction regarde si un livre est en stock(en bibliotheque).
    ''' en entree elle prend le numero du livre en stock
    ''' en sortie elle envoie vrai ou faux
    ''' </summary>
    Public Function LivresEnStock(ByVal Num As Integer) As Boolean
        ' Returns the column 10 flag of the first row whose column 0 equals Num; an unknown number
        ' or an error leaves the default False, so False means either lent out or not found.
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If row(0) = Num Then
                    If row(10) = True Then
                        LivresEnStock = True
                    Else : LivresEnStock = False
                    End If
                    Exit Function
                End If
            Next
        Catch
        End Try
    End Function

    ''' <summary>
    ''' cette fonction regarde si un livre et absent(emprunté).
    ''' en entree elle prend le numero du livre en stock
    ''' en sortie elle envoie vrai ou faux
    ''' </summary>
    Public Function LivresAbsent(ByVal Num As Integer) As Boolean
        ' Mirror of LivresEnStock on the same flag: True only when the book exists and column 10
        ' is False; an unknown number also gives False, so both functions can return False for one
        ' number.
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If row(0) = Num Then
                    If row(10) = False Then
                        LivresAbsent = True
                    Else : LivresAbsent = False
                    End If
                    Exit Function
                End If
            Next
        Catch
        End Try
    End Function

    ''' <summary>
    ''' cette fonction verifie l'existence d'un livre (avec son numero) en basse
    ''' retourne vrai ou faux
    ''' </summary>
    Public Function LivresExiste(ByVal num As Integer) As Boolean
        Try
            Dim row As DataRow
            ' The Else branch only resets the result before the next row; the first match returns
            ' True at once, while an empty table or no match leaves False.
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If row(0) = num Then
                    LivresExiste = True
                    Exit Function
                Else : LivresExiste = False
                End If
            Next
        Catch
        End Try
    End Function

    ''' <summary>
    ''' cette fonction permet de gerer lemprunt des livres
    ''' elle modifie la base livre
    ''' </summary>
    Public Sub emprunter(ByVal numero As Integer, ByVal utilisateur As String)
        Try
            ' nbrmodif counts the book rows changed and chooses between the success message and
            ' the error branch below.
            Dim nbrmodif As Integer = 0
            Dim row1, row2 As DataRow
            Dim intitule As String
            For Each row1 In DataSetLivres1.Tables("livres").Rows
                ' Only a row with this number whose column 10 flag is True can be lent; a book
                ' already out fails this test and ends in the error branch.
                If (row1(0) = numero And row1(10) = True) Then
                    nbrmodif += 1
                    ' Column 7 counts how often the book has been lent, column 8 takes the
                    ' borrower's identifier, column 10 becomes False and column 13 the loan time;
                    ' these changes stay in the DataSet, as this method calls no adapter Update.
                    row1(7) = row1(7) + 1
                    row1(8) = utilisateur
                    row1(10) = False
                    row1(13) = Now
                    For Each row2 In DataSetUtilisateur1.Tables("Utilisateurs").Rows
                        ' Users are matched on column 5, the same value autorisationLivre compares
                        ' with book column 8; each matching user gets the book title in column 6
                        ' and a loan count raised by one in column 4, and the name is built as
                        ' column 2 then column 1.
                        If row2(5) = utilisateur Then
                            row2(6) = row1(1)
                            row2(4) = row2(4) + 1
                            intitule = row2(2).ToString & " " & row2(1).ToString
                            ' Appends the loan line to livres\<cover name>.txt, the per-book
                            ' history that supprimeLivre and EffacerToutLivres later delete.
                            texte.ecrire("livres\" & row1(9) & ".txt", row1(0) & " " & row1(1) & " emprunté par " & intitule & " le " & row1(13).ToString)
                        End If
                    Next
                End If
            Next
            ' When no user matched, intitule is still Nothing and the message simply ends after
            ' "par".
            If nbrmodif > 0 Then
                MessageBox.Show("le livre a été emprunté par " & intitule, "emprunt validé !", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else : MessageBox.Show("le livre n'a pas pu être emprunté , il n'exite pas ou est déjas sorti! recommencez", "emprun impossible!", MessageBoxButtons.OK)
                Me.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' cette fonction permet de gerer le retour de livre
    ''' </summary>
    Public Sub rendre(ByVal numero As Integer, ByVal utilisateur As String)
        Try
            Dim nbrmodif As Integer = 0
            Dim row1, row2 As DataRow
            Dim intitule As String
            For Each row1 In DataSetLivres1.Tables("livres").Rows
                ' Any absent book with this number is returned, whichever user column 8 names;
                ' column 10 goes back to True and column 14 takes the return time, while column 8
                ' keeps the last borrower and the user's counters stay as they were.
                If (row1(0) = numero And row1(10) = False) Then
                    row1(10) = True
                    row1(14) = Now
                    nbrmodif += 1
                    For Each row2 In DataSetUtilisateur1.Tables("Utilisateurs").Rows
                        If row2(5) = utilisateur Then
                            ' The name here is column 1 then column 2, the opposite order to the
                            ' loan message in emprunter.
                            intitule = row2(1).ToString & " " & row2(2).ToString
                            texte.ecrire("livres\" & row1(9) & ".txt", row1(0) & " " & row1(1) & " rendu par " & intitule & " le " & row1(14).ToString)
                        End If
                    Next
                End If
            Next
            ' As in emprunter, the rows change only in the DataSet; nbrmodif is zero when the
            ' number is unknown or the book is already in.
            If nbrmodif > 0 Then
                MessageBox.Show("le livre a été rendu", "rendre un livre", MessageBoxButtons.OK)
            Else : MessageBox.Show("le livre est déja dans la bibliothèque, ou il n'existe pas!", "action invalide", MessageBoxButtons.OK)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' cette fonction permet de recuper le nom de l'image du livre
    ''' Qu'on en face des actions sur les livres
    ''' </summary>
    Public Function afficheImage(ByVal numero As Integer) As String
        Try
            Dim row As DataRow
            ' Returns column 9, the cover file name, of the first row with this number; no match
            ' or an error gives Nothing.
            For Each row In DataSetLivres1.Tables("livres").Rows
                If row(0) = numero Then
                    afficheImage = row(9)
                    Exit Function
                Else : afficheImage = Nothing
                End If
            Next
        Catch
        End Try
    End Function

    ''' <summary>
    ''' cette fonction gère l'autorisation d'emprunt
    ''' </summary>
    Public Function autorisationLivre(ByVal utilisateur As String) As Boolean
        Try
            Dim nbr As Integer = 0
            Dim row As DataRow
            Dim row2 As DataRow
            ' 100 is the limit used when no user has column 5 equal to utilisateur; when several
            ' users match, the last one's column 7 wins.
            Dim autorisation As Integer = 100
            For Each row2 In DataSetUtilisateur1.Tables("Utilisateurs").Rows
                If row2(5) = utilisateur Then
                    autorisation = row2(7)
                End If
            Next
            ' Counts books whose column 8 names this user and whose flag is False; rendre leaves
            ' column 8 set, so the flag is what separates current loans from past ones.
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(8) = utilisateur And row(10) = False) Then
                    nbr += 1
                End If
            Next
            ' Strict comparison: with a limit of 2, a user holding 1 book may borrow (1 < 2) but
            ' one holding 2 may not (2 < 2 is False).
            If nbr < autorisation Then
                autorisationLivre = True
            Else : autorisationLivre = False
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' cette fonction est un "utils"
    ''' elle entre les informations du livre dans la listbox
    ''' </summary>
    Public Sub chargerlisteLivre(ByVal ligne As DataRow, ByVal liste As ListBox)
        Try
            ' Each entry reads number-title-author-column 12-column 11, for example
            ' 5-Title-Author-genre-colour; the search methods add the cover name to their image
            ' list in the same step.
            liste.Items.Add(ligne(0).ToString & "-" & ligne(1).ToString & _
            "-" & ligne(2).ToString & "-" & ligne(12).ToString & "-" & ligne(11).ToString)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is turned into text and compared with the Integer under VB's loose conversion; when
    ''' nothing matches a warning is shown and Nothing returned, while an error returns Nothing
    ''' without a message.
    ''' </summary>
    Public Function chercherNumLivre(ByVal numero As Integer) As String
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If row(0).ToString = numero Then
                    chercherNumLivre = row(9)
                    Exit Function
                End If
            Next
            MessageBox.Show("le livre n'existe pas ", "attention", MessageBoxButtons.OK)
            Return Nothing
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Same search limited to books whose column 10 flag is True; a book that is out and an unknown
    ''' number both give the same warning.
    ''' </summary>
    Public Function chercherNumLivrePresent(ByVal numero As Integer) As String
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If (row(0).ToString = numero And row(10) = True) Then
                    chercherNumLivrePresent = row(9)
                    Exit Function
                End If
            Next
            MessageBox.Show("le livre n'est pas présent ", "attention", MessageBoxButtons.OK)
            Return Nothing
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Counterpart for books that are out: only rows with column 10 False match, so a present book
    ''' and an unknown number share one warning.
    ''' </summary>
    Public Function chercheLivreAbsent(ByVal numero As Integer) As String
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If (row(0).ToString = numero And row(10) = False) Then
                    chercheLivreAbsent = row(9)
                    Exit Function
                End If
            Next
            MessageBox.Show("le livre est déja présent ou n'existe pas! ", "attention", MessageBoxButtons.OK)
            Return Nothing
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Shows a book's title, author, trimmed column 6, loan count, column 11 and column 12 with its
    ''' cover; if several rows share the number, the last one shown stays on screen.
    ''' </summary>
    Public Sub chercheLivresup(ByVal numero As Integer, _
    ByVal boite1 As TextBox, ByVal boite2 As TextBox, ByVal boite3 As TextBox, _
    ByVal boite4 As TextBox, ByVal boite5 As TextBox, ByVal boite6 As TextBox, _
    ByVal boiteimage As PictureBox)
        Try
            Dim compteur As Integer = 0
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("Livres").Rows
                If row(0).ToString = numero Then
                    ' The cover is loaded from couvertures\<column 9>; if that file cannot be
                    ' read, the exception ends the method before any box is set.
                    boiteimage.Image = Image.FromFile(Path.Combine("couvertures", row(9)))
                    boite1.Text = row(1)
                    boite2.Text = row(2)
                    ' Remove(11, 8) drops eight characters from index 11, so a 19-character value
                    ' keeps its first 11; a shorter text throws, leaving only the picture and the
                    ' first two boxes updated.
                    boite3.Text = row(6).ToString.Remove(11, 8)
                    boite4.Text = row(7).ToString
                    boite5.Text = row(11)
                    boite6.Text = row(12)
                    compteur += 1
                End If
            Next
            ' compteur stays 0 when no row matches, and then every box and the picture are emptied
            ' so a previous book's data is not left on screen.
            If compteur = 0 Then
                boiteimage.Image = Nothing
                boite1.Text = Nothing
                boite2.Text = Nothing
                boite3.Text = Nothing
                boite4.Text = Nothing
                boite5.Text = Nothing
                boite6.Text = Nothing
            End If
        Catch
        End Try
    End Sub

    Public Sub chercherLivre1(ByVal texte1 As String, ByVal place1 As Integer, _
    ByVal listebox As ListBox, ByVal tableauImage As ArrayList)
        ' place1 is a column index of the Livres table and texte1 must equal that column's value
        ' exactly; each match appends a list line and its cover name in the same order, and
        ' neither list is cleared here, so earlier results remain.
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(place1) = texte1) Then
                    Me.chargerlisteLivre(row, listebox)
                    tableauImage.Add(row(9).ToString)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' One equal column is enough (Or, not And), and Or evaluates every test, so a DBNull in any
    ''' tested column raises an error that ends the search with the results found so far.
    ''' </summary>
    Public Sub chercherLivre2(ByVal texte1 As String, ByVal place1 As Integer, _
    ByVal texte2 As String, ByVal place2 As Integer, _
    ByVal listebox As ListBox, ByVal tableauImage As ArrayList)
        Dim row As DataRow
        Try
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(place1) = texte1) Or (row(place2) = texte2) Then
                    Me.chargerlisteLivre(row, listebox)
                    tableauImage.Add(row(9).ToString)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Three-column version: a row matches when any of the three columns equals its text.
    ''' </summary>
    Public Sub chercherLivre3(ByVal texte1 As String, ByVal place1 As Integer, _
    ByVal texte2 As String, ByVal place2 As Integer, _
    ByVal texte3 As String, ByVal place3 As Integer, _
    ByVal listebox As ListBox, ByVal tableauImage As ArrayList)
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(place1) = texte1) Or (row(place2) = texte2) Or (row(place3) = texte3) Then
                    Me.chargerlisteLivre(row, listebox)
                    tableauImage.Add(row(9).ToString)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Four-column version; the line break only continues the same Or chain of tests.
    ''' </summary>
    Public Sub chercherLivre4(ByVal texte1 As String, ByVal place1 As Integer, _
    ByVal texte2 As String, ByVal place2 As Integer, _
    ByVal texte3 As String, ByVal place3 As Integer, _
    ByVal texte4 As String, ByVal place4 As Integer, _
    ByVal listebox As ListBox, ByVal tableauImage As ArrayList)
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(place1) = texte1) Or (row(place2) = texte2) Or _
                (row(place3) = texte3) Or (row(place4) = texte4) Then
                    Me.chargerlisteLivre(row, listebox)
                    tableauImage.Add(row(9).ToString)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Five-column version, with the same matching and appending as chercherLivre1.
    ''' </summary>
    Public Sub chercherLivre5(ByVal texte1 As String, ByVal place1 As Integer, _
    ByVal texte2 As String, ByVal place2 As Integer, _
    ByVal texte3 As String, ByVal place3 As Integer, _
    ByVal texte4 As String, ByVal place4 As Integer, _
    ByVal texte5 As String, ByVal place5 As Integer, _
    ByVal listebox As ListBox, ByVal tableauImage As ArrayList)
        Try
            Dim row As DataRow
            For Each row In DataSetLivres1.Tables("livres").Rows
                If (row(place1) = texte1) Or (row(place2) = texte2) Or _
                (row(place3) = texte3) Or (row(place4) = texte4) Or _
                (row(place5) = texte5) Then
                    Me.chargerlisteLivre(row, listebox)
                    tableauImage.Add(row(9).ToString)
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The caller supplies the number nume; the row starts present with column 10 True, zero loans,
    ''' borrower "aucun" and the creation time in column 6, the value chercheLivresup trims for
    ''' display.
    ''' </summary>
    Public Sub ajouterLivre(ByVal titre As String, ByVal auteur As String, _
    ByVal mot1 As String, ByVal mot2 As String, ByVal mot3 As String, _
    ByVal image As String, ByVal couleur As String, ByVal genre As String, _
    ByVal boite As TextBox, ByVal nume As Integer)
        Try
            Dim row As DataRow
            row = Me.DataSetLivres1.Tables("livres").NewRow
            row(0) = nume
            row(1) = titre
            row(2) = auteur
            row(3) = mot1
            row(4) = mot2
            row(5) = mot3
            row(6) = Now
            row(7) = 0
            row(8) = "aucun"
            row(9) = image
            row(10) = True
            row(11) = couleur
            row(12) = genre
            Me.DataSetLivres1.Tables("livres").Rows.Add(row)
            ' The number is shown and the history file started before Update writes the row, so if
            ' Update fails the row exists only in the DataSet.
            boite.Text = row(0)
            texte.ecrire("livres\" & row(9) & ".txt", "créé le " & Now.ToString)
            Me.LivresAdapter.Update(Me.DataSetLivres1, "Livres")
        Catch
        End Try
    End Sub

    Public Sub supprimeLivre(ByVal num As Integer)
        Dim row As DataRow
        Try
            For Each row In Me.DataSetLivres1.Tables("Livres").Rows
                If row(0) = num Then
                    ' The cover name is queued in sup.bib rather than deleted now; supimages
                    ' removes the picture later.
                    texte.ecrire("sup.bib", row(9))
                    ' The history file is deleted before the row; one already gone (a second book
                    ' with the same cover name) does not keep the row.
                    If File.Exists(Path.Combine("livres", row(9) & ".txt")) Then Kill("livres\" & row(9) & ".txt")
                    row.Delete()
                    LivresAdapter.Update(Me.DataSetLivres1, "Livres")
                    ' Update removes the deleted row from the table being looped over, so the loop
                    ' must stop here; only the first row with this number is deleted.
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub

    Public Sub EffacerToutLivres()
        Dim row As DataRow
        Try
            ' Rows loaded by Fill are only marked Deleted inside the loop, which keeps the
            ' collection whole for For Each; the single Update afterwards sends every deletion at
            ' once.
            For Each row In Me.DataSetLivres1.Tables("Livres").Rows
                If File.Exists(Path.Combine("livres", row(9) & ".txt")) Then Kill("livres\" & row(9) & ".txt")
                texte.ecrire("sup.bib", row(9))
                row.Delete()
            Next
            Me.DataSetLivres1.EnforceConstraints = False
            LivresAdapter.Update(DataSetLivres1, "livres")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the smallest number missing from column 0, counting from 1: sorted values 1, 2, 4
    ''' give 3 because index 2 holds 4 &gt; 3, values 1, 2, 3 give 4, and an empty table gives 1.
    ''' </summary>
    Public Function NumLigneVide(ByVal table As DataTable) As Integer
        Try
            Dim tableau As New ArrayList
            Dim row As DataRow
            For Each row In table.Rows
                tableau.Add(row(0))
                ' Sorting inside the loop re-sorts after every row; only the final order matters
                ' for the scan below.
                tableau.Sort()
            Next
            Dim i As Integer
            For i = 0 To tableau.Count - 1
                ' Duplicates push the result up: 1, 1, 2 never has tableau(i) > i + 1, so the
                ' result is Count + 1 = 4.
                If tableau(i) > i + 1 Then
                    NumLigneVide = i + 1
                    Exit Function
                End If
            Next
            NumLigneVide = tableau.Count + 1
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Works through the three deletion lists in a fixed order, couvertures then utilisateurs then
    ''' classes; each line names a file in that folder, and after its pass the list is deleted and
    ''' recreated by texte.creer, so each name is processed once.
    ''' </summary>
    Public Sub supimages()
        Dim numfich As Integer
        Try
            ' One file number from FreeFile serves all three lists; each list is closed before the
            ' next FileOpen reuses it.
            numfich = FreeFile()
            Dim chaine As String
            FileOpen(numfich, "sup.bib", OpenMode.Input)
            While EOF(numfich) = False
                chaine = LineInput(numfich)
                ' Names whose file is already gone are skipped; the attributes are set to Normal
                ' so that a read-only picture can be removed by Kill.
                If File.Exists(Path.Combine("couvertures", chaine)) = True Then
                    Dim fich As New FileInfo(Path.Combine("couvertures", chaine))
                    fich.Attributes = FileAttributes.Normal
                    Kill("couvertures\" & chaine)
                End If
            End While
            FileClose(numfich)
            Kill("sup.bib")
            texte.creer("sup.bib")
            ' If suputil.bib does not exist, FileOpen throws and the Catch below skips the classes
            ' list as well.
            FileOpen(numfich, "suputil.bib", OpenMode.Input)
            While EOF(numfich) = False
                chaine = LineInput(numfich)
                If File.Exists(Path.Combine("utilisateurs", chaine)) = True Then
                    Dim fich As New FileInfo(Path.Combine("utilisateurs", chaine))
                    fich.Attributes = FileAttributes.Normal
                    Kill("utilisateurs\" & chaine)
                End If
            End While
            FileClose(numfich)
            Kill("suputil.bib")
            texte.creer("suputil.bib")
            FileOpen(numfich, "supclasses.bib", OpenMode.Input)
            While EOF(numfich) = False
                chaine = LineInput(numfich)
                If File.Exists(Path.Combine("classes", chaine)) = True Then
                    Dim fich As New FileInfo(Path.Combine("classes", chaine))
                    fich.Attributes = FileAttributes.Normal
                    Kill("classes\" & chaine)
                End If
            End While
            FileClose(numfich)
            Kill("supclasses.bib")
            texte.creer("supclasses.bib")
        Catch
            ' A picture that cannot be deleted stops the lists here; the one being read is closed.
            FileClose(numfich)
        End Try
    End Sub

    ''' <summary>
    ''' se renseigne si un fichier image existe et retour vrai ou faux
    ''' </summary>
    Public Function imageexiste(ByVal nom As String) As Boolean
        ' Looks only at column 9 of the Livres rows, not at the couvertures folder; no match or an
        ' error returns the default False.
        Try
            Dim row As DataRow
            For Each row In Me.DataSetLivres1.Tables("Livres").Rows
                If row(9) = nom Then
                    Return True
                End If
            Next
        Catch
        End Try
    End Function

    ' gestion de la table utilisateur

    Public Sub ajoutUtil(ByVal Nom As String, ByVal prenom As String, _
    ByVal classe As String, ByVal autorisation As Integer, _
    ByVal image As String, ByVal boite As TextBox)
        ' The user number is the first gap found by NumLigneVide, so with users 1, 2 and 4 a new
        ' user gets 3; column 5 holds the image name, which is also the identifier emprunter and
        ' autorisationLivre match on.
        Try
            Dim row As DataRow
            row = Me.DataSetUtilisateur1.Tables("Utilisateurs").NewRow
            row(0) = Me.NumLigneVide(DataSetUtilisateur1.Tables("utilisateurs"))
            row(1) = Nom
            row(2) = prenom
            row(3) = classe
            ' Column 4 starts the loan count at 0 and column 6, the last title borrowed, at
            ' "aucun"; column 7 is the loan limit autorisationLivre reads.
            row(4) = 0
            row(5) = image
            row(6) = "aucun"
            row(7) = autorisation
            Me.DataSetUtilisateur1.Tables("Utilisateurs").Rows.Add(row)
            ' boite shows the new number before Update writes the row to the database.
            boite.Text = row(0)
            Me.UtilisateursAdapter.Update(Me.DataSetUtilisateur1, "Utilisateurs")
        Catch
        End Try
    End Sub

    Public Sub SupprimeUtil(ByVal num As Integer)
        Try
            Dim row As DataRow
            For Each row In Me.DataSetUtilisateur1.Tables("Utilisateurs").Rows
                If row(0) = num Then
                    ' The user's image name is queued in suputil.bib for supimages; Exit Sub after
                    ' Update stops the loop once the row has been removed from the table.
                    texte.ecrire("suputil.bib", row(5))
                    row.Delete()
                    UtilisateursAdapter.Update(Me.DataSetUtilisateur1, "Utilisateurs")
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub

    Public Sub effacerToutUtil()
        Dim row As DataRow
        Try
            For Each row In Me.DataSetUtilisateur1.Tables("utilisateurs").Rows
                ' Same batch pattern as EffacerToutLivres: every image name is queued, rows are
                ' marked Deleted, and one Update sends them all.
                texte.ecrire("suputil.bib", row(5))
                row.Delete()
            Next
            Me.DataSetUtilisateur1.EnforceConstraints = False
            Me.UtilisateursAdapter.Update(Me.DataSetUtilisateur1, "utilisateurs")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True when any user row has this number in column 0; no match or an error returns False.
    ''' </summary>
    Public Function numLigneExiste(ByVal num As Integer) As Boolean
        Try
            Dim row As DataRow
            For Each row In DataSetUtilisateur1.Tables("Utilisateurs").Rows
                If row(0) = num Then
                    Return True
                End If
            Next
        Catch
        End Try
    End Function

    ' gestion des classes

    Public Sub ajouterClasse(ByVal nom As String, ByVal NomImage As String, ByVal boite1 As TextBox)
        ' Column 0 holds the image name, which SupClasse queues for deletion; column 1 holds the
        ' name SupClasse matches on.
        Try
            Dim row As DataRow
            row = Me.DatasetClasses1.Tables("classes").NewRow
            row(0) = NomImage
            row(1) = nom
            Me.DatasetClasses1.Tables("classes").Rows.Add(row)
            ' boite1 receives the image name, not the class name.
            boite1.Text = row(0)
            Me.ClassesAdapter.Update(Me.DatasetClasses1, "classes")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Deletes only the first class with this name after queuing its image in supclasses.bib; user
    ''' rows whose column 3 names the class stay as they are.
    ''' </summary>
    Public Sub SupClasse(ByVal nom As String)
        Try
            Dim row As DataRow
            For Each row In Me.DatasetClasses1.Tables("classes").Rows
                If row(1) = nom Then
                    texte.ecrire("supclasses.bib", row(0))
                    row.Delete()
                    ClassesAdapter.Update(Me.DatasetClasses1, "classes")
                    Exit Sub
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True when at least one user's column 3 equals nom exactly; an empty table, no match or an
    ''' error returns False.
    ''' </summary>
    Public Function VerifClasseUtil(ByVal nom As String) As Boolean
        Try
            Dim compteur As Integer = 0
            Dim row As DataRow
            For Each row In Me.DataSetUtilisateur1.Tables("Utilisateurs").Rows
                If nom = row(3) Then
                    compteur += 1
                End If
            Next
            If compteur > 0 Then
                VerifClasseUtil = True
            Else : VerifClasseUtil = False
            End If

        Catch
        End Try
    End Function

End Class
