Imports GenerationVirements.DsGestionVirementsTableAdapters

''' <summary>
''' "Gestion des Ordres" of one mode, shared by Virementsalaries, VirementTiers and
''' VirementFournisseurs, which differ only in their tables: the batches, a new batch, the import
''' into the selected batch and its saving, the batch's transfers, its printed order and its Excel
''' export.
''' </summary>
Public MustInherit Class GestionOrdres
    Inherits Form

    ''' <summary>Set by PageAccueil to its own data set, in which it has filled the payees.</summary>
    Friend DsGestionVirements As DsGestionVirements

    ''' <summary>
    ''' The controls are created as field initialisers, so they already exist when the constructor
    ''' body positions and configures them.
    ''' </summary>
    Friend WithEvents dgvLots As New DataGridView
    Friend WithEvents dgvVirements As New DataGridView
    Friend WithEvents dtpDateOrdre As New DateTimePicker
    Friend WithEvents txtReference As New TextBox
    Friend WithEvents txtObjet As New TextBox
    Friend WithEvents cmbNumCompte As New ComboBox
    Friend WithEvents btnNouveauLot As New Button
    Friend WithEvents btnImporter As New Button
    Friend WithEvents btnImprimer As New Button
    Friend WithEvents btnExporter As New Button
    Friend WithEvents ProgressBarExport As New ProgressBar
    Friend WithEvents LotsBindingSource As New BindingSource

    ''' <summary>
    ''' Names of DataTables in the shared data set. The relation from payee to transfer is looked up
    ''' as nomPayes &amp; nomVirements, and colonneNomPaye is the payee column shown as the
    ''' beneficiary.
    ''' </summary>
    Private ReadOnly nomLots, nomVirements, nomPayes, colonneNomPaye As String
    Private ReadOnly lotsAdapter, virementsAdapter, payesAdapter As TableAdapterBase

    Protected Sub New(ByVal titre As String, ByVal lotsAdapter As TableAdapterBase, ByVal virementsAdapter As TableAdapterBase, ByVal payesAdapter As TableAdapterBase,
                      ByVal nomLots As String, ByVal nomVirements As String, ByVal nomPayes As String, ByVal colonneNomPaye As String)
        Me.lotsAdapter = lotsAdapter
        Me.virementsAdapter = virementsAdapter
        Me.payesAdapter = payesAdapter
        Me.nomLots = nomLots
        Me.nomVirements = nomVirements
        Me.nomPayes = nomPayes
        Me.colonneNomPaye = colonneNomPaye

        ' The window is built here in code rather than by a designer.
        Text = titre
        ClientSize = New Size(760, 520)
        Dim haut As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 64}
        haut.Controls.AddRange(New Control() {
            New Label With {.Text = "Date de l'ordre", .AutoSize = True}, dtpDateOrdre,
            New Label With {.Text = "Référence", .AutoSize = True}, txtReference,
            New Label With {.Text = "Objet", .AutoSize = True}, txtObjet,
            New Label With {.Text = "Compte du donneur d'ordre", .AutoSize = True}, cmbNumCompte,
            btnNouveauLot, btnImporter, btnImprimer, btnExporter})
        dtpDateOrdre.Format = DateTimePickerFormat.Short
        dtpDateOrdre.Width = 100
        cmbNumCompte.DropDownStyle = ComboBoxStyle.DropDownList
        cmbNumCompte.Width = 190
        btnNouveauLot.Text = "Nouveau lot"
        btnImporter.Text = "Importer"
        btnImprimer.Text = "Imprimer l'ordre"
        btnExporter.Text = "Exporter vers Excel"
        ' AutoSize lets each button grow to fit its French caption inside the flow panel.
        For Each b As Button In {btnNouveauLot, btnImporter, btnImprimer, btnExporter}
            b.AutoSize = True
        Next
        For Each dgv As DataGridView In {dgvLots, dgvVirements}
            dgv.ReadOnly = True
            dgv.AllowUserToAddRows = False
            dgv.AllowUserToDeleteRows = False
            dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Next
        dgvLots.Dock = DockStyle.Top
        dgvLots.Height = 170
        dgvVirements.Dock = DockStyle.Fill
        ProgressBarExport.Dock = DockStyle.Bottom
        ProgressBarExport.Visible = False
        ' Docking follows the reverse of this order: haut takes the top, dgvLots sits under it and
        ' the progress bar takes the bottom. dgvVirements comes first so that its Fill gets only
        ' the space that remains.
        Controls.AddRange(New Control() {dgvVirements, ProgressBarExport, dgvLots, haut})
    End Sub

    ''' <summary>The importer of the mode, given the data set and the batch to import into.</summary>
    Protected MustOverride Function Importateur(ByVal lot As DataRow) As Form

    ''' <summary>
    ''' The table is looked up by name on each access, so DsGestionVirements must be assigned before
    ''' the form loads.
    ''' </summary>
    Private ReadOnly Property Lots As DataTable
        Get
            Return DsGestionVirements.Tables(nomLots)
        End Get
    End Property

    Private ReadOnly Property Virements As DataTable
        Get
            Return DsGestionVirements.Tables(nomVirements)
        End Get
    End Property

    Private ReadOnly Property LotCourant As DataRow
        Get
            ' The binding source is bound to a DataTable, so Current is a DataRowView whose Row is
            ' the batch. Nothing means no batch is selected.
            Return If(LotsBindingSource.Current Is Nothing, Nothing, CType(LotsBindingSource.Current, DataRowView).Row)
        End Get
    End Property

    Private Sub GestionOrdres_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' As PageAccueil does for the payees: filled only while empty, batches before their transfers.
        If Lots.Rows.Count = 0 Then lotsAdapter.Fill(Lots)
        If Virements.Rows.Count = 0 Then virementsAdapter.Fill(Virements)
        ' The combo lists the donor accounts already in the shared data set; this form does not
        ' fill that table.
        cmbNumCompte.DataSource = DsGestionVirements.NumComptesDonneur
        cmbNumCompte.DisplayMember = "NumCompte"
        LotsBindingSource.DataSource = Lots
        dgvLots.DataSource = LotsBindingSource
        ' Hiding "ID" requires the batch table to have a column with that name.
        dgvLots.Columns("ID").Visible = False
        afficherVirements()
    End Sub

    ''' <summary>
    ''' Each change of selected batch, including the jump made after a new batch, rebuilds the
    ''' transfer grid.
    ''' </summary>
    Private Sub LotsBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LotsBindingSource.CurrentChanged
        afficherVirements()
    End Sub

    ''' <summary>The transfers of the selected batch, in their order, with their payee.</summary>
    Private Sub afficherVirements()
        ' A new display-only table is built on every call, so grid edits never reach the data set.
        ' With no batch selected it stays empty.
        Dim dt As New DataTable
        dt.Columns.Add("N°", GetType(Integer))
        dt.Columns.Add("Bénéficiaire")
        dt.Columns.Add("Numéro de compte")
        dt.Columns.Add("Montant", GetType(Double))
        If LotCourant IsNot Nothing Then
            ' For batch 7 the filter is "IDLot = 7", and the rows are sorted by NumVirement.
            For Each v As DataRow In Virements.Select("IDLot = " & CInt(LotCourant("ID")), "NumVirement")
                ' GetParentRow expects every transfer to have its payee loaded; a missing parent
                ' would give Nothing and fail on the next line.
                Dim paye As DataRow = v.GetParentRow(nomPayes & nomVirements)
                dt.Rows.Add(v("NumVirement"), paye(colonneNomPaye), paye("NumCompte"), v("Montant"))
            Next
        End If
        dgvVirements.DataSource = dt
    End Sub

    Private Sub btnNouveauLot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNouveauLot.Click
        ' An empty reference or no chosen account stops creation before any row is added.
        If txtReference.Text = "" OrElse cmbNumCompte.SelectedIndex < 0 Then
            MsgBox("La référence et le compte du donneur d'ordre sont obligatoires.", MsgBoxStyle.Exclamation, Text)
            Exit Sub
        End If
        Dim lot As DataRow = Lots.NewRow()
        lot("DateOrdre") = dtpDateOrdre.Value.Date
        lot("Reference") = txtReference.Text
        lot("Objet") = txtObjet.Text
        lot("NumCompte") = cmbNumCompte.Text
        lot("NbrVirements") = 0
        Lots.Rows.Add(lot)
        ' The batch is saved at once, so the base Update gives it its database ID before any
        ' transfer refers to it through IDLot.
        lotsAdapter.Update(Lots)
        ' The new row is the last one in the unsorted binding source, and moving there fires
        ' CurrentChanged, which refreshes the transfers.
        LotsBindingSource.Position = LotsBindingSource.Count - 1
    End Sub

    Private Sub btnImporter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImporter.Click
        Dim lot As DataRow = LotCourant
        If lot Is Nothing Then
            MsgBox("Veuillez choisir un lot.", MsgBoxStyle.Exclamation, Text)
            Exit Sub
        End If
        ' ShowDialog blocks until the importer closes; the saving below runs whatever way the
        ' dialog was left.
        Importateur(lot).ShowDialog()
        ' New payees first, so that their database ID reaches the transfers, then the batch.
        payesAdapter.Update(DsGestionVirements.Tables(nomPayes))
        virementsAdapter.Update(Virements)
        ' The count is taken in memory after saving, so deleted rows are already gone; 12 imported
        ' rows give NbrVirements = 12.
        lot("NbrVirements") = Virements.Select("IDLot = " & CInt(lot("ID"))).Length
        lotsAdapter.Update(Lots)
        afficherVirements()
    End Sub

    Private Sub btnImprimer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImprimer.Click
        Dim lot As DataRow = LotCourant
        If lot Is Nothing Then Exit Sub
        ' The total comes from the grid's Montant cells, so it covers exactly the transfers shown
        ' for the selected batch.
        Dim somme As Double = 0
        For Each r As DataGridViewRow In dgvVirements.Rows
            somme += CDbl(r.Cells("Montant").Value)
        Next
        ' The print form opens as a child of the same MDI parent, and the Tag "Virement" is handed
        ' to it.
        Dim ordre As New Impressions With {.Tag = "Virement", .MdiParent = MdiParent}
        ' The RTF template is read from the program folder under the fixed name
        ' ModeleVirement.rtf.
        ordre.RichTextBoxOrdre.LoadFile(My.Application.Info.DirectoryPath & "\ModeleVirement.rtf")
        ordre.DateOrdre = lot("DateOrdre")
        ordre.Objet = lot("Objet").ToString()
        ordre.Reference = lot("Reference").ToString()
        ordre.NumCompte = lot("NumCompte").ToString()
        ordre.NombreOperations = dgvVirements.Rows.Count
        ordre.Somme = somme
        ' The total goes through CStr, so its text uses the current culture's number format.
        ordre.SommeNom = ParametresEtTypes.GetNomNombreGeneral(CStr(somme))
        ordre.Show()
    End Sub

    Private Sub btnExporter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExporter.Click
        ' The export works through shared state in ParametresEtTypes: the grid and the three
        ' progress callbacks must be set before exporterExcel runs.
        Globals.AppExcelCreate(ParametresEtTypes.AppExcel, Nothing, Nothing)
        ParametresEtTypes.dgDataExport = dgvVirements
        ParametresEtTypes.preProgression = Sub()
                                               ' The maximum is cells, not rows: 10 rows by 4
                                               ' columns gives 40. Math.Max keeps it at least 1
                                               ' when the grid is empty.
                                               ProgressBarExport.Maximum = Math.Max(1, dgvVirements.RowCount * dgvVirements.ColumnCount)
                                               ProgressBarExport.Value = 0
                                               ProgressBarExport.Visible = True
                                           End Sub
        ParametresEtTypes.Progresser = Sub(i) ProgressBarExport.Value = i
        ParametresEtTypes.postProgress = Sub() ProgressBarExport.Visible = False
        ParametresEtTypes.exporterExcel()
        ' Excel is shown only after the export returns.
        ParametresEtTypes.AppExcel.Visible = True
    End Sub
End Class
