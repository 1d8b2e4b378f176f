' Gives each BV_DTABANKBERRow a set of string properties, each backed by one row in a named child
' table that is linked to the parent by REFPKEY equal to the parent's PKEY. Each *_Row property
' looks the child row up through the child table's REFPKEY index and, when none is found, creates,
' keys and adds one, so even reading a value property can add rows to a child table. Each value
' setter writes the same string to both VALUEDB and VALUE; the plain property reads VALUEDB and
' its _DESC partner reads VALUE. The two table classes at the end, DTABANKBEZBERTable and
' DTABANKSTRBERTable, declare an eight-column layout and give every new row a primary key taken
' from its RowIdentifier.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports System.Xml.Serialization

Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.P7
Imports PO7DataClassLibrary.BaseTypes.Basic

Imports PatConstants

Imports PO7DataClassLibrary.DataClasses.DTA_BANK_BERManagement

Imports StringHlp

Namespace BaseTypes.P6.ADRS
    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class BV_DTABANKBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class BV_DTABANKBERRow
                Inherits ObroFen.Data.ModelRow

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTABANKBLZBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTABANKBLZBER_Row() As DTABANKBLZBERTable.DTABANKBLZBERRow
                    Get
                        ' The child table is found by its name string; DirectCast throws
                        ' InvalidCastException if the table registered under that name is not a
                        ' DTABANKBLZBERTable, and should the lookup return Nothing, the next line
                        ' fails with a NullReferenceException.
                        Dim ChildTableProperties As DTABANKBLZBERTable = DirectCast(GetSafeChildTableProperties("DTABANKBLZBER"), DTABANKBLZBERTable)

                        ' The index is built on the child's REFPKEY column and queried with this
                        ' row's PKEY, so ChildRows holds exactly the child rows that point back at
                        ' this parent row; an empty collection means no child row exists yet.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTABANKBLZBERTable.DTABANKBLZBERRow
                        ' Only the first match is used; if several child rows share this REFPKEY,
                        ' the others are never read or written through these properties.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTABANKBLZBERTable.DTABANKBLZBERRow)
                        Else
                            ' No child row exists yet, so one is created on demand; this is why a
                            ' plain read of DTABANKBLZ or DTABANKBLZ_DESC can add a row to the
                            ' child table.
                            result = DirectCast(ChildTableProperties.NewRow(), DTABANKBLZBERTable.DTABANKBLZBERRow)

                            ' The "N" format gives 32 lowercase hex digits with no hyphens, so
                            ' each created child row gets its own key, distinct from this parent's
                            ' PKEY.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to the parent's PKEY is what makes the index lookup
                            ' above return this row on the next call; if PKEY were still Nothing
                            ' here, the child would be linked to Nothing.
                            result.REFPKEY = PKEY

                            ' Without AddRow the new row would not belong to the child table,
                            ' every read would build another detached row, and any value written
                            ' to it would be lost on the next access.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Bankleitzahl
                ''' </summary>
                ''' <returns>The property value.</returns>
                ''' <remarks>Bankleitzahl</remarks>
                <Description("Bankleitzahl")>
                Public Property DTABANKBLZ() As String
                    Get
                        ' Goes through DTABANKBLZBER_Row on every call, so the child lookup (and
                        ' possibly a row creation) happens on every read, not once per parent row.
                        Return DTABANKBLZBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates DTABANKBLZBER_Row once, so both columns below are written
                        ' on the same child row rather than on two separate lookups.
                        With DTABANKBLZBER_Row
                            ' The write happens only when CommonFunctions.Compare.String reports a
                            ' difference, so assigning the value the row already holds leaves both
                            ' columns untouched.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                ' VALUEDB and VALUE get the same string; after a set through this
                                ' property, DTABANKBLZ and DTABANKBLZ_DESC return equal values,
                                ' and they differ only when VALUE is written some other way.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                ''' <remarks>Bankleitzahl</remarks>
                <Description("Beschreibung")>
                Public ReadOnly Property DTABANKBLZ_DESC() As String
                    Get
                        ' Reads VALUE instead of VALUEDB; there is no setter, so this text changes
                        ' only through the DTABANKBLZ setter or direct writes on the child row.
                        Return DTABANKBLZBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTABANKKTONRBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTABANKKTONRBER_Row() As DTABANKKTONRBERTable.DTABANKKTONRBERRow
                    Get
                        ' Same lookup-or-create pattern as DTABANKBLZBER_Row, aimed at the
                        ' "DTABANKKTONRBER" child table; the name string must match the one the
                        ' child table was registered under or the cast fails.
                        Dim ChildTableProperties As DTABANKKTONRBERTable = DirectCast(GetSafeChildTableProperties("DTABANKKTONRBER"), DTABANKKTONRBERTable)

                        ' Matching is by exact key: a parent with PKEY "abc" finds only child rows
                        ' whose REFPKEY column holds "abc".
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTABANKKTONRBERTable.DTABANKKTONRBERRow
                        ' A count of zero falls through to creating a row; any count of one or
                        ' more returns the first row.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTABANKKTONRBERTable.DTABANKKTONRBERRow)
                        Else
                            ' NewRow returns the table's base row type, so the cast to
                            ' DTABANKKTONRBERRow relies on the table producing rows of that class.
                            result = DirectCast(ChildTableProperties.NewRow(), DTABANKKTONRBERTable.DTABANKKTONRBERRow)

                            ' A fresh GUID per created row keeps child keys from colliding when
                            ' many parents each get their own child row.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY

                            ' After this call the row is in the table, so a second read of
                            ' DTABANKKTONR finds it instead of creating another.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Kontonr
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Kontonr")>
                Public Property DTABANKKTONR() As String
                    Get
                        ' Returns Nothing when the child row was just created and VALUEDB has not
                        ' been set yet.
                        Return DTABANKKTONRBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTABANKKTONRBER_Row
                            ' The comparison runs against VALUEDB only; if VALUE already differs
                            ' from VALUEDB, assigning the current VALUEDB does not bring VALUE
                            ' back in line.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTABANKKTONR_DESC() As String
                    Get
                        ' Description side of the account number pair, read from the VALUE column.
                        Return DTABANKKTONRBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTABANKWSLBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTABANKWSLBER_Row() As DTABANKWSLBERTable.DTABANKWSLBERRow
                    Get
                        ' Child table "DTABANKWSLBER" is resolved on every access; nothing is
                        ' cached on the parent row, so the table and index lookups repeat per read
                        ' and per write.
                        Dim ChildTableProperties As DTABANKWSLBERTable = DirectCast(GetSafeChildTableProperties("DTABANKWSLBER"), DTABANKWSLBERTable)

                        ' Uses the same REFPKEY index as the other child tables, keyed by this
                        ' parent's PKEY.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTABANKWSLBERTable.DTABANKWSLBERRow
                        ' Reusing the existing row keeps the one-child-per-field rule for all rows
                        ' created here.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTABANKWSLBERTable.DTABANKWSLBERRow)
                        Else
                            ' Lazily created child row, typed for DTABANKWSLBERTable.
                            result = DirectCast(ChildTableProperties.NewRow(), DTABANKWSLBERTable.DTABANKWSLBERRow)

                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the new row to this parent before it is added.
                            result.REFPKEY = PKEY

                            ' Once added, the row is found through the index on later reads.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Wertstellung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Wertstellung")>
                Public Property DTABANKWSL() As String
                    Get
                        ' Stored value, read from VALUEDB; the getter itself may add an empty
                        ' child row.
                        Return DTABANKWSLBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTABANKWSLBER_Row
                            ' Skips the write when the incoming string matches what VALUEDB
                            ' already holds.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' VALUE follows VALUEDB on every changing write.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTABANKWSL_DESC() As String
                    Get
                        ' Returns VALUE, which equals DTABANKWSL unless VALUE was changed
                        ' elsewhere.
                        Return DTABANKWSLBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTAZAHLARTBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTAZAHLARTBER_Row() As DTAZAHLARTBERTable.DTAZAHLARTBERRow
                    Get
                        ' Resolves and casts the "DTAZAHLARTBER" child table by name.
                        Dim ChildTableProperties As DTAZAHLARTBERTable = DirectCast(GetSafeChildTableProperties("DTAZAHLARTBER"), DTAZAHLARTBERTable)

                        ' Child rows whose REFPKEY equals this row's PKEY.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTAZAHLARTBERTable.DTAZAHLARTBERRow
                        ' Uses the first row when one exists, else builds one.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTAZAHLARTBERTable.DTAZAHLARTBERRow)
                        Else
                            ' On-demand row so DTAZAHLART always has a row to read from and write
                            ' to.
                            result = DirectCast(ChildTableProperties.NewRow(), DTAZAHLARTBERTable.DTAZAHLARTBERRow)

                            ' New unique 32-digit hex key for the child row.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Ties the child row to this parent.
                            result.REFPKEY = PKEY

                            ' Adds the row so it is reused on the next read.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Zahlart
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Zahlart")>
                Public Property DTAZAHLART() As String
                    Get
                        ' Reading goes through DTAZAHLARTBER_Row, so it can add a child row.
                        Return DTAZAHLARTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTAZAHLARTBER_Row
                            ' Equal values leave the child row unchanged.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' Keeps VALUE and VALUEDB in step after a changing write.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTAZAHLART_DESC() As String
                    Get
                        ' Text side of the field, read from VALUE.
                        Return DTAZAHLARTBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTAWEISUNGBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTAWEISUNGBER_Row() As DTAWEISUNGBERTable.DTAWEISUNGBERRow
                    Get
                        ' Looks up the "DTAWEISUNGBER" child table and casts it to its typed
                        ' class.
                        Dim ChildTableProperties As DTAWEISUNGBERTable = DirectCast(GetSafeChildTableProperties("DTAWEISUNGBER"), DTAWEISUNGBERTable)

                        ' Rows in that table that point back at this parent.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTAWEISUNGBERTable.DTAWEISUNGBERRow
                        ' Existing row reused when present.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTAWEISUNGBERTable.DTAWEISUNGBERRow)
                        Else
                            ' Otherwise a new child row is created.
                            result = DirectCast(ChildTableProperties.NewRow(), DTAWEISUNGBERTable.DTAWEISUNGBERRow)

                            ' Own GUID key, 32 hex digits.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Parent link set before the row is added.
                            result.REFPKEY = PKEY

                            ' Added so the lookup above returns it from now on.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Weisung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Weisung")>
                Public Property DTAWEISUNG() As String
                    Get
                        ' VALUEDB holds the stored value.
                        Return DTAWEISUNGBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTAWEISUNGBER_Row
                            ' Writes only on a real change, as reported by Compare.String.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' Both columns carry the same string after a changing write.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTAWEISUNG_DESC() As String
                    Get
                        ' Reads VALUE for the description.
                        Return DTAWEISUNGBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTAKOSTVERBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTAKOSTVERBER_Row() As DTAKOSTVERBERTable.DTAKOSTVERBERRow
                    Get
                        ' Resolves the "DTAKOSTVERBER" child table by name.
                        Dim ChildTableProperties As DTAKOSTVERBERTable = DirectCast(GetSafeChildTableProperties("DTAKOSTVERBER"), DTAKOSTVERBERTable)

                        ' Parent-to-child lookup through REFPKEY.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTAKOSTVERBERTable.DTAKOSTVERBERRow
                        ' First matching child row, if any.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTAKOSTVERBERTable.DTAKOSTVERBERRow)
                        Else
                            ' New child row when none matched.
                            result = DirectCast(ChildTableProperties.NewRow(), DTAKOSTVERBERTable.DTAKOSTVERBERRow)

                            ' Fresh GUID as the child key.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the child to this parent.
                            result.REFPKEY = PKEY

                            ' Child row joins the table.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Kostenverantwortlicher
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Kostenverantwortlicher")>
                Public Property DTAKOSTVER() As String
                    Get
                        ' Stored value from VALUEDB.
                        Return DTAKOSTVERBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTAKOSTVERBER_Row
                            ' Unchanged values are not written.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' VALUE mirrors VALUEDB after a changing write.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTAKOSTVER_DESC() As String
                    Get
                        ' Description text from VALUE.
                        Return DTAKOSTVERBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTAMNDNRBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTAMNDNRBER_Row() As DTAMNDNRBERTable.DTAMNDNRBERRow
                    Get
                        ' Resolves the "DTAMNDNRBER" child table by name.
                        Dim ChildTableProperties As DTAMNDNRBERTable = DirectCast(GetSafeChildTableProperties("DTAMNDNRBER"), DTAMNDNRBERTable)

                        ' Finds this parent's rows in it through the REFPKEY index.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTAMNDNRBERTable.DTAMNDNRBERRow
                        ' Reuses the first match.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTAMNDNRBERTable.DTAMNDNRBERRow)
                        Else
                            ' Creates a child row when none is found.
                            result = DirectCast(ChildTableProperties.NewRow(), DTAMNDNRBERTable.DTAMNDNRBERRow)

                            ' New GUID key in "N" form.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Points the child at this parent.
                            result.REFPKEY = PKEY

                            ' Adds it so later reads reuse it.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Mandantennummer
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Mandantennummer")>
                Public Property DTAMNDNR() As String
                    Get
                        ' Reads VALUEDB of the child row.
                        Return DTAMNDNRBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTAMNDNRBER_Row
                            ' Writes only if the value changes.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' VALUE gets the same string as VALUEDB.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTAMNDNR_DESC() As String
                    Get
                        ' Returns VALUE as the description.
                        Return DTAMNDNRBER_Row.VALUE
                    End Get
                End Property

                '-------------------------------------------------------------------------------------------------
                '----> BV_DTABANKBER -> DTAMNDDTBER
                '-------------------------------------------------------------------------------------------------
                Public ReadOnly Property DTAMNDDTBER_Row() As DTAMNDDTBERTable.DTAMNDDTBERRow
                    Get
                        ' Resolves the "DTAMNDDTBER" child table by name.
                        Dim ChildTableProperties As DTAMNDDTBERTable = DirectCast(GetSafeChildTableProperties("DTAMNDDTBER"), DTAMNDDTBERTable)

                        ' Index lookup of this parent's child rows.
                        Dim ChildRows As ModelRowCollection = ChildTableProperties.IndexContainer.GetIndex(ChildTableProperties.REFPKEYColumn).Rows(PKEY)

                        Dim result As DTAMNDDTBERTable.DTAMNDDTBERRow
                        ' Reuses an existing row when found.
                        If (ChildRows.Count <> 0) Then
                            result = DirectCast(ChildRows(0), DTAMNDDTBERTable.DTAMNDDTBERRow)
                        Else
                            ' Builds a new typed child row otherwise.
                            result = DirectCast(ChildTableProperties.NewRow(), DTAMNDDTBERTable.DTAMNDDTBERRow)

                            ' Unique key for the new row.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' Sets the parent link.
                            result.REFPKEY = PKEY

                            ' Registers the row in the child table.
                            ChildTableProperties.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property
                ''' <summary>
                ''' Mandantendaten
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Mandantendaten")>
                Public Property DTAMNDDT() As String
                    Get
                        ' Value read from VALUEDB.
                        Return DTAMNDDTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With DTAMNDDTBER_Row
                            ' No write when the string is unchanged.
                            If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                ' VALUE and VALUEDB kept equal on change.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Beschreibung
                ''' </summary>
                ''' <returns>The property value.</returns>
                <Description("Beschreibung")>
                Public ReadOnly Property DTAMNDDT_DESC() As String
                    Get
                        ' Description read from VALUE.
                        Return DTAMNDDTBER_Row.VALUE
                    End Get
                End Property

            End Class
        End Class

        '-------------------------------------------------------------------------------------------------
        '----> BV_DTABANKBER -> DTABANKBEZBER
        '-------------------------------------------------------------------------------------------------
        Public Class DTABANKBEZBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Marked IsPKey, so this is the column the table treats as its key; its default is
            ''' Nothing until InitRow fills it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the parent row's PKEY; a child row with REFPKEY Nothing is not found by any
            ''' parent lookup by key.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' Integer column defaulting to 0, the only non-string column of the eight.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' VALUE and VALUEDB below are the pair the parent row's value and _DESC properties
            ''' read and write.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Parameterless constructor used by Clone; it passes no parent table to the base
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DTABANKBEZBER")

                ' In VB the field initializers above run after MyBase.New and before this line, so
                ' every column field is already built when AddColumns reads it.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table is set up as a child of a BV_DTABANKBERTable.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
                MyBase.New("DTABANKBEZBER", parentTable)

                ' Columns are registered before InitClass runs, in the same order as in the
                ' parameterless constructor.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new, empty instance through the protected constructor and passes it to
            ''' InitClone to fill.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DTABANKBEZBERTable)
            End Function

            ''' <summary>
            ''' The order of the Add calls fixes the order of the columns in the Columns collection;
            ''' PKEY comes first and VALUEDB last.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Every new row gets its primary key column set to its RowIdentifier, so a row from
            ''' NewRow already has a key before any caller sets PKEY itself.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row bound to this table and runs it through InitRow, so the caller
            ''' receives a keyed DTABANKBEZBERRow as a ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DTABANKBEZBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports the nested row class, matching the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(Global.PO7DataClassLibrary.BaseTypes.P6.ADRS.BV_DTABANKBERView.DTABANKBEZBERTable.DTABANKBEZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a plain table, as opposed to the other kinds enumTableKind offers.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Table
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties all read and write through the column fields of its
            ''' owning DTABANKBEZBERTable.
            ''' </summary>
            Public Class DTABANKBEZBERRow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The constructor accepts only a DTABANKBEZBERTable, which is what lets the
                ''' DirectCast of _container in the properties succeed.
                ''' </summary>
                Public Sub New(ByVal table As DTABANKBEZBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' _container is cast to the owning table to reach its column field; the
                        ' typed [Get] then returns the value stored for that column on this row.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes go through the base [Set] for the PKEY column; InitRow has
                        ' already filled this column when the row came from NewRow.
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' Parent key read back from the REFPKEY column.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing REFPKEY moves this row under another parent for REFPKEY-based
                        ' lookups.
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' Returns 0 for a row whose IDX was never set, since that is the column
                        ' default.
                        Return [Get](Of Integer)(DirectCast(_container, DTABANKBEZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, DTABANKBEZBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        ' Description text column, read by the parent's _DESC properties.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Plain write; keeping VALUE in step with VALUEDB is done by the parent
                        ' row's setters, not here.
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        ' Typed access to VALUEFIC, same pattern as the other columns.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        ' Typed access to VALUEQMODE.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        ' Typed access to VALUEINFOCONDPARAM.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        ' Stored value column, read by the parent row's value properties.
                        Return [Get](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Plain write with no change check; the parent row's setters do that
                        ' comparison before calling it.
                        [Set](Of String)(DirectCast(_container, DTABANKBEZBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        '-------------------------------------------------------------------------------------------------
        '----> BV_DTABANKBER -> DTABANKSTRBER
        '-------------------------------------------------------------------------------------------------
        Partial Public Class DTABANKSTRBERTable


            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Same column layout as DTABANKBEZBERTable, with PKEY again marked as the key column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0, the other columns to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Parameterless constructor, passes only the table name to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DTABANKSTRBER")

                ' Runs after the field initializers, so every column field exists when it is
                ' added.
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used when the table is set up under a BV_DTABANKBERTable parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_DTABANKBERTable)
                MyBase.New("DTABANKSTRBER", parentTable)

                AddColumns()

                ' InitClass runs only after all eight columns are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a new, empty instance built with the protected constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New DTABANKSTRBERTable)
            End Function

            ''' <summary>
            ''' Same column order as in DTABANKBEZBERTable, from PKEY to VALUEDB.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' New rows get their RowIdentifier as primary key, as in DTABANKBEZBERTable.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

        End Class

    End Class

End Namespace
