''' <summary>
''' Main MDI window of the transfer program: it loads the shared dataset DsGestionVirements at
''' startup, passes that same dataset to each child form it opens, and shows only the menu items
''' that fit the current ModeVirement. At load, each of Banques, Siege and Ville is either
''' reimported from an XML file in the application folder or filled from the database. The XML files
''' are consumed once, since each is deleted after import. choixMode must run after any change to
''' ModeVirement, or the visible menus and check marks fall out of step with the mode.
''' </summary>
Public Class PageAccueil

    ''' <summary>
    ''' The three If blocks are independent, and each one shows exactly one list/transfer menu pair
    ''' and checks one mode item. A ModeVirement that matches none of the three leaves every menu
    ''' item as it was.
    ''' </summary>
    Private Sub choixMode()
        If ModeVirement = modeOuverture.VirementSalaire Then
            tsmiListeDesSalaries.Visible = True
            tsmiVirementSalariés.Visible = True
            VirementSalToolStripMenuItem.Checked = True

            ListeDesTiersToolStripMenuItem.Visible = False
            VirementTiersToolStripMenuItem.Visible = False
            VirementTToolStripMenuItem.Checked = False

            ListeDesFournisseursToolStripMenuItem.Visible = False
            VirementFournisseursToolStripMenuItem.Visible = False
            VirementVCOMToolStripMenuItem.Checked = False
        End If

        If ModeVirement = modeOuverture.VirementVCOM Then
            tsmiListeDesSalaries.Visible = False
            tsmiVirementSalariés.Visible = False
            VirementSalToolStripMenuItem.Checked = False

            ListeDesTiersToolStripMenuItem.Visible = False
            VirementTiersToolStripMenuItem.Visible = False
            VirementTToolStripMenuItem.Checked = False

            ListeDesFournisseursToolStripMenuItem.Visible = True
            VirementFournisseursToolStripMenuItem.Visible = True
            VirementVCOMToolStripMenuItem.Checked = True
        End If

        If ModeVirement = modeOuverture.VirementTiers Then
            tsmiListeDesSalaries.Visible = False
            tsmiVirementSalariés.Visible = False
            VirementSalToolStripMenuItem.Checked = False

            ListeDesTiersToolStripMenuItem.Visible = True
            VirementTiersToolStripMenuItem.Visible = True
            VirementTToolStripMenuItem.Checked = True

            ListeDesFournisseursToolStripMenuItem.Visible = False
            VirementFournisseursToolStripMenuItem.Visible = False
            VirementVCOMToolStripMenuItem.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The dialog is modal, so choixMode runs only after it closes, whatever its result. The dialog
    ''' is expected to set ModeVirement.
    ''' </summary>
    Private Sub ModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeToolStripMenuItem.Click
        DialogChoixMode.ShowDialog()
        choixMode()
    End Sub

    Private Sub DonneurDordreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DonneurDordreToolStripMenuItem.Click
        ' The dataset is assigned before ShowDialog so that the dialog works on the same rows this
        ' form holds.
        DialogDonneurOrdre.DsGestionVirements = Me.DsGestionVirements
        DialogDonneurOrdre.ShowDialog()
    End Sub

    ''' <summary>
    ''' Order matters: the reference tables are loaded first, and choixMode runs last so the menus
    ''' match the mode from the very first display.
    ''' </summary>
    Private Sub PageAccueil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A Banque.xml file in the application folder takes priority over the database.
        ' TestToolStripMenuItem_Click writes these exact file names.
        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Banque.xml") Then
            ' Vider is called on the adapter before the in-memory table is cleared and refilled
            ' from the XML.
            Me.BanquesTableAdapter.Vider()
            Me.DsGestionVirements.Banques.Clear()
            Me.DsGestionVirements.Banques.ReadXml(My.Application.Info.DirectoryPath & "\Banque.xml")

            ' Update comes before DeleteFile, so if Update throws, the file stays in place and the
            ' import is tried again at the next load.
            Me.BanquesTableAdapter.Update(Me.DsGestionVirements.Banques)
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Banque.xml")
        Else
            ' Without an import file, the table comes straight from the database.
            Me.BanquesTableAdapter.Fill(Me.DsGestionVirements.Banques)
        End If

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Sieges.xml") Then
            Me.SiegeTableAdapter.Vider()
            Me.DsGestionVirements.Siege.Clear()
            Me.DsGestionVirements.Siege.ReadXml(My.Application.Info.DirectoryPath & "\Sieges.xml")

            Me.SiegeTableAdapter.Update(Me.DsGestionVirements.Siege)
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Sieges.xml")
        Else
            Me.SiegeTableAdapter.Fill(Me.DsGestionVirements.Siege)
        End If

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\Ville.xml") Then
            Me.VilleTableAdapter.Vider()
            Me.DsGestionVirements.Ville.Clear()
            Me.DsGestionVirements.Ville.ReadXml(My.Application.Info.DirectoryPath & "\Ville.xml")

            Me.VilleTableAdapter.Update(Me.DsGestionVirements.Ville)
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\Ville.xml")
        Else
            Me.VilleTableAdapter.Fill(Me.DsGestionVirements.Ville)
        End If

        ' NumComptesDonneur has no XML import path and is always filled from the database.
        Me.NumComptesDonneurTableAdapter.Fill(Me.DsGestionVirements.NumComptesDonneur)

        choixMode()

    End Sub

    Private Sub UtilisateursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtilisateursToolStripMenuItem.Click
        DialogModifierMotDePasse.ShowDialog()
    End Sub

    Private Sub ListeDesFournisseursToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeDesFournisseursToolStripMenuItem.Click
        ' The adapter fills the table only while it is empty, so the first click loads it and
        ' later clicks reuse the shared rows. A table that is empty in the database is queried
        ' again on every click.
        If Me.DsGestionVirements.Fournisseur.Rows.Count = 0 Then Me.FournisseurTableAdapter.Fill(Me.DsGestionVirements.Fournisseur)
        ListeFournisseurs.DsGestionVirements = Me.DsGestionVirements
        ' Making the child an MDI child keeps it inside this window, and it shares
        ' DsGestionVirements with every other child form.
        ListeFournisseurs.MdiParent = Me
        ListeFournisseurs.Show()
    End Sub

    Private Sub VirementFournisseursToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VirementFournisseursToolStripMenuItem.Click
        If Me.DsGestionVirements.Fournisseur.Rows.Count = 0 Then Me.FournisseurTableAdapter.Fill(Me.DsGestionVirements.Fournisseur)
        VirementFournisseurs.DsGestionVirements = Me.DsGestionVirements
        VirementFournisseurs.MdiParent = Me
        VirementFournisseurs.Show()
    End Sub

    Private Sub ListeDesTiersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListeDesTiersToolStripMenuItem.Click
        If Me.DsGestionVirements.Tiers.Rows.Count = 0 Then Me.TiersTableAdapter.Fill(Me.DsGestionVirements.Tiers)
        ListeTiers.DsGestionVirements = Me.DsGestionVirements
        ListeTiers.MdiParent = Me
        ListeTiers.Show()
    End Sub

    Private Sub VirementTiersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VirementTiersToolStripMenuItem.Click
        ' The Tiers table uses the same lazy fill as the supplier menus, so the list and transfer
        ' forms see the same rows.
        If Me.DsGestionVirements.Tiers.Rows.Count = 0 Then Me.TiersTableAdapter.Fill(Me.DsGestionVirements.Tiers)
        VirementTiers.DsGestionVirements = Me.DsGestionVirements
        VirementTiers.MdiParent = Me
        VirementTiers.Show()
    End Sub

    Private Sub tsmiListeDesSalaries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiListeDesSalaries.Click
        If Me.DsGestionVirements.Salarie.Rows.Count = 0 Then Me.SalarieTableAdapter.Fill(Me.DsGestionVirements.Salarie)
        ListeSalaries.DsGestionVirements = Me.DsGestionVirements
        ListeSalaries.MdiParent = Me
        ListeSalaries.Show()
        ' Only this handler brings the salaried list to the front, so it comes forward even when
        ' already open behind other children.
        ListeSalaries.BringToFront()
    End Sub

    Private Sub tsmiVirementSalariés_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVirementSalariés.Click
        If Me.DsGestionVirements.Salarie.Rows.Count = 0 Then Me.SalarieTableAdapter.Fill(Me.DsGestionVirements.Salarie)
        Virementsalaries.DsGestionVirements = Me.DsGestionVirements
        Virementsalaries.MdiParent = Me
        Virementsalaries.Show()
    End Sub

    ''' <summary>
    ''' One handler serves all three mode items, and the sender's Tag tells them apart.
    ''' </summary>
    Private Sub ModeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles VirementSalToolStripMenuItem.Click, VirementTToolStripMenuItem.Click, VirementVCOMToolStripMenuItem.Click
        Dim tsMenu As ToolStripMenuItem
        tsMenu = CType(sender, ToolStripMenuItem)
        ' Checks are cleared before the clicked item is checked, and choixMode below then resets
        ' the mode check marks from ModeVirement.
        VirementTToolStripMenuItem.Checked = False
        VirementTiersToolStripMenuItem.Checked = False
        VirementSalToolStripMenuItem.Checked = False

        tsMenu.Checked = True
        ' Tag must convert to an integer that is a modeOuverture value. For example, a Tag of "2"
        ' sets ModeVirement to the member whose value is 2.
        ModeVirement = CType(CInt(tsMenu.Tag), modeOuverture)
        ' The mode is stored as UInteger, so CUInt throws on a negative enum value.
        My.Settings.Mode = CUInt(ModeVirement)
        choixMode()
        ' Save runs at once, so the chosen mode survives a crash or a forced close.
        My.Settings.Save()
    End Sub


    Private Sub ParametreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ParametreToolStripMenuItem.Click
        Impressions.MdiParent = Me
        Impressions.Show()
    End Sub

    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' These are the same three file names PageAccueil_Load checks, so the next start imports
        ' these rows and then deletes the files.
        Me.DsGestionVirements.Banques.WriteXml(My.Application.Info.DirectoryPath & "\Banque.xml")
        Me.DsGestionVirements.Siege.WriteXml(My.Application.Info.DirectoryPath & "\Sieges.xml")
        Me.DsGestionVirements.Ville.WriteXml(My.Application.Info.DirectoryPath & "\Ville.xml")
        ' The counts appear in the order Banques, Ville, Siege, which differs from the order the
        ' files are written.
        MsgBox(String.Format("fin {0} {1} {2}.", DsGestionVirements.Banques.Count, DsGestionVirements.Ville.Count, DsGestionVirements.Siege.Count))
    End Sub

    Private Sub btnGuide_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnGuide.LinkClicked
        ' The guide opens with whatever program is associated with PDF files. The file must sit in
        ' the application folder. Mono's shell execute fails for a document on Linux, so there
        ' xdg-open gets the guide's full path.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' The path is wrapped in quotes because the file name contains spaces, so xdg-open
            ' receives it as a single argument.
            Process.Start("xdg-open", """" & IO.Path.Combine(My.Application.Info.DirectoryPath, "Guide Utilisateur moulinette.pdf") & """")
        Else
            ' The path is built with a backslash here, and Process.Start opens it with the program
            ' associated with the file type.
            Process.Start(My.Application.Info.DirectoryPath & "\Guide Utilisateur moulinette.pdf")
        End If
    End Sub

    Private Sub GenererFichierAgentToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GenererFichierAgentToolStripMenuItem.Click
        ' The generator opens as an MDI child and, unlike the list forms, gets no dataset.
        GenerateurFichierAgents.MdiParent = Me
        GenerateurFichierAgents.Show()
    End Sub

    Private Sub GestionDeCartesPrépayésToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GestionDeCartesPrépayésToolStripMenuItem.Click
        ' ListeAgents also opens without the shared dataset and without any table being filled
        ' first.
        ListeAgents.MdiParent = Me
        ListeAgents.Show()
    End Sub
End Class
