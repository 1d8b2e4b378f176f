' Defines the table schema and typed row for VIELZWIDBER records, plus the property layer used by
' the view's row wrapper. VIELZWIDBERTable registers thirteen columns in a fixed order. It creates
' rows whose key is preset from the row identifier, and it picks a VIELZWIDBERView constructor
' from the kind of parent row it is asked to build a view for. VIELZWIDBERRow reads and writes
' those columns through its owning table, while VIELZWIDBERRowView reads and writes the view's
' renamed columns through its owning view. Both table constructors call AddColumns before
' InitClass.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.DOVE

  Partial Public Class VIELZWIDBERView

    ''' <summary>
    ''' The table is named VIELZWIDBER in the base, and VIELZWIDBERView.CreateColumns looks up that
    ''' same string in _tables, so keep the two in step when renaming.
    ''' </summary>
    Public Class VIELZWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' This is the only column flagged IsPKey; InitRow fills the primary key column with the row
      ''' identifier on every NewRow, so callers normally need not assign PKEY themselves.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      ''' <summary>
      ''' IDX is the only non-string column and defaults to 0, while every other column defaults to
      ''' Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"
      ''' <summary>
      ''' Parameterless and Protected so that Clone can build a copy without a parent DOVETable; it
      ''' runs the same column setup as the public constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VIELZWIDBER")
        ' 2/ Initialization of Table, Columns and Views, Filters . . .
        AddColumns()
        ' Runs after AddColumns, so whatever InitClass does already sees all thirteen columns in
        ' Columns.
        InitClass()
      End Sub

      ''' <summary>
      ''' Used when the table sits under a DOVE parent table, which is handed to the base together
      ''' with the table name.
      ''' </summary>
      Public Sub New(parentTable As DOVEView.DOVETable)
        MyBase.New("VIELZWIDBER", parentTable)
        ' 2/ Initialization of Table, Columns and Views, Filters . . .
        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Overrides"

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy comes from the parentless constructor, so it gets its own column instances from
        ' its field initialisers; InitClone then completes it from this table.
        Return InitClone(New VIELZWIDBERTable())
      End Function

      ''' <summary>
      ''' Adds the columns to Columns in declaration order, each exactly once; a new column needs
      ''' both a field above and an Add call here.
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
      ''' Chooses the VIELZWIDBERView constructor from the runtime type of parentRow, testing DOVE
      ''' row view, DOVE row, then this table's own row view and row, so a VIELZWIDBER view can also
      ''' nest under a VIELZWIDBER row. The first matching check wins, and any other row type is
      ''' left to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then
          ' With no parent row the result is a top-level view over the whole table, and
          ' parentRelation is not used.
          Return New VIELZWIDBERView(Me)
        ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
          Return New VIELZWIDBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
        ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
          Return New VIELZWIDBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
          Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
          Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
        Else
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column before the row is handed out,
      ''' so a new row never starts with an empty key value from its Nothing default.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row created this way passes through InitRow, so it leaves with its key already set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must agree with the class that NewRow builds.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VIELZWIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports a master table whether or not the table was built with a parent DOVETable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Mastertable
        End Get
      End Property

#End Region

#Region "RowClass"

      ''' <summary>
      ''' Typed row in which each property reads or writes one table column through the owning table
      ''' held in _container; the DirectCast throws InvalidCastException if that container is not a
      ''' VIELZWIDBERTable.
      ''' </summary>
      Public Class VIELZWIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"
        Public Sub New(table As VIELZWIDBERTable)
          MyBase.New(table)
        End Sub

#End Region

#Region "Properties"

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Typed Integer to match the IDX column's Integer type and its default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

#End Region

    End Class

#Region "RowViewClass"

    Partial Public Class VIELZWIDBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' These properties reach the view's VIELZWIDBER_ columns through the owning VIELZWIDBERView
      ''' in _container; the view has no PKEY, REFPKEY or IDX column, so those values are reachable
      ''' only through VIELZWIDBERRow.
      ''' </summary>
      <System.ComponentModel.DisplayName("ID")>
      Public Property VIELZWIDBER_ID As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDFIC")>
      Public Property VIELZWIDBER_IDFIC As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDQMODE")>
      Public Property VIELZWIDBER_IDQMODE As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
      Public Property VIELZWIDBER_IDINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("IDDB")>
      Public Property VIELZWIDBER_IDDB As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name differs from the property, because VALUE is shown as VIELZWIDBER_DESC.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWIDBER_DESC")>
      Public Property VIELZWIDBER_VALUE As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property VIELZWIDBER_VALUEFIC As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property VIELZWIDBER_VALUEQMODE As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property VIELZWIDBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under the bare name VIELZWIDBER rather than VALUEDB.
      ''' </summary>
      <System.ComponentModel.DisplayName("VIELZWIDBER")>
      Public Property VIELZWIDBER_VALUEDB As String
        Get
          Return [Get](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
        End Set
      End Property
    End Class

#End Region

  End Class

End Namespace
