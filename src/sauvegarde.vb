Imports System.IO
''' <summary>
''' Form that copies the program's database, settings files and data folders into a folder the user
''' picks.
''' </summary>
Public Class sauvegarde
    Dim sFichier As String
    Dim tabFormat As New ArrayList
    Dim echec As Boolean ' vrai quand une copie de la sauvegarde a échoué

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If Me.FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A cancelled dialog leaves sFichier and TextBox1 unchanged.
                sFichier = FolderBrowserDialog1.SelectedPath
            Else : Exit Sub
            End If
            Dim rep As DirectoryInfo = New DirectoryInfo(sFichier)
            TextBox1.Text = rep.FullName
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim nom As String
            nom = Me.TextBox1.Text & "\"
            ' Nothing is copied and the form stays open unless the typed or chosen folder exists.
            If Directory.Exists(nom) = True Then
                echec = False
                ' Each copy runs on its own, so a missing source file does not stop the rest.
                copier("biblio01.mdb", nom & "biblio01.mdb")
                copier("biblio01_sav.mdb", nom & "biblio01_sav.mdb")
                copier("datap.bib", nom & "datap.bib")
                copier("format.bib", nom & "format.bib")
                copier("listeMots.bib", nom & "listeMots.bib")
                copier("sup.bib", nom & "sup.bib")
                copier("supclasses.bib", nom & "supclasses.bib")
                copier("suputil.bib", nom & "suputil.bib")
                copierDossier("classes", nom & "classes")
                copierDossier("couvertures", nom & "couvertures")
                copierDossier("livres", nom & "livres")
                copierDossier("utilisateurs", nom & "utilisateurs")
                ' copier and copierDossier set echec when a copy fails, and the message says so.
                MessageBox.Show(If(echec, "La sauvegarde est incomplète", "Sauvegarde effectuée"), "Attention", MessageBoxButtons.OK)
                Me.TextBox1.Text = Nothing
                Me.Close()
            End If
        Catch
        End Try
    End Sub

    Private Function copier(ByVal nom1 As String, ByVal nom2 As String)
        Try
            ' With the overwrite flag, the old copy is replaced only once the source is read, so a
            ' failed copy keeps it.
            IO.File.Copy(nom1, nom2, True)
        Catch
            ' A source file that does not exist (biblio01_sav.mdb before any erase) is no failure.
            If IO.File.Exists(nom1) Then echec = True
        End Try
    End Function

    Private Function copierDossier(ByVal nom1 As String, ByVal nom2 As String)
        Try
            Dim fso
            fso = CreateObject("Scripting.FileSystemObject")
            ' The True argument makes CopyFolder overwrite files already in the target folder.
            fso.CopyFolder(nom1, nom2, True)
        Catch
            echec = True
        End Try
    End Function


End Class
