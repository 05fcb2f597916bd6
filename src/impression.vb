''' <summary>
''' Shows the lines of imprime.temp, written by the Livres window before each print, and prints
''' them on the default printer.
''' </summary>
Public Class impression
    ' les lignes lues dans imprime.temp
    Dim lignes As New ArrayList
    ' la prochaine ligne à imprimer
    Dim iLigne As Integer
    Dim police As New Font("Courier New", 10)

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    ' The same window is shown again for each print, so the file is read each time it appears.
    Private Sub impression_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Try
            If Me.Visible = False Then Exit Sub
            Dim nFich As Integer = FreeFile()
            lignes.Clear()
            ' Ouvre le fichier en lecture 
            FileOpen(nFich, "imprime.temp", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            ' Lit ligne par ligne jusqu'à la fin du fichier
            Do Until EOF(nFich)
                lignes.Add(LineInput(nFich))
            Loop
            FileClose(nFich)
            TextBox1.Lines = CType(lignes.ToArray(GetType(String)), String())
        Catch
            MessageBox.Show("impossible de lire imprime.temp", "attention")
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            iLigne = 0
            PrintDocument1.Print()
        Catch
            MessageBox.Show("impossible d'imprimer", "attention")
        End Try
    End Sub

    ' Draws the lines that fit on the page; HasMorePages asks for another page for the rest.
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            ' Mono's printer graphics take the hundredths of an inch (MarginBounds, the font) as
            ' points, which draws the page 100/72 too large: it is scaled back to its real size. The
            ' same graphics serve every page, so the scale is set, not multiplied.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
            Dim y As Single = e.MarginBounds.Top
            Dim format As New StringFormat
            ' les tabulations tous les 8 caractères, comme à l'écran
            format.SetTabStops(0, New Single() {e.Graphics.MeasureString("MMMMMMMM", police).Width})
            Do While iLigne < lignes.Count And y + police.GetHeight(e.Graphics) <= e.MarginBounds.Bottom
                e.Graphics.DrawString(lignes(iLigne), police, Brushes.Black, e.MarginBounds.Left, y, format)
                y = y + police.GetHeight(e.Graphics)
                iLigne = iLigne + 1
            Loop
            e.HasMorePages = iLigne < lignes.Count
        Catch
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
