Partial Public Class Livres
    Inherits System.Windows.Forms.Form

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            ' la fenêtre d'impression, montrée à chaque impression, part avec la fenêtre des livres
            imprimer.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button5 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Button10 = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label35 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Button14 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBox38 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.TextBox39 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label34 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button17 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label39 = New System.Windows.Forms.Label
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Button22 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage6})
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(556, 456)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TextBox1, Me.Label2, Me.TextBox2, Me.Label3, Me.ComboBox1, Me.Label4, Me.ComboBox2, Me.Label5, Me.ComboBox3, Me.Label6, Me.TextBox6, Me.Label7, Me.TextBox7, Me.Label8, Me.NumericUpDown5, Me.Button4, Me.PictureBox1, Me.Label33, Me.TextBox8, Me.Label9, Me.TextBox9, Me.Label10, Me.TextBox10, Me.Button1, Me.Button2, Me.Button3})
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Ajouter"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "titre"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(120, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "auteur"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(120, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "mot-clé 1"
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(120, 72)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 21)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "mot-clé 2"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(120, 100)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "mot-clé 3"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(120, 128)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(200, 21)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "couleur"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(120, 156)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(200, 20)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "genre"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(120, 184)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(200, 20)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 212)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "numéro du livre"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(120, 212)
        Me.NumericUpDown5.Maximum = New Decimal(100000)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(80, 20)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(344, 14)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(180, 24)
        Me.Button4.Text = "choisir la couverture"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(364, 44)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(344, 212)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 20)
        Me.Label33.Text = "couverture"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(414, 212)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(110, 20)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 20)
        Me.Label9.Text = "couverture enregistrée sous"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(190, 256)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(200, 20)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 20)
        Me.Label10.Text = "numéro enregistré"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(190, 284)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 340)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.Text = "ajouter"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(130, 340)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.Text = "effacer"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(424, 340)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(100, 28)
        Me.Button3.Text = "fermer"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.GroupBox2, Me.PictureBox2, Me.Button6, Me.Button7, Me.Button8})
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Supprimer"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.NumericUpDown1, Me.Button5})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(516, 56)
        Me.GroupBox1.Text = "livre à supprimer"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "numéro du livre"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(120, 22)
        Me.NumericUpDown1.Maximum = New Decimal(100000)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(80, 20)
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(220, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 24)
        Me.Button5.Text = "rechercher"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label12, Me.TextBox11, Me.Label13, Me.TextBox12, Me.Label14, Me.TextBox13, Me.Label15, Me.TextBox14, Me.Label16, Me.TextBox15, Me.Label17, Me.TextBox16})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(340, 200)
        Me.GroupBox2.Text = "le livre"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "titre"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(120, 24)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(200, 20)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "auteur"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(120, 52)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(200, 20)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "entré le"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(120, 80)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(200, 20)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "emprunts"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(120, 108)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(200, 20)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "couleur"
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(120, 136)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(200, 20)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(16, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "genre"
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(120, 164)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(200, 20)
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(370, 80)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(140, 180)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(16, 340)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 28)
        Me.Button6.Text = "supprimer"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(130, 340)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 28)
        Me.Button7.Text = "effacer"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(424, 340)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(100, 28)
        Me.Button8.Text = "fermer"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label18, Me.NumericUpDown2, Me.Button10, Me.GroupBox3, Me.PictureBox3, Me.Button11, Me.Button9})
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Détails"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 12)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "numéro du livre"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(120, 10)
        Me.NumericUpDown2.Maximum = New Decimal(100000)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(80, 20)
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(220, 8)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 24)
        Me.Button10.Text = "afficher"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label19, Me.TextBox17, Me.Label20, Me.TextBox18, Me.Label21, Me.TextBox19, Me.Label22, Me.TextBox20, Me.Label23, Me.TextBox21, Me.Label24, Me.TextBox22, Me.Label25, Me.TextBox23, Me.Label26, Me.TextBox24, Me.Label27, Me.TextBox25, Me.Label28, Me.TextBox26, Me.Label29, Me.TextBox27, Me.Label30, Me.TextBox28, Me.Label31, Me.TextBox29, Me.Label32, Me.TextBox30})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(372, 220)
        Me.GroupBox3.Text = "le livre"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 20)
        Me.Label19.Text = "titre"
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(78, 20)
        Me.TextBox17.Name = "TextBox17"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 20)
        Me.Label20.Text = "auteur"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(78, 48)
        Me.TextBox18.Name = "TextBox18"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 20)
        Me.Label21.Text = "mot-clé 1"
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(78, 76)
        Me.TextBox19.Name = "TextBox19"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.Text = "mot-clé 2"
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(78, 104)
        Me.TextBox20.Name = "TextBox20"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 20)
        Me.Label23.Text = "mot-clé 3"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(78, 132)
        Me.TextBox21.Name = "TextBox21"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 160)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 20)
        Me.Label24.Text = "entré le"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(78, 160)
        Me.TextBox22.Name = "TextBox22"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 188)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 20)
        Me.Label25.Text = "emprunts"
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(78, 188)
        Me.TextBox23.Name = "TextBox23"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(186, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(80, 20)
        Me.Label26.Text = "emprunteur"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(266, 20)
        Me.TextBox24.Name = "TextBox24"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(186, 48)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.Text = "couverture"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(266, 48)
        Me.TextBox25.Name = "TextBox25"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(186, 76)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 20)
        Me.Label28.Text = "présence"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(266, 76)
        Me.TextBox26.Name = "TextBox26"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(186, 104)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 20)
        Me.Label29.Text = "couleur"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(266, 104)
        Me.TextBox27.Name = "TextBox27"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(186, 132)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 20)
        Me.Label30.Text = "genre"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(266, 132)
        Me.TextBox28.Name = "TextBox28"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(186, 160)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 20)
        Me.Label31.Text = "pris le"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(266, 160)
        Me.TextBox29.Name = "TextBox29"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(186, 188)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 20)
        Me.Label32.Text = "rendu le"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(266, 188)
        Me.TextBox30.Name = "TextBox30"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(392, 48)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(136, 180)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(16, 340)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(100, 28)
        Me.Button11.Text = "effacer"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(424, 340)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(100, 28)
        Me.Button9.Text = "fermer"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label35, Me.NumericUpDown3, Me.Button14, Me.GroupBox4, Me.PictureBox4, Me.Button15, Me.Button16, Me.Button13, Me.Button12})
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Modifier"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(16, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "numéro du livre"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(120, 10)
        Me.NumericUpDown3.Maximum = New Decimal(100000)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(80, 20)
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(220, 8)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 24)
        Me.Button14.Text = "charger"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label36, Me.TextBox44, Me.Label38, Me.TextBox43, Me.Label42, Me.ComboBox5, Me.Label43, Me.ComboBox6, Me.Label44, Me.ComboBox7, Me.Label45, Me.TextBox38, Me.Label46, Me.TextBox39, Me.Label47, Me.TextBox32})
        Me.GroupBox4.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(372, 250)
        Me.GroupBox4.Text = "le livre"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(16, 24)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "titre"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(120, 24)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(236, 20)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(16, 52)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "auteur"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(120, 52)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(236, 20)
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(16, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "mot-clé 1"
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(120, 80)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(236, 21)
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(16, 108)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "mot-clé 2"
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(120, 108)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(236, 21)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 136)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "mot-clé 3"
        '
        'ComboBox7
        '
        Me.ComboBox7.Location = New System.Drawing.Point(120, 136)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(236, 21)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(16, 164)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "couleur"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(120, 164)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(236, 20)
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(16, 192)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "genre"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(120, 192)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(236, 20)
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(16, 220)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "couverture"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(120, 220)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(236, 20)
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(392, 48)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(136, 180)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(392, 236)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(136, 24)
        Me.Button15.Text = "nouvelle couverture"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(16, 340)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 28)
        Me.Button16.Text = "enregistrer"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(130, 340)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 28)
        Me.Button13.Text = "effacer"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(424, 340)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 28)
        Me.Button12.Text = "fermer"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label34, Me.NumericUpDown4, Me.Button17, Me.ListBox1, Me.PictureBox5, Me.Button18, Me.Button19})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Historique"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(16, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "numéro du livre"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(120, 10)
        Me.NumericUpDown4.Maximum = New Decimal(100000)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(80, 20)
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(220, 8)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(100, 24)
        Me.Button17.Text = "afficher"
        '
        'ListBox1
        '
        Me.ListBox1.HorizontalScrollbar = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 44)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(360, 277)
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(392, 44)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(136, 180)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(16, 340)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 28)
        Me.Button18.Text = "effacer"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(424, 340)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 28)
        Me.Button19.Text = "fermer"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label39, Me.Button24, Me.Label48, Me.Label49, Me.Label50, Me.Button23, Me.Label37, Me.ComboBox4, Me.Button22, Me.CheckBox1, Me.Button20, Me.Button21})
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Outils"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(16, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(300, 20)
        Me.Label39.Text = "les trois livres les plus empruntés"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(344, 8)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 24)
        Me.Button24.Text = "actualiser"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(16, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(508, 20)
        Me.Label48.Visible = False
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(16, 64)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(508, 20)
        Me.Label49.Visible = False
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(16, 88)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(508, 20)
        Me.Label50.Visible = False
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(16, 128)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(300, 28)
        Me.Button23.Text = "imprimer les livres à rendre par classe"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(16, 180)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "mots-clés"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(120, 180)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(196, 21)
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(16, 212)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(300, 28)
        Me.Button22.Text = "imprimer la liste des mots-clés"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(16, 300)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(300, 24)
        Me.CheckBox1.Text = "afficher l'effacement de la base"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(424, 340)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 28)
        Me.Button20.Text = "fermer"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(16, 480)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(300, 40)
        Me.Button21.Text = "effacer toute la base (livres et utilisateurs)"
        '
        'Livres
        '
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Livres"
        Me.Size = New System.Drawing.Size(556, 456)
        Me.Text = "Livres"
        Me.TabControl1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
