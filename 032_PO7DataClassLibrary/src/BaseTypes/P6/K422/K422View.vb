' Defines a typed data model for K422 catalogue records. K422Table holds seven columns keyed by
' PKEY, and its two child tables, USERDATZUIDBERTable and USERDATAENIDBERTable, hold
' thirteen-column rows that point back through REFPKEY. K422View exposes the table's columns under
' names prefixed with "K422_", and K422RowView is its typed row wrapper. A K422Table built with a
' document creates both child tables and then the relations from its PKEY to each child's REFPKEY;
' the parameterless constructor, which Clone uses, creates neither. Each K422Row reaches its child
' data through get-or-create accessors, and the Author and LastModifiedBy properties read and
' write VALUEDB and VALUE on those child rows. Every typed row accessor casts its container to the
' matching table or view class, so a row works only inside the type that created it.
Option Strict On
Imports System
Imports System.Linq
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports Lib04.XMLHelper

Namespace BaseTypes.P6.K422
Partial Public Class K422View
	Inherits Global.ObroFen.Data.Specialized.ModelView

  ''' <summary>
  ''' Wraps a new K422Table built on the given document, so this view sits over a table whose child
  ''' tables and PKEY-to-REFPKEY relations are already in place.
  ''' </summary>
  Public Sub New(document As K422Document)
    Me.New(New K422Table(document))
  End Sub

	''' <summary>
	''' Passes the view name "K422" to the base. CreateColumns later looks the table up with that
	''' same "K422" key, so the two strings must stay equal.
	''' </summary>
	Public Sub New(mt As K422Table)
		MyBase.New("K422", mt)
	End Sub

	''' <summary>
	''' Builds the view over the rows reached from a parent row view through the given relation; the
	''' view name stays "K422" as in the other constructors.
	''' </summary>
	Public Sub New(parentRow As K422RowView, relation As ModelRelation)
		MyBase.New("K422", parentRow, relation)
	End Sub

 ''' <summary>
 ''' Same as the previous constructor, but takes a K422Table.K422Row directly as the parent instead
 ''' of its K422RowView.
 ''' </summary>
 Public Sub New(parentRow As K422Table.K422Row, relation As ModelRelation)
		MyBase.New("K422", parentRow, relation)
	End Sub

#Region "propagated Columns"

