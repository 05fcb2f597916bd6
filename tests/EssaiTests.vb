Public Class EssaiTests
    <Fact>
    Public Sub Essai()
        Using d As New DossierTest()
            d.Repondre(DialogResult.Yes)
            Assert.Equal(DialogResult.Yes, MessageBox.Show("bonjour", "titre", MessageBoxButtons.YesNo))
            Assert.Equal("bonjour", d.Messages(0))
            Assert.True(File.Exists("biblio01.mdb"))
        End Using
    End Sub
End Class
