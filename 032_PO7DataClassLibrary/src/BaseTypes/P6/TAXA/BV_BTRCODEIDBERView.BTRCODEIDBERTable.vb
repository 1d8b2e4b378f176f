' Defines the child table that holds BTRCODEIDBER records for BV_BTRCODEIDBERView, with eight
' typed columns keyed by PKEY and linked to a parent through REFPKEY. Both constructors create
' every column field first, then register the fields in a fixed order through AddColumns, then
' call InitClass. NewRow routes each new row through InitRow, which seeds the primary key from the
' row's RowIdentifier.
Namespace BaseTypes.P6.TAXA

  Partial Public Class BV_BTRCODEIDBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "BT-Klasse BTRCODEIDBER"
    Partial Public Class BTRCODEIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Only this column is flagged IsPKey, so it is the PrimaryKeyColumn that InitRow fills.
      ''' </summary>
      Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column; it defaults to 0 where the string columns default to
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone; unlike the public constructor it passes no parent table to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BTRCODEIDBER")
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        ' Must come after the column fields are assigned, since AddColumns adds the field values
        ' and would otherwise add Nothing.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same column setup as the protected constructor, but the table is bound to the given parent
      ''' table through the base constructor.
      ''' </summary>
      Public Sub New(parentTable As BV_BTRCODEIDBERTable)
        MyBase.New("BTRCODEIDBER", parentTable)
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The new instance comes from the parameterless constructor, so the constructor gives it
        ' no parent; InitClone receives it already populated with its eight columns.
        Return InitClone(New BTRCODEIDBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new row starts with its primary key equal to its RowIdentifier; callers may
        ' overwrite it afterwards.
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New BTRCODEIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BTRCODEIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Marks the table as a child table, which matches rows pointing to a parent through
          ' REFPKEY.
          Return PatConstants.enumTableKind.Child
        End Get
      End Property

    End Class
#End Region


  End Class

End Namespace
