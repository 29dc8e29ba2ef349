<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterFournisseur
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterFournisseur))
        Dim BanqueLabel As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label18 As System.Windows.Forms.Label
        Dim CINMandataire1Label As System.Windows.Forms.Label
        Dim EmailMandataire1Label As System.Windows.Forms.Label
        Dim NomMandataire1Label As System.Windows.Forms.Label
        Dim FaxMandataire1Label As System.Windows.Forms.Label
        Dim TelMandataire1Label As System.Windows.Forms.Label
        Dim FonctionMandataire1Label As System.Windows.Forms.Label
        Dim NomFournisseurLabel As System.Windows.Forms.Label
        Dim IDNationalLabel As System.Windows.Forms.Label
        Dim TelephoneLabel As System.Windows.Forms.Label
        Dim FaxLabel As System.Windows.Forms.Label
        Dim AdresseLigne1Label As System.Windows.Forms.Label
        Dim AdresseLigne2Label As System.Windows.Forms.Label
        Dim SiegeSocialLabel As System.Windows.Forms.Label
        Dim CapitalSocialLabel As System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPathFile = New System.Windows.Forms.TextBox()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.GbClasseur = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSheets = New System.Windows.Forms.ComboBox()
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog()
        Me.GbColonne = New System.Windows.Forms.GroupBox()
        Me.GbMandataire2 = New System.Windows.Forms.GroupBox()
        Me.CmbColumnM2CIN = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM2Nom = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM2Email = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM2Fonction = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM2Fax = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM2Tel = New System.Windows.Forms.ComboBox()
        Me.CmbColumnSiegeSocial = New System.Windows.Forms.ComboBox()
        Me.CmbColumnCapitalSocial = New System.Windows.Forms.ComboBox()
        Me.CmbColumnBanque = New System.Windows.Forms.ComboBox()
        Me.CmbColumnNumCompte = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmbColumnAdresseLigne2 = New System.Windows.Forms.ComboBox()
        Me.CmbColumnAdresseLigne1 = New System.Windows.Forms.ComboBox()
        Me.CmbColumnFax = New System.Windows.Forms.ComboBox()
        Me.CmbColumnTelephone = New System.Windows.Forms.ComboBox()
        Me.CmbColumnIdNational = New System.Windows.Forms.ComboBox()
        Me.CmbColumnNomFournisseur = New System.Windows.Forms.ComboBox()
        Me.GbMandataire1 = New System.Windows.Forms.GroupBox()
        Me.CmbColumnM1CIN = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM1Email = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM1Fax = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM1Tel = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM1Fonction = New System.Windows.Forms.ComboBox()
        Me.CmbColumnM1Nom = New System.Windows.Forms.ComboBox()
        Me.btnSuivant = New System.Windows.Forms.Button()
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
        BanqueLabel = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        Label14 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label16 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        Label18 = New System.Windows.Forms.Label()
        CINMandataire1Label = New System.Windows.Forms.Label()
        EmailMandataire1Label = New System.Windows.Forms.Label()
        NomMandataire1Label = New System.Windows.Forms.Label()
        FaxMandataire1Label = New System.Windows.Forms.Label()
        TelMandataire1Label = New System.Windows.Forms.Label()
        FonctionMandataire1Label = New System.Windows.Forms.Label()
        NomFournisseurLabel = New System.Windows.Forms.Label()
        IDNationalLabel = New System.Windows.Forms.Label()
        TelephoneLabel = New System.Windows.Forms.Label()
        FaxLabel = New System.Windows.Forms.Label()
        AdresseLigne1Label = New System.Windows.Forms.Label()
        AdresseLigne2Label = New System.Windows.Forms.Label()
        SiegeSocialLabel = New System.Windows.Forms.Label()
        CapitalSocialLabel = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GbClasseur.SuspendLayout()
        Me.GbColonne.SuspendLayout()
        Me.GbMandataire2.SuspendLayout()
        Me.GbMandataire1.SuspendLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BanqueLabel
        '
        BanqueLabel.AutoSize = True
        BanqueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        BanqueLabel.ForeColor = System.Drawing.Color.Red
        BanqueLabel.Location = New System.Drawing.Point(7, 282)
        BanqueLabel.Name = "BanqueLabel"
        BanqueLabel.Size = New System.Drawing.Size(107, 13)
        BanqueLabel.TabIndex = 12
        BanqueLabel.Text = "Banque domiciliation:"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.Black
        Label13.Location = New System.Drawing.Point(17, 152)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(31, 13)
        Label13.TabIndex = 36
        Label13.Text = "CIN :"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label14.ForeColor = System.Drawing.Color.Black
        Label14.Location = New System.Drawing.Point(17, 126)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(38, 13)
        Label14.TabIndex = 34
        Label14.Text = "Email :"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.Black
        Label15.Location = New System.Drawing.Point(17, 22)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(32, 13)
        Label15.TabIndex = 26
        Label15.Text = "Nom:"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label16.ForeColor = System.Drawing.Color.Black
        Label16.Location = New System.Drawing.Point(17, 100)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(27, 13)
        Label16.TabIndex = 32
        Label16.Text = "Fax:"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label17.ForeColor = System.Drawing.Color.Black
        Label17.Location = New System.Drawing.Point(17, 74)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(25, 13)
        Label17.TabIndex = 30
        Label17.Text = "Tél:"
        '
        'Label18
        '
        Label18.AutoSize = True
        Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label18.ForeColor = System.Drawing.Color.Black
        Label18.Location = New System.Drawing.Point(17, 48)
        Label18.Name = "Label18"
        Label18.Size = New System.Drawing.Size(54, 13)
        Label18.TabIndex = 28
        Label18.Text = "Fonction :"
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
        'NomFournisseurLabel
        '
        NomFournisseurLabel.AutoSize = True
        NomFournisseurLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NomFournisseurLabel.ForeColor = System.Drawing.Color.Red
        NomFournisseurLabel.Location = New System.Drawing.Point(79, 41)
        NomFournisseurLabel.Name = "NomFournisseurLabel"
        NomFournisseurLabel.Size = New System.Drawing.Size(35, 13)
        NomFournisseurLabel.TabIndex = 60
        NomFournisseurLabel.Text = "Nom :"
        '
        'IDNationalLabel
        '
        IDNationalLabel.AutoSize = True
        IDNationalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        IDNationalLabel.ForeColor = System.Drawing.Color.Red
        IDNationalLabel.Location = New System.Drawing.Point(51, 76)
        IDNationalLabel.Name = "IDNationalLabel"
        IDNationalLabel.Size = New System.Drawing.Size(63, 13)
        IDNationalLabel.TabIndex = 63
        IDNationalLabel.Text = "ID National:"
        '
        'TelephoneLabel
        '
        TelephoneLabel.AutoSize = True
        TelephoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TelephoneLabel.ForeColor = System.Drawing.Color.Red
        TelephoneLabel.Location = New System.Drawing.Point(53, 111)
        TelephoneLabel.Name = "TelephoneLabel"
        TelephoneLabel.Size = New System.Drawing.Size(61, 13)
        TelephoneLabel.TabIndex = 64
        TelephoneLabel.Text = "Téléphone:"
        '
        'FaxLabel
        '
        FaxLabel.AutoSize = True
        FaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        FaxLabel.ForeColor = System.Drawing.Color.Red
        FaxLabel.Location = New System.Drawing.Point(87, 143)
        FaxLabel.Name = "FaxLabel"
        FaxLabel.Size = New System.Drawing.Size(27, 13)
        FaxLabel.TabIndex = 65
        FaxLabel.Text = "Fax:"
        '
        'AdresseLigne1Label
        '
        AdresseLigne1Label.AutoSize = True
        AdresseLigne1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AdresseLigne1Label.ForeColor = System.Drawing.Color.Red
        AdresseLigne1Label.Location = New System.Drawing.Point(31, 179)
        AdresseLigne1Label.Name = "AdresseLigne1Label"
        AdresseLigne1Label.Size = New System.Drawing.Size(83, 13)
        AdresseLigne1Label.TabIndex = 67
        AdresseLigne1Label.Text = "Adresse Ligne1:"
        '
        'AdresseLigne2Label
        '
        AdresseLigne2Label.AutoSize = True
        AdresseLigne2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        AdresseLigne2Label.ForeColor = System.Drawing.Color.Red
        AdresseLigne2Label.Location = New System.Drawing.Point(31, 212)
        AdresseLigne2Label.Name = "AdresseLigne2Label"
        AdresseLigne2Label.Size = New System.Drawing.Size(83, 13)
        AdresseLigne2Label.TabIndex = 68
        AdresseLigne2Label.Text = "Adresse Ligne2:"
        '
        'SiegeSocialLabel
        '
        SiegeSocialLabel.AutoSize = True
        SiegeSocialLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SiegeSocialLabel.ForeColor = System.Drawing.Color.Black
        SiegeSocialLabel.Location = New System.Drawing.Point(45, 355)
        SiegeSocialLabel.Name = "SiegeSocialLabel"
        SiegeSocialLabel.Size = New System.Drawing.Size(69, 13)
        SiegeSocialLabel.TabIndex = 69
        SiegeSocialLabel.Text = "Siège Social:"
        '
        'CapitalSocialLabel
        '
        CapitalSocialLabel.AutoSize = True
        CapitalSocialLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CapitalSocialLabel.ForeColor = System.Drawing.Color.Black
        CapitalSocialLabel.Location = New System.Drawing.Point(40, 320)
        CapitalSocialLabel.Name = "CapitalSocialLabel"
        CapitalSocialLabel.Size = New System.Drawing.Size(74, 13)
        CapitalSocialLabel.TabIndex = 66
        CapitalSocialLabel.Text = "Capital Social:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPathFile)
        Me.GroupBox1.Controls.Add(Me.btnParcourir)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fichier :"
        '
        'txtPathFile
        '
        Me.txtPathFile.Location = New System.Drawing.Point(6, 22)
        Me.txtPathFile.Name = "txtPathFile"
        Me.txtPathFile.ReadOnly = True
        Me.txtPathFile.Size = New System.Drawing.Size(280, 20)
        Me.txtPathFile.TabIndex = 1
        '
        'btnParcourir
        '
        Me.btnParcourir.Location = New System.Drawing.Point(292, 20)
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
        Me.GbClasseur.Location = New System.Drawing.Point(400, 13)
        Me.GbClasseur.Name = "GbClasseur"
        Me.GbClasseur.Size = New System.Drawing.Size(372, 53)
        Me.GbClasseur.TabIndex = 1
        Me.GbClasseur.TabStop = False
        Me.GbClasseur.Text = "Classeur : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 22)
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
        Me.cmbSheets.Location = New System.Drawing.Point(89, 19)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(267, 21)
        Me.cmbSheets.TabIndex = 0
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.csv"
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.GbMandataire2)
        Me.GbColonne.Controls.Add(NomFournisseurLabel)
        Me.GbColonne.Controls.Add(IDNationalLabel)
        Me.GbColonne.Controls.Add(SiegeSocialLabel)
        Me.GbColonne.Controls.Add(AdresseLigne2Label)
        Me.GbColonne.Controls.Add(AdresseLigne1Label)
        Me.GbColonne.Controls.Add(TelephoneLabel)
        Me.GbColonne.Controls.Add(CapitalSocialLabel)
        Me.GbColonne.Controls.Add(FaxLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnSiegeSocial)
        Me.GbColonne.Controls.Add(Me.CmbColumnCapitalSocial)
        Me.GbColonne.Controls.Add(Me.CmbColumnBanque)
        Me.GbColonne.Controls.Add(Me.CmbColumnNumCompte)
        Me.GbColonne.Controls.Add(Me.Label5)
        Me.GbColonne.Controls.Add(BanqueLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnAdresseLigne2)
        Me.GbColonne.Controls.Add(Me.CmbColumnAdresseLigne1)
        Me.GbColonne.Controls.Add(Me.CmbColumnFax)
        Me.GbColonne.Controls.Add(Me.CmbColumnTelephone)
        Me.GbColonne.Controls.Add(Me.CmbColumnIdNational)
        Me.GbColonne.Controls.Add(Me.CmbColumnNomFournisseur)
        Me.GbColonne.Controls.Add(Me.GbMandataire1)
        Me.GbColonne.Location = New System.Drawing.Point(13, 72)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(759, 397)
        Me.GbColonne.TabIndex = 2
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'GbMandataire2
        '
        Me.GbMandataire2.Controls.Add(Label13)
        Me.GbMandataire2.Controls.Add(Label14)
        Me.GbMandataire2.Controls.Add(Label15)
        Me.GbMandataire2.Controls.Add(Label16)
        Me.GbMandataire2.Controls.Add(Label17)
        Me.GbMandataire2.Controls.Add(Label18)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2CIN)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2Nom)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2Email)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2Fonction)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2Fax)
        Me.GbMandataire2.Controls.Add(Me.CmbColumnM2Tel)
        Me.GbMandataire2.ForeColor = System.Drawing.Color.Blue
        Me.GbMandataire2.Location = New System.Drawing.Point(387, 208)
        Me.GbMandataire2.Name = "GbMandataire2"
        Me.GbMandataire2.Size = New System.Drawing.Size(356, 181)
        Me.GbMandataire2.TabIndex = 11
        Me.GbMandataire2.TabStop = False
        Me.GbMandataire2.Text = "Mandataire 2 : "
        '
        'CmbColumnM2CIN
        '
        Me.CmbColumnM2CIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2CIN.Enabled = False
        Me.CmbColumnM2CIN.FormattingEnabled = True
        Me.CmbColumnM2CIN.Location = New System.Drawing.Point(89, 149)
        Me.CmbColumnM2CIN.Name = "CmbColumnM2CIN"
        Me.CmbColumnM2CIN.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2CIN.TabIndex = 5
        Me.CmbColumnM2CIN.Tag = "f"
        '
        'CmbColumnM2Nom
        '
        Me.CmbColumnM2Nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2Nom.Enabled = False
        Me.CmbColumnM2Nom.FormattingEnabled = True
        Me.CmbColumnM2Nom.Location = New System.Drawing.Point(89, 19)
        Me.CmbColumnM2Nom.Name = "CmbColumnM2Nom"
        Me.CmbColumnM2Nom.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2Nom.TabIndex = 0
        Me.CmbColumnM2Nom.Tag = "f"
        '
        'CmbColumnM2Email
        '
        Me.CmbColumnM2Email.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2Email.Enabled = False
        Me.CmbColumnM2Email.FormattingEnabled = True
        Me.CmbColumnM2Email.Location = New System.Drawing.Point(89, 123)
        Me.CmbColumnM2Email.Name = "CmbColumnM2Email"
        Me.CmbColumnM2Email.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2Email.TabIndex = 4
        Me.CmbColumnM2Email.Tag = "f"
        '
        'CmbColumnM2Fonction
        '
        Me.CmbColumnM2Fonction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2Fonction.Enabled = False
        Me.CmbColumnM2Fonction.FormattingEnabled = True
        Me.CmbColumnM2Fonction.Location = New System.Drawing.Point(89, 45)
        Me.CmbColumnM2Fonction.Name = "CmbColumnM2Fonction"
        Me.CmbColumnM2Fonction.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2Fonction.TabIndex = 1
        Me.CmbColumnM2Fonction.Tag = "f"
        '
        'CmbColumnM2Fax
        '
        Me.CmbColumnM2Fax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2Fax.Enabled = False
        Me.CmbColumnM2Fax.FormattingEnabled = True
        Me.CmbColumnM2Fax.Location = New System.Drawing.Point(89, 97)
        Me.CmbColumnM2Fax.Name = "CmbColumnM2Fax"
        Me.CmbColumnM2Fax.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2Fax.TabIndex = 3
        Me.CmbColumnM2Fax.Tag = "f"
        '
        'CmbColumnM2Tel
        '
        Me.CmbColumnM2Tel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM2Tel.Enabled = False
        Me.CmbColumnM2Tel.FormattingEnabled = True
        Me.CmbColumnM2Tel.Location = New System.Drawing.Point(89, 71)
        Me.CmbColumnM2Tel.Name = "CmbColumnM2Tel"
        Me.CmbColumnM2Tel.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM2Tel.TabIndex = 2
        Me.CmbColumnM2Tel.Tag = "f"
        '
        'CmbColumnSiegeSocial
        '
        Me.CmbColumnSiegeSocial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnSiegeSocial.Enabled = False
        Me.CmbColumnSiegeSocial.FormattingEnabled = True
        Me.CmbColumnSiegeSocial.Location = New System.Drawing.Point(118, 352)
        Me.CmbColumnSiegeSocial.Name = "CmbColumnSiegeSocial"
        Me.CmbColumnSiegeSocial.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnSiegeSocial.TabIndex = 9
        Me.CmbColumnSiegeSocial.Tag = "f"
        '
        'CmbColumnCapitalSocial
        '
        Me.CmbColumnCapitalSocial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCapitalSocial.Enabled = False
        Me.CmbColumnCapitalSocial.FormattingEnabled = True
        Me.CmbColumnCapitalSocial.Location = New System.Drawing.Point(118, 317)
        Me.CmbColumnCapitalSocial.Name = "CmbColumnCapitalSocial"
        Me.CmbColumnCapitalSocial.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnCapitalSocial.TabIndex = 8
        Me.CmbColumnCapitalSocial.Tag = "f"
        '
        'CmbColumnBanque
        '
        Me.CmbColumnBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnBanque.Enabled = False
        Me.CmbColumnBanque.FormattingEnabled = True
        Me.CmbColumnBanque.Location = New System.Drawing.Point(118, 279)
        Me.CmbColumnBanque.Name = "CmbColumnBanque"
        Me.CmbColumnBanque.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnBanque.TabIndex = 7
        '
        'CmbColumnNumCompte
        '
        Me.CmbColumnNumCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumCompte.Enabled = False
        Me.CmbColumnNumCompte.FormattingEnabled = True
        Me.CmbColumnNumCompte.Location = New System.Drawing.Point(118, 244)
        Me.CmbColumnNumCompte.Name = "CmbColumnNumCompte"
        Me.CmbColumnNumCompte.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnNumCompte.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(8, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Numéro de compte : "
        '
        'CmbColumnAdresseLigne2
        '
        Me.CmbColumnAdresseLigne2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnAdresseLigne2.Enabled = False
        Me.CmbColumnAdresseLigne2.FormattingEnabled = True
        Me.CmbColumnAdresseLigne2.Location = New System.Drawing.Point(118, 209)
        Me.CmbColumnAdresseLigne2.Name = "CmbColumnAdresseLigne2"
        Me.CmbColumnAdresseLigne2.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnAdresseLigne2.TabIndex = 5
        '
        'CmbColumnAdresseLigne1
        '
        Me.CmbColumnAdresseLigne1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnAdresseLigne1.Enabled = False
        Me.CmbColumnAdresseLigne1.FormattingEnabled = True
        Me.CmbColumnAdresseLigne1.Location = New System.Drawing.Point(118, 175)
        Me.CmbColumnAdresseLigne1.Name = "CmbColumnAdresseLigne1"
        Me.CmbColumnAdresseLigne1.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnAdresseLigne1.TabIndex = 4
        '
        'CmbColumnFax
        '
        Me.CmbColumnFax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnFax.Enabled = False
        Me.CmbColumnFax.FormattingEnabled = True
        Me.CmbColumnFax.Location = New System.Drawing.Point(118, 140)
        Me.CmbColumnFax.Name = "CmbColumnFax"
        Me.CmbColumnFax.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnFax.TabIndex = 3
        '
        'CmbColumnTelephone
        '
        Me.CmbColumnTelephone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnTelephone.Enabled = False
        Me.CmbColumnTelephone.FormattingEnabled = True
        Me.CmbColumnTelephone.Location = New System.Drawing.Point(118, 108)
        Me.CmbColumnTelephone.Name = "CmbColumnTelephone"
        Me.CmbColumnTelephone.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnTelephone.TabIndex = 2
        '
        'CmbColumnIdNational
        '
        Me.CmbColumnIdNational.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnIdNational.Enabled = False
        Me.CmbColumnIdNational.FormattingEnabled = True
        Me.CmbColumnIdNational.Location = New System.Drawing.Point(118, 73)
        Me.CmbColumnIdNational.Name = "CmbColumnIdNational"
        Me.CmbColumnIdNational.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnIdNational.TabIndex = 1
        '
        'CmbColumnNomFournisseur
        '
        Me.CmbColumnNomFournisseur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNomFournisseur.Enabled = False
        Me.CmbColumnNomFournisseur.FormattingEnabled = True
        Me.CmbColumnNomFournisseur.Location = New System.Drawing.Point(118, 38)
        Me.CmbColumnNomFournisseur.Name = "CmbColumnNomFournisseur"
        Me.CmbColumnNomFournisseur.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnNomFournisseur.TabIndex = 0
        '
        'GbMandataire1
        '
        Me.GbMandataire1.Controls.Add(CINMandataire1Label)
        Me.GbMandataire1.Controls.Add(EmailMandataire1Label)
        Me.GbMandataire1.Controls.Add(NomMandataire1Label)
        Me.GbMandataire1.Controls.Add(FaxMandataire1Label)
        Me.GbMandataire1.Controls.Add(TelMandataire1Label)
        Me.GbMandataire1.Controls.Add(FonctionMandataire1Label)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1CIN)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1Email)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1Fax)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1Tel)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1Fonction)
        Me.GbMandataire1.Controls.Add(Me.CmbColumnM1Nom)
        Me.GbMandataire1.ForeColor = System.Drawing.Color.Blue
        Me.GbMandataire1.Location = New System.Drawing.Point(387, 19)
        Me.GbMandataire1.Name = "GbMandataire1"
        Me.GbMandataire1.Size = New System.Drawing.Size(356, 181)
        Me.GbMandataire1.TabIndex = 10
        Me.GbMandataire1.TabStop = False
        Me.GbMandataire1.Text = "Mandataire 1 : "
        '
        'CmbColumnM1CIN
        '
        Me.CmbColumnM1CIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1CIN.Enabled = False
        Me.CmbColumnM1CIN.FormattingEnabled = True
        Me.CmbColumnM1CIN.Location = New System.Drawing.Point(89, 149)
        Me.CmbColumnM1CIN.Name = "CmbColumnM1CIN"
        Me.CmbColumnM1CIN.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1CIN.TabIndex = 5
        Me.CmbColumnM1CIN.Tag = "f"
        '
        'CmbColumnM1Email
        '
        Me.CmbColumnM1Email.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1Email.Enabled = False
        Me.CmbColumnM1Email.FormattingEnabled = True
        Me.CmbColumnM1Email.Location = New System.Drawing.Point(89, 123)
        Me.CmbColumnM1Email.Name = "CmbColumnM1Email"
        Me.CmbColumnM1Email.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1Email.TabIndex = 4
        '
        'CmbColumnM1Fax
        '
        Me.CmbColumnM1Fax.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1Fax.Enabled = False
        Me.CmbColumnM1Fax.FormattingEnabled = True
        Me.CmbColumnM1Fax.Location = New System.Drawing.Point(89, 97)
        Me.CmbColumnM1Fax.Name = "CmbColumnM1Fax"
        Me.CmbColumnM1Fax.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1Fax.TabIndex = 3
        Me.CmbColumnM1Fax.Tag = "f"
        '
        'CmbColumnM1Tel
        '
        Me.CmbColumnM1Tel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1Tel.Enabled = False
        Me.CmbColumnM1Tel.FormattingEnabled = True
        Me.CmbColumnM1Tel.Location = New System.Drawing.Point(89, 71)
        Me.CmbColumnM1Tel.Name = "CmbColumnM1Tel"
        Me.CmbColumnM1Tel.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1Tel.TabIndex = 2
        '
        'CmbColumnM1Fonction
        '
        Me.CmbColumnM1Fonction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1Fonction.Enabled = False
        Me.CmbColumnM1Fonction.FormattingEnabled = True
        Me.CmbColumnM1Fonction.Location = New System.Drawing.Point(89, 45)
        Me.CmbColumnM1Fonction.Name = "CmbColumnM1Fonction"
        Me.CmbColumnM1Fonction.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1Fonction.TabIndex = 1
        '
        'CmbColumnM1Nom
        '
        Me.CmbColumnM1Nom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnM1Nom.Enabled = False
        Me.CmbColumnM1Nom.FormattingEnabled = True
        Me.CmbColumnM1Nom.Location = New System.Drawing.Point(89, 19)
        Me.CmbColumnM1Nom.Name = "CmbColumnM1Nom"
        Me.CmbColumnM1Nom.Size = New System.Drawing.Size(238, 21)
        Me.CmbColumnM1Nom.TabIndex = 0
        '
        'btnSuivant
        '
        Me.btnSuivant.Enabled = False
        Me.btnSuivant.Location = New System.Drawing.Point(654, 475)
        Me.btnSuivant.Name = "btnSuivant"
        Me.btnSuivant.Size = New System.Drawing.Size(122, 23)
        Me.btnSuivant.TabIndex = 3
        Me.btnSuivant.Text = "Suivant"
        Me.btnSuivant.UseVisualStyleBackColor = True
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ImporterFournisseur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(788, 506)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImporterFournisseur"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer des Fournisseurs"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GbClasseur.ResumeLayout(False)
        Me.GbClasseur.PerformLayout()
        Me.GbColonne.ResumeLayout(False)
        Me.GbColonne.PerformLayout()
        Me.GbMandataire2.ResumeLayout(False)
        Me.GbMandataire2.PerformLayout()
        Me.GbMandataire1.ResumeLayout(False)
        Me.GbMandataire1.PerformLayout()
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
    Friend WithEvents CmbColumnNomFournisseur As System.Windows.Forms.ComboBox
    Friend WithEvents GbColonne As System.Windows.Forms.GroupBox
    Friend WithEvents CmbColumnNumCompte As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnIdNational As System.Windows.Forms.ComboBox
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents GbMandataire2 As System.Windows.Forms.GroupBox
    Friend WithEvents GbMandataire1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnSiegeSocial As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnCapitalSocial As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnBanque As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnAdresseLigne2 As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnAdresseLigne1 As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnFax As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnTelephone As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2CIN As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2Nom As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2Email As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2Fonction As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2Fax As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM2Tel As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1CIN As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1Email As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1Fax As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1Tel As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1Fonction As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnM1Nom As System.Windows.Forms.ComboBox

End Class
