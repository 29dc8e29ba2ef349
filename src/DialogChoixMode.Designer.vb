<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogChoixMode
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GbMode = New System.Windows.Forms.GroupBox()
        Me.rbtnSalaire = New System.Windows.Forms.RadioButton()
        Me.rbtnVcom = New System.Windows.Forms.RadioButton()
        Me.rbtnTiers = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GbMode.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(131, 128)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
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
        'GbMode
        '
        Me.GbMode.Controls.Add(Me.rbtnSalaire)
        Me.GbMode.Controls.Add(Me.rbtnVcom)
        Me.GbMode.Controls.Add(Me.rbtnTiers)
        Me.GbMode.Location = New System.Drawing.Point(12, 12)
        Me.GbMode.Name = "GbMode"
        Me.GbMode.Size = New System.Drawing.Size(265, 105)
        Me.GbMode.TabIndex = 0
        Me.GbMode.TabStop = False
        Me.GbMode.Text = "Module"
        '
        'rbtnSalaire
        '
        Me.rbtnSalaire.AutoSize = True
        Me.rbtnSalaire.Location = New System.Drawing.Point(15, 22)
        Me.rbtnSalaire.Name = "rbtnSalaire"
        Me.rbtnSalaire.TabIndex = 0
        Me.rbtnSalaire.Text = "Virements des salaires"
        '
        'rbtnVcom
        '
        Me.rbtnVcom.AutoSize = True
        Me.rbtnVcom.Location = New System.Drawing.Point(15, 47)
        Me.rbtnVcom.Name = "rbtnVcom"
        Me.rbtnVcom.TabIndex = 1
        Me.rbtnVcom.Text = "Virements des fournisseurs (VCOM)"
        '
        'rbtnTiers
        '
        Me.rbtnTiers.AutoSize = True
        Me.rbtnTiers.Location = New System.Drawing.Point(15, 72)
        Me.rbtnTiers.Name = "rbtnTiers"
        Me.rbtnTiers.TabIndex = 2
        Me.rbtnTiers.Text = "Virements des tiers"
        '
        'DialogChoixMode
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(289, 169)
        Me.Controls.Add(Me.GbMode)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogChoixMode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choix du module"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GbMode.ResumeLayout(False)
        Me.GbMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GbMode As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnSalaire As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnVcom As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnTiers As System.Windows.Forms.RadioButton

End Class
