' Wraps one S018 record row, its child condition rows and several single-value detail rows, and
' defines the CURRENCYID detail table with its row type. Scalar properties read and write columns
' of the owning S018Table through the base [Get]/[Set] calls. Every child group is found through
' the child table's REFPKEY index, keyed by this row's PKEY. The S018ST01 to S018ST03 accessors
' can append rows up to a requested position. The single-value accessors create their one detail
' row on first read, and their string properties write the same text to VALUEDB and VALUE.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PO.S018

    Partial Public Class S018View
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class S018Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class S018Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>In welcher Weise soll eine Dezimalstelle überprüft werden?</summary>
                ''' <remarks>0 Muss, 1 Darf, 2 Darf Nicht</remarks>
                Public Property UNITDECIMAL As Integer
                    Get
                        ' Each scalar property resolves its column through the owning table, so
                        ' the row must belong to an S018Table; CType throws InvalidCastException
                        ' for any other container. The value comes from the base [Get] for that
                        ' exact column instance.
                        Return [Get](CType(_container, S018Table).UNITDECIMALColumn)
                    End Get
                    Set(value As Integer)
                        ' No range check happens in this property, so any Integer, including codes
                        ' outside those listed in the remarks, reaches [Set].
                        [Set](CType(_container, S018Table).UNITDECIMALColumn, value)
                    End Set
                End Property
                ''' <summary> Mindestwert f.d. Einheit d. Produktebene, 10 Stellen 4 Nachkommastellen, z.B. 12345,6789 </summary>
                Public Property UNITMIN As Decimal
                    Get
                        ' Decimal columns follow the same pattern. This property applies no scale
                        ' or digit limit, so a value such as 12345.67891 is handed to [Get]/[Set]
                        ' without rounding here.
                        Return [Get](CType(_container, S018Table).UNITMINColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](CType(_container, S018Table).UNITMINColumn, value)
                    End Set
                End Property
                ''' <summary> Maximalwert f.d. Einheit d. Produktebene </summary>
                Public Property UNITMAX As Decimal
                    Get
                        Return [Get](CType(_container, S018Table).UNITMAXColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](CType(_container, S018Table).UNITMAXColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung</summary>
                Public Property USEUNITMIN As Integer
                    Get
                        Return [Get](CType(_container, S018Table).USEUNITMINColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).USEUNITMINColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung</summary>
                Public Property USEUNITMAX As Integer
                    Get
                        Return [Get](CType(_container, S018Table).USEUNITMAXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).USEUNITMAXColumn, value)
                    End Set
                End Property
                ''' <summary>Muster, das jeden Wert siegen lässt, wenn bereits 0-9 in den Beschreibungsfeldern für die Produktposition vorkommen.<br />Laut Feldbeschreibung wird Wildcard mit #, X, 9 verdeckt, "enthält" verdeckt wird mit 0-9 ohne Leerzeichen</summary>
                Public Property PATTERN As Integer
                    Get
                        Return [Get](CType(_container, S018Table).PATTERNColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).PATTERNColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung</summary>
                Public Property ISATTRIBUTE As Integer
                    Get
                        Return [Get](CType(_container, S018Table).ISATTRIBUTEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).ISATTRIBUTEColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung<br />Definiert im Wertebereich Von, Bis der Z-L-Daten (neben 10 Hz, kg), wie viele Zwischenwerte mittels Verlaufsfarbe dargestellt werden</summary>
                Public Property COLORGRADIENT As Integer
                    Get
                        Return [Get](CType(_container, S018Table).COLORGRADIENTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).COLORGRADIENTColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung<br />Wird als Warnung angezeigt, wenn eingegebene Z-L-Daten (neben 10 Hz, kg) außerhalb der Z-L-Daten liegen.</summary>
                Public Property WITHCOLORSCALE As Integer
                    Get
                        Return [Get](CType(_container, S018Table).WITHCOLORSCALEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).WITHCOLORSCALEColumn, value)
                    End Set
                End Property
                ''' <summary>Keine Bedeutung</summary>
                Public Property COPYMODE As Integer
                    Get
                        Return [Get](CType(_container, S018Table).COPYMODEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).COPYMODEColumn, value)
                    End Set
                End Property
                ''' <summary>Wird nur als Flag verwendet, ob die anderen Daten unter ST01 bis ST03 verwendet werden oder nicht.</summary>
                Public Property DOMAINRESTRICTION As Integer
                    Get
                        Return [Get](CType(_container, S018Table).DOMAINRESTRICTIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property
                ''' <summary>1, wenn Wert nur einmal verwendet werden darf</summary>
                Public Property ONLYONCE As Integer
                    Get
                        Return [Get](CType(_container, S018Table).ONLYONCEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, S018Table).ONLYONCEColumn, value)
                    End Set
                End Property

#Region "S018ST01"

                ''' <summary> S018ST01-Bedingung </summary>
                ''' <param name="rowIndex">Optional: Index beginnend bei 0, Default=0</param>
                ''' <param name="ensureRow">Optional: Flag ob eine eventuell nicht vorhandene, referenzierte Zeile erzeugt werden soll, Default=False</param>
                Default Public ReadOnly Property S018ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As S018ST01View.S018ST01Table.S018ST01Row
                    Get
                        ' Child rows live in a separate table that the base helper looks up by the
                        ' name S018ST01. The CType expects that table to be an S018ST01Table and
                        ' throws otherwise.
                        Dim refTable As S018ST01View.S018ST01Table = CType(GetSafeChildTableProperties("S018ST01"), S018ST01View.S018ST01Table)

                        ' The REFPKEY index returns the rows whose REFPKEY equals this row's PKEY,
                        ' which are all S018ST01 conditions of this record. With keeps that
                        ' collection, so .Count is read again on each test below.
                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            ' rowIndex is zero-based. With 2 child rows, indexes 0 and 1 return
                            ' existing rows, and 2 falls through to the create-or-Nothing
                            ' branches.
                            If .Count > rowIndex Then
                                Return CType(.Item(rowIndex), S018ST01View.S018ST01Table.S018ST01Row)
                            ElseIf ensureRow Then
                                Dim result As S018ST01View.S018ST01Table.S018ST01Row = Nothing
                                ' Appends rows until the position exists, filling any gap: with 1
                                ' existing row and rowIndex 3, rows with IDX 1, 2 and 3 are added.
                                ' The loop ends only because AddRow makes each new row appear in
                                ' this same index collection, raising .Count.
                                While .Count <= rowIndex
                                    result = CType(refTable.NewRow(), S018ST01View.S018ST01Table.S018ST01Row)
                                    ' Each new child gets a fresh 32-digit hex key (format N has
                                    ' no hyphens). Setting REFPKEY to this record's PKEY is what
                                    ' places it in the index read above.
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' IDX takes the count before the row is added, so it equals
                                    ' the new row's zero-based position in the index collection.
                                    result.IDX = .Count
                                    refTable.AddRow(result)
                                End While
                                ' Only the last row added is returned, and it is the one at
                                ' rowIndex. Gap rows created before it are reachable through
                                ' S018ST01_Rows or smaller indexes.
                                Return result
                            Else
                                ' Without ensureRow, a missing position yields Nothing rather than
                                ' an exception, so callers must check the result.
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>Alle S018ST01-Bedingungen</summary>
                Public ReadOnly Property S018ST01_Rows As IEnumerable(Of S018ST01View.S018ST01Table.S018ST01Row)
                    Get
                        Dim refTable As S018ST01View.S018ST01Table = CType(GetSafeChildTableProperties("S018ST01"), S018ST01View.S018ST01Table)

                        ' Unlike S018ST01_Row, this never adds rows. It only presents the index
                        ' rows typed as S018ST01Row.
                        Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S018ST01View.S018ST01Table.S018ST01Row)
                    End Get
                End Property

