Imports System.Reflection
Imports Mono.Data.Sqlite

' Each test sets the current folder, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh working folder for one test: a copy of donnees/ with a new biblio01.mdb made from
''' biblio01.sql, set as the current folder. While it lives, a timer answers the message boxes
''' and the modal windows that the code under test opens.
''' </summary>
Public Class DossierTest
    Implements IDisposable

    Public ReadOnly Chemin As String
    ''' <summary>The text of every message box answered, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly ancien As String = Environment.CurrentDirectory
    Private ReadOnly reponses As New Queue(Of DialogResult)
    Private ReadOnly actions As New List(Of Func(Of Form, Boolean))
    Private WithEvents minuteur As New Timer With {.Interval = 50}

    Public Sub New()
        ' The folder donnees/ of the checkout, named by the build (Bibliotheques.Tests.vbproj).
        Dim donnees As String = Path.GetFullPath(GetType(DossierTest).Assembly.GetCustomAttributes(Of AssemblyMetadataAttribute)().First(Function(a) a.Key = "donnees").Value)
        Chemin = Path.Combine(Path.GetTempPath(), "biblio-" & Guid.NewGuid().ToString("N"))
        For Each dossier As String In Directory.GetDirectories(donnees, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(dossier.Replace(donnees, Chemin))
        Next
        For Each fichier As String In Directory.GetFiles(donnees, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(Path.GetDirectoryName(fichier.Replace(donnees, Chemin)))
            File.Copy(fichier, fichier.Replace(donnees, Chemin))
        Next
        Using connexion As New SqliteConnection("Data Source=" & Path.Combine(Chemin, "biblio01.mdb"))
            connexion.Open()
            Using commande As New SqliteCommand(File.ReadAllText(Path.Combine(donnees, "biblio01.sql")), connexion)
                commande.ExecuteNonQuery()
            End Using
        End Using
        Environment.CurrentDirectory = Chemin
        minuteur.Start()
    End Sub

    ''' <summary>
    ''' The next message boxes get these answers, in order; a message box with no answer left gets
    ''' OK.
    ''' </summary>
    Public Sub Repondre(ByVal ParamArray choix() As DialogResult)
        For Each c As DialogResult In choix
            reponses.Enqueue(c)
        Next
    End Sub

    ''' <summary>
    ''' The next window of type T that shows gets this action once (which should close it when it
    ''' is modal).
    ''' </summary>
    Public Sub Quand(Of T As Form)(ByVal action As Action(Of T))
        actions.Add(Function(f As Form)
                        If Not TypeOf f Is T Then Return False
                        action(CType(f, T))
                        Return True
                    End Function)
    End Sub

    Private Sub minuteur_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles minuteur.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse f.IsDisposed Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Champ(f, "msgbox_text")))
                f.DialogResult = If(reponses.Count > 0, reponses.Dequeue(), DialogResult.OK)
                f.Close()
                Return
            End If
            For Each action As Func(Of Form, Boolean) In actions.ToArray()
                ' Taken off the list before it runs, since it may open another modal window.
                actions.Remove(action)
                If action(f) Then Return
                actions.Add(action)
            Next
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        minuteur.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Environment.CurrentDirectory = ancien
        Try
            Directory.Delete(Chemin, True)
        Catch
        End Try
    End Sub
End Class

Public Module Outils
    ''' <summary>Clicks a control through its own Click handlers, whatever tab page it is on.</summary>
    Public Sub Cliquer(ByVal controle As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(controle, {EventArgs.Empty})
    End Sub

    ''' <summary>Reads a private field, such as a form's Dim.</summary>
    Public Function Champ(ByVal objet As Object, ByVal nom As String) As Object
        Return TrouverChamp(objet.GetType(), nom).GetValue(objet)
    End Function

    ''' <summary>Sets a private field, as a file dialog of the form would.</summary>
    Public Sub FixerChamp(ByVal objet As Object, ByVal nom As String, ByVal valeur As Object)
        TrouverChamp(objet.GetType(), nom).SetValue(objet, valeur)
    End Sub

    Private Function TrouverChamp(ByVal type As Type, ByVal nom As String) As FieldInfo
        Do Until type Is Nothing
            Dim f As FieldInfo = type.GetField(nom, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If f IsNot Nothing Then Return f
            type = type.BaseType
        Loop
        Throw New MissingFieldException(nom)
    End Function

    ''' <summary>Writes a small picture file, a test's cover or portrait.</summary>
    Public Function CreerImage(ByVal nom As String) As String
        Using b As New Bitmap(8, 8)
            b.Save(nom, Imaging.ImageFormat.Png)
        End Using
        Return Path.GetFullPath(nom)
    End Function
End Module
