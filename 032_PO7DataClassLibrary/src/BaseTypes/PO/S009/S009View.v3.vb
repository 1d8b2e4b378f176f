' Defines a data view over a five-column table named "S009" and the two child tables that hang off
' it by key. The nested S009Table builds its own columns, creates the USERDATZUIDBER and
' USERDATAENIDBER child tables, and links each child's REFPKEY to the parent's PKEY. S009View
' wraps each table column in a view column prefixed "S009_", and S009RowView exposes those as
' typed properties. S009Row reaches its single child row per relation through a get-or-create
' accessor, which adds a child row on first read. The Author and LastModifiedBy properties read
' and write that child's value columns.
Option Strict On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.S009
  Partial Public Class S009View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Backing fields for the view columns; they stay Nothing until CreateColumns runs, so the
    ''' public column properties and S009RowView accessors depend on that call having happened.
    ''' </summary>
    Protected _S009_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _S009_IDSHORTColumn As ModelColumn(Of String, String)
    Protected _S009_ISPATORGLANGColumn As ModelColumn(Of Int16, Int16)
    Protected _S009_LANGUAGEColumn As ModelColumn(Of String, String)
    Protected _S009_PKEYColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a fresh S009Table, with its child tables and relations, for the given document, then
    ''' defers to the table-based constructor.
    ''' </summary>
    Public Sub New(document As S009Document)
      MyClass.New(New S009Table(document))
    End Sub

    ''' <summary>
    ''' The base view is registered under S009Table.TABLENAME, which is the key CreateColumns later
    ''' uses to fetch the table back out of _tables.
    ''' </summary>
    Public Sub New(ByVal mt As S009Table)
      MyBase.New(S009Table.TABLENAME, mt)
    End Sub

    ''' <summary>
    ''' Creates a view of rows reached from a parent row view through the given relation, still
    ''' keyed by the S009 table name.
    ''' </summary>
    Public Sub New(ByVal parentRow As S009RowView, ByVal relation As ModelRelation)
      MyBase.New(S009Table.TABLENAME, parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the row-view overload but starts from a raw S009Row instead of its view wrapper.
    ''' </summary>
    Public Sub New(ByVal parentRow As S009Table.S009Row, ByVal relation As ModelRelation)
      MyBase.New(S009Table.TABLENAME, parentRow, relation)
    End Sub

    ''' <summary>
    ''' Mirrors each S009Table column as a view column named "S009_" plus the source column name,
    ''' and adds them to Columns in this order: BEZEICHNUNG, IDSHORT, ISPATORGLANG, LANGUAGE, PKEY.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The entry under "S009" must be an S009Table; any other table type makes this CType throw
      ' an InvalidCastException.
      Dim src = CType(_tables.Value(S009Table.TABLENAME), S009Table)

      Dim sourceColumn As ModelColumn

      ' The view column's value types must match the source column's type (String here, Int16 for
      ' ISPATORGLANG), or the typed Get/Set in S009RowView would not line up.
      sourceColumn = src.BEZEICHNUNGColumn
      _S009_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S009_BEZEICHNUNG", sourceColumn)
      Columns.Add(_S009_BEZEICHNUNGColumn)

      sourceColumn = src.IDSHORTColumn
      _S009_IDSHORTColumn = New ModelColumn(Of String, String)("S009_IDSHORT", sourceColumn)
      Columns.Add(_S009_IDSHORTColumn)

      sourceColumn = src.ISPATORGLANGColumn
      _S009_ISPATORGLANGColumn = New ModelColumn(Of Int16, Int16)("S009_ISPATORGLANG", sourceColumn)
      Columns.Add(_S009_ISPATORGLANGColumn)

      sourceColumn = src.LANGUAGEColumn
      _S009_LANGUAGEColumn = New ModelColumn(Of String, String)("S009_LANGUAGE", sourceColumn)
      Columns.Add(_S009_LANGUAGEColumn)

      sourceColumn = src.PKEYColumn
      _S009_PKEYColumn = New ModelColumn(Of String, String)("S009_PKEY", sourceColumn)
      Columns.Add(_S009_PKEYColumn)

    End Sub

    ''' <summary>
    ''' Read-only accessors for the view columns; each returns Nothing if CreateColumns has not yet
    ''' been called.
    ''' </summary>
    Public ReadOnly Property S009_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _S009_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property S009_IDSHORTColumn As ModelColumn(Of String, String)
      Get
        Return _S009_IDSHORTColumn
      End Get
    End Property

    Public ReadOnly Property S009_ISPATORGLANGColumn As ModelColumn(Of Int16, Int16)
      Get
        Return _S009_ISPATORGLANGColumn
      End Get
    End Property

    Public ReadOnly Property S009_LANGUAGEColumn As ModelColumn(Of String, String)
      Get
        Return _S009_LANGUAGEColumn
      End Get
    End Property

    Public ReadOnly Property S009_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _S009_PKEYColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps a table row in an S009RowView bound to this view; innerRow must be an S009Row,
    ''' otherwise the cast throws.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New S009RowView(Me, CType(innerRow, S009Table.S009Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(S009RowView)
      End Get
    End Property


#Region "Class S009Table"

    ''' <summary>
    ''' Typed table for the "S009" data, with PKEY as primary key and two child tables that each
    ''' hold per-row values keyed by REFPKEY.
    ''' </summary>
    Public Class S009Table
      Inherits ObroFen.Data.Specialized.ModelTable

      Public Const TABLENAME As String = "S009"

      ''' <summary>
      ''' PKEY is flagged as the primary key; InitRow seeds it on every new row, and the child
      ''' tables' REFPKEY values point at it.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
      Public ReadOnly IDSHORTColumn As New ModelColumn(Of String)("IDSHORT")
      Public ReadOnly LANGUAGEColumn As New ModelColumn(Of String)("LANGUAGE")
      Public ReadOnly ISPATORGLANGColumn As New ModelColumn(Of Int16)("ISPATORGLANG")

      ''' <summary>
      ''' Used by Clone: it adds the columns and runs InitClass but creates no child tables or
      ''' relations here, so a clone only has those if InitClone supplies them.
      ''' </summary>
      Protected Sub New()
        MyBase.New(TABLENAME)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order matters: columns must exist before CreateRelation looks up "PKEY", and the child
      ''' tables must exist before their REFPKEY columns are looked up by table name.
      ''' </summary>
      Public Sub New(document As S009Document)
        MyBase.New(TABLENAME, document)
        AddColumns()
        ' The two child-table constructors receive this table as parent; the relations below and
        ' the row accessors later find the child tables by name rather than through the local
        ' variable.
        CreateChildTables()
        ' Links parent PKEY to child REFPKEY for each child table; both relations pass True as the
        ' last argument.
        CreateRelation("S009_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("S009_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the clone from the parameterless constructor, then lets InitClone fill it from this
      ''' instance.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New S009Table)
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(IDSHORTColumn)
        Columns.Add(LANGUAGEColumn)
        Columns.Add(ISPATORGLANGColumn)
      End Sub

      ''' <summary>
      ''' Overridable so a derived table can build a different set of child tables; the public
      ''' constructor calls it before creating the relations, which rely on both tables named here.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim table As ObroFen.Data.Specialized.ModelTable

        table = New S009View.USERDATZUIDBERTable(Me)
        table = New S009View.USERDATAENIDBERTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a view over this table through the S009View(S009Table) constructor, whatever
      ''' relation or parent row is passed in.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New S009View(Me)
      End Function

      ''' <summary>
      ''' Every new S009 row starts with its primary key set to initialPrimaryKeyValue, before the
      ''' caller has filled any other column.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed S009Row and routes it through InitRow, so rows made here always carry
      ''' the initial primary key value.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New S009Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(S009Row)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table's kind; the two child tables report MultiOcc_ZR_Table instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.AA_ZR_Table
        End Get
      End Property

#Region "Class S009Row"

      ''' <summary>
      ''' Typed row for the S009 table; every accessor casts _container to S009Table, so the row
      ''' must belong to that table type.
      ''' </summary>
      Public Class S009Row
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As S009Table)
          MyBase.new(table)
        End Sub

        ''' <summary>
        ''' The value read here is also the lookup key the child accessors below use to find their
        ''' rows.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, S009Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, S009Table).PKEYColumn, value)
          End Set
        End Property
        Public Property BEZEICHNUNG As String
          Get
            Return [Get](Of String)(CType(_container, S009Table).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, S009Table).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property IDSHORT As String
          Get
            Return [Get](Of String)(CType(_container, S009Table).IDSHORTColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, S009Table).IDSHORTColumn, value)
          End Set
        End Property
        Public Property LANGUAGE As String
          Get
            Return [Get](Of String)(CType(_container, S009Table).LANGUAGEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, S009Table).LANGUAGEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' ISPATORGLANG is stored as Int16; the view column and the S009RowView property use the
        ''' same type.
        ''' </summary>
        Public Property ISPATORGLANG As Int16
          Get
            Return [Get](Of Int16)(CType(_container, S009Table).ISPATORGLANGColumn)
          End Get
          Set(ByVal value As Int16)
            [Set](Of Int16)(CType(_container, S009Table).ISPATORGLANGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor. It looks up child rows whose REFPKEY equals this row's current
        ''' PKEY. If none exist, it adds a new child row; otherwise it returns the first match.
        ''' Reading this property can therefore change the child table.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim src = CType(GetSafeChildTableProperties(USERDATZUIDBERTable.TABLENAME), USERDATZUIDBERTable)
            ' Uses the REFPKEY index for the lookup with a one-element key array. If PKEY changes
            ' after a child exists, the next read finds no match and creates a second child row.
            Dim modelRows = src.IndexContainer.GetIndex(src.REFPKEYColumn).Rows(New Object(0) {PKEY})
            Dim retVal As USERDATZUIDBERTable.USERDATZUIDBERRow

            ' Example: parent PKEY "A1" with no child yet: a new child is created with REFPKEY
            ' "A1" and added, and the next read finds that row through the index.
            If modelRows.Count = 0 Then    'If child does not exists, then create it 
              retVal = CType(src.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' The child's PKEY is replaced with a fresh GUID in "N" format (32 hex digits, no
              ' hyphens), overriding the RowIdentifier that the child table's InitRow put there.
              retVal.PKEY = Guid.NewGuid.ToString("N")
              retVal.REFPKEY = PKEY
              src.AddRow(retVal)
            Else
              ' When several children share this REFPKEY, only the first row the index returns is
              ' used, and the rest are ignored.
              retVal = CType(modelRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            End If
            Return retVal
          End Get
        End Property
        ''' <summary>
        ''' Backed by the USERDATZUIDBER child row. Even reading Author creates that child row if it
        ''' is missing.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATZUIDBER_Row
              ' Writes only when Compare.String reports a difference. Both VALUEDB and VALUE then
              ' receive the same value, so Author and Author_DESC agree after a set through this
              ' property.
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE rather than VALUEDB, so it can differ from Author if the child row's VALUE
        ''' was set directly.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create logic as USERDATZUIDBER_Row, but against the USERDATAENIDBER child
        ''' table; the two children are found and created independently.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim src = CType(GetSafeChildTableProperties(USERDATAENIDBERTable.TABLENAME), USERDATAENIDBERTable)
            Dim modelRows = src.IndexContainer.GetIndex(src.REFPKEYColumn).Rows(New Object(0) {PKEY})
            Dim retVal As USERDATAENIDBERTable.USERDATAENIDBERRow

            If modelRows.Count = 0 Then    'If child does not exists, then create it 
              retVal = CType(src.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
              retVal.PKEY = Guid.NewGuid.ToString("N")
              retVal.REFPKEY = PKEY
              src.AddRow(retVal)
            Else
              retVal = CType(modelRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            End If
            Return retVal
          End Get
        End Property
        ''' <summary>
        ''' Backed by the USERDATAENIDBER child row. Like Author, reading it can create that child,
        ''' and the setter writes VALUEDB and VALUE together only when Compare.String reports a
        ''' change.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads the child's VALUE column, which the LastModifiedBy setter keeps equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

      End Class

#End Region

    End Class

#End Region
#Region "Class USERDATZUIDBERTable"

    ''' <summary>
    ''' Child table of S009 holding rows that point back to a parent through REFPKEY; S009Row reads
    ''' its Author values from here.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Shadows hides any inherited TABLENAME, so references through this class resolve to
      ''' "USERDATZUIDBER", the name the parent uses in CreateRelation and
      ''' GetSafeChildTableProperties.
      ''' </summary>
      Public Shadows Const TABLENAME As String = "USERDATZUIDBER"

      ''' <summary>
      ''' PKEY is the primary key and REFPKEY holds the parent's PKEY; the parent accessor relies on
      ''' an index over REFPKEY to find its child.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless form used by Clone; it has no parent table attached.
      ''' </summary>
      Protected Sub New()
        MyBase.New(TABLENAME)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to its S009 parent through the base constructor; the parent's
      ''' CreateChildTables calls this before its relations are created.
      ''' </summary>
      Public Sub New(parentTable As S009Table)
        MyBase.New(TABLENAME, parentTable)
        AddColumns()
        InitClass()
      End Sub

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
      ''' New child rows take their RowIdentifier as primary key; rows made by the parent accessor
      ''' then get a GUID string in its place.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports MultiOcc_ZR_Table, unlike the parent's AA_ZR_Table, even though the parent
      ''' accessors only ever use the first matching row.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MultiOcc_ZR_Table
        End Get
      End Property

#Region "Class USERDATZUIDBERRow"

      ''' <summary>
      ''' Typed row for USERDATZUIDBER; every accessor casts _container to USERDATZUIDBERTable, so
      ''' the row must belong to that table.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.new(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, newValue)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, newValue)
          End Set
        End Property
        Public Property IDX As Int32
          Get
            Return [Get](Of Int32)(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal newValue As Int32)
            [Set](Of Int32)(CType(_container, USERDATZUIDBERTable).IDXColumn, newValue)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, newValue)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, newValue)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, newValue)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, newValue)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, newValue)
          End Set
        End Property
        ''' <summary>
        ''' VALUE is what Author_DESC returns; the parent's Author setter writes it together with
        ''' VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, newValue)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, newValue)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, newValue)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the field the parent's Author getter returns and the one its setter compares
        ''' against before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, newValue)
          End Set
        End Property

      End Class

#End Region
    End Class

#End Region
#Region "Class USERDATAENIDBERTable"

    ''' <summary>
    ''' Child table of S009 with the same thirteen columns as USERDATZUIDBERTable, backing
    ''' S009Row.LastModifiedBy; it is registered under its own name and has its own relation.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Shadows the inherited TABLENAME so the parent's lookups by "USERDATAENIDBER" reach this
      ''' table.
      ''' </summary>
      Public Shadows Const TABLENAME As String = "USERDATAENIDBER"

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New(TABLENAME)
        AddColumns()
        InitClass()
      End Sub

      Public Sub New(parentTable As S009Table)
        MyBase.New(TABLENAME, parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable)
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
      ''' As in the other child table, the primary key starts as RowIdentifier, and the parent
      ''' accessor later replaces it with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.MultiOcc_ZR_Table
        End Get
      End Property

#Region "Class USERDATAENIDBERRow"

      ''' <summary>
      ''' Typed row for USERDATAENIDBER; the accessors cast _container to USERDATAENIDBERTable, so
      ''' the row must belong to that table.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.new(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, newValue)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, newValue)
          End Set
        End Property
        Public Property IDX As Int32
          Get
            Return [Get](Of Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal newValue As Int32)
            [Set](Of Int32)(CType(_container, USERDATAENIDBERTable).IDXColumn, newValue)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, newValue)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, newValue)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, newValue)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, newValue)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, newValue)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, newValue)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, newValue)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, newValue)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is what LastModifiedBy returns and compares against. VALUE above feeds
        ''' LastModifiedBy_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal newValue As String)
            [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, newValue)
          End Set
        End Property

      End Class