#Region "Table Fields"
  ''' <summary>
  ''' View-level columns, one per table column, named with a "K422_" prefix. Each field stays
  ''' Nothing until CreateColumns assigns it, so the accessor properties below return Nothing before
  ''' that.
  ''' </summary>
  Protected _K422_BERARTColumn As ModelColumn(Of String, String)
  Protected _K422_BEZEICHNUNGColumn As ModelColumn(Of String, String)
  Protected _K422_FREMDSLColumn As ModelColumn(Of String, String)
  Protected _K422_GUELTIGABColumn As ModelColumn(Of DateTime, DateTime)
  Protected _K422_KENNWORTColumn As ModelColumn(Of String, String)
  Protected _K422_PKEYColumn As ModelColumn(Of String, String)
  Protected _K422_PROZENTSATZColumn As ModelColumn(Of Decimal, Decimal)
#End Region 'Table Fields

  ''' <summary>
  ''' Builds the view's columns from the underlying K422Table. Each ModelColumn(Of T, T) takes the
  ''' prefixed view name, the matching table column, Nothing and a default value. The view adds them
  ''' in alphabetical order, BERART first and PROZENTSATZ last, which differs from the table's own
  ''' order starting with PKEY.
  ''' </summary>
  Protected Overrides Sub CreateColumns()
    ' DirectCast throws InvalidCastException if the table stored under "K422" is not a K422Table;
    ' the typed fields read below exist only on K422Table.
    Dim mt = DirectCast(_tables.Value("K422"), K422Table)

#Region "Create Table Fields"
    _K422_BERARTColumn = New ModelColumn(Of String, String)("K422_BERART", mt.BERARTColumn, Nothing, Nothing)
    Me.Columns.Add(_K422_BERARTColumn)

    _K422_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K422_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
    Me.Columns.Add(_K422_BEZEICHNUNGColumn)

    _K422_FREMDSLColumn = New ModelColumn(Of String, String)("K422_FREMDSL", mt.FREMDSLColumn, Nothing, Nothing)
    Me.Columns.Add(_K422_FREMDSLColumn)

    ' Value-type columns get the same defaults as their table columns: DateTime.MinValue for
    ' GUELTIGAB here and Decimal.Zero for PROZENTSATZ below. Reference columns default to Nothing.
    _K422_GUELTIGABColumn = New ModelColumn(Of DateTime, DateTime)("K422_GUELTIGAB", mt.GUELTIGABColumn, Nothing, DateTime.MinValue)
    Me.Columns.Add(_K422_GUELTIGABColumn)

    _K422_KENNWORTColumn = New ModelColumn(Of String, String)("K422_KENNWORT", mt.KENNWORTColumn, Nothing, Nothing)
    Me.Columns.Add(_K422_KENNWORTColumn)

    ' PKEY is mapped like any other column here; the IsPKey flag is set only on the table's own
    ' PKEY column.
    _K422_PKEYColumn = New ModelColumn(Of String, String)("K422_PKEY", mt.PKEYColumn, Nothing, Nothing)
    Me.Columns.Add(_K422_PKEYColumn)

    _K422_PROZENTSATZColumn = New ModelColumn(Of Decimal, Decimal)("K422_PROZENTSATZ", mt.PROZENTSATZColumn, Nothing, Decimal.Zero)
    Me.Columns.Add(_K422_PROZENTSATZColumn)
#End Region 'Create Table Fields

  End Sub

#Region "Column Accessors"
  ''' <summary>
  ''' Typed accessors for the fields assigned in CreateColumns. K422RowView reads and writes through
  ''' them, so renaming one means changing the matching row-view property as well.
  ''' </summary>
  Public ReadOnly Property K422_BERARTColumn As ModelColumn(Of String, String)
    Get
      Return _K422_BERARTColumn
    End Get
  End Property

  Public ReadOnly Property K422_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Get
      Return _K422_BEZEICHNUNGColumn
    End Get
  End Property

  Public ReadOnly Property K422_FREMDSLColumn As ModelColumn(Of String, String)
    Get
      Return _K422_FREMDSLColumn
    End Get
  End Property

  Public ReadOnly Property K422_GUELTIGABColumn As ModelColumn(Of DateTime, DateTime)
    Get
      Return _K422_GUELTIGABColumn
    End Get
  End Property

  Public ReadOnly Property K422_KENNWORTColumn As ModelColumn(Of String, String)
    Get
      Return _K422_KENNWORTColumn
    End Get
  End Property

  Public ReadOnly Property K422_PKEYColumn As ModelColumn(Of String, String)
    Get
      Return _K422_PKEYColumn
    End Get
  End Property

  Public ReadOnly Property K422_PROZENTSATZColumn As ModelColumn(Of Decimal, Decimal)
    Get
      Return _K422_PROZENTSATZColumn
    End Get
  End Property
#End Region 'Column Accessors
#End Region 'propagated Columns

  ''' <summary>
  ''' Wraps each inner table row in a K422RowView bound to this view. The cast fails for any inner
  ''' row that is not a K422Table.K422Row.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase

    Return New K422RowView(Me, DirectCast(innerRow, K422Table.K422Row))
  End Function

  ''' <summary>
  ''' Reports K422RowView as the row type, which matches what NewRow produces.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(K422RowView)
    End Get
  End Property

	''' <summary>
	''' Table of K422 records with seven columns, of which PKEY is the only one flagged as primary
	''' key. Only the document constructor also creates the two user-data child tables and their
	''' relations.
	''' </summary>
	Public Class K422Table
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Table Field"
    ''' <remarks>PKEY : Schlüssel Pkey</remarks>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <remarks>BEZEICHNUNG : Vollständige Bezeichnung eines Rückstellungs- und Rechtstitelart-Katalogeintrages.</remarks>
    Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
    ''' <remarks>KENNWORT : Kennwort eines Rückstellungs- und Rechtstitelart-Katalogeintrages.</remarks>
    Public ReadOnly KENNWORTColumn As ModelColumn(Of String)
    ''' <remarks>PROZENTSATZ : Prozentsatz.</remarks>
    Public ReadOnly PROZENTSATZColumn As ModelColumn(Of Decimal)
    ''' <remarks>BERART : Zulaessige Rueckstellungs-Berart.</remarks>
    Public ReadOnly BERARTColumn As ModelColumn(Of String)
    ''' <remarks>FREMDSL : Soll die Rrst- und Titelart bei unentgeltlichen, fremdgenutzten Wohnungseigent. angewendet werden?</remarks>
    Public ReadOnly FREMDSLColumn As ModelColumn(Of String)
    ''' <remarks>GUELTIGAB : Datum ab wann diese Rrst- und Titelart gültig ist.</remarks>
    Public ReadOnly GUELTIGABColumn As ModelColumn(Of DateTime)
#End Region

		''' <summary>
		''' Constructor to create the table and its columns without document
		''' </summary>
    Protected Sub New()
      ' Builds only the columns, with no document, child tables or relations. Clone uses this
      ' constructor, so a clone's own construction creates no child tables.
      MyBase.New("K422")

