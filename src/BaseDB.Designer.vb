Partial Class BaseDB
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents LivresAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataSetUtilisateur1 As Bibliotheques.DataSetUtilisateur
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents UtilisateursAdapter As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DatasetClasses1 As Bibliotheques.DatasetClasses
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataSetLivres1 As Bibliotheques.DataSetLivres
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents connectionBiblio01 As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents ClassesAdapter As System.Data.OleDb.OleDbDataAdapter
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la pocédure suivante est requise par le Concepteur Windows Forms
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne pas la modifier à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.DataGrid2 = New System.Windows.Forms.DataGrid
        Me.connectionBiblio01 = New System.Data.OleDb.OleDbConnection
        Me.UtilisateursAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.DataSetUtilisateur1 = New Bibliotheques.DataSetUtilisateur
        Me.LivresAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.DataSetLivres1 = New Bibliotheques.DataSetLivres
        Me.ClassesAdapter = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DatasetClasses1 = New Bibliotheques.DatasetClasses
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetUtilisateur1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetLivres1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatasetClasses1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(16, 24)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(408, 128)
        Me.DataGrid1.TabIndex = 0
        '
        'DataGrid2
        '
        Me.DataGrid2.DataMember = ""
        Me.DataGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid2.Location = New System.Drawing.Point(16, 176)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.Size = New System.Drawing.Size(408, 112)
        Me.DataGrid2.TabIndex = 1
        '
        'connectionBiblio01
        '
        Me.connectionBiblio01.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=" & _
            "biblio01.mdb;Mode=Share Deny None;Extended P" & _
            "roperties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB" & _
            ":Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=" & _
            "1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet O" & _
            "LEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:" & _
            "Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Co" & _
            "mpact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'UtilisateursAdapter
        '
        Me.UtilisateursAdapter.DeleteCommand = Me.OleDbDeleteCommand1
        Me.UtilisateursAdapter.InsertCommand = Me.OleDbInsertCommand1
        Me.UtilisateursAdapter.SelectCommand = Me.OleDbSelectCommand1
        Me.UtilisateursAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Utilisateurs", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("01 IDUtilisateur", "01 IDUtilisateur"), New System.Data.Common.DataColumnMapping("02 Nom", "02 Nom"), New System.Data.Common.DataColumnMapping("03 Prenom", "03 Prenom"), New System.Data.Common.DataColumnMapping("04 Classe", "04 Classe"), New System.Data.Common.DataColumnMapping("05 NbrEmprun", "05 NbrEmprun"), New System.Data.Common.DataColumnMapping("06 Image", "06 Image"), New System.Data.Common.DataColumnMapping("07 livre", "07 livre"), New System.Data.Common.DataColumnMapping("08 autorisation", "08 autorisation"), New System.Data.Common.DataColumnMapping("09", "09"), New System.Data.Common.DataColumnMapping("10", "10")})})
        Me.UtilisateursAdapter.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [01 IDUtilisateur], [02 Nom], [03 Prenom], [04 Classe], [05 NbrEmprun], [0" & _
            "6 Image], [07 livre], [08 autorisation], [09], [10] FROM Utilisateurs"
        Me.OleDbSelectCommand1.Connection = Me.connectionBiblio01
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Utilisateurs([01 IDUtilisateur], [02 Nom], [03 Prenom], [04 Classe], " & _
            "[05 NbrEmprun], [06 Image], [07 livre], [08 autorisation], [09], [10]) VALUES (?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.connectionBiblio01
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("01_IDUtilisateur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 IDUtilisateur", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("02_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, "02 Nom"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("03_Prenom", System.Data.OleDb.OleDbType.VarWChar, 50, "03 Prenom"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("04_Classe", System.Data.OleDb.OleDbType.VarWChar, 50, "04 Classe"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("05_NbrEmprun", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "05 NbrEmprun", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("06_Image", System.Data.OleDb.OleDbType.VarWChar, 50, "06 Image"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("07_livre", System.Data.OleDb.OleDbType.VarWChar, 50, "07 livre"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("08_autorisation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "08 autorisation", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("09", System.Data.OleDb.OleDbType.VarWChar, 50, "09"))
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("10", System.Data.OleDb.OleDbType.VarWChar, 50, "10"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Utilisateurs SET [01 IDUtilisateur] = ?, [02 Nom] = ?, [03 Prenom] = ?, [0" & _
            "4 Classe] = ?, [05 NbrEmprun] = ?, [06 Image] = ?, [07 livre] = ?, [08 autorisati" & _
            "on] = ?, [09] = ?, [10] = ? WHERE ([01 IDUtilisateur] = ?) AND ([02 Nom] = ? OR ?" & _
            " IS NULL AND [02 Nom] IS NULL) AND ([03 Prenom] = ? OR ? IS NULL AND [03 Prenom] " & _
            "IS NULL) AND ([04 Classe] = ? OR ? IS NULL AND [04 Classe] IS NULL) AND ([06 Imag" & _
            "e] = ? OR ? IS NULL AND [06 Image] IS NULL) AND ([07 livre] = ? OR ? IS NULL AND" & _
            " [07 livre] IS NULL) AND ([09] = ? OR ? IS NULL AND [09] IS NULL) AND ([10] = ? O" & _
            "R ? IS NULL AND [10] IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.connectionBiblio01
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("01_IDUtilisateur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 IDUtilisateur", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("02_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, "02 Nom"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("03_Prenom", System.Data.OleDb.OleDbType.VarWChar, 50, "03 Prenom"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("04_Classe", System.Data.OleDb.OleDbType.VarWChar, 50, "04 Classe"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("05_NbrEmprun", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "05 NbrEmprun", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("06_Image", System.Data.OleDb.OleDbType.VarWChar, 50, "06 Image"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("07_livre", System.Data.OleDb.OleDbType.VarWChar, 50, "07 livre"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("08_autorisation", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "08 autorisation", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("09", System.Data.OleDb.OleDbType.VarWChar, 50, "09"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("10", System.Data.OleDb.OleDbType.VarWChar, 50, "10"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_01_IDUtilisateur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 IDUtilisateur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Nom1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Prenom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Prenom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Prenom1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Prenom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Classe", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Classe", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Classe1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Classe", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_livre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 livre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_livre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 livre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_091", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_101", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Utilisateurs WHERE ([01 IDUtilisateur] = ?) AND ([02 Nom] = ? OR ? IS" & _
            " NULL AND [02 Nom] IS NULL) AND ([03 Prenom] = ? OR ? IS NULL AND [03 Prenom] IS" & _
            " NULL) AND ([04 Classe] = ? OR ? IS NULL AND [04 Classe] IS NULL) AND ([06 Image]" & _
            " = ? OR ? IS NULL AND [06 Image] IS NULL) AND ([07 livre] = ? OR ? IS NULL AND [0" & _
            "7 livre] IS NULL) AND ([09] = ? OR ? IS NULL AND [09] IS NULL) AND ([10] = ? OR ?" & _
            " IS NULL AND [10] IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.connectionBiblio01
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_01_IDUtilisateur", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 IDUtilisateur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Nom1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Prenom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Prenom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Prenom1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Prenom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Classe", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Classe", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Classe1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Classe", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_livre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 livre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_livre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 livre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_091", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_101", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10", System.Data.DataRowVersion.Original, Nothing))
        '
        'DataSetUtilisateur1
        '
        Me.DataSetUtilisateur1.DataSetName = "DataSetUtilisateur"
        Me.DataSetUtilisateur1.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetUtilisateur1.Namespace = "http://www.tempuri.org/DataSetUtilisateur.xsd"
        '
        'LivresAdapter
        '
        Me.LivresAdapter.DeleteCommand = Me.OleDbDeleteCommand2
        Me.LivresAdapter.InsertCommand = Me.OleDbInsertCommand2
        Me.LivresAdapter.SelectCommand = Me.OleDbSelectCommand2
        Me.LivresAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Livres", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("01 Numero", "01 Numero"), New System.Data.Common.DataColumnMapping("02 Titre", "02 Titre"), New System.Data.Common.DataColumnMapping("03 Auteur", "03 Auteur"), New System.Data.Common.DataColumnMapping("04 Mot clef 1", "04 Mot clef 1"), New System.Data.Common.DataColumnMapping("05 Mot clef 2", "05 Mot clef 2"), New System.Data.Common.DataColumnMapping("06 Mot clef 3", "06 Mot clef 3"), New System.Data.Common.DataColumnMapping("07 DateEntree", "07 DateEntree"), New System.Data.Common.DataColumnMapping("08 NombreFois", "08 NombreFois"), New System.Data.Common.DataColumnMapping("09 DernierUtil", "09 DernierUtil"), New System.Data.Common.DataColumnMapping("10 Image", "10 Image"), New System.Data.Common.DataColumnMapping("11 Present", "11 Present"), New System.Data.Common.DataColumnMapping("12 couleur", "12 couleur"), New System.Data.Common.DataColumnMapping("13 Genre", "13 Genre"), New System.Data.Common.DataColumnMapping("pris le", "pris le"), New System.Data.Common.DataColumnMapping("rendu le", "rendu le")})})
        Me.LivresAdapter.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT [01 Numero], [02 Titre], [03 Auteur], [04 Mot clef 1], [05 Mot clef 2], [0" & _
            "6 Mot clef 3], [07 DateEntree], [08 NombreFois], [09 DernierUtil], [10 Image], [" & _
            "11 Present], [12 couleur], [13 Genre], [pris le], [rendu le] FROM Livres"
        Me.OleDbSelectCommand2.Connection = Me.connectionBiblio01
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Livres([01 Numero], [02 Titre], [03 Auteur], [04 Mot clef 1], [05 Mot " & _
            "clef 2], [06 Mot clef 3], [07 DateEntree], [08 NombreFois], [09 DernierUtil], [1" & _
            "0 Image], [11 Present], [12 couleur], [13 Genre], [pris le], [rendu le]) VALUES (" & _
            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.connectionBiblio01
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("01_Numero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 Numero", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("02_Titre", System.Data.OleDb.OleDbType.VarWChar, 50, "02 Titre"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("03_Auteur", System.Data.OleDb.OleDbType.VarWChar, 50, "03 Auteur"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("04_Mot_clef_1", System.Data.OleDb.OleDbType.VarWChar, 50, "04 Mot clef 1"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("05_Mot_clef_2", System.Data.OleDb.OleDbType.VarWChar, 50, "05 Mot clef 2"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("06_Mot_clef_3", System.Data.OleDb.OleDbType.VarWChar, 50, "06 Mot clef 3"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("07_DateEntree", System.Data.OleDb.OleDbType.DBDate, 0, "07 DateEntree"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("08_NombreFois", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "08 NombreFois", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("09_DernierUtil", System.Data.OleDb.OleDbType.VarWChar, 50, "09 DernierUtil"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("10_Image", System.Data.OleDb.OleDbType.VarWChar, 50, "10 Image"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("11_Present", System.Data.OleDb.OleDbType.[Boolean], 2, "11 Present"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("12_couleur", System.Data.OleDb.OleDbType.VarWChar, 50, "12 couleur"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("13_Genre", System.Data.OleDb.OleDbType.VarWChar, 50, "13 Genre"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("pris_le", System.Data.OleDb.OleDbType.DBDate, 0, "pris le"))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("rendu_le", System.Data.OleDb.OleDbType.DBDate, 0, "rendu le"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Livres SET [01 Numero] = ?, [02 Titre] = ?, [03 Auteur] = ?, [04 Mot clef " & _
            "1] = ?, [05 Mot clef 2] = ?, [06 Mot clef 3] = ?, [07 DateEntree] = ?, [08 NombreF" & _
            "ois] = ?, [09 DernierUtil] = ?, [10 Image] = ?, [11 Present] = ?, [12 couleur] = " & _
            "?, [13 Genre] = ?, [pris le] = ?, [rendu le] = ? WHERE ([01 Numero] = ?) AND ([02" & _
            " Titre] = ? OR ? IS NULL AND [02 Titre] IS NULL) AND ([03 Auteur] = ? OR ? IS NUL" & _
            "L AND [03 Auteur] IS NULL) AND ([04 Mot clef 1] = ? OR ? IS NULL AND [04 Mot clef" & _
            " 1] IS NULL) AND ([05 Mot clef 2] = ? OR ? IS NULL AND [05 Mot clef 2] IS NULL) A" & _
            "ND ([06 Mot clef 3] = ? OR ? IS NULL AND [06 Mot clef 3] IS NULL) AND ([07 DateEn" & _
            "tree] = ? OR ? IS NULL AND [07 DateEntree] IS NULL) AND ([09 DernierUtil] = ? OR " & _
            "? IS NULL AND [09 DernierUtil] IS NULL) AND ([10 Image] = ? OR ? IS NULL AND [10 " & _
            "Image] IS NULL) AND ([11 Present] = ?) AND ([12 couleur] = ? OR ? IS NULL AND [12" & _
            " couleur] IS NULL) AND ([13 Genre] = ? OR ? IS NULL AND [13 Genre] IS NULL) AND (" & _
            "[pris le] = ? OR ? IS NULL AND [pris le] IS NULL) AND ([rendu le] = ? OR ? IS NUL" & _
            "L AND [rendu le] IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.connectionBiblio01
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("01_Numero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 Numero", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("02_Titre", System.Data.OleDb.OleDbType.VarWChar, 50, "02 Titre"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("03_Auteur", System.Data.OleDb.OleDbType.VarWChar, 50, "03 Auteur"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("04_Mot_clef_1", System.Data.OleDb.OleDbType.VarWChar, 50, "04 Mot clef 1"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("05_Mot_clef_2", System.Data.OleDb.OleDbType.VarWChar, 50, "05 Mot clef 2"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("06_Mot_clef_3", System.Data.OleDb.OleDbType.VarWChar, 50, "06 Mot clef 3"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("07_DateEntree", System.Data.OleDb.OleDbType.DBDate, 0, "07 DateEntree"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("08_NombreFois", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "08 NombreFois", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("09_DernierUtil", System.Data.OleDb.OleDbType.VarWChar, 50, "09 DernierUtil"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("10_Image", System.Data.OleDb.OleDbType.VarWChar, 50, "10 Image"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("11_Present", System.Data.OleDb.OleDbType.[Boolean], 2, "11 Present"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("12_couleur", System.Data.OleDb.OleDbType.VarWChar, 50, "12 couleur"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("13_Genre", System.Data.OleDb.OleDbType.VarWChar, 50, "13 Genre"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("pris_le", System.Data.OleDb.OleDbType.DBDate, 0, "pris le"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("rendu_le", System.Data.OleDb.OleDbType.DBDate, 0, "rendu le"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_01_Numero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 Numero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Titre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Titre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Titre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Titre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Auteur", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Auteur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Auteur1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Auteur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Mot_clef_1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Mot clef 1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Mot_clef_11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Mot clef 1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_05_Mot_clef_2", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "05 Mot clef 2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_05_Mot_clef_21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "05 Mot clef 2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Mot_clef_3", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Mot clef 3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Mot_clef_31", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Mot clef 3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_DateEntree", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 DateEntree", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_DateEntree1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 DateEntree", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09_DernierUtil", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09 DernierUtil", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09_DernierUtil1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09 DernierUtil", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_11_Present", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "11 Present", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_12_couleur", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "12 couleur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_12_couleur1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "12 couleur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_13_Genre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "13 Genre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_13_Genre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "13 Genre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_pris_le", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pris le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_pris_le1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pris le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rendu_le", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rendu le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rendu_le1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rendu le", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Livres WHERE ([01 Numero] = ?) AND ([02 Titre] = ? OR ? IS NULL AND [" & _
            "02 Titre] IS NULL) AND ([03 Auteur] = ? OR ? IS NULL AND [03 Auteur] IS NULL) AND" & _
            " ([04 Mot clef 1] = ? OR ? IS NULL AND [04 Mot clef 1] IS NULL) AND ([05 Mot clef " & _
            "2] = ? OR ? IS NULL AND [05 Mot clef 2] IS NULL) AND ([06 Mot clef 3] = ? OR ? IS" & _
            " NULL AND [06 Mot clef 3] IS NULL) AND ([07 DateEntree] = ? OR ? IS NULL AND [07 " & _
            "DateEntree] IS NULL) AND ([09 DernierUtil] = ? OR ? IS NULL AND [09 DernierUtil] I" & _
            "S NULL) AND ([10 Image] = ? OR ? IS NULL AND [10 Image] IS NULL) AND ([11 Present" & _
            "] = ?) AND ([12 couleur] = ? OR ? IS NULL AND [12 couleur] IS NULL) AND ([13 Genr" & _
            "e] = ? OR ? IS NULL AND [13 Genre] IS NULL) AND ([pris le] = ? OR ? IS NULL AND [" & _
            "pris le] IS NULL) AND ([rendu le] = ? OR ? IS NULL AND [rendu le] IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.connectionBiblio01
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_01_Numero", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "01 Numero", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Titre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Titre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_02_Titre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "02 Titre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Auteur", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Auteur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_03_Auteur1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "03 Auteur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Mot_clef_1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Mot clef 1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_04_Mot_clef_11", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "04 Mot clef 1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_05_Mot_clef_2", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "05 Mot clef 2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_05_Mot_clef_21", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "05 Mot clef 2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Mot_clef_3", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Mot clef 3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_06_Mot_clef_31", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "06 Mot clef 3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_DateEntree", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 DateEntree", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_07_DateEntree1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "07 DateEntree", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09_DernierUtil", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09 DernierUtil", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_09_DernierUtil1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "09 DernierUtil", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_10_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "10 Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_11_Present", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "11 Present", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_12_couleur", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "12 couleur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_12_couleur1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "12 couleur", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_13_Genre", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "13 Genre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_13_Genre1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "13 Genre", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_pris_le", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pris le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_pris_le1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "pris le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rendu_le", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rendu le", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_rendu_le1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "rendu le", System.Data.DataRowVersion.Original, Nothing))
        '
        'DataSetLivres1
        '
        Me.DataSetLivres1.DataSetName = "DataSetLivres"
        Me.DataSetLivres1.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetLivres1.Namespace = "http://www.tempuri.org/DataSetLivres.xsd"
        '
        'ClassesAdapter
        '
        Me.ClassesAdapter.DeleteCommand = Me.OleDbDeleteCommand3
        Me.ClassesAdapter.InsertCommand = Me.OleDbInsertCommand3
        Me.ClassesAdapter.SelectCommand = Me.OleDbSelectCommand3
        Me.ClassesAdapter.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Classes", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Image", "Image"), New System.Data.Common.DataColumnMapping("Nom", "Nom")})})
        Me.ClassesAdapter.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT [Image], Nom FROM Classes"
        Me.OleDbSelectCommand3.Connection = Me.connectionBiblio01
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO Classes([Image], Nom) VALUES (?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.connectionBiblio01
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Image", System.Data.OleDb.OleDbType.VarWChar, 50, "Image"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nom", System.Data.OleDb.OleDbType.VarWChar, 50, "Nom"))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE Classes SET [Image] = ?, Nom = ? WHERE (Nom = ?) AND ([Image] = ? OR ? IS " & _
            "NULL AND [Image] IS NULL)"
        Me.OleDbUpdateCommand3.Connection = Me.connectionBiblio01
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Image", System.Data.OleDb.OleDbType.VarWChar, 50, "Image"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nom", System.Data.OleDb.OleDbType.VarWChar, 50, "Nom"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Image", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM Classes WHERE (Nom = ?) AND ([Image] = ? OR ? IS NULL AND [Image] IS N" & _
            "ULL)"
        Me.OleDbDeleteCommand3.Connection = Me.connectionBiblio01
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nom", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nom", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Image", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Image", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Image1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Image", System.Data.DataRowVersion.Original, Nothing))
        '
        'DatasetClasses1
        '
        Me.DatasetClasses1.DataSetName = "DatasetClasses"
        Me.DatasetClasses1.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DatasetClasses1.Namespace = "http://www.tempuri.org/DatasetClasses.xsd"
        '
        'BaseDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(440, 302)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DataGrid2, Me.DataGrid1})
        Me.Name = "BaseDB"
        Me.Text = "BaseDB"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetUtilisateur1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetLivres1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatasetClasses1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
