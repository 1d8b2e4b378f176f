' Defines the read-only "MAGE" table of a MAGEView: its typed columns keyed by PKEY, twelve
' one-to-many child tables, and the MAGERow class that wraps each record. The constructor runs in
' a fixed order, because each step reads what the one before produced: it creates the column
' objects, adds them to Columns, builds the child tables, relates PKEY to each child's REFPKEY,
' and then calls InitClass. MAGERow exposes each column as a typed property that finds its column
' through the owning MAGETable and hands the work to the base Get and Set. Child records are found
' through a REFPKEY index on the child table, filtered by the parent's PKEY. The indexed accessors
' can append numbered child rows on demand, and the El properties read or write one VALUEDB string
' at a given position.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.MAGE

    Partial Public Class MAGEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class MAGETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' CONSTRUKTOR
            Public Sub New(ByVal document As MAGEDocument)
                ' Passes the table name "MAGE" and the owning document to the base ModelTable.
                ' Everything below uses members the base provides, such as Columns, Column and
                ' CreateRelation.
                MyBase.New("MAGE", document)

                ' Felder initialisieren
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' Because the MAGERow property for this column is typed Date, an empty value
                ' cannot come back as a null reference. In VB, a Date that is assigned Nothing
                ' holds the type's default value.
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
                ' String columns such as the USER fields are the only ones whose row properties
                ' can hand back Nothing directly.
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
                REGFLLDATColumn = New ModelColumn(Of Date)("REGFLLDAT", Nothing)
                GEPFLLDATColumn = New ModelColumn(Of Date)("GEPFLLDAT", Nothing)
                AMTZHLDATColumn = New ModelColumn(Of Date)("AMTZHLDAT", Nothing)
                AMTQUIDATColumn = New ModelColumn(Of Date)("AMTQUIDAT", Nothing)
                ' AMTBETRAGGES is held as Decimal, so the amount keeps exact decimal digits with
                ' no binary floating-point rounding.
                AMTBETRAGGESColumn = New ModelColumn(Of Decimal)("AMTBETRAGGES", Nothing)
                WÄHRSLColumn = New ModelColumn(Of String)("WÄHRSL", Nothing)
                ' The Integer columns from here on are plain Integer in their row properties. No
                ' range or allowed set of values is enforced anywhere in this table.
                AUSRECHColumn = New ModelColumn(Of Integer)("AUSRECH", Nothing)
                AUSTAXColumn = New ModelColumn(Of Integer)("AUSTAX", Nothing)
                AUSDIREKTColumn = New ModelColumn(Of Integer)("AUSDIREKT", Nothing)
                TAXKYColumn = New ModelColumn(Of String)("TAXKY", Nothing)
                RECHKYColumn = New ModelColumn(Of String)("RECHKY", Nothing)
                RGSTORNIERTColumn = New ModelColumn(Of Integer)("RGSTORNIERT", Nothing)
                SQLFLLDATColumn = New ModelColumn(Of Date)("SQLFLLDAT", Nothing)
                FREIGABEDATColumn = New ModelColumn(Of Date)("FREIGABEDAT", Nothing)
                FREIGABEUIDColumn = New ModelColumn(Of String)("FREIGABEUID", Nothing)
                SAMMELZHLColumn = New ModelColumn(Of Integer)("SAMMELZHL", Nothing)
                QUIERSTELLENColumn = New ModelColumn(Of Integer)("QUIERSTELLEN", Nothing)
                AMTAZColumn = New ModelColumn(Of String)("AMTAZ", Nothing)
                ZHLLISTNRColumn = New ModelColumn(Of String)("ZHLLISTNR", Nothing)
                ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", Nothing)
                MUSTERBEZEICHNUNGColumn = New ModelColumn(Of String)("MUSTERBEZEICHNUNG", Nothing)
                RGGUTGESCHRIEBENColumn = New ModelColumn(Of Integer)("RGGUTGESCHRIEBEN", Nothing)
                BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing)
                OPKOKYColumn = New ModelColumn(Of String)("OPKOKY", Nothing)

                ' AddColumns reads the column fields assigned just above, so it has to run after
                ' those assignments.
                AddColumns()

                ' Child-Tabellen anfügen
                CreateChildTables()

                ' Each relation links this table's PKEY to the REFPKEY column of one child table.
                ' PKEY is fetched from Columns, so it is present only after AddColumns. The child
                ' column is found by table name through Column, so CreateChildTables must already
                ' have run. Every relation is named MAGE_ plus the child table name, and all
                ' twelve pass True as the last argument.
                CreateRelation("MAGE_AMTBETRAGBER", _
                               Columns.Column("PKEY"), _
                               Column("AMTBETRAGBER", "REFPKEY"), True)
                CreateRelation("MAGE_AMTCODEBER", _
                               Columns.Column("PKEY"), _
                               Column("AMTCODEBER", "REFPKEY"), True)
                CreateRelation("MAGE_AMTFAKTORBER", _
                               Columns.Column("PKEY"), _
                               Column("AMTFAKTORBER", "REFPKEY"), True)
                CreateRelation("MAGE_AMTID", _
                               Columns.Column("PKEY"), _
                               Column("AMTID", "REFPKEY"), True)
                CreateRelation("MAGE_AMTQUIUID", _
                               Columns.Column("PKEY"), _
                               Column("AMTQUIUID", "REFPKEY"), True)
                CreateRelation("MAGE_AMTZHLART", _
                               Columns.Column("PKEY"), _
                               Column("AMTZHLART", "REFPKEY"), True)
                CreateRelation("MAGE_AMTZHLFREIGABE", _
                               Columns.Column("PKEY"), _
                               Column("AMTZHLFREIGABE", "REFPKEY"), True)
                CreateRelation("MAGE_AMTZHLUID", _
                               Columns.Column("PKEY"), _
                               Column("AMTZHLUID", "REFPKEY"), True)
                CreateRelation("MAGE_GEPABRSTUFE", _
                               Columns.Column("PKEY"), _
                               Column("GEPABRSTUFE", "REFPKEY"), True)
                CreateRelation("MAGE_REGABRSTUFE", _
                               Columns.Column("PKEY"), _
                               Column("REGABRSTUFE", "REFPKEY"), True)
                ' Adding a child table takes matching changes in several places: a construction in
                ' CreateChildTables, a relation here, and, if callers need them, row accessors in
                ' MAGERow that look the table up by the same name.
                CreateRelation("MAGE_USERDATAENIDBER", _
                               Columns.Column("PKEY"), _
                               Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("MAGE_USERDATZUIDBER", _
                               Columns.Column("PKEY"), _
                               Column("USERDATZUIDBER", "REFPKEY"), True)

                ' InitClass is called only after the columns, child tables and relations exist, so
                ' any setup it does sees the complete table.
                InitClass()
            End Sub

            ' Implementation of abstract methods:
            ' ModelTable.Clone
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Creates a fresh MAGETable without a document and returns whatever the base
                ' InitClone makes of it. Any copying of state happens inside InitClone, not here.
                Return InitClone(New MAGETable())
            End Function

            ' Felder hinzufügen und ggf. Indexliste erweitern
            Protected Sub AddColumns()
                ' Columns are appended in the same order they were created in the constructor,
                ' with PKEY first. The constructor later fetches PKEY from Columns by name, so it
                ' must be added here before the relations are built.
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(REGFLLDATColumn)
                Columns.Add(GEPFLLDATColumn)
                Columns.Add(AMTZHLDATColumn)
                Columns.Add(AMTQUIDATColumn)
                Columns.Add(AMTBETRAGGESColumn)
                Columns.Add(WÄHRSLColumn)
                Columns.Add(AUSRECHColumn)
                Columns.Add(AUSTAXColumn)
                Columns.Add(AUSDIREKTColumn)
                Columns.Add(TAXKYColumn)
                Columns.Add(RECHKYColumn)
                Columns.Add(RGSTORNIERTColumn)
                Columns.Add(SQLFLLDATColumn)
                Columns.Add(FREIGABEDATColumn)
                Columns.Add(FREIGABEUIDColumn)
                Columns.Add(SAMMELZHLColumn)
                Columns.Add(QUIERSTELLENColumn)
                Columns.Add(AMTAZColumn)
                Columns.Add(ZHLLISTNRColumn)
                Columns.Add(ISMUSTERMASKEColumn)
                Columns.Add(MUSTERBEZEICHNUNGColumn)
                Columns.Add(RGGUTGESCHRIEBENColumn)
                Columns.Add(BEMERKUNGColumn)
                Columns.Add(OPKOKYColumn)

            End Sub

            ' Child-Tabellen bereitstellen
            Protected Overridable Sub CreateChildTables()

                ' MAGE-1:n-Kinder anfügen
                Dim amtBetragBerTable As New AMTBETRAGBERView.AMTBETRAGBERTable(Me)
                ' Each child table receives this table as its constructor argument. The local
                ' variables are dropped when the method ends. The constructor reaches the children
                ' only by name through Column, and the row accessors only through
                ' GetSafeChildTableProperties, never through these variables. Because the
                ' constructor calls this Overridable method, an override in a derived class runs
                ' before that class's own constructor body.
                Dim amtCodeBerTable As New AMTCODEBERView.AMTCODEBERTable(Me)
                Dim amtFaktorBerTable As New AMTFAKTORBERView.AMTFAKTORBERTable(Me)
                Dim amtIdTable As New AMTIDTable(Me)
                Dim amtQuiUidTable As New AMTQUIUIDTable(Me)
                Dim amtZhlArtTable As New AMTZHLARTTable(Me)
                Dim amtZhlFreigabeTable As New AMTZHLFREIGABETable(Me)
                Dim amtZhlUidTable As New AMTZHLUIDTable(Me)
                Dim gepAbrStufeTable As New GEPABRSTUFETable(Me)
                Dim regAbrStufeTable As New REGABRSTUFETable(Me)
                Dim userDatAenIdBerTable As New MAGEView.USERDATAENIDBERTable(Me)
                Dim userDatZuIdBerTable As New MAGEView.USERDATZUIDBERTable(Me)

            End Sub


            ' MAGEView.CreateView implementation
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                  ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored. Every call returns a new MAGEView built over this
                ' table, whichever relation or parent row asked for it.
                Return New MAGEView(Me)
            End Function
            ''' <summary>
            ''' Prepares a freshly built row before NewRow hands it out.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Sets the key to the shared initialPrimaryKeyValue from the base ModelTable. The
                ' child accessors copy Me.PKEY into REFPKEY, so children created while a row still
                ' holds this value are filed under it.
                result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a MAGERow bound to this table and initialises its key. The row is not
                ' added to the table; the caller has to do that, as the child accessors below do
                ' with AddRow.
                Return InitRow(New MAGERow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Matches the row type that NewRow creates.
                    Return GetType(MAGERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports the table as read-only to code that reads TableKind. No member of
                    ' this table consults the value itself.
                    Return PatConstants.enumTableKind.ReadOnly
                End Get

            End Property

            Partial Public Class MAGERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The property accessors below cast the row's _container to MAGETable to find
                ''' their columns. CType throws an InvalidCastException if _container holds any
                ''' other type.
                ''' </summary>
                Public Sub New(table As MAGETable)
                    MyBase.New(table)
                End Sub

                'Felder

                Public Property [PKEY] As String
                    Get
                        ' Each accessor looks up its column object through the owning table on
                        ' every call rather than caching it. Storage and conversion are left to
                        ' the base Get and Set. Every child lookup further down filters on PKEY,
                        ' so its current value decides which child rows those accessors see.
                        Return [Get](Of String)(CType(_container, MAGETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).PKEYColumn, value)

                    End Set
                End Property


                Public Property [DATUMÄN1] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).DATUMÄN1Column, value)

                    End Set
                End Property


                Public Property [USERÄN1] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).USERÄN1Column, value)

                    End Set
                End Property


                Public Property [DATUMÄN2] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).DATUMÄN2Column, value)

                    End Set
                End Property


                Public Property [USERÄN2] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).USERÄN2Column, value)

                    End Set
                End Property


                Public Property [DATUMÄN3] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).DATUMÄN3Column, value)

                    End Set
                End Property


                Public Property [USERÄN3] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).USERÄN3Column, value)

                    End Set
                End Property


                Public Property [DATUMZU] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).DATUMZUColumn, value)

                    End Set
                End Property


                Public Property [USERZU] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).USERZUColumn, value)

                    End Set
                End Property


                Public Property [REGFLLDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).REGFLLDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).REGFLLDATColumn, value)

                    End Set
                End Property


                Public Property [GEPFLLDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).GEPFLLDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).GEPFLLDATColumn, value)

                    End Set
                End Property


                Public Property [AMTZHLDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).AMTZHLDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).AMTZHLDATColumn, value)

                    End Set
                End Property


                Public Property [AMTQUIDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).AMTQUIDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).AMTQUIDATColumn, value)

                    End Set
                End Property


                ''' <summary>
                ''' The only Decimal property. A value set here is stored through the Decimal column
                ''' without conversion to another numeric type.
                ''' </summary>
                Public Property [AMTBETRAGGES] As Decimal
                    Get
                        Return [Get](Of Decimal)(CType(_container, MAGETable).AMTBETRAGGESColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        [Set](Of Decimal)(CType(_container, MAGETable).AMTBETRAGGESColumn, value)

                    End Set
                End Property


                Public Property [WÄHRSL] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).WÄHRSLColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).WÄHRSLColumn, value)

                    End Set
                End Property


                Public Property [AUSRECH] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).AUSRECHColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).AUSRECHColumn, value)

                    End Set
                End Property


                Public Property [AUSTAX] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).AUSTAXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).AUSTAXColumn, value)

                    End Set
                End Property


                Public Property [AUSDIREKT] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).AUSDIREKTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).AUSDIREKTColumn, value)

                    End Set
                End Property


                Public Property [TAXKY] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).TAXKYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).TAXKYColumn, value)

                    End Set
                End Property


                Public Property [RECHKY] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).RECHKYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).RECHKYColumn, value)

                    End Set
                End Property


                Public Property [RGSTORNIERT] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).RGSTORNIERTColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).RGSTORNIERTColumn, value)

                    End Set
                End Property


                Public Property [SQLFLLDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).SQLFLLDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).SQLFLLDATColumn, value)

                    End Set
                End Property


                Public Property [FREIGABEDAT] As Date
                    Get
                        Return [Get](Of Date)(CType(_container, MAGETable).FREIGABEDATColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](Of Date)(CType(_container, MAGETable).FREIGABEDATColumn, value)

                    End Set
                End Property


                Public Property [FREIGABEUID] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).FREIGABEUIDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).FREIGABEUIDColumn, value)

                    End Set
                End Property


                Public Property [SAMMELZHL] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).SAMMELZHLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).SAMMELZHLColumn, value)

                    End Set
                End Property


                Public Property [QUIERSTELLEN] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).QUIERSTELLENColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).QUIERSTELLENColumn, value)

                    End Set
                End Property


                Public Property [AMTAZ] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).AMTAZColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).AMTAZColumn, value)

                    End Set
                End Property


                Public Property [ZHLLISTNR] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).ZHLLISTNRColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).ZHLLISTNRColumn, value)

                    End Set
                End Property


                Public Property [ISMUSTERMASKE] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).ISMUSTERMASKEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).ISMUSTERMASKEColumn, value)

                    End Set
                End Property


                Public Property [MUSTERBEZEICHNUNG] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).MUSTERBEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).MUSTERBEZEICHNUNGColumn, value)

                    End Set
                End Property


                Public Property [RGGUTGESCHRIEBEN] As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, MAGETable).RGGUTGESCHRIEBENColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, MAGETable).RGGUTGESCHRIEBENColumn, value)

                    End Set
                End Property


                Public Property [BEMERKUNG] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).BEMERKUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).BEMERKUNGColumn, value)

                    End Set
                End Property


                ''' <summary>
                ''' OPKOKY is the last column-backed property. From PKEY down, each property pairs
                ''' with exactly one column field created in the table constructor, and each setter
                ''' writes only that column.
                ''' </summary>
                Public Property [OPKOKY] As String
                    Get
                        Return [Get](Of String)(CType(_container, MAGETable).OPKOKYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, MAGETable).OPKOKYColumn, value)

                    End Set
                End Property


                '1:n-Kinder

                Public Default ReadOnly Property AMTBETRAGBER_Row(ByVal rowIndex As Integer, _
                                                                   Optional ByVal ensureRow As Boolean = False) _
                                                              As AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow
                    Get
                        ' Zugriff auf Tabellenobjekt
                        Dim tableObject As AMTBETRAGBERView.AMTBETRAGBERTable = CType(GetSafeChildTableProperties("AMTBETRAGBER"), AMTBETRAGBERView.AMTBETRAGBERTable)

                        ' Index besorgen
                        Dim theIndex As ModelIndex = tableObject.IndexContainer.GetIndex(New ModelColumn() {tableObject.REFPKEYColumn})

                        ' entsprechende Zeile bestimmen
                        Dim rows As ModelRowCollection = theIndex.Rows(Me.PKEY)

                        ' Zeile aus dem Index holen
                        If (rows.Count > rowIndex) Then
                            ' rowIndex is a position in the child rows whose REFPKEY equals this
                            ' row's PKEY, in the order the REFPKEY index returns them. It is not
                            ' compared with IDX. Because this is the Default property, writing
                            ' row(2) on a MAGERow means AMTBETRAGBER_Row(2).
                            Return CType(rows(rowIndex), AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow)
                        ElseIf (ensureRow = True) Then
                            ' neue Zeile(n) erzeugen
                            Dim newRow As AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow
                            ' The loop appends one child per pass until the requested position
                            ' exists, then returns the last row it built. For example, with 1
                            ' existing child and rowIndex 3, it adds rows with IDX 1, 2 and 3 and
                            ' returns the one with IDX 3. The loop can end only because AddRow
                            ' makes each new row appear in the rows collection fetched from the
                            ' index above.
                            Do
                                ' Each pass gets its row from the child table's own NewRow, so
                                ' whatever defaults that table gives a new row apply before the
                                ' fields below are set.
                                newRow = CType(tableObject.NewRow(), AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow)

                                ' Pflichtfelder setzen
                                newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                ' The new row gets a fresh key: a GUID in "N" format, which is 32
                                ' hex digits without hyphens. REFPKEY is then copied from this
                                ' parent, so the REFPKEY index files the row under it.
                                newRow.REFPKEY = Me.PKEY
                                ' IDX is the child count before this row is added. Children
                                ' created only through this path therefore get IDX 0, 1, 2 and so
                                ' on, matching their positions. New rows continue from the count,
                                ' not from the highest existing IDX, so children that already
                                ' carry other IDX values are not renumbered.
                                newRow.IDX = rows.Count

                                ' Zeile anfügen
                                tableObject.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            ' This is the last row appended in the loop. When ensureRow is False
                            ' and the position does not exist, the Else branch returns Nothing and
                            ' adds nothing.
                            Return newRow
                        Else
                            ' kein EnsureRow
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Builds the same REFPKEY lookup as AMTBETRAGBER_Row but never creates rows. It
                ''' returns the matches typed as AMTBETRAGBERRow through AsEnumerable.
                ''' </summary>
                Public ReadOnly Property AMTBETRAGBER_Rows() As IEnumerable(Of AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow)
                    Get
                        ' Zugriff auf Tabellenobjekt
                        Dim tableObject As AMTBETRAGBERView.AMTBETRAGBERTable = CType(GetSafeChildTableProperties("AMTBETRAGBER"), AMTBETRAGBERView.AMTBETRAGBERTable)

                        ' Index besorgen
                        Dim theIndex As ModelIndex = tableObject.IndexContainer.GetIndex(New ModelColumn() {tableObject.REFPKEYColumn})

                        ' entsprechende Zeile bestimmen
                        Dim rows As ModelRowCollection = theIndex.Rows(Me.PKEY)


                        ' Aufzählung aller Kinder angeben
                        Return rows.AsEnumerable(Of AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the VALUEDB field of the child at a given position, so the parent reads
                ''' and writes these children like an indexed string list.
                ''' </summary>
                Public Property AMTBETRAGEl(ByVal index As Integer) As String
                    Get
                        ' The getter passes no ensureRow, so reading a position that does not
                        ' exist creates no children.
                        Dim row As AMTBETRAGBERView.AMTBETRAGBERTable.AMTBETRAGBERRow = AMTBETRAGBER_Row(index)

                        ' Either a missing position or a VALUEDB that is itself Nothing makes the
                        ' getter return Nothing, and the caller cannot tell the two cases apart.
                        If Not row Is Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' The setter always passes ensureRow True. Writing position 2 on a parent
                        ' with no children first creates rows at positions 0, 1 and 2, then sets
                        ' VALUEDB only on the last one. The first two keep whatever VALUEDB they
                        ' were created with.
                        AMTBETRAGBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Uses the same lookup-and-extend logic as AMTBETRAGBER_Row, but against the
                ''' AMTCODEBER child table. It is not the Default property, so it must be called by
                ''' name.
                ''' </summary>
                Public ReadOnly Property AMTCODEBER_Row(ByVal rowIndex As Integer, _
                                                       Optional ByVal ensureRow As Boolean = False) _
                                                  As AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow
                    Get
                        ' Zugriff auf Tabellenobjekt
                        Dim tableObject As AMTCODEBERView.AMTCODEBERTable = CType(GetSafeChildTableProperties("AMTCODEBER"), AMTCODEBERView.AMTCODEBERTable)

                        ' Index besorgen
                        Dim theIndex As ModelIndex = tableObject.IndexContainer.GetIndex(New ModelColumn() {tableObject.REFPKEYColumn})

                        ' entsprechende Zeile bestimmen
                        Dim rows As ModelRowCollection = theIndex.Rows(Me.PKEY)

                        ' Zeile aus dem Index holen
                        If (rows.Count > rowIndex) Then
                            ' The position counts only AMTCODEBER children whose REFPKEY equals
                            ' this row's PKEY.
                            Return CType(rows(rowIndex), AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow)
                        ElseIf (ensureRow = True) Then
                            ' neue Zeile(n) erzeugen
                            Dim newRow As AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow
                            ' Appends rows until the position exists. For example, with 0 children
                            ' and rowIndex 1, it adds rows with IDX 0 and 1 and returns the
                            ' second.
                            Do
                                newRow = CType(tableObject.NewRow(), AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow)

                                ' Pflichtfelder setzen
                                newRow.PKEY = System.Guid.NewGuid().ToString("N")
                                ' Copying PKEY here is what places the new row in the filtered
                                ' collection, which lets the Loop Until condition become true.
                                newRow.REFPKEY = Me.PKEY
                                ' IDX follows the same count-before-add rule as for AMTBETRAGBER
                                ' children.
                                newRow.IDX = rows.Count

                                ' Zeile anfügen
                                tableObject.AddRow(newRow)
                            Loop Until rows.Count > rowIndex
                            Return newRow
                        Else
                            ' kein EnsureRow
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates this row's AMTCODEBER children through the same REFPKEY index and
                ''' creates none.
                ''' </summary>
                Public ReadOnly Property AMTCODEBER_Rows() As IEnumerable(Of AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow)
                    Get
                        ' Zugriff auf Tabellenobjekt
                        Dim tableObject As AMTCODEBERView.AMTCODEBERTable = CType(GetSafeChildTableProperties("AMTCODEBER"), AMTCODEBERView.AMTCODEBERTable)

                        ' Index besorgen
                        Dim theIndex As ModelIndex = tableObject.IndexContainer.GetIndex(New ModelColumn() {tableObject.REFPKEYColumn})

                        ' entsprechende Zeile bestimmen
                        Dim rows As ModelRowCollection = theIndex.Rows(Me.PKEY)


                        ' Aufzählung aller Kinder angeben
                        Return rows.AsEnumerable(Of AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Mirrors AMTBETRAGEl for AMTCODEBER children. Reading a missing position returns
                ''' Nothing; writing one first creates every position up to it.
                ''' </summary>
                Public Property AMTCODEEl(ByVal index As Integer) As String
                    Get
                        Dim row As AMTCODEBERView.AMTCODEBERTable.AMTCODEBERRow = AMTCODEBER_Row(index)

                        If Not row Is Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(ByVal value As String)
                        ' Writing a value creates any missing positions up to index before VALUEDB
                        ' is set on the last one.
                        AMTCODEBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
