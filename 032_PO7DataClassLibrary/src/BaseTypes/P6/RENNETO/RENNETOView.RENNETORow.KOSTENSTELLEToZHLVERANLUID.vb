' RENNETORow reads and writes each of its fields through a separate child table. Each *_Row
' property asks GetSafeChildTableProperties for the named child table. It then looks up this row's
' PKEY in that table's REFPKEY index and returns the first match. When there is no match, it
' creates a row keyed by a new GUID, links it through REFPKEY and adds it to the table. The value
' properties read VALUEDB from that row and, on a change, write both VALUEDB and VALUE, while the
' _DESC properties read VALUE. Because every accessor goes through a *_Row getter, even a read can
' add child rows. ABRCDTable defines a further child table, with its columns, constructors,
' cloning and typed row accessors.
Imports ObroFen.Common
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RENNETO
    Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RENNETOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class RENNETORow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Find-or-create accessor for the KOSTENSTELLE child row linked to this record. It
                ''' is not a pure read: on a record with no linked row, the first call adds a new
                ''' row to the child table, so reading KOSTENSTELLE or KOSTENSTELLE_DESC can also
                ''' grow that table.
                ''' </summary>
                Public ReadOnly Property KOSTENSTELLE_Row() As KOSTENSTELLETable.KOSTENSTELLERow
                    Get
                        Dim childRow As KOSTENSTELLETable.KOSTENSTELLERow
                        ' The child table is looked up by the literal name "KOSTENSTELLE". CType
                        ' throws InvalidCastException if the object returned is not a
                        ' KOSTENSTELLETable, so the name and the cast type must match.
                        Dim childTable As KOSTENSTELLETable = CType(GetSafeChildTableProperties("KOSTENSTELLE"), KOSTENSTELLETable)
                        ' Looks up this record's PKEY in the child table's index over REFPKEY,
                        ' which gives every child row whose REFPKEY equals PKEY, without scanning
                        ' the table.
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        ' No linked row yet, so one is built. Example: a record with PKEY "a1" and
                        ' no child gets a new row with REFPKEY "a1". The next call then finds that
                        ' row through the index, so repeated gets return the same row instead of
                        ' adding more.
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), KOSTENSTELLETable.KOSTENSTELLERow)
                            ' Gives the new child row its own key: a fresh GUID in "N" format, 32
                            ' hex digits without hyphens, which replaces whatever key NewRow gave
                            ' it.
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            ' Linking REFPKEY to this record's PKEY is what lets the index lookup
                            ' above find this row on later calls; a row added without it would not
                            ' be found, and each get would add another.
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            ' If several child rows carry this PKEY, only the first one the index
                            ' returns is read or written; the others are never touched by these
                            ' properties.
                            childRow = CType(childRows.Item(0), KOSTENSTELLETable.KOSTENSTELLERow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' The stored value of KOSTENSTELLE is the VALUEDB column of the linked child row,
                ''' so the getter can create that row as a side effect.
                ''' </summary>
                Public Property KOSTENSTELLE() As String
                    Get
                        Return Me.KOSTENSTELLE_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The linked row is fetched once, so the comparison and both assignments
                        ' below work on the same row object.
                        Dim row As KOSTENSTELLETable.KOSTENSTELLERow = Me.KOSTENSTELLE_Row

                        ' The row is written only when Compare.String reports the stored and new
                        ' values as different, so assigning the current value again leaves the
                        ' child row unchanged.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            ' VALUE is overwritten with the same value as VALUEDB. After a write
                            ' through this setter, KOSTENSTELLE_DESC therefore returns the raw
                            ' value until something else sets VALUE.
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. It can differ from KOSTENSTELLE only when VALUE
                ''' has been set outside this class's setter.
                ''' </summary>
                Public ReadOnly Property KOSTENSTELLE_DESC() As String
                    Get
                        Return Me.KOSTENSTELLE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The same find-or-create pattern as KOSTENSTELLE_Row, against the child table
                ''' named "RGAUSGNR", with the same side effect of adding a row on first access.
                ''' </summary>
                Public ReadOnly Property RGAUSGNR_Row() As RGAUSGNRTable.RGAUSGNRRow
                    Get
                        Dim childRow As RGAUSGNRTable.RGAUSGNRRow
                        Dim childTable As RGAUSGNRTable = CType(GetSafeChildTableProperties("RGAUSGNR"), RGAUSGNRTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), RGAUSGNRTable.RGAUSGNRRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), RGAUSGNRTable.RGAUSGNRRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' RGAUSGNR is kept in VALUEDB of the RGAUSGNR child row, and a changed value is
                ''' mirrored into VALUE.
                ''' </summary>
                Public Property RGAUSGNR() As String
                    Get
                        Return Me.RGAUSGNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As RGAUSGNRTable.RGAUSGNRRow = Me.RGAUSGNR_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of RGAUSGNR: the VALUE column of the same linked child row.
                ''' </summary>
                Public ReadOnly Property RGAUSGNR_DESC() As String
                    Get
                        Return Me.RGAUSGNR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the STATUS child row, keyed by this record's PKEY
                ''' through the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property STATUS_Row() As STATUSTable.STATUSRow
                    Get
                        Dim childRow As STATUSTable.STATUSRow
                        Dim childTable As STATUSTable = CType(GetSafeChildTableProperties("STATUS"), STATUSTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), STATUSTable.STATUSRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), STATUSTable.STATUSRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' STATUS differs from the plain fields: besides VALUEDB and VALUE, a change also
                ''' resets the row's five extra VALUE columns.
                ''' </summary>
                Public Property STATUS() As String
                    Get
                        Return Me.STATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As STATUSTable.STATUSRow = Me.STATUS_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' On a real change of status, VALUE1 through VALUE5 are set to
                            ' Nothing, so nothing from the previous status stays beside the new
                            ' one. Assigning the same status skips this block and leaves them as
                            ' they were.
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of STATUS, read from VALUE. It matches STATUS right after a change
                ''' made through the setter above.
                ''' </summary>
                Public ReadOnly Property STATUS_DESC() As String
                    Get
                        Return Me.STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the USERDATAENIDBER child row. This row backs the
                ''' LastModifiedBy property, not a property of the same name.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
                        Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy has no column of its own. It is stored in VALUEDB of the
                ''' USERDATAENIDBER child row, so code that works by child-table name must look
                ''' there.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row

                        ' The same change check as the other setters: an identical value causes no
                        ' write to the child row.
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of LastModifiedBy, from VALUE of the USERDATAENIDBER row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the USERDATZUIDBER child row, which backs the Author
                ''' property.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in VALUEDB of the USERDATZUIDBER child row and mirrored into
                ''' VALUE on change. The property and table names differ, as they do for
                ''' LastModifiedBy.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of Author, from VALUE of the USERDATZUIDBER row.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the UZ child row, with the same GUID key and REFPKEY
                ''' link as the other child rows.
                ''' </summary>
                Public ReadOnly Property UZ_Row() As UZTable.UZRow
                    Get
                        Dim childRow As UZTable.UZRow
                        Dim childTable As UZTable = CType(GetSafeChildTableProperties("UZ"), UZTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), UZTable.UZRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), UZTable.UZRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' UZ reads VALUEDB and writes VALUEDB and VALUE together, only when the value
                ''' changes.
                ''' </summary>
                Public Property UZ() As String
                    Get
                        Return Me.UZ_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As UZTable.UZRow = Me.UZ_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of UZ, from VALUE of the linked row.
                ''' </summary>
                Public ReadOnly Property UZ_DESC() As String
                    Get
                        Return Me.UZ_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the VAKTE child row. The first access on a record
                ''' adds the row.
                ''' </summary>
                Public ReadOnly Property VAKTE_Row() As VAKTETable.VAKTERow
                    Get
                        Dim childRow As VAKTETable.VAKTERow
                        Dim childTable As VAKTETable = CType(GetSafeChildTableProperties("VAKTE"), VAKTETable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), VAKTETable.VAKTERow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), VAKTETable.VAKTERow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' VAKTE is stored in VALUEDB of the VAKTE child row, and a change is also copied
                ''' into VALUE.
                ''' </summary>
                Public Property VAKTE() As String
                    Get
                        Return Me.VAKTE_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As VAKTETable.VAKTERow = Me.VAKTE_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of VAKTE, from VALUE.
                ''' </summary>
                Public ReadOnly Property VAKTE_DESC() As String
                    Get
                        Return Me.VAKTE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the WBELASTENUID child row.
                ''' </summary>
                Public ReadOnly Property WBELASTENUID_Row() As WBELASTENUIDTable.WBELASTENUIDRow
                    Get
                        Dim childRow As WBELASTENUIDTable.WBELASTENUIDRow
                        Dim childTable As WBELASTENUIDTable = CType(GetSafeChildTableProperties("WBELASTENUID"), WBELASTENUIDTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), WBELASTENUIDTable.WBELASTENUIDRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), WBELASTENUIDTable.WBELASTENUIDRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' WBELASTENUID keeps one extra column in step: a change also resets VALUE1.
                ''' </summary>
                Public Property WBELASTENUID() As String
                    Get
                        Return Me.WBELASTENUID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As WBELASTENUIDTable.WBELASTENUIDRow = Me.WBELASTENUID_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' VALUE1 is cleared only when the value actually changes, so it does
                            ' not keep data that belonged to the previous WBELASTENUID.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of WBELASTENUID, from VALUE.
                ''' </summary>
                Public ReadOnly Property WBELASTENUID_DESC() As String
                    Get
                        Return Me.WBELASTENUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the WBELASTETUID child row.
                ''' </summary>
                Public ReadOnly Property WBELASTETUID_Row() As WBELASTETUIDTable.WBELASTETUIDRow
                    Get
                        Dim childRow As WBELASTETUIDTable.WBELASTETUIDRow
                        Dim childTable As WBELASTETUIDTable = CType(GetSafeChildTableProperties("WBELASTETUID"), WBELASTETUIDTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), WBELASTETUIDTable.WBELASTETUIDRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), WBELASTETUIDTable.WBELASTETUIDRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' Like WBELASTENUID, a change writes VALUEDB and VALUE and resets VALUE1.
                ''' </summary>
                Public Property WBELASTETUID() As String
                    Get
                        Return Me.WBELASTETUID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As WBELASTETUIDTable.WBELASTETUIDRow = Me.WBELASTETUID_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' VALUE1 is set to Nothing together with the new value. An unchanged
                            ' assignment leaves VALUE1 intact.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of WBELASTETUID, from VALUE.
                ''' </summary>
                Public ReadOnly Property WBELASTETUID_DESC() As String
                    Get
                        Return Me.WBELASTETUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the WBELSTSL child row.
                ''' </summary>
                Public ReadOnly Property WBELSTSL_Row() As WBELSTSLTable.WBELSTSLRow
                    Get
                        Dim childRow As WBELSTSLTable.WBELSTSLRow
                        Dim childTable As WBELSTSLTable = CType(GetSafeChildTableProperties("WBELSTSL"), WBELSTSLTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), WBELSTSLTable.WBELSTSLRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), WBELSTSLTable.WBELSTSLRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' WBELSTSL is a plain field: VALUEDB is read, and VALUEDB and VALUE are written
                ''' together on change.
                ''' </summary>
                Public Property WBELSTSL() As String
                    Get
                        Return Me.WBELSTSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As WBELSTSLTable.WBELSTSLRow = Me.WBELSTSL_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of WBELSTSL, from VALUE.
                ''' </summary>
                Public ReadOnly Property WBELSTSL_DESC() As String
                    Get
                        Return Me.WBELSTSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ZHLART child row.
                ''' </summary>
                Public ReadOnly Property ZHLART_Row() As ZHLARTTable.ZHLARTRow
                    Get
                        Dim childRow As ZHLARTTable.ZHLARTRow
                        Dim childTable As ZHLARTTable = CType(GetSafeChildTableProperties("ZHLART"), ZHLARTTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), ZHLARTTable.ZHLARTRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), ZHLARTTable.ZHLARTRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' ZHLART is stored in VALUEDB of its child row, with VALUE mirrored on change.
                ''' </summary>
                Public Property ZHLART() As String
                    Get
                        Return Me.ZHLART_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As ZHLARTTable.ZHLARTRow = Me.ZHLART_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of ZHLART, from VALUE.
                ''' </summary>
                Public ReadOnly Property ZHLART_DESC() As String
                    Get
                        Return Me.ZHLART_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ZHLLSTNR child row.
                ''' </summary>
                Public ReadOnly Property ZHLLSTNR_Row() As ZHLLSTNRTable.ZHLLSTNRRow
                    Get
                        Dim childRow As ZHLLSTNRTable.ZHLLSTNRRow
                        Dim childTable As ZHLLSTNRTable = CType(GetSafeChildTableProperties("ZHLLSTNR"), ZHLLSTNRTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), ZHLLSTNRTable.ZHLLSTNRRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), ZHLLSTNRTable.ZHLLSTNRRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' ZHLLSTNR is a plain field with the same change check and the same
                ''' VALUEDB-to-VALUE mirroring.
                ''' </summary>
                Public Property ZHLLSTNR() As String
                    Get
                        Return Me.ZHLLSTNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As ZHLLSTNRTable.ZHLLSTNRRow = Me.ZHLLSTNR_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of ZHLLSTNR, from VALUE.
                ''' </summary>
                Public ReadOnly Property ZHLLSTNR_DESC() As String
                    Get
                        Return Me.ZHLLSTNR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Find-or-create accessor for the ZHLVERANLUID child row.
                ''' </summary>
                Public ReadOnly Property ZHLVERANLUID_Row() As ZHLVERANLUIDTable.ZHLVERANLUIDRow
                    Get
                        Dim childRow As ZHLVERANLUIDTable.ZHLVERANLUIDRow
                        Dim childTable As ZHLVERANLUIDTable = CType(GetSafeChildTableProperties("ZHLVERANLUID"), ZHLVERANLUIDTable)
                        Dim childRows As ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count = 0 Then
                            childRow = CType(childTable.NewRow(), ZHLVERANLUIDTable.ZHLVERANLUIDRow)
                            childRow.PKEY = Guid.NewGuid().ToString("N")
                            childRow.REFPKEY = PKEY
                            childTable.AddRow(childRow)
                        Else
                            childRow = CType(childRows.Item(0), ZHLVERANLUIDTable.ZHLVERANLUIDRow)
                        End If
                        Return childRow
                    End Get
                End Property

                ''' <summary>
                ''' ZHLVERANLUID follows the WBELASTENUID pattern: a change writes VALUEDB and VALUE
                ''' and clears VALUE1.
                ''' </summary>
                Public Property ZHLVERANLUID() As String
                    Get
                        Return Me.ZHLVERANLUID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim row As ZHLVERANLUIDTable.ZHLVERANLUIDRow = Me.ZHLVERANLUID_Row

                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                            ' VALUE1 is reset only on a real change, so it cannot outlive the
                            ' value it went with.
                            row.VALUE1 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Description of ZHLVERANLUID, from VALUE of the linked row.
                ''' </summary>
                Public ReadOnly Property ZHLVERANLUID_DESC() As String
                    Get
                        Return Me.ZHLVERANLUID_Row.VALUE
                    End Get
                End Property

            End Class ' RENNETORow

        End Class ' RENNETOTable

        Partial Public Class ABRCDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The key column, flagged IsPKey. InitRow fills it through PrimaryKeyColumn when each
            ''' row is created.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning record, the same link the RENNETO detail tables
            ''' use.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' IDX is the only non-string column, and it is created with 0 as its second
            ''' constructor argument, where the string columns pass Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' The parentless constructor is protected. Outside code builds the table through the
            ''' constructor that takes a parent RENNETOTable, and Clone uses this one.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ABRCD")

                ' Columns are registered before InitClass runs, so they already exist when
                ' InitClass executes.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table as a child of an RENNETOTable, under the same "ABRCD" name as the
            ''' parentless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As RENNETOTable)
                MyBase.New("ABRCD", parentTable)

                ' The same setup order as the parentless constructor: columns first, then
                ' InitClass.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh parentless ABRCDTable, so all of its columns are set up,
            ''' and passes it to InitClone to be filled from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New ABRCDTable())
            End Function

            ''' <summary>
            ''' Registers the column fields in this order, key and link columns first. Each column
            ''' field must be added here before the row accessors can read or write it.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)

                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                Me.Columns.Add(VALUE1Column)
            End Sub

            ''' <summary>
            ''' Seeds the primary-key column of every new row with that row's RowIdentifier, so a
            ''' row has a key as soon as NewRow returns it.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Creates a typed ABRCDRow bound to this table and passes it through InitRow, so rows
            ''' made here always start with their key set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ABRCDRow(Me))
            End Function

            ''' <summary>
            ''' Reports ABRCDRow as the row type this table produces, matching what NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ABRCDRow)
                End Get
            End Property

            ''' <summary>
            ''' The table kind is tabOneFile from PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tabOneFile
                End Get
            End Property

            Partial Public Class ABRCDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Rows are bound to the ABRCDTable they are created for, and the typed accessors
                ''' below read their column fields from that table.
                ''' </summary>
                Public Sub New(ByVal table As ABRCDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every typed accessor casts _container to ABRCDTable to reach its column field. A
                ''' row whose container is not an ABRCDTable throws InvalidCastException on any
                ''' access.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ABRCDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ABRCDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The REFPKEY column holds the owning record's PKEY for this row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ABRCDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ABRCDTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is read and written as Integer through the generic Get and Set with the IDX
                ''' column.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, ABRCDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, ABRCDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of this row, read and written through the VALUE column field of the
                ''' containing table.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ABRCDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ABRCDTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC is read and written the same way, through the VALUEFIC column of the
                ''' containing ABRCDTable.
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, ABRCDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, ABRCDTable).VALUEFICColumn, value)
                    End Set
                End Property

            End Class ' ABRCDRow

        End Class ' ABRCDTable

    End Class

End Namespace