#Region "Create Table Field"
      ' Both constructors build the same seven columns with the same defaults and in the same
      ' order. A column change must be made in both, or a clone would not match a table created
      ' for a document.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)
      PROZENTSATZColumn = New ModelColumn(Of Decimal)("PROZENTSATZ", Decimal.Zero)
      BERARTColumn = New ModelColumn(Of String)("BERART", Nothing)
      FREMDSLColumn = New ModelColumn(Of String)("FREMDSL", Nothing)
      GUELTIGABColumn = New ModelColumn(Of DateTime)("GUELTIGAB", Date.MinValue)
#End Region

      ' AddColumns must run after every field is assigned, because it adds the ReadOnly column
      ' fields to Columns and would otherwise add Nothing.
      AddColumns()

      ' InitClass runs last, once the columns exist; in the document constructor it also runs
      ' after the child tables and relations are created.
      InitClass()
    End Sub

		''' <summary>
		''' Constructor to create the table and its columns with document
		''' </summary>
    Public Sub New(document As K422Document)
      ' Uses the same name "K422" that K422View uses as its lookup key for this table.
      MyBase.New("K422", document)

#Region "Create Table Field"
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
      KENNWORTColumn = New ModelColumn(Of String)("KENNWORT", Nothing)
      PROZENTSATZColumn = New ModelColumn(Of Decimal)("PROZENTSATZ", Decimal.Zero)
      BERARTColumn = New ModelColumn(Of String)("BERART", Nothing)
      FREMDSLColumn = New ModelColumn(Of String)("FREMDSL", Nothing)
      GUELTIGABColumn = New ModelColumn(Of DateTime)("GUELTIGAB", Date.MinValue)
#End Region

      AddColumns()

			' The child tables must exist before the relations below, because CreateRelation finds
			' each child's REFPKEY column by table name through MyBase.Column.
			CreateChildTables()


#Region "Create ChildTable Relation"
      ' Links this table's PKEY to the REFPKEY column of each child table, so a K422Row's child
      ' rows are those whose REFPKEY equals its PKEY. Both relations pass True as the last
      ' argument.
      MyBase.CreateRelation("K422_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
      MyBase.CreateRelation("K422_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
#End Region

      
      InitClass()
    End Sub

		''' <summary>
		''' Creates an identical (cloned) ModelTable template of the current Table to be inserted in ModelDocument.
		''' </summary>
		Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' The clone starts from the parameterless constructor, which builds the seven columns but no
      ' child tables or relations, and is then handed to InitClone.
      Return MyBase.InitClone(New K422Table())
		End Function

    ''' <summary>
    ''' Adds the column fields in a fixed order with PKEY first; both constructors call it only
    ''' after assigning every field.
    ''' </summary>
    Protected Sub AddColumns()

#Region "Add Table Field"
      Columns.Add(PKEYColumn)

      Columns.Add(BEZEICHNUNGColumn)

      Columns.Add(KENNWORTColumn)

      Columns.Add(PROZENTSATZColumn)

      Columns.Add(BERARTColumn)

      Columns.Add(FREMDSLColumn)

      Columns.Add(GUELTIGABColumn)
#End Region

    End Sub

		''' <summary>
		''' Creates identity child Tables
		''' </summary>
    Protected Overridable Sub CreateChildTables()

#Region "Create ChildTables"
      ' Each child table is given this table as its parent, and neither instance is stored in a
      ' field. K422Row later finds them by name through GetSafeChildTableProperties, and the
      ' relations find their REFPKEY columns by name.
      Dim userdatzuidberTable As New USERDATZUIDBERTable(Me)
      Dim userdataenidberTable As New USERDATAENIDBERTable(Me)
#End Region

		End Sub


		''' <summary>
 ''' Creates an identical view and returns the new View.
 ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
      ' Returns a view over this table. parentRelation and parentRow are not passed on, so the
      ' result is the same as New K422View(Me) whatever arguments are given.
      Return New K422View(Me)
    End Function

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      ' Every new K422 row starts with the shared ModelTable.initialPrimaryKeyValue as its key.
      ' The child tables instead key each new row by its own RowIdentifier.
      result(PrimaryKeyColumn) = Global.ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Only creates and initialises the row. Adding it to the table is a separate AddRow call, as
      ' the child-row accessors show.
      Return InitRow(New K422Row(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(K422Row)
      End Get
    End Property

    ''' <summary>
    ''' Marks this as the identity table; both child tables report InnerUserIdenParentChildTable
    ''' instead.
    ''' </summary>
    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.IdentityTable
      End Get
    End Property

#Region "Table Record Classes"
		''' <summary>
    ''' Represents the row of the table.
    ''' </summary>
    Class K422Row
      Inherits Global.ObroFen.Data.ModelRow

