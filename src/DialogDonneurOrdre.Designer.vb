<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogDonneurOrdre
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvComptes = New System.Windows.Forms.DataGridView()
        Me.NumCompte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Principal = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.txtNumCompte = New System.Windows.Forms.TextBox()
        Me.btnAjouter = New System.Windows.Forms.Button()
        Me.btnModifier = New System.Windows.Forms.Button()
        Me.btnSupprimer = New System.Windows.Forms.Button()
        Me.btnPrincipal = New System.Windows.Forms.Button()
        Me.NumComptesDonneurBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NumComptesDonneurTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.NumComptesDonneurTableAdapter()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvComptes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumComptesDonneurBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(291, 228)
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
        'dgvComptes
        '
        Me.dgvComptes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvComptes.AllowUserToAddRows = False
        Me.dgvComptes.AllowUserToDeleteRows = False
        Me.dgvComptes.ReadOnly = True
        Me.dgvComptes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComptes.AutoGenerateColumns = False
        Me.dgvComptes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvComptes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NumCompte, Me.Principal})
        Me.dgvComptes.Location = New System.Drawing.Point(12, 41)
        Me.dgvComptes.Name = "dgvComptes"
        Me.dgvComptes.Size = New System.Drawing.Size(425, 181)
        Me.dgvComptes.TabIndex = 0
        '
        'txtNumCompte
        '
        Me.txtNumCompte.Location = New System.Drawing.Point(12, 12)
        Me.txtNumCompte.MaxLength = 24
        Me.txtNumCompte.Name = "txtNumCompte"
        Me.txtNumCompte.Size = New System.Drawing.Size(170, 20)
        Me.txtNumCompte.TabIndex = 2
        '
        'btnAjouter
        '
        Me.btnAjouter.Location = New System.Drawing.Point(188, 10)
        Me.btnAjouter.Name = "btnAjouter"
        Me.btnAjouter.Size = New System.Drawing.Size(60, 23)
        Me.btnAjouter.TabIndex = 3
        Me.btnAjouter.Text = "Ajouter"
        '
        'btnModifier
        '
        Me.btnModifier.Location = New System.Drawing.Point(251, 10)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(60, 23)
        Me.btnModifier.TabIndex = 4
        Me.btnModifier.Text = "Modifier"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Location = New System.Drawing.Point(314, 10)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(60, 23)
        Me.btnSupprimer.TabIndex = 5
        Me.btnSupprimer.Text = "Supprimer"
        '
        'btnPrincipal
        '
        Me.btnPrincipal.Location = New System.Drawing.Point(377, 10)
        Me.btnPrincipal.Name = "btnPrincipal"
        Me.btnPrincipal.Size = New System.Drawing.Size(60, 23)
        Me.btnPrincipal.TabIndex = 6
        Me.btnPrincipal.Text = "Principal"
        '
        'NumCompte
        '
        Me.NumCompte.DataPropertyName = "NumCompte"
        Me.NumCompte.HeaderText = "Numéro de compte (24 chiffres)"
        Me.NumCompte.MaxInputLength = 24
        Me.NumCompte.Name = "NumCompte"
        '
        'Principal
        '
        Me.Principal.DataPropertyName = "Principal"
        Me.Principal.HeaderText = "Principal"
        Me.Principal.Name = "Principal"
        '
        'DialogDonneurOrdre
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(449, 269)
        Me.Controls.Add(Me.txtNumCompte)
        Me.Controls.Add(Me.btnAjouter)
        Me.Controls.Add(Me.btnModifier)
        Me.Controls.Add(Me.btnSupprimer)
        Me.Controls.Add(Me.btnPrincipal)
        Me.Controls.Add(Me.dgvComptes)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogDonneurOrdre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Donneur D'ordre"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvComptes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumComptesDonneurBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents dgvComptes As System.Windows.Forms.DataGridView
    Friend WithEvents txtNumCompte As System.Windows.Forms.TextBox
    Friend WithEvents btnAjouter As System.Windows.Forms.Button
    Friend WithEvents btnModifier As System.Windows.Forms.Button
    Friend WithEvents btnSupprimer As System.Windows.Forms.Button
    Friend WithEvents btnPrincipal As System.Windows.Forms.Button
    Friend WithEvents NumCompte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Principal As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents NumComptesDonneurBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents NumComptesDonneurTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.NumComptesDonneurTableAdapter
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements

End Class
