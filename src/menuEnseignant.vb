''' <summary>
''' The teacher's menu: each button opens its window modally (books, users, classes, backup and
''' the database grids); Fermer closes the menu.
''' </summary>
Public Class menuEnseignant

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' gestion des livres
        Try
            Dim f As New Livres
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' gestion des utilisateurs
        Try
            Dim f As New Utilisateurs
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' gestion des classes
        Try
            Dim f As New Classes
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' sauvegarde de la base et des dossiers
        Try
            Dim f As New sauvegarde
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' grilles des livres et des utilisateurs
        Try
            Dim f As New BaseDB
            f.ShowDialog()
            f.Dispose()
        Catch

        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Me.Close()

    End Sub
End Class
