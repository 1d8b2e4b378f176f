' Exposes typed column objects for the K067 view and defines K067Table, a nested table with 23
' columns keyed by PKEY. When built for a K067Document, the table adds its columns, creates ten
' child tables, and links its PKEY to each child's REFPKEY column under a relation named "K067_"
' plus the child's name. Rows pass through two layers: the table's NewRow creates a K067Row and
' writes the initial key into it, and the view's NewRow wraps each inner row in a K067RowView. The
' view also hooks the AMTLVOLLM table into loading, alongside whatever the base class registers.
#Region "Imports..."
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
#End Region

Namespace BaseTypes.P6.K067
	Partial Public Class K067View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "View columns..."

		''' <summary>
		''' The K067_ properties are listed alphabetically, not in the table's column order. Each
		''' getter returns its backing field from the partial class unchanged and builds nothing on
		''' access, so every call returns the same object. The two type arguments here differ from
		''' the table's single-argument ModelColumn(Of T); the date, integer and decimal columns
		''' keep their CLR types in both arguments.
		''' </summary>
		Public ReadOnly Property K067_BEAGRUColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_BEAGRUColumn
			End Get
		End Property

		Public ReadOnly Property K067_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property K067_BÜROBEREICHColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_BÜROBEREICHColumn
			End Get
		End Property

		Public ReadOnly Property K067_DATUMÄN1Column() As ModelColumn(Of Date, Date)
			Get
				Return _K067_DATUMÄN1Column
			End Get
		End Property

		Public ReadOnly Property K067_DATUMÄN2Column() As ModelColumn(Of Date, Date)
			Get
				Return _K067_DATUMÄN2Column
			End Get
		End Property

		Public ReadOnly Property K067_DATUMÄN3Column() As ModelColumn(Of Date, Date)
			Get
				Return _K067_DATUMÄN3Column
			End Get
		End Property

		Public ReadOnly Property K067_DATUMZUColumn() As ModelColumn(Of Date, Date)
			Get
				Return _K067_DATUMZUColumn
			End Get
		End Property

		Public ReadOnly Property K067_ERLAUBTINC01Column() As ModelColumn(Of Integer, Integer)
			Get
				Return _K067_ERLAUBTINC01Column
			End Get
		End Property

		Public ReadOnly Property K067_EXTERNIDColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_EXTERNIDColumn
			End Get
		End Property

		Public ReadOnly Property K067_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property K067_RT_FIPACURRENCYBEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_RT_FIPACURRENCYBEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property K067_RT_FIPACURRENCYIDColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_RT_FIPACURRENCYIDColumn
			End Get
		End Property

		Public ReadOnly Property K067_STANDORTColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_STANDORTColumn
			End Get
		End Property

		Public ReadOnly Property K067_STATUSColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_STATUSColumn
			End Get
		End Property

		Public ReadOnly Property K067_STUNDENSATZ1Column() As ModelColumn(Of Decimal, Decimal)
			Get
				Return _K067_STUNDENSATZ1Column
			End Get
		End Property

		Public ReadOnly Property K067_STUNDENSATZ2Column() As ModelColumn(Of Decimal, Decimal)
			Get
				Return _K067_STUNDENSATZ2Column
			End Get
		End Property

		Public ReadOnly Property K067_STUNDENSATZ3Column() As ModelColumn(Of Decimal, Decimal)
			Get
				Return _K067_STUNDENSATZ3Column
			End Get
		End Property

		Public ReadOnly Property K067_STUNDENSATZ4Column() As ModelColumn(Of Decimal, Decimal)
			Get
				Return _K067_STUNDENSATZ4Column
			End Get
		End Property

		Public ReadOnly Property K067_USERÄN1Column() As ModelColumn(Of String, String)
			Get
				Return _K067_USERÄN1Column
			End Get
		End Property

		Public ReadOnly Property K067_USERÄN2Column() As ModelColumn(Of String, String)
			Get
				Return _K067_USERÄN2Column
			End Get
		End Property

		Public ReadOnly Property K067_USERÄN3Column() As ModelColumn(Of String, String)
			Get
				Return _K067_USERÄN3Column
			End Get
		End Property

		Public ReadOnly Property K067_USERZUColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_USERZUColumn
			End Get
		End Property

		Public ReadOnly Property K067_VERTRETERColumn() As ModelColumn(Of String, String)
			Get
				Return _K067_VERTRETERColumn
			End Get
		End Property

		''' <summary>
		''' From here on, the properties cover columns named after the child tables ADRSID,
		''' AMTLVOLLM, FUNKTION, KSTNR, RANGKE and REINPKEY. Each name appears with the suffixes
		''' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and all of these columns
		''' are strings.
		''' </summary>
		Public ReadOnly Property ADRSID_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRSID_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property ADRSID_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRSID_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property ADRSID_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRSID_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property ADRSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRSID_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property ADRSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRSID_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' AMTLVOLLM is the only prefix with two base names, ID and VALUE, so it has ten column
		''' properties instead of five.
		''' </summary>
		Public ReadOnly Property AMTLVOLLM_IDColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_IDColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_IDDBColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_IDDBColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_IDFICColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_IDFICColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_IDINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_IDQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_IDQMODEColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property AMTLVOLLM_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _AMTLVOLLM_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property FUNKTION_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _FUNKTION_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property FUNKTION_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _FUNKTION_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property FUNKTION_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _FUNKTION_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property FUNKTION_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _FUNKTION_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property FUNKTION_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _FUNKTION_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property KSTNR_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _KSTNR_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property KSTNR_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _KSTNR_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property KSTNR_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _KSTNR_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property KSTNR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _KSTNR_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property KSTNR_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _KSTNR_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RANGKE_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RANGKE_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RANGKE_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RANGKE_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RANGKE_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RANGKE_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RANGKE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RANGKE_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RANGKE_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RANGKE_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUEColumn
			End Get
		End Property

		''' <summary>
		''' REINPKEY also has VALUE1 and VALUE2 in addition to the usual five suffixes, giving it
		''' seven columns.
		''' </summary>
		Public ReadOnly Property REINPKEY_VALUE1Column() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUE1Column
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUE2Column() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUE2Column
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property REINPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _REINPKEY_VALUEQMODEColumn
			End Get
		End Property

#End Region

		''' <summary>
		''' The base registration runs first. Then the AMTLVOLLM table, found by name in Tables, is
		''' registered through the shared ModelView.AddLoadedHandler with this view as the owner.
		''' </summary>
		Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
			MyBase.AddLoadedHandler(loadable)

			' The other child tables exposed through this view's columns get no registration here.
			' A new child table that should take part in loading needs a similar line.
			ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("AMTLVOLLM"))

		End Sub

		''' <summary>
		''' The cast to K067Row means any inner row of a different type fails with an
		''' InvalidCastException instead of being wrapped.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New K067RowView(Me, CType(innerRow, K067View.K067Table.K067Row))
		End Function

		''' <summary>
		''' This must stay in step with the wrapper type that NewRow creates above.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K067View.K067RowView)
			End Get
		End Property

		Partial Public Class K067Table
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns..."

			''' <summary>
			''' This is the only column flagged IsPKey. Like the other string columns, it is created
			''' with Nothing as its second argument.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {
				.IsPKey = True
			}
			''' <summary>
			''' The second argument follows the column type: Date.MinValue for the four dates,
			''' Nothing for strings, Decimal.Zero for the four decimals and 0 for the integer.
			''' </summary>
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
			Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing)
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
			Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing)
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
			Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing)
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
			Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly STUNDENSATZ1Column As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("STUNDENSATZ1", Decimal.Zero)
			Public ReadOnly EXTERNIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("EXTERNID", Nothing)
			Public ReadOnly VERTRETERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VERTRETER", Nothing)
			Public ReadOnly STANDORTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STANDORT", Nothing)
			Public ReadOnly BEAGRUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEAGRU", Nothing)
			Public ReadOnly BÜROBEREICHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BÜROBEREICH", Nothing)
			Public ReadOnly STATUSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STATUS", Nothing)
			Public ReadOnly STUNDENSATZ2Column As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("STUNDENSATZ2", Decimal.Zero)
			Public ReadOnly STUNDENSATZ3Column As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("STUNDENSATZ3", Decimal.Zero)
			Public ReadOnly STUNDENSATZ4Column As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("STUNDENSATZ4", Decimal.Zero)
			Public ReadOnly ERLAUBTINC01Column As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ERLAUBTINC01", 0)
			Public ReadOnly RT_FIPACURRENCYIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPACURRENCYID", Nothing)
			Public ReadOnly RT_FIPACURRENCYBEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("RT_FIPACURRENCYBEZEICHNUNG", Nothing)

#End Region

			''' <summary>
			''' Clone uses this constructor. It calls only the base constructor, AddColumns and
			''' InitClass, so a table built this way has its 23 columns but no child tables or
			''' relations and no document.
			''' </summary>
			Protected Sub New()
				MyBase.New("K067")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The order matters here. The columns must exist before Columns.Column("PKEY") is
			''' looked up, and the child tables are created before the relations that look up their
			''' REFPKEY columns by table name. InitClass runs last, after everything is in place.
			''' </summary>
			Public Sub New(ByVal document As K067Document)
				MyBase.New("K067", document)

				AddColumns()
				' This is overridable, so a subclass that changes the set of child tables must
				' keep every table named in the CreateRelation calls below, or those lookups have
				' nothing to find.
				CreateChildTables()

				' Every relation uses this table's PKEY as the parent column and the child's
				' REFPKEY as the child column, all with the last argument set to True. Ten
				' relations are created, one for each table made in CreateChildTables.
				CreateRelation("K067_AMTLVOLLM", Columns.Column("PKEY"), MyBase.Column("AMTLVOLLM", "REFPKEY"), True)
				CreateRelation("K067_FREIDEFBER", Columns.Column("PKEY"), MyBase.Column("FREIDEFBER", "REFPKEY"), True)
				CreateRelation("K067_UZVORGABEBER", Columns.Column("PKEY"), MyBase.Column("UZVORGABEBER", "REFPKEY"), True)
				CreateRelation("K067_ADRSID", Columns.Column("PKEY"), MyBase.Column("ADRSID", "REFPKEY"), True)
				CreateRelation("K067_FUNKTION", Columns.Column("PKEY"), MyBase.Column("FUNKTION", "REFPKEY"), True)
				CreateRelation("K067_KSTNR", Columns.Column("PKEY"), MyBase.Column("KSTNR", "REFPKEY"), True)
				CreateRelation("K067_RANGKE", Columns.Column("PKEY"), MyBase.Column("RANGKE", "REFPKEY"), True)
				CreateRelation("K067_REINPKEY", Columns.Column("PKEY"), MyBase.Column("REINPKEY", "REFPKEY"), True)
				CreateRelation("K067_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("K067_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' A fresh K067Table from the protected constructor is handed to InitClone, which
			''' returns the clone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K067Table())
			End Function

			''' <summary>
			''' The columns are added in field declaration order, starting with PKEY. Adding a
			''' column means adding both a field and a line here; a field with no line never joins
			''' Columns.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(DATUMÄN1Column)
				Columns.Add(USERÄN1Column)
				Columns.Add(DATUMÄN2Column)
				Columns.Add(USERÄN2Column)
				Columns.Add(DATUMÄN3Column)
				Columns.Add(USERÄN3Column)
				Columns.Add(DATUMZUColumn)
				Columns.Add(USERZUColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(STUNDENSATZ1Column)
				Columns.Add(EXTERNIDColumn)
				Columns.Add(VERTRETERColumn)
				Columns.Add(STANDORTColumn)
				Columns.Add(BEAGRUColumn)
				Columns.Add(BÜROBEREICHColumn)
				Columns.Add(STATUSColumn)
				Columns.Add(STUNDENSATZ2Column)
				Columns.Add(STUNDENSATZ3Column)
				Columns.Add(STUNDENSATZ4Column)
				Columns.Add(ERLAUBTINC01Column)
				Columns.Add(RT_FIPACURRENCYIDColumn)
				Columns.Add(RT_FIPACURRENCYBEZEICHNUNGColumn)
			End Sub

			''' <summary>
			''' The new tables are kept only in local variables. Each one receives this table as its
			''' constructor argument, and the relations in the document constructor later reach them
			''' by name. Three come from other views (AMTLVOLLM, FREIDEFBER, UZVORGABEBER), and the
			''' other seven are nested in K067View.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim amtlvollmTable As New AMTLVOLLMView.AMTLVOLLMTable(Me)
				Dim freidefberTable As New FREIDEFBERView.FREIDEFBERTable(Me)
				Dim uzvorgabeberTable As New UZVORGABEBERView.UZVORGABEBERTable(Me)
				Dim adrsidTable As New K067View.ADRSIDTable(Me)
				Dim funktionTable As New K067View.FUNKTIONTable(Me)
				Dim kstnrTable As New K067View.KSTNRTable(Me)
				Dim rangkeTable As New K067View.RANGKETable(Me)
				Dim reinpkeyTable As New K067View.REINPKEYTable(Me)
				Dim userdataenidberTable As New K067View.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New K067View.USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' Both arguments are ignored. The view is always built over this table, whatever
			''' relation or parent row is passed in.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New K067View(Me)
			End Function

			''' <summary>
			''' This writes initialPrimaryKeyValue into the primary key column and returns the same
			''' row, so every row from NewRow starts with that key value.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
				result(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' The row is created for this table and set up by InitRow before the caller sees it,
			''' so callers never get a K067Row without a key value.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New K067Row(Me))
			End Function

			''' <summary>
			''' This must name the same type that NewRow creates. The view's NewRow casts inner rows
			''' to this type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(K067Table.K067Row)
				End Get
			End Property

			''' <summary>
			''' The table reports itself as the Info kind from PatConstants.enumTableKind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Info
				End Get
			End Property

		End Class
	End Class

End Namespace
