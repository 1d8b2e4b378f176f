' Maps named, typed fields onto the generic column storage of the ObroFen.Data model layer.
' MAGERowView has one strongly typed property per column of its owning MAGEView, and each read and
' write goes through the base row view's Get and Set with that column object. USERDATZUIDBERTable,
' nested in MAGEView, registers thirteen column objects when it is built. It also stamps each new
' row's primary key with the row identifier and hands out USERDATZUIDBERRow instances, whose
' properties reach those same column objects through the row's container. USERDATAENIDBERRow
' follows the same pattern against USERDATAENIDBERTable, and every row accessor relies on its
' container being the matching table or view type.
Imports ObroFen.Data
Imports System.ComponentModel
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.MAGE

Partial Public Class MAGEView
	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class MAGERowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' DisplayName gives property grids and data-bound controls the bare column name without
		''' the MAGE_ prefix the property carries, and every property below repeats this pattern
		''' with its own column.
		''' </summary>
		<DisplayName("AMTAZ")> _
		Public Property MAGE_AMTAZ() As String
			Get
				' The container is cast to MAGEView to reach its column object, then cast to
				' ModelColumn(Of String) so the call binds to the typed column form and yields a
				' String. If the row view sits in another kind of container, DirectCast throws
				' InvalidCastException here, and a Nothing container leads to a
				' NullReferenceException on the column access.
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AMTAZColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Getter and setter must name the same column object; pairing them with different
				' columns would make the property write one field and read another.
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AMTAZColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Both accessors cast to ModelColumn(Of Decimal), matching the property type, so when a
		''' column's type changes, the property type and both casts have to change together.
		''' </summary>
		<DisplayName("AMTBETRAGGES")> _
		Public Property MAGE_AMTBETRAGGES() As Decimal
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AMTBETRAGGESColumn, ModelColumn(Of Decimal)))
			End Get
			Set(value As Decimal)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AMTBETRAGGESColumn, ModelColumn(Of Decimal)), value)
			End Set
		End Property

		<DisplayName("AMTQUIDAT")> _
		Public Property MAGE_AMTQUIDAT() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AMTQUIDATColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AMTQUIDATColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("AMTZHLDAT")> _
		Public Property MAGE_AMTZHLDAT() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AMTZHLDATColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AMTZHLDATColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		''' <summary>
		''' Integer columns follow the same rule with ModelColumn(Of Integer); the property does no
		''' range or value check, so any Integer is passed straight to the base Set.
		''' </summary>
		<DisplayName("AUSDIREKT")> _
		Public Property MAGE_AUSDIREKT() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AUSDIREKTColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AUSDIREKTColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("AUSRECH")> _
		Public Property MAGE_AUSRECH() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AUSRECHColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AUSRECHColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("AUSTAX")> _
		Public Property MAGE_AUSTAX() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_AUSTAXColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_AUSTAXColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("BEMERKUNG")> _
		Public Property MAGE_BEMERKUNG() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_BEMERKUNGColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_BEMERKUNGColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' This identifier contains a non-ASCII letter, which Visual Basic accepts in names, and
		''' the DisplayName string repeats it, so the source encoding has to keep that character
		''' intact for the property and its display name to match.
		''' </summary>
		<DisplayName("DATUMÄN1")> _
		Public Property MAGE_DATUMÄN1() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN1Column, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN1Column, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("DATUMÄN2")> _
		Public Property MAGE_DATUMÄN2() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN2Column, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN2Column, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("DATUMÄN3")> _
		Public Property MAGE_DATUMÄN3() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN3Column, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_DATUMÄN3Column, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("DATUMZU")> _
		Public Property MAGE_DATUMZU() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_DATUMZUColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_DATUMZUColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("FREIGABEDAT")> _
		Public Property MAGE_FREIGABEDAT() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_FREIGABEDATColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_FREIGABEDATColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("FREIGABEUID")> _
		Public Property MAGE_FREIGABEUID() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_FREIGABEUIDColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_FREIGABEUIDColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("GEPFLLDAT")> _
		Public Property MAGE_GEPFLLDAT() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_GEPFLLDATColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_GEPFLLDATColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("ISMUSTERMASKE")> _
		Public Property MAGE_ISMUSTERMASKE() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_ISMUSTERMASKEColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_ISMUSTERMASKEColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("MUSTERBEZEICHNUNG")> _
		Public Property MAGE_MUSTERBEZEICHNUNG() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_MUSTERBEZEICHNUNGColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_MUSTERBEZEICHNUNGColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("OPKOKY")> _
		Public Property MAGE_OPKOKY() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_OPKOKYColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_OPKOKYColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Here MAGE_PKEY is an ordinary String property with nothing marking it as a key, unlike
		''' PKEYColumn in USERDATZUIDBERTable, which is flagged IsPKey.
		''' </summary>
		<DisplayName("PKEY")> _
		Public Property MAGE_PKEY() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_PKEYColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_PKEYColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("QUIERSTELLEN")> _
		Public Property MAGE_QUIERSTELLEN() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_QUIERSTELLENColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_QUIERSTELLENColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("RECHKY")> _
		Public Property MAGE_RECHKY() As String
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_RECHKYColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_RECHKYColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("REGFLLDAT")> _
		Public Property MAGE_REGFLLDAT() As DateTime
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_REGFLLDATColumn, ModelColumn(Of DateTime)))
			End Get
			Set(value As DateTime)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_REGFLLDATColumn, ModelColumn(Of DateTime)), value)
			End Set
		End Property

		<DisplayName("RGGUTGESCHRIEBEN")> _
		Public Property MAGE_RGGUTGESCHRIEBEN() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_RGGUTGESCHRIEBENColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_RGGUTGESCHRIEBENColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		<DisplayName("RGSTORNIERT")> _
		Public Property MAGE_RGSTORNIERT() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_RGSTORNIERTColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_RGSTORNIERTColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

		''' <summary>
		''' Last property of MAGERowView; a new column needs its own property here and a matching
		''' column member on MAGEView, since every accessor dereferences one by name.
		''' </summary>
		<DisplayName("SAMMELZHL")> _
		Public Property MAGE_SAMMELZHL() As Integer
			Get
				Return MyBase.Get(CType(DirectCast(_container, MAGEView).MAGE_SAMMELZHLColumn, ModelColumn(Of Integer)))
			End Get
			Set(value As Integer)
				MyBase.Set(CType(DirectCast(_container, MAGEView).MAGE_SAMMELZHLColumn, ModelColumn(Of Integer)), value)
			End Set
		End Property

	End Class

	''' <summary>
	''' Table class nested in MAGEView; both constructors pass the same table name to the base, so
	''' parented instances and clones carry the same name.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Protected, so outside code has to supply a parent MAGETable; Clone uses this constructor
		''' to build a copy without one.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			' Visual Basic runs instance field initializers right after the base constructor call,
			' so the column objects declared at the bottom of the class already exist when
			' AddColumns registers them.
			AddColumns()
			' InitClass runs after AddColumns, so it sees the complete column set.
			InitClass()
		End Sub

		''' <summary>
		''' Ties the table to a parent MAGETable through the base constructor, then performs the
		''' same two setup steps as the protected constructor.
		''' </summary>
		Public Sub New(parentTable As MAGETable)
			MyBase.New("USERDATZUIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The fresh table built here already holds its own column objects from its field
			' initializers; InitClone receives it and its result is returned as the clone.
			Return InitClone(New USERDATZUIDBERTable())
		End Function

		''' <summary>
		''' Registers the thirteen column fields with the base collection in a fixed order, PKEY
		''' first and VALUEDB last; code that relies on column positions depends on this order, and
		''' a column field not added here is not part of the table's collection.
		''' </summary>
		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(IDColumn)
			MyBase.Columns.Add(IDFICColumn)
			MyBase.Columns.Add(IDQMODEColumn)
			MyBase.Columns.Add(IDINFOCONDPARAMColumn)
			MyBase.Columns.Add(IDDBColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Each new row gets its primary-key value from its own RowIdentifier before it is
			' handed out; in this table PKEYColumn is the only column flagged IsPKey.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' The row is bound to this table at construction and then passed through InitRow, so a
			' row returned by NewRow already has its key set.
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				' Names the class that NewRow builds, keeping the reported row type and the rows
				' actually created in agreement.
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' The enum value is produced by converting the integer constant 2 instead of
				' naming an enum member.
				Return CType(2, PatConstants.enumTableKind)
			End Get
		End Property

		''' <summary>
		''' The row holds no column references of its own; each property resolves its column through
		''' the owning table at every access.
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The table passed here becomes the container that every property casts back to
			''' USERDATZUIDBERTable.
			''' </summary>
			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					' Get and Set are bracketed because both are Visual Basic keywords, and the
					' brackets call the base row's methods of those names. A container of any
					' other type makes DirectCast throw InvalidCastException.
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only Integer property in this row; all the others are String.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' The ID and VALUE groups each span five parallel columns with the same suffixes:
			''' none, FIC, QMODE, INFOCONDPARAM and DB. A new column has to appear as a field, in
			''' AddColumns and as a property here.
			''' </summary>
			Public Property ID() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Visual Basic ignores case, so inside this setter the name value refers to the
			''' parameter, not to the VALUE property; reaching the property from within the block
			''' would need Me.VALUE.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

		''' <summary>
		''' Column objects are ReadOnly instance fields created once per table instance, and
		''' ReadOnly keeps the objects registered by AddColumns identical to the ones the row
		''' properties look up.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		''' <summary>
		''' Declaring IDX as ModelColumn(Of Integer) is what lets the IDX row property pass the
		''' column straight to the base Get and Set as an Integer.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")
		Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")
		Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")
		Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")
		Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
	End Class

	Partial Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Has the same thirteen properties and types as USERDATZUIDBERRow, but each accessor casts
		''' the container to USERDATAENIDBERTable and reads that table's column fields; its
		''' constructor only accepts a USERDATAENIDBERTable.
		''' </summary>
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The table given here becomes the container that all accessors below cast to
			''' USERDATAENIDBERTable.
			''' </summary>
			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' As in the other row class, IDX is Integer and the remaining properties are String.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' As in USERDATZUIDBERRow, the setter parameter value and the property VALUE are the
			''' same name in case-insensitive Visual Basic, so inside the Set block it refers to the
			''' parameter.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Last property of this row; a column added to USERDATAENIDBERTable needs a matching
			''' property here to be read and written through a typed accessor.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

End Class

End Namespace