#Region "Identifier Columns Accessors"

#End Region

      ''' <summary>
      ''' Typed row of K422Table. Every accessor casts _container to K422Table, so the row must
      ''' belong to a K422Table.
      ''' </summary>
      Public Sub New(table As K422Table)
        MyBase.New(table)

      End Sub

#Region "Major Columns Accessors"
      ''' <remarks>PKEY : Schlüssel Pkey</remarks>
      Public Property PKEY As String
        Get
          ' PKEY is the value that USERDATZUIDBER_Row and USERDATAENIDBER_Row match against the
          ' child tables' REFPKEY column.
          Return Me.Get(DirectCast(_container, K422Table).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).PKEYColumn, Value)
        End Set
      End Property

      ''' <remarks>BEZEICHNUNG : Vollständige Bezeichnung eines Rückstellungs- und Rechtstitelart-Katalogeintrages.</remarks>
      Public Property BEZEICHNUNG As String
        Get
          Return Me.Get(DirectCast(_container, K422Table).BEZEICHNUNGColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).BEZEICHNUNGColumn, Value)
        End Set
      End Property

      ''' <remarks>KENNWORT : Kennwort eines Rückstellungs- und Rechtstitelart-Katalogeintrages.</remarks>
      Public Property KENNWORT As String
        Get
          Return Me.Get(DirectCast(_container, K422Table).KENNWORTColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).KENNWORTColumn, Value)
        End Set
      End Property

      ''' <remarks>PROZENTSATZ : Prozentsatz.</remarks>
      Public Property PROZENTSATZ As Decimal
        Get
          ' PROZENTSATZ is typed Decimal; its table column is declared with the default
          ' Decimal.Zero.
          Return Me.Get(DirectCast(_container, K422Table).PROZENTSATZColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).PROZENTSATZColumn, Value)
        End Set
      End Property

      ''' <remarks>BERART : Zulaessige Rueckstellungs-Berart.</remarks>
      Public Property BERART As String
        Get
          Return Me.Get(DirectCast(_container, K422Table).BERARTColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).BERARTColumn, Value)
        End Set
      End Property

      ''' <remarks>FREMDSL : Soll die Rrst- und Titelart bei unentgeltlichen, fremdgenutzten Wohnungseigent. angewendet werden?</remarks>
      Public Property FREMDSL As String
        Get
          Return Me.Get(DirectCast(_container, K422Table).FREMDSLColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, K422Table).FREMDSLColumn, Value)
        End Set
      End Property

      ''' <remarks>GUELTIGAB : Datum ab wann diese Rrst- und Titelart gültig ist.</remarks>
      Public Property GUELTIGAB As DateTime
        Get
          ' GUELTIGAB is typed DateTime; its table column is declared with the default
          ' Date.MinValue.
          Return Me.[Get](DirectCast(_container, K422Table).GUELTIGABColumn)
        End Get
        Set
          Me.[Set](DirectCast(_container, K422Table).GUELTIGABColumn, Value)
        End Set
      End Property

#End Region 'Major Columns Accessors        

#Region "ReferenceTable Accessors"
      ''' <summary>
      ''' Get-or-create accessor. It looks up rows of the USERDATZUIDBER child table through its
      ''' REFPKEY index using this row's PKEY and returns the first match; if there is none, it
      ''' creates, keys and adds a new child row. Merely reading this property can therefore add a
      ''' row to the child table.
      ''' </summary>
      Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
        Get

          ' Fetches the child table by name and casts it; the cast throws if the table found under
          ' "USERDATZUIDBER" is not a USERDATZUIDBERTable.
          Dim rt = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
          Dim ndx = rt.IndexContainer.GetIndex(rt.REFPKEYColumn)

          ' If several child rows carry this PKEY in REFPKEY, only the first one in the index's
          ' row collection is returned.
          Dim mrc = ndx.Rows(PKEY)
          If (mrc.Count <> 0) Then
            Return DirectCast(mrc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
          Else
            ' NewRow has already keyed the row with its RowIdentifier through InitRow; the next
            ' line replaces that key with a fresh GUID.
            Dim result = DirectCast(rt.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
            ' Format "N" gives 32 lowercase hex digits with no hyphens:
            ' 0f8fad5b-d9cb-469f-a165-70867728950e becomes 0f8fad5bd9cb469fa16570867728950e.
            result.PKEY = Guid.NewGuid.ToString("N")
            ' Ties the child row to this row. For a parent PKEY of "K1", the new row gets REFPKEY
            ' "K1", the value the index lookup above matches on.
            result.REFPKEY = PKEY

						' The row is added before it is returned, so callers that set values on it
						' are changing a row already held in the child table.
						rt.AddRow(result)

            Return result
          End If


        End Get
      End Property

      ''' <summary>
      ''' Stores the value in the USERDATZUIDBER child row. Reading returns VALUEDB and, if no child
      ''' row exists yet, creates one through USERDATZUIDBER_Row.
      ''' </summary>
      Public Property Author() As String
				Get
					Return USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' With evaluates USERDATZUIDBER_Row only once, so the comparison and both
					' writes use the same child row and at most one row is created.
					With USERDATZUIDBER_Row
						' When CommonFunctions.Compare.String reports the old and new values as
						' equal, neither column is written. Otherwise VALUEDB is set first and
						' VALUE gets the same string.
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

      ''' <summary>
      ''' Returns VALUE rather than VALUEDB. The Author setter writes both columns together, so they
      ''' differ only when one is written without the other, for example through the child row
      ''' directly.
      ''' </summary>
      Public ReadOnly Property Author_DESC() As String
				'specialized User getter for self created (localized)values
				Get
					Return USERDATZUIDBER_Row.VALUE
				End Get
      End Property

      ''' <summary>
      ''' Same get-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER child
      ''' table; reading it can add a row there.
      ''' </summary>
      Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
        Get

          ' The cast throws if the table found under "USERDATAENIDBER" is not a
          ' USERDATAENIDBERTable.
          Dim rt = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
          Dim ndx = rt.IndexContainer.GetIndex(rt.REFPKEYColumn)

          ' Only the first row whose REFPKEY equals this row's PKEY is used.
          Dim mrc = ndx.Rows(PKEY)
          If (mrc.Count <> 0) Then
            Return DirectCast(mrc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
          Else
            Dim result = DirectCast(rt.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
            ' The new child row gets a GUID key in "N" format, replacing the RowIdentifier that
            ' InitRow gave it, and its REFPKEY is set to this row's PKEY.
            result.PKEY = Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

						' Added before returning, so any value set on the result lands in the
						' child table.
						rt.AddRow(result)

            Return result
          End If


        End Get
      End Property

      ''' <summary>
      ''' Same logic as Author, but backed by the USERDATAENIDBER child row, so the two properties
      ''' never share storage.
      ''' </summary>
      Public Property LastModifiedBy() As String
				Get
					Return USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' One evaluation of USERDATAENIDBER_Row serves both the comparison and the
					' writes.
					With USERDATAENIDBER_Row
						' An unchanged value writes nothing; a changed one sets VALUEDB and then
						' VALUE to the same string.
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

      ''' <summary>
      ''' Returns VALUE of the USERDATAENIDBER child row, creating that row first if it is missing.
      ''' </summary>
      Public ReadOnly Property LastModifiedBy_DESC() As String
				'specialized User getter for self created (localized)values
				Get
					Return USERDATAENIDBER_Row.VALUE
				End Get
      End Property
#End Region 'ReferenceTable Accessors

    End Class
#End Region

	End Class

#Region "Child Tables"
  ''' <summary>
  ''' Child table linked to K422Table through REFPKEY. Its thirteen columns are all strings except
  ''' IDX, which is an Integer, and each new row is keyed by its RowIdentifier.
  ''' </summary>
  Public Class USERDATZUIDBERTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Table Field"
    ''' <remarks>PKEY : Schlüssel PKEY (wird nur für ModelTable benötigt)</remarks>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <remarks>REFPKEY : Foreing Key zu Pkey der Basistabelle</remarks>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <remarks>IDX : Laufende Nummer der Werte zu einer ID GL-Eintrag; wird gebraucht um die Reihenfolge der Werte beizubehalten.</remarks>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    ''' <remarks>ID : ID des Feldes, das USER-definiert ist.</remarks>
    Public ReadOnly IDColumn As ModelColumn(Of String)
    ''' <remarks>IDFIC : IDFIC is NurLesen</remarks>
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    ''' <remarks>IDQMODE : Quantifizierungsmodus - fuer Rueckstellungen etc</remarks>
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    ''' <remarks>IDINFOCONDPARAM : Parameter for Quantify Condition Dialog</remarks>
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    ''' <remarks>IDDB : IDDB zu USERDAT in Datei</remarks>
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    ''' <remarks>VALUE: Wertangaben zu ID des GL - lokalisiert!</remarks>
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    ''' <remarks>VALUEFIC : querybaserer entteilter Text ID FIC</remarks>
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    ''' <remarks>VALUEQMODE : Wertangabe für Quantifizierungsmodus - maskiert!</remarks>
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    ''' <remarks>VALUEINFOCONDPARAM : Parameter for Quantify Condition Dialog - used for setting values in dialog but not his informations - mask!</remarks>
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    ''' <remarks>VALUEDB: Wertangabe zu IDDB - immer in Deutsch</remarks>
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region 'Table Field


		''' <summary>
		''' Constructor to create the table and its columns without strong ParentTable
		''' </summary>
		''' <remarks>ModelDocument is not specified.</remarks>
    Protected Sub New()
      ' Builds the columns without a parent table; Clone uses this constructor.
      MyBase.New("USERDATZUIDBER")

#Region "Create Table Field"
      ' Both constructors must build the same thirteen columns, with the same defaults and in the
      ' same order.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
#End Region

      AddColumns()

      InitClass()
    End Sub

		''' <summary>
		''' Constructor to create the table and its columns with strong ParentTable
		''' </summary>
    Public Sub New(parentTable As K422Table)
      ' Passes the owning K422Table to the base. K422Table's document constructor creates this
      ' table this way in CreateChildTables.
      MyBase.New("USERDATZUIDBER", parentTable)

#Region "Create Table Field"
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
#End Region

      AddColumns()

      InitClass()
    End Sub

		''' <summary>
		''' Creates an identical (cloned) ModelTable template of the current Table to be inserted in ModelDocument.
		''' </summary>
		Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' The clone comes from the parameterless constructor, so it starts with no parent table
      ' before InitClone is applied.
      Return MyBase.InitClone(New USERDATZUIDBERTable())
		End Function

    ''' <summary>
    ''' Adds the columns in declaration order, PKEY first and VALUEDB last; both constructors call
    ''' it after every field is set.
    ''' </summary>
    Protected Sub AddColumns()

#Region "Add Table Field"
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
#End Region

    End Sub

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      ' Keys the new row by its RowIdentifier. USERDATZUIDBER_Row then overwrites this key with a
      ' GUID for the rows it creates.
      result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATZUIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATZUIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' Both child tables report this kind, as opposed to IdentityTable for K422Table.
        Return PatConstants.enumTableKind.InnerUserIdenParentChildTable
      End Get
    End Property

#Region "Table Record Classes"
    ''' <summary>
    ''' Represents the row of the table.
    ''' </summary>
    Class USERDATZUIDBERRow
      Inherits Global.ObroFen.Data.ModelRow

#Region "Identifier Columns Accessors"

#End Region

      ''' <summary>
      ''' Typed row of USERDATZUIDBERTable; every accessor casts _container to that type.
      ''' </summary>
      Public Sub New(table As Global.PO7DataClassLibrary.BaseTypes.P6.K422.K422View.USERDATZUIDBERTable)
        MyBase.New(table)

      End Sub

#Region "Major Columns Accessors"
      ''' <remarks>PKEY : Schlüssel PKEY (wird nur für ModelTable benötigt)</remarks>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      ''' <remarks>REFPKEY : Foreing Key zu Pkey der Basistabelle</remarks>
      Public Property REFPKEY As String
        Get
          ' REFPKEY holds the PKEY of the owning K422 row, and USERDATZUIDBER_Row finds its child
          ' row by this column's index.
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      ''' <remarks>IDX : Laufende Nummer der Werte zu einer ID GL-Eintrag; wird gebraucht um die Reihenfolge der Werte beizubehalte...</remarks>
      Public Property IDX As Integer
        Get
          ' IDX is typed Integer, and its column is declared with a default of 0.
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
        End Set
      End Property

      ''' <remarks>ID : ID des Feldes, das USER-definiert ist.</remarks>
      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
        End Set
      End Property

      ''' <remarks>IDFIC : IDFIC is NurLesen</remarks>
      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      ''' <remarks>IDQMODE : Quantifizierungsmodus - fuer Rueckstellungen etc</remarks>
      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      ''' <remarks>IDINFOCONDPARAM : Parameter for Quantify Condition Dialog</remarks>
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <remarks>IDDB : IDDB zu USERDAT in Datei</remarks>
      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUE: Wertangaben zu ID des GL - lokalisiert!</remarks>
      Public Property VALUE As String
        Get
          ' VALUE is what Author_DESC returns; the Author setter writes it together with VALUEDB.
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEFIC : querybaserer entteilter Text ID FIC</remarks>
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEQMODE : Wertangabe für Quantifizierungsmodus - maskiert!</remarks>
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEINFOCONDPARAM : Parameter for Quantify Condition Dialog - used for setting values in dialog but not his inf...</remarks>
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEDB: Wertangabe zu IDDB - immer in Deutsch</remarks>
      Public Property VALUEDB As String
        Get
          ' VALUEDB is what Author returns; the Author setter compares against it before writing.
          Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region 'Major Columns Accessors  
    End Class
#End Region

  End Class
#End Region

#Region "Child Tables"
  ''' <summary>
  ''' Second child table of K422Table, with the same thirteen columns as USERDATZUIDBERTable. It
  ''' backs LastModifiedBy instead of Author.
  ''' </summary>
  Public Class USERDATAENIDBERTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

#Region "Table Field"
    ''' <remarks>PKEY : Schlüssel PKEY (wird nur für ModelTable benötigt)</remarks>
    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    ''' <remarks>REFPKEY : Foreing Key zu Pkey der Basistabelle</remarks>
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    ''' <remarks>IDX : Laufende Nummer der Werte zu einer ID GL-Eintrag; wird gebraucht um die Reihenfolge der Werte beizubehalten.</remarks>
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    ''' <remarks>ID : ID des Feldes, das USER-definiert ist.</remarks>
    Public ReadOnly IDColumn As ModelColumn(Of String)
    ''' <remarks>IDFIC : IDFIC is NurLesen</remarks>
    Public ReadOnly IDFICColumn As ModelColumn(Of String)
    ''' <remarks>IDQMODE : Quantifizierungsmodus - fuer Rueckstellungen etc</remarks>
    Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
    ''' <remarks>IDINFOCONDPARAM : Parameter for Quantify Condition Dialog</remarks>
    Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
    ''' <remarks>IDDB : IDDB zu USERDAT in Datei</remarks>
    Public ReadOnly IDDBColumn As ModelColumn(Of String)
    ''' <remarks>VALUE: Wertangaben zu ID des GL - lokalisiert!</remarks>
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    ''' <remarks>VALUEFIC : querybaserer entteilter Text ID FIC</remarks>
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    ''' <remarks>VALUEQMODE : Wertangabe für Quantifizierungsmodus - maskiert!</remarks>
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    ''' <remarks>VALUEINFOCONDPARAM : Parameter for Quantify Condition Dialog - used for setting values in dialog but not his informations - mask!</remarks>
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    ''' <remarks>VALUEDB: Wertangabe zu IDDB - immer in Deutsch</remarks>
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region 'Table Field


		''' <summary>
		''' Constructor to create the table and its columns without strong ParentTable
		''' </summary>
		''' <remarks>ModelDocument is not specified.</remarks>
    Protected Sub New()
      ' Parameterless construction without a parent table, used by Clone.
      MyBase.New("USERDATAENIDBER")

#Region "Create Table Field"
      ' Must match the column list of the parent-table constructor below, in content and order.
      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
#End Region

      AddColumns()

      InitClass()
    End Sub

		''' <summary>
		''' Constructor to create the table and its columns with strong ParentTable
		''' </summary>
    Public Sub New(parentTable As K422Table)
      ' Created with the owning K422Table as parent by K422Table.CreateChildTables.
      MyBase.New("USERDATAENIDBER", parentTable)

#Region "Create Table Field"
    PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
    IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
#End Region

      AddColumns()

      InitClass()
    End Sub

		''' <summary>
		''' Creates an identical (cloned) ModelTable template of the current Table to be inserted in ModelDocument.
		''' </summary>
		Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      ' The clone is built without a parent table and then handed to InitClone.
      Return MyBase.InitClone(New USERDATAENIDBERTable())
		End Function

    ''' <summary>
    ''' Same column order as USERDATZUIDBERTable: PKEY, REFPKEY, IDX and then the ID and VALUE
    ''' groups.
    ''' </summary>
    Protected Sub AddColumns()

#Region "Add Table Field"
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
#End Region

    End Sub

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      ' New rows are keyed by RowIdentifier; USERDATAENIDBER_Row replaces this with a GUID for the
      ' rows it creates.
      result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      Return InitRow(New USERDATAENIDBERRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERDATAENIDBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' Same table kind as USERDATZUIDBERTable.
        Return PatConstants.enumTableKind.InnerUserIdenParentChildTable
      End Get
    End Property

#Region "Table Record Classes"
    ''' <summary>
    ''' Represents the row of the table.
    ''' </summary>
    Class USERDATAENIDBERRow
      Inherits Global.ObroFen.Data.ModelRow

#Region "Identifier Columns Accessors"

#End Region

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable; every accessor casts _container to that type.
      ''' </summary>
      Public Sub New(table As Global.PO7DataClassLibrary.BaseTypes.P6.K422.K422View.USERDATAENIDBERTable)
        MyBase.New(table)

      End Sub

#Region "Major Columns Accessors"
      ''' <remarks>PKEY : Schlüssel PKEY (wird nur für ModelTable benötigt)</remarks>
      Public Property PKEY As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
        End Set
      End Property

      ''' <remarks>REFPKEY : Foreing Key zu Pkey der Basistabelle</remarks>
      Public Property REFPKEY As String
        Get
          ' REFPKEY holds the owning K422 row's PKEY; USERDATAENIDBER_Row matches on it through
          ' the REFPKEY index.
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
        End Set
      End Property

      ''' <remarks>IDX : Laufende Nummer der Werte zu einer ID GL-Eintrag; wird gebraucht um die Reihenfolge der Werte beizubehalte...</remarks>
      Public Property IDX As Integer
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
        End Set
      End Property

      ''' <remarks>ID : ID des Feldes, das USER-definiert ist.</remarks>
      Public Property ID As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
        End Set
      End Property

      ''' <remarks>IDFIC : IDFIC is NurLesen</remarks>
      Public Property IDFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
        End Set
      End Property

      ''' <remarks>IDQMODE : Quantifizierungsmodus - fuer Rueckstellungen etc</remarks>
      Public Property IDQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
        End Set
      End Property

      ''' <remarks>IDINFOCONDPARAM : Parameter for Quantify Condition Dialog</remarks>
      Public Property IDINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <remarks>IDDB : IDDB zu USERDAT in Datei</remarks>
      Public Property IDDB As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUE: Wertangaben zu ID des GL - lokalisiert!</remarks>
      Public Property VALUE As String
        Get
          ' VALUE is what LastModifiedBy_DESC returns.
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEFIC : querybaserer entteilter Text ID FIC</remarks>
      Public Property VALUEFIC As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEQMODE : Wertangabe für Quantifizierungsmodus - maskiert!</remarks>
      Public Property VALUEQMODE As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEINFOCONDPARAM : Parameter for Quantify Condition Dialog - used for setting values in dialog but not his inf...</remarks>
      Public Property VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property

      ''' <remarks>VALUEDB: Wertangabe zu IDDB - immer in Deutsch</remarks>
      Public Property VALUEDB As String
        Get
          ' VALUEDB is what LastModifiedBy returns, and what its setter compares against before
          ' writing.
          Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
        End Get
        Set
          Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
        End Set
      End Property

#End Region 'Major Columns Accessors  
    End Class
#End Region

  End Class
#End Region

#Region "TypedRowViewClasses"
  Partial Public Class K422RowView
		Inherits ModelRowView


#Region "propapgated Columns"
    ''' <summary>
    ''' DisplayName from System.ComponentModel makes property descriptors report this property as
    ''' "BERART", without the K422_ prefix.
    ''' </summary>
    <DisplayName("BERART")> _
    Public Property K422_BERART As String
     Get
      ' Reads through the view column that CreateColumns mapped to the table's BERART column. The
      ' cast requires the row's container to be a K422View.
      Return Me.[Get](DirectCast(_container, K422View).K422_BERARTColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_BERARTColumn, Value)
      End Set
    End Property

    <DisplayName("BEZEICHNUNG")> _
    Public Property K422_BEZEICHNUNG As String
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_BEZEICHNUNGColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_BEZEICHNUNGColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' Displayed as "FREMDSL"; the string passes through the view column to the table's FREMDSL
    ''' column.
    ''' </summary>
    <DisplayName("FREMDSL")> _
    Public Property K422_FREMDSL As String
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_FREMDSLColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_FREMDSLColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' The view column for GUELTIGAB is declared with the default DateTime.MinValue in
    ''' CreateColumns.
    ''' </summary>
    <DisplayName("GUELTIGAB")> _
    Public Property K422_GUELTIGAB As DateTime
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_GUELTIGABColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_GUELTIGABColumn, Value)
      End Set
    End Property

    <DisplayName("KENNWORT")> _
    Public Property K422_KENNWORT As String
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_KENNWORTColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_KENNWORTColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' PKEY is writable through the view, and K422Row's child-row accessors look up child rows by
    ''' whatever PKEY value the row currently holds.
    ''' </summary>
    <DisplayName("PKEY")> _
    Public Property K422_PKEY As String
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_PKEYColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_PKEYColumn, Value)
      End Set
    End Property

    ''' <summary>
    ''' PROZENTSATZ is typed Decimal; its view column is declared with the default Decimal.Zero.
    ''' </summary>
    <DisplayName("PROZENTSATZ")> _
    Public Property K422_PROZENTSATZ As Decimal
     Get
      Return Me.[Get](DirectCast(_container, K422View).K422_PROZENTSATZColumn)
      End Get
      Set
      Me.[Set](DirectCast(_container, K422View).K422_PROZENTSATZColumn, Value)
      End Set
    End Property
#End Region 'propagated Columns


  End Class
#End Region 'TypedRowViewClasses


End Class
End Namespace
