' Defines the typed storage table behind VIELZWIDBERView and the typed row classes used to read
' and write it. VIELZWIDBERTable builds thirteen ModelColumn objects, registers them in Columns in
' a fixed order, and hands out VIELZWIDBERRow instances whose primary key is filled from the row
' identifier. CreateView picks a VIELZWIDBERView constructor by the runtime type of the parent
' row, so a view can sit under a PRDK row, under a VIELZWIDBER row, or under no parent at all.
' VIELZWIDBERRow reaches its cells through the owning table's column fields, while
' VIELZWIDBERRowView goes through the view's column properties, which cover ten of the thirteen
' columns.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.PRDK


  Partial Public Class VIELZWIDBERView

    ''' <summary>
    ''' Every row property reads its column by casting the row's container to this class and taking
    ''' one of these fields, so renaming or removing a field also breaks VIELZWIDBERRow and
    ''' VIELZWIDBERView.CreateColumns.
    ''' </summary>
    Public Class VIELZWIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ' Columns
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' REFPKEY and IDX are stored here but VIELZWIDBERView.CreateColumns does not map them, so of
      ''' the shown classes only VIELZWIDBERRow exposes them, together with PKEY.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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
      ' End of columns

      Protected Sub New()
        ' The same string is the key VIELZWIDBERView.CreateColumns looks up in _tables, so a
        ' rename here has to be repeated there.
        MyBase.New("VIELZWIDBER")

        ' Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True}
        ' The fields are ReadOnly and can only be assigned in a constructor, which is why both
        ' constructors repeat this list; a column added to one must be added to the other as well
        ' as to AddColumns.
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' End of init columns

        AddColumns()
        ' AddColumns has to follow the assignments above, otherwise Columns.Add would receive
        ' Nothing; InitClass then runs with all thirteen columns already registered.
        InitClass()
      End Sub

      ''' <summary>
      ''' Used when the table belongs under a PRDKTable; within this class the protected
      ''' parameterless constructor is reached through Clone.
      ''' </summary>
      Public Sub New(parentTable As PRDKView.PRDKTable)
        MyBase.New("VIELZWIDBER", parentTable)

        ' Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {
          .IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' End of init columns

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone is built with the protected constructor, which takes no parent table, so the new
      ''' instance creates its own ModelColumn objects instead of sharing these ones.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VIELZWIDBERTable)
      End Function

      ''' <summary>
      ''' Columns are added in declaration order, PKEY first and VALUEDB last; keep new columns in
      ''' the same position as their field.
      ''' </summary>
      Protected Sub AddColumns()
        ' Adding columns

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
        ' End of columns adding
      End Sub

      ''' <summary>
      ''' Chooses the VIELZWIDBERView constructor that matches the parent row's runtime type. A
      ''' Nothing parent gives a view directly over this table; PRDK row views and rows, and
      ''' VIELZWIDBER row views and rows, give a child view tied to parentRelation; any other row
      ''' type falls through to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' With no parent row the parentRelation argument is ignored, even when one is supplied.
        If parentRow Is Nothing Then
          Return New VIELZWIDBERView(Me)
        ElseIf TypeOf parentRow Is PRDKView.PRDKRowView Then
          ' A row view and a plain row of the same table need separate branches because each
          ' matches a different VIELZWIDBERView constructor overload.
          Return New VIELZWIDBERView(DirectCast(parentRow, PRDKView.PRDKRowView), parentRelation)
        ElseIf TypeOf parentRow Is PRDKView.PRDKTable.PRDKRow Then
          Return New VIELZWIDBERView(DirectCast(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
          ' A VIELZWIDBER row may itself act as parent, so views of this table can nest under rows
          ' of the same table.
          Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
        ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
          Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
        End If
        ' Reached only when parentRow is not Nothing and none of the four checked types matched.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function


      ''' <summary>
      ''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn before returning the row,
      ''' so a row has a key as soon as NewRow hands it out.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows created here always pass through InitRow; constructing VIELZWIDBERRow directly skips
      ''' that key assignment.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
      End Function

      ''' <summary>
      ''' Must name the same class NewRow constructs.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VIELZWIDBERTable.VIELZWIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BaseTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row over VIELZWIDBERTable: each property passes the matching column field of the
      ''' owning table to the inherited Get or Set, with the type argument fixing the value type.
      ''' </summary>
      Public Class VIELZWIDBERRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The parameter only accepts a VIELZWIDBERTable, which matches the cast every property
        ''' performs on _container.
        ''' </summary>
        Public Sub New(table As VIELZWIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' DirectCast throws InvalidCastException if _container is not a VIELZWIDBERTable at
            ' the time of access.
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only Int32 column; all the others are read and written as String.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return Me.[Get](Of Int32)(DirectCast(_container, VIELZWIDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.[Set](Of Int32)(DirectCast(_container, VIELZWIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class


    End Class

    Partial Public Class VIELZWIDBERRowView
      Inherits ModelRowView

      ' Columns wrappers

      <DisplayName("ID")>
      Public Property VIELZWIDBER_ID As String
        Get
          ' Row view properties cast _container to VIELZWIDBERView and use its column properties,
          ' whose backing fields are assigned only in VIELZWIDBERView.CreateColumns.
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DisplayName from System.ComponentModel supplies the caption that property grids and
      ''' data-bound controls show instead of the property name.
      ''' </summary>
      <DisplayName("IDFIC")>
      Public Property VIELZWIDBER_IDFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("IDQMODE")>
      Public Property VIELZWIDBER_IDQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("IDINFOCONDPARAM")>
      Public Property VIELZWIDBER_IDINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("IDDB")>
      Public Property VIELZWIDBER_IDDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This caption does not repeat the column name: the VALUE column is shown as
      ''' VIELZWIDBER_DESC.
      ''' </summary>
      <DisplayName("VIELZWIDBER_DESC")>
      Public Property VIELZWIDBER_VALUE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEFIC")>
      Public Property VIELZWIDBER_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property VIELZWIDBER_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property VIELZWIDBER_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column is captioned with the bare name VIELZWIDBER rather than VALUEDB.
      ''' </summary>
      <DisplayName("VIELZWIDBER")>
      Public Property VIELZWIDBER_VALUEDB As String
        Get
          Return Me.[Get](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(DirectCast(_container, VIELZWIDBERView).VIELZWIDBER_VALUEDBColumn, value)
        End Set
      End Property


      ' End of columns wrappers

    End Class


  End Class

End Namespace
