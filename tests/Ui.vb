''' <summary>Runs the form's message loop as a user's session would, answering message boxes with their default button.</summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents Minuterie As Timer

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                f.Close()
            End If
        Next
    End Sub

    Public Sub Attendre(ByVal condition As Func(Of Boolean))
        If Minuterie Is Nothing Then
            Minuterie = New Timer With {.Interval = 50}
            Minuterie.Start()
        End If
        Dim fin As Date = Now.AddSeconds(20)
        While Not condition() AndAlso Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(condition(), String.Join(" | ", Messages))
    End Sub
End Module
