<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterAgents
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
        Dim DateNaissanceLabel As System.Windows.Forms.Label
        Dim LieuNaissanceLabel As System.Windows.Forms.Label
        Dim NationaliteLabel As System.Windows.Forms.Label
        Dim AdresseLabel As System.Windows.Forms.Label
        Dim TelLabel As System.Windows.Forms.Label
        Dim FonctionLabel As System.Windows.Forms.Label
        Dim Email As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterAgents))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPathFile = New System.Windows.Forms.TextBox()
        Me.btnParcourir = New System.Windows.Forms.Button()
        Me.GbClasseur = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSheets = New System.Windows.Forms.ComboBox()
        Me.OpenExcel = New System.Windows.Forms.OpenFileDialog()
        Me.GbColonne = New System.Windows.Forms.GroupBox()
        Me.CmbColumnMail = New System.Windows.Forms.ComboBox()
        Me.CmbColumnDateNaissance = New System.Windows.Forms.ComboBox()
        Me.CmbColumnLieuNaissance = New System.Windows.Forms.ComboBox()
        Me.CmbColumnNationalite = New System.Windows.Forms.ComboBox()
        Me.CmbColumnAdresse = New System.Windows.Forms.ComboBox()
        Me.CmbColumnTel = New System.Windows.Forms.ComboBox()
        Me.CmbColumnFonction = New System.Windows.Forms.ComboBox()
        Me.CmbColumnMatricule = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmbColumnCodeOp = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CmbColumnMontant = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CmbColumnCIN = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmbColumnPrenom = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmbColumnNom = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSuivant = New System.Windows.Forms.Button()
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
        DateNaissanceLabel = New System.Windows.Forms.Label()
        LieuNaissanceLabel = New System.Windows.Forms.Label()
        NationaliteLabel = New System.Windows.Forms.Label()
        AdresseLabel = New System.Windows.Forms.Label()
        TelLabel = New System.Windows.Forms.Label()
        FonctionLabel = New System.Windows.Forms.Label()
        Email = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GbClasseur.SuspendLayout()
        Me.GbColonne.SuspendLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateNaissanceLabel
        '
        DateNaissanceLabel.AutoSize = True
        DateNaissanceLabel.ForeColor = System.Drawing.Color.Red
        DateNaissanceLabel.Location = New System.Drawing.Point(16, 104)
        DateNaissanceLabel.Name = "DateNaissanceLabel"
        DateNaissanceLabel.Size = New System.Drawing.Size(89, 13)
        DateNaissanceLabel.TabIndex = 77
        DateNaissanceLabel.Text = "Date Naissance :"
        '
        'LieuNaissanceLabel
        '
        LieuNaissanceLabel.AutoSize = True
        LieuNaissanceLabel.ForeColor = System.Drawing.Color.Red
        LieuNaissanceLabel.Location = New System.Drawing.Point(19, 131)
        LieuNaissanceLabel.Name = "LieuNaissanceLabel"
        LieuNaissanceLabel.Size = New System.Drawing.Size(86, 13)
        LieuNaissanceLabel.TabIndex = 80
        LieuNaissanceLabel.Text = "Lieu Naissance :"
        '
        'NationaliteLabel
        '
        NationaliteLabel.AutoSize = True
        NationaliteLabel.ForeColor = System.Drawing.Color.Red
        NationaliteLabel.Location = New System.Drawing.Point(42, 158)
        NationaliteLabel.Name = "NationaliteLabel"
        NationaliteLabel.Size = New System.Drawing.Size(63, 13)
        NationaliteLabel.TabIndex = 82
        NationaliteLabel.Text = "Nationalite :"
        '
        'AdresseLabel
        '
        AdresseLabel.AutoSize = True
        AdresseLabel.Location = New System.Drawing.Point(407, 185)
        AdresseLabel.Name = "AdresseLabel"
        AdresseLabel.Size = New System.Drawing.Size(51, 13)
        AdresseLabel.TabIndex = 84
        AdresseLabel.Text = "Adresse :"
        '
        'TelLabel
        '
        TelLabel.AutoSize = True
        TelLabel.ForeColor = System.Drawing.Color.Red
        TelLabel.Location = New System.Drawing.Point(430, 104)
        TelLabel.Name = "TelLabel"
        TelLabel.Size = New System.Drawing.Size(28, 13)
        TelLabel.TabIndex = 86
        TelLabel.Text = "Tel :"
        '
        'FonctionLabel
        '
        FonctionLabel.AutoSize = True
        FonctionLabel.Location = New System.Drawing.Point(404, 158)
        FonctionLabel.Name = "FonctionLabel"
        FonctionLabel.Size = New System.Drawing.Size(54, 13)
        FonctionLabel.TabIndex = 88
        FonctionLabel.Text = "Fonction :"
        '
        'Email
        '
        Email.AutoSize = True
        Email.Location = New System.Drawing.Point(424, 131)
        Email.Name = "Label5"
        Email.Size = New System.Drawing.Size(35, 13)
        Email.TabIndex = 77
        Email.Text = "Email:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPathFile)
        Me.GroupBox1.Controls.Add(Me.btnParcourir)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 53)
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
        Me.GbClasseur.Location = New System.Drawing.Point(418, 13)
        Me.GbClasseur.Name = "GbClasseur"
        Me.GbClasseur.Size = New System.Drawing.Size(282, 53)
        Me.GbClasseur.TabIndex = 1
        Me.GbClasseur.TabStop = False
        Me.GbClasseur.Text = "Classeur : "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 25)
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
        Me.cmbSheets.Location = New System.Drawing.Point(63, 22)
        Me.cmbSheets.Name = "cmbSheets"
        Me.cmbSheets.Size = New System.Drawing.Size(208, 21)
        Me.cmbSheets.TabIndex = 0
        '
        'OpenExcel
        '
        Me.OpenExcel.Filter = "Fichier Excel 97-2003(*.xls)|*.xls|Fichier CSV (Séparateur: virgule) (*.csv)|*.cs" & _
            "v"
        '
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Email)
        Me.GbColonne.Controls.Add(DateNaissanceLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnMail)
        Me.GbColonne.Controls.Add(Me.CmbColumnDateNaissance)
        Me.GbColonne.Controls.Add(LieuNaissanceLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnLieuNaissance)
        Me.GbColonne.Controls.Add(NationaliteLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnNationalite)
        Me.GbColonne.Controls.Add(AdresseLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnAdresse)
        Me.GbColonne.Controls.Add(TelLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnTel)
        Me.GbColonne.Controls.Add(FonctionLabel)
        Me.GbColonne.Controls.Add(Me.CmbColumnFonction)
        Me.GbColonne.Controls.Add(Me.CmbColumnMatricule)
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
        Me.GbColonne.Location = New System.Drawing.Point(13, 72)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(687, 216)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnMail
        '
        Me.CmbColumnMail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMail.Enabled = False
        Me.CmbColumnMail.FormattingEnabled = True
        Me.CmbColumnMail.Location = New System.Drawing.Point(468, 128)
        Me.CmbColumnMail.Name = "CmbColumnMail"
        Me.CmbColumnMail.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMail.TabIndex = 79
        Me.CmbColumnMail.Tag = "f"
        '
        'CmbColumnDateNaissance
        '
        Me.CmbColumnDateNaissance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnDateNaissance.Enabled = False
        Me.CmbColumnDateNaissance.FormattingEnabled = True
        Me.CmbColumnDateNaissance.Location = New System.Drawing.Point(116, 101)
        Me.CmbColumnDateNaissance.Name = "CmbColumnDateNaissance"
        Me.CmbColumnDateNaissance.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnDateNaissance.TabIndex = 79
        Me.CmbColumnDateNaissance.Tag = ""
        '
        'CmbColumnLieuNaissance
        '
        Me.CmbColumnLieuNaissance.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnLieuNaissance.Enabled = False
        Me.CmbColumnLieuNaissance.FormattingEnabled = True
        Me.CmbColumnLieuNaissance.Location = New System.Drawing.Point(116, 128)
        Me.CmbColumnLieuNaissance.Name = "CmbColumnLieuNaissance"
        Me.CmbColumnLieuNaissance.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnLieuNaissance.TabIndex = 81
        Me.CmbColumnLieuNaissance.Tag = ""
        '
        'CmbColumnNationalite
        '
        Me.CmbColumnNationalite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNationalite.Enabled = False
        Me.CmbColumnNationalite.FormattingEnabled = True
        Me.CmbColumnNationalite.Location = New System.Drawing.Point(116, 155)
        Me.CmbColumnNationalite.Name = "CmbColumnNationalite"
        Me.CmbColumnNationalite.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnNationalite.TabIndex = 83
        Me.CmbColumnNationalite.Tag = ""
        '
        'CmbColumnAdresse
        '
        Me.CmbColumnAdresse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnAdresse.Enabled = False
        Me.CmbColumnAdresse.FormattingEnabled = True
        Me.CmbColumnAdresse.Location = New System.Drawing.Point(468, 182)
        Me.CmbColumnAdresse.Name = "CmbColumnAdresse"
        Me.CmbColumnAdresse.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnAdresse.TabIndex = 85
        Me.CmbColumnAdresse.Tag = "f"
        '
        'CmbColumnTel
        '
        Me.CmbColumnTel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnTel.Enabled = False
        Me.CmbColumnTel.FormattingEnabled = True
        Me.CmbColumnTel.Location = New System.Drawing.Point(468, 101)
        Me.CmbColumnTel.Name = "CmbColumnTel"
        Me.CmbColumnTel.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnTel.TabIndex = 87
        Me.CmbColumnTel.Tag = ""
        '
        'CmbColumnFonction
        '
        Me.CmbColumnFonction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnFonction.Enabled = False
        Me.CmbColumnFonction.FormattingEnabled = True
        Me.CmbColumnFonction.Location = New System.Drawing.Point(468, 155)
        Me.CmbColumnFonction.Name = "CmbColumnFonction"
        Me.CmbColumnFonction.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnFonction.TabIndex = 89
        Me.CmbColumnFonction.Tag = "f"
        '
        'CmbColumnMatricule
        '
        Me.CmbColumnMatricule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMatricule.Enabled = False
        Me.CmbColumnMatricule.FormattingEnabled = True
        Me.CmbColumnMatricule.Location = New System.Drawing.Point(116, 19)
        Me.CmbColumnMatricule.Name = "CmbColumnMatricule"
        Me.CmbColumnMatricule.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMatricule.TabIndex = 71
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(49, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Matricule :"
        '
        'CmbColumnCodeOp
        '
        Me.CmbColumnCodeOp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCodeOp.Enabled = False
        Me.CmbColumnCodeOp.FormattingEnabled = True
        Me.CmbColumnCodeOp.Location = New System.Drawing.Point(116, 74)
        Me.CmbColumnCodeOp.Name = "CmbColumnCodeOp"
        Me.CmbColumnCodeOp.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnCodeOp.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(20, 77)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Code opération :"
        '
        'CmbColumnMontant
        '
        Me.CmbColumnMontant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnMontant.Enabled = False
        Me.CmbColumnMontant.FormattingEnabled = True
        Me.CmbColumnMontant.Location = New System.Drawing.Point(468, 74)
        Me.CmbColumnMontant.Name = "CmbColumnMontant"
        Me.CmbColumnMontant.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnMontant.TabIndex = 74
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(406, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Montant :"
        '
        'CmbColumnCIN
        '
        Me.CmbColumnCIN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnCIN.Enabled = False
        Me.CmbColumnCIN.FormattingEnabled = True
        Me.CmbColumnCIN.Location = New System.Drawing.Point(468, 19)
        Me.CmbColumnCIN.Name = "CmbColumnCIN"
        Me.CmbColumnCIN.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnCIN.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(427, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "CIN :"
        '
        'CmbColumnPrenom
        '
        Me.CmbColumnPrenom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnPrenom.Enabled = False
        Me.CmbColumnPrenom.FormattingEnabled = True
        Me.CmbColumnPrenom.Location = New System.Drawing.Point(468, 47)
        Me.CmbColumnPrenom.Name = "CmbColumnPrenom"
        Me.CmbColumnPrenom.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnPrenom.TabIndex = 72
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(409, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Prénom :"
        '
        'CmbColumnNom
        '
        Me.CmbColumnNom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNom.Enabled = False
        Me.CmbColumnNom.FormattingEnabled = True
        Me.CmbColumnNom.Location = New System.Drawing.Point(116, 47)
        Me.CmbColumnNom.Name = "CmbColumnNom"
        Me.CmbColumnNom.Size = New System.Drawing.Size(208, 21)
        Me.CmbColumnNom.TabIndex = 73
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(70, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Nom :"
        '
        'btnSuivant
        '
        Me.btnSuivant.Enabled = False
        Me.btnSuivant.Location = New System.Drawing.Point(567, 294)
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
        'ImporterAgents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 325)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ImporterAgents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer des Agents"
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
    Friend WithEvents GbColonne As System.Windows.Forms.GroupBox
    Friend WithEvents btnSuivant As System.Windows.Forms.Button
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents CmbColumnMail As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnDateNaissance As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnLieuNaissance As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnNationalite As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnAdresse As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnTel As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnFonction As System.Windows.Forms.ComboBox
    Friend WithEvents CmbColumnMatricule As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnCodeOp As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnMontant As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnCIN As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnPrenom As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbColumnNom As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
