<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageAccueil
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageAccueil))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirementSalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirementTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirementVCOMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilisateursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParametreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenererFichierAgentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestionDeCartesPrépayésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonneurDordreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiListeDesSalaries = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiVirementSalariés = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesFournisseursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirementFournisseursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListeDesTiersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VirementTiersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
        Me.VilleTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.VilleTableAdapter()
        Me.BanquesTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.BanquesTableAdapter()
        Me.SiegeTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.SiegeTableAdapter()
        Me.FournisseurTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.FournisseurTableAdapter()
        Me.TiersTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.TiersTableAdapter()
        Me.VirementSalarieTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.VirementSalarieTableAdapter()
        Me.VirementTiersTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.VirementTiersTableAdapter()
        Me.VirementVCOMTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.VirementVCOMTableAdapter()
        Me.SalarieTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.SalarieTableAdapter()
        Me.NumComptesDonneurTableAdapter = New GenerationVirements.DsGestionVirementsTableAdapters.NumComptesDonneurTableAdapter()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnGuide = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.back11
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.DonneurDordreToolStripMenuItem, Me.tsmiListeDesSalaries, Me.tsmiVirementSalariés, Me.ListeDesFournisseursToolStripMenuItem, Me.VirementFournisseursToolStripMenuItem, Me.ListeDesTiersToolStripMenuItem, Me.VirementTiersToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(972, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModeToolStripMenuItem, Me.UtilisateursToolStripMenuItem, Me.ParametreToolStripMenuItem, Me.GenererFichierAgentToolStripMenuItem, Me.GestionDeCartesPrépayésToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "&Fichier"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VirementSalToolStripMenuItem, Me.VirementTToolStripMenuItem, Me.VirementVCOMToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ModeToolStripMenuItem.Text = "&Module"
        '
        'VirementSalToolStripMenuItem
        '
        Me.VirementSalToolStripMenuItem.Name = "VirementSalToolStripMenuItem"
        Me.VirementSalToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.VirementSalToolStripMenuItem.Tag = "0"
        Me.VirementSalToolStripMenuItem.Text = "Virement Salaire"
        '
        'VirementTToolStripMenuItem
        '
        Me.VirementTToolStripMenuItem.Name = "VirementTToolStripMenuItem"
        Me.VirementTToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.VirementTToolStripMenuItem.Tag = "2"
        Me.VirementTToolStripMenuItem.Text = "Virement Tiers"
        '
        'VirementVCOMToolStripMenuItem
        '
        Me.VirementVCOMToolStripMenuItem.Name = "VirementVCOMToolStripMenuItem"
        Me.VirementVCOMToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.VirementVCOMToolStripMenuItem.Tag = "1"
        Me.VirementVCOMToolStripMenuItem.Text = "Virement VCOM"
        '
        'UtilisateursToolStripMenuItem
        '
        Me.UtilisateursToolStripMenuItem.Name = "UtilisateursToolStripMenuItem"
        Me.UtilisateursToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.UtilisateursToolStripMenuItem.Text = "Mot de &passe"
        '
        'ParametreToolStripMenuItem
        '
        Me.ParametreToolStripMenuItem.Name = "ParametreToolStripMenuItem"
        Me.ParametreToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.ParametreToolStripMenuItem.Text = "Format d'impression"
        '
        'GenererFichierAgentToolStripMenuItem
        '
        Me.GenererFichierAgentToolStripMenuItem.Name = "GenererFichierAgentToolStripMenuItem"
        Me.GenererFichierAgentToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.GenererFichierAgentToolStripMenuItem.Text = "Générer le fichier agent"
        '
        'GestionDeCartesPrépayésToolStripMenuItem
        '
        Me.GestionDeCartesPrépayésToolStripMenuItem.Name = "GestionDeCartesPrépayésToolStripMenuItem"
        Me.GestionDeCartesPrépayésToolStripMenuItem.Size = New System.Drawing.Size(221, 22)
        Me.GestionDeCartesPrépayésToolStripMenuItem.Text = "Gestion des Cartes Prépayés"
        '
        'DonneurDordreToolStripMenuItem
        '
        Me.DonneurDordreToolStripMenuItem.Name = "DonneurDordreToolStripMenuItem"
        Me.DonneurDordreToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.DonneurDordreToolStripMenuItem.Text = "Vue Donneur D'ordre"
        '
        'tsmiListeDesSalaries
        '
        Me.tsmiListeDesSalaries.Name = "tsmiListeDesSalaries"
        Me.tsmiListeDesSalaries.Size = New System.Drawing.Size(151, 20)
        Me.tsmiListeDesSalaries.Text = "Vue Générale des Salariés"
        '
        'tsmiVirementSalariés
        '
        Me.tsmiVirementSalariés.Name = "tsmiVirementSalariés"
        Me.tsmiVirementSalariés.Size = New System.Drawing.Size(118, 20)
        Me.tsmiVirementSalariés.Text = "Gestion des Ordres"
        '
        'ListeDesFournisseursToolStripMenuItem
        '
        Me.ListeDesFournisseursToolStripMenuItem.Name = "ListeDesFournisseursToolStripMenuItem"
        Me.ListeDesFournisseursToolStripMenuItem.Size = New System.Drawing.Size(178, 20)
        Me.ListeDesFournisseursToolStripMenuItem.Text = "Vue Générale des Fournisseurs"
        '
        'VirementFournisseursToolStripMenuItem
        '
        Me.VirementFournisseursToolStripMenuItem.Name = "VirementFournisseursToolStripMenuItem"
        Me.VirementFournisseursToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.VirementFournisseursToolStripMenuItem.Text = "Gestion des Ordres"
        '
        'ListeDesTiersToolStripMenuItem
        '
        Me.ListeDesTiersToolStripMenuItem.Name = "ListeDesTiersToolStripMenuItem"
        Me.ListeDesTiersToolStripMenuItem.Size = New System.Drawing.Size(137, 20)
        Me.ListeDesTiersToolStripMenuItem.Text = "Vue Générale des Tiers"
        '
        'VirementTiersToolStripMenuItem
        '
        Me.VirementTiersToolStripMenuItem.Name = "VirementTiersToolStripMenuItem"
        Me.VirementTiersToolStripMenuItem.Size = New System.Drawing.Size(118, 20)
        Me.VirementTiersToolStripMenuItem.Text = "Gestion des Ordres"
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VilleTableAdapter
        '
        Me.VilleTableAdapter.ClearBeforeFill = True
        '
        'BanquesTableAdapter
        '
        Me.BanquesTableAdapter.ClearBeforeFill = True
        '
        'SiegeTableAdapter
        '
        Me.SiegeTableAdapter.ClearBeforeFill = True
        '
        'FournisseurTableAdapter
        '
        Me.FournisseurTableAdapter.ClearBeforeFill = True
        '
        'TiersTableAdapter
        '
        Me.TiersTableAdapter.ClearBeforeFill = True
        '
        'VirementSalarieTableAdapter
        '
        Me.VirementSalarieTableAdapter.ClearBeforeFill = True
        '
        'VirementTiersTableAdapter
        '
        Me.VirementTiersTableAdapter.ClearBeforeFill = True
        '
        'VirementVCOMTableAdapter
        '
        Me.VirementVCOMTableAdapter.ClearBeforeFill = True
        '
        'SalarieTableAdapter
        '
        Me.SalarieTableAdapter.ClearBeforeFill = True
        '
        'NumComptesDonneurTableAdapter
        '
        Me.NumComptesDonneurTableAdapter.ClearBeforeFill = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.back11
        Me.PictureBox1.Image = My.Resources.Resources.PDF
        Me.PictureBox1.Location = New System.Drawing.Point(797, -3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'btnGuide
        '
        Me.btnGuide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuide.AutoSize = True
        Me.btnGuide.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGuide.Location = New System.Drawing.Point(822, 5)
        Me.btnGuide.Name = "btnGuide"
        Me.btnGuide.Size = New System.Drawing.Size(82, 13)
        Me.btnGuide.TabIndex = 8
        Me.btnGuide.TabStop = True
        Me.btnGuide.Text = "Guide utilisateur"
        '
        'PageAccueil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 673)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnGuide)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "PageAccueil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNONIX - Application de génération de Virements"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilisateursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DonneurDordreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiListeDesSalaries As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVirementSalariés As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents VilleTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.VilleTableAdapter
    Friend WithEvents BanquesTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.BanquesTableAdapter
    Friend WithEvents SiegeTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.SiegeTableAdapter
    Friend WithEvents ListeDesFournisseursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VirementFournisseursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListeDesTiersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VirementTiersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FournisseurTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.FournisseurTableAdapter
    Friend WithEvents TiersTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.TiersTableAdapter
    Friend WithEvents VirementSalarieTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.VirementSalarieTableAdapter
    Friend WithEvents VirementTiersTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.VirementTiersTableAdapter
    Friend WithEvents VirementVCOMTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.VirementVCOMTableAdapter
    Friend WithEvents SalarieTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.SalarieTableAdapter
    Friend WithEvents VirementSalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VirementTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VirementVCOMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumComptesDonneurTableAdapter As GenerationVirements.DsGestionVirementsTableAdapters.NumComptesDonneurTableAdapter
    Friend WithEvents ParametreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnGuide As System.Windows.Forms.LinkLabel
    Friend WithEvents GenererFichierAgentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestionDeCartesPrépayésToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
