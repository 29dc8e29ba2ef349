''' <summary>Runs the form's message loop as a user's session would: message boxes get their default button unless an answer was given beforehand, as other dialogs get.</summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Reponses As New List(Of Func(Of Form, Action))
    Private WithEvents Minuterie As Timer

    ''' <summary>What the user does in the next open form of type T that meets the condition; each answer is used once.</summary>
    Public Sub Repondre(Of T As Form)(ByVal action As Action(Of T), Optional ByVal condition As Func(Of T, Boolean) = Nothing)
        Demarrer()
        Reponses.Add(Function(f) If(TypeOf f Is T AndAlso (condition Is Nothing OrElse condition(CType(f, T))), Sub() action(CType(f, T)), Nothing))
    End Sub

    ''' <summary>The file dialog's Open or Save button, on the file name set beforehand.</summary>
    Public Sub ValiderFichier(ByVal texte As String)
        Repondre(Of Form)(Sub(d) Bouton(d, texte).PerformClick(), Function(d) d.GetType().FullName.Contains("CommonDialog"))
    End Sub

    Private Sub Minuterie_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuterie.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name.Contains("MessageBox") AndAlso Not Reponses.Any(Function(r) r(f) IsNot Nothing) Then
                Dim texte As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(texte Is Nothing, f.Text, CStr(texte.GetValue(f))))
                f.Close()
            ElseIf f.Visible Then
                For Each r As Func(Of Form, Action) In Reponses.ToArray()
                    Dim action As Action = r(f)
                    If action IsNot Nothing Then
                        Reponses.Remove(r)
                        ' Run from the message loop, not within the timer's tick, so that its own dialogs get answered too.
                        f.BeginInvoke(action)
                        Exit For
                    End If
                Next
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

    ''' <summary>Maps each column box CmbColumnX of the group to the file's column X.</summary>
    Public Sub Colonnes(ByVal groupe As Control)
        For Each c As Control In groupe.Controls
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).Items.Contains(c.Name.Replace("CmbColumn", "")) Then c.Text = c.Name.Replace("CmbColumn", "")
            Colonnes(c)
        Next
    End Sub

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
