<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListeAgents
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
        Me.components = New System.ComponentModel.Container
        Dim Label9 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListeAgents))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CinLabel As System.Windows.Forms.Label
        Dim DateNaissanceLabel As System.Windows.Forms.Label
        Dim LieuNaissance As System.Windows.Forms.Label
        Dim NationaliteLabel As System.Windows.Forms.Label
        Dim AdresseLabel As System.Windows.Forms.Label
        Dim TelLabel As System.Windows.Forms.Label
        Dim FonctionLabel As System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPathFile = New System.Windows.Forms.TextBox
        Me.btnParcourir = New System.Windows.Forms.Button
        Me.GbClasseur = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSheets = New System.Windows.Forms.ComboBox
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog
        Me.CmbColumnNom = New System.Windows.Forms.ComboBox
        Me.GbColonne = New System.Windows.Forms.GroupBox
        Me.CmbColumnDateNaissance = New System.Windows.Forms.ComboBox
        Me.CmbColumnLieuNaissance = New System.Windows.Forms.ComboBox
        Me.CmbColumnNationalite = New System.Windows.Forms.ComboBox
        Me.CmbColumnAdresse = New System.Windows.Forms.ComboBox
        Me.CmbColumnTel = New System.Windows.Forms.ComboBox
        Me.CmbColumnFonction = New System.Windows.Forms.ComboBox
        Me.txtCodeSociete = New System.Windows.Forms.TextBox
        Me.CmbColumnMatricul = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbColumnCodeOp = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbColumnMontant = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbColumnCIN = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbColumnPrenom = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnImporter = New System.Windows.Forms.Button
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.MatriculeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NomDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PrenomDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CINDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CodeOpDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.OperationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements
        Me.Montant = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DateNaissanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LieuNaissanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NationaliteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AdresseDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FonctionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AgentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BtnGenerer = New System.Windows.Forms.Button
        Me.ExportSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.lblNbLigne = New System.Windows.Forms.Label
        Me.lblProgresse = New System.Windows.Forms.Label
        Me.ProgressBarChargement = New System.Windows.Forms.ProgressBar
        Label9 = New System.Windows.Forms.Label
        CinLabel = New System.Windows.Forms.Label
        DateNaissanceLabel = New System.Windows.Forms.Label
        LieuNaissance = New System.Windows.Forms.Label
        NationaliteLabel = New System.Windows.Forms.Label
        AdresseLabel = New System.Windows.Forms.Label
        TelLabel = New System.Windows.Forms.Label
        FonctionLabel = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GbClasseur.SuspendLayout()
        Me.GbColonne.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.ForeColor = System.Drawing.Color.Red
        Label9.Location = New System.Drawing.Point(36, 22)
        Label9.Name = "Label10"
        Label9.Size = New System.Drawing.Size(74, 13)
        Label9.TabIndex = 52
        Label9.Text = "Code Société:"
        '
        'CinLabel
        '
        CinLabel.AutoSize = True
        CinLabel.Location = New System.Drawing.Point(174, 302)
        CinLabel.Name = "Label5"
        CinLabel.Size = New System.Drawing.Size(92, 13)
        CinLabel.TabIndex = 52
        CinLabel.Text = "Nombre de lignes:"
        '
        'DateNaissanceLabel
        '
        DateNaissanceLabel.AutoSize = True
        DateNaissanceLabel.Location = New System.Drawing.Point(24, 128)
        DateNaissanceLabel.Name = "DateNaissanceLabel"
        DateNaissanceLabel.Size = New System.Drawing.Size(86, 13)
        DateNaissanceLabel.TabIndex = 52
        DateNaissanceLabel.Text = "Date Naissance:"
        '
        'LieuNaissance
        '
        LieuNaissance.AutoSize = True
        LieuNaissance.Location = New System.Drawing.Point(27, 155)
        LieuNaissance.Name = "LieuNaissanceLabel"
        LieuNaissance.Size = New System.Drawing.Size(83, 13)
        LieuNaissance.TabIndex = 54
        LieuNaissance.Text = "Lieu Naissance:"
        '
        'NationaliteLabel
        '
        NationaliteLabel.AutoSize = True
        NationaliteLabel.Location = New System.Drawing.Point(50, 182)
        NationaliteLabel.Name = "NationaliteLabel"
        NationaliteLabel.Size = New System.Drawing.Size(60, 13)
        NationaliteLabel.TabIndex = 56
        NationaliteLabel.Text = "Nationalite:"
        '
        'AdresseLabel
        '
        AdresseLabel.AutoSize = True
        AdresseLabel.Location = New System.Drawing.Point(424, 128)
        AdresseLabel.Name = "AdresseLabel"
        AdresseLabel.Size = New System.Drawing.Size(48, 13)
        AdresseLabel.TabIndex = 58
        AdresseLabel.Text = "Adresse:"
        '
        'TelLabel
        '
        TelLabel.AutoSize = True
        TelLabel.Location = New System.Drawing.Point(447, 155)
        TelLabel.Name = "TelLabel"
        TelLabel.Size = New System.Drawing.Size(25, 13)
        TelLabel.TabIndex = 60
        TelLabel.Text = "Tel:"
        '
        'FonctionLabel
        '
        FonctionLabel.AutoSize = True
        FonctionLabel.Location = New System.Drawing.Point(421, 182)
        FonctionLabel.Name = "FonctionLabel"
        FonctionLabel.Size = New System.Drawing.Size(51, 13)
        FonctionLabel.TabIndex = 62
        FonctionLabel.Text = "Fonction:"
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
        Me.GbClasseur.Size = New System.Drawing.Size(303, 53)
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
        Me.CmbColumnNom.Location = New System.Drawing.Point(118, 71)
        Me.CmbColumnNom.Name = "CmbColumnNom"
        Me.CmbColumnNom.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnNom.TabIndex = 3
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(DateNaissanceLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnDateNaissance)
        Me.GbColonne.Controls.Add(LieuNaissance)
        Me.GbColonne.Controls.Add(Me.CmbColumnLieuNaissance)
        Me.GbColonne.Controls.Add(NationaliteLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnNationalite)
        Me.GbColonne.Controls.Add(AdresseLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnAdresse)
        Me.GbColonne.Controls.Add(TelLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnTel)
        Me.GbColonne.Controls.Add(FonctionLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnFonction)
        Me.GbColonne.Controls.Add(Me.txtCodeSociete)
        Me.GbColonne.Controls.Add(Label9)
        Me.GbColonne.Controls.Add(Me.CmbColumnMatricul)
        Me.GbColonne.Controls.Add(Me.Label4)
        Me.GbColonne.Controls.Add(Me.CmbColumnCodeOp)
        Me.GbColonne.Controls.Add(Me.Label7)
        Me.GbColonne.Controls.Add(Me.CmbColumnMontant)
        Me.GbColonne.Controls.Add(Me.Label8)
        Me.GbColonne.Controls.Add(Me.CmbColumnCIN)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnPrenom)
        Me.GbColonne.Controls.Add(Me.Label6)
        Me.GbColonne.Controls.Add(Me.CmbColumnNom)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(9, 72)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(709, 219)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnDateNaissance
        '
        Me.CmbColumnDateNaissance.Enabled = False
        Me.CmbColumnDateNaissance.FormattingEnabled = True
        Me.CmbColumnDateNaissance.Location = New System.Drawing.Point(118, 125)
        Me.CmbColumnDateNaissance.Name = "CmbColumnDateNaissance"
        Me.CmbColumnDateNaissance.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnDateNaissance.TabIndex = 53
        Me.CmbColumnDateNaissance.Tag = "f"
        '
        'CmbColumnLieuNaissance
        '
        Me.CmbColumnLieuNaissance.Enabled = False
        Me.CmbColumnLieuNaissance.FormattingEnabled = True
        Me.CmbColumnLieuNaissance.Location = New System.Drawing.Point(118, 152)
        Me.CmbColumnLieuNaissance.Name = "CmbColumnLieuNaissance"
        Me.CmbColumnLieuNaissance.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnLieuNaissance.TabIndex = 55
        Me.CmbColumnLieuNaissance.Tag = "f"
        '
        'CmbColumnNationalite
        '
        Me.CmbColumnNationalite.Enabled = False
        Me.CmbColumnNationalite.FormattingEnabled = True
        Me.CmbColumnNationalite.Location = New System.Drawing.Point(118, 179)
        Me.CmbColumnNationalite.Name = "CmbColumnNationalite"
        Me.CmbColumnNationalite.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnNationalite.TabIndex = 57
        Me.CmbColumnNationalite.Tag = "f"
        '
        'CmbColumnAdresse
        '
        Me.CmbColumnAdresse.Enabled = False
        Me.CmbColumnAdresse.FormattingEnabled = True
        Me.CmbColumnAdresse.Location = New System.Drawing.Point(481, 125)
        Me.CmbColumnAdresse.Name = "CmbColumnAdresse"
        Me.CmbColumnAdresse.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnAdresse.TabIndex = 59
        Me.CmbColumnAdresse.Tag = "f"
        '
        'CmbColumnTel
        '
        Me.CmbColumnTel.Enabled = False
        Me.CmbColumnTel.FormattingEnabled = True
        Me.CmbColumnTel.Location = New System.Drawing.Point(481, 152)
        Me.CmbColumnTel.Name = "CmbColumnTel"
        Me.CmbColumnTel.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnTel.TabIndex = 61
        Me.CmbColumnTel.Tag = "f"
        '
        'CmbColumnFonction
        '
        Me.CmbColumnFonction.Enabled = False
        Me.CmbColumnFonction.FormattingEnabled = True
        Me.CmbColumnFonction.Location = New System.Drawing.Point(481, 179)
        Me.CmbColumnFonction.Name = "CmbColumnFonction"
        Me.CmbColumnFonction.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnFonction.TabIndex = 63
        Me.CmbColumnFonction.Tag = "f"
        '
        'txtCodeSociete
        '
        Me.txtCodeSociete.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CodeSociete", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtCodeSociete.Location = New System.Drawing.Point(118, 19)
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
        Me.CmbColumnMatricul.Location = New System.Drawing.Point(481, 19)
        Me.CmbColumnMatricul.Name = "CmbColumnMatricul"
        Me.CmbColumnMatricul.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMatricul.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(413, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Matricule : "
        '
        'CmbColumnCodeOp
        '
        Me.CmbColumnCodeOp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCodeOp.Enabled = False
        Me.CmbColumnCodeOp.FormattingEnabled = True
        Me.CmbColumnCodeOp.Location = New System.Drawing.Point(481, 71)
        Me.CmbColumnCodeOp.Name = "CmbColumnCodeOp"
        Me.CmbColumnCodeOp.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnCodeOp.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(384, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Code opération : "
        '
        'CmbColumnMontant
        '
        Me.CmbColumnMontant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMontant.Enabled = False
        Me.CmbColumnMontant.FormattingEnabled = True
        Me.CmbColumnMontant.Location = New System.Drawing.Point(481, 98)
        Me.CmbColumnMontant.Name = "CmbColumnMontant"
        Me.CmbColumnMontant.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMontant.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(417, 101)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Montant : "
        '
        'CmbColumnCIN
        '
        Me.CmbColumnCIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCIN.Enabled = False
        Me.CmbColumnCIN.FormattingEnabled = True
        Me.CmbColumnCIN.Location = New System.Drawing.Point(118, 98)
        Me.CmbColumnCIN.Name = "CmbColumnCIN"
        Me.CmbColumnCIN.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnCIN.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(76, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CIN : "
        '
        'CmbColumnPrenom
        '
        Me.CmbColumnPrenom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnPrenom.Enabled = False
        Me.CmbColumnPrenom.FormattingEnabled = True
        Me.CmbColumnPrenom.Location = New System.Drawing.Point(481, 44)
        Me.CmbColumnPrenom.Name = "CmbColumnPrenom"
        Me.CmbColumnPrenom.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnPrenom.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(420, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Prénom : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(75, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nom: "
        '
        'btnImporter
        '
        Me.btnImporter.Enabled = True
        Me.btnImporter.Location = New System.Drawing.Point(15, 297)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(141, 23)
        Me.btnImporter.TabIndex = 5
        Me.btnImporter.Text = "Importer les données"
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgv.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MatriculeDataGridViewTextBoxColumn, Me.NomDataGridViewTextBoxColumn, Me.PrenomDataGridViewTextBoxColumn, Me.CINDataGridViewTextBoxColumn, Me.CodeOpDataGridViewTextBoxColumn, Me.Montant, Me.DateNaissanceDataGridViewTextBoxColumn, Me.LieuNaissanceDataGridViewTextBoxColumn, Me.NationaliteDataGridViewTextBoxColumn, Me.AdresseDataGridViewTextBoxColumn, Me.TelDataGridViewTextBoxColumn, Me.FonctionDataGridViewTextBoxColumn})
        Me.dgv.DataSource = Me.AgentsBindingSource
        Me.dgv.Location = New System.Drawing.Point(9, 342)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(716, 331)
        Me.dgv.TabIndex = 6
        '
        'MatriculeDataGridViewTextBoxColumn
        '
        Me.MatriculeDataGridViewTextBoxColumn.DataPropertyName = "Matricule"
        Me.MatriculeDataGridViewTextBoxColumn.HeaderText = "Matricule"
        Me.MatriculeDataGridViewTextBoxColumn.MaxInputLength = 5
        Me.MatriculeDataGridViewTextBoxColumn.Name = "MatriculeDataGridViewTextBoxColumn"
        '
        'NomDataGridViewTextBoxColumn
        '
        Me.NomDataGridViewTextBoxColumn.DataPropertyName = "Nom"
        Me.NomDataGridViewTextBoxColumn.HeaderText = "Nom"
        Me.NomDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.NomDataGridViewTextBoxColumn.Name = "NomDataGridViewTextBoxColumn"
        '
        'PrenomDataGridViewTextBoxColumn
        '
        Me.PrenomDataGridViewTextBoxColumn.DataPropertyName = "Prenom"
        Me.PrenomDataGridViewTextBoxColumn.HeaderText = "Prénom"
        Me.PrenomDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.PrenomDataGridViewTextBoxColumn.Name = "PrenomDataGridViewTextBoxColumn"
        '
        'CINDataGridViewTextBoxColumn
        '
        Me.CINDataGridViewTextBoxColumn.DataPropertyName = "CIN"
        Me.CINDataGridViewTextBoxColumn.HeaderText = "CIN"
        Me.CINDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.CINDataGridViewTextBoxColumn.Name = "CINDataGridViewTextBoxColumn"
        '
        'CodeOpDataGridViewTextBoxColumn
        '
        Me.CodeOpDataGridViewTextBoxColumn.DataPropertyName = "CodeOp"
        Me.CodeOpDataGridViewTextBoxColumn.DataSource = Me.OperationBindingSource
        Me.CodeOpDataGridViewTextBoxColumn.DisplayMember = "NomOperation"
        Me.CodeOpDataGridViewTextBoxColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.CodeOpDataGridViewTextBoxColumn.HeaderText = "Opération"
        Me.CodeOpDataGridViewTextBoxColumn.Name = "CodeOpDataGridViewTextBoxColumn"
        Me.CodeOpDataGridViewTextBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CodeOpDataGridViewTextBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.CodeOpDataGridViewTextBoxColumn.ValueMember = "CodeOp"
        '
        'OperationBindingSource
        '
        Me.OperationBindingSource.DataMember = "Operation"
        Me.OperationBindingSource.DataSource = Me.DsGestionVirements
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Montant
        '
        Me.Montant.DataPropertyName = "Montant"
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = "0"
        Me.Montant.DefaultCellStyle = DataGridViewCellStyle2
        Me.Montant.HeaderText = "Montant"
        Me.Montant.MaxInputLength = 16
        Me.Montant.Name = "Montant"
        '
        'DateNaissanceDataGridViewTextBoxColumn
        '
        Me.DateNaissanceDataGridViewTextBoxColumn.DataPropertyName = "DateNaissance"
        Me.DateNaissanceDataGridViewTextBoxColumn.HeaderText = "Date Naissance"
        Me.DateNaissanceDataGridViewTextBoxColumn.MaxInputLength = 10
        Me.DateNaissanceDataGridViewTextBoxColumn.Name = "DateNaissanceDataGridViewTextBoxColumn"
        '
        'LieuNaissanceDataGridViewTextBoxColumn
        '
        Me.LieuNaissanceDataGridViewTextBoxColumn.DataPropertyName = "LieuNaissance"
        Me.LieuNaissanceDataGridViewTextBoxColumn.HeaderText = "Lieu Naissance"
        Me.LieuNaissanceDataGridViewTextBoxColumn.MaxInputLength = 20
        Me.LieuNaissanceDataGridViewTextBoxColumn.Name = "LieuNaissanceDataGridViewTextBoxColumn"
        '
        'NationaliteDataGridViewTextBoxColumn
        '
        Me.NationaliteDataGridViewTextBoxColumn.DataPropertyName = "Nationalite"
        Me.NationaliteDataGridViewTextBoxColumn.HeaderText = "Nationalité"
        Me.NationaliteDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.NationaliteDataGridViewTextBoxColumn.Name = "NationaliteDataGridViewTextBoxColumn"
        '
        'AdresseDataGridViewTextBoxColumn
        '
        Me.AdresseDataGridViewTextBoxColumn.DataPropertyName = "Adresse"
        Me.AdresseDataGridViewTextBoxColumn.HeaderText = "Adresse"
        Me.AdresseDataGridViewTextBoxColumn.MaxInputLength = 50
        Me.AdresseDataGridViewTextBoxColumn.Name = "AdresseDataGridViewTextBoxColumn"
        '
        'TelDataGridViewTextBoxColumn
        '
        Me.TelDataGridViewTextBoxColumn.DataPropertyName = "Tel"
        Me.TelDataGridViewTextBoxColumn.HeaderText = "Téléphone"
        Me.TelDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.TelDataGridViewTextBoxColumn.Name = "TelDataGridViewTextBoxColumn"
        '
        'FonctionDataGridViewTextBoxColumn
        '
        Me.FonctionDataGridViewTextBoxColumn.DataPropertyName = "Fonction"
        Me.FonctionDataGridViewTextBoxColumn.HeaderText = "Fonction"
        Me.FonctionDataGridViewTextBoxColumn.MaxInputLength = 15
        Me.FonctionDataGridViewTextBoxColumn.Name = "FonctionDataGridViewTextBoxColumn"
        '
        'AgentsBindingSource
        '
        Me.AgentsBindingSource.DataMember = "Agents"
        Me.AgentsBindingSource.DataSource = Me.DsGestionVirements
        '
        'BtnGenerer
        '
        Me.BtnGenerer.Enabled = False
        Me.BtnGenerer.Location = New System.Drawing.Point(578, 297)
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
        Me.lblNbLigne.Location = New System.Drawing.Point(272, 302)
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
        Me.lblProgresse.Location = New System.Drawing.Point(21, 160)
        Me.lblProgresse.Name = "lblProgresse"
        Me.lblProgresse.Size = New System.Drawing.Size(0, 20)
        Me.lblProgresse.TabIndex = 54
        Me.lblProgresse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBarChargement
        '
        Me.ProgressBarChargement.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarChargement.Location = New System.Drawing.Point(9, 326)
        Me.ProgressBarChargement.Name = "ProgressBarChargement"
        Me.ProgressBarChargement.Size = New System.Drawing.Size(716, 10)
        Me.ProgressBarChargement.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarChargement.TabIndex = 53
        Me.ProgressBarChargement.Visible = False
        '
        'ListeAgents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 676)
        Me.Controls.Add(Me.lblProgresse)
        Me.Controls.Add(Me.ProgressBarChargement)
        Me.Controls.Add(Me.lblNbLigne)
        Me.Controls.Add(Me.BtnGenerer)
        Me.Controls.Add(CinLabel)
        Me.Controls.Add(Me.btnImporter)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ListeAgents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Générateur de fichier Agent"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbClasseur.ResumeLayout(False)
        Me.GbClasseur.PerformLayout()
        Me.GbColonne.ResumeLayout(False)
        Me.GbColonne.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents CmbColumnPrenom As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnCodeOp As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnMontant As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnDateNaissance As System.Windows.Forms.ComboBox
    Friend WithEvents AgentsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CmbColumnLieuNaissance As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnNationalite As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnAdresse As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnTel As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnFonction As System.Windows.Forms.ComboBox
    Friend WithEvents OperationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MatriculeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrenomDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CINDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodeOpDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Montant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateNaissanceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LieuNaissanceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NationaliteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdresseDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FonctionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
