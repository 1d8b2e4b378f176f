Imports System.ComponentModel
Imports PatConst = PatConstants

Namespace BaseTypes.PO.TODO
Partial Public Class TODOView

  Inherits ObroFen.Data.Specialized.ModelView


  Public Class PRIORITAETTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' The column fields are ReadOnly, so they can only be assigned in a constructor. That is why
    ''' both constructors repeat the full set of column creations instead of sharing a helper
    ''' method.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    ''' <summary>
    ''' IDX is the only integer column and is created with a default of 0. Every string column in
    ''' this table is created with Nothing as its default.
    ''' </summary>
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("PRIORITAET")
      ' PKEY is the only column flagged IsPKey. Each column gets an empty filter array rather than
      ' Nothing.
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ' AddColumns must run after every column field is assigned, otherwise Columns.Add would
      ' receive Nothing. InitClass is called last, after the full column set has been added.
      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As TODOView.TODOTable)
      MyBase.New("PRIORITAET", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Clone hands InitClone a fresh table from the protected constructor. The new instance
    ''' therefore starts with its own newly created column objects rather than this table's;
    ''' anything further that is copied is left to InitClone.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New TODOView.PRIORITAETTable())
    End Function

    ''' <summary>
    ''' The sequence of Add calls fixes the order of the columns in Columns. Reordering these lines
    ''' changes the column order of the table.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(Me.PKEYColumn)
      Columns.Add(Me.REFPKEYColumn)
      Columns.Add(Me.IDXColumn)
      Columns.Add(Me.VALUEColumn)
      Columns.Add(Me.VALUEFICColumn)
      Columns.Add(Me.VALUEQMODEColumn)
      Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Columns.Add(Me.VALUEDBColumn)
      Columns.Add(Me.VALUE1Column)
    End Sub

    ''' <summary>
    ''' Seeds each new row's primary key with the row's RowIdentifier, so the row already has a key
    ''' when NewRow returns. A caller that assigns PKEY afterwards replaces that value.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' The returned object is a PRIORITAETRow behind the ModelRowBase signature, so callers can
    ''' cast it back to reach the typed properties. Constructing a PRIORITAETRow directly skips
    ''' InitRow and leaves the key unseeded.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New PRIORITAETRow(Me))
    End Function

    ''' <summary>
    ''' Must name the same row class that NewRow constructs, or the declared row type and the actual
    ''' rows would disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(PRIORITAETRow)
        End Get
    End Property

    ''' <summary>
    ''' Fixed to Dependent, whichever constructor built the table.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Dependent
        End Get
    End Property

    ''' <summary>
    ''' Each property of this row follows one pattern: cast the container to PRIORITAETTable, pick
    ''' that table's column field and call the base Get or Set with it. If the container is not a
    ''' PRIORITAETTable, CType throws an InvalidCastException on every property access.
    ''' </summary>
    Public Class PRIORITAETRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As PRIORITAETTable)
        MyBase.New(table)
      End Sub

      ''' <summary>
      ''' Reads and writes the same column that InitRow fills with the row identifier.
      ''' </summary>
      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Uses Get(Of Integer) and Set(Of Integer) to match the ModelColumn(Of Integer) type of
      ''' IDXColumn. Both the column and the accessor have to change together if the type ever
      ''' changes.
      ''' </summary>
      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, TODOView.PRIORITAETTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(Me._container, TODOView.PRIORITAETTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 differ only in the
      ''' column field they pass to Get and Set.
      ''' </summary>
      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.PRIORITAETTable).VALUE1Column, value)
        End Set
      End Property

    End Class

  End Class
  ''' <summary>
  ''' Represents the Categories defined for the Tasks
  ''' </summary>
  Public Class KATEGTable
    Inherits ObroFen.Data.Specialized.ModelTable


    ''' <summary>
    ''' KATEG carries the same first nine columns as PRIORITAET, in the same order, followed by the
    ''' string columns VALUE2 to VALUE5. The code for the shared columns is duplicated rather than
    ''' shared, so edits to them belong in both tables.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)

    ''' <summary>
    ''' As in PRIORITAETTable, only Clone calls this parameterless constructor, and it produces a
    ''' table without a parent.
    ''' </summary>
    Protected Sub New()
      MyBase.New("KATEG")
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      ' All thirteen column fields, including VALUE2 to VALUE5, must be assigned above before
      ' AddColumns reads them.
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' Repeats the thirteen column creations of the protected constructor and differs only in
    ''' passing parentTable to the base.
    ''' </summary>
    Public Sub New(ByVal parentTable As TODOView.TODOTable)
      MyBase.New("KATEG", parentTable)
      Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
      Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      Me.VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing, New ObroFen.Data.ModelColumnFilter() {})
      AddColumns()
      InitClass()
    End Sub

    ''' <summary>
    ''' The protected constructor runs AddColumns, so the clone gets freshly created columns with
    ''' the ColFunction tags applied again.
    ''' </summary>
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New TODOView.KATEGTable())
    End Function

    ''' <summary>
    ''' Adds the thirteen columns in declaration order and writes a ColFunction extended property on
    ''' some of the VALUE1 to VALUE5 columns.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(Me.PKEYColumn)
      Columns.Add(Me.REFPKEYColumn)
      Columns.Add(Me.IDXColumn)
      Columns.Add(Me.VALUEColumn)
      Columns.Add(Me.VALUEFICColumn)
      Columns.Add(Me.VALUEQMODEColumn)
      Columns.Add(Me.VALUEINFOCONDPARAMColumn)
      Columns.Add(Me.VALUEDBColumn)
      Columns.Add(Me.VALUE1Column)
      ' The tag is stored in the column's ExtendedProperties under the key ColFunction; VALUE1
      ' gets GALBETO.
      Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      Columns.Add(Me.VALUE2Column)
      ' VALUE2 is tagged QMODE. The separate VALUEQMODE column carries no tag.
      Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      Columns.Add(Me.VALUE3Column)
      ' VALUE3 is tagged INFOCONDPARAM, while VALUEINFOCONDPARAM stays untagged.
      Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
      ' VALUE4 is the only column among VALUE1 to VALUE5 that is added without a ColFunction tag.
      Columns.Add(Me.VALUE4Column)
      Columns.Add(Me.VALUE5Column)
      ' VALUE5 is tagged TOOLTIP. PRIORITAETTable sets no ColFunction tags at all.
      Me.VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
    End Sub

    ''' <summary>
    ''' Same key seeding as PRIORITAETTable.InitRow: the RowIdentifier becomes the primary key value
    ''' of each row created through NewRow.
    ''' </summary>
    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    ''' <summary>
    ''' Rows should be created here rather than by constructing KATEGRow directly, because only this
    ''' path runs InitRow and seeds the key.
    ''' </summary>
    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New KATEGRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(KATEGRow)
        End Get
    End Property

    ''' <summary>
    ''' Dependent, the same table kind as PRIORITAETTable.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.Dependent
        End Get
    End Property

    ''' <summary>
    ''' Typed row for KATEG. Each property casts the container to KATEGTable, so a KATEGRow whose
    ''' container is any other type throws on property access.
    ''' </summary>
    Public Class KATEGRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As KATEGTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return Me.Get(Of Integer)(CType(Me._container, TODOView.KATEGTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(Of Integer)(CType(Me._container, TODOView.KATEGTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE2 to VALUE5 exist only on KATEGRow. Of these, VALUE2, VALUE3 and VALUE5 map to tagged
      ''' columns, and VALUE4 maps to the untagged one.
      ''' </summary>
      Public Property VALUE2 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, TODOView.KATEGTable).VALUE5Column, value)
        End Set
      End Property

    End Class

  End Class

  Partial Public Class TODORowView
    Inherits ObroFen.Data.ModelRowView

    <DisplayName("AKTSTATBEM")>
    Public Property TODO_AKTSTATBEM As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_AKTSTATBEMColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_AKTSTATBEMColumn, value)
        End Set
    End Property


    <DisplayName("AKTSTATUSDAT")>
    Public Property TODO_AKTSTATUSDAT As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_AKTSTATUSDATColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_AKTSTATUSDATColumn, value)
        End Set
    End Property


    <DisplayName("AUFTRADRSID")>
    Public Property TODO_AUFTRADRSID As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_AUFTRADRSIDColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_AUFTRADRSIDColumn, value)
        End Set
    End Property


    <DisplayName("AUFTRDAT")>
    Public Property TODO_AUFTRDAT As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_AUFTRDATColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_AUFTRDATColumn, value)
        End Set
    End Property


    <DisplayName("AUFTREMPFANG")>
    Public Property TODO_AUFTREMPFANG As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_AUFTREMPFANGColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_AUFTREMPFANGColumn, value)
        End Set
    End Property


    <DisplayName("AUFWANDBEM")>
    Public Property TODO_AUFWANDBEM As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_AUFWANDBEMColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_AUFWANDBEMColumn, value)
        End Set
    End Property


    <DisplayName("AUFWANDDAT")>
    Public Property TODO_AUFWANDDAT As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_AUFWANDDATColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_AUFWANDDATColumn, value)
        End Set
    End Property


    ''' <summary>
    ''' AUFWANDDAUER is the only accessor in this class typed as Decimal; the others are String or
    ''' Date.
    ''' </summary>
    <DisplayName("AUFWANDDAUER")>
    Public Property TODO_AUFWANDDAUER As Decimal
      Get
        Return Me.Get(Of Decimal)(CType(Me._container, TODOView).TODO_AUFWANDDAUERColumn)
        End Get
      Set(value As Decimal)
        Me.Set(Of Decimal)(CType(Me._container, TODOView).TODO_AUFWANDDAUERColumn, value)
        End Set
    End Property


    <DisplayName("BEZEICHNUNG")>
    Public Property TODO_BEZEICHNUNG As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_BEZEICHNUNGColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_BEZEICHNUNGColumn, value)
        End Set
    End Property


    <DisplayName("FAELLIGKEIT")>
    Public Property TODO_FAELLIGKEIT As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_FAELLIGKEITColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_FAELLIGKEITColumn, value)
        End Set
    End Property


    <DisplayName("GEPLBIS")>
    Public Property TODO_GEPLBIS As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_GEPLBISColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_GEPLBISColumn, value)
        End Set
    End Property


    <DisplayName("GEPLVON")>
    Public Property TODO_GEPLVON As Date
      Get
        Return Me.Get(Of Date)(CType(Me._container, TODOView).TODO_GEPLVONColumn)
        End Get
      Set(value As Date)
        Me.Set(Of Date)(CType(Me._container, TODOView).TODO_GEPLVONColumn, value)
        End Set
    End Property


    <DisplayName("INHALT")>
    Public Property TODO_INHALT As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_INHALTColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_INHALTColumn, value)
        End Set
    End Property


    <DisplayName("PKEY")>
    Public Property TODO_PKEY As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).TODO_PKEYColumn)
        End Get
      Set(value As String)
        Me.Set(Of String)(CType(Me._container, TODOView).TODO_PKEYColumn, value)
        End Set
    End Property

    ''' <summary>
    ''' Here the caption and the column differ: AKTSTATUS_VALUE is captioned AKTSTATUS_DESC, while
    ''' AKTSTATUS_VALUEDB below is captioned AKTSTATUS. A display using these captions therefore
    ''' shows the VALUEDB column under the plain AKTSTATUS heading.
    ''' </summary>
    <DisplayName("AKTSTATUS_DESC")>
    Public Property AKTSTATUS_VALUE As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).AKTSTATUS_VALUEColumn)
      End Get
      Set
        ' This Set declares no parameter, so Visual Basic supplies the implicit value parameter,
        ' typed as the property's String type.
        Me.Set(Of String)(CType(Me._container, TODOView).AKTSTATUS_VALUEColumn, value)
      End Set
    End Property

    <DisplayName("AKTSTATUS")>
    Public Property AKTSTATUS_VALUEDB As String
      Get
        Return Me.Get(Of String)(CType(Me._container, TODOView).AKTSTATUS_VALUEDBColumn)
      End Get
      Set
        Me.Set(Of String)(CType(Me._container, TODOView).AKTSTATUS_VALUEDBColumn, value)
      End Set
    End Property


  End Class

End Class
End Namespace
