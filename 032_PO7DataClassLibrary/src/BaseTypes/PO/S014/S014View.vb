' Defines a typed data model around a table named "S014": the table class with four columns, two
' child tables linked to it through their REFPKEY column, typed row classes for all three, and a
' view whose row type exposes the table's columns under S014_-prefixed names. Building an
' S014Table from a document creates its columns, then both child tables, then the two relations
' from PKEY to each child's REFPKEY, in that order because the relations find the child columns by
' table name. Each S014Row reads and writes Author and LastModifiedBy through the first child row
' whose REFPKEY matches its PKEY, and it creates that child row on first access when none exists.
' The view finds the table under the name "S014" in CreateColumns and wraps each table row in an
' S014RowView, whose properties go through view columns bound to the table's columns.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Formatters
Imports PatConstants
Imports CnvUCO = ObroFen.UserTypesConverter


Namespace BaseTypes.PO.S014

Partial Public Class S014View
  Inherits ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Every column field is assigned in both constructors before AddColumns runs, because AddColumns
  ''' adds the fields themselves and would add Nothing if called earlier.
  ''' </summary>
  Public Class S014Table
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The only column created with IsPKey = True, and its value is the key that both child lookups
    ''' in S014Row match against each child's REFPKEY.
    ''' </summary>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
    Public ReadOnly WITHDATEColumn As ModelColumn(Of Int16)
    Public ReadOnly WITHTEXTColumn As ModelColumn(Of Int16)

    ''' <summary>
    ''' Used by Clone. It skips CreateChildTables and both CreateRelation calls, so an instance
    ''' built here has no child tables or relations of its own.
    ''' </summary>
    Protected Sub New()
      MyBase.New("S014")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
      Me.WITHDATEColumn = New ModelColumn(Of Int16)("WITHDATE")
      Me.WITHTEXTColumn = New ModelColumn(Of Int16)("WITHTEXT")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: columns first, then child tables, then relations, then
    ''' InitClass.
    ''' </summary>
    Public Sub New(ByVal document As S014Document)
      MyBase.New("S014", document)
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
      Me.WITHDATEColumn = New ModelColumn(Of Int16)("WITHDATE")
      Me.WITHTEXTColumn = New ModelColumn(Of Int16)("WITHTEXT")
      AddColumns()
      ' Must come before the two CreateRelation calls, since Me.Column looks up the child tables
      ' by name and they only exist once constructed here.
      CreateChildTables()
      ' Each relation joins this table's PKEY to the child's REFPKEY. The table names given to
      ' Me.Column must match the names the child tables pass to their base constructors
      ' ("USERDATZUIDBER", "USERDATAENIDBER").
      Me.CreateRelation("S014_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
      Me.CreateRelation("S014_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
      InitClass()
    End Sub

    ''' <summary>
    ''' The fresh instance comes from the protected parameterless constructor, so anything beyond
    ''' the four columns depends on what InitClone copies.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New S014Table)
    End Function

    ''' <summary>
    ''' Sets the order of Columns to PKEY, BEZEICHNUNG, WITHDATE, WITHTEXT.
    ''' </summary>
    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.BEZEICHNUNGColumn)
      Me.Columns.Add(Me.WITHDATEColumn)
      Me.Columns.Add(Me.WITHTEXTColumn)
    End Sub

    ''' <summary>
    ''' An override must still create both child tables under the same names, because the relations
    ''' and the row properties Author and LastModifiedBy look them up by those names.
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' The variable is overwritten at once and not read later. The child tables are reached
      ' afterwards only by name, and each is constructed with Me as its parent table.
      Dim childTable As ObroFen.Data.ModelTable = New USERDATZUIDBERTable(Me)
      childTable = New USERDATAENIDBERTable(Me)
    End Sub

    ''' <summary>
    ''' Neither argument is used; the result is always a new S014View built over this table.
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      Return New S014View(Me)
    End Function

    ''' <summary>
    ''' Every new S014 row starts with the same initialPrimaryKeyValue as its key rather than a
    ''' unique one, so callers must assign PKEY themselves. The child tables use RowIdentifier here
    ''' instead.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
    End Function

    ''' <summary>
    ''' Builds and initialises a row bound to this table but does not add it. The child lookups in
    ''' S014Row call AddRow separately after NewRow.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New S014Row(Me))
    End Function
    ''' <summary>
    ''' Each table reports its own row class here, and the view reports S014RowView in its own
    ''' RowType.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(S014Table.S014Row)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TBL_stamm
      End Get
    End Property

    ''' <summary>
    ''' Each column property casts _container to S014Table and reads or writes through that table's
    ''' typed column field. A row whose container is not an S014Table throws InvalidCastException on
    ''' any property access.
    ''' </summary>
    Public Class S014Row
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As S014Table)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Both child lookups match on PKEY's current value. Reading Author before PKEY is assigned
      ''' creates a child row whose REFPKEY holds the value PKEY had then, which for a fresh row is
      ''' initialPrimaryKeyValue from InitRow.
      ''' </summary>
      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, S014Table).PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, S014Table).PKEYColumn, Value)
        End Set
      End Property
      Public Property BEZEICHNUNG() As String
        Get
          Return Me.Get(DirectCast(Me._container, S014Table).BEZEICHNUNGColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, S014Table).BEZEICHNUNGColumn, Value)
        End Set
      End Property
      Public Property WITHDATE() As Int16
        Get
          Return Me.Get(DirectCast(Me._container, S014Table).WITHDATEColumn)
        End Get
        Set(ByVal Value As Int16)
          Me.Set(DirectCast(Me._container, S014Table).WITHDATEColumn, Value)
        End Set
      End Property
      Public Property WITHTEXT() As Int16
        Get
          Return Me.Get(DirectCast(Me._container, S014Table).WITHTEXTColumn)
        End Get
        Set(ByVal Value As Int16)
          Me.Set(DirectCast(Me._container, S014Table).WITHTEXTColumn, Value)
        End Set
      End Property


      ''' <summary>
      ''' Gets or creates the single child row for this parent. The index on REFPKEY returns the
      ''' rows whose REFPKEY equals this row's PKEY. With zero matches a new child is built, given a
      ''' fresh key and this PKEY, and added; with one or more, the first is returned. Reading this
      ''' property can therefore add a row to the child table.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get
          Dim childTable As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
          Dim filteredRows As ModelRowCollection
          ' The index is requested on REFPKEY alone, and Rows(Me.PKEY) gives the matching
          ' collection. Count is then read on it directly, so the code relies on Rows returning a
          ' collection even when nothing matches.
          filteredRows = CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ModelRowCollection)
          If filteredRows.Count = 0 Then
            result = DirectCast(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' Replaces the RowIdentifier value that the child's InitRow wrote into PKEY. Format
            ' "N" gives 32 hexadecimal digits with no hyphens.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            childTable.AddRow(result)
          Else
            ' When several children share this REFPKEY, for example two rows both pointing at PKEY
            ' "A1", only the first one is used, and Author and Author_DESC ignore the rest.
            result = DirectCast(filteredRows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Reads VALUEDB from the child row, so even a read can add a child row through
      ''' USERDATZUIDBER_Row.
      ''' </summary>
      Public Property Author() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With Me.USERDATZUIDBER_Row
            ' Writes only when the stored VALUEDB differs, and then sets VALUEDB and VALUE to the
            ' same value. For example, with VALUEDB "x", setting "y" makes both "y", and setting
            ' "y" again writes nothing. If VALUE was changed elsewhere and VALUEDB already equals
            ' the new value, VALUE is left as it was.
            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE rather than VALUEDB. The two differ only when VALUE was written by something
      ''' other than the Author setter.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
        Get
          Return Me.USERDATZUIDBER_Row.VALUE
        End Get
      End Property


      ''' <summary>
      ''' Same get-or-create logic as USERDATZUIDBER_Row, applied to the USERDATAENIDBER child
      ''' table; any change to one should be mirrored in the other.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get
          Dim childTable As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
          Dim filteredRows As ModelRowCollection
          filteredRows = CType(childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(Me.PKEY), ModelRowCollection)
          If filteredRows.Count = 0 Then
            result = DirectCast(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = Me.PKEY
            childTable.AddRow(result)
          Else
            result = DirectCast(filteredRows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          End If
          Return result
        End Get
      End Property

      ''' <summary>
      ''' Mirrors Author over the USERDATAENIDBER child: the getter returns VALUEDB, and the setter
      ''' writes both VALUEDB and VALUE only when the value differs.
      ''' </summary>
      Public Property LastModifiedBy() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUEDB
        End Get
        Set(ByVal value As String)
          With Me.USERDATAENIDBER_Row
            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
              .VALUEDB = value
              .VALUE = value
            End If
          End With
        End Set
      End Property

      ''' <summary>
      ''' Returns VALUE, which matches LastModifiedBy unless VALUE was set by other code.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
        Get
          Return Me.USERDATAENIDBER_Row.VALUE
        End Get
      End Property


    End Class

  End Class

  ''' <summary>
  ''' Child table of S014Table, joined to it by the relation on REFPKEY. Its thirteen columns and
  ''' row class match USERDATAENIDBERTable exactly; only the table name and the type names differ.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' As in S014Table, these fields must all be assigned before AddColumns adds them to Columns.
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
    ''' Used only by Clone in this file, and it attaches the new table to no parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATZUIDBER")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
      Me.IDColumn = New ModelColumn(Of String)("ID")
      Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
      Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
      Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
      Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Passing the parent to the base constructor, under the name "USERDATZUIDBER", is what
    ''' S014Table's relation and its row lookup depend on to find this table by name.
    ''' </summary>
    Public Sub New(ByVal parentTable As S014Table)
      MyBase.New("USERDATZUIDBER", parentTable)
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
      Me.IDColumn = New ModelColumn(Of String)("ID")
      Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
      Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
      Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
      Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Builds the copy from the parameterless constructor, so the parent link depends on InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATZUIDBERTable)
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Uses the row's RowIdentifier as its initial key. Rows created by S014Row's lookup then
    ''' overwrite this with a GUID string.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATZUIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
      End Get
    End Property

    ''' <summary>
    ''' Marks this as a sub table, while S014Table reports TBL_stamm.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TBL_sub
      End Get
    End Property

    ''' <summary>
    ''' Typed accessors for all thirteen columns. Each casts _container to USERDATZUIDBERTable, so
    ''' the row must belong to that table.
    ''' </summary>
    Public Class USERDATZUIDBERRow
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As USERDATZUIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
        End Set
      End Property
      Public Property ID() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, Value)
        End Set
      End Property
      Public Property IDFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property IDDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

  ''' <summary>
  ''' Second child table of S014Table, with the same columns, key handling and row layout as
  ''' USERDATZUIDBERTable, but registered under the name "USERDATAENIDBER".
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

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
    ''' Parameterless constructor used by Clone. It creates the columns without a parent table.
    ''' </summary>
    Protected Sub New()
      MyBase.New("USERDATAENIDBER")
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
      Me.IDColumn = New ModelColumn(Of String)("ID")
      Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
      Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
      Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
      Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The name given here must stay "USERDATAENIDBER" to match the relation and the lookup in
    ''' S014Row.
    ''' </summary>
    Public Sub New(ByVal parentTable As S014Table)
      MyBase.New("USERDATAENIDBER", parentTable)
      Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
      Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
      Me.IDColumn = New ModelColumn(Of String)("ID")
      Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
      Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
      Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
      Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
      Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
      Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
      Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
      Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return InitClone(New USERDATAENIDBERTable)
    End Function

    Protected Sub AddColumns()
      Me.Columns.Add(Me.PKEYColumn)
      Me.Columns.Add(Me.REFPKEYColumn)
      Me.Columns.Add(Me.IDXColumn)
      Me.Columns.Add(Me.IDColumn)
      Me.Columns.Add(Me.IDFICColumn)
      Me.Columns.Add(Me.IDQMODEColumn)
      Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
      Me.Columns.Add(Me.IDDBColumn)
      Me.Columns.Add(Me.VALUEColumn)
      Me.Columns.Add(Me.VALUEFICColumn)
      Me.Columns.Add(Me.VALUEQMODEColumn)
      Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Me.Columns.Add(Me.VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Same as in USERDATZUIDBERTable: the initial key is RowIdentifier, and S014Row's lookup
    ''' replaces it with a GUID for rows it creates.
    ''' </summary>
    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return Me.InitRow(New USERDATAENIDBERRow(Me))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TBL_sub
      End Get
    End Property

    ''' <summary>
    ''' Each property casts _container to USERDATAENIDBERTable; LastModifiedBy reads VALUEDB here,
    ''' and LastModifiedBy_DESC reads VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERRow
      Inherits ObroFen.Data.ModelRow


      Public Sub New(ByVal table As USERDATAENIDBERTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
        End Set
      End Property
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set(ByVal Value As Integer)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
        End Set
      End Property
      Public Property ID() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, Value)
        End Set
      End Property
      Public Property IDFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
        End Set
      End Property
      Public Property IDQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property
      Public Property IDINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property IDDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
        End Set
      End Property
      Public Property VALUE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
        End Set
      End Property
      Public Property VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property
      Public Property VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property
      Public Property VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      Public Property VALUEDB() As String
        Get
          Return Me.Get(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

    End Class

  End Class

  '## R's: '####### 
  Partial Public Class S014RowView
    Inherits ObroFen.Data.ModelRowView

    ''' <summary>
    ''' DisplayName, from System.ComponentModel, shows the plain table column name without the S014_
    ''' prefix in binding and property grids that read component descriptors. Every property reads
    ''' through the view's column, which is bound to the matching S014Table column in CreateColumns.
    ''' </summary>
    <DisplayName("BEZEICHNUNG")> _
    Public Property S014_BEZEICHNUNG() As String
      Get
        Return Me.Get(DirectCast(Me._container, S014View).S014_BEZEICHNUNGColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(DirectCast(Me._container, S014View).S014_BEZEICHNUNGColumn, Value)
      End Set
    End Property
    <DisplayName("PKEY")> _
    Public Property S014_PKEY() As String
      Get
        Return Me.Get(DirectCast(Me._container, S014View).S014_PKEYColumn)
      End Get
      Set(ByVal Value As String)
        Me.Set(DirectCast(Me._container, S014View).S014_PKEYColumn, Value)
      End Set
    End Property
    <DisplayName("WITHDATE")> _
    Public Property S014_WITHDATE() As Int16
      Get
        Return Me.Get(DirectCast(Me._container, S014View).S014_WITHDATEColumn)
      End Get
      Set(ByVal Value As Int16)
        Me.Set(DirectCast(Me._container, S014View).S014_WITHDATEColumn, Value)
      End Set
    End Property
    <DisplayName("WITHTEXT")> _
    Public Property S014_WITHTEXT() As Int16
      Get
        Return Me.Get(DirectCast(Me._container, S014View).S014_WITHTEXTColumn)
      End Get
      Set(ByVal Value As Int16)
        Me.Set(DirectCast(Me._container, S014View).S014_WITHTEXTColumn, Value)
      End Set
    End Property
  End Class

  '## Cs: '#######
  Protected _S014_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  ''' <summary>
  ''' These fields stay Nothing until CreateColumns runs, and the public column properties below
  ''' return them unchanged.
  ''' </summary>
  Protected _S014_PKEYColumn As ModelColumn(Of String, String)
  Protected _S014_WITHDATEColumn As ModelColumn(Of Int16, Int16)
  Protected _S014_WITHTEXTColumn As ModelColumn(Of Int16, Int16)

  '## Con: '#######
  Public Sub New(ByVal document As S014Document)
    ' MyClass.New calls this class's own table overload, so a view built from a document always
    ' gets a newly built S014Table with its child tables and relations.
    MyClass.New(New S014Table(document))
  End Sub

  ''' <summary>
  ''' Wraps an existing table, so several views can share one S014Table.
  ''' </summary>
  Public Sub New(ByVal mt As S014Table)
    MyBase.New("S014", mt)
  End Sub

  ''' <summary>
  ''' Builds a view under a parent row view and a relation. A second overload takes a raw S014Row
  ''' for the same purpose.
  ''' </summary>
  Public Sub New(ByVal parentRow As S014RowView, ByVal relation As ModelRelation)
    MyBase.New("S014", parentRow, relation)
  End Sub

  Public Sub New(ByVal parentRow As S014Table.S014Row, ByVal relation As ModelRelation)
    MyBase.New("S014", parentRow, relation)
  End Sub

  ''' <summary>
  ''' Finds the table under the key "S014", which must equal the name S014Table passes to its base
  ''' constructor. The DirectCast throws if that entry is not an S014Table. Each view column gets an
  ''' S014_ prefix and is bound to one table column. The view order starts with BEZEICHNUNG, unlike
  ''' the table's order, which starts with PKEY.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    Dim t As S014Table = DirectCast(_tables.Value("S014"), S014Table)
    Me._S014_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S014_BEZEICHNUNG", t.BEZEICHNUNGColumn)
    Me.Columns.Add(Me._S014_BEZEICHNUNGColumn)
    Me._S014_PKEYColumn = New ModelColumn(Of String, String)("S014_PKEY", t.PKEYColumn)
    Me.Columns.Add(Me._S014_PKEYColumn)
    Me._S014_WITHDATEColumn = New ModelColumn(Of Int16, Int16)("S014_WITHDATE", t.WITHDATEColumn)
    Me.Columns.Add(Me._S014_WITHDATEColumn)
    Me._S014_WITHTEXTColumn = New ModelColumn(Of Int16, Int16)("S014_WITHTEXT", t.WITHTEXTColumn)
    Me.Columns.Add(Me._S014_WITHTEXTColumn)
  End Sub

  '## Props: '#######
  Public ReadOnly Property S014_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
    Get
      Return Me._S014_BEZEICHNUNGColumn
    End Get
  End Property
  Public ReadOnly Property S014_PKEYColumn() As ModelColumn(Of String, String)
    Get
      Return Me._S014_PKEYColumn
    End Get
  End Property
  Public ReadOnly Property S014_WITHDATEColumn() As ModelColumn(Of Int16, Int16)
    Get
      Return Me._S014_WITHDATEColumn
    End Get
  End Property
  Public ReadOnly Property S014_WITHTEXTColumn() As ModelColumn(Of Int16, Int16)
    Get
      Return Me._S014_WITHTEXTColumn
    End Get
  End Property

  '## CFuncs: '#######
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    ' Wraps a table row in an S014RowView tied to this view. The inner row must be an S014Row, or
    ' DirectCast throws InvalidCastException.
    Return New S014RowView(Me, DirectCast(innerRow, S014Table.S014Row))
  End Function

  ''' <summary>
  ''' Rows handed out by this view are S014RowView instances, not the S014Row rows they wrap.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As System.Type
    Get
      Return GetType(S014RowView)
    End Get
  End Property

End Class
End Namespace
