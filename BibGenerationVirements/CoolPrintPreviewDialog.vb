''' <summary>Previews its Document page by page and prints it with its print button.</summary>
Public Class CoolPrintPreviewDialog
    Inherits PrintPreviewDialog
End Class
