<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterVirementSalaries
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterVirementSalaries))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPathFile = New System.Windows.Forms.TextBox()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.GbClasseur = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSheets = New System.Windows.Forms.ComboBox()
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog()
        Me.CmbColumnNomSalarie = New System.Windows.Forms.ComboBox()
        Me.GbColonne = New System.Windows.Forms.GroupBox()
        Me.CmbColumnSalaire = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbColumnNumCompte = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbColumnMatricule = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbColumnCIN = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSuivant = New System.Windows.Forms.Button()
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
        Me.ProgressBarChargement = New System.Windows.Forms.ProgressBar()
        Me.LabelChargement = New System.Windows.Forms.Label()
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
        Me.txtPathFile.Location = New System.Drawing.Point(10, 21)
        Me.txtPathFile.Name = "txtPathFile"
        Me.txtPathFile.ReadOnly = True
        Me.txtPathFile.Size = New System.Drawing.Size(337, 20)
        Me.txtPathFile.TabIndex = 1
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(353, 19)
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
        Me.Label1.Location = New System.Drawing.Point(52, 25)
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
        Me.cmbSheets.Location = New System.Drawing.Point(171, 19)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(257, 21)
        Me.cmbSheets.TabIndex = 0
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.csv"
        '
        'CmbColumnNomSalarie
        '
        Me.CmbColumnNomSalarie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNomSalarie.Enabled = False
        Me.CmbColumnNomSalarie.FormattingEnabled = True
        Me.CmbColumnNomSalarie.Location = New System.Drawing.Point(171, 28)
        Me.CmbColumnNomSalarie.Name = "CmbColumnNomSalarie"
        Me.CmbColumnNomSalarie.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNomSalarie.TabIndex = 3
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.CmbColumnSalaire)
        Me.GbColonne.Controls.Add(Me.Label6)
        Me.GbColonne.Controls.Add(Me.CmbColumnNumCompte)
        Me.GbColonne.Controls.Add(Me.Label5)
        Me.GbColonne.Controls.Add(Me.CmbColumnMatricule)
        Me.GbColonne.Controls.Add(Me.Label4)
        Me.GbColonne.Controls.Add(Me.CmbColumnCIN)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnNomSalarie)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(13, 138)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(439, 179)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnSalaire
        '
        Me.CmbColumnSalaire.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SalarieSalaire", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CmbColumnSalaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnSalaire.Enabled = False
        Me.CmbColumnSalaire.FormattingEnabled = True
        Me.CmbColumnSalaire.Location = New System.Drawing.Point(171, 136)
        Me.CmbColumnSalaire.Name = "CmbColumnSalaire"
        Me.CmbColumnSalaire.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnSalaire.TabIndex = 3
        Me.CmbColumnSalaire.Text = My.MySettings.Default.SalarieSalaire
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(117, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Salaire : "
        '
        'CmbColumnNumCompte
        '
        Me.CmbColumnNumCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumCompte.Enabled = False
        Me.CmbColumnNumCompte.FormattingEnabled = True
        Me.CmbColumnNumCompte.Location = New System.Drawing.Point(171, 109)
        Me.CmbColumnNumCompte.Name = "CmbColumnNumCompte"
        Me.CmbColumnNumCompte.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNumCompte.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(59, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Numéro de compte : "
        '
        'CmbColumnMatricule
        '
        Me.CmbColumnMatricule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMatricule.Enabled = False
        Me.CmbColumnMatricule.FormattingEnabled = True
        Me.CmbColumnMatricule.Location = New System.Drawing.Point(171, 82)
        Me.CmbColumnMatricule.Name = "CmbColumnMatricule"
        Me.CmbColumnMatricule.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnMatricule.TabIndex = 3
        Me.CmbColumnMatricule.Tag = "f"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Matricule : "
        '
        'CmbColumnCIN
        '
        Me.CmbColumnCIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCIN.Enabled = False
        Me.CmbColumnCIN.FormattingEnabled = True
        Me.CmbColumnCIN.Location = New System.Drawing.Point(171, 55)
        Me.CmbColumnCIN.Name = "CmbColumnCIN"
        Me.CmbColumnCIN.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnCIN.TabIndex = 3
        Me.CmbColumnCIN.Tag = "f"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(131, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CIN : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(76, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nom et Prénom : "
        '
        'btnSuivant
        '
        Me.btnSuivant.Enabled = False
        Me.btnSuivant.Location = New System.Drawing.Point(315, 323)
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
        'ProgressBarChargement
        '
        Me.ProgressBarChargement.Location = New System.Drawing.Point(85, 351)
        Me.ProgressBarChargement.Name = "ProgressBarChargement"
        Me.ProgressBarChargement.Size = New System.Drawing.Size(389, 10)
        Me.ProgressBarChargement.TabIndex = 6
        Me.ProgressBarChargement.Visible = False
        '
        'LabelChargement
        '
        Me.LabelChargement.AutoSize = True
        Me.LabelChargement.Location = New System.Drawing.Point(13, 348)
        Me.LabelChargement.Name = "LabelChargement"
        Me.LabelChargement.Size = New System.Drawing.Size(70, 13)
        Me.LabelChargement.TabIndex = 7
        Me.LabelChargement.Text = "Chargement.."
        Me.LabelChargement.Visible = False
        '
        'ImporterVirementSalaries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 362)
        Me.Controls.Add(Me.LabelChargement)
        Me.Controls.Add(Me.ProgressBarChargement)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(483, 396)
        Me.MinimumSize = New System.Drawing.Size(483, 396)
        Me.Name = "ImporterVirementSalaries"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer un virement des salaires"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbClasseur.ResumeLayout(False)
        Me.GbClasseur.PerformLayout()
        Me.GbColonne.ResumeLayout(False)
        Me.GbColonne.PerformLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPathFile As System.Windows.Forms.TextBox
    Friend WithEvents btnParcourir As System.Windows.Forms.Button
    Friend WithEvents GbClasseur As System.Windows.Forms.GroupBox
    Friend WithEvents OpenExcel As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSheets As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnNomSalarie As System.Windows.Forms.ComboBox
    Friend WithEvents GbColonne As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnNumCompte As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnMatricule As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnCIN As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents CmbColumnSalaire As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarChargement As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelChargement As System.Windows.Forms.Label
End Class
