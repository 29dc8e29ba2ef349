<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListeFournisseurs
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
        Me.components = New System.ComponentModel.Container
        Dim NomFournisseurLabel As System.Windows.Forms.Label
        Dim IDNationalLabel As System.Windows.Forms.Label
        Dim BanqueLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim CapitalSocialLabel As System.Windows.Forms.Label
        Dim AdresseLigne1Label As System.Windows.Forms.Label
        Dim AdresseLigne2Label As System.Windows.Forms.Label
        Dim SiegeSocialLabel As System.Windows.Forms.Label
        Dim NomMandataire1Label As System.Windows.Forms.Label
        Dim FonctionMandataire1Label As System.Windows.Forms.Label
        Dim TelMandataire1Label As System.Windows.Forms.Label
        Dim FaxMandataire1Label As System.Windows.Forms.Label
        Dim EmailMandataire1Label As System.Windows.Forms.Label
        Dim CINMandataire1Label As System.Windows.Forms.Label
        Dim TelephoneLabel As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListeFournisseurs))
        Me.lblVille = New System.Windows.Forms.Label
        Me.VilleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements
        Me.GbFournisseur = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbVille = New System.Windows.Forms.ComboBox
        Me.txtCleRIB = New System.Windows.Forms.TextBox
        Me.cmbBanque = New System.Windows.Forms.ComboBox
        Me.BanquesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtCle = New System.Windows.Forms.TextBox
        Me.txtOrdinal = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSiege = New System.Windows.Forms.TextBox
        Me.txtRacine = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.BanqueTextBox = New System.Windows.Forms.TextBox
        Me.FournisseurBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FaxMaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.GbMandataire2 = New System.Windows.Forms.GroupBox
        Me.FaxMandataire2MaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.TelMandataire2MaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.NomMandataire2TextBox = New System.Windows.Forms.TextBox
        Me.FonctionMandataire2TextBox = New System.Windows.Forms.TextBox
        Me.CINMandataire2TextBox = New System.Windows.Forms.TextBox
        Me.EmailMandataire2TextBox = New System.Windows.Forms.TextBox
        Me.TelephoneMaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.IdNationalMaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.GbMandataire1 = New System.Windows.Forms.GroupBox
        Me.NomMandataire1TextBox = New System.Windows.Forms.TextBox
        Me.CINMandataire1TextBox = New System.Windows.Forms.TextBox
        Me.FaxMandataire1MaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.EmailMandataire1TextBox = New System.Windows.Forms.TextBox
        Me.TelMandataire1MaskedTextBox = New System.Windows.Forms.MaskedTextBox
        Me.FonctionMandataire1TextBox = New System.Windows.Forms.TextBox
        Me.NomFournisseurTextBox = New System.Windows.Forms.TextBox
        Me.SiegeSocialTextBox = New System.Windows.Forms.TextBox
        Me.AdresseLigne2TextBox = New System.Windows.Forms.TextBox
        Me.AdresseLigne1TextBox = New System.Windows.Forms.TextBox
        Me.CapitalSocialTextBox = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label15 = New System.Windows.Forms.Label
        Me.CmbNumFournisseur = New System.Windows.Forms.ComboBox
        Me.BtnAjouter = New System.Windows.Forms.Button
        Me.btnModifier = New System.Windows.Forms.Button
        Me.BtnSupprimer = New System.Windows.Forms.Button
        Me.GbActions = New System.Windows.Forms.GroupBox
        Me.BtnChercher = New System.Windows.Forms.Button
        Me.btnSupprimerTous = New System.Windows.Forms.Button
        Me.btnExporterFichierFournisseur = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnImporter = New System.Windows.Forms.Button
        Me.ExportSaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FournisseurTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.FournisseurTableAdapter
        Me.VilleTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.VilleTableAdapter
        Me.BanquesTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.BanquesTableAdapter
        Me.GbValidation = New System.Windows.Forms.GroupBox
        Me.tlValidation = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GbActionsLot = New System.Windows.Forms.GroupBox
        NomFournisseurLabel = New System.Windows.Forms.Label
        IDNationalLabel = New System.Windows.Forms.Label
        BanqueLabel = New System.Windows.Forms.Label
        FaxLabel = New System.Windows.Forms.Label
        CapitalSocialLabel = New System.Windows.Forms.Label
        AdresseLigne1Label = New System.Windows.Forms.Label
        AdresseLigne2Label = New System.Windows.Forms.Label
        SiegeSocialLabel = New System.Windows.Forms.Label
        NomMandataire1Label = New System.Windows.Forms.Label
        FonctionMandataire1Label = New System.Windows.Forms.Label
        TelMandataire1Label = New System.Windows.Forms.Label
        FaxMandataire1Label = New System.Windows.Forms.Label
        EmailMandataire1Label = New System.Windows.Forms.Label
        CINMandataire1Label = New System.Windows.Forms.Label
        TelephoneLabel = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        CType(Me.VilleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbFournisseur.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.BanquesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FournisseurBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbMandataire2.SuspendLayout()
        Me.GbMandataire1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GbActions.SuspendLayout()
        Me.GbValidation.SuspendLayout()
        Me.tlValidation.SuspendLayout()
        Me.GbActionsLot.SuspendLayout()
        Me.SuspendLayout()
        '
        'NomFournisseurLabel
        '
        NomFournisseurLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        NomFournisseurLabel.AutoSize = True
        NomFournisseurLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NomFournisseurLabel.ForeColor = System.Drawing.Color.Red
        NomFournisseurLabel.Location = New System.Drawing.Point(16, 33)
        NomFournisseurLabel.Name = "NomFournisseurLabel"
        NomFournisseurLabel.Size = New System.Drawing.Size(35, 13)
        NomFournisseurLabel.TabIndex = 6
        NomFournisseurLabel.Text = "Nom :"
        '
        'IDNationalLabel
        '
        IDNationalLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        IDNationalLabel.AutoSize = True
        IDNationalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        IDNationalLabel.ForeColor = System.Drawing.Color.Red
        IDNationalLabel.Location = New System.Drawing.Point(16, 59)
        IDNationalLabel.Name = "IDNationalLabel"
        IDNationalLabel.Size = New System.Drawing.Size(63, 13)
        IDNationalLabel.TabIndex = 8
        IDNationalLabel.Text = "ID National:"
        '
        'BanqueLabel
        '
        BanqueLabel.AutoSize = True
        BanqueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BanqueLabel.Location = New System.Drawing.Point(42, 81)
        BanqueLabel.Name = "BanqueLabel"
        BanqueLabel.Size = New System.Drawing.Size(47, 13)
        BanqueLabel.TabIndex = 12
        BanqueLabel.Text = "Banque:"
        '
        'FaxLabel
        '
        FaxLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        FaxLabel.AutoSize = True
        FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FaxLabel.ForeColor = System.Drawing.Color.Red
        FaxLabel.Location = New System.Drawing.Point(16, 111)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 16
        FaxLabel.Text = "Fax:"
        '
        'CapitalSocialLabel
        '
        CapitalSocialLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        CapitalSocialLabel.AutoSize = True
        CapitalSocialLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CapitalSocialLabel.ForeColor = System.Drawing.Color.Black
        CapitalSocialLabel.Location = New System.Drawing.Point(407, 189)
        CapitalSocialLabel.Name = "CapitalSocialLabel"
        CapitalSocialLabel.Size = New System.Drawing.Size(74, 13)
        CapitalSocialLabel.TabIndex = 18
        CapitalSocialLabel.Text = "Capital Social:"
        '
        'AdresseLigne1Label
        '
        AdresseLigne1Label.Anchor = System.Windows.Forms.AnchorStyles.None
        AdresseLigne1Label.AutoSize = True
        AdresseLigne1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AdresseLigne1Label.ForeColor = System.Drawing.Color.Red
        AdresseLigne1Label.Location = New System.Drawing.Point(16, 137)
        AdresseLigne1Label.Name = "AdresseLigne1Label"
        AdresseLigne1Label.Size = New System.Drawing.Size(83, 13)
        AdresseLigne1Label.TabIndex = 20
        AdresseLigne1Label.Text = "Adresse Ligne1:"
        '
        'AdresseLigne2Label
        '
        AdresseLigne2Label.Anchor = System.Windows.Forms.AnchorStyles.None
        AdresseLigne2Label.AutoSize = True
        AdresseLigne2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AdresseLigne2Label.ForeColor = System.Drawing.Color.Red
        AdresseLigne2Label.Location = New System.Drawing.Point(16, 163)
        AdresseLigne2Label.Name = "AdresseLigne2Label"
        AdresseLigne2Label.Size = New System.Drawing.Size(83, 13)
        AdresseLigne2Label.TabIndex = 22
        AdresseLigne2Label.Text = "Adresse Ligne2:"
        '
        'SiegeSocialLabel
        '
        SiegeSocialLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        SiegeSocialLabel.AutoSize = True
        SiegeSocialLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SiegeSocialLabel.ForeColor = System.Drawing.Color.Black
        SiegeSocialLabel.Location = New System.Drawing.Point(16, 189)
        SiegeSocialLabel.Name = "SiegeSocialLabel"
        SiegeSocialLabel.Size = New System.Drawing.Size(69, 13)
        SiegeSocialLabel.TabIndex = 24
        SiegeSocialLabel.Text = "Siège Social:"
        '
        'NomMandataire1Label
        '
        NomMandataire1Label.AutoSize = True
        NomMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NomMandataire1Label.ForeColor = System.Drawing.Color.Red
        NomMandataire1Label.Location = New System.Drawing.Point(17, 22)
        NomMandataire1Label.Name = "NomMandataire1Label"
        NomMandataire1Label.Size = New System.Drawing.Size(32, 13)
        NomMandataire1Label.TabIndex = 26
        NomMandataire1Label.Text = "Nom:"
        '
        'FonctionMandataire1Label
        '
        FonctionMandataire1Label.AutoSize = True
        FonctionMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FonctionMandataire1Label.ForeColor = System.Drawing.Color.Red
        FonctionMandataire1Label.Location = New System.Drawing.Point(17, 48)
        FonctionMandataire1Label.Name = "FonctionMandataire1Label"
        FonctionMandataire1Label.Size = New System.Drawing.Size(54, 13)
        FonctionMandataire1Label.TabIndex = 28
        FonctionMandataire1Label.Text = "Fonction :"
        '
        'TelMandataire1Label
        '
        TelMandataire1Label.AutoSize = True
        TelMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TelMandataire1Label.ForeColor = System.Drawing.Color.Red
        TelMandataire1Label.Location = New System.Drawing.Point(17, 74)
        TelMandataire1Label.Name = "TelMandataire1Label"
        TelMandataire1Label.Size = New System.Drawing.Size(25, 13)
        TelMandataire1Label.TabIndex = 30
        TelMandataire1Label.Text = "Tél:"
        '
        'FaxMandataire1Label
        '
        FaxMandataire1Label.AutoSize = True
        FaxMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FaxMandataire1Label.ForeColor = System.Drawing.Color.Black
        FaxMandataire1Label.Location = New System.Drawing.Point(17, 100)
        FaxMandataire1Label.Name = "FaxMandataire1Label"
        FaxMandataire1Label.Size = New System.Drawing.Size(27, 13)
        FaxMandataire1Label.TabIndex = 32
        FaxMandataire1Label.Text = "Fax:"
        '
        'EmailMandataire1Label
        '
        EmailMandataire1Label.AutoSize = True
        EmailMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EmailMandataire1Label.ForeColor = System.Drawing.Color.Red
        EmailMandataire1Label.Location = New System.Drawing.Point(17, 126)
        EmailMandataire1Label.Name = "EmailMandataire1Label"
        EmailMandataire1Label.Size = New System.Drawing.Size(38, 13)
        EmailMandataire1Label.TabIndex = 34
        EmailMandataire1Label.Text = "Email :"
        '
        'CINMandataire1Label
        '
        CINMandataire1Label.AutoSize = True
        CINMandataire1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CINMandataire1Label.ForeColor = System.Drawing.Color.Black
        CINMandataire1Label.Location = New System.Drawing.Point(17, 152)
        CINMandataire1Label.Name = "CINMandataire1Label"
        CINMandataire1Label.Size = New System.Drawing.Size(31, 13)
        CINMandataire1Label.TabIndex = 36
        CINMandataire1Label.Text = "CIN :"
        '
        'TelephoneLabel
        '
        TelephoneLabel.Anchor = System.Windows.Forms.AnchorStyles.None
        TelephoneLabel.AutoSize = True
        TelephoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TelephoneLabel.ForeColor = System.Drawing.Color.Red
        TelephoneLabel.Location = New System.Drawing.Point(16, 86)
        TelephoneLabel.Name = "TelephoneLabel"
        TelephoneLabel.Size = New System.Drawing.Size(61, 13)
        TelephoneLabel.TabIndex = 14
        TelephoneLabel.Text = "Téléphone:"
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
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(17, 152)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(31, 13)
        Label1.TabIndex = 36
        Label1.Text = "CIN :"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.ForeColor = System.Drawing.Color.Black
        Label10.Location = New System.Drawing.Point(17, 126)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(38, 13)
        Label10.TabIndex = 34
        Label10.Text = "Email :"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.ForeColor = System.Drawing.Color.Black
        Label11.Location = New System.Drawing.Point(17, 22)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(32, 13)
        Label11.TabIndex = 26
        Label11.Text = "Nom:"
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.ForeColor = System.Drawing.Color.Black
        Label12.Location = New System.Drawing.Point(17, 100)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(27, 13)
        Label12.TabIndex = 32
        Label12.Text = "Fax:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.Location = New System.Drawing.Point(17, 74)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(25, 13)
        Label13.TabIndex = 30
        Label13.Text = "Tél:"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(17, 48)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(54, 13)
        Label14.TabIndex = 28
        Label14.Text = "Fonction :"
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
        'lblVille
        '
        Me.lblVille.AutoSize = True
        Me.lblVille.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.VilleBindingSource, "NomVille", True))
        Me.lblVille.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVille.ForeColor = System.Drawing.Color.Black
        Me.lblVille.Location = New System.Drawing.Point(95, 102)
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
        'GbFournisseur
        '
        Me.GbFournisseur.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbFournisseur.Controls.Add(Me.GroupBox2)
        Me.GbFournisseur.Controls.Add(Me.FaxMaskedTextBox)
        Me.GbFournisseur.Controls.Add(Me.GbMandataire2)
        Me.GbFournisseur.Controls.Add(Me.TelephoneMaskedTextBox)
        Me.GbFournisseur.Controls.Add(Me.IdNationalMaskedTextBox)
        Me.GbFournisseur.Controls.Add(Me.GbMandataire1)
        Me.GbFournisseur.Controls.Add(NomFournisseurLabel)
        Me.GbFournisseur.Controls.Add(Me.NomFournisseurTextBox)
        Me.GbFournisseur.Controls.Add(Me.SiegeSocialTextBox)
        Me.GbFournisseur.Controls.Add(IDNationalLabel)
        Me.GbFournisseur.Controls.Add(SiegeSocialLabel)
        Me.GbFournisseur.Controls.Add(Me.AdresseLigne2TextBox)
        Me.GbFournisseur.Controls.Add(AdresseLigne2Label)
        Me.GbFournisseur.Controls.Add(Me.AdresseLigne1TextBox)
        Me.GbFournisseur.Controls.Add(AdresseLigne1Label)
        Me.GbFournisseur.Controls.Add(Me.CapitalSocialTextBox)
        Me.GbFournisseur.Controls.Add(TelephoneLabel)
        Me.GbFournisseur.Controls.Add(CapitalSocialLabel)
        Me.GbFournisseur.Controls.Add(FaxLabel)
        Me.GbFournisseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbFournisseur.ForeColor = System.Drawing.Color.Blue
        Me.GbFournisseur.Location = New System.Drawing.Point(14, 51)
        Me.GbFournisseur.Name = "GbFournisseur"
        Me.GbFournisseur.Size = New System.Drawing.Size(766, 424)
        Me.GbFournisseur.TabIndex = 0
        Me.GbFournisseur.TabStop = False
        Me.GbFournisseur.Text = "Fournisseur : "
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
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
        Me.GroupBox2.Controls.Add(BanqueLabel)
        Me.GroupBox2.Controls.Add(Me.BanqueTextBox)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Red
        Me.GroupBox2.Location = New System.Drawing.Point(392, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(356, 124)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Numéro de Compte : "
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
        Me.txtCleRIB.BackColor = System.Drawing.Color.White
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
        'BanquesBindingSource
        '
        Me.BanquesBindingSource.DataMember = "Banques"
        Me.BanquesBindingSource.DataSource = Me.DsGestionVirements
        '
        'txtCle
        '
        Me.txtCle.BackColor = System.Drawing.Color.White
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
        Me.txtOrdinal.BackColor = System.Drawing.Color.White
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
        Me.txtSiege.BackColor = System.Drawing.Color.White
        Me.txtSiege.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSiege.ForeColor = System.Drawing.Color.Black
        Me.txtSiege.Location = New System.Drawing.Point(119, 27)
        Me.txtSiege.MaxLength = 5
        Me.txtSiege.Name = "txtSiege"
        Me.txtSiege.Size = New System.Drawing.Size(43, 20)
        Me.txtSiege.TabIndex = 2
        '
        'txtRacine
        '
        Me.txtRacine.BackColor = System.Drawing.Color.White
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
        'BanqueTextBox
        '
        Me.BanqueTextBox.BackColor = System.Drawing.Color.White
        Me.BanqueTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "Banque", True))
        Me.BanqueTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BanqueTextBox.ForeColor = System.Drawing.Color.Black
        Me.BanqueTextBox.Location = New System.Drawing.Point(96, 78)
        Me.BanqueTextBox.Name = "BanqueTextBox"
        Me.BanqueTextBox.Size = New System.Drawing.Size(232, 20)
        Me.BanqueTextBox.TabIndex = 7
        '
        'FournisseurBindingSource
        '
        Me.FournisseurBindingSource.DataMember = "Fournisseur"
        Me.FournisseurBindingSource.DataSource = Me.DsGestionVirements
        '
        'FaxMaskedTextBox
        '
        Me.FaxMaskedTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.FaxMaskedTextBox.BackColor = System.Drawing.Color.White
        Me.FaxMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "Fax", True))
        Me.FaxMaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxMaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.FaxMaskedTextBox.Location = New System.Drawing.Point(112, 108)
        Me.FaxMaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.FaxMaskedTextBox.Name = "FaxMaskedTextBox"
        Me.FaxMaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.FaxMaskedTextBox.TabIndex = 3
        '
        'GbMandataire2
        '
        Me.GbMandataire2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GbMandataire2.Controls.Add(Label1)
        Me.GbMandataire2.Controls.Add(Label10)
        Me.GbMandataire2.Controls.Add(Me.FaxMandataire2MaskedTextBox)
        Me.GbMandataire2.Controls.Add(Label11)
        Me.GbMandataire2.Controls.Add(Me.TelMandataire2MaskedTextBox)
        Me.GbMandataire2.Controls.Add(Label12)
        Me.GbMandataire2.Controls.Add(Label13)
        Me.GbMandataire2.Controls.Add(Me.NomMandataire2TextBox)
        Me.GbMandataire2.Controls.Add(Label14)
        Me.GbMandataire2.Controls.Add(Me.FonctionMandataire2TextBox)
        Me.GbMandataire2.Controls.Add(Me.CINMandataire2TextBox)
        Me.GbMandataire2.Controls.Add(Me.EmailMandataire2TextBox)
        Me.GbMandataire2.ForeColor = System.Drawing.Color.Blue
        Me.GbMandataire2.Location = New System.Drawing.Point(392, 226)
        Me.GbMandataire2.Name = "GbMandataire2"
        Me.GbMandataire2.Size = New System.Drawing.Size(356, 181)
        Me.GbMandataire2.TabIndex = 54
        Me.GbMandataire2.TabStop = False
        Me.GbMandataire2.Text = "Mandataire 2 : "
        '
        'FaxMandataire2MaskedTextBox
        '
        Me.FaxMandataire2MaskedTextBox.BackColor = System.Drawing.Color.White
        Me.FaxMandataire2MaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "FaxMandataire2", True))
        Me.FaxMandataire2MaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxMandataire2MaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.FaxMandataire2MaskedTextBox.Location = New System.Drawing.Point(96, 97)
        Me.FaxMandataire2MaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.FaxMandataire2MaskedTextBox.Name = "FaxMandataire2MaskedTextBox"
        Me.FaxMandataire2MaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.FaxMandataire2MaskedTextBox.TabIndex = 3
        '
        'TelMandataire2MaskedTextBox
        '
        Me.TelMandataire2MaskedTextBox.BackColor = System.Drawing.Color.White
        Me.TelMandataire2MaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "TelMandataire2", True))
        Me.TelMandataire2MaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelMandataire2MaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.TelMandataire2MaskedTextBox.Location = New System.Drawing.Point(96, 71)
        Me.TelMandataire2MaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.TelMandataire2MaskedTextBox.Name = "TelMandataire2MaskedTextBox"
        Me.TelMandataire2MaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.TelMandataire2MaskedTextBox.TabIndex = 2
        '
        'NomMandataire2TextBox
        '
        Me.NomMandataire2TextBox.BackColor = System.Drawing.Color.White
        Me.NomMandataire2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "NomMandataire2", True))
        Me.NomMandataire2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomMandataire2TextBox.ForeColor = System.Drawing.Color.Black
        Me.NomMandataire2TextBox.Location = New System.Drawing.Point(96, 19)
        Me.NomMandataire2TextBox.MaxLength = 35
        Me.NomMandataire2TextBox.Name = "NomMandataire2TextBox"
        Me.NomMandataire2TextBox.Size = New System.Drawing.Size(232, 20)
        Me.NomMandataire2TextBox.TabIndex = 0
        '
        'FonctionMandataire2TextBox
        '
        Me.FonctionMandataire2TextBox.BackColor = System.Drawing.Color.White
        Me.FonctionMandataire2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "FonctionMandataire2", True))
        Me.FonctionMandataire2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FonctionMandataire2TextBox.ForeColor = System.Drawing.Color.Black
        Me.FonctionMandataire2TextBox.Location = New System.Drawing.Point(96, 45)
        Me.FonctionMandataire2TextBox.MaxLength = 18
        Me.FonctionMandataire2TextBox.Name = "FonctionMandataire2TextBox"
        Me.FonctionMandataire2TextBox.Size = New System.Drawing.Size(232, 20)
        Me.FonctionMandataire2TextBox.TabIndex = 1
        '
        'CINMandataire2TextBox
        '
        Me.CINMandataire2TextBox.BackColor = System.Drawing.Color.White
        Me.CINMandataire2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "CINMandataire2", True))
        Me.CINMandataire2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CINMandataire2TextBox.ForeColor = System.Drawing.Color.Black
        Me.CINMandataire2TextBox.Location = New System.Drawing.Point(96, 149)
        Me.CINMandataire2TextBox.MaxLength = 13
        Me.CINMandataire2TextBox.Name = "CINMandataire2TextBox"
        Me.CINMandataire2TextBox.Size = New System.Drawing.Size(222, 20)
        Me.CINMandataire2TextBox.TabIndex = 5
        '
        'EmailMandataire2TextBox
        '
        Me.EmailMandataire2TextBox.BackColor = System.Drawing.Color.White
        Me.EmailMandataire2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "EmailMandataire2", True))
        Me.EmailMandataire2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailMandataire2TextBox.ForeColor = System.Drawing.Color.Black
        Me.EmailMandataire2TextBox.Location = New System.Drawing.Point(96, 123)
        Me.EmailMandataire2TextBox.MaxLength = 35
        Me.EmailMandataire2TextBox.Name = "EmailMandataire2TextBox"
        Me.EmailMandataire2TextBox.Size = New System.Drawing.Size(222, 20)
        Me.EmailMandataire2TextBox.TabIndex = 4
        '
        'TelephoneMaskedTextBox
        '
        Me.TelephoneMaskedTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TelephoneMaskedTextBox.BackColor = System.Drawing.Color.White
        Me.TelephoneMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "Telephone", True))
        Me.TelephoneMaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelephoneMaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.TelephoneMaskedTextBox.Location = New System.Drawing.Point(112, 83)
        Me.TelephoneMaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.TelephoneMaskedTextBox.Name = "TelephoneMaskedTextBox"
        Me.TelephoneMaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.TelephoneMaskedTextBox.TabIndex = 2
        '
        'IdNationalMaskedTextBox
        '
        Me.IdNationalMaskedTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.IdNationalMaskedTextBox.BackColor = System.Drawing.Color.White
        Me.IdNationalMaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "IDNational", True))
        Me.IdNationalMaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdNationalMaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.IdNationalMaskedTextBox.Location = New System.Drawing.Point(112, 57)
        Me.IdNationalMaskedTextBox.Mask = "000R\C000000000000000000000000000000"
        Me.IdNationalMaskedTextBox.Name = "IdNationalMaskedTextBox"
        Me.IdNationalMaskedTextBox.Size = New System.Drawing.Size(235, 20)
        Me.IdNationalMaskedTextBox.TabIndex = 1
        '
        'GbMandataire1
        '
        Me.GbMandataire1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GbMandataire1.Controls.Add(Me.NomMandataire1TextBox)
        Me.GbMandataire1.Controls.Add(Me.CINMandataire1TextBox)
        Me.GbMandataire1.Controls.Add(CINMandataire1Label)
        Me.GbMandataire1.Controls.Add(Me.FaxMandataire1MaskedTextBox)
        Me.GbMandataire1.Controls.Add(Me.EmailMandataire1TextBox)
        Me.GbMandataire1.Controls.Add(Me.TelMandataire1MaskedTextBox)
        Me.GbMandataire1.Controls.Add(EmailMandataire1Label)
        Me.GbMandataire1.Controls.Add(NomMandataire1Label)
        Me.GbMandataire1.Controls.Add(FaxMandataire1Label)
        Me.GbMandataire1.Controls.Add(TelMandataire1Label)
        Me.GbMandataire1.Controls.Add(FonctionMandataire1Label)
        Me.GbMandataire1.Controls.Add(Me.FonctionMandataire1TextBox)
        Me.GbMandataire1.ForeColor = System.Drawing.Color.Blue
        Me.GbMandataire1.Location = New System.Drawing.Point(19, 226)
        Me.GbMandataire1.Name = "GbMandataire1"
        Me.GbMandataire1.Size = New System.Drawing.Size(356, 181)
        Me.GbMandataire1.TabIndex = 54
        Me.GbMandataire1.TabStop = False
        Me.GbMandataire1.Text = "Mandataire 1 : "
        '
        'NomMandataire1TextBox
        '
        Me.NomMandataire1TextBox.BackColor = System.Drawing.Color.White
        Me.NomMandataire1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "NomMandataire1", True))
        Me.NomMandataire1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomMandataire1TextBox.ForeColor = System.Drawing.Color.Black
        Me.NomMandataire1TextBox.Location = New System.Drawing.Point(93, 19)
        Me.NomMandataire1TextBox.MaxLength = 35
        Me.NomMandataire1TextBox.Name = "NomMandataire1TextBox"
        Me.NomMandataire1TextBox.Size = New System.Drawing.Size(235, 20)
        Me.NomMandataire1TextBox.TabIndex = 0
        '
        'CINMandataire1TextBox
        '
        Me.CINMandataire1TextBox.BackColor = System.Drawing.Color.White
        Me.CINMandataire1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "CINMandataire1", True))
        Me.CINMandataire1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CINMandataire1TextBox.ForeColor = System.Drawing.Color.Black
        Me.CINMandataire1TextBox.Location = New System.Drawing.Point(93, 149)
        Me.CINMandataire1TextBox.MaxLength = 13
        Me.CINMandataire1TextBox.Name = "CINMandataire1TextBox"
        Me.CINMandataire1TextBox.Size = New System.Drawing.Size(235, 20)
        Me.CINMandataire1TextBox.TabIndex = 5
        '
        'FaxMandataire1MaskedTextBox
        '
        Me.FaxMandataire1MaskedTextBox.BackColor = System.Drawing.Color.White
        Me.FaxMandataire1MaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "FaxMandataire1", True))
        Me.FaxMandataire1MaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FaxMandataire1MaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.FaxMandataire1MaskedTextBox.Location = New System.Drawing.Point(93, 97)
        Me.FaxMandataire1MaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.FaxMandataire1MaskedTextBox.Name = "FaxMandataire1MaskedTextBox"
        Me.FaxMandataire1MaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.FaxMandataire1MaskedTextBox.TabIndex = 3
        '
        'EmailMandataire1TextBox
        '
        Me.EmailMandataire1TextBox.BackColor = System.Drawing.Color.White
        Me.EmailMandataire1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "EmailMandataire1", True))
        Me.EmailMandataire1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailMandataire1TextBox.ForeColor = System.Drawing.Color.Black
        Me.EmailMandataire1TextBox.Location = New System.Drawing.Point(93, 123)
        Me.EmailMandataire1TextBox.MaxLength = 35
        Me.EmailMandataire1TextBox.Name = "EmailMandataire1TextBox"
        Me.EmailMandataire1TextBox.Size = New System.Drawing.Size(235, 20)
        Me.EmailMandataire1TextBox.TabIndex = 4
        '
        'TelMandataire1MaskedTextBox
        '
        Me.TelMandataire1MaskedTextBox.BackColor = System.Drawing.Color.White
        Me.TelMandataire1MaskedTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "TelMandataire1", True))
        Me.TelMandataire1MaskedTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelMandataire1MaskedTextBox.ForeColor = System.Drawing.Color.Black
        Me.TelMandataire1MaskedTextBox.Location = New System.Drawing.Point(93, 71)
        Me.TelMandataire1MaskedTextBox.Mask = "\0\021200000000000000000000"
        Me.TelMandataire1MaskedTextBox.Name = "TelMandataire1MaskedTextBox"
        Me.TelMandataire1MaskedTextBox.Size = New System.Drawing.Size(164, 20)
        Me.TelMandataire1MaskedTextBox.TabIndex = 2
        '
        'FonctionMandataire1TextBox
        '
        Me.FonctionMandataire1TextBox.BackColor = System.Drawing.Color.White
        Me.FonctionMandataire1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "FonctionMandataire1", True))
        Me.FonctionMandataire1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FonctionMandataire1TextBox.ForeColor = System.Drawing.Color.Black
        Me.FonctionMandataire1TextBox.Location = New System.Drawing.Point(93, 45)
        Me.FonctionMandataire1TextBox.MaxLength = 18
        Me.FonctionMandataire1TextBox.Name = "FonctionMandataire1TextBox"
        Me.FonctionMandataire1TextBox.Size = New System.Drawing.Size(235, 20)
        Me.FonctionMandataire1TextBox.TabIndex = 1
        '
        'NomFournisseurTextBox
        '
        Me.NomFournisseurTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.NomFournisseurTextBox.BackColor = System.Drawing.Color.White
        Me.NomFournisseurTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "NomFournisseur", True))
        Me.NomFournisseurTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomFournisseurTextBox.ForeColor = System.Drawing.Color.Black
        Me.NomFournisseurTextBox.Location = New System.Drawing.Point(112, 30)
        Me.NomFournisseurTextBox.MaxLength = 35
        Me.NomFournisseurTextBox.Name = "NomFournisseurTextBox"
        Me.NomFournisseurTextBox.Size = New System.Drawing.Size(235, 20)
        Me.NomFournisseurTextBox.TabIndex = 0
        '
        'SiegeSocialTextBox
        '
        Me.SiegeSocialTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.SiegeSocialTextBox.BackColor = System.Drawing.Color.White
        Me.SiegeSocialTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "SiegeSocial", True))
        Me.SiegeSocialTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SiegeSocialTextBox.ForeColor = System.Drawing.Color.Black
        Me.SiegeSocialTextBox.Location = New System.Drawing.Point(112, 186)
        Me.SiegeSocialTextBox.MaxLength = 35
        Me.SiegeSocialTextBox.Name = "SiegeSocialTextBox"
        Me.SiegeSocialTextBox.Size = New System.Drawing.Size(235, 20)
        Me.SiegeSocialTextBox.TabIndex = 6
        '
        'AdresseLigne2TextBox
        '
        Me.AdresseLigne2TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AdresseLigne2TextBox.BackColor = System.Drawing.Color.White
        Me.AdresseLigne2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "AdresseLigne2", True))
        Me.AdresseLigne2TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdresseLigne2TextBox.ForeColor = System.Drawing.Color.Black
        Me.AdresseLigne2TextBox.Location = New System.Drawing.Point(112, 160)
        Me.AdresseLigne2TextBox.MaxLength = 35
        Me.AdresseLigne2TextBox.Name = "AdresseLigne2TextBox"
        Me.AdresseLigne2TextBox.Size = New System.Drawing.Size(235, 20)
        Me.AdresseLigne2TextBox.TabIndex = 5
        '
        'AdresseLigne1TextBox
        '
        Me.AdresseLigne1TextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.AdresseLigne1TextBox.BackColor = System.Drawing.Color.White
        Me.AdresseLigne1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "AdresseLigne1", True))
        Me.AdresseLigne1TextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdresseLigne1TextBox.ForeColor = System.Drawing.Color.Black
        Me.AdresseLigne1TextBox.Location = New System.Drawing.Point(112, 134)
        Me.AdresseLigne1TextBox.MaxLength = 35
        Me.AdresseLigne1TextBox.Name = "AdresseLigne1TextBox"
        Me.AdresseLigne1TextBox.Size = New System.Drawing.Size(235, 20)
        Me.AdresseLigne1TextBox.TabIndex = 4
        '
        'CapitalSocialTextBox
        '
        Me.CapitalSocialTextBox.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CapitalSocialTextBox.BackColor = System.Drawing.Color.White
        Me.CapitalSocialTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.FournisseurBindingSource, "CapitalSocial", True))
        Me.CapitalSocialTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CapitalSocialTextBox.ForeColor = System.Drawing.Color.Black
        Me.CapitalSocialTextBox.Location = New System.Drawing.Point(487, 186)
        Me.CapitalSocialTextBox.MaxLength = 15
        Me.CapitalSocialTextBox.Name = "CapitalSocialTextBox"
        Me.CapitalSocialTextBox.Size = New System.Drawing.Size(232, 20)
        Me.CapitalSocialTextBox.TabIndex = 7
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(33, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(86, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Enregistrement : "
        '
        'CmbNumFournisseur
        '
        Me.CmbNumFournisseur.DataSource = Me.FournisseurBindingSource
        Me.CmbNumFournisseur.DisplayMember = "NumFournisseur"
        Me.CmbNumFournisseur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbNumFournisseur.FormattingEnabled = True
        Me.CmbNumFournisseur.Location = New System.Drawing.Point(140, 21)
        Me.CmbNumFournisseur.Name = "CmbNumFournisseur"
        Me.CmbNumFournisseur.Size = New System.Drawing.Size(121, 21)
        Me.CmbNumFournisseur.TabIndex = 0
        Me.CmbNumFournisseur.ValueMember = "ID"
        '
        'BtnAjouter
        '
        Me.BtnAjouter.BackgroundImage = My.Resources.Resources.item_add
        Me.BtnAjouter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnAjouter.Location = New System.Drawing.Point(321, 17)
        Me.BtnAjouter.Name = "BtnAjouter"
        Me.BtnAjouter.Size = New System.Drawing.Size(31, 27)
        Me.BtnAjouter.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.BtnAjouter, "Ajouter un nouveau fournisseur")
        Me.BtnAjouter.UseVisualStyleBackColor = True
        '
        'btnModifier
        '
        Me.btnModifier.BackgroundImage = My.Resources.Resources.item_edit
        Me.btnModifier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnModifier.Location = New System.Drawing.Point(357, 17)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(31, 27)
        Me.btnModifier.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnModifier, "Modifier le Fournisseur")
        Me.btnModifier.UseVisualStyleBackColor = True
        '
        'BtnSupprimer
        '
        Me.BtnSupprimer.BackgroundImage = My.Resources.Resources.item_delete
        Me.BtnSupprimer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnSupprimer.Location = New System.Drawing.Point(393, 17)
        Me.BtnSupprimer.Name = "BtnSupprimer"
        Me.BtnSupprimer.Size = New System.Drawing.Size(31, 27)
        Me.BtnSupprimer.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.BtnSupprimer, "Supprimer le fournisseur")
        Me.BtnSupprimer.UseVisualStyleBackColor = True
        '
        'GbActions
        '
        Me.GbActions.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GbActions.Controls.Add(Me.Label15)
        Me.GbActions.Controls.Add(Me.BtnSupprimer)
        Me.GbActions.Controls.Add(Me.btnModifier)
        Me.GbActions.Controls.Add(Me.CmbNumFournisseur)
        Me.GbActions.Controls.Add(Me.BtnChercher)
        Me.GbActions.Controls.Add(Me.BtnAjouter)
        Me.GbActions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbActions.Location = New System.Drawing.Point(180, 17)
        Me.GbActions.Name = "GbActions"
        Me.GbActions.Size = New System.Drawing.Size(434, 50)
        Me.GbActions.TabIndex = 58
        Me.GbActions.TabStop = False
        Me.GbActions.Text = "Actions : "
        '
        'BtnChercher
        '
        Me.BtnChercher.BackgroundImage = My.Resources.Resources.search
        Me.BtnChercher.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnChercher.Location = New System.Drawing.Point(266, 17)
        Me.BtnChercher.Name = "BtnChercher"
        Me.BtnChercher.Size = New System.Drawing.Size(31, 27)
        Me.BtnChercher.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.BtnChercher, "Chercher")
        Me.BtnChercher.UseVisualStyleBackColor = True
        '
        'btnSupprimerTous
        '
        Me.btnSupprimerTous.BackgroundImage = My.Resources.Resources.Lot_delete
        Me.btnSupprimerTous.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSupprimerTous.Location = New System.Drawing.Point(43, 17)
        Me.btnSupprimerTous.Name = "btnSupprimerTous"
        Me.btnSupprimerTous.Size = New System.Drawing.Size(31, 27)
        Me.btnSupprimerTous.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btnSupprimerTous, "Supprimer Tous les fournisseurs")
        Me.btnSupprimerTous.UseVisualStyleBackColor = True
        '
        'btnExporterFichierFournisseur
        '
        Me.btnExporterFichierFournisseur.BackgroundImage = My.Resources.Resources.download
        Me.btnExporterFichierFournisseur.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnExporterFichierFournisseur.Location = New System.Drawing.Point(80, 17)
        Me.btnExporterFichierFournisseur.Name = "btnExporterFichierFournisseur"
        Me.btnExporterFichierFournisseur.Size = New System.Drawing.Size(31, 27)
        Me.btnExporterFichierFournisseur.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnExporterFichierFournisseur, "Générer le Fichier Fournisseurs")
        Me.btnExporterFichierFournisseur.UseVisualStyleBackColor = True
        '
        'btnImporter
        '
        Me.btnImporter.BackgroundImage = My.Resources.Resources.Upload
        Me.btnImporter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImporter.Location = New System.Drawing.Point(6, 17)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(31, 27)
        Me.btnImporter.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnImporter, "Importer une liste de fournisseurs")
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'ExportSaveFileDialog
        '
        Me.ExportSaveFileDialog.Filter = "Fichiers CSV |*.CSV"
        '
        'FournisseurTableAdapter
        '
        Me.FournisseurTableAdapter.ClearBeforeFill = True
        '
        'VilleTableAdapter
        '
        Me.VilleTableAdapter.ClearBeforeFill = True
        '
        'BanquesTableAdapter
        '
        Me.BanquesTableAdapter.ClearBeforeFill = True
        '
        'GbValidation
        '
        Me.GbValidation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbValidation.Controls.Add(Me.tlValidation)
        Me.GbValidation.Location = New System.Drawing.Point(545, 481)
        Me.GbValidation.Name = "GbValidation"
        Me.GbValidation.Size = New System.Drawing.Size(235, 42)
        Me.GbValidation.TabIndex = 64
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
        Me.Cancel_Button.TabIndex = 29
        Me.Cancel_Button.Text = "Annuler"
        '
        'GbActionsLot
        '
        Me.GbActionsLot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GbActionsLot.Controls.Add(Me.btnImporter)
        Me.GbActionsLot.Controls.Add(Me.btnExporterFichierFournisseur)
        Me.GbActionsLot.Controls.Add(Me.btnSupprimerTous)
        Me.GbActionsLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbActionsLot.Location = New System.Drawing.Point(645, 17)
        Me.GbActionsLot.Name = "GbActionsLot"
        Me.GbActionsLot.Size = New System.Drawing.Size(117, 50)
        Me.GbActionsLot.TabIndex = 65
        Me.GbActionsLot.TabStop = False
        Me.GbActionsLot.Text = "Options Lot : "
        '
        'ListeFournisseurs
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(794, 528)
        Me.Controls.Add(Me.GbActionsLot)
        Me.Controls.Add(Me.GbActions)
        Me.Controls.Add(Me.GbValidation)
        Me.Controls.Add(Me.GbFournisseur)
        Me.MinimumSize = New System.Drawing.Size(802, 562)
        Me.Name = "ListeFournisseurs"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vue Générale des Fournisseurs"
        CType(Me.VilleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbFournisseur.ResumeLayout(False)
        Me.GbFournisseur.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.BanquesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FournisseurBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbMandataire2.ResumeLayout(False)
        Me.GbMandataire2.PerformLayout()
        Me.GbMandataire1.ResumeLayout(False)
        Me.GbMandataire1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GbActions.ResumeLayout(False)
        Me.GbActions.PerformLayout()
        Me.GbValidation.ResumeLayout(False)
        Me.tlValidation.ResumeLayout(False)
        Me.GbActionsLot.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GbFournisseur As System.Windows.Forms.GroupBox
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents FournisseurBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FournisseurTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.FournisseurTableAdapter
    Friend WithEvents NomFournisseurTextBox As System.Windows.Forms.TextBox
    Friend WithEvents BanqueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CapitalSocialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AdresseLigne1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents AdresseLigne2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SiegeSocialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomMandataire1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FonctionMandataire1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailMandataire1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CINMandataire1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents NomMandataire2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents FonctionMandataire2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailMandataire2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CINMandataire2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents IdNationalMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FaxMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TelephoneMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TelMandataire1MaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FaxMandataire1MaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TelMandataire2MaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents FaxMandataire2MaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCleRIB As System.Windows.Forms.TextBox
    Friend WithEvents txtCle As System.Windows.Forms.TextBox
    Friend WithEvents txtOrdinal As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRacine As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbBanque As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVille As System.Windows.Forms.ComboBox
    Friend WithEvents VilleTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.VilleTableAdapter
    Friend WithEvents VilleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GbMandataire1 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbNumFournisseur As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GbMandataire2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnAjouter As System.Windows.Forms.Button
    Friend WithEvents GbActions As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSupprimer As System.Windows.Forms.Button
    Friend WithEvents btnModifier As System.Windows.Forms.Button
    Friend WithEvents txtSiege As System.Windows.Forms.TextBox
    Friend WithEvents BanquesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BanquesTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.BanquesTableAdapter
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnChercher As System.Windows.Forms.Button
    Friend WithEvents btnExporterFichierFournisseur As System.Windows.Forms.Button
    Friend WithEvents btnSupprimerTous As System.Windows.Forms.Button
    Friend WithEvents ExportSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GbValidation As System.Windows.Forms.GroupBox
    Friend WithEvents tlValidation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GbActionsLot As System.Windows.Forms.GroupBox
    Friend WithEvents lblVille As System.Windows.Forms.Label
    Friend WithEvents btnImporter As System.Windows.Forms.Button
End Class
