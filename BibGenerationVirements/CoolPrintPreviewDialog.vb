''' <summary>Previews its Document page by page; its print button prints it on the default printer.</summary>
Public Class CoolPrintPreviewDialog
    Inherits Form

    Private ReadOnly apercu As New PrintPreviewControl With {.Dock = DockStyle.Fill, .Zoom = 1}
    Private WithEvents btnImprimer As New ToolStripButton("Imprimer")
    Private WithEvents btnFermer As New ToolStripButton("Fermer")

    Public Sub New()
        Text = "Aperçu avant impression"
        Size = New Size(700, 800)
        StartPosition = FormStartPosition.CenterParent
        Dim barre As New ToolStrip
        barre.Items.AddRange(New ToolStripItem() {btnImprimer, btnFermer})
        Controls.Add(apercu)
        Controls.Add(barre)
    End Sub

    Public Property Document As PrintDocument
        Get
            Return apercu.Document
        End Get
        Set(ByVal value As PrintDocument)
            apercu.Document = value
        End Set
    End Property

    Private Sub btnImprimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimer.Click
        ' The preview leaves its own controller on the document: printing goes to the printer.
        Document.PrintController = New StandardPrintController()
        Document.Print()
        apercu.InvalidatePreview()
    End Sub

    Private Sub btnFermer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFermer.Click
        Close()
    End Sub
End Class
