Imports System.ComponentModel
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class VIELZWIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

  Public Class VIELZWIDBERTable

	  Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Parameterless constructor with no parent table, used by Clone. It must build the same column
    ''' set as the public constructor, so any column change has to be made in both.
    ''' </summary>
    Protected Sub New()
	  MyBase.New("VIELZWIDBER")
		' PKEY is the only column flagged IsPKey, so it is the column InitRow fills through
		' PrimaryKeyColumn.
		PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		IDXColumn = New ModelColumn(Of Integer)("IDX")
		IDColumn = New ModelColumn(Of String)("ID")
		IDFICColumn = New ModelColumn(Of String)("IDFIC")
		IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
		IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
		IDDBColumn = New ModelColumn(Of String)("IDDB")
		VALUEColumn = New ModelColumn(Of String)("VALUE")
		VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
		VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
		VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        ' Must run after every column field is assigned, since AddColumns adds the fields
        ' themselves; an unassigned field would be added as Nothing.
        AddColumns()

        ' Runs last, once the columns are already in Columns.
        InitClass()
    End Sub

		''' <summary>
		''' Table tied to a P5AKTE parent table; apart from the parent argument it matches the
		''' protected constructor column for column.
		''' </summary>
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
		  MyBase.New("VIELZWIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX")
			IDColumn = New ModelColumn(Of String)("ID")
			IDFICColumn = New ModelColumn(Of String)("IDFIC")
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
			IDDBColumn = New ModelColumn(Of String)("IDDB")
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

			AddColumns()

			InitClass()
		End Sub

		''' <summary>
		''' Builds the copy with the parameterless constructor, so the clone has no parent table.
		''' Only the Expressions and ExtendedProperties collections are copied into it; this code
		''' adds no rows.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim result As ObroFen.Data.ModelTable = New VIELZWIDBERTable()
			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(result.ExtendedProperties)
			Return result
		End Function

	  ''' <summary>
	  ''' The add order here fixes the column order of the table: PKEY first, VALUEDB last.
	  ''' </summary>
	  Protected Sub AddColumns()

			Me.Columns.Add(PKEYColumn)
			Me.Columns.Add(REFPKEYColumn)
			Me.Columns.Add(IDXColumn)
			Me.Columns.Add(IDColumn)
			Me.Columns.Add(IDFICColumn)
			Me.Columns.Add(IDQMODEColumn)
			Me.Columns.Add(IDINFOCONDPARAMColumn)
			Me.Columns.Add(IDDBColumn)
			Me.Columns.Add(VALUEColumn)
			Me.Columns.Add(VALUEFICColumn)
			Me.Columns.Add(VALUEQMODEColumn)
			Me.Columns.Add(VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(VALUEDBColumn)
	  End Sub

		''' <summary>
		''' Chooses the view constructor by the parent's runtime type. With Nothing the view wraps
		''' this table directly. For example, a P5AKTERow parent takes the third branch and passes
		''' parentRelation along. Rows of other types go to the base implementation. TypeOf also
		''' matches subclasses, so the first matching branch wins.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
		  Dim result As ObroFen.Data.ModelView
		  If parentRow Is Nothing Then
			result = New VIELZWIDBERView(Me)
		  ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
			result = New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
		  ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
			result = New VIELZWIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
		  ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
			result = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
		  ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
			result = New VIELZWIDBERView(CType(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
		  Else
			result = MyBase.CreateView(parentRelation, parentRow)
		  End If
		  Return result
		End Function

      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, so each row from NewRow carries a key
      ''' before any caller touches it.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
          result(PrimaryKeyColumn) = result.RowIdentifier
          Return result
      End Function
    ''' <summary>
    ''' Every new row goes through InitRow, so PKEY is never left empty on creation.
    ''' </summary>
    Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New VIELZWIDBERRow(Me))
    End Function

	' TableKind
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                ' Must name the same class NewRow creates.
                Return GetType(VIELZWIDBERRow)
            End Get
        End Property
    Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
		  Get
			' This table reports the Shadows kind from PatConstants.enumTableKind.
			Return enumTableKind.[Shadows]
		  End Get
    End Property

	' columns
	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	''' <summary>
	''' The column fields are ReadOnly, so they can only be assigned in the constructors; this is
	''' why both constructors repeat the assignments.
	''' </summary>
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

    ' row
    Public Class VIELZWIDBERRow
      Inherits ObroFen.Data.ModelRow

#Region "Ctors."
      ' ctor
	  Public Sub New(ByVal table As VIELZWIDBERTable)
		MyBase.New(table)
	  End Sub

#End Region ' end of Ctors.

#Region "Prop\'s"
    ' properties
		Public Property PKEY As String
					Get
						' Each property reaches its column by casting _container to
						' VIELZWIDBERTable. DirectCast throws InvalidCastException if the row
						' belongs to a table of another type.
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
		''' IDX is the only Integer column; all the others are typed String.
		''' </summary>
		Public Property IDX As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, VIELZWIDBERTable).IDXColumn, value)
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

#End Region ' end of Prop\'s

#Region "Methods"
#End Region ' end of Methods

#Region "Relations"
#End Region ' end of Relations

#Region "Resets"
#End Region ' end of Resets
    End Class ' VIELZWIDBERRow

	End Class ' VIELZWIDBERTable

End Class
End Namespace
