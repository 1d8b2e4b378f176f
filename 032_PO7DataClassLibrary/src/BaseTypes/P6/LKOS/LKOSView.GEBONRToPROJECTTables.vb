' Declares three nested model tables of LKOSView (GEBONR, GRUID and PROJECT) that share one
' eight-column layout: a string key, a string reference key, an integer index and five string
' value columns. Each table creates its own column objects per instance, adds them to Columns in a
' fixed order, and only then runs InitClass. The parameterless constructor serves Clone; the
' public one attaches the table under an LKOSTable parent. Each table has a typed row class whose
' properties cast the row's container back to the owning table and read or write through that
' table's column objects. A fourth table, USERDATAENIDBER, gets only a constructor that follows
' the same build order.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants


Namespace BaseTypes.P6.LKOS
  Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView


    Partial Public Class GEBONRTable

      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields are ReadOnly objects created per table instance, so a row must reach them
      ''' through its own table, not through another GEBONRTable. PKEY is the only column flagged
      ''' IsPKey.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      ''' <summary>
      ''' IDX is the one Integer column; every other cell in this table holds a String.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' The protected parameterless form exists for Clone, which needs an empty GEBONRTable with
      ''' no parent before it calls InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GEBONR")

        ' Columns are added before InitClass in both constructors, so InitClass always runs with
        ' all eight columns already registered.
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' The public form ties the table to its LKOSTable parent under the fixed name GEBONR; the
      ''' name matches the one in the parameterless form.
      ''' </summary>
      Public Sub New(parentTable As LKOSTable)
        MyBase.New("GEBONR", parentTable)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Building a fresh GEBONRTable gives InitClone a target of the right runtime type with its
      ''' own column objects, rather than one that shares this table's columns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New GEBONRTable())
      End Function

      ''' <summary>
      ''' The order of these calls sets the order of the Columns collection: PKEY first, then
      ''' REFPKEY, IDX and the five value columns.
      ''' </summary>
      Protected Sub AddColumns()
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
      ''' Copies the row's RowIdentifier into the primary key column, which is PKEY here. A row
      ''' whose identifier is X therefore ends up with PKEY equal to X without the caller assigning
      ''' it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a row bound to this table and passes it to the base InitRow by an explicit MyBase
      ''' call, not through the InitRow override above.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New GEBONRRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class that NewRow creates, so that code relying on RowType and code
      ''' relying on NewRow agree.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GEBONRRow)
        End Get
      End Property

      ''' <summary>
      ''' All three tables declared here return the same kind, DH.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DH
        End Get
      End Property


      ''' <summary>
      ''' Typed row for GEBONRTable; each property wraps the base Get and Set, keyed by a column
      ''' object of the owning table.
      ''' </summary>
      Public Class GEBONRRow : Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Accepting only a GEBONRTable is what keeps the _container casts in the properties below
        ''' valid.
        ''' </summary>
        Public Sub New(table As GEBONRTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' The cast runs on every access and resolves the column of the exact table this row
            ' was built with; a container of any other type would make it throw.
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The Of Integer type argument must match the Integer column declared on the table;
        ''' changing one without the other breaks the read.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(Of Integer)(CType(Me._container, GEBONRTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, GEBONRTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GEBONRTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GEBONRTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Same layout, constructors and row handling as GEBONRTable, differing only in the name GRUID
    ''' and the row class. Nothing here keeps the column sets of the two tables in step, so edits
    ''' must be repeated by hand.
    ''' </summary>
    Public Class GRUIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Per-instance key column; as in GEBONR, only PKEY carries IsPKey = True.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless form used only by Clone below.
      ''' </summary>
      Protected Sub New()
        MyBase.New("GRUID")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches this GRUID table under the given LKOSTable parent, then registers its columns
      ''' before InitClass.
      ''' </summary>
      Public Sub New(parentTable As LKOSTable)
        MyBase.New("GRUID", parentTable)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a new parentless GRUIDTable, so the copy keeps the GRUID type and gets
      ''' its own column objects.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New GRUIDTable())
      End Function

      ''' <summary>
      ''' Same column order as GEBONR, so column positions line up across the three tables.
      ''' </summary>
      Protected Sub AddColumns()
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
      ''' Seeds PKEY from the row's RowIdentifier, so that every row carries a key value from the
      ''' start.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Hands a GRUIDRow bound to this table to the base InitRow, the same path the other two
      ''' tables use.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New GRUIDRow(Me))
      End Function

      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(GRUIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DH
        End Get
      End Property


      ''' <summary>
      ''' Typed row for GRUIDTable; a row reads a cell by looking up the column object on its own
      ''' container table.
      ''' </summary>
      Public Class GRUIDRow : Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The constructor parameter type guarantees that the casts to GRUIDTable in the properties
        ''' hold.
        ''' </summary>
        Public Sub New(table As GRUIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            ' Reads IDX as Integer to match the column type declared on GRUIDTable.
            Return Me.Get(Of Integer)(CType(Me._container, GRUIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, GRUIDTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, GRUIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, GRUIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Third table with the identical eight-column layout, registered under the name PROJECT with
    ''' its own PROJECTRow type.
    ''' </summary>
    Public Class PROJECTTable : Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless form for Clone; it builds an unparented PROJECT table with the full column
      ''' set.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PROJECT")

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Public form used when a PROJECT table is created under an LKOSTable parent.
      ''' </summary>
      Public Sub New(parentTable As LKOSTable)
        MyBase.New("PROJECT", parentTable)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts as a new PROJECTTable, so its type and column objects are its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New PROJECTTable())
      End Function

      ''' <summary>
      ''' Keeps the shared column order: key, reference key, index, then the five value columns.
      ''' </summary>
      Protected Sub AddColumns()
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
      ''' Writes RowIdentifier into PKEY, so a PROJECT row's key equals its identifier unless it is
      ''' set later.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds a PROJECTRow on this table and routes it through the base InitRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return MyBase.InitRow(New PROJECTRow(Me))
      End Function

      Public Overloads Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PROJECTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.DH
        End Get
      End Property


      ''' <summary>
      ''' Typed row for PROJECTTable with one property per column, each going through the base Get
      ''' and Set.
      ''' </summary>
      Public Class PROJECTRow : Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Only a PROJECTTable is accepted, which is what keeps the property casts valid.
        ''' </summary>
        Public Sub New(table As PROJECTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            ' Integer access for IDX must match the Integer column declared on PROJECTTable.
            Return Me.Get(Of Integer)(CType(Me._container, PROJECTTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, PROJECTTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB As String
          Get
            Return Me.Get(Of String)(CType(Me._container, PROJECTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, PROJECTTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class


    Partial Public Class USERDATAENIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable


      ''' <summary>
      ''' Follows the same build order as the other tables: base constructor with the table name
      ''' USERDATAENIDBER, then AddColumns, then InitClass.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        AddColumns()

        InitClass()
      End Sub

    End Class

  End Class
End Namespace