#End Region

#Region "S018ST02"

                ''' <summary>S018ST02 -Bedingung </summary>
                ''' <param name="rowIndex">Optional: Index beginnend bei 0, Default=0</param>
                ''' <param name="ensureRow">Optional: Flag ob eine eventuell nicht vorhandene, referenzierte Zeile erzeugt werden soll, Default=False</param>
                Public ReadOnly Property S018ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As S018ST02View.S018ST02Table.S018ST02Row
                    Get
                        ' Same lookup as for S018ST01, against the child table named S018ST02.
                        ' Unlike S018ST01_Row, this property is not the class's Default property,
                        ' so it must be called by name.
                        Dim refTable As S018ST02View.S018ST02Table = CType(GetSafeChildTableProperties("S018ST02"), S018ST02View.S018ST02Table)

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            ' An existing row at the zero-based rowIndex is returned directly.
                            ' Otherwise ensureRow decides between padding the group with new rows
                            ' and returning Nothing.
                            If .Count > rowIndex Then
                                Return CType(.Item(rowIndex), S018ST02View.S018ST02Table.S018ST02Row)
                            ElseIf ensureRow Then
                                Dim result As S018ST02View.S018ST02Table.S018ST02Row = Nothing
                                ' Padding loop as for S018ST01: each new S018ST02 row gets a new
                                ' key, REFPKEY = PKEY and IDX = its position. The loop relies on
                                ' AddRow growing the indexed collection in order to end.
                                While .Count <= rowIndex
                                    result = CType(refTable.NewRow(), S018ST02View.S018ST02Table.S018ST02Row)
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    result.IDX = .Count
                                    refTable.AddRow(result)
                                End While
                                Return result
                            Else
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>Alle S018ST02-Bedingungen</summary>
                Public ReadOnly Property S018ST02_Rows As IEnumerable(Of S018ST02View.S018ST02Table.S018ST02Row)
                    Get
                        Dim refTable As S018ST02View.S018ST02Table = CType(GetSafeChildTableProperties("S018ST02"), S018ST02View.S018ST02Table)

                        ' Read-only enumeration of this record's S018ST02 rows; no rows are
                        ' created.
                        Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S018ST02View.S018ST02Table.S018ST02Row)
                    End Get
                End Property

#End Region

#Region "S018ST03"

                ''' <summary> S018ST03 -Bedingungen </summary>
                ''' <param name="rowIndex">Optional: Index beginnend bei 0, Default=0</param>
                ''' <param name="ensureRow">Optional: Flag ob eine eventuell nicht vorhandene, referenzierte Zeile erzeugt werden soll, Default=False</param>
                Public ReadOnly Property S018ST03_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As S018ST03View.S018ST03Table.S018ST03Row
                    Get
                        ' S018ST03 uses the same pattern. The child table name string must match
                        ' the table the helper returns, since the CType depends on that table's
                        ' type.
                        Dim refTable As S018ST03View.S018ST03Table = CType(GetSafeChildTableProperties("S018ST03"), S018ST03View.S018ST03Table)

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count > rowIndex Then
                                Return CType(.Item(rowIndex), S018ST03View.S018ST03Table.S018ST03Row)
                            ElseIf ensureRow Then
                                Dim result As S018ST03View.S018ST03Table.S018ST03Row = Nothing
                                ' For example, rowIndex 0 on a record with no S018ST03 rows adds
                                ' exactly one row with IDX 0 and returns it.
                                While .Count <= rowIndex
                                    result = CType(refTable.NewRow(), S018ST03View.S018ST03Table.S018ST03Row)
                                    result.PKEY = Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    result.IDX = .Count
                                    refTable.AddRow(result)
                                End While
                                Return result
                            Else
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property
                ''' <summary>Alle S018ST03-Bedingungen</summary>
                Public ReadOnly Property S018ST03_Rows As IEnumerable(Of S018ST03View.S018ST03Table.S018ST03Row)
                    Get
                        Dim refTable As S018ST03View.S018ST03Table = CType(GetSafeChildTableProperties("S018ST03"), S018ST03View.S018ST03Table)

                        ' Enumerates this record's S018ST03 rows without creating any.
                        Return refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S018ST03View.S018ST03Table.S018ST03Row)
                    End Get
                End Property

#End Region

#Region "USERDATAENIDBER"

                ''' <summary>Last Modified By</summary>
                Public ReadOnly Property USERDATAENIDBER_Row As S018View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' The helper result is assigned without CType, so this line depends on
                        ' implicit narrowing conversion to USERDATAENIDBERTable, which VB allows
                        ' only with Option Strict Off. The same holds for the .Item(0) return
                        ' below.
                        Dim refTable As S018View.USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            ' This group holds one value per record. Only the first matching row
                            ' is used, and any further rows with the same REFPKEY are ignored.
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        ' Reaching this point means no row exists yet, so reading the property
                        ' creates and adds one. The getter therefore never returns Nothing, but it
                        ' does change the child table on first read.
                        Dim result = CType(refTable.NewRow, S018View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' Unlike the S018ST01 to S018ST03 rows, IDX is not set here and keeps
                        ' whatever value NewRow leaves in it.
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>Last Modified By</summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Reading LastModifiedBy goes through USERDATAENIDBER_Row, so even a read
                        ' adds an empty child row when none exists.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = USERDATAENIDBER_Row
                        ' The write happens only when the stored VALUEDB differs under the shared
                        ' string comparison. Setting the current value again therefore leaves the
                        ' row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            ' VALUE is kept equal to VALUEDB on every change made here, so
                            ' LastModifiedBy_DESC shows the new text until something else writes
                            ' VALUE.
                            refRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>Last Modified By</summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Returns the VALUE column, not VALUEDB. The two differ only when VALUE is
                        ' written outside this setter.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#Region "USERDATZUIDBER"

                ''' <summary>Bearbeiter</summary>
                Public ReadOnly Property USERDATZUIDBER_Row As S018View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same single-row pattern as USERDATAENIDBER, for the child table named
                        ' USERDATZUIDBER, with the same implicit conversion of the helper result.
                        Dim refTable As S018View.USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        Dim result = CType(refTable.NewRow, S018View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>Bearbeiter</summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = USERDATZUIDBER_Row
                        ' Author is stored in VALUEDB and mirrored into VALUE. A value that
                        ' compares equal skips both writes.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>Bearbeiter</summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#Region "CURRENCYID"

                ''' <summary>IDENT_CURRENCY</summary>
                Public ReadOnly Property CURRENCYID_Row As S018View.CURRENCYIDTable.CURRENCYIDRow
                    Get
                        ' CURRENCYID rows live in the CURRENCYIDTable defined below. This
                        ' assignment works only if the helper's table for that name is of that
                        ' type.
                        Dim refTable As S018View.CURRENCYIDTable = GetSafeChildTableProperties("CURRENCYID")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        ' CURRENCYIDTable.NewRow builds the row and runs InitRow on it. This
                        ' getter then overwrites PKEY with a new key and adds the row with AddRow.
                        Dim result = CType(refTable.NewRow, S018View.CURRENCYIDTable.CURRENCYIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>IDENT_CURRENCY</summary>
                Public Property CURRENCYID As String
                    Get
                        Return CURRENCYID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = CURRENCYID_Row
                        ' CURRENCYID follows the LastModifiedBy setter: it compares against
                        ' VALUEDB, then writes VALUEDB and VALUE together.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>IDENT_CURRENCY</summary>
                Public ReadOnly Property CURRENCYID_DESC As String
                    Get
                        ' The DESC form reads VALUE of the same detail row, creating that row
                        ' first if needed.
                        Return CURRENCYID_Row.VALUE
                    End Get
                End Property

#End Region

#Region "INSTEADOFNULL"

                ''' <summary>INSTEADOFNULL</summary>
                Public ReadOnly Property INSTEADOFNULL_Row As S018View.INSTEADOFNULLTable.INSTEADOFNULLRow
                    Get
                        ' INSTEADOFNULL keeps its value in its own detail row, which is found or
                        ' created the same way as the other single-value groups.
                        Dim refTable As S018View.INSTEADOFNULLTable = GetSafeChildTableProperties("INSTEADOFNULL")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        Dim result = CType(refTable.NewRow, S018View.INSTEADOFNULLTable.INSTEADOFNULLRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary>INSTEADOFNULL</summary>
                Public Property INSTEADOFNULL As String
                    Get
                        Return INSTEADOFNULL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = INSTEADOFNULL_Row
                        ' Only a changed value is written; afterwards VALUE mirrors VALUEDB.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>INSTEADOFNULL</summary>
                Public ReadOnly Property INSTEADOFNULL_DESC As String
                    Get
                        Return INSTEADOFNULL_Row.VALUE
                    End Get
                End Property

#End Region

#Region "UNITID"

                ''' <summary> Einheit für die Produktebene</summary>
                Public ReadOnly Property UNITID_Row As S018View.UNITIDTable.UNITIDRow
                    Get
                        ' UNITID has a single detail row per record. Reading UNITID, UNITID_DESC
                        ' or UNITID_Row all goes through this getter, so any of them can create
                        ' the row.
                        Dim refTable As S018View.UNITIDTable = GetSafeChildTableProperties("UNITID")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        Dim result = CType(refTable.NewRow, S018View.UNITIDTable.UNITIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary> Einheit für die Produktebene</summary>
                Public Property UNITID As String
                    Get
                        Return UNITID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = UNITID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary> Einheit für die Produktebene</summary>
                Public ReadOnly Property UNITID_DESC As String
                    Get
                        Return UNITID_Row.VALUE
                    End Get
                End Property

#End Region

#Region "VARFIELDCONTEXT"

                ''' <summary> Text-Variable, f.d. am Produktplatz unterhalb der Version (L Edit) Werte eingegeben werden können</summary>
                Public ReadOnly Property VARFIELDCONTEXT_Row As S018View.VARFIELDCONTEXTTable.VARFIELDCONTEXTRow
                    Get
                        ' VARFIELDCONTEXT uses the single-row pattern, but its row carries extra
                        ' VALUE1 and VALUE2 columns that the setter handles.
                        Dim refTable As S018View.VARFIELDCONTEXTTable = GetSafeChildTableProperties("VARFIELDCONTEXT")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        Dim result = CType(refTable.NewRow, S018View.VARFIELDCONTEXTTable.VARFIELDCONTEXTRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary> Text-Variable, f.d. am Produktplatz unterhalb der Version (L Edit) Werte eingegeben werden können</summary>
                Public Property VARFIELDCONTEXT As String
                    Get
                        Return VARFIELDCONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = VARFIELDCONTEXT_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                            ' On a changed value, VALUE1 and VALUE2 are reset to Nothing so no
                            ' earlier values remain beside the new VALUEDB. An unchanged value
                            ' keeps them.
                            refRow.VALUE1 = Nothing
                            refRow.VALUE2 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary> Text-Variable, f.d. am Produktplatz unterhalb der Version (L Edit) Werte eingegeben werden können</summary>
                Public ReadOnly Property VARFIELDCONTEXT_DESC As String
                    Get
                        Return VARFIELDCONTEXT_Row.VALUE
                    End Get
                End Property

#End Region

#Region "VZDFID"

                ''' <summary> Verteiler-Id</summary>
                Public ReadOnly Property VZDFID_Row As S018View.VZDFIDTable.VZDFIDRow
                    Get
                        ' The VZDFID detail row is found or created like the other single-value
                        ' groups.
                        Dim refTable As S018View.VZDFIDTable = GetSafeChildTableProperties("VZDFID")

                        With refTable.IndexContainer.GetIndex(refTable.REFPKEYColumn).Rows(PKEY)
                            If .Count <> 0 Then
                                Return .Item(0)
                            End If
                        End With

                        Dim result = CType(refTable.NewRow, S018View.VZDFIDTable.VZDFIDRow)
                        result.PKEY = Guid.NewGuid.ToString("N")
                        result.REFPKEY = PKEY

                        refTable.AddRow(result)
                        Return result
                    End Get
                End Property

                ''' <summary> Verteiler-Id</summary>
                Public Property VZDFID As String
                    Get
                        Return VZDFID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim refRow = VZDFID_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(refRow.VALUEDB, value) Then
                            refRow.VALUEDB = value
                            refRow.VALUE = value
                            ' Changing VZDFID clears three extra columns, VALUE1 to VALUE3, one
                            ' more than VARFIELDCONTEXT. Setting the same value clears nothing.
                            refRow.VALUE1 = Nothing
                            refRow.VALUE2 = Nothing
                            refRow.VALUE3 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary> Verteiler-Id</summary>
                Public ReadOnly Property VZDFID_DESC As String
                    Get
                        ' VALUE of the VZDFID row, which equals VZDFID after any change made
                        ' through the setter above.
                        Return VZDFID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class

        ''' <summary>IDENT_CURRENCY</summary>
        Public Class CURRENCYIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects are per-table instance fields, and rows find their data through these
            ''' exact instances, so AddColumns must register them. PKEY is flagged as the primary
            ''' key.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning S018 row. S018Row reads this table through the
            ''' index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' The CURRENCYID_Row getter never sets IDX when it creates rows.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' VALUEDB is the column read by the CURRENCYID property; VALUE holds the mirrored
            ''' copy.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' The parameterless constructor builds a table without a parent table and is used by
            ''' Clone. Because it is Protected, outside code must supply an S018Table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CURRENCYID")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The public constructor ties the table to its S018Table parent. Both constructors run
            ''' AddColumns before InitClass, so the columns are in place when InitClass runs.
            ''' </summary>
            Public Sub New(ByVal parentTable As S018Table)
                MyBase.New("CURRENCYID", parentTable)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone starts from a parentless instance and lets InitClone fill it. The new
                ' instance has its own column field objects, not the source table's.
                Return InitClone(New CURRENCYIDTable())
            End Function

            Protected Sub AddColumns()
                ' Columns are added in declaration order. A new column field must also be added
                ' here, or it stays outside Columns.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Stores the row's RowIdentifier in the primary-key column. When the row is
                ' created through CURRENCYID_Row and the primary key is PKEY, the getter's later
                ' PKEY assignment replaces this value with a GUID string.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates a typed CURRENCYIDRow bound to this table and initialises it. Adding it
                ' to the table is left to the caller, as the CURRENCYID_Row getter does with
                ' AddRow.
                Return InitRow(New CURRENCYIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' RowType names the same class that NewRow creates.
                    Return GetType(CURRENCYIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The table reports itself as a DbDetailTable, the kind used for these
                    ' per-record detail rows of S018Table.
                    Return enumTableKind.DbDetailTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for CURRENCYIDTable. Every property casts _container to CURRENCYIDTable,
            ''' so an instance works only while owned by that table type.
            ''' </summary>
            Public Class CURRENCYIDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As CURRENCYIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Each accessor pairs one property with the column field of the same name,
                        ' and its getter and setter use that same column instance.
                        Return [Get](CType(_container, CURRENCYIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Int32
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](CType(_container, CURRENCYIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, CURRENCYIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, CURRENCYIDTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

    End Class

End Namespace
