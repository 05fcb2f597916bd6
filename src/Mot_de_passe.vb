''' <summary>
''' Password dialog opened by "Menu Enseignant" on the identification window. The password is the
''' first line of datap.bib in the current folder; while that file is empty the program is new and
''' the password typed is kept. The right password opens the teacher's menu; when that menu closes,
''' this dialog and the identification window close, so that the start shows a fresh one.
''' </summary>
Public Class Mot_de_passe
    Dim fenetre As identification ' fenetre d'identification qui a ouvert ce dialogue
    Dim tex As New textes

    Public Sub New(ByVal fenetre As identification)
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.fenetre = fenetre
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' procedure de verification du mot de passe
        Try
            If tex.estvide("datap.bib") Then
                ' Première utilisation : le mot de passe tapé est gardé. An empty one writes a
                ' blank line, so datap.bib still counts as empty and the next one typed is kept.
                tex.ecrirenouveau("datap.bib", TextBox1.Text)
            ElseIf TextBox1.Text <> tex.lire1("datap.bib") Then
                MessageBox.Show("mot de passe incorrect", "Attention", MessageBoxButtons.OK)
                TextBox1.Text = ""
                Exit Sub
            End If
            ' le menu enseignant est ouvert, puis on revient à une identification neuve
            Dim f As New menuEnseignant
            f.ShowDialog()
            f.Dispose()
            Me.Close()
            ' fermer runs once this dialog's ShowDialog has returned: under Mono, closing the
            ' identification window while this dialog still runs its loop leaves the start waiting.
            fenetre.BeginInvoke(New MethodInvoker(AddressOf fenetre.fermer))
        Catch

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub
End Class
