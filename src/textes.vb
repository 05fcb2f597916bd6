Imports System.IO
''' <summary>
''' Line-based text file helpers built on the FileOpen/LineInput file-number calls. Every method
''' swallows its errors.
''' </summary>
Public Class textes
    ''' <summary>
    ''' True only when a whole line equals mot exactly, case included. On error the result stays
    ''' False.
    ''' </summary>
    Public Function chercher(ByVal nom As String, ByVal mot As String) As Boolean
        Try
            Dim sr As String
            Dim ajout As Integer = 0
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                sr = LineInput(nFich)
                If sr = mot Then
                    ajout = 1
                End If
            Loop
            FileClose(nFich)
            If ajout = 1 Then
                chercher = True
            Else
                chercher = False
            End If
        Catch
        End Try
    End Function

    Public Sub creer(ByVal nom As String)
        Try
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en écriture 
            FileOpen(nFich, nom, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            FileClose(nFich)
        Catch
        End Try
    End Sub
    Public Sub ecrire2(ByVal nom As String, ByVal mot As String)
        Try
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en ajout 
            FileOpen(nFich, nom, OpenMode.Append, OpenAccess.Default, OpenShare.Default)
            ' Écrit les lignes dans le fichier
            Print(nFich, mot)
            ' Ferme le fichier
            FileClose(nFich)
        Catch
        End Try
    End Sub

    Public Sub ecrire(ByVal nom As String, ByVal mot As String)
        Try
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en ajout 
            FileOpen(nFich, nom, OpenMode.Append, OpenAccess.Default, OpenShare.Default)
            ' Écrit les lignes dans le fichier
            PrintLine(nFich, mot)
            ' Ferme le fichier
            FileClose(nFich)
        Catch
        End Try
    End Sub

    Public Sub ChargerProg(ByVal CheminProgramme, ByVal CheminFichier)
        Try
            ' The two values are joined as given by a single space.
            Shell(CheminProgramme & " " & CheminFichier, AppWinStyle.NormalFocus)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counts every line, blank ones included. Gives 0 for an empty file or on error.
    ''' </summary>
    Public Function NbLignes(ByVal nom As String) As Integer
        Try
            Dim sr As String
            Dim nFich As Integer = FreeFile()
            Dim nbre As Integer = 0
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                sr = LineInput(nFich)
                nbre = nbre + 1
            Loop
            ' Ferme le fichier
            FileClose(nFich)
            NbLignes = nbre
        Catch
        End Try
    End Function

    Public Sub ecrirenouveau(ByVal nom As String, ByVal texte As String)
        Try
            Dim nFich As Integer = FreeFile()
            ' Ouvre le fichier en écriture 
            FileOpen(nFich, nom, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            ' Écrit les lignes dans le fichier
            PrintLine(nFich, texte)
            ' Ferme le fichier
            FileClose(nFich)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True only when every line is empty. A line of spaces counts as text. On error the result
    ''' stays False.
    ''' </summary>
    Public Function estvide(ByVal nom As String) As Boolean
        Try
            Dim sr As String
            Dim nFich As Integer = FreeFile()
            Dim nbre As Integer = 0
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                sr = LineInput(nFich)
                If sr <> "" Then
                    nbre = nbre + 1
                End If
            Loop
            ' Ferme le fichier
            FileClose(nFich)
            If nbre = 0 Then
                estvide = True
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Removes every line equal to ligne, not just the first. It rewrites the other lines into
    ''' copie.txt in the current folder, then replaces nom with it.
    ''' </summary>
    Public Sub supprimeLigne(ByVal nom As String, ByVal ligne As String)
        Try
            Dim sr As String
            Dim nFich As Integer = FreeFile()
            ' Empties any copie.txt left by an earlier call before lines are appended.
            creer("copie.txt")
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne et copie les autres lignes jusqu'à la fin du fichier
            Do Until EOF(nFich)
                sr = LineInput(nFich)
                If sr <> ligne Then
                    ecrire("copie.txt", sr)
                End If
            Loop
            ' Ferme le fichier
            FileClose(nFich)
            ' creer and ecrire swallow their errors, so nom is deleted only once its copy exists.
            If Not IO.File.Exists("copie.txt") Then Exit Sub
            ' The source is closed before Kill, since an open file cannot be deleted.
            Kill(nom)
            Rename("copie.txt", nom)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Returns the 1-based number of the first matching line. With no match it gives the line count
    ''' plus one, e.g. 4 for a three-line file. On error it gives 0.
    ''' </summary>
    Public Function TrouveNumLigne(ByVal nom As String, ByVal ligne As String) As Integer
        Try
            Dim nFich As Integer = FreeFile()
            Dim i As Integer = 1
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, nom, OpenMode.Input)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                If ligne = LineInput(nFich) Then
                    Exit Do
                Else : i = i + 1
                End If
            Loop
            ' Ferme le fichier
            FileClose(nFich)
            TrouveNumLigne = i
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Reads only the first line. If the file is missing, End stops the whole application. An empty
    ''' file gives Nothing.
    ''' </summary>
    Public Function lire1(ByVal nom As String) As String
        Try
            Dim sr As String
            Dim nFich As Integer = FreeFile()
            If IO.File.Exists(nom) = True Then
                ' Ouvre le fichier en lecture 
                FileOpen(nFich, nom, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
                ' Lit la première ligne du fichier, s'il en a une
                If Not EOF(nFich) Then sr = LineInput(nFich)
                ' Ferme le fichier
                FileClose(nFich)
                lire1 = sr
            Else
                End
            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Only lowercase é, è, à and ù are replaced before lowering, so "Été" gives "éte". Nothing
    ''' gives Nothing.
    ''' </summary>
    Public Function formatage(ByVal tex As String) As String
        Try
            Dim text As String
            text = tex.Replace("é", "e")
            text = text.Replace("è", "e")
            text = text.Replace("à", "a")
            text = text.Replace("ù", "u")
            text = text.ToLower
            formatage = text
        Catch
        End Try
    End Function

End Class
