' Shared state and helpers for a bank-transfer program. It checks RIB account keys and pads text
' and amounts to fixed widths. It writes amounts out in French words and enables, disables or
' clears the controls inside group boxes. It stores control values in a one-row XML settings
' table, lists sheets and columns of Excel workbooks, and exports a grid to Excel. saveParametres
' creates parametres.xml and its schema, which the Get/SetTexteParametre methods then read and
' update. exporterExcel needs AppExcel, dgDataExport and the three progress delegates assigned
' before it is called.
Imports System.Security.Cryptography
Imports System.Text
Imports Excel = Microsoft.Office.Interop.Excel

Module ParametresEtTypes

    Enum modeOuverture
        VirementSalaire
        VirementVCOM
        VirementTiers
    End Enum
    ''' <summary>
    ''' Shared transfer mode, one of the three modeOuverture values.
    ''' </summary>
    Public ModeVirement As modeOuverture

    ''' <summary>
    ''' Grid whose headers and cells exporterExcel copies; it must be assigned before an export.
    ''' </summary>
    Public dgDataExport As DataGridView
    Public Delegate Sub simpleSub()
    ''' <summary>
    ''' exporterExcel calls preProgression once before writing and postProgress once after. Calling
    ''' either while it is Nothing throws a NullReferenceException.
    ''' </summary>
    Public preProgression, postProgress As simpleSub
    ''' <summary>
    ''' Progresser receives a running count of data cells written, from 1 up to ColumnCount ×
    ''' RowCount of dgDataExport.
    ''' </summary>
    Public Delegate Sub ProgresseDelegate(ByVal i As Integer)
    Public Progresser As ProgresseDelegate
    ''' <summary>
    ''' Excel instance in which exporterExcel adds its workbook; it must already be created.
    ''' </summary>
    Public AppExcel As Excel.Application

    ''' <summary>
    ''' Hashes the UTF-16 bytes of the text with MD5 and returns the 16-byte digest as a
    ''' 24-character Base64 string. The same text always gives the same result.
    ''' </summary>
    Function GenerateHash(ByVal SourceText As String) As String
        'Create an encoding object to ensure the encoding standard for the source text 
        Dim Ue As New UnicodeEncoding
        'Retrieve a byte array based on the source text 
        Dim ByteSourceText() As Byte = Ue.GetBytes(SourceText)
        'Instantiate an MD5 Provider object 
        Dim Md5 As New MD5CryptoServiceProvider
        'Compute the hash value from the source 
        Dim ByteHash() As Byte = Md5.ComputeHash(ByteSourceText)
        'And convert it to String format for return
        Return Convert.ToBase64String(ByteHash)
    End Function

    ''' <summary>
    ''' Cuts a 24-character account number into pieces of 3, 3, 5, 6, 3, 2 and 2 characters and
    ''' checks them with the overload below. A shorter string leaves empty pieces, so the check
    ''' returns False.
    ''' </summary>
    Public Function verifierRib(ByVal NumCompte As String) As Boolean
        Return verifierRib(Mid(NumCompte, 1, 3), Mid(NumCompte, 4, 3), Mid(NumCompte, 7, 5), Mid(NumCompte, 12, 6), Mid(NumCompte, 18, 3), Mid(NumCompte, 21, 2), Mid(NumCompte, 23, 2))
    End Function

    Public Function verifierRib(ByVal Banque As String, ByVal Ville As String, ByVal Siege As String, ByVal Racine As String, ByVal Ordinal As String, ByVal Cle As String, ByVal CleRIB As String) As Boolean
        Dim ribNum As Long = 0L
        ' The key is computed only when all seven pieces are non-empty.
        Dim r As Boolean = Not Banque = "" And Not Ville = "" And Not Siege = "" And Not Racine = "" And Not Ordinal = "" And Not Cle = "" And Not CleRIB = ""
        If r Then
            ' Each part is reduced modulo 97 and weighted by 89, 15, 76 and 3, and the key is 97
            ' minus the weighted sum modulo 97, so it lies between 1 and 97. For example, Ordinal
            ' & Cle = "00001" with every other part zero gives a sum of 3 and a key of 94.
            ' Non-digit text makes these conversions throw instead of returning False.
            ribNum = 97 - ((CInt(Banque & Ville) Mod 97) * 89 + (Siege Mod 97) * 15 + (Racine Mod 97) * 76 + (CInt(Ordinal & Cle) Mod 97) * 3) Mod 97
            r = CLng(CleRIB) = ribNum
            If r Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Pads on the right with spaces up to taille, so "AB" with 5 gives "AB   ". Text already at or
    ''' over taille is returned unchanged, and Nothing is treated as empty.
    ''' </summary>
    Public Function completerTexte(ByVal txt As String, ByVal taille As Integer) As String
        Dim str As String = ""
        If txt Is Nothing Then
            txt = ""
        End If
        Dim t2 As Integer = taille - txt.Length
        For i As Integer = 1 To t2
            str &= " "
        Next
        Return txt & str
    End Function

    ''' <summary>
    ''' Pads with caractere and then cuts to exactly taille characters. With sens "g" the padding
    ''' goes on the left and the rightmost characters are kept: "42", 5, "g", "0" gives "00042", and
    ''' "ABCDEFG" with 3 gives "EFG". Any other sens pads on the right and keeps the leftmost
    ''' characters, giving "ABC".
    ''' </summary>
    Public Function completerTexte(ByVal txt As String, ByVal taille As Integer, ByVal sens As Char, ByVal caractere As Char) As String
        Dim str As String = ""
        If txt Is Nothing Then
            txt = ""
        End If
        Dim t2 As Integer = taille - txt.Length
        For i As Integer = 1 To t2
            str &= caractere
        Next
        If sens = "g" Then
            Return Right(str & txt, taille)
        Else
            Return Left(txt & str, taille)
        End If
    End Function

    Public Function completerMontant(ByVal montant As Double, ByVal taille As Integer) As String
        Dim str As String = ""

        ' No digit grouping and no parentheses, so CDbl below can read the text back.
        Dim s2 As String = FormatNumber(montant, 2, TriState.False, TriState.False, TriState.False)
        ' The last two characters of the two-decimal text are the cents, whatever the decimal
        ' separator. Appending them to the whole part of that rounded text drops the separator.
        ' For example, 1234.5 gives "1234.50", then "123450", and with taille 10 it becomes
        ' "0000123450"; 1234.999 gives "1235.00". Results longer than taille are not cut.
        s2 = CStr(System.Math.Truncate(CDbl(s2))) & Mid(s2, s2.Length - 1, 2)
        ' Zeros are added on the left only when the digits are shorter than taille.
        Dim t2 As Integer = taille - s2.Length
        For i As Integer = 1 To t2
            str &= "0"
        Next

        Return str & s2
    End Function

    ''' <summary>
    ''' Makes text and masked boxes read-only with the greyed system colour, and disables buttons,
    ''' combo boxes and date pickers. It recurses into nested GroupBoxes only, so controls inside
    ''' other containers keep their state.
    ''' </summary>
    Sub desActiverControles(ByVal parent As GroupBox)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then
                With CType(c, TextBox)
                    .ReadOnly = True
                    .BackColor = SystemColors.Control
                End With
            End If
            If TypeOf c Is Button Then
                c.Enabled = False
            End If
            If TypeOf c Is ComboBox Then
                c.Enabled = False
            End If
            If TypeOf c Is MaskedTextBox Then
                With CType(c, MaskedTextBox)
                    .ReadOnly = True
                    .BackColor = SystemColors.Control
                End With
            End If
            If TypeOf c Is GroupBox Then
                desActiverControles(CType(c, GroupBox))
            End If
            If TypeOf c Is DateTimePicker Then
                c.Enabled = False
            End If

        Next
    End Sub

    ''' <summary>
    ''' Reverses desActiverControles for the same control types, restoring the window background
    ''' colour, and recurses into nested GroupBoxes.
    ''' </summary>
    Sub ActiverControles(ByVal parent As GroupBox)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then
                With CType(c, TextBox)
                    .ReadOnly = False
                    .BackColor = SystemColors.Window
                End With
            End If
            If TypeOf c Is MaskedTextBox Then
                With CType(c, MaskedTextBox)
                    .ReadOnly = False
                    .BackColor = SystemColors.Window
                End With
            End If
            If TypeOf c Is ComboBox Then
                c.Enabled = True
            End If
            If TypeOf c Is Button Then
                c.Enabled = True
            End If
            If TypeOf c Is DateTimePicker Then
                c.Enabled = True
            End If
            If TypeOf c Is GroupBox Then
                ActiverControles(CType(c, GroupBox))
            End If
        Next
    End Sub


    ''' <summary>
    ''' A key pressed in a search dialog's grid goes to its search box, caret at the end: Backspace
    ''' erases the last character; other control characters are not typed.
    ''' </summary>
    Sub saisirDansRecherche(ByVal recherche As ToolStripTextBox, ByVal touche As Char)
        ' Backspace on an empty box falls to the next test; as a control character it adds
        ' nothing.
        If touche = ControlChars.Back AndAlso recherche.TextLength > 0 Then
            recherche.Text = recherche.Text.Remove(recherche.TextLength - 1)
        ElseIf Not Char.IsControl(touche) Then
            recherche.Text &= touche
        End If
        recherche.Focus()
        recherche.Select(recherche.TextLength, 0)
    End Sub

    ''' <summary>
    ''' Empties text and masked boxes and deselects combo boxes through nested GroupBoxes; buttons
    ''' and date pickers are left as they are.
    ''' </summary>
    Sub ViderControles(ByVal parent As GroupBox)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox Then
                With CType(c, TextBox)
                    .Text = ""
                End With
            End If
            If TypeOf c Is MaskedTextBox Then
                With CType(c, MaskedTextBox)
                    .Text = ""
                End With
            End If
            If TypeOf c Is ComboBox Then
                With CType(c, ComboBox)
                    .SelectedIndex = -1
                End With
            End If
            If TypeOf c Is GroupBox Then
                ViderControles(CType(c, GroupBox))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes 0 to 999 in French words, each word followed by a space. The hundreds are written
    ''' first, then the remainder in one pass. For example, 342 gives "trois cents ", then 42 adds
    ''' "quarante-deux ". A value of 1000 or more would index past the word table, so callers pass
    ''' one three-digit group at a time.
    ''' </summary>
    Private Function getNomNombre(ByVal valeur As Integer) As String
        Dim s As String = ""
        Dim u() As String = _
                            New String() { _
                                "zéro", _
                                "un", _
                                "deux", _
                                "trois", _
                                "quatre", _
                                "cinq", _
                                "six", _
                                "sept", _
                                "huit", _
                                "neuf", _
                                "dix", _
                                "onze", _
                                "douze", _
                                "treize", _
                                "quatorze", _
                                "quinze", _
                                "seize", _
                                "dix-sept", _
                                "dix-huit", _
                                "dix-neuf" _
                            }
        ' Tens words, indexed by the tens digit; the 20–59 branch uses entries 2 to 5, and the
        ' 60–99 branches write their words directly.
        Dim t() As String = { _
                            "zéro", _
                            "dix", _
                            "vingt", _
                            "trente", _
                            "quarante", _
                            "cinquante", _
                            "soixante", _
                            "soixante-dix", _
                            "quatre-vingts" _
                        }

        Dim u1 As Integer = 0
        Dim v As Integer = valeur
        Do
            If v >= 100 Then ' between 100 and 999.
                u1 = Math.Floor(v / 100)
                ' A hundreds digit of 1 is written "cent", without a number word.
                If u1 = 1 Then
                    s = s & "cent "
                Else
                    s = s & (u(u1) & " cents ")
                End If
                ' If the remainder is 0, as for 300, the loop ends here and no "zéro" is added.
                v = v Mod 100
            Else
                ' Beyond 81, units 2 to 19 come from u. For example, 95 gives
                ' "quatre-vingts-quinze " and 80 gives "quatre-vingts ". Nothing is left to write,
                ' so the loop exits.
                If v >= 80 Then ' between 80 and 99
                    u1 = CInt(v / 10)
                    s = s & "quatre-vingts"
                    If v = 81 Then
                        s = s & "-et-un "
                    ElseIf v = 91 Then
                        s = s & "-et-onze "
                    ElseIf v > 81 Then
                        u1 = v - 80
                        s = s & ("-" & u(u1) & " ")
                    Else
                        s = s & " "
                    End If
                    Exit Do
                ElseIf v >= 60 Then ' between 60 and 79.
                    u1 = CInt(v / 10)
                    s = s & "soixante"
                    If v = 61 Then
                        s = s & "-et-un "
                    ElseIf v = 71 Then
                        s = s & "-et-onze "
                    ElseIf v > 61 Then
                        u1 = v - 60
                        s = s & ("-" & u(u1) & " ")
                    Else
                        s = s & " "
                    End If
                    Exit Do
                ElseIf v >= 20 Then ' between 20 and 59.
                    u1 = Math.Floor(v / 10)
                    s = s & t(u1)
                    u1 = v Mod 10

                    If u1 = 1 Then
                        s = s & "-et-un "
                    ElseIf u1 > 0 Then
                        s = s & ("-" & u(u1) & " ")
                    Else
                        s = s & " "
                    End If
                    Exit Do
                Else
                    ' Below 20 the word is looked up directly, and setting v to 0 ends the loop.
                    u1 = v
                    s = s & u(u1) & " "
                    v = 0
                End If
            End If
        Loop While Not v = 0

        Return s
    End Function

    ''' <summary>
    ''' Turns an amount string into French words in dirhams and centimes. For example, "1234567.89"
    ''' gives "un million deux cents trente-quatre mille cinq cents soixante-sept Dirham(s) et
    ''' quatre-vingts-neuf centime(s)". Each three-digit group goes through getNomNombre, followed
    ''' by its scale word.
    ''' </summary>
    Public Function GetNomNombreGeneral(ByVal valeur As String) As String
        Dim m, k, h, d, x As Integer
        Dim s As String = ""
        Dim valeur2 As Double = CDbl(valeur)
        ' Two decimals without grouping, so CDbl can parse it and the last two characters are the
        ' cents.
        s = FormatNumber(valeur2, 2, TriState.False, TriState.False, TriState.False)
        ' The groups are cut from the rounded amount, so 12.999 reads as 13.
        valeur2 = CDbl(s)
        x = 0

        ' Mod on a Double keeps the fraction, which Floor drops when h is taken.
        d = CInt(System.Math.Floor(valeur2 / 1000000000)) ' Billions
        valeur2 = valeur2 Mod 1000000000

        m = CInt(System.Math.Floor(valeur2 / 1000000)) ' Millions
        valeur2 = valeur2 Mod 1000000

        k = CInt(System.Math.Floor(valeur2 / 1000)) ' Thousands
        valeur2 = valeur2 Mod 1000

        h = CInt(System.Math.Floor(valeur2)) ' Hundreds and less
        ' The cents come from the rounded text and not from valeur2, so floating-point error in
        ' the fraction cannot change them.
        x = CInt(Mid(s, s.Length - 1, 2))

        s = ""

        If d > 0 Then
            s = s & getNomNombre(d) & "milliard "
        End If

        If m > 0 Then
            s = s & getNomNombre(m) & "million "
        End If

        If k > 0 Then
            s = s & getNomNombre(k) & "mille "
        End If

        If h > 0 Then
            ' Dirham(s) follows the last group written, so 2000 gives "deux mille Dirham(s) ".
            ' Zero gives an empty string.
            s = s & getNomNombre(h) & "Dirham(s) "
        ElseIf s <> "" Then
            s = s & "Dirham(s) "
        End If

        ' Cents appear only when non-zero. An amount below one, such as 0.50, gives just "et
        ' cinquante centime(s)".
        If (x > 0) Then
            s = s & "et " & getNomNombre(x) & "centime(s)"
        End If

        Return s
    End Function

    ''' <summary>
    ''' Adds a string column named after the control unless one exists. Controls that share a name
    ''' across forms therefore share one stored value.
    ''' </summary>
    Private Sub addColumn(ByVal dt As DataTable, ByVal c As Control)
        If Not dt.Columns.Contains(c.Name) Then
            dt.Columns.Add(c.Name, Type.GetType("System.String"))
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the settings table from the names of the listed forms' controls and writes it with
    ''' its schema. Overwriting parametres.xml resets every stored value to empty.
    ''' </summary>
    Public Sub saveParametres()
        Dim dt As New DataTable()
        dt.Columns.Add("index", Type.GetType("System.String"))
        Dim gb As GroupBox

        gb = GenerateurFichierAgents.GbClasseur
        For Each c As Control In gb.Controls
            ' GenerateurFichierAgents contributes its TextBoxes and ComboBoxes; the other forms
            ' contribute ComboBoxes only.
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = GenerateurFichierAgents.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterFournisseur.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterFournisseur.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            ElseIf TypeOf c Is GroupBox Then
                For Each c2 As Control In c.Controls
                    If TypeOf c2 Is ComboBox Then
                        addColumn(dt, c2)
                    End If
                Next
            End If
        Next

        gb = ImporterSalaries.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterSalaries.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterTiers.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterTiers.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementFournisseurs.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementFournisseurs.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementSalaries.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementSalaries.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterAgents.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterAgents.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementTiers.GbClasseur
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        gb = ImporterVirementTiers.GbColonne
        For Each c As Control In gb.Controls
            If TypeOf c Is ComboBox Then
                addColumn(dt, c)
            End If
        Next

        ' The daily counter of the prepaid-card file.
        dt.Columns.Add("RefFichier", Type.GetType("System.String"))

        ' A single row in which only "index" is set; every other column starts empty.
        dt.Rows.Add(New String() {"0"})
        dt.TableName = "parametres"
        ' The schema file is written too, because the readers below load it before the data to
        ' recreate the columns.
        dt.WriteXml(My.Application.Info.DirectoryPath & "\parametres.xml")
        dt.WriteXmlSchema(My.Application.Info.DirectoryPath & "\parametresSchema.xml")
    End Sub

    ''' <summary>
    ''' Settings table loaded from the two files on the first Get/Set call and shared by all four
    ''' methods. It is not reloaded afterwards.
    ''' </summary>
    Private parametres As DataTable = Nothing

    ''' <summary>
    ''' Stores the control's text under its name in row 0 and rewrites the whole file on each call.
    ''' The column must already exist in the schema.
    ''' </summary>
    Public Sub SetTexteParametre(ByVal c As Control)
        If parametres Is Nothing Then
            parametres = New DataTable()
            parametres.ReadXmlSchema(My.Application.Info.DirectoryPath & "\parametresSchema.xml")
            parametres.ReadXml(My.Application.Info.DirectoryPath & "\parametres.xml")
        End If
        parametres.Rows(0)(c.Name) = c.Text
        parametres.WriteXml(My.Application.Info.DirectoryPath & "\parametres.xml")
    End Sub

    ''' <summary>
    ''' Same as the overload above, but with the column name and value given directly, as for
    ''' "RefFichier".
    ''' </summary>
    Public Sub SetTexteParametre(ByVal c As String, ByVal value As String)
        If parametres Is Nothing Then
            parametres = New DataTable()
            parametres.ReadXmlSchema(My.Application.Info.DirectoryPath & "\parametresSchema.xml")
            parametres.ReadXml(My.Application.Info.DirectoryPath & "\parametres.xml")
        End If
        parametres.Rows(0)(c) = value
        parametres.WriteXml(My.Application.Info.DirectoryPath & "\parametres.xml")
    End Sub

    ''' <summary>
    ''' Loads row 0's value into the control; a never-set value reads as "", so the control is
    ''' emptied.
    ''' </summary>
    Public Sub GetTexteParametre(ByVal c As Control)
        If parametres Is Nothing Then
            parametres = New DataTable()
            parametres.ReadXmlSchema(My.Application.Info.DirectoryPath & "\parametresSchema.xml")
            parametres.ReadXml(My.Application.Info.DirectoryPath & "\parametres.xml")
        End If
        c.Text = parametres.Rows(0)(c.Name).ToString()
    End Sub

    ''' <summary>
    ''' Returns the stored text, or "" when the column was never set.
    ''' </summary>
    Public Function GetTexteParametre(ByVal c As String) As String
        If parametres Is Nothing Then
            parametres = New DataTable()
            parametres.ReadXmlSchema(My.Application.Info.DirectoryPath & "\parametresSchema.xml")
            parametres.ReadXml(My.Application.Info.DirectoryPath & "\parametres.xml")
        End If
        Return parametres.Rows(0)(c).ToString()
    End Function

    ''' <summary>
    ''' Lists the table names the Jet 4.0 provider reports for an Excel 8.0 workbook. These are the
    ''' names GetExcelColumns expects. Any failure returns Nothing without a message.
    ''' </summary>
    Public Function GetExcelSheetNames(ByVal excelFile As String) As String()
        Dim objConn As OleDb.OleDbConnection = Nothing
        Dim dt As DataTable = Nothing
        ' Connection String. Change the excel file to the file you 
        ' will search.
        Try
            Dim connString As String = _
              String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data " _
              & "Source={0};Extended Properties=Excel 8.0;", excelFile)

            ' Create connection object by using the preceding connection string.
            objConn = New OleDb.OleDbConnection(connString)
            ' Open connection with the database.
            objConn.Open()
            ' Get the data table containg the schema guid.
            dt = objConn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, Nothing)

            If dt Is Nothing Then
                Return Nothing
            End If

            ' The array is sized to the row count, so a workbook with no tables gives an empty
            ' array.
            Dim excelSheets(dt.Rows.Count - 1) As String
            Dim i As Integer = 0

            ' Add the sheet name to the string array.
            For Each row As DataRow In dt.Rows
                excelSheets(i) = row("TABLE_NAME").ToString()
                i += 1
            Next

            Return excelSheets
        Catch ex As Exception
            Return Nothing
        Finally
            ' Clean up.
            If Not objConn Is Nothing Then
                objConn.Close()
                objConn.Dispose()
            End If
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Lists the column names of one sheet of an Excel 8.0 workbook. The third restriction,
    ''' TABLE_NAME, filters the schema rows to excelSheet. Unlike GetExcelSheetNames, an error is
    ''' shown in a message box before Nothing is returned.
    ''' </summary>
    Public Function GetExcelColumns(ByVal excelFile As String, ByVal excelSheet As String) As String()
        Dim objConn As OleDb.OleDbConnection = Nothing
        Dim dt As DataTable = Nothing
        ' Connection String. Change the excel file to the file you 
        ' will search.
        Try
            Dim connString As String = _
              String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Data " _
              & "Source={0};Extended Properties=Excel 8.0;", excelFile)

            ' Create connection object by using the preceding connection string.
            objConn = New OleDb.OleDbConnection(connString)
            ' Open connection with the database.
            objConn.Open()
            ' Get the data table containg the schema guid.
            dt = objConn.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Columns, _
                    New Object() {Nothing, Nothing, excelSheet, Nothing})

            If dt Is Nothing Then
                Return Nothing
            End If

            Dim excelSheets(dt.Rows.Count - 1) As String
            Dim i As Integer = 0

            ' Add the column name to the string array.
            For Each row As DataRow In dt.Rows
                excelSheets(i) = row("COLUMN_NAME").ToString()
                i += 1
            Next

            Return excelSheets
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            ' Clean up.
            If Not objConn Is Nothing Then
                objConn.Close()
                objConn.Dispose()
            End If
            If Not dt Is Nothing Then
                dt.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Encodes with Windows code page 1251, which is one byte per character, then reads the bytes
    ''' as ASCII. The .NET ASCII decoder turns every byte above 127 into "?", so the result keeps
    ''' the input's length and has only 7-bit characters.
    ''' </summary>
    Public Function SansAccent(ByVal Chaine As String) As String
        Dim s As Byte() = Encoding.GetEncoding(1251).GetBytes(Chaine)
        Dim Chaine2 As String = Encoding.ASCII.GetString(s)
        Return Chaine2
    End Function

    ''' <summary>
    ''' Returns False as soon as the name holds one of the listed accented letters or a space,
    ''' compared by exact character code. An empty name returns True.
    ''' </summary>
    Public Function CheckNom(ByVal NomFichier As String) As Boolean
        Dim x As Integer
        Dim Cars As String = "ÀÁÂÃÄÅàáâãäåÒÓÔÕÖØòóôõöøÈÉÊËèéêëÌÍÎÏìíîïÙÚÛÜùúûüÿÑñÇç "
        CheckNom = True
        For x = 1 To Len(Cars)
            If InStr(1, NomFichier, Mid(Cars, x, 1), CompareMethod.Binary) Then
                CheckNom = False
                Exit For
            End If
        Next
    End Function

    Public Structure EtatSerial
        Dim serial As String
        Dim etat As Boolean
        Dim dateExpiration As Date
    End Structure

    ''' <summary>
    ''' Adds a workbook to AppExcel and fills its first sheet: the header texts in row 1 and the
    ''' grid's cells below, one column at a time. The workbook is left open in Excel and not saved.
    ''' The style names cannot clash because each call adds them to a fresh workbook.
    ''' </summary>
    Public Sub exporterExcel()
        Dim workbook As Excel.Workbook = AppExcel.Workbooks.Add
        Dim worksheet As Excel.Worksheet = workbook.Worksheets(1)
        Dim entete, cellStyle As Excel.Style
        entete = workbook.Styles.Add("enteteStyle")
        cellStyle = workbook.Styles.Add("CellStyle")

        AppExcel.Visible = False

        entete.Font.Name = "Calibri"
        entete.Font.Bold = True
        ' ColorTranslator.ToOle gives the OLE colour value that Excel's Color property takes.
        entete.Interior.Color = ColorTranslator.ToOle(Color.Green)
        entete.Font.Color = ColorTranslator.ToOle(Color.White)
        entete.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
        entete.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        ' All borders were set continuous just above; clearing both diagonals leaves only the cell
        ' edges drawn.
        entete.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
        entete.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone

        cellStyle.Font.Name = "Calibri"
        cellStyle.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
        cellStyle.Borders(Excel.XlBordersIndex.xlDiagonalDown).LineStyle = Excel.XlLineStyle.xlLineStyleNone
        cellStyle.Borders(Excel.XlBordersIndex.xlDiagonalUp).LineStyle = Excel.XlLineStyle.xlLineStyleNone


        Dim range, rangeEntete, rangeStyle As Excel.Range
        Dim format As String
        Dim progress As Integer = 0
        preProgression()
        format = ""
        With dgDataExport
            ' Columns are the outer loop, so Progresser counts every row of the first column
            ' before moving to the next.
            For c As Integer = 0 To .ColumnCount - 1

                range = worksheet.Cells(1, c + 1)
                rangeEntete = range
                rangeEntete.Style = entete
                rangeEntete.Value = .Columns(c).HeaderText
                rangeEntete.Columns.AutoFit()
                ' The width after fitting the header is the starting minimum for this column.
                Dim w As Integer = rangeEntete.ColumnWidth

                ' format is not reset per column, so a column whose type matches none of these
                ' keeps the previous column's format.
                ' NumberFormat takes the English codes; Excel shows them with the local separators.
                If .Columns(c).ValueType.Name = "DateTime" Then
                    format = "dd/mm/yyyy"
                ElseIf .Columns(c).ValueType.Name = "String" Then
                    format = "@"
                ElseIf .Columns(c).ValueType.Name.StartsWith("Int") Then
                    format = "#,##0"
                ElseIf .Columns(c).ValueType.Name = "Double" Then
                    format = "#,##0.00"
                End If

                For r As Integer = 0 To .RowCount - 1
                    progress += 1
                    Progresser(progress)
                    range = worksheet.Cells(r + 2, c + 1)
                    rangeStyle = range
                    rangeStyle.Style = cellStyle
                    ' The number format is set before the value so that Excel reads the value with
                    ' it.
                    rangeStyle.NumberFormat = format
                    rangeStyle.Value = .Rows(r).Cells(c).Value
                    rangeStyle.Columns.AutoFit()
                    ' AutoFit on a cell resizes the whole column, so it is widened to the largest
                    ' fit so far or put back. For example, with a header width of 10, a cell
                    ' fitting 8 restores 10, and a cell fitting 14 makes w 14.
                    If rangeStyle.ColumnWidth > w Then
                        w = rangeStyle.ColumnWidth
                    Else
                        rangeStyle.ColumnWidth = w
                    End If

                Next
            Next
        End With

        ' Called only after every cell has been written; an exception on the way skips it.
        postProgress()

    End Sub


End Module
