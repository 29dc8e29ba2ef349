<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerateurFichierAgents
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Label10 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerateurFichierAgents))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPathFile = New System.Windows.Forms.TextBox
        Me.btnParcourir = New System.Windows.Forms.Button
        Me.GbClasseur = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSheets = New System.Windows.Forms.ComboBox
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog
        Me.CmbColumnNom = New System.Windows.Forms.ComboBox
        Me.GbColonne = New System.Windows.Forms.GroupBox
        Me.txtCodeSociete = New System.Windows.Forms.TextBox
        Me.CmbColumnMatricul = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbColumnCIN = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnImporter = New System.Windows.Forms.Button
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.Matricule = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomEtPrenom = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CIN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BtnGenerer = New System.Windows.Forms.Button
        Me.ExportSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.lblNbLigne = New System.Windows.Forms.Label
        Me.lblProgresse = New System.Windows.Forms.Label
        Me.ProgressBarChargement = New System.Windows.Forms.ProgressBar
        Label10 = New System.Windows.Forms.Label
        Label5 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GbClasseur.SuspendLayout()
        Me.GbColonne.SuspendLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(67, 22)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(74, 13)
        Label10.TabIndex = 52
        Label10.Text = "Code Société:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(274, 160)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(92, 13)
        Label5.TabIndex = 52
        Label5.Text = "Nombre de lignes:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPathFile)
        Me.GroupBox1.Controls.Add(Me.btnParcourir)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fichier :"
        '
        'txtPathFile
        '
        Me.txtPathFile.Location = New System.Drawing.Point(6, 22)
        Me.txtPathFile.Name = "txtPathFile"
        Me.txtPathFile.ReadOnly = True
        Me.txtPathFile.Size = New System.Drawing.Size(303, 20)
        Me.txtPathFile.TabIndex = 1
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(315, 20)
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
        Me.GbClasseur.Location = New System.Drawing.Point(415, 13)
        Me.GbClasseur.Name = "GbClasseur"
        Me.GbClasseur.Size = New System.Drawing.Size(293, 53)
        Me.GbClasseur.TabIndex = 1
        Me.GbClasseur.TabStop = False
        Me.GbClasseur.Text = "Classeur : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 22)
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
        Me.cmbSheets.Location = New System.Drawing.Point(75, 19)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(208, 21)
        Me.cmbSheets.TabIndex = 0
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.cs" & _
            "v"
        '
        'CmbColumnNom
        '
        Me.CmbColumnNom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNom.Enabled = False
        Me.CmbColumnNom.FormattingEnabled = True
        Me.CmbColumnNom.Location = New System.Drawing.Point(481, 19)
        Me.CmbColumnNom.Name = "CmbColumnNom"
        Me.CmbColumnNom.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnNom.TabIndex = 3
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.txtCodeSociete)
        Me.GbColonne.Controls.Add(Label10)
        Me.GbColonne.Controls.Add(Me.CmbColumnMatricul)
        Me.GbColonne.Controls.Add(Me.Label4)
        Me.GbColonne.Controls.Add(Me.CmbColumnCIN)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnNom)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(9, 72)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(699, 77)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'txtCodeSociete
        '
        Me.txtCodeSociete.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CodeSociete", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtCodeSociete.Location = New System.Drawing.Point(149, 19)
        Me.txtCodeSociete.MaxLength = 4
        Me.txtCodeSociete.Name = "txtCodeSociete"
        Me.txtCodeSociete.Size = New System.Drawing.Size(89, 20)
        Me.txtCodeSociete.TabIndex = 51
        Me.txtCodeSociete.Text = My.MySettings.Default.CodeSociete
        '
        'CmbColumnMatricul
        '
        Me.CmbColumnMatricul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMatricul.Enabled = False
        Me.CmbColumnMatricul.FormattingEnabled = True
        Me.CmbColumnMatricul.Location = New System.Drawing.Point(149, 46)
        Me.CmbColumnMatricul.Name = "CmbColumnMatricul"
        Me.CmbColumnMatricul.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMatricul.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(82, 49)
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
        Me.CmbColumnCIN.Location = New System.Drawing.Point(481, 46)
        Me.CmbColumnCIN.Name = "CmbColumnCIN"
        Me.CmbColumnCIN.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnCIN.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(431, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CIN : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(386, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nom et Prénom : "
        '
        'btnImporter
        '
        Me.btnImporter.Enabled = False
        Me.btnImporter.Location = New System.Drawing.Point(79, 155)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(141, 23)
        Me.btnImporter.TabIndex = 5
        Me.btnImporter.Text = "Importer les données"
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Matricule, Me.NomEtPrenom, Me.CIN})
        Me.dgv.Location = New System.Drawing.Point(9, 197)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(699, 306)
        Me.dgv.TabIndex = 6
        '
        'Matricule
        '
        Me.Matricule.HeaderText = "Matricule"
        Me.Matricule.Name = "Matricule"
        Me.Matricule.Width = 150
        '
        'NomEtPrenom
        '
        Me.NomEtPrenom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NomEtPrenom.HeaderText = "Nom et Prénom"
        Me.NomEtPrenom.Name = "NomEtPrenom"
        '
        'CIN
        '
        Me.CIN.HeaderText = "CIN"
        Me.CIN.Name = "CIN"
        Me.CIN.Width = 150
        '
        'BtnGenerer
        '
        Me.BtnGenerer.Enabled = False
        Me.BtnGenerer.Location = New System.Drawing.Point(568, 155)
        Me.BtnGenerer.Name = "BtnGenerer"
        Me.BtnGenerer.Size = New System.Drawing.Size(140, 23)
        Me.BtnGenerer.TabIndex = 5
        Me.BtnGenerer.Text = "Générer le fichier Agent"
        Me.BtnGenerer.UseVisualStyleBackColor = True
        '
        'ExportSaveFileDialog
        '
        Me.ExportSaveFileDialog.Filter = "Fichiers Text |*.txt"
        '
        'lblNbLigne
        '
        Me.lblNbLigne.AutoSize = True
        Me.lblNbLigne.Location = New System.Drawing.Point(372, 160)
        Me.lblNbLigne.Name = "lblNbLigne"
        Me.lblNbLigne.Size = New System.Drawing.Size(10, 13)
        Me.lblNbLigne.TabIndex = 52
        Me.lblNbLigne.Text = "-"
        '
        'lblProgresse
        '
        Me.lblProgresse.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProgresse.AutoSize = True
        Me.lblProgresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgresse.Location = New System.Drawing.Point(12, 160)
        Me.lblProgresse.Name = "lblProgresse"
        Me.lblProgresse.Size = New System.Drawing.Size(0, 20)
        Me.lblProgresse.TabIndex = 54
        Me.lblProgresse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarChargement
        '
        Me.ProgressBarChargement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarChargement.Location = New System.Drawing.Point(9, 184)
        Me.ProgressBarChargement.Name = "ProgressBarChargement"
        Me.ProgressBarChargement.Size = New System.Drawing.Size(699, 10)
        Me.ProgressBarChargement.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarChargement.TabIndex = 53
        Me.ProgressBarChargement.Visible = False
        '
        'GenerateurFichierAgents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 506)
        Me.Controls.Add(Me.lblProgresse)
        Me.Controls.Add(Me.ProgressBarChargement)
        Me.Controls.Add(Me.lblNbLigne)
        Me.Controls.Add(Me.BtnGenerer)
        Me.Controls.Add(Label5)
        Me.Controls.Add(Me.btnImporter)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GenerateurFichierAgents"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Générateur de fichier Agent"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbClasseur.ResumeLayout(False)
        Me.GbClasseur.PerformLayout()
        Me.GbColonne.ResumeLayout(False)
        Me.GbColonne.PerformLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents CmbColumnNom As System.Windows.Forms.ComboBox
    Friend WithEvents GbColonne As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnMatricul As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnCIN As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnImporter As System.Windows.Forms.Button
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents txtCodeSociete As System.Windows.Forms.TextBox
    Friend WithEvents BtnGenerer As System.Windows.Forms.Button
    Friend WithEvents ExportSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lblNbLigne As System.Windows.Forms.Label
    Friend WithEvents lblProgresse As System.Windows.Forms.Label
    Friend WithEvents ProgressBarChargement As System.Windows.Forms.ProgressBar
    Friend WithEvents Matricule As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomEtPrenom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CIN As System.Windows.Forms.DataGridViewTextBoxColumn


End Class
