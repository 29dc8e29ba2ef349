' Shows a transfer order in a rich text box. When the form's Tag is "Virement", Load fills the
' property values into placeholders in the box's RTF, and only printing is offered. Any other Tag
' loads the template file from the application folder for editing, and only saving is offered. The
' properties must be set before the form loads, because remplacerValeurs reads them only once,
' during Load.
Imports System.Drawing.Printing
Public Class Impressions
    Private _dateOrdre As Date
    Private _Objet As String
    Private _reference As String
    Private _somme As Double
    Private _sommeNom As String
    Private nbOperations As Integer
    Private _numCompte As String


    Public Property DateOrdre() As Date
        Get
            Return _dateOrdre
        End Get
        Set(ByVal value As Date)
            _dateOrdre = value
        End Set
    End Property

    Public Property Objet() As String
        Get
            Return _Objet
        End Get
        Set(ByVal value As String)
            _Objet = value
        End Set
    End Property

    Public Property Reference() As String
        Get
            Return _reference
        End Get
        Set(ByVal value As String)
            _reference = value
        End Set
    End Property

    Public Property Somme() As Double
        Get
            Return _somme
        End Get
        Set(ByVal value As Double)
            _somme = value
        End Set
    End Property

    Public Property SommeNom() As String
        Get
            Return _sommeNom
        End Get
        Set(ByVal value As String)
            _sommeNom = value
        End Set
    End Property
    Public Property NombreOperations() As Integer
        Get
            Return nbOperations
        End Get
        Set(ByVal Value As Integer)
            nbOperations = Value
        End Set
    End Property
    Public Property NumCompte() As String
        Get
            Return _numCompte
        End Get
        Set(ByVal value As String)
            _numCompte = value
            ' Splits the stored text into seven space-separated groups of 3, 3, 5, 6, 3, 2 and 2
            ' characters, which covers 24 characters. Mid returns an empty string past the end, so
            ' "1234567890" becomes "123 456 7890" followed by four trailing spaces.
            _numCompte = String.Format("{0} {1} {2} {3} {4} {5} {6}", _
                Mid(_numCompte, 1, 3), Mid(_numCompte, 4, 3), Mid(_numCompte, 7, 5), Mid(_numCompte, 12, 6), Mid(_numCompte, 18, 3), Mid(_numCompte, 21, 2), Mid(_numCompte, 23, 2))
        End Set
    End Property
    Private Sub Impressions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A Tag of Nothing compares unequal to "Virement", so the template-editing branch runs.
        If Me.Tag = "Virement" Then
            saveToolStripButton.Visible = False
            remplacerValeurs()
        Else
            printToolStripButton.Visible = False
            ' Saving writes back to this same path, so saved edits replace the template that this
            ' branch loads.
            RichTextBoxOrdre.LoadFile(My.Application.Info.DirectoryPath & "\ModeleVirement.rtf")
        End If
    End Sub

    ''' <summary>
    ''' Each Replace reassigns Rtf, so the next placeholder is searched in the updated source. Every
    ''' occurrence of a placeholder is replaced, and a placeholder absent from the RTF is skipped.
    ''' Reference and Objet must not be Nothing here, because Replace is called on them.
    ''' </summary>
    Private Sub remplacerValeurs()
        ' Placeholders are matched in the RTF source, where literal braces are escaped as \{ and
        ' \}. The typed texts get the same escapes, and a backslash is doubled, before they go
        ' into that source.
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{date\}", " " & FormatDateTime(_dateOrdre, DateFormat.ShortDate))
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{Ref\}", " " & _reference.Replace("\", "\\").Replace("{", "\{").Replace("}", "\}"))
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{TitreVirement\}", " " & _Objet.Replace("\", "\\").Replace("{", "\{").Replace("}", "\}"))
        ' The already-grouped account number is inserted without the leading space the other
        ' values get.
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{NumCompte\}", _numCompte)
        ' The amount gets two decimals, a leading zero, a minus sign rather than parentheses, and
        ' digit grouping. Under a comma-grouping culture, 1234.5 becomes "1,234.50".
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{Somme\}", " " & FormatNumber(_somme, 2, TriState.True, TriState.False, TriState.True))
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{NbOperation\}", " " & FormatNumber(nbOperations, 0, TriState.True, TriState.False, TriState.True))
        RichTextBoxOrdre.Rtf = RichTextBoxOrdre.Rtf.Replace("\{SommeNom\}", " " & _sommeNom)
    End Sub

#Region "menu"

    Private Sub cutToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cutToolStripButton.Click, CouperToolStripMenuItem.Click
        RichTextBoxOrdre.Cut()
    End Sub

    Private Sub copyToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles copyToolStripButton.Click, CopierToolStripMenuItem.Click

        RichTextBoxOrdre.Copy()
    End Sub

    Private Sub pasteToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pasteToolStripButton.Click, CollerToolStripMenuItem.Click

        RichTextBoxOrdre.Paste()
    End Sub

    Private Sub printToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles printToolStripButton.Click

        ' Wraps the rich text box so the preview dialog can paginate and print its contents.
        Dim DocToPrint As New BibGenerationVirements.RichTextBoxDocument(RichTextBoxOrdre)
        Dim PreviewDialog As New BibGenerationVirements.CoolPrintPreviewDialog()
        PreviewDialog.Document = DocToPrint
        PreviewDialog.ShowDialog(Me)
        ' The preview is shown modally, so it is disposed only after the user closes it.
        PreviewDialog.Dispose()

    End Sub

    Private Sub saveToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles saveToolStripButton.Click
        Try
            RichTextBoxOrdre.SaveFile(My.Application.Info.DirectoryPath & "\ModeleVirement.rtf")
        Catch ex As Exception
            ' A failed save is reported in a message box and the form stays open.
            MsgBox(ex.Message, , "Erreur d'ouverture du modele.")
        End Try
    End Sub
#End Region
End Class
