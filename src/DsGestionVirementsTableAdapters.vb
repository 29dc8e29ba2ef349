Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace DsGestionVirementsTableAdapters

    ''' <summary>
    ''' The database named by My.Settings.CMConnectionString: its Data Source (|DataDirectory|\CM.DAT)
    ''' is opened with SQLite, and created from the schema CM.sql shipped in the program when missing.
    ''' </summary>
    Friend Module Connexion
        Friend Function Ouvrir() As SqliteConnection
            ' Group 1 captures everything after "Data Source=" up to the next semicolon, so "Data
            ' Source=|DataDirectory|\CM.DAT;Version=3" yields "|DataDirectory|\CM.DAT"; the match
            ' is case-insensitive.
            Dim source As String = Regex.Match(My.Settings.CMConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            ' |DataDirectory| resolves as in .NET: the AppDomain's DataDirectory, else the program's folder.
            Dim dossier As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            ' Trailing separators are trimmed from the folder and one backslash is appended before
            ' it replaces the token. Every backslash then becomes the platform's separator, so the
            ' same setting also gives a usable path on Unix.
            source = source.Replace("|DataDirectory|", dossier.TrimEnd("\"c, "/"c) & "\").Replace("\"c, Path.DirectorySeparatorChar)
            ' Existence must be tested before Open, because opening a SQLite connection creates an
            ' empty file, after which the database would never be seen as new.
            Dim nouvelle As Boolean = Not File.Exists(source)
            Dim cn As New SqliteConnection("Data Source=" & source & ";Version=3")
            cn.Open()
            If nouvelle Then
                ' The whole schema script is read from the embedded resource "CM.sql" and sent as
                ' one command text. It runs only on the call that created the file, so an existing
                ' database is never re-initialised.
                Using schema As New StreamReader(GetType(Connexion).Assembly.GetManifestResourceStream("CM.sql")), cmd As SqliteCommand = cn.CreateCommand()
                    cmd.CommandText = schema.ReadToEnd()
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ' The connection is returned open, and the caller owns it; every caller in this module
            ' wraps it in Using so that it is closed after one operation.
            Return cn
        End Function
    End Module

    ''' <summary>
    ''' Fills a table of DsGestionVirements from the database table of the same name, and saves its
    ''' changes; an inserted row gets its database ID back, which the relations pass on to its children.
    ''' </summary>
    Public MustInherit Class TableAdapterBase
        ''' <summary>
        ''' When True, Fill empties the DataTable first and the result is just the database's rows.
        ''' When False, the fetched rows are added to whatever the table already holds.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True
        ''' <summary>
        ''' The table name is pasted into every SELECT, INSERT, UPDATE and DELETE this class builds,
        ''' so it must match the database table exactly.
        ''' </summary>
        Private ReadOnly table As String

        Protected Sub New(ByVal table As String)
            Me.table = table
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' Each Fill opens its own connection, and the adapter's Fill returns the number of
            ' rows it loaded.
            Using cn As SqliteConnection = Ouvrir(), da As New SqliteDataAdapter("SELECT * FROM " & table, cn)
                Return da.Fill(dataTable)
            End Using
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            ' The key column is "ID" when the table has one, otherwise its first column. In that
            ' second case the key is also in colonnes and gets written by INSERT and UPDATE.
            Dim cle As String = If(dataTable.Columns.Contains("ID"), "ID", dataTable.Columns(0).ColumnName)
            ' "ID" is left out of the written columns, so an INSERT lets SQLite assign the ID and
            ' an UPDATE never changes it.
            Dim colonnes As String() = (From c As DataColumn In dataTable.Columns Where c.ColumnName <> "ID" Select c.ColumnName).ToArray()
            Dim n As Integer = 0
            Using cn As SqliteConnection = Ouvrir(), tr As SqliteTransaction = cn.BeginTransaction()
                ' Select returns a fixed array of the deleted, added and modified rows. That
                ' matters because AcceptChanges on a deleted row removes it from the table while
                ' the loop is still running.
                For Each row As DataRow In dataTable.Select("", "", DataViewRowState.Deleted Or DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                    Using cmd As SqliteCommand = cn.CreateCommand()
                        Select Case row.RowState
                            Case DataRowState.Deleted
                                cmd.CommandText = String.Format("DELETE FROM {0} WHERE {1} = @cle", table, cle)
                                ' A deleted row has no current version, so its key must be read
                                ' from the Original version.
                                cmd.Parameters.AddWithValue("@cle", row(cle, DataRowVersion.Original))
                            Case DataRowState.Added
                                ' Parameter names mirror the column names. Columns {Nom,
                                ' NumCompte} on table Tiers give "INSERT INTO Tiers (Nom,
                                ' NumCompte) VALUES (@Nom, @NumCompte)".
                                cmd.CommandText = String.Format("INSERT INTO {0} ({1}) VALUES (@{2})", table, String.Join(", ", colonnes), String.Join(", @", colonnes))
                            Case Else
                                ' The WHERE clause uses the key's Original value, so the stored
                                ' row is still found even if the key was edited in memory.
                                cmd.CommandText = String.Format("UPDATE {0} SET {1} WHERE {2} = @cle", table, String.Join(", ", colonnes.Select(Function(c) c & " = @" & c)), cle)
                                cmd.Parameters.AddWithValue("@cle", row(cle, DataRowVersion.Original))
                        End Select
                        If row.RowState <> DataRowState.Deleted Then
                            For Each c As String In colonnes
                                cmd.Parameters.AddWithValue("@" & c, row(c))
                            Next
                        End If
                        ' n adds up the database's affected-row counts, not the number of DataRows
                        ' handled.
                        n += cmd.ExecuteNonQuery()
                        ' last_insert_rowid is read on the same connection straight after the
                        ' INSERT. Writing it into "ID" replaces the temporary in-memory ID, and
                        ' relations that cascade updates carry the new value to child rows.
                        If row.RowState = DataRowState.Added AndAlso cle = "ID" Then
                            cmd.CommandText = "SELECT last_insert_rowid()"
                            row("ID") = CInt(cmd.ExecuteScalar())
                        End If
                    End Using
                    ' AcceptChanges detaches a deleted row and marks any other row Unchanged, so a
                    ' second Update will not send it again.
                    row.AcceptChanges()
                Next
                ' Commit is reached only after every row succeeded; if an exception escapes,
                ' disposing the uncommitted transaction rolls it back.
                tr.Commit()
            End Using
            Return n
        End Function

        ''' <summary>Runs a statement of the adapter's own (Vider, DeleteAll).</summary>
        Protected Function Executer(ByVal sql As String) As Integer
            ' The statement gets its own connection and returns the affected-row count, e.g. the
            ' number of rows a DELETE removed.
            Using cn As SqliteConnection = Ouvrir(), cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Binds the base adapter to the table "Banques"; Vider deletes every row of it in the database
    ''' only, not in any loaded DataTable.
    ''' </summary>
    Public Class BanquesTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Banques")
        End Sub
        Public Function Vider() As Integer
            Return Executer("DELETE FROM Banques")
        End Function
    End Class

    Public Class VilleTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Ville")
        End Sub
        Public Function Vider() As Integer
            Return Executer("DELETE FROM Ville")
        End Function
    End Class

    Public Class SiegeTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Siege")
        End Sub
        Public Function Vider() As Integer
            Return Executer("DELETE FROM Siege")
        End Function
    End Class

    ''' <summary>
    ''' Same pattern for "Salarie", with the full delete named DeleteAll instead of Vider.
    ''' </summary>
    Public Class SalarieTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Salarie")
        End Sub
        Public Function DeleteAll() As Integer
            Return Executer("DELETE FROM Salarie")
        End Function
    End Class

    Public Class TiersTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Tiers")
        End Sub
        Public Function DeleteAll() As Integer
            Return Executer("DELETE FROM Tiers")
        End Function
    End Class

    Public Class FournisseurTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("Fournisseur")
        End Sub
        Public Function DeleteAll() As Integer
            Return Executer("DELETE FROM Fournisseur")
        End Function
    End Class

    ''' <summary>
    ''' This and the following adapters name only their table and rely solely on Fill and Update
    ''' from the base class.
    ''' </summary>
    Public Class NumComptesDonneurTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("NumComptesDonneur")
        End Sub
    End Class

    Public Class LotVirementSalaireTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("LotVirementSalaire")
        End Sub
    End Class

    Public Class LotVirementTiersTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("LotVirementTiers")
        End Sub
    End Class

    Public Class LotVirementVcomTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("LotVirementVcom")
        End Sub
    End Class

    Public Class VirementSalarieTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("VirementSalarie")
        End Sub
    End Class

    Public Class VirementTiersTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("VirementTiers")
        End Sub
    End Class

    Public Class VirementVCOMTableAdapter
        Inherits TableAdapterBase
        Public Sub New()
            MyBase.New("VirementVCOM")
        End Sub
    End Class

    ''' <summary>The single-value queries of the program.</summary>
    Public Class QueriesTableAdapter
        Private Function Valeur(ByVal sql As String, Optional ByVal numCompte As String = Nothing) As Object
            Using cn As SqliteConnection = Ouvrir(), cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = sql
                cmd.Parameters.AddWithValue("@NumCompte", numCompte)
                Dim v As Object = cmd.ExecuteScalar()
                If TypeOf v Is Long Then Return CInt(v)
                Return If(v Is DBNull.Value, Nothing, v)
            End Using
        End Function

        ''' <summary>The principal donor account, Nothing when none.</summary>
        Public Function GetNumCompteDonneur() As Object
            ' Only a row flagged Principal = 1 qualifies, and LIMIT 1 picks just one when several
            ' are flagged.
            Return Valeur("SELECT NumCompte FROM NumComptesDonneur WHERE Principal = 1 LIMIT 1")
        End Function

        Public Function getIdFournisseur(ByVal NumCompte As String) As Integer?
            ' The Object from Valeur converts to Integer?: a missing account gives an empty
            ' Integer?, and a found one gives its ID.
            Return Valeur("SELECT ID FROM Fournisseur WHERE NumCompte = @NumCompte", NumCompte)
        End Function

        Public Function getIdTiers(ByVal NumCompte As String) As Integer?
            Return Valeur("SELECT ID FROM Tiers WHERE NumCompte = @NumCompte", NumCompte)
        End Function

        Public Function GetIdSalarie(ByVal NumCompte As String) As Integer?
            Return Valeur("SELECT ID FROM Salarie WHERE NumCompte = @NumCompte", NumCompte)
        End Function

        Public Function getCountTiers() As Integer
            ' COUNT(*) always returns exactly one row, so the result is never Nothing; Valeur
            ' turns its Int64 into Integer.
            Return Valeur("SELECT COUNT(*) FROM Tiers")
        End Function

        Public Function getCountSalarie() As Integer
            Return Valeur("SELECT COUNT(*) FROM Salarie")
        End Function
    End Class

End Namespace
