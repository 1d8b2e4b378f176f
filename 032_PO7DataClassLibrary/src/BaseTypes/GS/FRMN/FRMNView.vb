' Models FRMN records as a table of six columns, three child tables tied to each row's PKEY, and a
' view that shows the table's columns again under FRMN_-prefixed names for binding. FRMNView
' either builds an FRMNTable for a document or receives one, then wraps each FRMNRow in an
' FRMNRowView through NewRow. When built for a document, FRMNTable creates its child tables first
' and then relations from its PKEY to each child's REFPKEY. FRMNRow finds child rows through
' indexes on REFPKEY, and its user-data accessors add a child row when none exists, so even a read
' can change the data. The two user-data tables share one column layout and take their primary key
' from the row identifier.
Imports ObroFen.Data
Imports PO7DataClassLibrary.BaseTypes.GS.FRMN
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports System.ComponentModel


Namespace BaseTypes.GS.FRMN
Partial Public Class FRMNView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View columns, each wrapping the FRMNTable column of the same suffix. They are assigned only
    ''' in CreateColumns, so they and the read-only properties that return them stay Nothing until
    ''' that override has run.
    ''' </summary>
    Protected _FRMN_BEZEICHNUNGColumn As ModelColumn(Of String, String)

    Protected _FRMN_IMAGEColumn As ModelColumn(Of Byte(), Byte())

    Protected _FRMN_IMAGEALIGNColumn As ModelColumn(Of Integer, Integer)

    Protected _FRMN_MASKCOLORColumn As ModelColumn(Of Double, Double)

    Protected _FRMN_PKEYColumn As ModelColumn(Of String, String)

    Protected _FRMN_TEXTALIGNColumn As ModelColumn(Of Integer, Integer)

    ''' <summary>
    ''' Builds a new FRMNTable bound to the document and passes it on. MyClass makes the call go to
    ''' this class's table constructor, not to an override in a derived class.
    ''' </summary>
    Public Sub New(document As FRMNDocument)
        MyClass.New(New FRMNTable(document))
    End Sub

    ''' <summary>
    ''' Registers the table under the name "FRMN". CreateColumns later looks it up with that same
    ''' key, so the two strings must stay equal.
    ''' </summary>
    Public Sub New(mt As FRMNTable)
        MyBase.New("FRMN", mt)
    End Sub

    ''' <summary>
    ''' Builds a view of FRMN rows reached from a parent FRMNRowView through the given relation. The
    ''' base class works out the rows.
    ''' </summary>
    Public Sub New(parentRow As FRMNRowView, relation As ModelRelation)
        MyBase.New("FRMN", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload, but the parent is a raw FRMNRow instead of its view wrapper.
    ''' </summary>
    Public Sub New(parentRow As FRMNTable.FRMNRow, relation As ModelRelation)
        MyBase.New("FRMN", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Pairs each view column with its table column and adds the pairs in alphabetical order of
    ''' suffix. That order is the view's column order, not the table's.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The "FRMN" key matches the name passed to the base constructors. If the registered table
        ' is not an FRMNTable, CType throws InvalidCastException.
        Dim mt = CType(_tables.Value("FRMN"), FRMNTable)

        ' Each view column gets its view name, the table column it wraps, Nothing, a default value
        ' and an empty array. String and byte-array columns use Nothing as their default.
        _FRMN_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FRMN_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing, {})
        Columns.Add(_FRMN_BEZEICHNUNGColumn)
        _FRMN_IMAGEColumn = New ModelColumn(Of Byte(), Byte())("FRMN_IMAGE", mt.IMAGEColumn, Nothing, Nothing, {})
        Columns.Add(_FRMN_IMAGEColumn)
        ' Integer columns get 0 as their view default, so IMAGEALIGN and TEXTALIGN start at 0
        ' here.
        _FRMN_IMAGEALIGNColumn = New ModelColumn(Of Integer, Integer)("FRMN_IMAGEALIGN", mt.IMAGEALIGNColumn, Nothing, 0, {})
        Columns.Add(_FRMN_IMAGEALIGNColumn)
        ' MASKCOLOR uses Double.NaN as its view default, the same value the table's MASKCOLOR
        ' column is given when it is created. Tests against NaN must use Double.IsNaN, because NaN
        ' = NaN is False.
        _FRMN_MASKCOLORColumn = New ModelColumn(Of Double, Double)("FRMN_MASKCOLOR", mt.MASKCOLORColumn, Nothing, Double.NaN, {})
        Columns.Add(_FRMN_MASKCOLORColumn)
        _FRMN_PKEYColumn = New ModelColumn(Of String, String)("FRMN_PKEY", mt.PKEYColumn, Nothing, Nothing, {})
        Columns.Add(_FRMN_PKEYColumn)
        _FRMN_TEXTALIGNColumn = New ModelColumn(Of Integer, Integer)("FRMN_TEXTALIGN", mt.TEXTALIGNColumn, Nothing, 0, {})
        Columns.Add(_FRMN_TEXTALIGNColumn)
    End Sub


    ''' <summary>
    ''' Read-only access to the view columns. FRMNRowView's properties read and write through these
    ''' getters.
    ''' </summary>
    Public ReadOnly Property FRMN_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _FRMN_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property FRMN_IMAGEColumn As ModelColumn(Of Byte(), Byte())
        Get
            Return _FRMN_IMAGEColumn
        End Get
    End Property

    Public ReadOnly Property FRMN_IMAGEALIGNColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRMN_IMAGEALIGNColumn
        End Get
    End Property

    Public ReadOnly Property FRMN_MASKCOLORColumn As ModelColumn(Of Double, Double)
        Get
            Return _FRMN_MASKCOLORColumn
        End Get
    End Property

    Public ReadOnly Property FRMN_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _FRMN_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property FRMN_TEXTALIGNColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _FRMN_TEXTALIGNColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each table row in an FRMNRowView bound to this view. An inner row of any type other
    ''' than FRMNRow makes CType throw.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New FRMNRowView(Me, CType(innerRow, FRMNTable.FRMNRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type, which must agree with what NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(FRMNRowView)
        End Get
    End Property


#Region "Eigenschaftsgruppen"

    ''' <summary>
    ''' The FRMN table. Its public column fields are the definitions that FRMNRow and FRMNView both
    ''' read.
    ''' </summary>
    Public Class FRMNTable

        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Assigned in both constructors before AddColumns runs, and read-only afterwards. PKEY is
        ''' the only column marked as primary key.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly MASKCOLORColumn As ModelColumn(Of Double)
        Public ReadOnly IMAGEColumn As ModelColumn(Of Byte())
        Public ReadOnly TEXTALIGNColumn As ModelColumn(Of Integer)
        Public ReadOnly IMAGEALIGNColumn As ModelColumn(Of Integer)

        ''' <summary>
        ''' Builds the bare column set with no document, no child tables and no relations. Clone
        ''' uses this constructor to get an empty instance for InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FRMN")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            MASKCOLORColumn = New ModelColumn(Of Double)("MASKCOLOR", Double.NaN)
            IMAGEColumn = New ModelColumn(Of Byte())("IMAGE")
            TEXTALIGNColumn = New ModelColumn(Of Integer)("TEXTALIGN")
            IMAGEALIGNColumn = New ModelColumn(Of Integer)("IMAGEALIGN")
            ' The columns must be in Columns before InitClass runs, so this order is kept in both
            ' constructors.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds the full table for a document. Steps run in this order: columns, child tables,
        ''' relations, InitClass.
        ''' </summary>
        Public Sub New(document As FRMNDocument)
            MyBase.New("FRMN", document)
            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
            MASKCOLORColumn = New ModelColumn(Of Double)("MASKCOLOR", Double.NaN)
            IMAGEColumn = New ModelColumn(Of Byte())("IMAGE")
            TEXTALIGNColumn = New ModelColumn(Of Integer)("TEXTALIGN")
            IMAGEALIGNColumn = New ModelColumn(Of Integer)("IMAGEALIGN")
            AddColumns()
            ' Runs before the relations because each relation names a column of a child table by
            ' that table's name.
            CreateChildTables()
            ' Joins this table's PKEY to the child's REFPKEY. The same pattern is used for all
            ' three child tables, and each call passes True as its last argument.
            CreateRelation("FRMN_DOMAINSCHEMEBER", Columns.Column("PKEY"), Column("DOMAINSCHEMEBER", "REFPKEY"), True)
            CreateRelation("FRMN_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("FRMN_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' InitClone receives an instance from the protected constructor, so the new table starts
        ''' without child tables or relations of its own.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FRMNTable)
        End Function

        ''' <summary>
        ''' Adds the column fields to Columns in declaration order, which sets the table's column
        ''' order.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(MASKCOLORColumn)
            Columns.Add(IMAGEColumn)
            Columns.Add(TEXTALIGNColumn)
            Columns.Add(IMAGEALIGNColumn)
        End Sub

        ''' <summary>
        ''' Each child table receives this table as its parent through its constructor and is not
        ''' kept anywhere after the call. The relations then find the tables by name. Overridable,
        ''' so a derived table can supply other child tables.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim domainSchemeTable As New DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable(Me)
            Dim modifiedByTable As New FRMNView.USERDATAENIDBERTable(Me)
            Dim authorTable As New FRMNView.USERDATZUIDBERTable(Me)
        End Sub

        ''' <summary>
        ''' Ignores both arguments and returns a new FRMNView over this table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New FRMNView(Me)
        End Function

        ''' <summary>
        ''' Gives every new FRMN row the shared initialPrimaryKeyValue from ModelTable as its key.
        ''' The child tables use each row's own RowIdentifier instead.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates the row through InitRow, so a new row already holds the initial key value. The
        ''' row is not added to the table here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FRMNRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FRMNRow)
            End Get
        End Property

        ''' <summary>
        ''' Normal, where both user-data child tables report Userdated.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Normal
            End Get
        End Property

        ''' <summary>
        ''' Typed row of FRMNTable. Each property casts _container to FRMNTable to get the column it
        ''' reads or writes.
        ''' </summary>
        Public Class FRMNRow


            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FRMNTable)
                MyBase.New(table)
            End Sub


            ''' <summary>
            ''' The DirectCast throws InvalidCastException if the row's container is not an
            ''' FRMNTable.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, FRMNTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FRMNTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, FRMNTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, FRMNTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' A row that has never been given a MASKCOLOR reads back the column default,
            ''' Double.NaN, not 0.
            ''' </summary>
            Public Property MASKCOLOR As Double
                Get
                    Return [Get](DirectCast(_container, FRMNTable).MASKCOLORColumn)
                End Get
                Set(value As Double)
                    [Set](DirectCast(_container, FRMNTable).MASKCOLORColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns whatever Byte() the row stores; this property makes no copy of its own.
            ''' </summary>
            Public Property IMAGE As Byte()
                Get
                    Return [Get](DirectCast(_container, FRMNTable).IMAGEColumn)
                End Get
                Set(value As Byte())
                    [Set](DirectCast(_container, FRMNTable).IMAGEColumn, value)
                End Set
            End Property

            Public Property TEXTALIGN As Integer
                Get
                    Return [Get](DirectCast(_container, FRMNTable).TEXTALIGNColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, FRMNTable).TEXTALIGNColumn, value)
                End Set
            End Property

            Public Property IMAGEALIGN As Integer
                Get
                    Return [Get](DirectCast(_container, FRMNTable).IMAGEALIGNColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, FRMNTable).IMAGEALIGNColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the rowIndex-th DOMAINSCHEMEBER child of this row. The rows come from an
            ''' index on REFPKEY, keyed by this row's PKEY. As a Default property, it lets callers
            ''' write row(0).
            ''' </summary>
            Default Public ReadOnly Property DOMAINSCHEMEBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("DOMAINSCHEMEBER"), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable)
                    ' Gets the index on REFPKEY, asks for the rows whose REFPKEY equals this row's
                    ' PKEY, and keeps that collection in rows.
                    Dim rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)

                    ' A rowIndex smaller than the count is an existing row and is returned
                    ' directly. A rowIndex equal to or beyond the count needs new rows.
                    If Not rows.Count > rowIndex Then

                        ' Without ensureRow, a missing position returns Nothing and nothing is
                        ' created.
                        If Not ensureRow Then Return Nothing

                        ' Adds child rows until position rowIndex exists, so the loop counts on
                        ' each added row appearing in rows. Example: with one child and rowIndex
                        ' 2, it adds rows with IDX 1 and 2, then returns the one with IDX 2.
                        Do Until rows.Count > rowIndex
                            Dim row = CType(childTable.NewRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
                            ' Replaces the key that InitRow set with a new GUID in "N" form, 32
                            ' hex digits without hyphens.
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX is the count of rows before the add, so new rows are numbered
                            ' after the existing ones.
                            row.IDX = rows.Count
                            childTable.AddRow(row)
                        Loop
                    End If

                    ' Reads position rowIndex of the matching rows. A negative rowIndex never
                    ' reaches the add loop and fails here.
                    Return CType(rows(rowIndex), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)

                End Get
            End Property


            ''' <summary>
            ''' Finds a child by this row's PKEY together with an IDDB value. skipRows picks which
            ''' match to return when several share that IDDB, so 0 means the first match.
            ''' </summary>
            Default Public ReadOnly Property DOMAINSCHEMEBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("DOMAINSCHEMEBER"), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable)
                    ' Uses a second index on REFPKEY and IDDB, so only children with this PKEY and
                    ' this id are counted.
                    Dim rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(PKEY, id)

                    If Not rows.Count > skipRows Then

                        If Not ensureRow Then Return Nothing

                        ' Adds rows that carry this id until position skipRows exists. Example: id
                        ' "a" has no rows and skipRows is 1, so rows with IDX 0 and 1 are added
                        ' and the second one is returned.
                        Do Until rows.Count > skipRows
                            Dim row = CType(childTable.NewRow, DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
                            row.PKEY = Guid.NewGuid.ToString("N")
                            row.REFPKEY = PKEY
                            ' IDX counts only the rows with the same id. Numbering therefore
                            ' starts again for each IDDB value instead of running across all of
                            ' this row's children.
                            row.IDX = rows.Count
                            row.IDDB = id
                            childTable.AddRow(row)
                        Loop
                    End If

                    ' A negative skipRows skips creation and fails here, in the same way as the
                    ' index overload.
                    Return CType(rows(skipRows), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)

                End Get
            End Property


            ''' <summary>
            ''' Lists all DOMAINSCHEMEBER children of this row from the REFPKEY index without
            ''' creating any rows.
            ''' </summary>
            Public ReadOnly Property DOMAINSCHEMEBER_Rows() As IEnumerable(Of DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("DOMAINSCHEMEBER"), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable)
                    Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Lists the children whose IDDB equals id, using the composite index. It never adds
            ''' rows.
            ''' </summary>
            Public ReadOnly Property DOMAINSCHEMEBER_Rows(ByVal id As String) As IEnumerable(Of DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("DOMAINSCHEMEBER"), DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable)
                    Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn, childTable.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of DOMAINSCHEMEBERView.DOMAINSCHEMEBERTable.DOMAINSCHEMEBERRow)

                End Get
            End Property

            ''' <summary>
            ''' Maps a position to the IDDB stored there. A read never creates rows. A write creates
            ''' any missing rows up to index and then sets IDDB.
            ''' </summary>
            Public Property DOMAINSCHEMEId(ByVal index As Integer) As String
                Get
                    ' The null-conditional operator returns Nothing when no child exists at index.
                    Return DOMAINSCHEMEBER_Row(index, False)?.IDDB
                End Get
                Set(ByVal value As String)
                    ' ensureRow True means that assigning past the end fills the gap with new rows
                    ' whose IDDB is left unset.
                    DOMAINSCHEMEBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes VALUEDB of the child found by id and skipRows. A read of a missing
            ''' child returns Nothing. A write creates it with IDDB set to id.
            ''' </summary>
            Public Property DOMAINSCHEMEEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    Dim r = DOMAINSCHEMEBER_Row(id, False, skipRows)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    ' Can add up to skipRows + 1 rows, all carrying this id, before setting
                    ' VALUEDB on the last one.
                    DOMAINSCHEMEBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Same as the id overload but looks the child up by position. Rows created by a write
            ''' have no IDDB.
            ''' </summary>
            Public Property DOMAINSCHEMEEl(ByVal index As Integer) As String
                Get
                    Dim r = DOMAINSCHEMEBER_Row(index, False)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    DOMAINSCHEMEBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Returns this row's USERDATAENIDBER child and adds one if none exists yet. Every read
            ''' can therefore change the child table.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
                    ' When several children share this PKEY, the first row in the index is
                    ' returned and the rest are ignored.
                    If rows.Count <> 0 Then Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

                    ' The new row gets a GUID key and REFPKEY. IDX is not set, so it keeps the
                    ' column default.
                    Dim row = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                    row.PKEY = Guid.NewGuid.ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row


                End Get
            End Property

            ''' <summary>
            ''' The modifier value lives in the USERDATAENIDBER child row and not in an FRMN column.
            ''' </summary>
            Public Property LastModifiedBy() As String
                Get
                    ' Reading goes through USERDATAENIDBER_Row, which adds the child row if it is
                    ' missing.
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' With evaluates USERDATAENIDBER_Row once, so the compare and both writes act
                    ' on the same child row.
                    With USERDATAENIDBER_Row
                        ' Writes only when CommonFunctions.Compare.String reports the stored value
                        ' and the new value as different, so an assignment of an equal value
                        ' changes no column.
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' Sets VALUE to the same text as VALUEDB, so after a change made here,
                            ' LastModifiedBy_DESC returns the new value.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE, not VALUEDB. Like the getter above, it creates the child row if none
            ''' exists.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create accessor for the USERDATZUIDBER child. It works the same way as
            ''' USERDATAENIDBER_Row: the first match wins, and a missing row is added during a read.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim childTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
                    If rows.Count <> 0 Then Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

                    Dim row = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                    row.PKEY = Guid.NewGuid.ToString("N")
                    row.REFPKEY = PKEY
                    childTable.AddRow(row)
                    Return row


                End Get
            End Property

            ''' <summary>
            ''' Stored in VALUEDB of the USERDATZUIDBER child. A write is skipped when
            ''' Compare.String finds the value unchanged, and a change also copies the value into
            ''' VALUE.
            ''' </summary>
            Public Property Author() As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Reads VALUE of the USERDATZUIDBER child and adds that child first if it does not
            ''' exist.
            ''' </summary>
            Public ReadOnly Property Author_DESC() As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Child table holding one user value per FRMN row, linked through REFPKEY. It has the same
    ''' thirteen columns as USERDATZUIDBERTable.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The ID* and VALUE* groups have the same suffixes. Only REFPKEY, IDDB, VALUE and VALUEDB
        ''' are written by the FRMN row accessors.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Bare instance with no parent, used only by Clone to hand InitClone an empty table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passes the FRMN table to the base constructor as parent. FRMNTable.CreateChildTables
        ''' calls this constructor before the relations are created.
        ''' </summary>
        Public Sub New(parentTable As FRMNTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone is built without a parent table, from the protected constructor.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ''' <summary>
        ''' Sets the column order. Both constructors call it before InitClass.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Uses the row's own RowIdentifier as the initial primary key. The FRMN row accessors
        ''' replace it with a GUID afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Userdated, which sets this table apart from the FRMN table's Normal kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Userdated
            End Get
        End Property

        ''' <summary>
        ''' Typed row whose properties read and write through the columns of its
        ''' USERDATAENIDBERTable container.
        ''' </summary>
        Public Class USERDATAENIDBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Set only by the DOMAINSCHEMEBER-style creation paths in this code. Rows added by
            ''' USERDATAENIDBER_Row keep the column default.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FRMNRow does not read or write this column on USERDATAENIDBER rows. LastModifiedBy
            ''' uses VALUEDB and VALUE.
            ''' </summary>
            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by LastModifiedBy_DESC. LastModifiedBy writes it together with VALUEDB whenever
            ''' the stored value changes.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The value LastModifiedBy returns and compares against before any write.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Second user-data child table, used by FRMNRow.Author. It has the same columns, key rule and
    ''' table kind as USERDATAENIDBERTable.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Same layout as in USERDATAENIDBERTable. REFPKEY links each row to the PKEY of an FRMN
        ''' row.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Parameterless instance with no parent, used by Clone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Links the table to its FRMN parent table. It is built inside
        ''' FRMNTable.CreateChildTables.
        ''' </summary>
        Public Sub New(parentTable As FRMNTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            IDColumn = New ModelColumn(Of String)("ID")
            IDFICColumn = New ModelColumn(Of String)("IDFIC")
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
            IDDBColumn = New ModelColumn(Of String)("IDDB")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the parentless constructor before InitClone runs.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(IDColumn)
            Columns.Add(IDFICColumn)
            Columns.Add(IDQMODEColumn)
            Columns.Add(IDINFOCONDPARAMColumn)
            Columns.Add(IDDBColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' The initial key is the RowIdentifier. USERDATZUIDBER_Row overwrites it with a GUID after
        ''' creating the row.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Reports Userdated, like the other user-data table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Userdated
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable. Each property casts _container to that table to find
        ''' its column.
        ''' </summary>
        Public Class USERDATZUIDBERRow

            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub


            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Not touched by the FRMN row's Author accessors.
            ''' </summary>
            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Read by Author_DESC. Author writes it together with VALUEDB when the value changes.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Holds the value that Author returns and compares against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

#End Region


    Partial Public Class FRMNRowView
        Inherits ModelRowView

        ''' <summary>
        ''' FRMNRowView properties go through the view's FRMN_ columns, which wrap the table
        ''' columns. DisplayName gives UI components that read DisplayNameAttribute a label without
        ''' the FRMN_ prefix.
        ''' </summary>
        <DisplayName("BEZEICHNUNG")>
        Public Property FRMN_BEZEICHNUNG As String
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FRMNView).FRMN_BEZEICHNUNGColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Byte-array column passed through the view. Its view default is Nothing.
        ''' </summary>
        <DisplayName("IMAGE")>
        Public Property FRMN_IMAGE As Byte()
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_IMAGEColumn)
            End Get
            Set(value As Byte())
                [Set](DirectCast(_container, FRMNView).FRMN_IMAGEColumn, value)
            End Set
        End Property

        <DisplayName("IMAGEALIGN")>
        Public Property FRMN_IMAGEALIGN As Integer
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_IMAGEALIGNColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, FRMNView).FRMN_IMAGEALIGNColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads back Double.NaN when no value has been set, following the view column's default.
        ''' </summary>
        <DisplayName("MASKCOLOR")>
        Public Property FRMN_MASKCOLOR As Double
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_MASKCOLORColumn)
            End Get
            Set(value As Double)
                [Set](DirectCast(_container, FRMNView).FRMN_MASKCOLORColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Exposes the row key through the view. A new row holds ModelTable.initialPrimaryKeyValue
        ''' until the key is assigned.
        ''' </summary>
        <DisplayName("PKEY")>
        Public Property FRMN_PKEY As String
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_PKEYColumn)
            End Get
            Set(value As String)
                [Set](DirectCast(_container, FRMNView).FRMN_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("TEXTALIGN")>
        Public Property FRMN_TEXTALIGN As Integer
            Get
                Return [Get](DirectCast(_container, FRMNView).FRMN_TEXTALIGNColumn)
            End Get
            Set(value As Integer)
                [Set](DirectCast(_container, FRMNView).FRMN_TEXTALIGNColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
