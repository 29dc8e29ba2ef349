<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterVirementTiers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterVirementTiers))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPathFile = New System.Windows.Forms.TextBox
        Me.btnParcourir = New System.Windows.Forms.Button
        Me.GbClasseur = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSheets = New System.Windows.Forms.ComboBox
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog
        Me.CmbColumnNomTiers = New System.Windows.Forms.ComboBox
        Me.GbColonne = New System.Windows.Forms.GroupBox
        Me.CmbColumnRefInterne = New System.Windows.Forms.ComboBox
        Me.CmbColumnNumCompte = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbColumnNumRemise = New System.Windows.Forms.ComboBox
        Me.CmbColumnIdNational = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbColumnDateEcheance = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbColumnMontant = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSuivant = New System.Windows.Forms.Button
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements
        Me.GroupBox1.SuspendLayout()
        Me.GbClasseur.SuspendLayout()
        Me.GbColonne.SuspendLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPathFile)
        Me.GroupBox1.Controls.Add(Me.btnParcourir)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(439, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fichier :"
        '
        'txtPathFile
        '
        Me.txtPathFile.Location = New System.Drawing.Point(6, 22)
        Me.txtPathFile.Name = "txtPathFile"
        Me.txtPathFile.ReadOnly = True
        Me.txtPathFile.Size = New System.Drawing.Size(337, 20)
        Me.txtPathFile.TabIndex = 1
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(349, 20)
        Me.btnParcourir.Name = "btnParcourir"
        Me.btnParcourir.Size = New System.Drawing.Size(75, 23)
        Me.btnParcourir.TabIndex = 0
        Me.btnParcourir.Text = "Parcourir"
        Me.btnParcourir.UseVisualStyleBackColor = True
        '
        'GbClasseur
        '
        Me.GbClasseur.Controls.Add(Me.Label1)
        Me.GbClasseur.Controls.Add(Me.cmbSheets)
        Me.GbClasseur.Location = New System.Drawing.Point(13, 73)
        Me.GbClasseur.Name = "GbClasseur"
        Me.GbClasseur.Size = New System.Drawing.Size(439, 58)
        Me.GbClasseur.TabIndex = 1
        Me.GbClasseur.TabStop = False
        Me.GbClasseur.Text = "Classeur : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(48, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Feuilles : "
        '
        'cmbSheets
        '
        Me.cmbSheets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSheets.Enabled = False
        Me.cmbSheets.FormattingEnabled = True
        Me.cmbSheets.Location = New System.Drawing.Point(167, 19)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(257, 21)
        Me.cmbSheets.TabIndex = 0
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.cs" & _
            "v"
        '
        'CmbColumnNomTiers
        '
        Me.CmbColumnNomTiers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNomTiers.Enabled = False
        Me.CmbColumnNomTiers.FormattingEnabled = True
        Me.CmbColumnNomTiers.Location = New System.Drawing.Point(167, 28)
        Me.CmbColumnNomTiers.Name = "CmbColumnNomTiers"
        Me.CmbColumnNomTiers.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNomTiers.TabIndex = 3
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.CmbColumnRefInterne)
        Me.GbColonne.Controls.Add(Me.CmbColumnNumCompte)
        Me.GbColonne.Controls.Add(Me.Label7)
        Me.GbColonne.Controls.Add(Me.Label5)
        Me.GbColonne.Controls.Add(Me.CmbColumnNumRemise)
        Me.GbColonne.Controls.Add(Me.CmbColumnIdNational)
        Me.GbColonne.Controls.Add(Me.Label6)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnDateEcheance)
        Me.GbColonne.Controls.Add(Me.Label8)
        Me.GbColonne.Controls.Add(Me.CmbColumnMontant)
        Me.GbColonne.Controls.Add(Me.Label4)
        Me.GbColonne.Controls.Add(Me.CmbColumnNomTiers)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(13, 138)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(439, 226)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnRefInterne
        '
        Me.CmbColumnRefInterne.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersRefInterne", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnRefInterne.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnRefInterne.Enabled = False
        Me.CmbColumnRefInterne.FormattingEnabled = True
        Me.CmbColumnRefInterne.Location = New System.Drawing.Point(167, 190)
        Me.CmbColumnRefInterne.Name = "CmbColumnRefInterne"
        Me.CmbColumnRefInterne.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnRefInterne.TabIndex = 3
        Me.CmbColumnRefInterne.Tag = "f"
        Me.CmbColumnRefInterne.Text = My.MySettings.Default.TiersRefInterne
        '
        'CmbColumnNumCompte
        '
        Me.CmbColumnNumCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumCompte.Enabled = False
        Me.CmbColumnNumCompte.FormattingEnabled = True
        Me.CmbColumnNumCompte.Location = New System.Drawing.Point(167, 82)
        Me.CmbColumnNumCompte.Name = "CmbColumnNumCompte"
        Me.CmbColumnNumCompte.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNumCompte.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(45, 193)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Référence Interne : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(41, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Numéro de compte : "
        '
        'CmbColumnNumRemise
        '
        Me.CmbColumnNumRemise.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersNumRemise", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnNumRemise.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumRemise.Enabled = False
        Me.CmbColumnNumRemise.FormattingEnabled = True
        Me.CmbColumnNumRemise.Location = New System.Drawing.Point(167, 163)
        Me.CmbColumnNumRemise.Name = "CmbColumnNumRemise"
        Me.CmbColumnNumRemise.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNumRemise.TabIndex = 3
        Me.CmbColumnNumRemise.Tag = "f"
        Me.CmbColumnNumRemise.Text = My.MySettings.Default.TiersNumRemise
        '
        'CmbColumnIdNational
        '
        Me.CmbColumnIdNational.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnIdNational.Enabled = False
        Me.CmbColumnIdNational.FormattingEnabled = True
        Me.CmbColumnIdNational.Location = New System.Drawing.Point(167, 55)
        Me.CmbColumnIdNational.Name = "CmbColumnIdNational"
        Me.CmbColumnIdNational.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnIdNational.TabIndex = 3
        Me.CmbColumnIdNational.Tag = "f"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(86, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "N° remise : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(82, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Id national : "
        '
        'CmbColumnDateEcheance
        '
        Me.CmbColumnDateEcheance.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersDateEcheance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnDateEcheance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnDateEcheance.Enabled = False
        Me.CmbColumnDateEcheance.FormattingEnabled = True
        Me.CmbColumnDateEcheance.Location = New System.Drawing.Point(167, 136)
        Me.CmbColumnDateEcheance.Name = "CmbColumnDateEcheance"
        Me.CmbColumnDateEcheance.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnDateEcheance.TabIndex = 3
        Me.CmbColumnDateEcheance.Text = My.MySettings.Default.TiersDateEcheance
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(49, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Date d'échéance : "
        '
        'CmbColumnMontant
        '
        Me.CmbColumnMontant.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersMontant", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnMontant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMontant.Enabled = False
        Me.CmbColumnMontant.FormattingEnabled = True
        Me.CmbColumnMontant.Location = New System.Drawing.Point(167, 109)
        Me.CmbColumnMontant.Name = "CmbColumnMontant"
        Me.CmbColumnMontant.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnMontant.TabIndex = 3
        Me.CmbColumnMontant.Text = My.MySettings.Default.TiersMontant
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(92, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Montant : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(72, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nom du tiers : "
        '
        'btnSuivant
        '
        Me.btnSuivant.Enabled = False
        Me.btnSuivant.Location = New System.Drawing.Point(315, 370)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(122, 23)
        Me.btnSuivant.TabIndex = 5
        Me.btnSuivant.Text = "Suivant"
        Me.btnSuivant.UseVisualStyleBackColor = True
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImporterVirementTiers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 413)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(483, 447)
        Me.MinimumSize = New System.Drawing.Size(483, 447)
        Me.Name = "ImporterVirementTiers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer des virements Tiers"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbClasseur.ResumeLayout(False)
        Me.GbClasseur.PerformLayout()
        Me.GbColonne.ResumeLayout(False)
        Me.GbColonne.PerformLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPathFile As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents GbClasseur As System.Windows.Forms.GroupBox
    Friend WithEvents OpenExcel As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSheets As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnNomTiers As System.Windows.Forms.ComboBox
    Friend WithEvents GbColonne As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnNumCompte As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnIdNational As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents CmbColumnRefInterne As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnNumRemise As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnMontant As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnDateEcheance As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
