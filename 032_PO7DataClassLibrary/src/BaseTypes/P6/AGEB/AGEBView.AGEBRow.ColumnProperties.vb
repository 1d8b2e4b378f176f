' Provides the table and row classes for the AGEB model view. The table builds a fixed set of
' typed columns keyed by PKEY and creates eleven child tables. It links each child to itself
' through a relation from PKEY to the child's REFPKEY. Rows are made by NewRow, and every typed
' row property reads or writes its value by handing the matching column object of the owning
' AGEBTable to the base Get/Set. Coded values such as ABRCODE and DID are kept on one child row,
' found through the REFPKEY index and created on first access, rather than on the row itself; the
' constructor needs its order of steps: columns, then children, then relations, then InitClass.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions
Imports PO7DataClassLibrary.BaseTypes.P6.AGEB
Imports PatConstants

Namespace BaseTypes.P6.AGEB
  Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AGEBTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Builds the whole schema in one pass. The document is passed to the base constructor with
      ''' the table name AGEB, and each later step relies on what the earlier steps created.
      ''' </summary>
      Public Sub New(document As AGEBDocument)
        MyBase.New("AGEB", document)

        ' Each column gets its name and Nothing as the second argument. Only PKEY is flagged
        ' IsPKey, and its value is what the child relations and the child-row lookups key on.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ' The type argument fixes the CLR type the row accessors use. Changing one here means
        ' changing the matching property in AGEBRow, since [Get](Of T) and [Set](Of T) are called
        ' with the same T.
        DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
        USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
        DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
        USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
        DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
        USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
        DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
        USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
        STICHWORTColumn = New ModelColumn(Of String)("STICHWORT", Nothing)
        GEBLAND1AColumn = New ModelColumn(Of Decimal)("GEBLAND1A", Nothing)
        GEBLAND2AColumn = New ModelColumn(Of Decimal)("GEBLAND2A", Nothing)
        AMTCODEColumn = New ModelColumn(Of String)("AMTCODE", Nothing)
        CODEABRECHColumn = New ModelColumn(Of String)("CODEABRECH", Nothing)
        MWSTColumn = New ModelColumn(Of Integer)("MWST", Nothing)
        TEXTEL01Column = New ModelColumn(Of String)("TEXTEL01", Nothing)
        TEXTEL02Column = New ModelColumn(Of String)("TEXTEL02", Nothing)
        TEXTEL03Column = New ModelColumn(Of String)("TEXTEL03", Nothing)
        TEXTEL04Column = New ModelColumn(Of String)("TEXTEL04", Nothing)
        TEXTEL05Column = New ModelColumn(Of String)("TEXTEL05", Nothing)
        AMTTEXTEL01Column = New ModelColumn(Of String)("AMTTEXTEL01", Nothing)
        AMTTEXTEL02Column = New ModelColumn(Of String)("AMTTEXTEL02", Nothing)
        AMTTEXTEL03Column = New ModelColumn(Of String)("AMTTEXTEL03", Nothing)
        AMTTEXTEL04Column = New ModelColumn(Of String)("AMTTEXTEL04", Nothing)
        AMTTEXTEL05Column = New ModelColumn(Of String)("AMTTEXTEL05", Nothing)
        GÜLINTIDColumn = New ModelColumn(Of String)("GÜLINTID", Nothing)
        GÜLDATUMColumn = New ModelColumn(Of Date)("GÜLDATUM", Nothing)
        GUELVGLOPColumn = New ModelColumn(Of String)("GUELVGLOP", Nothing)
        VGRUFARColumn = New ModelColumn(Of Double)("VGRUFAR", Nothing)
        HGRUFARColumn = New ModelColumn(Of Double)("HGRUFAR", Nothing)
        RT_FIPASPRID1Column = New ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
        RT_FIPASPRBEZEICHNUNG1Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
        RT_FIPASPRID2Column = New ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
        RT_FIPASPRBEZEICHNUNG2Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
        RT_FIPASPRID3Column = New ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
        RT_FIPASPRBEZEICHNUNG3Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
        RT_FIPASPRID4Column = New ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
        RT_FIPASPRBEZEICHNUNG4Column = New ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
        ' Creating the column objects does not register them. AddColumns puts them into Columns,
        ' and the Columns("PKEY") lookups below depend on that.
        AddColumns()

        ' Must run before the CreateRelation calls, because each relation looks up its child table
        ' and that table's REFPKEY column by name through Me(table, column).
        CreateChildTables()

        ' Each relation ties this table's PKEY to the REFPKEY column of one child, one per child
        ' created above. The child name in the lookup is the same string the row properties pass
        ' to GetSafeChildTableProperties.
        CreateRelation("AGEB_ABRCODE", Columns("PKEY"), Me("ABRCODE", "REFPKEY"), True)
        CreateRelation("AGEB_DID", Columns("PKEY"), Me("DID", "REFPKEY"), True)
        CreateRelation("AGEB_GEBOVGART", Columns("PKEY"), Me("GEBOVGART", "REFPKEY"), True)
        CreateRelation("AGEB_GÜLDATID", Columns("PKEY"), Me("GÜLDATID", "REFPKEY"), True)
        CreateRelation("AGEB_KRZLBEHÖRDE", Columns("PKEY"), Me("KRZLBEHÖRDE", "REFPKEY"), True)
        CreateRelation("AGEB_SID", Columns("PKEY"), Me("SID", "REFPKEY"), True)
        CreateRelation("AGEB_USERDATAENIDBER", Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("AGEB_USERDATZUIDBER", Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("AGEB_WÄHSLLAND1", Columns("PKEY"), Me("WÄHSLLAND1", "REFPKEY"), True)
        CreateRelation("AGEB_WÄHSLLAND2", Columns("PKEY"), Me("WÄHSLLAND2", "REFPKEY"), True)
        CreateRelation("AGEB_ZDIFF", Columns("PKEY"), Me("ZDIFF", "REFPKEY"), True)

        ' Runs only after columns, children and relations are in place, so it sees the complete
        ' structure.
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes a fresh AGEBTable to InitClone and returns its result. The result is typed as the
      ''' base ModelTable, so callers must cast back to AGEBTable to reach the typed columns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New AGEBTable)
      End Function

      ''' <summary>
      ''' Registers the 38 columns in the same order they were created in the constructor. A new
      ''' column needs both a creation line there and an Add call here; otherwise it exists as a
      ''' field but is absent from Columns.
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
        Columns.Add(STICHWORTColumn)
        Columns.Add(GEBLAND1AColumn)
        Columns.Add(GEBLAND2AColumn)
        Columns.Add(AMTCODEColumn)
        Columns.Add(CODEABRECHColumn)
        Columns.Add(MWSTColumn)
        Columns.Add(TEXTEL01Column)
        Columns.Add(TEXTEL02Column)
        Columns.Add(TEXTEL03Column)
        Columns.Add(TEXTEL04Column)
        Columns.Add(TEXTEL05Column)
        Columns.Add(AMTTEXTEL01Column)
        Columns.Add(AMTTEXTEL02Column)
        Columns.Add(AMTTEXTEL03Column)
        Columns.Add(AMTTEXTEL04Column)
        Columns.Add(AMTTEXTEL05Column)
        Columns.Add(GÜLINTIDColumn)
        Columns.Add(GÜLDATUMColumn)
        Columns.Add(GUELVGLOPColumn)
        Columns.Add(VGRUFARColumn)
        Columns.Add(HGRUFARColumn)
        Columns.Add(RT_FIPASPRID1Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
        Columns.Add(RT_FIPASPRID2Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
        Columns.Add(RT_FIPASPRID3Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
        Columns.Add(RT_FIPASPRID4Column)
        Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
      End Sub

      ''' <summary>
      ''' Overridable so a derived table can build a different set of children. Each child is
      ''' constructed with this table as its argument, and the locals are never used afterwards, so
      ''' any link between parent and child comes from the child constructors. The names used in
      ''' CreateRelation must match these tables.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim abrcodeChild As New ABRCODETable(Me)
        Dim didChild As New DIDTable(Me)
        Dim gebovgartChild As New GEBOVGARTTable(Me)
        Dim güldatidChild As New GÜLDATIDTable(Me)
        Dim krzlbehördeChild As New KRZLBEHÖRDETable(Me)
        Dim sidChild As New SIDTable(Me)
        Dim userdataenidberChild As New AGEBView.USERDATAENIDBERTable(Me)
        Dim userdatzuidberChild As New AGEBView.USERDATZUIDBERTable(Me)
        Dim wähslland1Child As New WÄHSLLAND1Table(Me)
        Dim wähslland2Child As New WÄHSLLAND2Table(Me)
        Dim zdiffChild As New ZDIFFTable(Me)
      End Sub


      ''' <summary>
      ''' Ignores both parentRelation and parentRow. Every call returns a new AGEBView over this
      ''' table, whatever relation or row asked for it.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New AGEBView(Me)
      End Function


      ''' <summary>
      ''' Gives every row made through NewRow the same starting key, initialPrimaryKeyValue. A
      ''' caller that needs a distinct key must overwrite PKEY afterwards, as the child-row
      ''' accessors do for their own rows with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Always builds an AGEBRow bound to this table, so the DirectCast to AGEBTable inside the
      ''' row's properties succeeds for rows made here.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New AGEBRow(Me))
      End Function

      ''' <summary>
      ''' Must agree with the type NewRow builds, which is AGEBRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(AGEBRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as the plain table kind, ktTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.ktTable
        End Get
      End Property

      Partial Public Class AGEBRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The row keeps the table as its container, and every property below reads its column
        ''' object back from that container.
        ''' </summary>
        Public Sub New(table As AGEBTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Its current value is what the child-row lookups search for in each child's REFPKEY
        ''' index. Changing it means the child rows found before no longer match, and the next
        ''' access creates new ones.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' DirectCast throws InvalidCastException if the container is not an AGEBTable; the
            ' same pattern repeats in every column property below.
            Return [Get](Of String)(DirectCast(_container, AGEBTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Typed as Date to match the Of Date column. The getter passes the stored value through
        ''' [Get](Of Date) without any conversion of its own.
        ''' </summary>
        Public Property DATUMÄN1 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN1Column)
          End Get
          Set(value As Date)
            [Set](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN1Column, value)
          End Set
        End Property

        Public Property USERÄN1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).USERÄN1Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).USERÄN1Column, value)
          End Set
        End Property

        Public Property DATUMÄN2 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN2Column)
          End Get
          Set(value As Date)
            [Set](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN2Column, value)
          End Set
        End Property

        Public Property USERÄN2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).USERÄN2Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).USERÄN2Column, value)
          End Set
        End Property

        Public Property DATUMÄN3 As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN3Column)
          End Get
          Set(value As Date)
            [Set](Of Date)(DirectCast(_container, AGEBTable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).USERÄN3Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).USERÄN3Column, value)
          End Set
        End Property

        Public Property DATUMZU As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, AGEBTable).DATUMZUColumn)
          End Get
          Set(value As Date)
            [Set](Of Date)(DirectCast(_container, AGEBTable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).USERZUColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).USERZUColumn, value)
          End Set
        End Property

        Public Property STICHWORT As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).STICHWORTColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).STICHWORTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Decimal here and in GEBLAND2A must stay in step with the ModelColumn(Of Decimal)
        ''' declarations in the constructor.
        ''' </summary>
        Public Property GEBLAND1A As Decimal
          Get
            Return [Get](Of Decimal)(DirectCast(_container, AGEBTable).GEBLAND1AColumn)
          End Get
          Set(value As Decimal)
            [Set](Of Decimal)(DirectCast(_container, AGEBTable).GEBLAND1AColumn, value)
          End Set
        End Property

        Public Property GEBLAND2A As Decimal
          Get
            Return [Get](Of Decimal)(DirectCast(_container, AGEBTable).GEBLAND2AColumn)
          End Get
          Set(value As Decimal)
            [Set](Of Decimal)(DirectCast(_container, AGEBTable).GEBLAND2AColumn, value)
          End Set
        End Property

        Public Property AMTCODE As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTCODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTCODEColumn, value)
          End Set
        End Property

        Public Property CODEABRECH As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).CODEABRECHColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).CODEABRECHColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer, matching MWSTColumn, which is declared Of Integer.
        ''' </summary>
        Public Property MWST As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, AGEBTable).MWSTColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(DirectCast(_container, AGEBTable).MWSTColumn, value)
          End Set
        End Property

        Public Property TEXTEL01 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).TEXTEL01Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).TEXTEL01Column, value)
          End Set
        End Property

        Public Property TEXTEL02 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).TEXTEL02Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).TEXTEL02Column, value)
          End Set
        End Property

        Public Property TEXTEL03 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).TEXTEL03Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).TEXTEL03Column, value)
          End Set
        End Property

        Public Property TEXTEL04 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).TEXTEL04Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).TEXTEL04Column, value)
          End Set
        End Property

        Public Property TEXTEL05 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).TEXTEL05Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).TEXTEL05Column, value)
          End Set
        End Property

        Public Property AMTTEXTEL01 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL01Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL01Column, value)
          End Set
        End Property

        Public Property AMTTEXTEL02 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL02Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL02Column, value)
          End Set
        End Property

        Public Property AMTTEXTEL03 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL03Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL03Column, value)
          End Set
        End Property

        Public Property AMTTEXTEL04 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL04Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL04Column, value)
          End Set
        End Property

        Public Property AMTTEXTEL05 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL05Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).AMTTEXTEL05Column, value)
          End Set
        End Property

        Public Property GÜLINTID As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).GÜLINTIDColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).GÜLINTIDColumn, value)
          End Set
        End Property

        Public Property GÜLDATUM As Date
          Get
            Return [Get](Of Date)(DirectCast(_container, AGEBTable).GÜLDATUMColumn)
          End Get
          Set(value As Date)
            [Set](Of Date)(DirectCast(_container, AGEBTable).GÜLDATUMColumn, value)
          End Set
        End Property

        Public Property GUELVGLOP As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).GUELVGLOPColumn)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).GUELVGLOPColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VGRUFAR and HGRUFAR are Double, unlike the Decimal GEBLAND amounts, and must stay in
        ''' step with their Of Double columns.
        ''' </summary>
        Public Property VGRUFAR As Double
          Get
            Return [Get](Of Double)(DirectCast(_container, AGEBTable).VGRUFARColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(DirectCast(_container, AGEBTable).VGRUFARColumn, value)
          End Set
        End Property

        Public Property HGRUFAR As Double
          Get
            Return [Get](Of Double)(DirectCast(_container, AGEBTable).HGRUFARColumn)
          End Get
          Set(value As Double)
            [Set](Of Double)(DirectCast(_container, AGEBTable).HGRUFARColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The four RT_FIPASPR slots come in ID and BEZEICHNUNG pairs numbered 1 to 4. Each is a
        ''' separate String column, and nothing here links a pair together.
        ''' </summary>
        Public Property RT_FIPASPRID1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID1Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG1 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG1Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG1Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID2Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG2 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG2Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG2Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID3Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG3 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG3Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG3Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRID4 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID4Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRID4Column, value)
          End Set
        End Property

        Public Property RT_FIPASPRBEZEICHNUNG4 As String
          Get
            Return [Get](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG4Column)
          End Get
          Set(value As String)
            [Set](Of String)(DirectCast(_container, AGEBTable).RT_FIPASPRBEZEICHNUNG4Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Find-or-create accessor for the ABRCODE child row of this row. Reading it has a side
        ''' effect: when no child exists, a new one is added to the child table, so even reading
        ''' ABRCODE or ABRCODE_DESC can change the document.
        ''' </summary>
        Public ReadOnly Property ABRCODE_Row As ABRCODETable.ABRCODERow
          Get
            Const rcn = "ABRCODE"
            ' Looks up the child table by name. The cast fails if the table under that name is not
            ' an ABRCODETable.
            Dim childTable = DirectCast(GetSafeChildTableProperties(rcn), ABRCODETable)
            ' Uses the child table's REFPKEY index to get the rows whose REFPKEY equals this row's
            ' current PKEY.
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' With several matches only the first is used. For example, with PKEY A1 and two child
            ' rows both referring to A1, only the one the index lists first is returned.
            If rows.Count <> 0 Then
              Return CType(rows(0), ABRCODETable.ABRCODERow)
            Else
              ' NewRow runs the child table's own row setup; the key fields are then overwritten
              ' below.
              Dim newRow = CType(childTable.NewRow(), ABRCODETable.ABRCODERow)
              ' Format N gives 32 hexadecimal digits without hyphens, so each created child row
              ' gets its own key instead of the table's initial key value.
              newRow.PKEY = Guid.NewGuid.ToString("N")
              ' Pointing REFPKEY at this row's PKEY is what lets the index lookup above find the
              ' row later. For PKEY A1, the first read creates a child with REFPKEY A1, and the
              ' next read returns it as rows(0).
              newRow.REFPKEY = PKEY
              ' Adds the new row to the child table before returning it. Without this, every
              ' access would build yet another row outside the table.
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' The code value lives in the child row's VALUEDB. Both getter and setter go through
        ''' ABRCODE_Row, so either one creates the child row when it is missing.
        ''' </summary>
        Public Property ABRCODE As String
          Get
            Return ABRCODE_Row.VALUEDB
          End Get
          Set(value As String)
            With ABRCODE_Row
              ' Returns early when Compare.String reports the stored and new values as equal, so
              ' assigning the same code again leaves VALUE and VALUE1 untouched.
              If Compare.String(.VALUEDB, value) Then Return
              .VALUEDB = value
              ' VALUE is set to the raw code, and ABRCODE_DESC reads VALUE. Right after a change
              ' the description therefore equals the code until something rewrites VALUE.
              .VALUE = value
              ' VALUE1 is cleared on every real change, so nothing left from the previous code
              ' stays attached to the new one.
              .VALUE1 = Nothing
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE, not VALUEDB. The two differ only when something other than the ABRCODE
        ''' setter has written VALUE.
        ''' </summary>
        Public ReadOnly Property ABRCODE_DESC As String
          Get
            Return ABRCODE_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create logic as ABRCODE_Row, applied to the DID child table: it searches
        ''' the REFPKEY index for this row's PKEY and adds a GUID-keyed child when none is found.
        ''' </summary>
        Public ReadOnly Property DID_Row As DIDTable.DIDRow
          Get
            Const rcn = "DID"
            Dim childTable = DirectCast(GetSafeChildTableProperties(rcn), DIDTable)
            Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            If rows.Count <> 0 Then
              Return CType(rows(0), DIDTable.DIDRow)
            Else
              Dim newRow = CType(childTable.NewRow(), DIDTable.DIDRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Unlike ABRCODE, this setter writes only VALUEDB and VALUE and clears nothing else.
        ''' </summary>
        Public Property DID As String
          Get
            Return DID_Row.VALUEDB
          End Get
          Set(value As String)
            With DID_Row
              ' Same equality short-circuit: assigning an equal value writes nothing, though
              ' DID_Row has still created the child row if it was missing.
              If Compare.String(.VALUEDB, value) Then Return
              .VALUEDB = value
              .VALUE = value
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the DID child row, which equals DID right after the setter runs.
        ''' </summary>
        Public ReadOnly Property DID_DESC As String
          Get
            Return DID_Row.VALUE
          End Get
        End Property

      End Class

    End Class

  End Class

End Namespace
