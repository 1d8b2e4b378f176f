' Exposes one BUBE record as a typed row and links it to its child tables. BUBETable adds the
' columns, builds the child tables and makes new rows through NewRow, which passes each fresh
' BUBERow through InitRow. BUBERow reads and writes its own fields through the column objects of
' its container table. It reaches child rows by looking up the child table's REFPKEY index with
' its own PKEY. The indexed accessors for BV_KTOBER, BV_PAKSTBER and FEGRU return Nothing for a
' missing position unless asked to create rows, while the ADRSNR accessor always creates its
' single child row when none exists.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions.Compare

Imports ObroFen.Common.CommonFunctions.Format

Namespace BaseTypes.P6.BUBE

    Partial Public Class BUBEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BUBETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers the 28 column objects of this table in Columns, in the order listed. Each
            ''' typed property of BUBERow below reads and writes exactly one of these columns, so a
            ''' new column needs both a line here and a matching property.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY goes in first; InitRow stamps the primary key column and the child lookups
                ' in BUBERow key on this value.
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BUPERColumn)
                Columns.Add(BLGDATUMColumn)
                Columns.Add(BLGNRColumn)
                Columns.Add(VERBUCHTColumn)
                Columns.Add(JOURNALSEITEColumn)
                Columns.Add(STORNIERTColumn)
                Columns.Add(STORNOColumn)
                Columns.Add(BEZPKEYColumn)
                Columns.Add(WÄHRSLColumn)
                Columns.Add(GESBUBRUTTOColumn)
                Columns.Add(BRUTTOAUFTColumn)
                Columns.Add(MERKSUMMEColumn)
                Columns.Add(OPBUKYColumn)
                Columns.Add(OPDIFKYColumn)
                Columns.Add(BUNRColumn)
                Columns.Add(STANDORTColumn)
                Columns.Add(DATEVUEBERGABEFLGColumn)
                Columns.Add(DATEVUEBERGABEDATUMColumn)
                Columns.Add(DATEVUEBERGABEUIDColumn)
            End Sub

            ''' <summary>
            ''' Builds one instance of each of the eleven child table types, passing this table to
            ''' each constructor. The locals are not read again here, so whatever link a child table
            ''' keeps to this table is made inside its own constructor.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Passing Me ties each child table to this table; the BUBERow child accessors
                ' later find these tables by name through GetSafeChildTableProperties.
                Dim bvKtoberTable As New BV_KTOBERView.BV_KTOBERTable(Me)
                Dim bvPakstberTable As New BV_PAKSTBERView.BV_PAKSTBERTable(Me)
                Dim fegruTable As New FEGRUView.FEGRUTable(Me)
                Dim adrsnrChildTable As New ADRSNRTable(Me)
                Dim bezdatsegChildTable As New BEZDATSEGTable(Me)
                Dim butextChildTable As New BUTEXTTable(Me)
                Dim butypChildTable As New BUTYPTable(Me)
                Dim fordverbktoChildTable As New FORDVERBKTOTable(Me)
                Dim userdataenidberTable As New BUBEView.USERDATAENIDBERTable(Me)
                Dim userdatzuidberTable As New BUBEView.USERDATZUIDBERTable(Me)
                Dim uzChildTable As New UZTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored; every call returns a new BUBEView built over this same
            ''' table, whatever relation or parent row it is given.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New BUBEView(Me)
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow, so it starts with the initial primary
            ''' key value rather than an empty key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New BUBERow(Me))
            End Function

            ''' <summary>
            ''' Sets only the primary key column and leaves all other columns untouched. The row
            ''' passed in is returned, so NewRow can wrap construction and initialisation in a
            ''' single expression.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets the same initialPrimaryKeyValue. Callers that need distinct
                ' keys must overwrite PKEY, as the child accessors in BUBERow do with a fresh GUID
                ' for the rows they create.
                result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' This matches the type that NewRow builds, so code that checks RowType sees the same
            ''' class that NewRow returns.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BUBERow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as enumTableKind.Normal. The value is fixed and does not depend on the
            ''' table's contents.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Normal
                End Get
            End Property

            Partial Public Class BUBERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes the container that every typed property casts back
                ''' to BUBETable.
                ''' </summary>
                Public Sub New(ByVal table As BUBETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the key that the BV_KTOBER, BV_PAKSTBER, FEGRU and ADRSNR accessors
                ''' match against each child row's REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' DirectCast throws InvalidCastException if _container is not a BUBETable;
                        ' every property in this class depends on the same cast.
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The child rows made by the accessors below copy PKEY into REFPKEY at
                        ' creation time. If PKEY is changed afterwards, lookups by the new key
                        ' will no longer find those existing children.
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date columns are read and written with Get(Of Date) and Set(Of Date). The value
                ''' is typed as a Date structure, not a nullable one.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' String columns such as this one pass values straight through Get(Of String) and
                ''' Set(Of String), with no trimming or formatting here.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same Date accessor pattern as DATUMÄN1, bound to DATUMZUColumn.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' BUPER is stored as String, not as a number or a date, so any ordering or parsing
                ''' is left to the caller.
                ''' </summary>
                Public Property BUPER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).BUPERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).BUPERColumn, value)
                    End Set
                End Property

                Public Property BLGDATUM As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).BLGDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).BLGDATUMColumn, value)
                    End Set
                End Property

                Public Property BLGNR As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).BLGNRColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).BLGNRColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VERBUCHT is an Integer column. STORNIERT, STORNO, BRUTTOAUFT and
                ''' DATEVUEBERGABEFLG below are Integer columns in the same way.
                ''' </summary>
                Public Property VERBUCHT As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, BUBETable).VERBUCHTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BUBETable).VERBUCHTColumn, value)
                    End Set
                End Property

                Public Property JOURNALSEITE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).JOURNALSEITEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).JOURNALSEITEColumn, value)
                    End Set
                End Property

                Public Property STORNIERT As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, BUBETable).STORNIERTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BUBETable).STORNIERTColumn, value)
                    End Set
                End Property

                Public Property STORNO As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, BUBETable).STORNOColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BUBETable).STORNOColumn, value)
                    End Set
                End Property

                Public Property BEZPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).BEZPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).BEZPKEYColumn, value)
                    End Set
                End Property

                Public Property WÄHRSL As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).WÄHRSLColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).WÄHRSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' GESBUBRUTTO and MERKSUMME are Decimal columns, unlike the per-child-row amounts
                ''' exposed further down, which are typed as String.
                ''' </summary>
                Public Property GESBUBRUTTO As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, BUBETable).GESBUBRUTTOColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, BUBETable).GESBUBRUTTOColumn, value)
                    End Set
                End Property

                Public Property BRUTTOAUFT As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, BUBETable).BRUTTOAUFTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BUBETable).BRUTTOAUFTColumn, value)
                    End Set
                End Property

                Public Property MERKSUMME As Decimal
                    Get
                        Return Me.[Get](Of Decimal)(DirectCast(_container, BUBETable).MERKSUMMEColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        Me.[Set](Of Decimal)(DirectCast(_container, BUBETable).MERKSUMMEColumn, value)
                    End Set
                End Property

                Public Property OPBUKY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).OPBUKYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).OPBUKYColumn, value)
                    End Set
                End Property

                Public Property OPDIFKY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).OPDIFKYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).OPDIFKYColumn, value)
                    End Set
                End Property

                Public Property BUNR As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).BUNRColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).BUNRColumn, value)
                    End Set
                End Property

                Public Property STANDORT As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).STANDORTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).STANDORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column; the setter writes whatever value it is given, with no range
                ''' check.
                ''' </summary>
                Public Property DATEVUEBERGABEFLG As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, BUBETable).DATEVUEBERGABEFLGColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, BUBETable).DATEVUEBERGABEFLGColumn, value)
                    End Set
                End Property

                Public Property DATEVUEBERGABEDATUM As Date
                    Get
                        Return Me.[Get](Of Date)(DirectCast(_container, BUBETable).DATEVUEBERGABEDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.[Set](Of Date)(DirectCast(_container, BUBETable).DATEVUEBERGABEDATUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last of the 28 plain column properties; each one corresponds to one entry in
                ''' AddColumns.
                ''' </summary>
                Public Property DATEVUEBERGABEUID As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, BUBETable).DATEVUEBERGABEUIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.[Set](Of String)(DirectCast(_container, BUBETable).DATEVUEBERGABEUIDColumn, value)
                    End Set
                End Property

                'children
                Default Public ReadOnly Property BV_KTOBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow
                    Get
                        ' Fetches the BV_KTOBER child table by name and casts it. A table
                        ' registered under that name with a different type would raise
                        ' InvalidCastException here.
                        Dim table As BV_KTOBERView.BV_KTOBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_KTOBER"), BV_KTOBERView.BV_KTOBERTable)
                        ' Children are found through the index on the child's REFPKEY column, not
                        ' by scanning the table.
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        ' Gets all BV_KTOBER rows whose REFPKEY equals this row's PKEY. Positions
                        ' in this collection are what rowIndex selects.
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        ' The row already exists when its position is below the count. For
                        ' example, with 3 children, rowIndex 0 to 2 return directly.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow)
                        Else
                            ' Only the setters of the El properties pass True. Reads pass False,
                            ' so reading never adds rows.
                            If ensureRow Then
                                ' Fills every missing position up to and including rowIndex. With
                                ' 1 existing child and rowIndex 3, three rows are added with IDX
                                ' 1, 2 and 3. The loop ends only when rows.Count grows, so it
                                ' relies on AddRow making each new row visible in this same
                                ' collection.
                                Do While rows.Count <= rowIndex
                                    Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = DirectCast(table.NewRow(), BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow)
                                    ' Replaces the initial key that NewRow set with a fresh GUID
                                    ' in "N" format (32 hex digits, no hyphens), so each created
                                    ' child has its own key.
                                    r.PKEY = System.Guid.NewGuid.ToString("N")
                                    ' Links the new row to this parent; without this line the
                                    ' REFPKEY index would not return it and the loop would not
                                    ' advance.
                                    r.REFPKEY = Me.PKEY
                                    ' IDX is the number of children present before this row is
                                    ' added, giving consecutive values 0, 1, 2 and so on when the
                                    ' parent started with none.
                                    r.IDX = rows.Count
                                    ' Adding the row to the table is what puts it into the REFPKEY
                                    ' index read above.
                                    table.AddRow(r)
                                Loop
                                ' Looks the position up again without creating anything, so the
                                ' row returned is the one the index now holds at rowIndex.
                                Return BV_KTOBER_Row(rowIndex, False)
                            Else
                                ' A missing position on a read gives Nothing rather than an
                                ' exception; the El getters turn this into a Nothing value.
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns every BV_KTOBER child of this row as typed rows, using the same REFPKEY
                ''' lookup as BV_KTOBER_Row. An empty result means no children, and nothing is
                ''' created.
                ''' </summary>
                Public ReadOnly Property BV_KTOBER_Rows As IEnumerable(Of BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow)
                    Get
                        Dim table As BV_KTOBERView.BV_KTOBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_KTOBER"), BV_KTOBERView.BV_KTOBERTable)
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        ' AsEnumerable(Of T) presents the index result as typed BV_KTOBERRow
                        ' items.
                        Return rows.AsEnumerable(Of BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Each El property maps one field of the BV_KTOBER child at the given position
                ''' onto this row. The getter yields Nothing when that child is absent, and the
                ''' setter creates the missing children up to that position first.
                ''' </summary>
                Public Property KTOSOLLEl(ByVal index As Integer) As String
                    Get
                        ' ensureRow False keeps reads side-effect free.
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.KTOSOLL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' ensureRow True means the row is never Nothing here. Setting index 4 on a
                        ' row with no children creates five children, four of them with only PKEY,
                        ' REFPKEY and IDX filled in.
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.KTOSOLL = value
                    End Set
                End Property

                ''' <summary>
                ''' Same read/create behaviour as KTOSOLLEl, applied to the KTOHABEN field.
                ''' </summary>
                Public Property KTOHABENEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.KTOHABEN
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.KTOHABEN = value
                    End Set
                End Property

                ''' <summary>
                ''' The amount is passed through as String in both directions; no number conversion
                ''' happens here.
                ''' </summary>
                Public Property BUBRUTTOEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.BUBRUTTO
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.BUBRUTTO = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern, for USTSL of the child at the given index.
                ''' </summary>
                Public Property USTSLEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.USTSL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.USTSL = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern; the USTBETRAG text is copied unchanged.
                ''' </summary>
                Public Property USTBETRAGEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.USTBETRAG
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.USTBETRAG = value
                    End Set
                End Property

                Public Property USTKENSHEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.USTKENSH
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.USTKENSH = value
                    End Set
                End Property

                Public Property USTKTONREl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.USTKTONR
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.USTKTONR = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern, for KSTSOLL.
                ''' </summary>
                Public Property KSTSOLLEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.KSTSOLL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.KSTSOLL = value
                    End Set
                End Property

                Public Property KSTHABENEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.KSTHABEN
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.KSTHABEN = value
                    End Set
                End Property

                ''' <summary>
                ''' Last of the BV_KTOBER El properties. Like the others, its setter can add rows to
                ''' the BV_KTOBER table.
                ''' </summary>
                Public Property BUNETTOEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, False)
                        If r IsNot Nothing Then Return r.BUNETTO
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow = Me.BV_KTOBER_Row(index, True)
                        r.BUNETTO = value
                    End Set
                End Property

                'children
                Public ReadOnly Property BV_PAKSTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow
                    Get
                        ' Works like BV_KTOBER_Row but on the BV_PAKSTBER child table, and it is
                        ' not the Default property, so it must be named explicitly.
                        Dim table As BV_PAKSTBERView.BV_PAKSTBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_PAKSTBER"), BV_PAKSTBERView.BV_PAKSTBERTable)
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        ' Existing position: the cast row is returned without changes.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow)
                        Else
                            If ensureRow Then
                                ' Missing positions up to rowIndex are filled with new rows, each
                                ' carrying a GUID key, this row's PKEY as REFPKEY, and the current
                                ' child count as IDX.
                                Do While rows.Count <= rowIndex
                                    Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = DirectCast(table.NewRow(), BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow)
                                    r.PKEY = System.Guid.NewGuid.ToString("N")
                                    r.REFPKEY = Me.PKEY
                                    r.IDX = rows.Count
                                    table.AddRow(r)
                                Loop
                                ' The second lookup passes False, so it cannot loop back into row
                                ' creation.
                                Return BV_PAKSTBER_Row(rowIndex, False)
                            Else
                                ' Read access to an absent position yields Nothing.
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All BV_PAKSTBER children of this row, in the order the REFPKEY index returns
                ''' them.
                ''' </summary>
                Public ReadOnly Property BV_PAKSTBER_Rows As IEnumerable(Of BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow)
                    Get
                        Dim table As BV_PAKSTBERView.BV_PAKSTBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_PAKSTBER"), BV_PAKSTBERView.BV_PAKSTBERTable)
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        Return rows.AsEnumerable(Of BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' BV_PAKSTBER counterpart of the BV_KTOBER El properties: the read returns Nothing
                ''' for an absent child, and the write creates children up to the index.
                ''' </summary>
                Public Property PAKTOSOLLEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAKTOSOLL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' The setter always obtains a row because it passes True.
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAKTOSOLL = value
                    End Set
                End Property

                Public Property PAKTOHABENEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAKTOHABEN
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAKTOHABEN = value
                    End Set
                End Property

                ''' <summary>
                ''' PABUBRUTTO is also handled as String, matching BUBRUTTOEl.
                ''' </summary>
                Public Property PABUBRUTTOEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PABUBRUTTO
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PABUBRUTTO = value
                    End Set
                End Property

                Public Property PAUSTSLEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAUSTSL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAUSTSL = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern, for PAUSTBETRAG of the BV_PAKSTBER child.
                ''' </summary>
                Public Property PAUSTBETRAGEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAUSTBETRAG
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAUSTBETRAG = value
                    End Set
                End Property

                Public Property PAUSTKENSHEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAUSTKENSH
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAUSTKENSH = value
                    End Set
                End Property

                Public Property PAUSTKTONREl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAUSTKTONR
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAUSTKTONR = value
                    End Set
                End Property

                ''' <summary>
                ''' Same pattern, for PAKSTSOLL.
                ''' </summary>
                Public Property PAKSTSOLLEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAKSTSOLL
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAKSTSOLL = value
                    End Set
                End Property

                Public Property PAKSTHABENEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PAKSTHABEN
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PAKSTHABEN = value
                    End Set
                End Property

                ''' <summary>
                ''' Last BV_PAKSTBER El property; its setter can grow the child table in the same
                ''' way.
                ''' </summary>
                Public Property PABUNETTOEl(ByVal index As Integer) As String
                    Get
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, False)
                        If r IsNot Nothing Then Return r.PABUNETTO
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Dim r As BV_PAKSTBERView.BV_PAKSTBERTable.BV_PAKSTBERRow = Me.BV_PAKSTBER_Row(index, True)
                        r.PABUNETTO = value
                    End Set
                End Property

                'children
                Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        ' FEGRU children are indexed the same way, but no El properties are built
                        ' on them here, so callers use this accessor or FEGRU_Rows directly.
                        Dim table As FEGRUView.FEGRUTable = DirectCast(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                        Else
                            If ensureRow Then
                                ' With ensureRow True and rowIndex 1 on a parent with no FEGRU
                                ' children, two rows are added with IDX 0 and 1 before the lookup
                                ' repeats.
                                Do While rows.Count <= rowIndex
                                    Dim r As FEGRUView.FEGRUTable.FEGRURow = DirectCast(table.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                    r.PKEY = System.Guid.NewGuid.ToString("N")
                                    r.REFPKEY = Me.PKEY
                                    r.IDX = rows.Count
                                    table.AddRow(r)
                                Loop
                                ' Re-reads without creating, returning the row now at rowIndex.
                                Return FEGRU_Row(rowIndex, False)
                            Else
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates this row's FEGRU children through the REFPKEY index; an empty
                ''' sequence means none exist.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim table As FEGRUView.FEGRUTable = DirectCast(Me.GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim idx As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rows As ModelRowCollection = idx.Rows(Me.PKEY)
                        Return rows.AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End Get
                End Property

                'single child
                Public ReadOnly Property ADRSNR_Row As BUBEView.ADRSNRTable.ADRSNRRow
                    Get
                        ' Unlike the indexed accessors, this getter always yields a row. When none
                        ' exists it creates and adds one, so even a plain read changes the ADRSNR
                        ' table.
                        Dim table As BUBEView.ADRSNRTable = DirectCast(Me.GetSafeChildTableProperties("ADRSNR"), BUBEView.ADRSNRTable)
                        Dim idxADRSNR As ModelIndex = table.IndexContainer.GetIndex(table.REFPKEYColumn)
                        Dim rowsADRSNR As ModelRowCollection = idxADRSNR.Rows(Me.PKEY)
                        ' The Integer Count converts to Boolean, so any non-zero count counts as
                        ' found. Only the first row is used, even if several share this REFPKEY.
                        If rowsADRSNR.Count Then
                            Return DirectCast(rowsADRSNR(0), BUBEView.ADRSNRTable.ADRSNRRow)
                        Else
                            ' Created the same way as the indexed children, but without setting
                            ' IDX, because only one child is expected per parent.
                            Dim r As BUBEView.ADRSNRTable.ADRSNRRow = DirectCast(table.NewRow(), BUBEView.ADRSNRTable.ADRSNRRow)
                            r.PKEY = System.Guid.NewGuid.ToString("N")
                            r.REFPKEY = Me.PKEY
                            ' Adding the row makes later calls find it through the index instead
                            ' of creating another one.
                            table.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads the stored VALUEDB of the single ADRSNR child. Because ADRSNR_Row creates
                ''' that child on demand, the getter has that side effect on first use.
                ''' </summary>
                Public Property ADRSNR As String
                    Get
                        Return ADRSNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Takes the single ADRSNR child, creating it first if it is missing, so
                        ' the setter always has a row to write to.
                        Dim r As BUBEView.ADRSNRTable.ADRSNRRow = Me.ADRSNR_Row
                        ' When Compare.[String] reports the stored and new values as matching, the
                        ' setter returns early and leaves both VALUEDB and VALUE unchanged.
                        If ObroFen.Common.CommonFunctions.Compare.[String](r.VALUEDB, value) Then Return
                        ' VALUEDB receives the raw value that the ADRSNR getter returns.
                        r.VALUEDB = value
                        ' VALUE is set to the same text, so right after a set, ADRSNR_DESC returns
                        ' exactly what was written until VALUE is changed elsewhere.
                        r.VALUE = value
                    End Set
                End Property

                Public ReadOnly Property ADRSNR_DESC As String
                    Get
                        ' Reads VALUE rather than VALUEDB. Because it goes through ADRSNR_Row,
                        ' calling it on a row with no ADRSNR child also creates that child.
                        Return ADRSNR_Row.VALUE
                    End Get
                End Property

            End Class
        End Class
    End Class

End Namespace
