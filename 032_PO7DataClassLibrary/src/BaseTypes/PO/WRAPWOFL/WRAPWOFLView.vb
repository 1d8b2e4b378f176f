' Declares the table model behind WRAPWOFLView: a WRAPWOFL main table, three child tables that
' hang off it by REFPKEY, and the row view that the view hands out. A WRAPWOFLTable built for a
' document first creates its child tables, including WRAPWOFLST01 and WRAPWOFLST02 from other
' views. It then creates one relation from its PKEY to each child's REFPKEY. WRAPWOFLRow reaches
' its children through each child table's REFPKEY index and creates missing child rows on demand.
' It maps Author, LastModifiedBy and ACTIVITYQUALIFIEDNAME onto the VALUEDB and VALUE columns of
' the single-row children.
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.PO.WRAPWOFL

  Partial Public Class WRAPWOFLView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The WRAPWOFL main table. Its four columns are public fields, so rows and views can refer to
    ''' them directly instead of by name.
    ''' </summary>
    Public Class WRAPWOFLTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is marked as the primary key. InitRow fills it for each new row, and child rows point
      ''' back at it through their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New Generic.ModelColumn(Of String)("BEZEICHNUNG")
      ''' <summary>
      ''' Both integer columns default to 0.
      ''' </summary>
      Public ReadOnly COPYMODEColumn As New Generic.ModelColumn(Of Integer)("COPYMODE", 0)
      Public ReadOnly DOMAINRESTRICTIONColumn As New Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)

      ''' <summary>
      ''' Clone uses this constructor. It adds the columns but builds no child tables and no
      ''' relations, unlike the document constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("WRAPWOFL")
        AddColumns()
        InitClass()
      End Sub

      '''<summary>
      '''Initializes a new WRAPWOFLTable
      '''</summary>
      Sub New(ByVal document As WRAPWOFLDocument)
        ' The order matters. Columns come first, then the child tables, then the relations,
        ' because each CreateRelation call looks up a child table's REFPKEY column by name through
        ' Me.Column; InitClass runs last.
        MyBase.New("WRAPWOFL", document)
        AddColumns()
        CreateChildTables()
        ' Each relation ties PKEY here to REFPKEY of one child table. The row properties below
        ' query the same REFPKEY columns through the index container.
        CreateRelation("WRAPWOFL_WRAPWOFLST01", Columns.Column("PKEY"), Me.Column("WRAPWOFLST01", "REFPKEY"), True)
        CreateRelation("WRAPWOFL_WRAPWOFLST02", Columns.Column("PKEY"), Me.Column("WRAPWOFLST02", "REFPKEY"), True)
        CreateRelation("WRAPWOFL_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("WRAPWOFL_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("WRAPWOFL_ACTIVITYQUALIFIEDNAME", Columns.Column("PKEY"), Me.Column("ACTIVITYQUALIFIEDNAME", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' InitClone receives a table from the parameterless constructor, so the clone starts without
      ''' the child tables and relations that the document constructor creates.
      ''' </summary>
      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New WRAPWOFLTable())
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(COPYMODEColumn)
        Columns.Add(DOMAINRESTRICTIONColumn)

      End Sub

      ''' <summary>
      ''' Each child table gets this table as its parent. The objects are not kept here; they are
      ''' reached later by name, through Me.Column in the constructor and
      ''' GetSafeChildTableProperties in WRAPWOFLRow. An override must therefore still create tables
      ''' under these five names, or the relations cannot be built.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim lcltobjWRAPWOFLST01 As New WRAPWOFLST01View.WRAPWOFLST01Table(Me)
        Dim lcltobjWRAPWOFLST02 As New WRAPWOFLST02View.WRAPWOFLST02Table(Me)
        Dim lcltobjUSERDATZUIDBER As New WRAPWOFLView.USERDATZUIDBERTable(Me)
        Dim lcltobjUSERDATAENIDBER As New WRAPWOFLView.USERDATAENIDBERTable(Me)
        Dim lcltobjACTIVITYQUALIFIEDNAME As New WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable(Me)
      End Sub

      ''' <summary>
      ''' Builds the view through the WRAPWOFLView constructor that takes a table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
        Return New WRAPWOFLView(Me)
      End Function

      ''' <summary>
      ''' New main rows take initialPrimaryKeyValue from the base ModelTable as their key. The child
      ''' tables below use the row's RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Only creates and initialises the row. Adding it to the table is a separate AddRow step, as
      ''' the child-row code below shows.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New WRAPWOFLRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(WRAPWOFLRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports kind 0, while the three child tables in this file report 2.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return CType(0, PatConstants.enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' A row of the main table. The typed properties cast the container to WRAPWOFLTable and use
      ''' its columns. The remaining properties navigate to child rows whose REFPKEY equals this
      ''' row's PKEY.
      ''' </summary>
      Public Class WRAPWOFLRow
        Inherits ModelRow

        Sub New(ByVal table As WRAPWOFLTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, WRAPWOFLTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, WRAPWOFLTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(CType(_container, WRAPWOFLTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, WRAPWOFLTable).BEZEICHNUNGColumn, value)
          End Set
        End Property
        Public Property COPYMODE As Integer
          Get
            Return Me.Get(CType(_container, WRAPWOFLTable).COPYMODEColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, WRAPWOFLTable).COPYMODEColumn, value)
          End Set
        End Property
        Public Property DOMAINRESTRICTION As Integer
          Get
            Return Me.Get(CType(_container, WRAPWOFLTable).DOMAINRESTRICTIONColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, WRAPWOFLTable).DOMAINRESTRICTIONColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default indexed property for WRAPWOFLST01 children. It returns the matching child at
        ''' rowIndex, or Nothing if there are too few and ensureRow is False. With ensureRow True it
        ''' appends rows until that index exists: with one existing child and rowIndex 2, it adds
        ''' rows with IDX 1 and 2 and returns the second.
        ''' </summary>
        Default Public ReadOnly Property WRAPWOFLST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row
          Get

            Dim lcltintCitTable As WRAPWOFLST01View.WRAPWOFLST01Table = Me.GetSafeChildTableProperties("WRAPWOFLST01")
            ' The query goes through the index on the child's REFPKEY column with this row's PKEY,
            ' so only this row's children are returned.
            Dim lcltintQueryResult As ModelRowCollection = lcltintCitTable.IndexContainer.GetIndex(lcltintCitTable.REFPKEYColumn).Rows(PKEY)

            If lcltintQueryResult.Count > rowIndex Then
              ' rowIndex is a position in the query result counted from 0, not a value of the IDX
              ' column.
              Return lcltintQueryResult(rowIndex)
            Else
              If ensureRow = True Then
                Dim lcltobjIMPORTTASKOBJECT As WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row
                ' Each new child gets a fresh 32-digit hex Guid as PKEY, this row's PKEY as
                ' REFPKEY and the current child count as IDX. The loop ends only if the collection
                ' returned by the index grows with each AddRow.
                Do
                  lcltobjIMPORTTASKOBJECT = lcltintCitTable.NewRow()
                  lcltobjIMPORTTASKOBJECT.PKEY = Guid.NewGuid.ToString("N")
                  lcltobjIMPORTTASKOBJECT.REFPKEY = PKEY
                  lcltobjIMPORTTASKOBJECT.IDX = lcltintQueryResult.Count
                  lcltintCitTable.AddRow(lcltobjIMPORTTASKOBJECT)
                Loop Until lcltintQueryResult.Count > rowIndex
                ' Returns the last row added, which sits at rowIndex. Any rows filled in before it
                ' carry only their keys and IDX.
                Return lcltobjIMPORTTASKOBJECT
              Else
                Return Nothing
              End If
            End If

          End Get

        End Property

        ''' <summary>
        ''' Enumerates the same REFPKEY query as WRAPWOFLST01_Row but never creates rows.
        ''' </summary>
        Public ReadOnly Property WRAPWOFLST01_Rows As IEnumerable(Of WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row)
          Get

            Dim lcltintCitTable As WRAPWOFLST01View.WRAPWOFLST01Table = Me.GetSafeChildTableProperties("WRAPWOFLST01")
            Return lcltintCitTable.IndexContainer.GetIndex(lcltintCitTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row)

          End Get
        End Property

        ''' <summary>
        ''' Same lookup-and-fill logic as WRAPWOFLST01_Row, applied to the WRAPWOFLST02 child table.
        ''' Unlike that one, this is not the default property.
        ''' </summary>
        Public ReadOnly Property WRAPWOFLST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As WRAPWOFLST02View.WRAPWOFLST02Table.WRAPWOFLST02Row
          Get

            Dim lcltintTaskObject As WRAPWOFLST02View.WRAPWOFLST02Table = Me.GetSafeChildTableProperties("WRAPWOFLST02")
            Dim lcltintQueryResult As ModelRowCollection = lcltintTaskObject.IndexContainer.GetIndex(lcltintTaskObject.REFPKEYColumn).Rows(PKEY)

            If lcltintQueryResult.Count > rowIndex Then
              Return lcltintQueryResult(rowIndex)
            Else
              If ensureRow = True Then
                Dim lcltobjIMPORTTASKOBJECT As WRAPWOFLST02View.WRAPWOFLST02Table.WRAPWOFLST02Row
                Do
                  lcltobjIMPORTTASKOBJECT = lcltintTaskObject.NewRow()
                  lcltobjIMPORTTASKOBJECT.PKEY = Guid.NewGuid.ToString("N")
                  lcltobjIMPORTTASKOBJECT.REFPKEY = PKEY
                  lcltobjIMPORTTASKOBJECT.IDX = lcltintQueryResult.Count
                  lcltintTaskObject.AddRow(lcltobjIMPORTTASKOBJECT)
                Loop Until lcltintQueryResult.Count > rowIndex
                Return lcltobjIMPORTTASKOBJECT
              Else
                Return Nothing
              End If
            End If

          End Get

        End Property

        ''' <summary>
        ''' Read-only enumeration of this row's WRAPWOFLST02 children; no rows are created.
        ''' </summary>
        Public ReadOnly Property WRAPWOFLST02_Rows As IEnumerable(Of WRAPWOFLST02View.WRAPWOFLST02Table.WRAPWOFLST02Row)
          Get

            Dim lcltintTaskObject As WRAPWOFLST02View.WRAPWOFLST02Table = Me.GetSafeChildTableProperties("WRAPWOFLST02")
            Return lcltintTaskObject.IndexContainer.GetIndex(lcltintTaskObject.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of WRAPWOFLST02View.WRAPWOFLST02Table.WRAPWOFLST02Row)

          End Get
        End Property

        ''' <summary>
        ''' Returns the first USERDATZUIDBER child of this row. If none exists, even a plain read
        ''' creates one and adds it, with a new Guid key and this row's PKEY as REFPKEY, so every
        ''' later call finds that row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As WRAPWOFLView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim lcltintTaskObject As WRAPWOFLView.USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")
            Dim lcltintQueryResult As ModelRowCollection = lcltintTaskObject.IndexContainer.GetIndex(lcltintTaskObject.REFPKEYColumn).Rows(PKEY)
            ' Only the first match is used; any further children with the same REFPKEY are ignored
            ' here. IDX is not set when a row is created below.
            If lcltintQueryResult.Count <> 0 Then
              Return lcltintQueryResult(0)
            Else
              Dim lcltobjTaskParameter As WRAPWOFLView.USERDATZUIDBERTable.USERDATZUIDBERRow = lcltintTaskObject.NewRow()
              lcltobjTaskParameter.PKEY = Guid.NewGuid.ToString("N")
              lcltobjTaskParameter.REFPKEY = PKEY
              lcltintTaskObject.AddRow(lcltobjTaskParameter)
              Return lcltobjTaskParameter
            End If
          End Get
        End Property

        ''' <summary>
        ''' Author is stored in the USERDATZUIDBER child. The getter returns VALUEDB and, through
        ''' USERDATZUIDBER_Row, creates that child if it is missing.
        ''' </summary>
        Public Property Author As String
          Get
            Dim lcltobjUserDatZuidBer As WRAPWOFLView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
            Return lcltobjUserDatZuidBer.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim lcltobjUserDatZuidBer As WRAPWOFLView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
            ' Writes only when the compare reports a difference, and then sets VALUEDB and VALUE
            ' to the same text. An equal value leaves both columns untouched, even if VALUE was
            ' changed some other way.
            If Not CommonFunctions.Compare.[String].Invoke(lcltobjUserDatZuidBer.VALUEDB, value) Then
              lcltobjUserDatZuidBer.VALUEDB = value
              lcltobjUserDatZuidBer.VALUE = value
            End If
            lcltobjUserDatZuidBer = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, the second copy that the Author setter writes. It can differ from Author
        ''' only if VALUE was set elsewhere.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Dim lcltobjUserDatZuidBer As WRAPWOFLView.USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
            Return lcltobjUserDatZuidBer.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same first-or-create lookup as USERDATZUIDBER_Row, for the USERDATAENIDBER child that
        ''' backs LastModifiedBy.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As WRAPWOFLView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get

            Dim lcltintTaskObject As WRAPWOFLView.USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")
            Dim lcltintQueryResult As ModelRowCollection = lcltintTaskObject.IndexContainer.GetIndex(lcltintTaskObject.REFPKEYColumn).Rows(PKEY)
            If lcltintQueryResult.Count <> 0 Then
              Return lcltintQueryResult(0)
            Else
              Dim lcltobjTaskParameter As WRAPWOFLView.USERDATAENIDBERTable.USERDATAENIDBERRow = lcltintTaskObject.NewRow()
              lcltobjTaskParameter.PKEY = Guid.NewGuid.ToString("N")
              lcltobjTaskParameter.REFPKEY = PKEY
              lcltintTaskObject.AddRow(lcltobjTaskParameter)
              Return lcltobjTaskParameter
            End If

          End Get
        End Property

        ''' <summary>
        ''' LastModifiedBy works like Author but on the USERDATAENIDBER child; reading it also
        ''' creates that child if it is missing.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Dim lcltobjUserDatEniDBer As WRAPWOFLView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
            Return lcltobjUserDatEniDBer.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim lcltobjUserDatEniDBer As WRAPWOFLView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
            ' Same rule as Author: VALUEDB and VALUE change together, and only when the compare
            ' reports the new value as different.
            If Not CommonFunctions.Compare.[String].Invoke(lcltobjUserDatEniDBer.VALUEDB, value) Then
              lcltobjUserDatEniDBer.VALUEDB = value
              lcltobjUserDatEniDBer.VALUE = value
            End If
            lcltobjUserDatEniDBer = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER child, the copy that LastModifiedBy writes next to
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Dim lcltobjUserDatEniDBer As WRAPWOFLView.USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
            Return lcltobjUserDatEniDBer.VALUE
          End Get
        End Property

        ''' <summary>
        ''' First-or-create lookup for the ACTIVITYQUALIFIEDNAME child, keyed by this row's PKEY
        ''' like the other single-row children.
        ''' </summary>
        Public ReadOnly Property ACTIVITYQUALIFIEDNAME_Row As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable.ACTIVITYQUALIFIEDNAMERow
          Get

            Dim lcltintTaskObject As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable = Me.GetSafeChildTableProperties("ACTIVITYQUALIFIEDNAME")
            Dim lcltintQueryResult As ModelRowCollection = lcltintTaskObject.IndexContainer.GetIndex(lcltintTaskObject.REFPKEYColumn).Rows(PKEY)
            If lcltintQueryResult.Count <> 0 Then
              Return lcltintQueryResult(0)
            Else
              Dim lcltobjTaskParameter As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable.ACTIVITYQUALIFIEDNAMERow = lcltintTaskObject.NewRow()
              lcltobjTaskParameter.PKEY = Guid.NewGuid.ToString("N")
              lcltobjTaskParameter.REFPKEY = PKEY
              lcltintTaskObject.AddRow(lcltobjTaskParameter)
              Return lcltobjTaskParameter
            End If

          End Get
        End Property

        ''' <summary>
        ''' The getter returns VALUEDB of the ACTIVITYQUALIFIEDNAME child and creates that child on
        ''' first access.
        ''' </summary>
        Public Property ACTIVITYQUALIFIEDNAME As String
          Get
            Dim lcltobjACTIVITYQUALIFIEDNAME As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable.ACTIVITYQUALIFIEDNAMERow = Me.ACTIVITYQUALIFIEDNAME_Row
            Return lcltobjACTIVITYQUALIFIEDNAME.VALUEDB
          End Get
          Set(ByVal value As String)
            Dim lcltobjACTIVITYQUALIFIEDNAME As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable.ACTIVITYQUALIFIEDNAMERow = Me.ACTIVITYQUALIFIEDNAME_Row
            ' On a changed value, VALUEDB and VALUE take the new text and VALUE1 and VALUE2 are
            ' set to Nothing, so after a change they hold nothing from the previous name. Writing
            ' the same value again keeps all four columns as they are.
            If Not CommonFunctions.Compare.[String].Invoke(lcltobjACTIVITYQUALIFIEDNAME.VALUEDB, value) Then
              lcltobjACTIVITYQUALIFIEDNAME.VALUEDB = value
              lcltobjACTIVITYQUALIFIEDNAME.VALUE = value
              lcltobjACTIVITYQUALIFIEDNAME.VALUE1 = Nothing
              lcltobjACTIVITYQUALIFIEDNAME.VALUE2 = Nothing
            End If
            lcltobjACTIVITYQUALIFIEDNAME = Nothing
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE. WRAPWOFLRowView shows the same column under the display name
        ''' ACTIVITYQUALIFIEDNAME_DESC.
        ''' </summary>
        Public ReadOnly Property ACTIVITYQUALIFIEDNAME_DESC As String
          Get
            Dim lcltobjACTIVITYQUALIFIEDNAME As WRAPWOFLView.ACTIVITYQUALIFIEDNAMETable.ACTIVITYQUALIFIEDNAMERow = Me.ACTIVITYQUALIFIEDNAME_Row
            Return lcltobjACTIVITYQUALIFIEDNAME.VALUE
          End Get
        End Property

      End Class

    End Class

    ''' <summary>
    ''' Child table backing the Author property. REFPKEY holds the parent's PKEY, and WRAPWOFLRow
    ''' only ever uses the first matching row.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Clone uses this constructor; it adds the columns but passes no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub
      '''<summary>
      '''Initializes a new USERDATZUIDBERTable
      '''</summary>
      Sub New(ByVal parentTable As WRAPWOFLTable)
        ' Called from WRAPWOFLTable.CreateChildTables with the main table as parent.
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New USERDATZUIDBERTable())
      End Function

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
      ''' Child rows start with their RowIdentifier as primary key. WRAPWOFLRow then overwrites PKEY
      ''' with a new Guid string before adding the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Kind 2, the same value the other child tables in this file return.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the thirteen columns. Author and Author_DESC use only VALUEDB and
      ''' VALUE.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ModelRow

        Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the PKEY of the parent WRAPWOFL row and is the column the parent's lookup
        ''' index is built on.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class
    ''' <summary>
    ''' Same layout as USERDATZUIDBERTable, backing LastModifiedBy instead of Author.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      '''<summary>
      '''Initializes a new USERDATAENIDBERTable
      '''</summary>
      Sub New(ByVal parentTable As WRAPWOFLTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New USERDATAENIDBERTable())
      End Function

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
      ''' As in the other child tables, RowIdentifier is only a first key; WRAPWOFLRow replaces it
      ''' with a Guid string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the same thirteen columns as USERDATZUIDBERRow. LastModifiedBy uses
      ''' VALUEDB and VALUE.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ModelRow

        Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class
    ''' <summary>
    ''' Child table holding the ACTIVITYQUALIFIEDNAME value of a WRAPWOFL row. Unlike the two user
    ''' tables it has no ID columns, but it adds VALUE1 and VALUE2, which the ACTIVITYQUALIFIEDNAME
    ''' setter clears.
    ''' </summary>
    Public Class ACTIVITYQUALIFIEDNAMETable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")
      Public ReadOnly VALUE1Column As New Generic.ModelColumn(Of String)("VALUE1")
      Public ReadOnly VALUE2Column As New Generic.ModelColumn(Of String)("VALUE2")

      Protected Sub New()
        MyBase.New("ACTIVITYQUALIFIEDNAME")
        AddColumns()
        InitClass()
      End Sub
      '''<summary>
      '''Initializes a new ACTIVITYQUALIFIEDNAMETable
      '''</summary>
      Sub New(ByVal parentTable As WRAPWOFLTable)
        MyBase.New("ACTIVITYQUALIFIEDNAME", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ModelTable
        Return Me.InitClone(New ACTIVITYQUALIFIEDNAMETable())
      End Function

      Protected Sub AddColumns()

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        Columns.Add(VALUE1Column)
        Columns.Add(VALUE2Column)

      End Sub

      ''' <summary>
      ''' Same key rule as the other child tables: RowIdentifier comes first and is replaced by a
      ''' Guid string in WRAPWOFLRow.ACTIVITYQUALIFIEDNAME_Row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New ACTIVITYQUALIFIEDNAMERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(ACTIVITYQUALIFIEDNAMERow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return CType(2, PatConstants.enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the ten columns. WRAPWOFLView exposes seven of them, all except PKEY,
      ''' REFPKEY and IDX.
      ''' </summary>
      Public Class ACTIVITYQUALIFIEDNAMERow
        Inherits ModelRow

        Sub New(ByVal table As ACTIVITYQUALIFIEDNAMETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' WRAPWOFLRow.ACTIVITYQUALIFIEDNAME sets VALUE1 and VALUE2 to Nothing whenever the name
        ''' changes.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ACTIVITYQUALIFIEDNAMETable).VALUE2Column, value)
          End Set
        End Property

      End Class
    End Class

    ''' <summary>
    ''' The row type that WRAPWOFLView creates. Each property casts the container to WRAPWOFLView
    ''' and reads and writes through the column fields the view sets in CreateColumns.
    ''' </summary>
    Public Class WRAPWOFLRowView
      Inherits ModelRowView

      ''' <summary>
      ''' DisplayName carries the bare table column name, while the property name keeps the
      ''' WRAPWOFL_ prefix of the view column.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property WRAPWOFL_BEZEICHNUNG As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).WRAPWOFL_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).WRAPWOFL_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Integer view columns whose table columns default to 0.
      ''' </summary>
      <DisplayName("COPYMODE")>
      Public Property WRAPWOFL_COPYMODE As Integer
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).WRAPWOFL_COPYMODEColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](CType(_container, WRAPWOFLView).WRAPWOFL_COPYMODEColumn, value)
        End Set
      End Property

      <DisplayName("DOMAINRESTRICTION")>
      Public Property WRAPWOFL_DOMAINRESTRICTION As Integer
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).WRAPWOFL_DOMAINRESTRICTIONColumn)
        End Get
        Set(ByVal value As Integer)
          [Set](CType(_container, WRAPWOFLView).WRAPWOFL_DOMAINRESTRICTIONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' PKEY here is the value that the child rows store in their REFPKEY.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property WRAPWOFL_PKEY As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).WRAPWOFL_PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).WRAPWOFL_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name ACTIVITYQUALIFIEDNAME_DESC matches the WRAPWOFLRow property of that name,
      ''' which also returns VALUE.
      ''' </summary>
      <DisplayName("ACTIVITYQUALIFIEDNAME_DESC")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUE As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEColumn)
        End Get
        Set(ByVal value As String)
          ' This setter writes the column directly, so VALUEDB, VALUE1 and VALUE2 keep their
          ' contents, unlike a write through WRAPWOFLRow.ACTIVITYQUALIFIEDNAME.
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("ACTIVITYQUALIFIEDNAME_VALUE1")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUE1 As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUE1Column, value)
        End Set
      End Property

      <DisplayName("ACTIVITYQUALIFIEDNAME_VALUE2")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUE2 As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUE2Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as ACTIVITYQUALIFIEDNAME, the column that WRAPWOFLRow's ACTIVITYQUALIFIEDNAME
      ''' property reads and writes. A write here does not clear VALUE1 and VALUE2.
      ''' </summary>
      <DisplayName("ACTIVITYQUALIFIEDNAME")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUEDB As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are only passed through; no logic in this file
      ''' reads or writes them other than their plain accessors.
      ''' </summary>
      <DisplayName("ACTIVITYQUALIFIEDNAME_VALUEFIC")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUEFIC As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAM")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("ACTIVITYQUALIFIEDNAME_VALUEQMODE")>
      Public Property ACTIVITYQUALIFIEDNAME_VALUEQMODE As String
        Get
          Return Me.Get(CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, WRAPWOFLView).ACTIVITYQUALIFIEDNAME_VALUEQMODEColumn, value)
        End Set
      End Property
    End Class

  End Class
End Namespace