#End Region
    End Class

#End Region
#Region "Class S009RowView"

    Partial Public Class S009RowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName drops the "S009_" prefix, so bound grids and property editors show the plain
      ''' source column name. Get and Set go through the view column, so _container must be an
      ''' S009View whose CreateColumns has run.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property S009_BEZEICHNUNG As String
        Get
          Return [Get](Of String)(CType(_container, S009View).S009_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, S009View).S009_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDSHORT")>
      Public Property S009_IDSHORT As String
        Get
          Return [Get](Of String)(CType(_container, S009View).S009_IDSHORTColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, S009View).S009_IDSHORTColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("ISPATORGLANG")>
      Public Property S009_ISPATORGLANG As Int16
        Get
          Return [Get](Of Int16)(CType(_container, S009View).S009_ISPATORGLANGColumn)
        End Get
        Set(ByVal value As Int16)
          [Set](Of Int16)(CType(_container, S009View).S009_ISPATORGLANGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LANGUAGE")>
      Public Property S009_LANGUAGE As String
        Get
          Return [Get](Of String)(CType(_container, S009View).S009_LANGUAGEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, S009View).S009_LANGUAGEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Writes here go through the view column mapped to the table's PKEY. Changing it changes the
      ''' key the S009Row child accessors search for.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property S009_PKEY As String
        Get
          Return [Get](Of String)(CType(_container, S009View).S009_PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(_container, S009View).S009_PKEYColumn, value)
        End Set
      End Property

    End Class

#End Region
  End Class
End Namespace
