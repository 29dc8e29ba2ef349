<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterTiers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterTiers))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPathFile = New System.Windows.Forms.TextBox
        Me.btnParcourir = New System.Windows.Forms.Button
        Me.GbClasseur = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSheets = New System.Windows.Forms.ComboBox
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog
        Me.GbColonne = New System.Windows.Forms.GroupBox
        Me.CmbColumnNumCompte = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CmbColumnIdNational = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbColumnNomTiers = New System.Windows.Forms.ComboBox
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
        Me.cmbSheets.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersFeuille", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbSheets.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSheets.Enabled = False
        Me.cmbSheets.FormattingEnabled = True
        Me.cmbSheets.Location = New System.Drawing.Point(167, 19)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(257, 21)
        Me.cmbSheets.TabIndex = 0
        Me.cmbSheets.Text = My.MySettings.Default.TiersFeuille
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.cs" & _
            "v"
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.CmbColumnNumCompte)
        Me.GbColonne.Controls.Add(Me.Label5)
        Me.GbColonne.Controls.Add(Me.CmbColumnIdNational)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnNomTiers)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(13, 138)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(439, 124)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnNumCompte
        '
        Me.CmbColumnNumCompte.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersNumCompte", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnNumCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumCompte.Enabled = False
        Me.CmbColumnNumCompte.FormattingEnabled = True
        Me.CmbColumnNumCompte.Location = New System.Drawing.Point(167, 82)
        Me.CmbColumnNumCompte.Name = "CmbColumnNumCompte"
        Me.CmbColumnNumCompte.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNumCompte.TabIndex = 3
        Me.CmbColumnNumCompte.Text = My.MySettings.Default.TiersNumCompte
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
        'CmbColumnIdNational
        '
        Me.CmbColumnIdNational.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersIdNational", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnIdNational.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnIdNational.Enabled = False
        Me.CmbColumnIdNational.FormattingEnabled = True
        Me.CmbColumnIdNational.Location = New System.Drawing.Point(167, 55)
        Me.CmbColumnIdNational.Name = "CmbColumnIdNational"
        Me.CmbColumnIdNational.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnIdNational.TabIndex = 3
        Me.CmbColumnIdNational.Tag = "f"
        Me.CmbColumnIdNational.Text = My.MySettings.Default.TiersIdNational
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
        'CmbColumnNomTiers
        '
        Me.CmbColumnNomTiers.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TiersNom", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnNomTiers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNomTiers.Enabled = False
        Me.CmbColumnNomTiers.FormattingEnabled = True
        Me.CmbColumnNomTiers.Location = New System.Drawing.Point(167, 28)
        Me.CmbColumnNomTiers.Name = "CmbColumnNomTiers"
        Me.CmbColumnNomTiers.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNomTiers.TabIndex = 3
        Me.CmbColumnNomTiers.Text = My.MySettings.Default.TiersNom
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
        Me.btnSuivant.Location = New System.Drawing.Point(315, 274)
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
        'ImporterTiers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 313)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(483, 347)
        Me.MinimumSize = New System.Drawing.Size(483, 347)
        Me.Name = "ImporterTiers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer des tiers"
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
End Class
