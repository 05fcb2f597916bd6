' Stand-in for the Jet OLE DB provider, which can't be had here: the program's SQL runs unchanged on SQLite through Mono.Data.Sqlite.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The parameter types that the designer names (they change nothing here).</summary>
    Public Enum OleDbType
        [Integer] = 3
        [Boolean] = 11
        DBDate = 133
        VarWChar = 202
    End Enum

    ''' <summary>
    ''' Only the connection string: each call opens the SQLite file named by its Data Source
    ''' (relative to the current folder) and closes it at once, so nothing stays open or locked.
    ''' </summary>
    Public Class OleDbConnection
        Public Property ConnectionString As String

        Friend Function Ouvrir() As SqliteConnection
            Dim fichier As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Dim connexion As New SqliteConnection("Data Source=" & Path.GetFullPath(fichier) & ";FailIfMissing=True")
            Try
                connexion.Open()
            Catch
                connexion.Dispose()
                Throw
            End Try
            Return connexion
        End Function
    End Class

    Public Class OleDbParameter
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, _
        ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, _
        ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            SourceColumn = srcColumn
            SourceVersion = srcVersion
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New List(Of OleDbParameter)

        ''' <summary>The SQLite command; each positional ? takes its parameter's column of the row, in its version.</summary>
        Friend Function Preparer(ByVal connexion As SqliteConnection, ByVal row As DataRow) As SqliteCommand
            Dim commande As New SqliteCommand(CommandText, connexion)
            For Each p As OleDbParameter In Parameters
                commande.Parameters.Add(New SqliteParameter() With {.Value = row(p.SourceColumn, p.SourceVersion)})
            Next
            Return commande
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Public ReadOnly Property TableMappings As New DataTableMappingCollection

        ''' <summary>
        ''' Adds the SELECT's rows to the table of that name, accepted. The tables have no primary
        ''' key, so, as in ADO.NET, a second Fill appends the rows again.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table As DataTable = dataSet.Tables(srcTable)
            Dim nombre As Integer = 0
            Using connexion As SqliteConnection = SelectCommand.Connection.Ouvrir()
                Using commande As SqliteCommand = SelectCommand.Preparer(connexion, Nothing)
                    Using lecteur As SqliteDataReader = commande.ExecuteReader()
                        While lecteur.Read()
                            Dim row As DataRow = table.NewRow()
                            For i As Integer = 0 To lecteur.FieldCount - 1
                                Dim colonne As DataColumn = table.Columns(lecteur.GetName(i))
                                If Not lecteur.IsDBNull(i) Then row(colonne) = Convert.ChangeType(lecteur.GetValue(i), colonne.DataType)
                            Next
                            table.Rows.Add(row)
                            row.AcceptChanges()
                            nombre += 1
                        End While
                    End Using
                End Using
            End Using
            Return nombre
        End Function

        ''' <summary>
        ''' Sends each added, changed or deleted row of the table with its command and accepts it;
        ''' an UPDATE or DELETE that touches no row throws DBConcurrencyException, as in ADO.NET.
        ''' </summary>
        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim table As DataTable = dataSet.Tables(srcTable)
            Dim lignes(table.Rows.Count - 1) As DataRow
            table.Rows.CopyTo(lignes, 0)
            Dim nombre As Integer = 0
            For Each row As DataRow In lignes
                Dim commande As OleDbCommand
                Select Case row.RowState
                    Case DataRowState.Added : commande = InsertCommand
                    Case DataRowState.Modified : commande = UpdateCommand
                    Case DataRowState.Deleted : commande = DeleteCommand
                    Case Else : Continue For
                End Select
                Using connexion As SqliteConnection = commande.Connection.Ouvrir()
                    Using sqlite As SqliteCommand = commande.Preparer(connexion, row)
                        If sqlite.ExecuteNonQuery() = 0 AndAlso row.RowState <> DataRowState.Added Then
                            Throw New DBConcurrencyException("Violation de concurrence : la commande n'a touché aucun enregistrement.", Nothing, New DataRow() {row})
                        End If
                    End Using
                End Using
                row.AcceptChanges()
                nombre += 1
            Next
            Return nombre
        End Function
    End Class

End Namespace
