<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogModifierMotDePasse
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPassActuel = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNouveauPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtConfirmerPass = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ckBMotDePassDefinie = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(201, 188)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Annuler"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Entrer le mot de passe actuel : "
        '
        'txtPassActuel
        '
        Me.txtPassActuel.Location = New System.Drawing.Point(15, 39)
        Me.txtPassActuel.Name = "txtPassActuel"
        Me.txtPassActuel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassActuel.Size = New System.Drawing.Size(275, 20)
        Me.txtPassActuel.TabIndex = 0
        Me.txtPassActuel.UseSystemPasswordChar = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Entrer un nouveau mot de passe : "
        '
        'txtNouveauPass
        '
        Me.txtNouveauPass.Location = New System.Drawing.Point(15, 113)
        Me.txtNouveauPass.Name = "txtNouveauPass"
        Me.txtNouveauPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNouveauPass.Size = New System.Drawing.Size(275, 20)
        Me.txtNouveauPass.TabIndex = 2
        Me.txtNouveauPass.UseSystemPasswordChar = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Confirmer le nouveau mot de passe  : "
        '
        'txtConfirmerPass
        '
        Me.txtConfirmerPass.Location = New System.Drawing.Point(15, 152)
        Me.txtConfirmerPass.Name = "txtConfirmerPass"
        Me.txtConfirmerPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmerPass.Size = New System.Drawing.Size(275, 20)
        Me.txtConfirmerPass.TabIndex = 3
        Me.txtConfirmerPass.UseSystemPasswordChar = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(296, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(51, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Verifier"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ckBMotDePassDefinie
        '
        Me.ckBMotDePassDefinie.AutoSize = True
        Me.ckBMotDePassDefinie.Checked = True
        Me.ckBMotDePassDefinie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckBMotDePassDefinie.Enabled = False
        Me.ckBMotDePassDefinie.Location = New System.Drawing.Point(15, 70)
        Me.ckBMotDePassDefinie.Name = "ckBMotDePassDefinie"
        Me.ckBMotDePassDefinie.Size = New System.Drawing.Size(131, 17)
        Me.ckBMotDePassDefinie.TabIndex = 5
        Me.ckBMotDePassDefinie.Text = "Definir un mot de pass"
        Me.ckBMotDePassDefinie.UseVisualStyleBackColor = True
        '
        'DialogModifierMotDePasse
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(359, 229)
        Me.Controls.Add(Me.ckBMotDePassDefinie)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtConfirmerPass)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNouveauPass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPassActuel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogModifierMotDePasse"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier le mot de passe"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPassActuel As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNouveauPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmerPass As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ckBMotDePassDefinie As System.Windows.Forms.CheckBox

End Class
