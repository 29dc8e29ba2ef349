''' <summary>
''' Prints the text of a RichTextBox in its font within the page margins, going on to as many pages
''' as the text needs.
''' </summary>
Public Class RichTextBoxDocument
    Inherits PrintDocument

    Private ReadOnly boite As RichTextBox
    Private position As Integer

    Public Sub New(ByVal boite As RichTextBox)
        Me.boite = boite
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        position = 0
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        MyBase.OnPrintPage(e)
        Dim reste As String = boite.Text.Substring(position)
        Dim tenus, lignes As Integer
        e.Graphics.MeasureString(reste, boite.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, tenus, lignes)
        e.Graphics.DrawString(reste.Substring(0, tenus), boite.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        position += tenus
        e.HasMorePages = tenus > 0 AndAlso position < boite.Text.Length
    End Sub
End Class
