' Defines a typed table for one model table nested in RGPOView, together with the typed row class
' it produces. The table registers its columns in a fixed order and builds its child tables. It
' creates rows whose properties read and write those columns through the base ModelRow Get and Set
' calls. Each row also exposes child-backed values: an accessor finds or creates one row in a
' named child table whose REFPKEY equals this row's PKEY, and the value properties read or write
' that child's VALUEDB and VALUE. The accessors look up their tables by the same names
' CreateChildTables uses, and any read through them can add a child row.
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.EventLogging

Imports PatConstants

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class MAGE__MAGETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Registers the typed columns with the base Columns collection in one fixed order,
            ''' which is the order they appear in that collection. Each *Column member named here is
            ''' the same object the row properties pass to Get and Set. Adding a field therefore
            ''' means declaring its column member, listing it here and adding a matching property on
            ''' MAGE__MAGERow.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY goes in first; the child-backed row properties use its value as the key
                ' into each child table's REFPKEY index.
                Columns.Add(PKEYColumn)
                ' Columns are listed as date/user pairs (DATUMÄN1 with USERÄN1 through DATUMZU
                ' with USERZU), matching the DateTime and String row properties declared for them.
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
                ' AMTBETRAGGES is registered here like the others, but its row property reads it
                ' as Decimal, the only Decimal property in the row class.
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

            ''' <summary>
            ''' Builds the twelve child tables, passing this table to each constructor as its owner.
            ''' The tables are not stored in fields here. The child-backed properties of
            ''' MAGE__MAGERow fetch them later by name through GetSafeChildTableProperties (for
            ''' example "MAGE__AMTBETRAGBER"), so each property is tied to a table built here only
            ''' by that name. Being Overridable, a subclass that replaces this method decides which
            ''' child tables exist.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tted012 As New MAGE__AMTBETRAGBERTable(Me)
                Dim tted013 As New MAGE__AMTCODEBERTable(Me)
                Dim tted014 As New MAGE__AMTFAKTORBERTable(Me)
                Dim tted015 As New MAGE__AMTIDTable(Me)
                Dim tted016 As New MAGE__AMTQUIUIDTable(Me)
                Dim tted017 As New MAGE__AMTZHLARTTable(Me)
                Dim tted018 As New MAGE__AMTZHLFREIGABETable(Me)
                Dim tted019 As New MAGE__AMTZHLUIDTable(Me)
                Dim tted020 As New MAGE__GEPABRSTUFETable(Me)
                Dim tted021 As New MAGE__REGABRSTUFETable(Me)
                Dim tted022 As New MAGE__USERDATAENIDBERTable(Me)
                Dim tted023 As New MAGE__USERDATZUIDBERTable(Me)
            End Sub

#Region "Constraints, Relations, Indexes"


            ''' <summary>
            ''' Gives each freshly constructed row a primary key before any caller sets fields. The
            ''' row's own RowIdentifier is written into PrimaryKeyColumn, and the same row object is
            ''' returned so NewRow can construct and initialise in one expression.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a MAGE__MAGERow bound to this table and runs it through InitRow, so the
            ''' primary key is already set when the row is returned. The row is not added to the
            ''' table here. The child-backed accessors show the pattern used in this file: fill the
            ''' keys, then call AddRow separately.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New MAGE__MAGERow(Me))
            End Function

            ''' <summary>
            ''' Reports MAGE__MAGERow as the row class, the same class NewRow constructs; the two
            ''' must be changed together if the row class is replaced.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(MAGE__MAGERow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table with the fixed enumTableKind value Strukturklasse; the result
            ''' does not depend on any row or state.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Strukturklasse
                End Get
            End Property

            Partial Public Class MAGE__MAGERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor only hands the owning table to ModelRow. Every property below
                ''' casts _container to MAGE__MAGETable with DirectCast, which throws
                ''' InvalidCastException if _container holds any other type.
                ''' </summary>
                Public Sub New(ByVal table As MAGE__MAGETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Like every column property here, PKEY looks up its column object on the owning
                ''' table at each access and leaves storage and conversion to the base Get(Of T) and
                ''' Set. The child-backed accessors use this value as the lookup key and copy it
                ''' into REFPKEY of any child they create. Child rows created earlier keep the old
                ''' value in REFPKEY if PKEY is changed later, because nothing here updates them.
                ''' </summary>
                Public Property PKEY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).PKEYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMÄN1 to DATUMÄN3 and DATUMZU are typed as DateTime, a value type, so the
                ''' getter always yields a DateTime and never Nothing; how an empty stored value
                ''' maps to a DateTime is left to Get(Of DateTime).
                ''' </summary>
                Public Property DATUMÄN1() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).DATUMÄN1Column)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).DATUMÄN1Column, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Each USER string is listed beside its date column in AddColumns, but this class
                ''' does not keep the pair in step: writing the date leaves the user field as it
                ''' was, and the reverse.
                ''' </summary>
                Public Property USERÄN1() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).USERÄN1Column)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).USERÄN1Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN2() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).DATUMÄN2Column)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).DATUMÄN2Column, Value)
                    End Set
                End Property

                Public Property USERÄN2() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).USERÄN2Column)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).USERÄN2Column, Value)
                    End Set
                End Property

                Public Property DATUMÄN3() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).DATUMÄN3Column)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).DATUMÄN3Column, Value)
                    End Set
                End Property

                Public Property USERÄN3() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).USERÄN3Column)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).USERÄN3Column, Value)
                    End Set
                End Property

                Public Property DATUMZU() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).DATUMZUColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).DATUMZUColumn, Value)
                    End Set
                End Property

                Public Property USERZU() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).USERZUColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).USERZUColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REGFLLDAT, GEPFLLDAT, AMTZHLDAT, AMTQUIDAT, SQLFLLDAT and FREIGABEDAT follow the
                ''' same DateTime pattern; none of these setters checks or adjusts the value before
                ''' passing it to Set.
                ''' </summary>
                Public Property REGFLLDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).REGFLLDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).REGFLLDATColumn, Value)
                    End Set
                End Property

                Public Property GEPFLLDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).GEPFLLDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).GEPFLLDATColumn, Value)
                    End Set
                End Property

                Public Property AMTZHLDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).AMTZHLDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AMTZHLDATColumn, Value)
                    End Set
                End Property

                Public Property AMTQUIDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).AMTQUIDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AMTQUIDATColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Decimal property of the row. Decimal holds base-10 digits exactly, so
                ''' 0.10 plus 0.20 gives exactly 0.30 when amounts are summed from this property,
                ''' which Double would not guarantee.
                ''' </summary>
                Public Property AMTBETRAGGES() As System.Decimal
                    Get
                        Return Me.Get(Of System.Decimal)(DirectCast(_container, MAGE__MAGETable).AMTBETRAGGESColumn)
                    End Get
                    Set(ByVal Value As System.Decimal)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AMTBETRAGGESColumn, Value)
                    End Set
                End Property

                Public Property WÄHRSL() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).WÄHRSLColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).WÄHRSLColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' AUSRECH, AUSTAX, AUSDIREKT, RGSTORNIERT, SAMMELZHL, QUIERSTELLEN, ISMUSTERMASKE
                ''' and RGGUTGESCHRIEBEN are Int32 properties with no range check, so any Int32
                ''' given to a setter reaches Set unchanged.
                ''' </summary>
                Public Property AUSRECH() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).AUSRECHColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AUSRECHColumn, Value)
                    End Set
                End Property

                Public Property AUSTAX() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).AUSTAXColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AUSTAXColumn, Value)
                    End Set
                End Property

                Public Property AUSDIREKT() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).AUSDIREKTColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AUSDIREKTColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' TAXKY, RECHKY and OPKOKY are stored as plain strings; this class does not check
                ''' them against any other table.
                ''' </summary>
                Public Property TAXKY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).TAXKYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).TAXKYColumn, Value)
                    End Set
                End Property

                Public Property RECHKY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).RECHKYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).RECHKYColumn, Value)
                    End Set
                End Property

                Public Property RGSTORNIERT() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).RGSTORNIERTColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).RGSTORNIERTColumn, Value)
                    End Set
                End Property

                Public Property SQLFLLDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).SQLFLLDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).SQLFLLDATColumn, Value)
                    End Set
                End Property

                Public Property FREIGABEDAT() As System.DateTime
                    Get
                        Return Me.Get(Of System.DateTime)(DirectCast(_container, MAGE__MAGETable).FREIGABEDATColumn)
                    End Get
                    Set(ByVal Value As System.DateTime)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).FREIGABEDATColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' FREIGABEUID is written independently of FREIGABEDAT; setting one does not touch
                ''' the other.
                ''' </summary>
                Public Property FREIGABEUID() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).FREIGABEUIDColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).FREIGABEUIDColumn, Value)
                    End Set
                End Property

                Public Property SAMMELZHL() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).SAMMELZHLColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).SAMMELZHLColumn, Value)
                    End Set
                End Property

                Public Property QUIERSTELLEN() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).QUIERSTELLENColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).QUIERSTELLENColumn, Value)
                    End Set
                End Property

                Public Property AMTAZ() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).AMTAZColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).AMTAZColumn, Value)
                    End Set
                End Property

                Public Property ZHLLISTNR() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).ZHLLISTNRColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).ZHLLISTNRColumn, Value)
                    End Set
                End Property

                Public Property ISMUSTERMASKE() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).ISMUSTERMASKEColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).ISMUSTERMASKEColumn, Value)
                    End Set
                End Property

                Public Property MUSTERBEZEICHNUNG() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).MUSTERBEZEICHNUNGColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).MUSTERBEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Property RGGUTGESCHRIEBEN() As System.Int32
                    Get
                        Return Me.Get(Of System.Int32)(DirectCast(_container, MAGE__MAGETable).RGGUTGESCHRIEBENColumn)
                    End Get
                    Set(ByVal Value As System.Int32)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).RGGUTGESCHRIEBENColumn, Value)
                    End Set
                End Property

                Public Property BEMERKUNG() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).BEMERKUNGColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).BEMERKUNGColumn, Value)
                    End Set
                End Property

                Public Property OPKOKY() As System.String
                    Get
                        Return Me.Get(Of System.String)(DirectCast(_container, MAGE__MAGETable).OPKOKYColumn)
                    End Get
                    Set(ByVal Value As System.String)
                        Me.Set(DirectCast(_container, MAGE__MAGETable).OPKOKYColumn, Value)
                    End Set
                End Property

#Region "Parent Relations"



#End Region

#Region "Child Relations"

                ''' <summary>
                ''' Find-or-create accessor for this row's MAGE__AMTBETRAGBER child. It fetches the
                ''' child table by name and asks that table's REFPKEY index for the rows whose
                ''' REFPKEY equals this row's PKEY, then returns the first match. With no match it
                ''' builds a child row, gives it its own key and the back-reference, and adds it to
                ''' the child table. As a result, the first read of this property, or of any value
                ''' property built on it, inserts a child row.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTBETRAGBER_Row() As MAGE__AMTBETRAGBERTable.MAGE__AMTBETRAGBERRow
                    Get
                        ' The name string must match a child table built in CreateChildTables.
                        ' CType converts the result to the typed table and throws
                        ' InvalidCastException if the name resolves to a table of another type.
                        Dim table As MAGE__AMTBETRAGBERTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTBETRAGBER"), MAGE__AMTBETRAGBERTable)
                        ' Count is read straight away below, so this lookup is expected to return
                        ' a collection, not Nothing, for a PKEY that has no child rows.
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        ' Only the first match is used; if two child rows carry this REFPKEY,
                        ' every property that goes through this accessor sees only Rows(0).
                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            ' The new row is filled before AddRow, so both keys are already in
                            ' place when the child table receives it.
                            Dim result As MAGE__AMTBETRAGBERTable.MAGE__AMTBETRAGBERRow = table.NewRow
                            ' Guid format "N" gives 32 hexadecimal digits with no hyphens or
                            ' braces, where the default form has 36 characters. This assignment
                            ' replaces any key NewRow may have placed in PKEY.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' This back-reference is what the REFPKEY lookup above matches on, so
                            ' the next read returns this row instead of creating another.
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB; because it goes through the
                ''' find-or-create accessor, the child row is never Nothing. The setter writes only
                ''' when CommonFunctions.Compare.String reports the stored and new strings as
                ''' different, and then sets VALUEDB and VALUE to the same string.
                ''' </summary>
                Public Property MAGE__AMTBETRAGBER() As System.String
                    Get
                        Return Me.MAGE__AMTBETRAGBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTBETRAGBER_Row
                        ' Example: VALUEDB is "A" and VALUE holds a longer text. Setting "A" skips
                        ' the block, so that text survives. Setting "B" makes both VALUEDB and
                        ' VALUE "B", replacing the text until other code writes VALUE.
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE. The setter above copies VALUEDB into it, so any
                ''' different text there has to come from code outside this class. Reading it can
                ''' still add a child row through the accessor.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTBETRAGBER_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTBETRAGBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern as MAGE__AMTBETRAGBER_Row, here for the
                ''' MAGE__AMTCODEBER child table. When editing, the name string, the typed table and
                ''' the typed row class must agree.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTCODEBER_Row() As MAGE__AMTCODEBERTable.MAGE__AMTCODEBERRow
                    Get
                        Dim table As MAGE__AMTCODEBERTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTCODEBER"), MAGE__AMTCODEBERTable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTCODEBERTable.MAGE__AMTCODEBERRow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB; on a change, the setter writes the same string to VALUEDB and
                ''' VALUE, exactly as MAGE__AMTBETRAGBER does.
                ''' </summary>
                Public Property MAGE__AMTCODEBER() As System.String
                    Get
                        Return Me.MAGE__AMTCODEBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTCODEBER_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTCODEBER child; reading it may create that child row.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTCODEBER_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTCODEBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the MAGE__AMTFAKTORBER child, keyed by this row's
                ''' PKEY through the child's REFPKEY index.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTFAKTORBER_Row() As MAGE__AMTFAKTORBERTable.MAGE__AMTFAKTORBERRow
                    Get
                        Dim table As MAGE__AMTFAKTORBERTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTFAKTORBER"), MAGE__AMTFAKTORBERTable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTFAKTORBERTable.MAGE__AMTFAKTORBERRow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' The value is stored as a String in VALUEDB, with no numeric parsing in this
                ''' class; a write with an unchanged value is skipped entirely.
                ''' </summary>
                Public Property MAGE__AMTFAKTORBER() As System.String
                    Get
                        Return Me.MAGE__AMTFAKTORBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTFAKTORBER_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTFAKTORBER child, which the setter above overwrites with
                ''' the raw string on every real change.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTFAKTORBER_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTFAKTORBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the MAGE__AMTID child. It follows the same lookup,
                ''' key generation and AddRow order as the accessors above.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTID_Row() As MAGE__AMTIDTable.MAGE__AMTIDRow
                    Get
                        Dim table As MAGE__AMTIDTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTID"), MAGE__AMTIDTable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTIDTable.MAGE__AMTIDRow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the MAGE__AMTID child. A change also copies the
                ''' string into VALUE, so MAGE__AMTID_DESC equals the new value right after a write.
                ''' </summary>
                Public Property MAGE__AMTID() As System.String
                    Get
                        Return Me.MAGE__AMTID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTID_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTID child; reading it goes through the find-or-create
                ''' accessor.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTID_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the MAGE__AMTQUIUID child, whose value setter below
                ''' differs from the others.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTQUIUID_Row() As MAGE__AMTQUIUIDTable.MAGE__AMTQUIUIDRow
                    Get
                        Dim table As MAGE__AMTQUIUIDTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTQUIUID"), MAGE__AMTQUIUIDTable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTQUIUIDTable.MAGE__AMTQUIUIDRow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' Unlike the other child-backed setters, a real change here also clears VALUE1 on
                ''' the child row, besides setting VALUEDB and VALUE.
                ''' </summary>
                Public Property MAGE__AMTQUIUID() As System.String
                    Get
                        Return Me.MAGE__AMTQUIUID_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTQUIUID_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                            ' VALUE1 is set to Nothing only when the value changes; writing the
                            ' current value skips the whole block and leaves VALUE1 as it was.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTQUIUID child; VALUE1 is not exposed by any property in
                ''' this class.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTQUIUID_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTQUIUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the MAGE__AMTZHLART child, keyed by PKEY in the same
                ''' way as the accessors above.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLART_Row() As MAGE__AMTZHLARTTable.MAGE__AMTZHLARTRow
                    Get
                        Dim table As MAGE__AMTZHLARTTable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTZHLART"), MAGE__AMTZHLARTTable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTZHLARTTable.MAGE__AMTZHLARTRow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' The getter reads VALUEDB of the MAGE__AMTZHLART child. The setter reaches the
                ''' child through the accessor before comparing, so the child row is created even
                ''' when the new value turns out equal.
                ''' </summary>
                Public Property MAGE__AMTZHLART() As System.String
                    Get
                        Return Me.MAGE__AMTZHLART_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTZHLART_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTZHLART child; it matches VALUEDB after any write through
                ''' the property above.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLART_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTZHLART_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the MAGE__AMTZHLFREIGABE child; the new child's PKEY
                ''' is a fresh GUID string, and its REFPKEY is this row's PKEY.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLFREIGABE_Row() As MAGE__AMTZHLFREIGABETable.MAGE__AMTZHLFREIGABERow
                    Get
                        Dim table As MAGE__AMTZHLFREIGABETable = CType(MyBase.GetSafeChildTableProperties("MAGE__AMTZHLFREIGABE"), MAGE__AMTZHLFREIGABETable)
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        If (Rows.Count <> 0) Then
                            Return Rows(0)
                        Else
                            Dim result As MAGE__AMTZHLFREIGABETable.MAGE__AMTZHLFREIGABERow = table.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY

                            table.AddRow(result)
                            Return result
                        End If

                    End Get
                End Property

                ''' <summary>
                ''' Stores the MAGE__AMTZHLFREIGABE value as a string in VALUEDB. The change test
                ''' and the paired VALUE write follow the same rules as the other child-backed
                ''' setters.
                ''' </summary>
                Public Property MAGE__AMTZHLFREIGABE() As System.String
                    Get
                        Return Me.MAGE__AMTZHLFREIGABE_Row.VALUEDB
                    End Get
                    Set(ByVal Value As System.String)
                        Dim row = Me.MAGE__AMTZHLFREIGABE_Row
                        If CommonFunctions.Compare.String(row.VALUEDB, Value) = False Then
                            row.VALUEDB = Value
                            row.VALUE = Value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the MAGE__AMTZHLFREIGABE child; like every _DESC property here, it is
                ''' read-only and adds a child row if none exists yet.
                ''' </summary>
                Public ReadOnly Property MAGE__AMTZHLFREIGABE_DESC() As System.String
                    Get
                        Return Me.MAGE__AMTZHLFREIGABE_Row.VALUE
                    End Get
                End Property


#End Region
            End Class

#End Region

        End Class

    End Class

End Namespace
