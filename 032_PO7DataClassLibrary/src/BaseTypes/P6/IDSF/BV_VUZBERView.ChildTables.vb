Imports System
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.IDSF

  Partial Public Class BV_VUZBERView

#Region "VUZBER"

    ''' <summary>
    ''' One-row child of BV_VUZBERTable. It holds a code in VALUEDB, its description in VALUE and
    ''' three display fields. BV_VUZBERRow.VUZBER_Row creates the row on first access and links it
    ''' through REFPKEY.
    ''' </summary>
    Public Class VUZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly, so only the two constructors can assign them. Each
      ''' constructor creates its own ModelColumn objects. The table that Clone builds therefore has
      ''' column instances of its own and does not reuse this table's fields.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY is created like the other plain string columns. This table sets no relation or key
      ''' flag on it, so PKEY remains the only column flagged with IsPKey.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only Integer column here; every other field is ModelColumn(Of String). The row
      ''' property IDX reads and writes it with Of Integer, so a type change here must be made in
      ''' the row class as well.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUEDB closes the block of eight shared fields. Every table in this file declares that
      ''' block in the same order, from PKEY to VALUEDB, before any extra columns of its own.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Only Clone uses this constructor. It takes no parent table, so the copy is not attached to
      ''' a master.
      ''' </summary>
      Protected Sub New()
        ' The one-argument base constructor gets the table name but no parent. It uses the same
        ' literal as the public constructor, so the table that Clone builds reports the same name
        ' as the one it was cloned from.
        MyBase.New("VUZBER")
        ' IsPKey marks PKEY as this table's key column. The master sets PKEY to a GUID for every
        ' row it creates.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ' Each name string matches its field name without the Column suffix. None of these columns
        ' sets IsPKey, which leaves PKEY as the single key column.
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' AddColumns adds the ReadOnly fields, so it must run after all of them are assigned.
        ' Moved earlier, it would add Nothing.
        AddColumns()
        ' InitClass is the last step, so it runs only after AddColumns has put every column into
        ' Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' The name "VUZBER" must match what the master passes to GetSafeChildTableProperties and
      ''' CreateRelation, and what the view looks up in _tables. Renaming it here breaks all three.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' This constructor ties the new table to a parent. The parameter is typed BV_VUZBERTable,
        ' so no other table class can be passed in as the parent here.
        MyBase.New("VUZBER", parentTable)
        ' These assignments repeat those of the protected constructor one for one. A column added
        ' to only one of the two constructors would leave its field as Nothing in the other, and
        ' AddColumns would then add Nothing for it.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' Both constructors share AddColumns, which gives the original and its clone the same
        ' columns in the same order.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone builds a new VUZBERTable through the protected constructor, with all eight columns
      ''' in place. It then hands that table to InitClone and returns InitClone's result typed as
      ''' the base ModelTable.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VUZBERTable)
      End Function

      ''' <summary>
      ''' Both constructors call this, so a clone has the same columns in the same order. The view
      ''' binds to these column fields, not to their positions.
      ''' </summary>
      Protected Sub AddColumns()
        ' Columns are added in declaration order: PKEY first, then REFPKEY and IDX, then the five
        ' VALUE columns, with VALUEDB eighth and last. No column is added twice.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Each new row gets its RowIdentifier as primary key. BV_VUZBERRow then overwrites PKEY with
      ''' a GUID for rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The key is written through the inherited PrimaryKeyColumn rather than through
        ' PKEYColumn. A row that nobody assigns a key to still leaves NewRow with one, namely its
        ' own RowIdentifier.
        result(PrimaryKeyColumn) = result.RowIdentifier
        ' InitRow returns the same row object it was given. The caller of NewRow therefore
        ' receives the instance it constructed, with the key already filled in.
        Return result
      End Function

      ''' <summary>
      ''' Rows must be VUZBERRow, because the master casts lookup results and new rows to that type.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow creates the typed row with this table as its table and passes it through InitRow.
        ' The declared return type is the base ModelRowBase, so a caller must cast the result back
        ' to VUZBERRow to use the typed properties.
        Return InitRow(New VUZBERRow(Me))
      End Function

      ''' <summary>
      ''' RowType names the class that NewRow creates. If the two ever differ, code that relies on
      ''' RowType expects a different type from the rows it actually receives.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(VUZBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Detail kind, as for all seven child tables. Only BV_VUZBERTable is a master.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The value is a constant. It is the same whether the table was built with a parent or
          ' through Clone.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      ''' <summary>
      ''' Every property casts _container to VUZBERTable, so a row works only inside the table that
      ''' created it through NewRow.
      ''' </summary>
      Public Class VUZBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row hands the table to the base row. Every accessor below then reaches the columns
        ''' by casting _container back to VUZBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' If _container is Nothing, the cast yields Nothing and reading PKEYColumn from it
            ' throws NullReferenceException. If _container holds a different table class, CType
            ' throws InvalidCastException. The getter passes the column object itself to Get, not
            ' a name or an index.
            Return [Get](Of String)(CType(_container, VUZBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Setting PKEY overwrites the value InitRow stored there, which is the RowIdentifier
            ' for any row that came from NewRow.
            [Set](Of String)(CType(_container, VUZBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            ' REFPKEY is read like any other string column. This row class does not check it
            ' against a parent row.
            Return [Get](Of String)(CType(_container, VUZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' Because IDX is an Integer, this getter can never return Nothing, unlike the string
            ' properties. In Visual Basic a Nothing converted to Integer becomes 0.
            Return [Get](Of Integer)(CType(_container, VUZBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            ' Assigning Nothing to IDX passes 0 to Set, because Visual Basic converts Nothing to
            ' the Integer default before the call.
            [Set](Of Integer)(CType(_container, VUZBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the description. BV_VUZBERRow.VUZ sets it equal to the code whenever the code
        ''' changes.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM follow the same accessor pattern. Each
            ' one reads and writes only its own column, and none of them touches VALUE or VALUEDB.
            Return [Get](Of String)(CType(_container, VUZBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the code. BV_VUZBERRow.VUZ compares the incoming value against this column before
        ''' writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZLDBER"

    ''' <summary>
    ''' Child table for the VUZLD code. It adds VALUE1 and VALUE2 to the shared columns, and both
    ''' are cleared when BV_VUZBERRow.VUZLD sets a new code.
    ''' </summary>
    Public Class VUZLDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are the same eight shared fields as in VUZBERTable, in the same order. VALUE1 and
      ''' VALUE2 follow them.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1Column and VALUE2Column are the only fields in this table that AddColumns writes an
      ''' ExtendedProperties entry on.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

      ''' <summary>
      ''' Only Clone uses this constructor. It creates the same ten columns without a parent table.
      ''' </summary>
      Protected Sub New()
        ' The literal "VUZLDBER" here must match the one in the public constructor, so that a
        ' clone keeps the table name.
        MyBase.New("VUZLDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' Here the two extra columns are built exactly like the shared string columns. Only
        ' AddColumns later sets them apart, through their tags.
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Columns must all be assigned before AddColumns, which adds the fields and tags two of
      ''' them.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' This is the same parent-taking pattern as in VUZBERTable. The parent must again be a
        ' BV_VUZBERTable, and the table name is "VUZLDBER".
        MyBase.New("VUZLDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        ' AddColumns reads all ten fields. Both VALUE1Column and VALUE2Column must already be
        ' assigned at this point, or the two ExtendedProperties writes inside it would throw
        ' NullReferenceException.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone goes through the protected constructor, so the new table runs the same AddColumns.
      ''' Its VALUE1 and VALUE2 columns are therefore tagged exactly as here.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VUZLDBERTable)
      End Function

      Protected Sub AddColumns()
        ' The eight shared columns come first and the two extras last. VALUE1 is the ninth column
        ' added and VALUE2 the tenth.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' The tag sits on the column object. Because AddColumns runs in both constructors, clones
        ' carry it too. Changing the string changes what any reader of the ColFunction property
        ' gets.
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE2Column)
        ' VALUE2 gets its own tag, set right after the column is added.
        VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
      End Sub

      ''' <summary>
      ''' The key rule is the same as in VUZBERTable: the primary key starts as the row's
      ''' RowIdentifier, and InitRow returns the row unchanged otherwise.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a VUZLDBERRow whose table is this instance. The typed VALUE1 and VALUE2
        ' accessors only work on rows created this way.
        Return InitRow(New VUZLDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with the class created in NewRow.
          Return GetType(VUZLDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' VUZLDBER is a detail table like VUZBER, even though two of its columns carry tags.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZLDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Like VUZBERRow, this row stores the table through the base constructor. It depends on
        ''' _container being a VUZLDBERTable for every property below.
        ''' </summary>
        Public Sub New(ByVal table As VUZLDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' The cast targets VUZLDBERTable, so a VUZLDBERRow placed under a table of another
            ' class fails here with InvalidCastException.
            Return [Get](Of String)(CType(_container, VUZLDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZLDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX returns 0 rather than Nothing when Get yields Nothing, because the property type
            ' is Integer.
            Return [Get](Of Integer)(CType(_container, VUZLDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZLDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE has the same accessor shape as in VUZBERRow, but it reaches this table's own
            ' VALUEColumn, not VUZBERTable's.
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Cleared by BV_VUZBERRow.VUZLD whenever the code changes.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            ' The getter goes through VALUE1Column, the same field that AddColumns tagged. The tag
            ' lives on the column, not on the row, so reading the row value never touches
            ' ExtendedProperties.
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUE1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Cleared by BV_VUZBERRow.VUZLD whenever the code changes.
        ''' </summary>
        Public Property VALUE2() As String
          Get
            ' VALUE2 reads and writes only its own column. Setting it leaves VALUE1 and the shared
            ' columns unchanged.
            Return [Get](Of String)(CType(_container, VUZLDBERTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZLDBERTable).VALUE2Column, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZFIDBER"

    ''' <summary>
    ''' Child table for the VUZF code. It adds VALUE1 to VALUE13 to the shared columns, and all
    ''' thirteen are cleared when BV_VUZBERRow.VUZF sets a new code.
    ''' </summary>
    Public Class VUZFIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are the eight shared fields followed by thirteen extras, twenty-one in all. Both
      ''' constructors and AddColumns handle them in the order they are declared here.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1Column to VALUE13Column are numbered one to thirteen without gaps. Each is tagged in
      ''' AddColumns right after it is added.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ModelColumn(Of String)
      Public ReadOnly VALUE8Column As ModelColumn(Of String)
      Public ReadOnly VALUE9Column As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE10Column to VALUE13Column follow the same naming, "VALUE" plus the number, with
      ''' two-digit numbers from here on.
      ''' </summary>
      Public ReadOnly VALUE10Column As ModelColumn(Of String)
      Public ReadOnly VALUE11Column As ModelColumn(Of String)
      Public ReadOnly VALUE12Column As ModelColumn(Of String)
      Public ReadOnly VALUE13Column As ModelColumn(Of String)

      ''' <summary>
      ''' Only Clone uses this constructor. It creates the same twenty-one columns without a parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        ' The protected constructor passes "VUZFIDBER" without a parent. That is the same literal
        ' as the public constructor, so a clone keeps the table name.
        MyBase.New("VUZFIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The thirteen extra columns are created here as untagged string columns. AddColumns
        ' attaches their tags later.
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
        VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)
        VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)
        ' VALUE13Column is assigned last. AddColumns tags it last as well, so every field is set
        ' before any tagging starts.
        VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' All twenty-one fields must be assigned before AddColumns adds them and tags thirteen.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' The parent must be a BV_VUZBERTable, as for the other tables in this file.
        MyBase.New("VUZFIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)
        VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)
        VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)
        VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)
        ' AddColumns writes ExtendedProperties on all thirteen extra fields. A field left
        ' unassigned above would make that write throw NullReferenceException.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The table that Clone builds runs the full AddColumns, including all thirteen tag writes.
      ''' It then passes through InitClone.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VUZFIDBERTable)
      End Function

      Protected Sub AddColumns()
        ' The eight shared columns are added untagged. The extras that follow alternate between
        ' Add and tag, one column at a time.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        ' One tag per extra column, thirteen in all, from VALUE1 to VALUE13 in order. Each tag is
        ' set right after its column is added. Because AddColumns runs in both constructors,
        ' clones keep every tag.
        VALUE1Column.ExtendedProperties("ColFunction") = "UZ"
        Columns.Add(VALUE2Column)
        ' The thirteen tag strings are all different, so each extra column has its own ColFunction
        ' entry.
        VALUE2Column.ExtendedProperties("ColFunction") = "STATUS"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "FRSTEND"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "KW"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "ANLASS"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "KRZNAME"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "BEABER"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "BOLD"
        Columns.Add(VALUE9Column)
        VALUE9Column.ExtendedProperties("ColFunction") = "ITALIC"
        Columns.Add(VALUE10Column)
        VALUE10Column.ExtendedProperties("ColFunction") = "UNDERLINE"
        Columns.Add(VALUE11Column)
        VALUE11Column.ExtendedProperties("ColFunction") = "VGRU"
        Columns.Add(VALUE12Column)
        VALUE12Column.ExtendedProperties("ColFunction") = "HGRU"
        Columns.Add(VALUE13Column)
        ' VALUE13 is the twenty-first and last column added. Its tag is the final write before
        ' AddColumns returns.
        VALUE13Column.ExtendedProperties("ColFunction") = "STRIKED"
      End Sub

      ''' <summary>
      ''' Same key rule as the other child tables. The master overwrites PKEY with a GUID for rows
      ''' it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' NewRow returns a VUZFIDBERRow bound to this table. The thirteen typed VALUE accessors
      ''' exist only on that row class.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VUZFIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with NewRow.
          Return GetType(VUZFIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The kind is the same TKAutonomicDetail as the other tables in this file, despite the
          ' larger column set.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZFIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row passes its table to the base row. All twenty-one accessors below cast _container
        ''' back to VUZFIDBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZFIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' A row whose container is not a VUZFIDBERTable throws InvalidCastException here, as
            ' in the other row classes.
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX is an Integer here too, so it returns 0 and never Nothing.
            Return [Get](Of Integer)(CType(_container, VUZFIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZFIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' VALUE reads this table's VALUEColumn. VUZFIDBERRow and VUZBERRow share no column
            ' objects.
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 to VALUE13 are all cleared together by BV_VUZBERRow.VUZF. Set them only after the
        ''' code, or a later code change wipes them.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            ' Each numbered property reads and writes only its own numbered column. Setting VALUE1
            ' leaves VALUE2 to VALUE13 as they were.
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE9Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10() As String
          Get
            ' VALUE10 maps to VALUE10Column, not to VALUE1Column. The two-digit names are matched
            ' whole.
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE11Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12() As String
          Get
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13() As String
          Get
            ' VALUE13 is the last accessor. It maps to the column that AddColumns added
            ' twenty-first.
            Return [Get](Of String)(CType(_container, VUZFIDBERTable).VALUE13Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZFIDBERTable).VALUE13Column, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZUEBBER"

    ''' <summary>
    ''' Child table for the VUZUEB code, with the shared columns only. Its code setter on the master
    ''' row has nothing to clear.
    ''' </summary>
    Public Class VUZUEBBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' VUZUEBBERTable has the same eight fields as VUZBERTable and no extras.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        ' The protected constructor passes only the name "VUZUEBBER". A clone thus has no parent,
        ' but it has the same name and the same eight columns.
        MyBase.New("VUZUEBBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same order rule: assign the columns, then AddColumns, then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' The parent must be a BV_VUZBERTable. The name "VUZUEBBER" must match the protected
        ' constructor.
        MyBase.New("VUZUEBBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The table that Clone builds has the same eight untagged columns and then goes through
        ' InitClone.
        Return InitClone(New VUZUEBBERTable)
      End Function

      Protected Sub AddColumns()
        ' The order is the same as in VUZBERTable. None of the eight columns gets an
        ' ExtendedProperties entry.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The primary key starts as the RowIdentifier, the same rule as for every table in this
        ' file.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a VUZUEBBERRow bound to this table, typed as ModelRowBase.
        Return InitRow(New VUZUEBBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with NewRow.
          Return GetType(VUZUEBBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' This is a constant detail kind, the same as for the other tables in this file.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZUEBBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row passes its table to the base row. The accessors below cast _container to
        ''' VUZUEBBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZUEBBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' If _container is Nothing, this throws NullReferenceException; if it is another table
            ' class, it throws InvalidCastException.
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX returns 0 instead of Nothing, because Integer cannot hold Nothing.
            Return [Get](Of Integer)(CType(_container, VUZUEBBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZUEBBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            ' VALUEDB reads this table's own VALUEDBColumn. It uses the same accessor shape as in
            ' the other row classes.
            Return [Get](Of String)(CType(_container, VUZUEBBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUEBBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZUIDBER"

    ''' <summary>
    ''' Child table for the VUZU code. It adds VALUE1, which carries no ColFunction tag, unlike the
    ''' extra columns of VUZLDBER and VUZFIDBER.
    ''' </summary>
    Public Class VUZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are the eight shared fields plus VALUE1, which makes nine columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1Column is the only extra field. Unlike VUZLDBERTable, nothing in this table writes
      ''' an ExtendedProperties entry on it.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

      Protected Sub New()
        ' The name "VUZUIDBER" here matches the public constructor, so a clone keeps the same
        ' table name.
        MyBase.New("VUZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same order rule: assign the columns, then AddColumns, then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' The parent must be a BV_VUZBERTable. All nine fields are assigned before AddColumns adds
        ' them.
        MyBase.New("VUZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The table that Clone builds carries the same nine columns, with VALUE1 untagged here as
        ' in the original.
        Return InitClone(New VUZUIDBERTable)
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' Added untagged. Only VUZLDBER and VUZFIDBER tag their extra columns.
        Columns.Add(VALUE1Column)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' This is the same key rule as the other tables: the primary key starts as the
        ' RowIdentifier.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a VUZUIDBERRow, the only row class here with the typed VALUE1 accessor
        ' for this table.
        Return InitRow(New VUZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with NewRow.
          Return GetType(VUZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The kind is TKAutonomicDetail, the same as every table in this file.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row passes its table to the base row. Every accessor casts _container back to
        ''' VUZUIDBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' As in the other row classes, a container of the wrong class throws
            ' InvalidCastException, and a Nothing container throws NullReferenceException.
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX returns 0 rather than Nothing.
            Return [Get](Of Integer)(CType(_container, VUZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Cleared by BV_VUZBERRow.VUZU whenever the code changes, so set it after the code.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            ' VALUE1 reads the untagged VALUE1Column of this table. Setting it changes no other
            ' column.
            Return [Get](Of String)(CType(_container, VUZUIDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZUIDBERTable).VALUE1Column, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZSUBBER"

    ''' <summary>
    ''' Child table for the VUZSUB code, with the shared columns only. Its code setter on the master
    ''' row has nothing to clear.
    ''' </summary>
    Public Class VUZSUBBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' VUZSUBBERTable has the same eight shared fields as VUZUEBBERTable and no extras.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        ' The protected constructor passes only the name "VUZSUBBER". A clone gets no parent but
        ' keeps the name and the eight columns.
        MyBase.New("VUZSUBBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same order rule: assign the columns, then AddColumns, then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' The parent must be a BV_VUZBERTable. The name must equal the protected constructor's
        ' literal.
        MyBase.New("VUZSUBBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The table that Clone builds runs the same AddColumns and is then passed to InitClone.
        Return InitClone(New VUZSUBBERTable)
      End Function

      Protected Sub AddColumns()
        ' These are the eight shared columns in the fixed order, all untagged.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The primary key starts as the RowIdentifier, as in each table of this file.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a VUZSUBBERRow bound to this table.
        Return InitRow(New VUZSUBBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with NewRow.
          Return GetType(VUZSUBBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The kind is the constant detail kind shared by every table in this file.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZSUBBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row passes its table to the base row. Its accessors cast _container to
        ''' VUZSUBBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZSUBBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' A Nothing container throws NullReferenceException and a container of another class
            ' throws InvalidCastException, as in every row class here.
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX cannot be Nothing; an unset value reads back as 0.
            Return [Get](Of Integer)(CType(_container, VUZSUBBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZSUBBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "VUZSUBMUIDBER"

    ''' <summary>
    ''' Child table for the VUZSUBMU code. It adds VALUE1, untagged, in the same shape as VUZUIDBER.
    ''' </summary>
    Public Class VUZSUBMUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These are the eight shared fields plus one untagged VALUE1, the same layout as
      ''' VUZUIDBERTable.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1Column is the only extra field, and nothing in this class tags it.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)

      Protected Sub New()
        ' The name "VUZSUBMUIDBER" is passed without a parent. It matches the public constructor,
        ' so a clone keeps the name.
        MyBase.New("VUZSUBMUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same order rule: assign the columns, then AddColumns, then InitClass.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_VUZBERTable)
        ' The parent must be a BV_VUZBERTable. All nine fields are set before AddColumns runs.
        MyBase.New("VUZSUBMUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The table that Clone builds has the same nine columns and is then passed through
        ' InitClone.
        Return InitClone(New VUZSUBMUIDBERTable)
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' Added untagged, as in VUZUIDBER.
        Columns.Add(VALUE1Column)
      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The primary key starts as the RowIdentifier, the same as in the six other tables.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' NewRow returns a VUZSUBMUIDBERRow bound to this table and typed as ModelRowBase.
        Return InitRow(New VUZSUBMUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must stay in step with NewRow.
          Return GetType(VUZSUBMUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' The detail kind is the same constant as for the other tables.
          Return enumTableKind.TKAutonomicDetail
        End Get
      End Property

      Public Class VUZSUBMUIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row passes its table to the base row. The accessors cast _container to
        ''' VUZSUBMUIDBERTable.
        ''' </summary>
        Public Sub New(ByVal table As VUZSUBMUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' This throws InvalidCastException for a container of another class and
            ' NullReferenceException for a Nothing container.
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX reads back as 0, never Nothing.
            Return [Get](Of Integer)(CType(_container, VUZSUBMUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZSUBMUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Cleared by BV_VUZBERRow.VUZSUBMU whenever the code changes, so set it after the code.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            ' VALUE1 reads this table's own untagged VALUE1Column. Setting it leaves the eight
            ' shared columns unchanged.
            Return [Get](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZSUBMUIDBERTable).VALUE1Column, value)
          End Set
        End Property

      End Class

    End Class

#End Region

  End Class

End Namespace
