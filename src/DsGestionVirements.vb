''' <summary>
''' The typed data set of the program: payees, batches, transfers and reference tables, saved in
''' CM.DAT through DsGestionVirementsTableAdapters; Agents and Operation live in memory only.
''' </summary>
<System.ComponentModel.DesignerCategory("code")>
Partial Public Class DsGestionVirements
    Inherits DataSet

    ''' <summary>
    ''' Each table is built by its property initializer, which runs before the constructor body, so
    ''' all fifteen already exist when New adds them to Tables.
    ''' </summary>
    Public ReadOnly Property Banques As New BanquesDataTable
    Public ReadOnly Property Ville As New VilleDataTable
    Public ReadOnly Property Siege As New SiegeDataTable
    Public ReadOnly Property Salarie As New SalarieDataTable
    Public ReadOnly Property Tiers As New TiersDataTable
    Public ReadOnly Property Fournisseur As New FournisseurDataTable
    Public ReadOnly Property NumComptesDonneur As New NumComptesDonneurDataTable
    Public ReadOnly Property LotVirementSalaire As New LotVirementSalaireDataTable
    Public ReadOnly Property LotVirementTiers As New LotVirementTiersDataTable
    Public ReadOnly Property LotVirementVcom As New LotVirementVcomDataTable
    Public ReadOnly Property VirementTiers As New VirementTiersDataTable
    Public ReadOnly Property VirementVCOM As New VirementVCOMDataTable
    Public ReadOnly Property VirementSalarie As New VirementSalarieDataTable
    ''' <summary>
    ''' Agents and Operation get no relation below, so nothing ties Agents.CodeOp to
    ''' Operation.CodeOp and the codes are not checked against each other here.
    ''' </summary>
    Public ReadOnly Property Agents As New AgentsDataTable
    Public ReadOnly Property Operation As New OperationDataTable

    Public Sub New()
        ' DataSetName is the name used for the root element when the set is written as XML.
        DataSetName = "DsGestionVirements"
        ' The tables must join this data set before Lier runs, because Relations.Add refuses a
        ' relation whose tables are not in this data set.
        Tables.AddRange(New DataTable() {Banques, Ville, Siege, Salarie, Tiers, Fournisseur, NumComptesDonneur, LotVirementSalaire, LotVirementTiers, LotVirementVcom, VirementTiers, VirementVCOM, VirementSalarie, Agents, Operation})
        ' There are six relations in all. Each transfer table has one parent in its batch table
        ' through IDLot and one in its payee table (Tiers, Fournisseur or Salarie) through that
        ' payee's ID.
        Lier(LotVirementTiers, VirementTiers, "IDLot")
        Lier(Tiers, VirementTiers, "IDTiers")
        Lier(LotVirementVcom, VirementVCOM, "IDLot")
        Lier(Fournisseur, VirementVCOM, "IDFournisseur")
        Lier(LotVirementSalaire, VirementSalarie, "IDLot")
        Lier(Salarie, VirementSalarie, "IDSalarie")
    End Sub

    ''' <summary>A transfer follows its batch and its payee when their database ID is given back.</summary>
    Private Sub Lier(ByVal parent As DataTable, ByVal enfant As DataTable, ByVal colonne As String)
        ' The relation is named by joining the two table names: LotVirementTiers with
        ' VirementTiers gives LotVirementTiersVirementTiers, so each pair can be linked only once.
        ' The parent needs an ID column, and Banques, Ville, Siege, Agents and Operation have
        ' none.
        Dim relation As New DataRelation(parent.TableName & enfant.TableName, parent.Columns("ID"), enfant.Columns(colonne))
        ' Adding the relation with its default constraints puts a foreign key on the child column.
        ' While EnforceConstraints is on, a transfer row whose IDLot or payee ID matches no parent
        ' row is refused when it is added.
        Relations.Add(relation)
        ' ChildKeyConstraint exists only once the relation is in Relations, so this line must
        ' follow Add. With Cascade, a parent's new ID carries over: a batch held at ID -1 that is
        ' given 17 moves all its transfers from IDLot -1 to IDLot 17.
        relation.ChildKeyConstraint.UpdateRule = Rule.Cascade
    End Sub

    ''' <summary>Columns typed as given; an ID column is an auto-number primary key.</summary>
    Public MustInherit Class TableTypee(Of TRow As DataRow)
        Inherits DataTable

        ''' <summary>
        ''' Each entry of colonnes is either a bare name or a name and a type joined by a colon.
        ''' "NumSalarie:System.Int32" makes an Int32 column and "CIN" makes a String column. Columns
        ''' keep the order in which they are given.
        ''' </summary>
        Protected Sub New(ByVal nom As String, ByVal ParamArray colonnes As String())
            MyBase.New(nom)
            For Each c As String In colonnes
                Dim parts As String() = c.Split(":"c)
                ' Type.GetType needs a full type name such as System.Double, and any part after a
                ' second colon is ignored.
                Dim col As DataColumn = Columns.Add(parts(0), Type.GetType(If(parts.Length > 1, parts(1), "System.String")))
                ' The rule goes by name: any column called ID becomes the auto-numbered primary
                ' key. Listing ID twice would make Columns.Add throw for a duplicate name.
                If col.ColumnName = "ID" Then
                    col.AutoIncrement = True
                    ' A seed of -1 and a step of -1 give new rows -1, -2, -3 and so on. This keeps
                    ' them apart from zero and from the positive IDs already loaded until a saved
                    ' row gets its real value.
                    col.AutoIncrementSeed = -1
                    col.AutoIncrementStep = -1
                    ' The primary key makes ID unique and non-null, and it is the column that
                    ' Rows.Find in FindByID searches.
                    PrimaryKey = New DataColumn() {col}
                End If
            Next
        End Sub

        ''' <summary>
        ''' Rows.Count still counts rows marked deleted until their changes are accepted, so Count
        ''' can be higher than the number of rows a user sees.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes Rows directly. An index outside 0 to Count - 1 throws, and the row at a valid
        ''' index may be one marked deleted, whose fields can then no longer be read.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TRow
            Get
                Return CType(Rows(index), TRow)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when no row has that ID. In a table without an ID column there is no
        ''' primary key, and Rows.Find throws MissingPrimaryKeyException instead.
        ''' </summary>
        Public Function FindByID(ByVal ID As Integer) As TRow
            Return CType(Rows.Find(ID), TRow)
        End Function

        ''' <summary>
        ''' Tells DataTable which row class it holds. Each derived table also overrides
        ''' NewRowFromBuilder to build that class, which is what lets the casts to TRow in Item and
        ''' FindByID succeed.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(TRow)
        End Function
    End Class

    ''' <summary>The batch row, the same for the three modes.</summary>
    Public MustInherit Class LotVirementRow
        Inherits DataRow

        ''' <summary>
        ''' Protected, so only the three batch row classes below build one, each through its own
        ''' table.
        ''' </summary>
        Protected Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Each getter casts the stored value with CType, so reading a column that holds DBNull
        ''' throws InvalidCastException. ID is filled by the auto-number, but the other fields must
        ''' be set before they are read.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' DateOrdre is a DateTime column, so the date keeps any time of day it was given.
        ''' </summary>
        Public Property DateOrdre As Date
            Get
                Return CType(Me("DateOrdre"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DateOrdre") = value
            End Set
        End Property

        Public Property Reference As String
            Get
                Return CType(Me("Reference"), String)
            End Get
            Set(ByVal value As String)
                Me("Reference") = value
            End Set
        End Property

        Public Property Objet As String
            Get
                Return CType(Me("Objet"), String)
            End Get
            Set(ByVal value As String)
                Me("Objet") = value
            End Set
        End Property

        Public Property NumCompte As String
            Get
                Return CType(Me("NumCompte"), String)
            End Get
            Set(ByVal value As String)
                Me("NumCompte") = value
            End Set
        End Property

        ''' <summary>
        ''' NbrVirements is read from its own column, not counted from the batch's transfer rows.
        ''' </summary>
        Public Property NbrVirements As Integer
            Get
                Return CType(Me("NbrVirements"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NbrVirements") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Banques has two String columns and no ID, so it has no primary key and FindByID can't be
    ''' used on it.
    ''' </summary>
    Public Class BanquesDataTable
        Inherits TableTypee(Of BanquesRow)

        Public Sub New()
            MyBase.New("Banques", "CodeBanque", "Banque")
        End Sub

        ''' <summary>
        ''' DataTable calls this for every row it creates, whether through NewRow or while loading.
        ''' Building a BanquesRow here is what lets NewBanquesRow cast the result.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New BanquesRow(builder)
        End Function

        ''' <summary>
        ''' The new row has the table's columns but stays detached, outside Rows, until
        ''' AddBanquesRow adds it.
        ''' </summary>
        Public Function NewBanquesRow() As BanquesRow
            Return CType(NewRow(), BanquesRow)
        End Function

        ''' <summary>
        ''' Rows.Add throws if the row is already in a table, and it checks the table's constraints
        ''' at this point.
        ''' </summary>
        Public Sub AddBanquesRow(ByVal row As BanquesRow)
            Rows.Add(row)
        End Sub
    End Class

    ''' <summary>
    ''' The constructor is Friend, so rows come only from the table's NewRowFromBuilder.
    ''' </summary>
    Public Class BanquesRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CodeBanque As String
            Get
                Return CType(Me("CodeBanque"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeBanque") = value
            End Set
        End Property

        Public Property Banque As String
            Get
                Return CType(Me("Banque"), String)
            End Get
            Set(ByVal value As String)
                Me("Banque") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Ville, like Banques and Siege, is a code and a name held as two String columns with no key.
    ''' </summary>
    Public Class VilleDataTable
        Inherits TableTypee(Of VilleRow)

        Public Sub New()
            MyBase.New("Ville", "CodeVille", "NomVille")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VilleRow(builder)
        End Function

        Public Function NewVilleRow() As VilleRow
            Return CType(NewRow(), VilleRow)
        End Function

        Public Sub AddVilleRow(ByVal row As VilleRow)
            Rows.Add(row)
        End Sub
    End Class

    ''' <summary>
    ''' The properties read and write by column name. The names must match the strings given to
    ''' VilleDataTable's constructor, or the DataRow indexer throws.
    ''' </summary>
    Public Class VilleRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CodeVille As String
            Get
                Return CType(Me("CodeVille"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeVille") = value
            End Set
        End Property

        Public Property NomVille As String
            Get
                Return CType(Me("NomVille"), String)
            End Get
            Set(ByVal value As String)
                Me("NomVille") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Siege has the same two-column shape as Ville, so it likewise has no primary key and no
    ''' relation.
    ''' </summary>
    Public Class SiegeDataTable
        Inherits TableTypee(Of SiegeRow)

        Public Sub New()
            MyBase.New("Siege", "CodeSiege", "NomSiege")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SiegeRow(builder)
        End Function

        Public Function NewSiegeRow() As SiegeRow
            Return CType(NewRow(), SiegeRow)
        End Function

        Public Sub AddSiegeRow(ByVal row As SiegeRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class SiegeRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CodeSiege As String
            Get
                Return CType(Me("CodeSiege"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeSiege") = value
            End Set
        End Property

        Public Property NomSiege As String
            Get
                Return CType(Me("NomSiege"), String)
            End Get
            Set(ByVal value As String)
                Me("NomSiege") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Salarie is keyed on an auto-numbered ID. NumSalarie is a separate Int32 column with no
    ''' uniqueness rule, and VirementSalarie.IDSalarie points to Salarie.ID, not to NumSalarie.
    ''' </summary>
    Public Class SalarieDataTable
        Inherits TableTypee(Of SalarieRow)

        Public Sub New()
            MyBase.New("Salarie", "ID:System.Int32", "NumSalarie:System.Int32", "NomEtPrenom", "CIN", "Matricule", "NumCompte")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New SalarieRow(builder)
        End Function

        Public Function NewSalarieRow() As SalarieRow
            Return CType(NewRow(), SalarieRow)
        End Function

        Public Sub AddSalarieRow(ByVal row As SalarieRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class SalarieRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' NumSalarie is Int32, so this getter fails on DBNull like the others. CIN, Matricule and
        ''' NumCompte are plain strings with no format check in this class.
        ''' </summary>
        Public Property NumSalarie As Integer
            Get
                Return CType(Me("NumSalarie"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumSalarie") = value
            End Set
        End Property

        Public Property NomEtPrenom As String
            Get
                Return CType(Me("NomEtPrenom"), String)
            End Get
            Set(ByVal value As String)
                Me("NomEtPrenom") = value
            End Set
        End Property

        Public Property CIN As String
            Get
                Return CType(Me("CIN"), String)
            End Get
            Set(ByVal value As String)
                Me("CIN") = value
            End Set
        End Property

        Public Property Matricule As String
            Get
                Return CType(Me("Matricule"), String)
            End Get
            Set(ByVal value As String)
                Me("Matricule") = value
            End Set
        End Property

        Public Property NumCompte As String
            Get
                Return CType(Me("NumCompte"), String)
            End Get
            Set(ByVal value As String)
                Me("NumCompte") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Tiers follows the Salarie pattern with the columns ID, NumTiers, NomTiers, IdNational and
    ''' NumCompte. VirementTiers.IDTiers refers to its ID.
    ''' </summary>
    Public Class TiersDataTable
        Inherits TableTypee(Of TiersRow)

        Public Sub New()
            MyBase.New("Tiers", "ID:System.Int32", "NumTiers:System.Int32", "NomTiers", "IdNational", "NumCompte")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TiersRow(builder)
        End Function

        Public Function NewTiersRow() As TiersRow
            Return CType(NewRow(), TiersRow)
        End Function

        Public Sub AddTiersRow(ByVal row As TiersRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class TiersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Until the row is saved, this holds a negative auto-number such as -1.
        ''' </summary>
        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property NumTiers As Integer
            Get
                Return CType(Me("NumTiers"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumTiers") = value
            End Set
        End Property

        Public Property NomTiers As String
            Get
                Return CType(Me("NomTiers"), String)
            End Get
            Set(ByVal value As String)
                Me("NomTiers") = value
            End Set
        End Property

        Public Property IdNational As String
            Get
                Return CType(Me("IdNational"), String)
            End Get
            Set(ByVal value As String)
                Me("IdNational") = value
            End Set
        End Property

        Public Property NumCompte As String
            Get
                Return CType(Me("NumCompte"), String)
            End Get
            Set(ByVal value As String)
                Me("NumCompte") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fournisseur holds 24 columns. Only ID and NumFournisseur are Int32; CapitalSocial and the
    ''' telephone and fax values are kept as strings.
    ''' </summary>
    Public Class FournisseurDataTable
        Inherits TableTypee(Of FournisseurRow)

        Public Sub New()
            ' The two representatives are stored in the row itself, six columns each (Nom,
            ' Fonction, Tel, Fax, Email and CIN, ending in 1 or 2), not in a child table.
            MyBase.New("Fournisseur", "ID:System.Int32", "NumFournisseur:System.Int32", "NomFournisseur", "IDNational", "NumCompte", "Banque", "Telephone", "Fax", "CapitalSocial", "AdresseLigne1", "AdresseLigne2", "SiegeSocial", "NomMandataire1", "FonctionMandataire1", "TelMandataire1", "FaxMandataire1", "EmailMandataire1", "CINMandataire1", "NomMandataire2", "FonctionMandataire2", "TelMandataire2", "FaxMandataire2", "EmailMandataire2", "CINMandataire2")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New FournisseurRow(builder)
        End Function

        Public Function NewFournisseurRow() As FournisseurRow
            Return CType(NewRow(), FournisseurRow)
        End Function

        Public Sub AddFournisseurRow(ByVal row As FournisseurRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class FournisseurRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property NumFournisseur As Integer
            Get
                Return CType(Me("NumFournisseur"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumFournisseur") = value
            End Set
        End Property

        Public Property NomFournisseur As String
            Get
                Return CType(Me("NomFournisseur"), String)
            End Get
            Set(ByVal value As String)
                Me("NomFournisseur") = value
            End Set
        End Property

        ''' <summary>
        ''' The column is named IDNational here but IdNational in Tiers, so each property must use
        ''' the spelling of its own table.
        ''' </summary>
        Public Property IDNational As String
            Get
                Return CType(Me("IDNational"), String)
            End Get
            Set(ByVal value As String)
                Me("IDNational") = value
            End Set
        End Property

        Public Property NumCompte As String
            Get
                Return CType(Me("NumCompte"), String)
            End Get
            Set(ByVal value As String)
                Me("NumCompte") = value
            End Set
        End Property

        Public Property Banque As String
            Get
                Return CType(Me("Banque"), String)
            End Get
            Set(ByVal value As String)
                Me("Banque") = value
            End Set
        End Property

        Public Property Telephone As String
            Get
                Return CType(Me("Telephone"), String)
            End Get
            Set(ByVal value As String)
                Me("Telephone") = value
            End Set
        End Property

        Public Property Fax As String
            Get
                Return CType(Me("Fax"), String)
            End Get
            Set(ByVal value As String)
                Me("Fax") = value
            End Set
        End Property

        Public Property CapitalSocial As String
            Get
                Return CType(Me("CapitalSocial"), String)
            End Get
            Set(ByVal value As String)
                Me("CapitalSocial") = value
            End Set
        End Property

        Public Property AdresseLigne1 As String
            Get
                Return CType(Me("AdresseLigne1"), String)
            End Get
            Set(ByVal value As String)
                Me("AdresseLigne1") = value
            End Set
        End Property

        Public Property AdresseLigne2 As String
            Get
                Return CType(Me("AdresseLigne2"), String)
            End Get
            Set(ByVal value As String)
                Me("AdresseLigne2") = value
            End Set
        End Property

        Public Property SiegeSocial As String
            Get
                Return CType(Me("SiegeSocial"), String)
            End Get
            Set(ByVal value As String)
                Me("SiegeSocial") = value
            End Set
        End Property

        Public Property NomMandataire1 As String
            Get
                Return CType(Me("NomMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("NomMandataire1") = value
            End Set
        End Property

        Public Property FonctionMandataire1 As String
            Get
                Return CType(Me("FonctionMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("FonctionMandataire1") = value
            End Set
        End Property

        Public Property TelMandataire1 As String
            Get
                Return CType(Me("TelMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("TelMandataire1") = value
            End Set
        End Property

        Public Property FaxMandataire1 As String
            Get
                Return CType(Me("FaxMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("FaxMandataire1") = value
            End Set
        End Property

        Public Property EmailMandataire1 As String
            Get
                Return CType(Me("EmailMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailMandataire1") = value
            End Set
        End Property

        Public Property CINMandataire1 As String
            Get
                Return CType(Me("CINMandataire1"), String)
            End Get
            Set(ByVal value As String)
                Me("CINMandataire1") = value
            End Set
        End Property

        Public Property NomMandataire2 As String
            Get
                Return CType(Me("NomMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("NomMandataire2") = value
            End Set
        End Property

        Public Property FonctionMandataire2 As String
            Get
                Return CType(Me("FonctionMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("FonctionMandataire2") = value
            End Set
        End Property

        Public Property TelMandataire2 As String
            Get
                Return CType(Me("TelMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("TelMandataire2") = value
            End Set
        End Property

        Public Property FaxMandataire2 As String
            Get
                Return CType(Me("FaxMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("FaxMandataire2") = value
            End Set
        End Property

        Public Property EmailMandataire2 As String
            Get
                Return CType(Me("EmailMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("EmailMandataire2") = value
            End Set
        End Property

        Public Property CINMandataire2 As String
            Get
                Return CType(Me("CINMandataire2"), String)
            End Get
            Set(ByVal value As String)
                Me("CINMandataire2") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' There are three columns: the auto ID, NumCompte as String and Principal as Boolean. Nothing
    ''' in the table itself limits how many rows are marked Principal.
    ''' </summary>
    Public Class NumComptesDonneurDataTable
        Inherits TableTypee(Of NumComptesDonneurRow)

        Public Sub New()
            MyBase.New("NumComptesDonneur", "ID:System.Int32", "NumCompte", "Principal:System.Boolean")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New NumComptesDonneurRow(builder)
        End Function

        Public Function NewNumComptesDonneurRow() As NumComptesDonneurRow
            Return CType(NewRow(), NumComptesDonneurRow)
        End Function

        Public Sub AddNumComptesDonneurRow(ByVal row As NumComptesDonneurRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class NumComptesDonneurRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property NumCompte As String
            Get
                Return CType(Me("NumCompte"), String)
            End Get
            Set(ByVal value As String)
                Me("NumCompte") = value
            End Set
        End Property

        ''' <summary>
        ''' Principal is Boolean, so a row added without it set would hold DBNull and this getter
        ''' would throw.
        ''' </summary>
        Public Property Principal As Boolean
            Get
                Return CType(Me("Principal"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Principal") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The three batch tables declare the same six columns, with the names LotVirementRow reads.
    ''' They differ only in table name and row class.
    ''' </summary>
    Public Class LotVirementSalaireDataTable
        Inherits TableTypee(Of LotVirementSalaireRow)

        Public Sub New()
            MyBase.New("LotVirementSalaire", "ID:System.Int32", "DateOrdre:System.DateTime", "Reference", "Objet", "NumCompte", "NbrVirements:System.Int32")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LotVirementSalaireRow(builder)
        End Function

        Public Function NewLotVirementSalaireRow() As LotVirementSalaireRow
            Return CType(NewRow(), LotVirementSalaireRow)
        End Function

        Public Sub AddLotVirementSalaireRow(ByVal row As LotVirementSalaireRow)
            Rows.Add(row)
        End Sub
    End Class

    ''' <summary>
    ''' Adds nothing to LotVirementRow; the separate class lets each table cast its rows to its own
    ''' type.
    ''' </summary>
    Public Class LotVirementSalaireRow
        Inherits LotVirementRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class LotVirementTiersDataTable
        Inherits TableTypee(Of LotVirementTiersRow)

        Public Sub New()
            MyBase.New("LotVirementTiers", "ID:System.Int32", "DateOrdre:System.DateTime", "Reference", "Objet", "NumCompte", "NbrVirements:System.Int32")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LotVirementTiersRow(builder)
        End Function

        Public Function NewLotVirementTiersRow() As LotVirementTiersRow
            Return CType(NewRow(), LotVirementTiersRow)
        End Function

        Public Sub AddLotVirementTiersRow(ByVal row As LotVirementTiersRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class LotVirementTiersRow
        Inherits LotVirementRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class LotVirementVcomDataTable
        Inherits TableTypee(Of LotVirementVcomRow)

        Public Sub New()
            MyBase.New("LotVirementVcom", "ID:System.Int32", "DateOrdre:System.DateTime", "Reference", "Objet", "NumCompte", "NbrVirements:System.Int32")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LotVirementVcomRow(builder)
        End Function

        Public Function NewLotVirementVcomRow() As LotVirementVcomRow
            Return CType(NewRow(), LotVirementVcomRow)
        End Function

        Public Sub AddLotVirementVcomRow(ByVal row As LotVirementVcomRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class LotVirementVcomRow
        Inherits LotVirementRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' VirementTiers has eight columns. IDLot and IDTiers are the foreign keys that Lier ties to
    ''' LotVirementTiers.ID and Tiers.ID.
    ''' </summary>
    Public Class VirementTiersDataTable
        Inherits TableTypee(Of VirementTiersRow)

        Public Sub New()
            MyBase.New("VirementTiers", "ID:System.Int32", "IDLot:System.Int32", "NumVirement:System.Int32", "IDTiers:System.Int32", "Montant:System.Double", "NumRemise", "ReferenceInterne", "DateEcheance:System.DateTime")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VirementTiersRow(builder)
        End Function

        Public Function NewVirementTiersRow() As VirementTiersRow
            Return CType(NewRow(), VirementTiersRow)
        End Function

        Public Sub AddVirementTiersRow(ByVal row As VirementTiersRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Copies the parents' IDs into the row rather than linking rows, then adds it. The foreign
        ''' keys are checked at Rows.Add, so both parents must already be in this data set. With a
        ''' batch at ID -1 and a payee at 12, the row gets IDLot -1 and IDTiers 12.
        ''' </summary>
        Public Function AddVirementTiersRow(ByVal parentLotVirementTiers As LotVirementTiersRow, ByVal NumVirement As Integer, ByVal parentTiers As TiersRow, ByVal Montant As Double, ByVal NumRemise As String, ByVal ReferenceInterne As String, ByVal DateEcheance As Date) As VirementTiersRow
            Dim row As VirementTiersRow = NewVirementTiersRow()
            row.IDLot = parentLotVirementTiers.ID
            ' parentTiers and parentLotVirementTiers are read here, before any constraint check,
            ' so passing Nothing throws NullReferenceException.
            row.IDTiers = parentTiers.ID
            row.NumVirement = NumVirement
            row.Montant = Montant
            row.NumRemise = NumRemise
            row.ReferenceInterne = ReferenceInterne
            ' Unlike the VCOM overload, this one takes DateEcheance as its last parameter, after
            ' NumRemise and ReferenceInterne.
            row.DateEcheance = DateEcheance
            ' ID is not set here; the column's auto-number supplies it.
            Rows.Add(row)
            Return row
        End Function
    End Class

    Public Class VirementTiersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        ''' <summary>
        ''' Once the row is in the table, IDLot must match the ID of a LotVirementTiers row. While
        ''' that batch is unsaved, the value is negative.
        ''' </summary>
        Public Property IDLot As Integer
            Get
                Return CType(Me("IDLot"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDLot") = value
            End Set
        End Property

        Public Property NumVirement As Integer
            Get
                Return CType(Me("NumVirement"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumVirement") = value
            End Set
        End Property

        Public Property IDTiers As Integer
            Get
                Return CType(Me("IDTiers"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDTiers") = value
            End Set
        End Property

        Public Property Montant As Double
            Get
                Return CType(Me("Montant"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Montant") = value
            End Set
        End Property

        Public Property NumRemise As String
            Get
                Return CType(Me("NumRemise"), String)
            End Get
            Set(ByVal value As String)
                Me("NumRemise") = value
            End Set
        End Property

        Public Property ReferenceInterne As String
            Get
                Return CType(Me("ReferenceInterne"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceInterne") = value
            End Set
        End Property

        Public Property DateEcheance As Date
            Get
                Return CType(Me("DateEcheance"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DateEcheance") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' VirementVCOM has nine columns: the VirementTiers set with IDFournisseur in place of IDTiers,
    ''' plus ReferenceCommerciale.
    ''' </summary>
    Public Class VirementVCOMDataTable
        Inherits TableTypee(Of VirementVCOMRow)

        Public Sub New()
            MyBase.New("VirementVCOM", "ID:System.Int32", "IDLot:System.Int32", "NumVirement:System.Int32", "IDFournisseur:System.Int32", "Montant:System.Double", "DateEcheance:System.DateTime", "NumRemise", "ReferenceInterne", "ReferenceCommerciale")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VirementVCOMRow(builder)
        End Function

        Public Function NewVirementVCOMRow() As VirementVCOMRow
            Return CType(NewRow(), VirementVCOMRow)
        End Function

        Public Sub AddVirementVCOMRow(ByVal row As VirementVCOMRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The parameter order is batch, number, supplier, amount, due date, then NumRemise,
        ''' ReferenceInterne and ReferenceCommerciale. The Tiers overload takes the due date last
        ''' instead.
        ''' </summary>
        Public Function AddVirementVCOMRow(ByVal parentLotVirementVcom As LotVirementVcomRow, ByVal NumVirement As Integer, ByVal parentFournisseur As FournisseurRow, ByVal Montant As Double, ByVal DateEcheance As Date, ByVal NumRemise As String, ByVal ReferenceInterne As String, ByVal ReferenceCommerciale As String) As VirementVCOMRow
            Dim row As VirementVCOMRow = NewVirementVCOMRow()
            row.IDLot = parentLotVirementVcom.ID
            row.IDFournisseur = parentFournisseur.ID
            row.NumVirement = NumVirement
            row.Montant = Montant
            row.DateEcheance = DateEcheance
            row.NumRemise = NumRemise
            row.ReferenceInterne = ReferenceInterne
            row.ReferenceCommerciale = ReferenceCommerciale
            Rows.Add(row)
            Return row
        End Function
    End Class

    Public Class VirementVCOMRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property IDLot As Integer
            Get
                Return CType(Me("IDLot"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDLot") = value
            End Set
        End Property

        Public Property NumVirement As Integer
            Get
                Return CType(Me("NumVirement"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumVirement") = value
            End Set
        End Property

        ''' <summary>
        ''' IDFournisseur refers to Fournisseur.ID, not to NumFournisseur.
        ''' </summary>
        Public Property IDFournisseur As Integer
            Get
                Return CType(Me("IDFournisseur"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDFournisseur") = value
            End Set
        End Property

        Public Property Montant As Double
            Get
                Return CType(Me("Montant"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Montant") = value
            End Set
        End Property

        Public Property DateEcheance As Date
            Get
                Return CType(Me("DateEcheance"), Date)
            End Get
            Set(ByVal value As Date)
                Me("DateEcheance") = value
            End Set
        End Property

        Public Property NumRemise As String
            Get
                Return CType(Me("NumRemise"), String)
            End Get
            Set(ByVal value As String)
                Me("NumRemise") = value
            End Set
        End Property

        Public Property ReferenceInterne As String
            Get
                Return CType(Me("ReferenceInterne"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceInterne") = value
            End Set
        End Property

        Public Property ReferenceCommerciale As String
            Get
                Return CType(Me("ReferenceCommerciale"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceCommerciale") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' VirementSalarie has eight columns and, unlike the other two transfer tables, no
    ''' DateEcheance.
    ''' </summary>
    Public Class VirementSalarieDataTable
        Inherits TableTypee(Of VirementSalarieRow)

        Public Sub New()
            MyBase.New("VirementSalarie", "ID:System.Int32", "IDLot:System.Int32", "NumVirement:System.Int32", "IDSalarie:System.Int32", "Montant:System.Double", "NumRemise", "ReferenceInterne", "ReferenceCommerciale")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New VirementSalarieRow(builder)
        End Function

        Public Function NewVirementSalarieRow() As VirementSalarieRow
            Return CType(NewRow(), VirementSalarieRow)
        End Function

        Public Sub AddVirementSalarieRow(ByVal row As VirementSalarieRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Follows the same steps as the other two overloads: copy the parent IDs, set the fields,
        ''' then add and return the row. The salary batch and the employee must already be in the
        ''' data set for the foreign keys to accept it.
        ''' </summary>
        Public Function AddVirementSalarieRow(ByVal parentLotVirementSalaire As LotVirementSalaireRow, ByVal NumVirement As Integer, ByVal parentSalarie As SalarieRow, ByVal Montant As Double, ByVal NumRemise As String, ByVal ReferenceInterne As String, ByVal ReferenceCommerciale As String) As VirementSalarieRow
            Dim row As VirementSalarieRow = NewVirementSalarieRow()
            row.IDLot = parentLotVirementSalaire.ID
            row.IDSalarie = parentSalarie.ID
            row.NumVirement = NumVirement
            row.Montant = Montant
            row.NumRemise = NumRemise
            row.ReferenceInterne = ReferenceInterne
            row.ReferenceCommerciale = ReferenceCommerciale
            Rows.Add(row)
            Return row
        End Function
    End Class

    Public Class VirementSalarieRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property ID As Integer
            Get
                Return CType(Me("ID"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ID") = value
            End Set
        End Property

        Public Property IDLot As Integer
            Get
                Return CType(Me("IDLot"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDLot") = value
            End Set
        End Property

        Public Property NumVirement As Integer
            Get
                Return CType(Me("NumVirement"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("NumVirement") = value
            End Set
        End Property

        ''' <summary>
        ''' IDSalarie refers to the auto-numbered Salarie.ID, so the cascade rule changes it
        ''' whenever that ID changes.
        ''' </summary>
        Public Property IDSalarie As Integer
            Get
                Return CType(Me("IDSalarie"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("IDSalarie") = value
            End Set
        End Property

        Public Property Montant As Double
            Get
                Return CType(Me("Montant"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Montant") = value
            End Set
        End Property

        Public Property NumRemise As String
            Get
                Return CType(Me("NumRemise"), String)
            End Get
            Set(ByVal value As String)
                Me("NumRemise") = value
            End Set
        End Property

        Public Property ReferenceInterne As String
            Get
                Return CType(Me("ReferenceInterne"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceInterne") = value
            End Set
        End Property

        Public Property ReferenceCommerciale As String
            Get
                Return CType(Me("ReferenceCommerciale"), String)
            End Get
            Set(ByVal value As String)
                Me("ReferenceCommerciale") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Agents has 13 columns and no ID, so it has no primary key. Every column but Montant is a
    ''' String, DateNaissance included.
    ''' </summary>
    Public Class AgentsDataTable
        Inherits TableTypee(Of AgentsRow)

        Public Sub New()
            MyBase.New("Agents", "Matricule", "Nom", "Prenom", "DateNaissance", "LieuNaissance", "Nationalite", "CIN", "Adresse", "Email", "Tel", "Fonction", "CodeOp", "Montant:System.Double")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New AgentsRow(builder)
        End Function

        Public Function NewAgentsRow() As AgentsRow
            Return CType(NewRow(), AgentsRow)
        End Function

        Public Sub AddAgentsRow(ByVal row As AgentsRow)
            Rows.Add(row)
        End Sub
    End Class

    Public Class AgentsRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Matricule As String
            Get
                Return CType(Me("Matricule"), String)
            End Get
            Set(ByVal value As String)
                Me("Matricule") = value
            End Set
        End Property

        Public Property Nom As String
            Get
                Return CType(Me("Nom"), String)
            End Get
            Set(ByVal value As String)
                Me("Nom") = value
            End Set
        End Property

        Public Property Prenom As String
            Get
                Return CType(Me("Prenom"), String)
            End Get
            Set(ByVal value As String)
                Me("Prenom") = value
            End Set
        End Property

        ''' <summary>
        ''' DateNaissance is stored as text, so it comes back exactly as it was written, with no
        ''' date parsing.
        ''' </summary>
        Public Property DateNaissance As String
            Get
                Return CType(Me("DateNaissance"), String)
            End Get
            Set(ByVal value As String)
                Me("DateNaissance") = value
            End Set
        End Property

        Public Property LieuNaissance As String
            Get
                Return CType(Me("LieuNaissance"), String)
            End Get
            Set(ByVal value As String)
                Me("LieuNaissance") = value
            End Set
        End Property

        Public Property Nationalite As String
            Get
                Return CType(Me("Nationalite"), String)
            End Get
            Set(ByVal value As String)
                Me("Nationalite") = value
            End Set
        End Property

        Public Property CIN As String
            Get
                Return CType(Me("CIN"), String)
            End Get
            Set(ByVal value As String)
                Me("CIN") = value
            End Set
        End Property

        Public Property Adresse As String
            Get
                Return CType(Me("Adresse"), String)
            End Get
            Set(ByVal value As String)
                Me("Adresse") = value
            End Set
        End Property

        Public Property Email As String
            Get
                Return CType(Me("Email"), String)
            End Get
            Set(ByVal value As String)
                Me("Email") = value
            End Set
        End Property

        Public Property Tel As String
            Get
                Return CType(Me("Tel"), String)
            End Get
            Set(ByVal value As String)
                Me("Tel") = value
            End Set
        End Property

        Public Property Fonction As String
            Get
                Return CType(Me("Fonction"), String)
            End Get
            Set(ByVal value As String)
                Me("Fonction") = value
            End Set
        End Property

        Public Property CodeOp As String
            Get
                Return CType(Me("CodeOp"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeOp") = value
            End Set
        End Property

        ''' <summary>
        ''' Montant is the only Double column in Agents.
        ''' </summary>
        Public Property Montant As Double
            Get
                Return CType(Me("Montant"), Double)
            End Get
            Set(ByVal value As Double)
                Me("Montant") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Operation pairs CodeOp with NomOperation, both String, with no key and no relation.
    ''' </summary>
    Public Class OperationDataTable
        Inherits TableTypee(Of OperationRow)

        Public Sub New()
            MyBase.New("Operation", "CodeOp", "NomOperation")
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New OperationRow(builder)
        End Function

        Public Function NewOperationRow() As OperationRow
            Return CType(NewRow(), OperationRow)
        End Function

        Public Sub AddOperationRow(ByVal row As OperationRow)
            Rows.Add(row)
        End Sub
    End Class

    ''' <summary>
    ''' Like the other row classes, this one is built only by its table's NewRowFromBuilder.
    ''' </summary>
    Public Class OperationRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property CodeOp As String
            Get
                Return CType(Me("CodeOp"), String)
            End Get
            Set(ByVal value As String)
                Me("CodeOp") = value
            End Set
        End Property

        Public Property NomOperation As String
            Get
                Return CType(Me("NomOperation"), String)
            End Get
            Set(ByVal value As String)
                Me("NomOperation") = value
            End Set
        End Property
    End Class
End Class
