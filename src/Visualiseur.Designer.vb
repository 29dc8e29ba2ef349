<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Visualiseur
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
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.DataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnImporter = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnAnalyser = New System.Windows.Forms.Button()
        Me.lblNbErreurs = New System.Windows.Forms.Label()
        Me.lblNbAvertissement = New System.Windows.Forms.Label()
        Me.DsGestionVirements = New GenerationVirements.DsGestionVirements()
        Me.PanelProgress = New System.Windows.Forms.Panel()
        Me.ProgressBarChargement = New System.Windows.Forms.ProgressBar()
        Me.lblProgresse = New System.Windows.Forms.Label()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvData
        '
        Me.dgvData.AllowUserToAddRows = False
        Me.dgvData.AllowUserToResizeRows = False
        Me.dgvData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvData.AutoGenerateColumns = False
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.DataSource = Me.DataBindingSource
        Me.dgvData.Location = New System.Drawing.Point(0, 41)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.Size = New System.Drawing.Size(712, 341)
        Me.dgvData.TabIndex = 0
        '
        'btnImporter
        '
        Me.btnImporter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnImporter.Enabled = False
        Me.btnImporter.Location = New System.Drawing.Point(491, 12)
        Me.btnImporter.Name = "btnImporter"
        Me.btnImporter.Size = New System.Drawing.Size(111, 23)
        Me.btnImporter.TabIndex = 1
        Me.btnImporter.Text = "Importer"
        Me.btnImporter.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button2.Location = New System.Drawing.Point(624, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Annuler"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btnAnalyser
        '
        Me.btnAnalyser.Location = New System.Drawing.Point(12, 9)
        Me.btnAnalyser.Name = "btnAnalyser"
        Me.btnAnalyser.Size = New System.Drawing.Size(140, 23)
        Me.btnAnalyser.TabIndex = 2
        Me.btnAnalyser.Text = "Analyser les données"
        Me.btnAnalyser.UseVisualStyleBackColor = True
        '
        'lblNbErreurs
        '
        Me.lblNbErreurs.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblNbErreurs.AutoSize = True
        Me.lblNbErreurs.Location = New System.Drawing.Point(158, 14)
        Me.lblNbErreurs.Name = "lblNbErreurs"
        Me.lblNbErreurs.Size = New System.Drawing.Size(49, 13)
        Me.lblNbErreurs.TabIndex = 3
        Me.lblNbErreurs.Text = "Erreurs : "
        Me.lblNbErreurs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNbAvertissement
        '
        Me.lblNbAvertissement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblNbAvertissement.AutoSize = True
        Me.lblNbAvertissement.Location = New System.Drawing.Point(317, 14)
        Me.lblNbAvertissement.Name = "lblNbAvertissement"
        Me.lblNbAvertissement.Size = New System.Drawing.Size(87, 13)
        Me.lblNbAvertissement.TabIndex = 3
        Me.lblNbAvertissement.Text = "Avertissements : "
        Me.lblNbAvertissement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DsGestionVirements
        '
        Me.DsGestionVirements.DataSetName = "DsGestionVirements"
        Me.DsGestionVirements.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PanelProgress
        '
        Me.PanelProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PanelProgress.Controls.Add(Me.ProgressBarChargement)
        Me.PanelProgress.Controls.Add(Me.lblProgresse)
        Me.PanelProgress.Location = New System.Drawing.Point(123, 167)
        Me.PanelProgress.Name = "PanelProgress"
        Me.PanelProgress.Size = New System.Drawing.Size(466, 48)
        Me.PanelProgress.TabIndex = 12
        '
        'ProgressBarChargement
        '
        Me.ProgressBarChargement.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBarChargement.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBarChargement.Name = "ProgressBarChargement"
        Me.ProgressBarChargement.Size = New System.Drawing.Size(466, 20)
        Me.ProgressBarChargement.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarChargement.TabIndex = 7
        '
        'lblProgresse
        '
        Me.lblProgresse.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProgresse.AutoSize = True
        Me.lblProgresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgresse.Location = New System.Drawing.Point(221, 23)
        Me.lblProgresse.Name = "lblProgresse"
        Me.lblProgresse.Size = New System.Drawing.Size(0, 20)
        Me.lblProgresse.TabIndex = 8
        Me.lblProgresse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Visualiseur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 382)
        Me.Controls.Add(Me.PanelProgress)
        Me.Controls.Add(Me.lblNbAvertissement)
        Me.Controls.Add(Me.lblNbErreurs)
        Me.Controls.Add(Me.btnAnalyser)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.btnImporter)
        Me.Controls.Add(Me.dgvData)
        Me.Name = "Visualiseur"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualiseur"
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGestionVirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProgress.ResumeLayout(False)
        Me.PanelProgress.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvData As System.Windows.Forms.DataGridView
    Friend WithEvents DataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnImporter As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnAnalyser As System.Windows.Forms.Button
    Friend WithEvents lblNbErreurs As System.Windows.Forms.Label
    Friend WithEvents lblNbAvertissement As System.Windows.Forms.Label
    Friend WithEvents DsGestionVirements As GenerationVirements.DsGestionVirements
    Friend WithEvents PanelProgress As System.Windows.Forms.Panel
    Friend WithEvents ProgressBarChargement As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgresse As System.Windows.Forms.Label
End Class
