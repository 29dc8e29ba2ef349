<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListeSalaries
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
            Me.components = New System.ComponentModel.Container()
            Dim BanqueLabel As System.Windows.Forms.Label
            Dim CINLabel As System.Windows.Forms.Label
            Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim Label8 As System.Windows.Forms.Label
            Dim Label9 As System.Windows.Forms.Label
            Dim MatriculeLabel As System.Windows.Forms.Label
            Dim NomEtPrenomLabel As System.Windows.Forms.Label
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListeSalaries))
            Me.lblVille = New System.Windows.Forms.Label()
            Me.VilleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
            Me.lblBanque = New System.Windows.Forms.Label()
            Me.BanquesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.GbTiers = New System.Windows.Forms.GroupBox()
            Me.NomEtPrenomTextBox = New System.Windows.Forms.TextBox()
            Me.SalarieBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.CINTextBox = New System.Windows.Forms.TextBox()
            Me.MatriculeTextBox = New System.Windows.Forms.TextBox()
            Me.GroupBox2 = New System.Windows.Forms.GroupBox()
            Me.cmbVille = New System.Windows.Forms.ComboBox()
            Me.txtCleRIB = New System.Windows.Forms.TextBox()
            Me.cmbBanque = New System.Windows.Forms.ComboBox()
            Me.txtCle = New System.Windows.Forms.TextBox()
            Me.txtOrdinal = New System.Windows.Forms.TextBox()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.Label7 = New System.Windows.Forms.Label()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.txtSiege = New System.Windows.Forms.TextBox()
            Me.txtRacine = New System.Windows.Forms.TextBox()
            Me.Label5 = New System.Windows.Forms.Label()
            Me.Label6 = New System.Windows.Forms.Label()
            Me.GbActionsLot = New System.Windows.Forms.GroupBox()
            Me.btnImporter = New System.Windows.Forms.Button()
            Me.btnSupprimerTous = New System.Windows.Forms.Button()
            Me.btnExporterFichierAgent = New System.Windows.Forms.Button()
            Me.GbActions = New System.Windows.Forms.GroupBox()
            Me.BtnChercher = New System.Windows.Forms.Button()
            Me.Label15 = New System.Windows.Forms.Label()
            Me.NumSalarieComboBox = New System.Windows.Forms.ComboBox()
            Me.BtnSupprimer = New System.Windows.Forms.Button()
            Me.btnModifier = New System.Windows.Forms.Button()
            Me.BtnAjouter = New System.Windows.Forms.Button()
            Me.GbValidation = New System.Windows.Forms.GroupBox()
            Me.tlValidation = New System.Windows.Forms.TableLayoutPanel()
            Me.OK_Button = New System.Windows.Forms.Button()
            Me.Cancel_Button = New System.Windows.Forms.Button()
            Me.DataGridView1 = New System.Windows.Forms.DataGridView()
            Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.NumSalarieDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.NomEtPrenom = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.CINDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.MatriculeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.NumCompteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.SalarieTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.SalarieTableAdapter()
            Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
            Label9 = New System.Windows.Forms.Label()
            Label8 = New System.Windows.Forms.Label()
            BanqueLabel = New System.Windows.Forms.Label()
            NomEtPrenomLabel = New System.Windows.Forms.Label()
            CINLabel = New System.Windows.Forms.Label()
            MatriculeLabel = New System.Windows.Forms.Label()
            CType(Me.VilleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BanquesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GbTiers.SuspendLayout()
            CType(Me.SalarieBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.GroupBox2.SuspendLayout()
            Me.GbActionsLot.SuspendLayout()
            Me.GbActions.SuspendLayout()
            Me.GbValidation.SuspendLayout()
            Me.tlValidation.SuspendLayout()
            CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SplitContainer1.Panel1.SuspendLayout()
            Me.SplitContainer1.Panel2.SuspendLayout()
            Me.SplitContainer1.SuspendLayout()
            Me.SuspendLayout()
            '
            'Label9
            '
            Label9.AutoSize = True
            Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label9.ForeColor = System.Drawing.Color.Black
            Label9.Location = New System.Drawing.Point(60, 102)
            Label9.Name = "Label9"
            Label9.Size = New System.Drawing.Size(29, 13)
            Label9.TabIndex = 12
            Label9.Text = "Ville:"
            '
            'Label8
            '
            Label8.AutoSize = True
            Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Label8.ForeColor = System.Drawing.Color.Black
            Label8.Location = New System.Drawing.Point(26, 50)
            Label8.Name = "Label8"
            Label8.Size = New System.Drawing.Size(44, 13)
            Label8.TabIndex = 12
            Label8.Text = "Banque"
            '
            'BanqueLabel
            '
            BanqueLabel.AutoSize = True
            BanqueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            BanqueLabel.ForeColor = System.Drawing.Color.Black
            BanqueLabel.Location = New System.Drawing.Point(42, 81)
            BanqueLabel.Name = "BanqueLabel"
            BanqueLabel.Size = New System.Drawing.Size(47, 13)
            BanqueLabel.TabIndex = 12
            BanqueLabel.Text = "Banque:"
            '
            'NomEtPrenomLabel
            '
            NomEtPrenomLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
            NomEtPrenomLabel.AutoSize = True
            NomEtPrenomLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            NomEtPrenomLabel.ForeColor = System.Drawing.Color.Red
            NomEtPrenomLabel.Location = New System.Drawing.Point(6, 49)
            NomEtPrenomLabel.Name = "NomEtPrenomLabel"
            NomEtPrenomLabel.Size = New System.Drawing.Size(80, 13)
            NomEtPrenomLabel.TabIndex = 46
            NomEtPrenomLabel.Text = "Nom && Prénom:"
            '
            'CINLabel
            '
            CINLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
            CINLabel.AutoSize = True
            CINLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            CINLabel.Location = New System.Drawing.Point(64, 75)
            CINLabel.Name = "CINLabel"
            CINLabel.Size = New System.Drawing.Size(28, 13)
            CINLabel.TabIndex = 48
            CINLabel.Text = "CIN:"
            '
            'MatriculeLabel
            '
            MatriculeLabel.Anchor = System.Windows.Forms.AnchorStyles.Top
            MatriculeLabel.AutoSize = True
            MatriculeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            MatriculeLabel.Location = New System.Drawing.Point(39, 101)
            MatriculeLabel.Name = "MatriculeLabel"
            MatriculeLabel.Size = New System.Drawing.Size(53, 13)
            MatriculeLabel.TabIndex = 50
            MatriculeLabel.Text = "Matricule:"
            '
            'lblVille
            '
            Me.lblVille.AutoSize = True
            Me.lblVille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblVille.ForeColor = System.Drawing.Color.Black
            Me.lblVille.Location = New System.Drawing.Point(94, 102)
            Me.lblVille.Name = "lblVille"
            Me.lblVille.Size = New System.Drawing.Size(0, 13)
            Me.lblVille.TabIndex = 12
            '
            'VilleBindingSource
            '
            Me.VilleBindingSource.DataMember = "Ville"
            Me.VilleBindingSource.DataSource = Me.DsGestionVirements
            '
            'DsGestionVirements
            '
            Me.DsGestionVirements.DataSetName = "DsGestionVirements"
            Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
            '
            'lblBanque
            '
            Me.lblBanque.AutoSize = True
            Me.lblBanque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblBanque.ForeColor = System.Drawing.Color.Black
            Me.lblBanque.Location = New System.Drawing.Point(92, 81)
            Me.lblBanque.Name = "lblBanque"
            Me.lblBanque.Size = New System.Drawing.Size(0, 13)
            Me.lblBanque.TabIndex = 12
            '
            'BanquesBindingSource
            '
            Me.BanquesBindingSource.DataMember = "Banques"
            Me.BanquesBindingSource.DataSource = Me.DsGestionVirements
            '
            'GbTiers
            '
            Me.GbTiers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GbTiers.Controls.Add(NomEtPrenomLabel)
            Me.GbTiers.Controls.Add(Me.NomEtPrenomTextBox)
            Me.GbTiers.Controls.Add(CINLabel)
            Me.GbTiers.Controls.Add(Me.CINTextBox)
            Me.GbTiers.Controls.Add(MatriculeLabel)
            Me.GbTiers.Controls.Add(Me.MatriculeTextBox)
            Me.GbTiers.Controls.Add(Me.GroupBox2)
            Me.GbTiers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GbTiers.Location = New System.Drawing.Point(12, 49)
            Me.GbTiers.Name = "GbTiers"
            Me.GbTiers.Size = New System.Drawing.Size(744, 165)
            Me.GbTiers.TabIndex = 2
            Me.GbTiers.TabStop = False
            Me.GbTiers.Text = "Informations du salarié : "
            '
            'NomEtPrenomTextBox
            '
            Me.NomEtPrenomTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.NomEtPrenomTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SalarieBindingSource, "NomEtPrenom", True))
            Me.NomEtPrenomTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.NomEtPrenomTextBox.Location = New System.Drawing.Point(106, 46)
            Me.NomEtPrenomTextBox.MaxLength = 35
            Me.NomEtPrenomTextBox.Name = "NomEtPrenomTextBox"
            Me.NomEtPrenomTextBox.Size = New System.Drawing.Size(222, 20)
            Me.NomEtPrenomTextBox.TabIndex = 0
            '
            'SalarieBindingSource
            '
            Me.SalarieBindingSource.DataMember = "Salarie"
            Me.SalarieBindingSource.DataSource = Me.DsGestionVirements
            '
            'CINTextBox
            '
            Me.CINTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.CINTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SalarieBindingSource, "CIN", True))
            Me.CINTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CINTextBox.Location = New System.Drawing.Point(106, 72)
            Me.CINTextBox.MaxLength = 14
            Me.CINTextBox.Name = "CINTextBox"
            Me.CINTextBox.Size = New System.Drawing.Size(222, 20)
            Me.CINTextBox.TabIndex = 1
            '
            'MatriculeTextBox
            '
            Me.MatriculeTextBox.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.MatriculeTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.SalarieBindingSource, "Matricule", True))
            Me.MatriculeTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.MatriculeTextBox.Location = New System.Drawing.Point(106, 98)
            Me.MatriculeTextBox.MaxLength = 5
            Me.MatriculeTextBox.Name = "MatriculeTextBox"
            Me.MatriculeTextBox.Size = New System.Drawing.Size(222, 20)
            Me.MatriculeTextBox.TabIndex = 2
            '
            'GroupBox2
            '
            Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.GroupBox2.Controls.Add(Me.cmbVille)
            Me.GroupBox2.Controls.Add(Me.txtCleRIB)
            Me.GroupBox2.Controls.Add(Me.cmbBanque)
            Me.GroupBox2.Controls.Add(Me.txtCle)
            Me.GroupBox2.Controls.Add(Me.txtOrdinal)
            Me.GroupBox2.Controls.Add(Me.Label2)
            Me.GroupBox2.Controls.Add(Me.Label7)
            Me.GroupBox2.Controls.Add(Me.Label3)
            Me.GroupBox2.Controls.Add(Me.Label4)
            Me.GroupBox2.Controls.Add(Me.txtSiege)
            Me.GroupBox2.Controls.Add(Me.txtRacine)
            Me.GroupBox2.Controls.Add(Me.Label5)
            Me.GroupBox2.Controls.Add(Me.lblVille)
            Me.GroupBox2.Controls.Add(Label9)
            Me.GroupBox2.Controls.Add(Me.Label6)
            Me.GroupBox2.Controls.Add(Label8)
            Me.GroupBox2.Controls.Add(Me.lblBanque)
            Me.GroupBox2.Controls.Add(BanqueLabel)
            Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GroupBox2.ForeColor = System.Drawing.Color.Red
            Me.GroupBox2.Location = New System.Drawing.Point(373, 19)
            Me.GroupBox2.Name = "GroupBox2"
            Me.GroupBox2.Size = New System.Drawing.Size(356, 124)
            Me.GroupBox2.TabIndex = 3
            Me.GroupBox2.TabStop = False
            Me.GroupBox2.Text = " Compte N° : "
            '
            'cmbVille
            '
            Me.cmbVille.BackColor = System.Drawing.Color.White
            Me.cmbVille.DataSource = Me.VilleBindingSource
            Me.cmbVille.DisplayMember = "CodeVille"
            Me.cmbVille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbVille.ForeColor = System.Drawing.Color.Black
            Me.cmbVille.FormattingEnabled = True
            Me.cmbVille.Location = New System.Drawing.Point(74, 27)
            Me.cmbVille.MaxLength = 3
            Me.cmbVille.Name = "cmbVille"
            Me.cmbVille.Size = New System.Drawing.Size(43, 21)
            Me.cmbVille.TabIndex = 1
            Me.cmbVille.ValueMember = "NomVille"
            '
            'txtCleRIB
            '
            Me.txtCleRIB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCleRIB.ForeColor = System.Drawing.Color.Black
            Me.txtCleRIB.Location = New System.Drawing.Point(290, 27)
            Me.txtCleRIB.MaxLength = 2
            Me.txtCleRIB.Name = "txtCleRIB"
            Me.txtCleRIB.Size = New System.Drawing.Size(38, 20)
            Me.txtCleRIB.TabIndex = 6
            Me.txtCleRIB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'cmbBanque
            '
            Me.cmbBanque.BackColor = System.Drawing.Color.White
            Me.cmbBanque.DataSource = Me.BanquesBindingSource
            Me.cmbBanque.DisplayMember = "CodeBanque"
            Me.cmbBanque.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmbBanque.ForeColor = System.Drawing.Color.Black
            Me.cmbBanque.FormattingEnabled = True
            Me.cmbBanque.Location = New System.Drawing.Point(29, 27)
            Me.cmbBanque.MaxLength = 3
            Me.cmbBanque.Name = "cmbBanque"
            Me.cmbBanque.Size = New System.Drawing.Size(43, 21)
            Me.cmbBanque.TabIndex = 0
            Me.cmbBanque.ValueMember = "Banque"
            '
            'txtCle
            '
            Me.txtCle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtCle.ForeColor = System.Drawing.Color.Black
            Me.txtCle.Location = New System.Drawing.Point(250, 27)
            Me.txtCle.MaxLength = 2
            Me.txtCle.Name = "txtCle"
            Me.txtCle.Size = New System.Drawing.Size(38, 20)
            Me.txtCle.TabIndex = 5
            Me.txtCle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'txtOrdinal
            '
            Me.txtOrdinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtOrdinal.ForeColor = System.Drawing.Color.Black
            Me.txtOrdinal.Location = New System.Drawing.Point(211, 27)
            Me.txtOrdinal.MaxLength = 3
            Me.txtOrdinal.Name = "txtOrdinal"
            Me.txtOrdinal.Size = New System.Drawing.Size(37, 20)
            Me.txtOrdinal.TabIndex = 4
            Me.txtOrdinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.ForeColor = System.Drawing.Color.Black
            Me.Label2.Location = New System.Drawing.Point(79, 50)
            Me.Label2.Name = "Label2"
            Me.Label2.Size = New System.Drawing.Size(26, 13)
            Me.Label2.TabIndex = 33
            Me.Label2.Text = "Ville"
            '
            'Label7
            '
            Me.Label7.AutoSize = True
            Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label7.ForeColor = System.Drawing.Color.Black
            Me.Label7.Location = New System.Drawing.Point(288, 50)
            Me.Label7.Name = "Label7"
            Me.Label7.Size = New System.Drawing.Size(43, 13)
            Me.Label7.TabIndex = 35
            Me.Label7.Text = "Clé RIB"
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.ForeColor = System.Drawing.Color.Black
            Me.Label3.Location = New System.Drawing.Point(122, 50)
            Me.Label3.Name = "Label3"
            Me.Label3.Size = New System.Drawing.Size(34, 13)
            Me.Label3.TabIndex = 34
            Me.Label3.Text = "Siège"
            '
            'Label4
            '
            Me.Label4.AutoSize = True
            Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label4.ForeColor = System.Drawing.Color.Black
            Me.Label4.Location = New System.Drawing.Point(164, 50)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(41, 13)
            Me.Label4.TabIndex = 32
            Me.Label4.Text = "Racine"
            '
            'txtSiege
            '
            Me.txtSiege.BackColor = System.Drawing.SystemColors.Window
            Me.txtSiege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtSiege.Location = New System.Drawing.Point(119, 27)
            Me.txtSiege.MaxLength = 5
            Me.txtSiege.Name = "txtSiege"
            Me.txtSiege.Size = New System.Drawing.Size(43, 20)
            Me.txtSiege.TabIndex = 2
            '
            'txtRacine
            '
            Me.txtRacine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtRacine.ForeColor = System.Drawing.Color.Black
            Me.txtRacine.Location = New System.Drawing.Point(164, 27)
            Me.txtRacine.MaxLength = 6
            Me.txtRacine.Name = "txtRacine"
            Me.txtRacine.Size = New System.Drawing.Size(45, 20)
            Me.txtRacine.TabIndex = 3
            '
            'Label5
            '
            Me.Label5.AutoSize = True
            Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label5.ForeColor = System.Drawing.Color.Black
            Me.Label5.Location = New System.Drawing.Point(210, 50)
            Me.Label5.Name = "Label5"
            Me.Label5.Size = New System.Drawing.Size(40, 13)
            Me.Label5.TabIndex = 30
            Me.Label5.Text = "Ordinal"
            '
            'Label6
            '
            Me.Label6.AutoSize = True
            Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label6.ForeColor = System.Drawing.Color.Black
            Me.Label6.Location = New System.Drawing.Point(257, 50)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(22, 13)
            Me.Label6.TabIndex = 36
            Me.Label6.Text = "Clé"
            '
            'GbActionsLot
            '
            Me.GbActionsLot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GbActionsLot.Controls.Add(Me.btnImporter)
            Me.GbActionsLot.Controls.Add(Me.btnSupprimerTous)
            Me.GbActionsLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GbActionsLot.Location = New System.Drawing.Point(655, 13)
            Me.GbActionsLot.Name = "GbActionsLot"
            Me.GbActionsLot.Size = New System.Drawing.Size(86, 50)
            Me.GbActionsLot.TabIndex = 1
            Me.GbActionsLot.TabStop = False
            Me.GbActionsLot.Text = "Options lot : "
            '
            'btnImporter
            '
            Me.btnImporter.BackgroundImage = My.Resources.Resources.Upload
            Me.btnImporter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.btnImporter.Location = New System.Drawing.Point(7, 16)
            Me.btnImporter.Name = "btnImporter"
            Me.btnImporter.Size = New System.Drawing.Size(31, 27)
            Me.btnImporter.TabIndex = 0
            Me.ToolTip1.SetToolTip(Me.btnImporter, "Importer une liste de salariés")
            Me.btnImporter.UseVisualStyleBackColor = True
            '
            'btnSupprimerTous
            '
            Me.btnSupprimerTous.BackgroundImage = My.Resources.Resources.Lot_delete
            Me.btnSupprimerTous.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.btnSupprimerTous.Location = New System.Drawing.Point(42, 17)
            Me.btnSupprimerTous.Name = "btnSupprimerTous"
            Me.btnSupprimerTous.Size = New System.Drawing.Size(31, 27)
            Me.btnSupprimerTous.TabIndex = 0
            Me.ToolTip1.SetToolTip(Me.btnSupprimerTous, "Supprimer tous les salariés")
            Me.btnSupprimerTous.UseVisualStyleBackColor = True
            '
            'btnExporterFichierAgent
            '
            Me.btnExporterFichierAgent.BackgroundImage = My.Resources.Resources.download
            Me.btnExporterFichierAgent.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.btnExporterFichierAgent.Location = New System.Drawing.Point(12, 12)
            Me.btnExporterFichierAgent.Name = "btnExporterFichierAgent"
            Me.btnExporterFichierAgent.Size = New System.Drawing.Size(31, 27)
            Me.btnExporterFichierAgent.TabIndex = 1
            Me.ToolTip1.SetToolTip(Me.btnExporterFichierAgent, "Générer le Fichier Agent")
            Me.btnExporterFichierAgent.UseVisualStyleBackColor = True
            Me.btnExporterFichierAgent.Visible = False
            '
            'GbActions
            '
            Me.GbActions.Anchor = System.Windows.Forms.AnchorStyles.Top
            Me.GbActions.Controls.Add(Me.BtnChercher)
            Me.GbActions.Controls.Add(Me.Label15)
            Me.GbActions.Controls.Add(Me.NumSalarieComboBox)
            Me.GbActions.Controls.Add(Me.BtnSupprimer)
            Me.GbActions.Controls.Add(Me.btnModifier)
            Me.GbActions.Controls.Add(Me.BtnAjouter)
            Me.GbActions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.GbActions.Location = New System.Drawing.Point(182, 13)
            Me.GbActions.Name = "GbActions"
            Me.GbActions.Size = New System.Drawing.Size(412, 50)
            Me.GbActions.TabIndex = 0
            Me.GbActions.TabStop = False
            Me.GbActions.Text = "Actions : "
            '
            'BtnChercher
            '
            Me.BtnChercher.BackgroundImage = My.Resources.Resources.search
            Me.BtnChercher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.BtnChercher.Location = New System.Drawing.Point(230, 17)
            Me.BtnChercher.Name = "BtnChercher"
            Me.BtnChercher.Size = New System.Drawing.Size(31, 27)
            Me.BtnChercher.TabIndex = 4
            Me.ToolTip1.SetToolTip(Me.BtnChercher, "Chercher")
            Me.BtnChercher.UseVisualStyleBackColor = True
            '
            'Label15
            '
            Me.Label15.AutoSize = True
            Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label15.Location = New System.Drawing.Point(12, 24)
            Me.Label15.Name = "Label15"
            Me.Label15.Size = New System.Drawing.Size(101, 13)
            Me.Label15.TabIndex = 0
            Me.Label15.Text = "Enregistrement N° : "
            '
            'NumSalarieComboBox
            '
            Me.NumSalarieComboBox.DataSource = Me.SalarieBindingSource
            Me.NumSalarieComboBox.DisplayMember = "NumSalarie"
            Me.NumSalarieComboBox.FormattingEnabled = True
            Me.NumSalarieComboBox.Location = New System.Drawing.Point(114, 20)
            Me.NumSalarieComboBox.Name = "NumSalarieComboBox"
            Me.NumSalarieComboBox.Size = New System.Drawing.Size(110, 21)
            Me.NumSalarieComboBox.TabIndex = 0
            Me.NumSalarieComboBox.ValueMember = "ID"
            '
            'BtnSupprimer
            '
            Me.BtnSupprimer.BackgroundImage = My.Resources.Resources.item_delete
            Me.BtnSupprimer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.BtnSupprimer.Location = New System.Drawing.Point(370, 17)
            Me.BtnSupprimer.Name = "BtnSupprimer"
            Me.BtnSupprimer.Size = New System.Drawing.Size(31, 27)
            Me.BtnSupprimer.TabIndex = 3
            Me.ToolTip1.SetToolTip(Me.BtnSupprimer, "Supprimer le salarié")
            Me.BtnSupprimer.UseVisualStyleBackColor = True
            '
            'btnModifier
            '
            Me.btnModifier.BackgroundImage = My.Resources.Resources.item_edit
            Me.btnModifier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.btnModifier.Location = New System.Drawing.Point(334, 16)
            Me.btnModifier.Name = "btnModifier"
            Me.btnModifier.Size = New System.Drawing.Size(31, 27)
            Me.btnModifier.TabIndex = 2
            Me.ToolTip1.SetToolTip(Me.btnModifier, "Modifier le salarié")
            Me.btnModifier.UseVisualStyleBackColor = True
            '
            'BtnAjouter
            '
            Me.BtnAjouter.BackgroundImage = My.Resources.Resources.item_add
            Me.BtnAjouter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
            Me.BtnAjouter.Location = New System.Drawing.Point(298, 17)
            Me.BtnAjouter.Name = "BtnAjouter"
            Me.BtnAjouter.Size = New System.Drawing.Size(31, 27)
            Me.BtnAjouter.TabIndex = 1
            Me.ToolTip1.SetToolTip(Me.BtnAjouter, "Ajouter un nouveau salarié")
            Me.BtnAjouter.UseVisualStyleBackColor = True
            '
            'GbValidation
            '
            Me.GbValidation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GbValidation.Controls.Add(Me.tlValidation)
            Me.GbValidation.Location = New System.Drawing.Point(506, 196)
            Me.GbValidation.Name = "GbValidation"
            Me.GbValidation.Size = New System.Drawing.Size(235, 42)
            Me.GbValidation.TabIndex = 4
            Me.GbValidation.TabStop = False
            '
            'tlValidation
            '
            Me.tlValidation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.tlValidation.ColumnCount = 2
            Me.tlValidation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.tlValidation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.tlValidation.Controls.Add(Me.OK_Button, 0, 0)
            Me.tlValidation.Controls.Add(Me.Cancel_Button, 1, 0)
            Me.tlValidation.Location = New System.Drawing.Point(2, 11)
            Me.tlValidation.Name = "tlValidation"
            Me.tlValidation.RowCount = 1
            Me.tlValidation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
            Me.tlValidation.Size = New System.Drawing.Size(230, 29)
            Me.tlValidation.TabIndex = 62
            '
            'OK_Button
            '
            Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
            Me.OK_Button.Location = New System.Drawing.Point(3, 3)
            Me.OK_Button.Name = "OK_Button"
            Me.OK_Button.Size = New System.Drawing.Size(109, 23)
            Me.OK_Button.TabIndex = 0
            Me.OK_Button.Text = "Valider"
            '
            'Cancel_Button
            '
            Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Cancel_Button.Location = New System.Drawing.Point(118, 3)
            Me.Cancel_Button.Name = "Cancel_Button"
            Me.Cancel_Button.Size = New System.Drawing.Size(109, 23)
            Me.Cancel_Button.TabIndex = 1
            Me.Cancel_Button.Text = "Annuler"
            '
            'DataGridView1
            '
            Me.DataGridView1.AllowUserToAddRows = False
            Me.DataGridView1.AllowUserToDeleteRows = False
            Me.DataGridView1.AutoGenerateColumns = False
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
            DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
            DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
            DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
            DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
            Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
            Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.NumSalarieDataGridViewTextBoxColumn, Me.NomEtPrenom, Me.CINDataGridViewTextBoxColumn, Me.MatriculeDataGridViewTextBoxColumn, Me.NumCompteDataGridViewTextBoxColumn})
            Me.DataGridView1.DataSource = Me.SalarieBindingSource
            Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
            Me.DataGridView1.Name = "DataGridView1"
            Me.DataGridView1.ReadOnly = True
            Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.DataGridView1.Size = New System.Drawing.Size(768, 295)
            Me.DataGridView1.TabIndex = 69
            '
            'IDDataGridViewTextBoxColumn
            '
            Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
            Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
            Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
            Me.IDDataGridViewTextBoxColumn.ReadOnly = True
            Me.IDDataGridViewTextBoxColumn.Visible = False
            '
            'NumSalarieDataGridViewTextBoxColumn
            '
            Me.NumSalarieDataGridViewTextBoxColumn.DataPropertyName = "NumSalarie"
            Me.NumSalarieDataGridViewTextBoxColumn.HeaderText = "Enregistrement N°"
            Me.NumSalarieDataGridViewTextBoxColumn.Name = "NumSalarieDataGridViewTextBoxColumn"
            Me.NumSalarieDataGridViewTextBoxColumn.ReadOnly = True
            '
            'NomEtPrenom
            '
            Me.NomEtPrenom.DataPropertyName = "NomEtPrenom"
            Me.NomEtPrenom.HeaderText = "Nom & Prénom"
            Me.NomEtPrenom.Name = "NomEtPrenom"
            Me.NomEtPrenom.ReadOnly = True
            Me.NomEtPrenom.Width = 200
            '
            'CINDataGridViewTextBoxColumn
            '
            Me.CINDataGridViewTextBoxColumn.DataPropertyName = "CIN"
            Me.CINDataGridViewTextBoxColumn.HeaderText = "CIN"
            Me.CINDataGridViewTextBoxColumn.Name = "CINDataGridViewTextBoxColumn"
            Me.CINDataGridViewTextBoxColumn.ReadOnly = True
            '
            'MatriculeDataGridViewTextBoxColumn
            '
            Me.MatriculeDataGridViewTextBoxColumn.DataPropertyName = "Matricule"
            Me.MatriculeDataGridViewTextBoxColumn.HeaderText = "Matricule"
            Me.MatriculeDataGridViewTextBoxColumn.Name = "MatriculeDataGridViewTextBoxColumn"
            Me.MatriculeDataGridViewTextBoxColumn.ReadOnly = True
            '
            'NumCompteDataGridViewTextBoxColumn
            '
            Me.NumCompteDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            Me.NumCompteDataGridViewTextBoxColumn.DataPropertyName = "NumCompte"
            Me.NumCompteDataGridViewTextBoxColumn.HeaderText = "N° Compte"
            Me.NumCompteDataGridViewTextBoxColumn.Name = "NumCompteDataGridViewTextBoxColumn"
            Me.NumCompteDataGridViewTextBoxColumn.ReadOnly = True
            '
            'ErrorProvider1
            '
            Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
            Me.ErrorProvider1.ContainerControl = Me
            Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
            '
            'ToolTip1
            '
            Me.ToolTip1.AutoPopDelay = 50000
            Me.ToolTip1.InitialDelay = 0
            Me.ToolTip1.IsBalloon = True
            Me.ToolTip1.ReshowDelay = 0
            '
            'SalarieTableAdapter
            '
            Me.SalarieTableAdapter.ClearBeforeFill = True
            '
            'SplitContainer1
            '
            Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
            Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
            Me.SplitContainer1.Name = "SplitContainer1"
            Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
            '
            'SplitContainer1.Panel1
            '
            Me.SplitContainer1.Panel1.Controls.Add(Me.btnExporterFichierAgent)
            Me.SplitContainer1.Panel1.Controls.Add(Me.GbActions)
            Me.SplitContainer1.Panel1.Controls.Add(Me.GbActionsLot)
            Me.SplitContainer1.Panel1.Controls.Add(Me.GbValidation)
            Me.SplitContainer1.Panel1.Controls.Add(Me.GbTiers)
            '
            'SplitContainer1.Panel2
            '
            Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
            Me.SplitContainer1.Size = New System.Drawing.Size(768, 551)
            Me.SplitContainer1.SplitterDistance = 252
            Me.SplitContainer1.TabIndex = 70
            '
            'ListeSalaries
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.ClientSize = New System.Drawing.Size(768, 551)
            Me.Controls.Add(Me.SplitContainer1)
            Me.MinimumSize = New System.Drawing.Size(769, 517)
            Me.Name = "ListeSalaries"
            Me.ShowIcon = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "Vue générale des Salariés"
            CType(Me.VilleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BanquesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GbTiers.ResumeLayout(False)
            Me.GbTiers.PerformLayout()
            CType(Me.SalarieBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            Me.GroupBox2.ResumeLayout(False)
            Me.GroupBox2.PerformLayout()
            Me.GbActionsLot.ResumeLayout(False)
            Me.GbActions.ResumeLayout(False)
            Me.GbActions.PerformLayout()
            Me.GbValidation.ResumeLayout(False)
            Me.tlValidation.ResumeLayout(False)
            CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.SplitContainer1.Panel1.ResumeLayout(False)
            Me.SplitContainer1.Panel2.ResumeLayout(False)
            Me.SplitContainer1.ResumeLayout(False)
            Me.ResumeLayout(False)

        End Sub
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents GbTiers As System.Windows.Forms.GroupBox
    Friend WithEvents GbActionsLot As System.Windows.Forms.GroupBox
    Friend WithEvents btnSupprimerTous As System.Windows.Forms.Button
    Friend WithEvents GbActions As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnSupprimer As System.Windows.Forms.Button
    Friend WithEvents btnModifier As System.Windows.Forms.Button
    Friend WithEvents BtnAjouter As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbVille As System.Windows.Forms.ComboBox
    Friend WithEvents txtCleRIB As System.Windows.Forms.TextBox
    Friend WithEvents cmbBanque As System.Windows.Forms.ComboBox
    Friend WithEvents txtCle As System.Windows.Forms.TextBox
    Friend WithEvents txtOrdinal As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSiege As System.Windows.Forms.TextBox
    Friend WithEvents txtRacine As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BanquesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GbValidation As System.Windows.Forms.GroupBox
    Friend WithEvents tlValidation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnExporterFichierAgent As System.Windows.Forms.Button
    Friend WithEvents VilleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SalarieBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SalarieTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.SalarieTableAdapter
    Friend WithEvents NomEtPrenomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CINTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MatriculeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NumSalarieComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblVille As System.Windows.Forms.Label
    Friend WithEvents lblBanque As System.Windows.Forms.Label
    Friend WithEvents btnImporter As System.Windows.Forms.Button
    Friend WithEvents BtnChercher As System.Windows.Forms.Button
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumSalarieDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NomEtPrenom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CINDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MatriculeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumCompteDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
