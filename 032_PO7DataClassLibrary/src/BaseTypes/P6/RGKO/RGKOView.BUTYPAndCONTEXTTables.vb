' Provides the typed BUTYP and CONTEXT tables of an RGKO model view, typed accessors for rows of a
' BEZFAKTNR table, and a constructor for an EMPFLANDSL table. Each table holds its columns as
' read-only ModelColumn fields. Its constructor passes the table name, and optionally a parent
' RGKOTable, to the base class, then calls AddColumns and then InitClass. NewRow builds a row
' bound to the table, and InitRow writes the row's RowIdentifier into the primary-key column. Row
' properties hold no values of their own: each one casts the row's _container to its owning table
' and calls Get or Set with that table's column field.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Data.SqlClient

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.P6


Imports ETWLogging.SharedLogging.GenLogger
Imports PatConstants
Imports StringHlp.StringTools

Namespace BaseTypes.P6.RGKO

  Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class BEZFAKTNRTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Public Class BEZFAKTNRRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Each accessor in this row class casts _container to BEZFAKTNRTable and passes the
        ''' matching column field to the base Get or Set, so the row must belong to a
        ''' BEZFAKTNRTable; otherwise DirectCast throws InvalidCastException.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            ' CObj first boxes _container as Object, so DirectCast can target the nested table
            ' type whatever the declared type of _container is; the cast still fails at run time
            ' if the object is another table type.
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 through VALUE8 follow the same pattern as VALUEDB, each typed String and tied to
        ''' the column field with the same number.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE4Column, value)
          End Set
        End Property
        Public Property VALUE5() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE5Column, value)
          End Set
        End Property
        Public Property VALUE6() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE6Column, value)
          End Set
        End Property
        Public Property VALUE7() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE7Column, value)
          End Set
        End Property
        Public Property VALUE8() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE8Column, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE9 is read and written as Double, unlike its String neighbours; Get(Of Double) must
        ''' agree with the column's value type, so changing one without the other breaks access.
        ''' </summary>
        Public Property VALUE9() As Double
          Get
            Return Me.Get(Of Double)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE9Column)
          End Get
          Set(ByVal value As Double)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE9Column, value)
          End Set
        End Property
        Public Property VALUE10() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE10Column, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE11 is the second Double accessor in this row; VALUE10, VALUE12 and VALUE13 stay
        ''' String.
        ''' </summary>
        Public Property VALUE11() As Double
          Get
            Return Me.Get(Of Double)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE11Column)
          End Get
          Set(ByVal value As Double)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE11Column, value)
          End Set
        End Property
        Public Property VALUE12() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE12Column, value)
          End Set
        End Property
        Public Property VALUE13() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE13Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BEZFAKTNRTable).VALUE13Column, value)
          End Set
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Attribute table named "BUTYP". Its columns are declared as fields so that rows can reach
    ''' them by reference instead of by name.
    ''' </summary>
    Public Class BUTYPTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' PKEY is the only BUTYP column created with IsPKey = True, and InitRow fills the
      ''' primary-key column of every new row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      ''' <summary>
      ''' REFPKEY and IDX come right after PKEY, and AddColumns registers them in that order; IDX is
      ''' the only column typed Int32 and passes 0 where the String columns pass Nothing.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})

      ''' <summary>
      ''' Four VALUE columns with suffixes, declared in the same order in which AddColumns adds
      ''' them.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' VALUEDB and VALUE1 to VALUE4 close the BUTYP column set; CONTEXTTable declares the same
      ''' leading columns but stops at VALUE2.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' Parameterless constructor, used by Clone to build an empty copy that is not attached to a
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        ' The table name is passed to the base class before any column exists; "BUTYP" must stay
        ' identical to the name used by the parenting constructor.
        MyBase.New("BUTYP")
        ' Columns are registered before InitClass runs, so any setup InitClass does already finds
        ' the full column collection.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor that attaches the table to its RGKOTable parent; otherwise it takes the same
      ''' steps in the same order as the parameterless one.
      ''' </summary>
      Public Sub New(ByVal parentTable As RGKOTable)
        MyBase.New("BUTYP", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a fresh BUTYPTable, built by the parameterless constructor, to InitClone, so a
      ''' clone is always of this concrete type.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BUTYPTable)
      End Function

      ''' <summary>
      ''' Adds the column fields to the base collection one by one; the order of the calls sets the
      ''' column order, starting with PKEY, REFPKEY and IDX.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)
        MyBase.Columns.Add(Me.VALUE1Column)
        MyBase.Columns.Add(Me.VALUE2Column)
        MyBase.Columns.Add(Me.VALUE3Column)
        ' VALUE4 is the last BUTYP column, and no ColFunction tags are set in this table.
        MyBase.Columns.Add(Me.VALUE4Column)

      End Sub

      ''' <summary>
      ''' Called by NewRow on each new row: it copies the row's RowIdentifier into the primary-key
      ''' column, so the row has a key before any property is set, and returns the same instance.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds a BUTYPRow bound to this table and passes it through InitRow; the result is typed
      ''' ModelRowBase, so callers cast it back to BUTYPRow to use the typed properties.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BUTYPTable.BUTYPRow(Me))
      End Function
      ''' <summary>
      ''' Typed row for BUTYP; each property resolves its column through the owning BUTYPTable at
      ''' every access.
      ''' </summary>
      Public Class BUTYPRow
        Inherits ObroFen.Data.ModelRow


        ''' <summary>
        ''' The table passed here becomes the row's container, and every property later casts that
        ''' container back to BUTYPTable.
        ''' </summary>
        Public Sub New(ByVal table As BUTYPTable)
          MyBase.New(table)
        End Sub


        ''' <summary>
        ''' Setting PKEY overwrites the RowIdentifier value that InitRow stored.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX reads and writes Int32 through Get(Of Int32), matching the Int32 type of IDXColumn.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(CObj(_container), BUTYPTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM follow the same String get and set
        ''' pattern over their own columns.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB and VALUE1 to VALUE4 complete the set of properties, one for each column
        ''' registered in AddColumns.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUEDBColumn, value)
          End Set
        End Property
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUE2Column, value)
          End Set
        End Property
        Public Property VALUE3() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUE3Column, value)
          End Set
        End Property
        Public Property VALUE4() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), BUTYPTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), BUTYPTable).VALUE4Column, value)
          End Set
        End Property

      End Class

      ''' <summary>
      ''' Reports the nested row class, and NewRow creates instances of that same class.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BUTYPTable.BUTYPRow)
        End Get
      End Property

      ''' <summary>
      ''' BUTYP is classified as an Attributes table, as is CONTEXT.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Attributes
        End Get
      End Property

    End Class

    ''' <summary>
    ''' Attribute table named "CONTEXT". It mirrors BUTYP up to VALUEDB, then has only VALUE1 and
    ''' VALUE2, and both of those carry ColFunction tags.
    ''' </summary>
    Public Class CONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' As in BUTYP, PKEY is the only column flagged IsPKey, and InitRow fills it for every new
      ''' row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})

      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' VALUE1 and VALUE2 are the two columns that AddColumns tags with ColFunction values.
      ''' </summary>
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})

      ''' <summary>
      ''' Parameterless constructor used by Clone; it adds the columns, including their ColFunction
      ''' tags, before InitClass runs.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CONTEXT")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Attaches the table to its RGKOTable parent under the same "CONTEXT" name, with the same
      ''' column and InitClass order.
      ''' </summary>
      Public Sub New(ByVal parentTable As RGKOTable)
        MyBase.New("CONTEXT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone's columns come from a fresh parameterless CONTEXTTable, so its ColFunction tags
      ''' are set again by that constructor's AddColumns call.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New CONTEXTTable)
      End Function

      ''' <summary>
      ''' Registers the columns in their declared order and tags VALUE1 and VALUE2 as each one is
      ''' added; an added or reordered column must keep its tag next to its Add call.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(Me.PKEYColumn)
        MyBase.Columns.Add(Me.REFPKEYColumn)
        MyBase.Columns.Add(Me.IDXColumn)
        MyBase.Columns.Add(Me.VALUEColumn)
        MyBase.Columns.Add(Me.VALUEFICColumn)
        MyBase.Columns.Add(Me.VALUEQMODEColumn)
        MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(Me.VALUEDBColumn)

        MyBase.Columns.Add(Me.VALUE1Column)
        ' The ColFunction tag is set on the column right after it is added. The user interface
        ' reads these tags as plain text, so "GALBETO" and "QMODE" must keep this exact spelling.
        Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        ' VALUE2 is added after VALUE1 and receives the "QMODE" tag.
        MyBase.Columns.Add(Me.VALUE2Column)
        Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"

      End Sub

      ''' <summary>
      ''' Same key stamping as in BUTYPTable: the RowIdentifier goes into the primary-key column of
      ''' each new row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates a CONTEXTRow owned by this table and returns it after InitRow has set its key.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CONTEXTTable.CONTEXTRow(Me))
      End Function
      ''' <summary>
      ''' Typed row for CONTEXT; accessors cast _container to CONTEXTTable, so a row from another
      ''' table type throws on access.
      ''' </summary>
      Public Class CONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As CONTEXTTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Assigning PKEY replaces the RowIdentifier value that InitRow wrote when the row was
        ''' created.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' IDX is the only non-String property of CONTEXTRow.
        ''' </summary>
        Public Property IDX() As Int32
          Get
            Return Me.Get(Of Int32)(DirectCast(CObj(_container), CONTEXTTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Reads and writes the column tagged "GALBETO"; the tag sits on the column and does not
        ''' change how this accessor works.
        ''' </summary>
        Public Property VALUE1() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUE1Column, value)
          End Set
        End Property
        ''' <summary>
        ''' Accessor for the column tagged "QMODE"; it reads and writes a String like the others.
        ''' </summary>
        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(CObj(_container), CONTEXTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(CObj(_container), CONTEXTTable).VALUE2Column, value)
          End Set
        End Property

      End Class
      ''' <summary>
      ''' Must name the same class that NewRow creates, CONTEXTRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(CONTEXTTable.CONTEXTRow)
        End Get
      End Property

      ''' <summary>
      ''' CONTEXT has the same Attributes kind as BUTYP.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Attributes
        End Get
      End Property

    End Class

    Partial Public Class EMPFLANDSLTable
      Inherits ObroFen.Data.Specialized.ModelTable



      ''' <summary>
      ''' Passes "EMPFLANDSL" as the table name, then adds the columns and calls InitClass, in the
      ''' same order as the other tables.
      ''' </summary>
      Protected Sub New()
        MyBase.New("EMPFLANDSL")
        AddColumns()
        InitClass()
      End Sub

    End Class

  End Class

End Namespace
