''' <summary>
''' Start of the program: the pictures queued for deletion go first, while none is open, then the
''' identification window. A reader who picked a picture goes on to the main menu; when a window
''' closes, a fresh identification shows. Quitter ends the program.
''' </summary>
Module Demarrage
    Sub Main()
        Dim base As New BaseDB
        base.supimages()
        Do
            Application.Run(New identification)
            If IO.File.Exists("utilisateur.txt") Then
                Application.Run(New menuPrincipal(New textes().lire1("utilisateur.txt")))
            End If
        Loop
    End Sub
End Module
