' Defines a table of indexed string values that sits under an IDSF table, and a view that exposes
' five of its value columns under VUZTERBER_-prefixed names. The table builds its eight columns in
' its constructor, registers them in a fixed order and stamps each new row's primary key with that
' row's identifier. The table's CreateView picks a view constructor from the runtime type of the
' parent row. The view's CreateColumns then binds each view column to the table column with the
' same suffix. Rows seen through the view are wrapped in VUZTERBERRowView, whose properties find
' their column through the owning view, while plain table rows find theirs through the owning
' table.
Imports System
Imports System.Collections
Imports System.Security.Cryptography
Imports Lib04.Agreement
Imports Lib04.WeightData
Imports ObroFen.Attributes.Table
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports SettlementView = PO7DataClassLibrary.BaseTypes.P6.IDSF.IDSFView

Namespace BaseTypes.P6.IDSF

  Partial Public Class VUZTERBERView
      Inherits ObroFen.Data.Specialized.ModelView
      ''' <summary>
      ''' Name handed to the base view by every view constructor; it differs from the table name
      ''' "VUZTERBER", which is the key CreateColumns uses to find the table.
      ''' </summary>
      Private Const _tblNAME As String = "IDSF_VUZTERBER"


#Region "Columns"
    ''' <summary>
    ''' Assigned only in CreateColumns; until that runs these fields and the matching properties are
    ''' Nothing, and the row view properties below depend on them.
    ''' </summary>
    Protected _VUZTERBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _VUZTERBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VUZTERBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VUZTERBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VUZTERBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region "CTR"
    ''' <summary>
    ''' Builds a view straight over a table with no parent row; CreateView uses this form when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As VUZTERBERTable)
             MyBase.New(_tblNAME, mt)
    End Sub

    ''' <summary>
    ''' The parent-row constructors differ only in the type they accept; each upcasts to
    ''' ModelRowBase so the base constructor gets the same arguments, and CreateView chooses among
    ''' them by runtime type.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, relation As ModelRelation)
          MyBase.New(_tblNAME, CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, relation As ModelRelation)
      MyBase.New(_tblNAME, CType(parentRow, ModelRowBase), relation)
    End Sub


    ''' <summary>
    ''' Lets a VUZTERBER row view, or a plain VUZTERBER row below, act as the parent of another
    ''' VUZTERBER view through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As VUZTERBERRowView, relation As ModelRelation)
          MyBase.New(_tblNAME, CType(parentRow, ModelRowBase), relation)
    End Sub

    Public Sub New(ByVal parentRow As VUZTERBERTable.VUZTERBERRow, relation As ModelRelation)
          MyBase.New(_tblNAME, CType(parentRow, ModelRowBase), relation)
    End Sub


#End Region


    ''' <summary>
    ''' Fetches the table under the key "VUZTERBER"; the CType fails if that entry is not a
    ''' VUZTERBERTable. PKEY, REFPKEY and IDX get no view column, so they are not reachable through
    ''' the view's properties.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim tbl As VUZTERBERTable = CType(_tables("VUZTERBER"), VUZTERBERTable)

      ' Example: the view column "VUZTERBER_VALUE" reads and writes the table's "VALUE" column;
      ' the other four follow the same pattern, and the Add order sets the view's column order.
      _VUZTERBER_VALUEColumn = New ModelColumn(Of String, String) _
        ("VUZTERBER_VALUE", tbl.VALUEColumn)
      Columns.Add(_VUZTERBER_VALUEColumn)

      _VUZTERBER_VALUEFICColumn = New ModelColumn(Of String, String) _
        ("VUZTERBER_VALUEFIC", tbl.VALUEFICColumn)
      Columns.Add(_VUZTERBER_VALUEFICColumn)

      _VUZTERBER_VALUEQMODEColumn = New ModelColumn(Of String, String) _
        ("VUZTERBER_VALUEQMODE", tbl.VALUEQMODEColumn)
      Columns.Add(_VUZTERBER_VALUEQMODEColumn)

      _VUZTERBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String) _
        ("VUZTERBER_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_VUZTERBER_VALUEINFOCONDPARAMColumn)

      _VUZTERBER_VALUEDBColumn = New ModelColumn(Of String, String) _
        ("VUZTERBER_VALUEDB", tbl.VALUEDBColumn)
      Columns.Add(_VUZTERBER_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' Accessors used by VUZTERBERRowView to locate its columns; they return whatever CreateColumns
    ''' stored.
    ''' </summary>
    Public ReadOnly Property VUZTERBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _VUZTERBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property VUZTERBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _VUZTERBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property VUZTERBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _VUZTERBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property VUZTERBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _VUZTERBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property VUZTERBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _VUZTERBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Receives a row of the underlying table; the cast assumes it is a VUZTERBERRow, and the
    ''' wrapper exposes the view's prefixed properties over it.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New VUZTERBERRowView(Me, CType(innerRow, VUZTERBERTable.VUZTERBERRow))
    End Function

    ''' <summary>
    ''' Reports the wrapper type that NewRow produces, so the two must change together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(VUZTERBERRowView)
      End Get
    End Property

    Partial Public Class VUZTERBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Each table instance creates its own column objects in its constructor and cannot reassign
      ''' them because they are ReadOnly; row properties reach them through the row's container.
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
      ''' Parameterless form used by Clone, so a clone starts without the parent table that the
      ''' public constructor passes to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("VUZTERBER")
        ' PKEY is the only column flagged as primary key, and InitRow fills it for each row made
        ' by NewRow; IDX defaults to 0 and every string column to Nothing.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        ' The columns must exist before AddColumns registers them, and InitClass then runs on the
        ' complete column set.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same column setup as the parameterless constructor, but it also passes the IDSF parent
      ''' table to the base; the two bodies have to stay identical.
      ''' </summary>
      Public Sub New(ByVal parentTable As SettlementView.IDSFTable)
         MyBase.New("VUZTERBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates a fresh table through the protected constructor and hands it to InitClone, which
      ''' decides what state is carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New VUZTERBERTable())
      End Function

      ''' <summary>
      ''' Registration order fixes the table's column order: PKEY, REFPKEY, IDX, then the five value
      ''' columns.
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
      ''' Tests the runtime type of parentRow in this order and takes the first match; any other
      ''' parent type falls back to the base implementation. Example: an IDSFRowView parent yields a
      ''' view built through the IDSFRowView constructor with parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New VUZTERBERView(Me)
        If TypeOf parentRow Is IDSFView.IDSFRowView Then Return New VUZTERBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
        If TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then Return New VUZTERBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
        If TypeOf parentRow Is VUZTERBERRowView Then Return New VUZTERBERView(CType(parentRow, VUZTERBERRowView), parentRelation)
        If TypeOf parentRow Is VUZTERBERTable.VUZTERBERRow Then Return New VUZTERBERView(CType(parentRow, VUZTERBERTable.VUZTERBERRow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Sets the primary key column of the new row to that row's RowIdentifier, so the row has a
      ''' key before any value is assigned; the cast requires the row to be a ModelRowBase.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Each row created here passes through InitRow before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VUZTERBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(VUZTERBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Always reports RT_TABLE for this table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.RT_TABLE
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the table; every property casts _container to VUZTERBERTable, so a row whose
      ''' container is another type makes the cast throw InvalidCastException.
      ''' </summary>
      Public Class VUZTERBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As VUZTERBERTable)
          MyBase.New(table)
        End Sub

#Region "Properties"
        ''' <summary>
        ''' Setting PKEY overwrites the key that InitRow assigned from RowIdentifier.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' IDX is the only non-string column; it reads and writes an Integer whose column default
        ''' is 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, VUZTERBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(CType(_container, VUZTERBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, VUZTERBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(CType(_container, VUZTERBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class

    End Class

    Partial Public Class VUZTERBERRowView
      Inherits ModelRowView


#Region "properties"
		''' <summary>
		''' Each row view property reads its column from the owning view and casts it to
		''' ModelColumn(Of String), the form that [Get] and [Set] take here; this one is shown under
		''' the display name VUZTERBER_DESC rather than its property name.
		''' </summary>
		<System.ComponentModel.DisplayName("VUZTERBER_DESC")> _
		Public Property VUZTERBER_VALUE As String
			Get
				Return [Get](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				[Set](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Display name drops the VUZTERBER_ prefix that the property name carries.
		''' </summary>
		<System.ComponentModel.DisplayName("VALUEFIC")> _
		Public Property VUZTERBER_VALUEFIC As String
			Get
				Return [Get](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				[Set](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEQMODE")> _
		Public Property VUZTERBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				[Set](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
		Public Property VUZTERBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				[Set](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' The VALUEDB column is shown under the bare display name VUZTERBER.
		''' </summary>
		<System.ComponentModel.DisplayName("VUZTERBER")> _
		Public Property VUZTERBER_VALUEDB As String
			Get
				Return [Get](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				[Set](Of String)(CType(CType(_container, VUZTERBERView).VUZTERBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

#End Region
		End Class

	End Class

End Namespace
