<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImporterSalaries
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImporterSalaries))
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
        Me.CmbColumnMatricule = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbColumnCIN = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbColumnNom = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnSuivant = New System.Windows.Forms.Button
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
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
        'GbColonne
        '
        Me.GbColonne.Controls.Add(Me.CmbColumnNumCompte)
        Me.GbColonne.Controls.Add(Me.Label5)
        Me.GbColonne.Controls.Add(Me.CmbColumnMatricule)
        Me.GbColonne.Controls.Add(Me.Label4)
        Me.GbColonne.Controls.Add(Me.CmbColumnCIN)
        Me.GbColonne.Controls.Add(Me.Label3)
        Me.GbColonne.Controls.Add(Me.CmbColumnNom)
        Me.GbColonne.Controls.Add(Me.Label2)
        Me.GbColonne.Location = New System.Drawing.Point(13, 138)
        Me.GbColonne.Name = "GbColonne"
        Me.GbColonne.Size = New System.Drawing.Size(439, 143)
        Me.GbColonne.TabIndex = 4
        Me.GbColonne.TabStop = False
        Me.GbColonne.Text = "Liaison des colonnes : "
        '
        'CmbColumnNumCompte
        '
        Me.CmbColumnNumCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNumCompte.Enabled = False
        Me.CmbColumnNumCompte.FormattingEnabled = True
        Me.CmbColumnNumCompte.Location = New System.Drawing.Point(167, 109)
        Me.CmbColumnNumCompte.Name = "CmbColumnNumCompte"
        Me.CmbColumnNumCompte.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNumCompte.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(55, 112)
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
        Me.CmbColumnMatricule.Location = New System.Drawing.Point(167, 82)
        Me.CmbColumnMatricule.Name = "CmbColumnMatricule"
        Me.CmbColumnMatricule.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnMatricule.TabIndex = 3
        Me.CmbColumnMatricule.Tag = "f"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(102, 85)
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
        Me.CmbColumnCIN.Location = New System.Drawing.Point(167, 55)
        Me.CmbColumnCIN.Name = "CmbColumnCIN"
        Me.CmbColumnCIN.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnCIN.TabIndex = 3
        Me.CmbColumnCIN.Tag = "f"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(127, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CIN : "
        '
        'CmbColumnNom
        '
        Me.CmbColumnNom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColumnNom.Enabled = False
        Me.CmbColumnNom.FormattingEnabled = True
        Me.CmbColumnNom.Location = New System.Drawing.Point(167, 28)
        Me.CmbColumnNom.Name = "CmbColumnNom"
        Me.CmbColumnNom.Size = New System.Drawing.Size(257, 21)
        Me.CmbColumnNom.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(72, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nom et Prénom : "
        '
        'btnSuivant
        '
        Me.btnSuivant.Enabled = False
        Me.btnSuivant.Location = New System.Drawing.Point(315, 287)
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
        'ImporterSalaries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 327)
        Me.Controls.Add(Me.btnSuivant)
        Me.Controls.Add(Me.GbColonne)
        Me.Controls.Add(Me.GbClasseur)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(483, 361)
        Me.MinimumSize = New System.Drawing.Size(483, 361)
        Me.Name = "ImporterSalaries"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer des salariés"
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
    Friend WithEvents CmbColumnNom As System.Windows.Forms.ComboBox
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
End Class
