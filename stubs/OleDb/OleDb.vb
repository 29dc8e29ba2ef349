' Stand-in for System.Data.OleDb with the Jet provider (Microsoft.Jet.OLEDB.4.0, Excel 8.0), which
' can't be had here: Mono's OleDb is not implemented. Compiled into the program, these types are
' taken before the framework's, so the calls stay as written. Only the members the program calls;
' the workbook is read by ExcelDataReader and handed on as Jet hands it: sheet names ending in "$",
' the first row as column names, the cells of the other rows.
Imports System.IO
Imports System.Text.RegularExpressions
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
        Public Shared ReadOnly Columns As New Guid("c8b52214-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly fichier As String
        Private feuilles As DataTable()

        Public Sub New(ByVal connectionString As String)
            fichier = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        ''' <summary>Reads the workbook; a file that is not one throws, as Jet does.</summary>
        Public Sub Open()
            Dim liste As New List(Of DataTable)
            Using flux As FileStream = File.OpenRead(fichier), lecteur As IExcelDataReader = ExcelReaderFactory.CreateBinaryReader(flux)
                Do
                    Dim feuille As New DataTable(lecteur.Name & "$")
                    Dim entete As Boolean = True
                    While lecteur.Read()
                        If entete Then
                            For i As Integer = 0 To lecteur.FieldCount - 1
                                Dim nom As String = Convert.ToString(lecteur.GetValue(i))
                                If nom = "" OrElse feuille.Columns.Contains(nom) Then nom = "F" & (i + 1)
                                feuille.Columns.Add(nom, GetType(Object))
                            Next
                            entete = False
                        Else
                            Dim valeurs(feuille.Columns.Count - 1) As Object
                            For i As Integer = 0 To Math.Min(lecteur.FieldCount, valeurs.Length) - 1
                                valeurs(i) = If(lecteur.GetValue(i), DBNull.Value)
                            Next
                            If valeurs.Any(Function(v) v IsNot DBNull.Value) Then feuille.Rows.Add(valeurs)
                        End If
                    End While
                    liste.Add(feuille)
                Loop While lecteur.NextResult()
            End Using
            feuilles = liste.ToArray()
        End Sub

        ''' <summary>Tables: TABLE_NAME, quoted when the name holds a space. Columns: COLUMN_NAME of the sheet given third.</summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim dt As New DataTable
            If schema = OleDbSchemaGuid.Tables Then
                dt.Columns.Add("TABLE_NAME")
                For Each f As DataTable In feuilles
                    dt.Rows.Add(If(f.TableName.Contains(" "), "'" & f.TableName & "'", f.TableName))
                Next
            Else
                dt.Columns.Add("COLUMN_NAME")
                For Each c As DataColumn In Feuille(CStr(restrictions(2))).Columns
                    dt.Rows.Add(c.ColumnName)
                Next
            End If
            Return dt
        End Function

        Friend Function Feuille(ByVal nom As String) As DataTable
            nom = nom.Trim("'"c)
            Return feuilles.First(Function(f) f.TableName = nom OrElse f.TableName = nom & "$")
        End Function

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Runs "select * from [Sheet$]" on the workbook of the connection string.</summary>
    Public Class OleDbDataAdapter
        Implements IDisposable

        Private ReadOnly requete, connexion As String

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            requete = selectCommandText
            connexion = selectConnectionString
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using cn As New OleDbConnection(connexion)
                cn.Open()
                Dim feuille As DataTable = cn.Feuille(Regex.Match(requete, "\[(.*)\]").Groups(1).Value.Replace("]]", "]"))
                dataTable.Merge(feuille, False, MissingSchemaAction.Add)
                Return feuille.Rows.Count
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
