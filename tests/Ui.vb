''' <summary>Runs the form's message loop as a user's session would, answering message boxes with their default button.</summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>What the user does in the next dialog that the answer recognises; each answers once.</summary>
    Public ReadOnly Reponses As New List(Of Func(Of Form, Boolean))
    Private WithEvents Minuterie As Timer

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name.Contains("MessageBox") Then
                Messages.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                f.Close()
            ElseIf f.Visible Then
                Dim r As Func(Of Form, Boolean) = Reponses.FirstOrDefault(Function(p) p(f))
                If r IsNot Nothing Then Reponses.Remove(r)
            End If
        Next
    End Sub

    Public Function Bouton(ByVal parent As Control, ByVal texte As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = texte Then Return c
            Dim b As Button = Bouton(c, texte)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    Public Sub Demarrer()
        If Minuterie Is Nothing Then
            Minuterie = New Timer With {.Interval = 50}
            Minuterie.Start()
        End If
    End Sub

    Public Sub Attendre(ByVal condition As Func(Of Boolean))
        Demarrer()
        Dim fin As Date = Now.AddSeconds(20)
        While Not condition() AndAlso Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(condition(), String.Join(" | ", Messages))
    End Sub
End Module
