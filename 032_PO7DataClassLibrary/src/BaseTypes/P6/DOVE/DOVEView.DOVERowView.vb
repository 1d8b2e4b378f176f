' Gives typed property access to the rows of the DOVE model view and of its VERZID and WOFLID
' tables, all built on the ObroFen.Data model classes. Each row property casts the row's
' _container to its owning table or view, takes the matching column object from it, and reads or
' writes through the base Get and Set, so a row works only while its container has the expected
' type. WOFLIDTable creates its column objects as fields and registers them in a fixed order in
' each constructor before InitClass runs. It creates rows through NewRow, which seeds the primary
' key from the row identifier. DOVERowView follows the same pattern for DOVEView columns and adds
' DisplayName captions.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.DOVE

  Partial Public Class DOVEView
    Inherits ObroFen.Data.Specialized.ModelView

    'section: Tables

    Partial Public Class VERZIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class VERZIDRow
        Inherits ObroFen.Data.ModelRow

#Region "Typisierte Columns -> Zugriff erfolgt typisiert"


        ''' <summary>
        ''' Every VERZIDRow property follows one pattern. The row's _container is widened to Object
        ''' with CObj and then cast with DirectCast to VERZIDTable, so the cast always compiles and
        ''' is checked only at run time. It throws InvalidCastException if the row sits in another
        ''' kind of table. The column object taken from the table is what Get and Set use to find
        ''' the cell, so each property and the column it reaches must be kept paired by hand.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' The cast and the column lookup are repeated on every read. The row caches no column
            ' reference, so it always uses the column object the table currently holds.
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).PKEYColumn)
          End Get
          Set(value As String)
            ' The incoming value is handed to the base Set together with the column and is not
            ' stored in a field of this row.
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY uses the same string Get and Set pair as PKEY. Nothing in this row ties its
        ''' value to PKEY or to any other row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only non-string property of this row, and its Integer type must agree with
        ''' the type of the column it is handed to.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Visual Basic ignores case, so the setter's parameter value has the same name as this
        ''' property. Inside Set the name refers to the parameter, so the line below writes the
        ''' incoming value, not the current one.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).VALUEColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB repeat the VALUE pattern with their
        ''' own columns. Each reaches its column field by name, so renaming a column field on
        ''' VERZIDTable means renaming the reference here as well.
        ''' </summary>
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the last typed property of VERZIDRow. A new column needs both a column field
        ''' on VERZIDTable and a property here with the same value type.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), VERZIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), VERZIDTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class 'VERZIDRow

    End Class 'VERZIDTable

    ''' <summary>
    ''' Holds WOFLID rows under a parent DOVETable, with the same eight column names that VERZIDRow
    ''' exposes. Its columns, constructors, row factory and row class are all declared in this
    ''' block.
    ''' </summary>
    Public Class WOFLIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      'create columns for type
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' The column objects are ReadOnly instance fields, so each table instance gets its own set,
      ''' including the instance Clone creates. Visual Basic runs field initializers right after the
      ''' MyBase.New call in each constructor, so these fields already exist when AddColumns
      ''' registers them.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is built as an Integer column with 0 as its second argument, where the string columns
      ''' pass Nothing. The argument's type follows the column's type parameter.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      ''' <summary>
      ''' Each column field here needs a matching Columns.Add in AddColumns and a matching property
      ''' in WOFLIDRow. A field left out of AddColumns would not appear in Columns.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' This parameterless constructor is Protected and creates a table without a parent. Within
      ''' this class it is reached from Clone.
      ''' </summary>
      Protected Sub New()
        ' Both constructors pass the literal WOFLID to the base, so a table built either way
        ' carries the same name. The two literals must stay equal.
        MyBase.New("WOFLID")
        ' AddColumns runs before InitClass in both constructors, so all eight columns are
        ' registered by the time InitClass is called.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to a DOVETable parent. The column set and the setup steps are the same
      ''' as in the parentless constructor.
      ''' </summary>
      Public Sub New(parentTable As DOVETable)
        MyBase.New("WOFLID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone builds an empty, parentless WOFLIDTable through the Protected constructor and
      ''' returns what the base InitClone makes of it. Because each new instance creates its own
      ''' column fields, the clone never shares column objects with the source table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New WOFLIDTable)
      End Function

      ''' <summary>
      ''' Each constructor calls this once. It adds the columns in the sequence PKEY, REFPKEY, IDX,
      ''' then the five VALUE columns, and that sequence is the order in which they enter Columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Writes the row's RowIdentifier into the table's PrimaryKeyColumn. PKEYColumn is the only
        ' column here flagged IsPKey. For example, a row whose RowIdentifier is "R1" leaves this
        ' method with "R1" already in its key cell, before any other data is set.
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Binds a fresh WOFLIDRow to this table and passes it through InitRow, so each row returned
      ''' here already has its key set. Creating a WOFLIDRow with New directly skips that step.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New WOFLIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          ' RowType names WOFLIDRow, the same class NewRow creates. If either is changed, both
          ' must change together.
          Return GetType(WOFLIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          ' Always reports SapEntity, whatever the parent table is.
          Return enumTableKind.SapEntity
        End Get
      End Property


      ''' <summary>
      ''' WOFLIDRow matches VERZIDRow property for property, but casts its container to WOFLIDTable.
      ''' It therefore reads the column fields declared just above.
      ''' </summary>
      Public Class WOFLIDRow
        Inherits ObroFen.Data.ModelRow

#Region "Ctor"

        ''' <summary>
        ''' Only a WOFLIDTable can be passed in, which matches the cast every property below makes
        ''' on _container. NewRow is the path that also runs InitRow on the new row.
        ''' </summary>
        Public Sub New(table As WOFLIDTable)
          MyBase.New(table)
        End Sub

#End Region

#Region "Typisierte Columns -> Zugriff erfolgt typisiert"


        ''' <summary>
        ''' PKEY starts out holding the RowIdentifier written by InitRow. Setting it here replaces
        ''' that value, and this class does no uniqueness check.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reads and writes the Integer column that was created with 0 as its second argument. A
        ''' mismatch between Integer here and the column's type would surface in Get or Set, not at
        ''' compile time.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' As in VERZIDRow, the setter's parameter value shares this property's name apart from
        ''' case and shadows it inside Set, so the incoming value is what gets written.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB closes the typed region of WOFLIDRow. Its column is also the last one AddColumns
        ''' registers.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(CObj(Me._container), WOFLIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(CObj(Me._container), WOFLIDTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class 'WOFLIDRow

    End Class 'WOFLIDTable

#Region "ModelRow defs"

    Partial Public Class DOVERowView
      Inherits ModelRowView

      ''' <summary>
      ''' DOVERowView exposes DOVEView columns as typed properties. The System.ComponentModel
      ''' DisplayName attribute supplies the caption shown by property grids and data binding,
      ''' without the DOVE_ prefix. Each accessor casts _container to DOVEView, then casts that
      ''' view's column to ModelColumn(Of T), where T is the property type. If the column holds
      ''' another type, the second cast throws InvalidCastException at run time.
      ''' </summary>
      <DisplayName("AMTAZ")>
      Public Property DOVE_AMTAZ As String
        Get
          ' Both casts run on every read and every write. Nothing is cached, so the property
          ' always uses whatever column object the view holds at that moment.
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_AMTAZColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_AMTAZColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("AMTAZID")>
      Public Property DOVE_AMTAZID As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_AMTAZIDColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_AMTAZIDColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Integer properties such as this one need the column to be exactly ModelColumn(Of Integer).
      ''' A column of Long or Short fails the cast instead of being converted.
      ''' </summary>
      <DisplayName("ANSICHTSTEUER")>
      Public Property DOVE_ANSICHTSTEUER As Integer
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANSICHTSTEUERColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANSICHTSTEUERColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("ANSICHTT11")>
      Public Property DOVE_ANSICHTT11 As Integer
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANSICHTT11Column, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANSICHTT11Column, ModelColumn(Of Integer)), value)
        End Set
      End Property

      ''' <summary>
      ''' ANZTXTAUFZ and ANZTXTSEITE are the only Double properties. Their casts require
      ''' ModelColumn(Of Double), so an Integer column behind them would throw rather than widen.
      ''' </summary>
      <DisplayName("ANZTXTAUFZ")>
      Public Property DOVE_ANZTXTAUFZ As Double
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANZTXTAUFZColumn, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANZTXTAUFZColumn, ModelColumn(Of Double)), value)
        End Set
      End Property

      <DisplayName("ANZTXTSEITE")>
      Public Property DOVE_ANZTXTSEITE As Double
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANZTXTSEITEColumn, ModelColumn(Of Double)))
        End Get
        Set(value As Double)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_ANZTXTSEITEColumn, ModelColumn(Of Double)), value)
        End Set
      End Property

      <DisplayName("BEZEICHNUNG")>
      Public Property DOVE_BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_BEZEICHNUNGColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("CONTAINER")>
      Public Property DOVE_CONTAINER As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_CONTAINERColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_CONTAINERColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' Date is a value type, so this property can never return Nothing. In Visual Basic,
      ''' assigning Nothing stores Date.MinValue, which this setter passes to Set like any other
      ''' date.
      ''' </summary>
      <DisplayName("DATUMÄN1")>
      Public Property DOVE_DATUMÄN1 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN1Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN1Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' The property and column names contain the letter Ä. Visual Basic accepts such identifiers,
      ''' but any code that builds these names as text must use the same character.
      ''' </summary>
      <DisplayName("DATUMÄN2")>
      Public Property DOVE_DATUMÄN2 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN2Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN2Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("DATUMÄN3")>
      Public Property DOVE_DATUMÄN3 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN3Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMÄN3Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' Like the other Date accessors, this one passes the value straight through, with no range
      ''' or ordering check against the neighbouring date columns.
      ''' </summary>
      <DisplayName("DATUMUEBTRA")>
      Public Property DOVE_DATUMUEBTRA As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMUEBTRAColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMUEBTRAColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("DATUMZU")>
      Public Property DOVE_DATUMZU As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMZUColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DATUMZUColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' DLGWOFL is an Integer column, and its value is passed to Set unchecked. Any range it must
      ''' keep is enforced elsewhere, if at all.
      ''' </summary>
      <DisplayName("DLGWOFL")>
      Public Property DOVE_DLGWOFL As Integer
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DLGWOFLColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DLGWOFLColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("DOMEDAT")>
      Public Property DOVE_DOMEDAT As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOMEDATColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOMEDATColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' DOMEDATMAN is an Integer column kept apart from the Date column DOMEDAT above. Nothing in
      ''' these accessors links the two values.
      ''' </summary>
      <DisplayName("DOMEDATMAN")>
      Public Property DOVE_DOMEDATMAN As Integer
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOMEDATMANColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOMEDATMANColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("DONEDATETAX")>
      Public Property DOVE_DONEDATETAX As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEDATETAXColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEDATETAXColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("DONEDATEWOFL")>
      Public Property DOVE_DONEDATEWOFL As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEDATEWOFLColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEDATEWOFLColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' The user columns are strings and the matching date columns are Dates. Each pair is written
      ''' by separate setters, so keeping a pair in step is up to the caller.
      ''' </summary>
      <DisplayName("DONEUSERTAX")>
      Public Property DOVE_DONEUSERTAX As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEUSERTAXColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEUSERTAXColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("DONEUSERWOFL")>
      Public Property DOVE_DONEUSERWOFL As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEUSERWOFLColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DONEUSERWOFLColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("DOVEMASK")>
      Public Property DOVE_DOVEMASK As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOVEMASKColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_DOVEMASKColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The EDITDAT and EDITUSR groups repeat the DATUMÄN and DATUMZU naming with numbered
      ''' suffixes. Each suffix maps to its own column field, so a mistyped suffix reaches a
      ''' different column.
      ''' </summary>
      <DisplayName("EDITDATÄN1")>
      Public Property DOVE_EDITDATÄN1 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN1Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN1Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("EDITDATÄN2")>
      Public Property DOVE_EDITDATÄN2 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN2Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN2Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("EDITDATÄN3")>
      Public Property DOVE_EDITDATÄN3 As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN3Column, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATÄN3Column, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("EDITDATZU")>
      Public Property DOVE_EDITDATZU As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATZUColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITDATZUColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      <DisplayName("EDITUSRÄN1")>
      Public Property DOVE_EDITUSRÄN1 As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN1Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EDITUSRÄN2")>
      Public Property DOVE_EDITUSRÄN2 As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN2Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EDITUSRÄN3")>
      Public Property DOVE_EDITUSRÄN3 As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN3Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRÄN3Column, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EDITUSRZU")>
      Public Property DOVE_EDITUSRZU As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRZUColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EDITUSRZUColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' EMAASATT is the only Integer among the EMA and EMAIL properties; the rest are strings
      ''' except EMAILDAT.
      ''' </summary>
      <DisplayName("EMAASATT")>
      Public Property DOVE_EMAASATT As Integer
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAASATTColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAASATTColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property

      <DisplayName("EMABETREFF")>
      Public Property DOVE_EMABETREFF As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMABETREFFColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMABETREFFColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMABPP")>
      Public Property DOVE_EMABPP As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMABPPColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMABPPColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMACC")>
      Public Property DOVE_EMACC As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMACCColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMACCColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMAEMPF")>
      Public Property DOVE_EMAEMPF As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAEMPFColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAEMPFColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' The e-mail address properties are plain strings. No format or list splitting happens here,
      ''' so a value is stored exactly as given.
      ''' </summary>
      <DisplayName("EMAILAN")>
      Public Property DOVE_EMAILAN As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILANColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILANColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMAILBCC")>
      Public Property DOVE_EMAILBCC As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILBCCColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILBCCColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      <DisplayName("EMAILCC")>
      Public Property DOVE_EMAILCC As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILCCColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILCCColumn, ModelColumn(Of String)), value)
        End Set
      End Property

      ''' <summary>
      ''' EMAILDAT follows the Date rule above: Nothing becomes Date.MinValue before it reaches Set.
      ''' </summary>
      <DisplayName("EMAILDAT")>
      Public Property DOVE_EMAILDAT As Date
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILDATColumn, ModelColumn(Of Date)))
        End Get
        Set(value As Date)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILDATColumn, ModelColumn(Of Date)), value)
        End Set
      End Property

      ''' <summary>
      ''' EMAILSUBJ is the last typed property. A new DOVEView column needs its own property here,
      ''' with a DisplayName, a column field on DOVEView and the same type parameter in both the
      ''' getter's and the setter's casts.
      ''' </summary>
      <DisplayName("EMAILSUBJ")>
      Public Property DOVE_EMAILSUBJ As String
        Get
          Return Me.Get(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILSUBJColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          Me.Set(DirectCast(DirectCast(CObj(Me._container), DOVEView).DOVE_EMAILSUBJColumn, ModelColumn(Of String)), value)
        End Set
      End Property

    End Class 'DOVERowView

#End Region

  End Class 'DOVEView

End Namespace
