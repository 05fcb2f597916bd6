' Stand-in for the Windows scripting FileSystemObject (COM), which does not exist here: CreateObject("Scripting.FileSystemObject") makes this class.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("Scripting.FileSystemObject")> Public Class FileSystemObject

    ''' <summary>
    ''' Copies the folder source with all it holds into destination, created when missing. Files
    ''' already there are replaced only when overwrite is True; otherwise they throw, as in COM.
    ''' </summary>
    Public Sub CopyFolder(ByVal source As String, ByVal destination As String, Optional ByVal overwrite As Boolean = True)
        ' Paths written for Windows ("dossier\classes") name the same folder here.
        source = source.Replace("\", "/")
        destination = destination.Replace("\", "/")
        If Not Directory.Exists(source) Then Throw New DirectoryNotFoundException(source)
        Directory.CreateDirectory(destination)
        For Each fichier As String In Directory.GetFiles(source)
            File.Copy(fichier, Path.Combine(destination, Path.GetFileName(fichier)), overwrite)
        Next
        For Each dossier As String In Directory.GetDirectories(source)
            CopyFolder(dossier, Path.Combine(destination, Path.GetFileName(dossier)), overwrite)
        Next
    End Sub

End Class
