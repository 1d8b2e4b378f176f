' Exposes a group of single-valued child tables as plain string properties on a VGARRow, so
' callers can read and write them as if they were columns of the row itself. Each name has three
' members: a _Row property, a string property and a _DESC property. The _Row property finds the
' child row whose REFPKEY equals this row's PKEY through the child table's REFPKEY index, and
' creates and adds one if none exists. The string property reads and writes that child's VALUEDB,
' and the _DESC property reads its VALUE. Because the _Row lookup creates a row on a miss, even a
' read through any of these properties can add a row to a child table. The setters write VALUEDB
' and VALUE together, and some also blank extra VALUEn fields on the child row.
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR
Partial Public Class VGARView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class VGARTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class VGARRow
            Inherits ObroFen.Data.ModelRow

#Region "Properties"
            ''' <summary>
            ''' Returns the one AUSLFAKT child row tied to this row and creates it on first access.
            ''' AUSLFAKT, its setter and AUSLFAKT_DESC all go through here, so every one of those
            ''' calls pays for an index lookup.
            ''' </summary>
            Public ReadOnly Property AUSLFAKT_Row As VGARView.AUSLFAKTTable.AUSLFAKTRow
                Get
                    Dim row As VGARView.AUSLFAKTTable.AUSLFAKTRow
                    ' The child table is fetched by name from the base row and cast to the typed
                    ' table. The name string is the only link between this property and its table,
                    ' so it has to stay in step with the table type in the cast.
                    Dim table As VGARView.AUSLFAKTTable = DirectCast(MyBase.GetSafeChildTableProperties("AUSLFAKT"), VGARView.AUSLFAKTTable)
                    ' Looks up rows in the index built on the single REFPKEY column, using this
                    ' row's PKEY as the one key value. The key array holds one value because the
                    ' index covers one column.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' A non-zero count means at least one child row already points at this row. If
                    ' several do, only the first in the returned collection is used and the rest
                    ' are ignored here.
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.AUSLFAKTTable.AUSLFAKTRow)
                    Else
                        ' On a miss, a fresh row is built by the child table's own NewRow, so it
                        ' carries that table's columns before its keys are filled in.
                        row = DirectCast(table.NewRow(), VGARView.AUSLFAKTTable.AUSLFAKTRow)
                        ' The child gets its own key: a new GUID formatted with "N", which yields
                        ' 32 hexadecimal digits with no hyphens or braces.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        ' Pointing REFPKEY at this row's PKEY lets the index lookup above find
                        ' this child on the next call. A later access therefore returns this same
                        ' row instead of creating another.
                        row.REFPKEY = PKEY
                        ' The cast to the base ModelTable selects its AddRow. After this the new
                        ' child is part of the table, so even a plain read of AUSLFAKT or
                        ' AUSLFAKT_DESC leaves a new child row behind.
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored AUSLFAKT value, kept in VALUEDB of the child row. Reading it goes through
            ''' AUSLFAKT_Row, so for a row without a child the result is whatever VALUEDB a newly
            ''' created child holds.
            ''' </summary>
            Public Property AUSLFAKT As String
                Get
                    Return AUSLFAKT_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The With block evaluates AUSLFAKT_Row once, so the lookup, or the creation
                    ' on a miss, runs a single time for the whole setter.
                    With AUSLFAKT_Row
                        ' Writes happen only when Compare.String returns False for the stored and
                        ' the new value. Assigning a value it reports as matching leaves VALUEDB
                        ' and VALUE untouched.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is set to the same string as VALUEDB, so right after a set
                            ' AUSLFAKT_DESC returns the raw value. Any other text in VALUE has to
                            ' come from code outside these properties.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Read-only view of the child's VALUE field. It does its own AUSLFAKT_Row lookup,
            ''' separate from the one made by AUSLFAKT.
            ''' </summary>
            Public ReadOnly Property AUSLFAKT_DESC As String
                Get
                    Return AUSLFAKT_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Same find-or-create accessor as AUSLFAKT_Row, against the AUSWGR child table. A miss
            ''' adds a child row keyed by a new GUID whose REFPKEY is this row's PKEY.
            ''' </summary>
            Public ReadOnly Property AUSWGR_Row As VGARView.AUSWGRTable.AUSWGRRow
                Get
                    Dim row As VGARView.AUSWGRTable.AUSWGRRow
                    ' The name "AUSWGR" passed here and the AUSWGRTable cast must refer to the
                    ' same child table.
                    Dim table As VGARView.AUSWGRTable = DirectCast(MyBase.GetSafeChildTableProperties("AUSWGR"), VGARView.AUSWGRTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.AUSWGRTable.AUSWGRRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.AUSWGRTable.AUSWGRRow)
                        ' A fresh "N"-format GUID gives the child a 32-character key of its own,
                        ' independent of this row's PKEY.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored AUSWGR value, read from VALUEDB of the child row that AUSWGR_Row locates or
            ''' creates.
            ''' </summary>
            Public Property AUSWGR As String
                Get
                    Return AUSWGR_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With AUSWGR_Row
                        ' When Compare.String reports the stored and new values as matching,
                        ' setting AUSWGR writes nothing to either field.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the same child row, which the setter above keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property AUSWGR_DESC As String
                Get
                    Return AUSWGR_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the BETERM child row. BETERM and BETERM_DESC each call
            ''' it separately, so each does its own index lookup.
            ''' </summary>
            Public ReadOnly Property BETERM_Row As VGARView.BETERMTable.BETERMRow
                Get
                    Dim row As VGARView.BETERMTable.BETERMRow
                    Dim table As VGARView.BETERMTable = DirectCast(MyBase.GetSafeChildTableProperties("BETERM"), VGARView.BETERMTable)
                    ' The key is this row's PKEY as it stands at this moment. A child created now
                    ' copies that PKEY into REFPKEY, so it is found again only while PKEY keeps
                    ' that value.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.BETERMTable.BETERMRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.BETERMTable.BETERMRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        ' Once added, this child satisfies the count check above on later calls,
                        ' so at most one child is created per PKEY through this accessor.
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' BETERM is stored in VALUEDB of its child row. Unlike the plain setters, its setter
            ''' also clears four extra fields whenever the value changes.
            ''' </summary>
            Public Property BETERM As String
                Get
                    Return BETERM_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With BETERM_Row
                        ' Same change check as the other setters: only a value Compare.String does
                        ' not report as matching triggers the writes below.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' Changing the BETERM value blanks VALUE1 through VALUE4, so extra
                            ' fields filled for the previous value do not stay attached to the new
                            ' one. Setting a matching value leaves them as they were.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the BETERM child, which equals the raw value after a set through
            ''' BETERM.
            ''' </summary>
            Public ReadOnly Property BETERM_DESC As String
                Get
                    Return BETERM_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the DATEVKOSTST child row. The first read of DATEVKOSTST
            ''' or DATEVKOSTST_DESC creates the child and adds it to that table.
            ''' </summary>
            Public ReadOnly Property DATEVKOSTST_Row As VGARView.DATEVKOSTSTTable.DATEVKOSTSTRow
                Get
                    Dim row As VGARView.DATEVKOSTSTTable.DATEVKOSTSTRow
                    Dim table As VGARView.DATEVKOSTSTTable = DirectCast(MyBase.GetSafeChildTableProperties("DATEVKOSTST"), VGARView.DATEVKOSTSTTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.DATEVKOSTSTTable.DATEVKOSTSTRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.DATEVKOSTSTTable.DATEVKOSTSTRow)
                        ' For a missing child, PKEY becomes a 32-character hex GUID string, and
                        ' REFPKEY on the next line takes this row's PKEY, linking the two rows.
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored DATEVKOSTST value. Its setter writes only VALUEDB and VALUE, with no extra
            ''' fields cleared.
            ''' </summary>
            Public Property DATEVKOSTST As String
                Get
                    Return DATEVKOSTST_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With DATEVKOSTST_Row
                        ' For example, with VALUEDB holding "X" and a new value "Y": if
                        ' Compare.String returns False, both VALUEDB and VALUE become "Y"; if it
                        ' returns True, nothing changes.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Reads VALUE of the DATEVKOSTST child through a separate lookup.
            ''' </summary>
            Public ReadOnly Property DATEVKOSTST_DESC As String
                Get
                    Return DATEVKOSTST_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the DENNEVGART child row, keyed on this row's PKEY
            ''' through the REFPKEY index of that table.
            ''' </summary>
            Public ReadOnly Property DENNEVGART_Row As VGARView.DENNEVGARTTable.DENNEVGARTRow
                Get
                    Dim row As VGARView.DENNEVGARTTable.DENNEVGARTRow
                    Dim table As VGARView.DENNEVGARTTable = DirectCast(MyBase.GetSafeChildTableProperties("DENNEVGART"), VGARView.DENNEVGARTTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.DENNEVGARTTable.DENNEVGARTRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.DENNEVGARTTable.DENNEVGARTRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored DENNEVGART value. Its setter clears three extra fields when the value
            ''' changes.
            ''' </summary>
            Public Property DENNEVGART As String
                Get
                    Return DENNEVGART_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With DENNEVGART_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' A changed value blanks VALUE1 to VALUE3. This child clears three
                            ' fields where BETERM clears four; each setter touches only the fields
                            ' it names.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the DENNEVGART child, which equals VALUEDB right after a set
            ''' through DENNEVGART.
            ''' </summary>
            Public ReadOnly Property DENNEVGART_DESC As String
                Get
                    Return DENNEVGART_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the FOBR child row. If the index returns several rows
            ''' for this PKEY, the first one is used.
            ''' </summary>
            Public ReadOnly Property FOBR_Row As VGARView.FOBRTable.FOBRRow
                Get
                    Dim row As VGARView.FOBRTable.FOBRRow
                    Dim table As VGARView.FOBRTable = DirectCast(MyBase.GetSafeChildTableProperties("FOBR"), VGARView.FOBRTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.FOBRTable.FOBRRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.FOBRTable.FOBRRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        ' Adding through the base ModelTable makes the new FOBR child visible to
                        ' the REFPKEY index used on the next access.
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored FOBR value. Its setter writes VALUEDB and VALUE only.
            ''' </summary>
            Public Property FOBR As String
                Get
                    Return FOBR_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With FOBR_Row
                        ' Skipping matching values keeps an unchanged FOBR assignment from writing
                        ' to the child row at all.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the FOBR child through its own lookup.
            ''' </summary>
            Public ReadOnly Property FOBR_DESC As String
                Get
                    Return FOBR_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the GRAFIKPRALGO child row. As with the others, a plain
            ''' read can add a child row to that table.
            ''' </summary>
            Public ReadOnly Property GRAFIKPRALGO_Row As VGARView.GRAFIKPRALGOTable.GRAFIKPRALGORow
                Get
                    Dim row As VGARView.GRAFIKPRALGOTable.GRAFIKPRALGORow
                    Dim table As VGARView.GRAFIKPRALGOTable = DirectCast(MyBase.GetSafeChildTableProperties("GRAFIKPRALGO"), VGARView.GRAFIKPRALGOTable)
                    ' One-column index on REFPKEY, probed with this row's PKEY, so the lookup
                    ' never scans the child table by hand here.
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.GRAFIKPRALGOTable.GRAFIKPRALGORow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.GRAFIKPRALGOTable.GRAFIKPRALGORow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored GRAFIKPRALGO value, in VALUEDB of its child row.
            ''' </summary>
            Public Property GRAFIKPRALGO As String
                Get
                    Return GRAFIKPRALGO_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With GRAFIKPRALGO_Row
                        ' A value Compare.String reports as matching causes no writes, and no
                        ' extra fields are cleared for this child either way.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the GRAFIKPRALGO child, equal to VALUEDB after a set through
            ''' GRAFIKPRALGO.
            ''' </summary>
            Public ReadOnly Property GRAFIKPRALGO_DESC As String
                Get
                    Return GRAFIKPRALGO_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the LANDSL child row, linked back to this row through
            ''' REFPKEY.
            ''' </summary>
            Public ReadOnly Property LANDSL_Row As VGARView.LANDSLTable.LANDSLRow
                Get
                    Dim row As VGARView.LANDSLTable.LANDSLRow
                    Dim table As VGARView.LANDSLTable = DirectCast(MyBase.GetSafeChildTableProperties("LANDSL"), VGARView.LANDSLTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.LANDSLTable.LANDSLRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.LANDSLTable.LANDSLRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored LANDSL value. Its setter clears two extra fields on change.
            ''' </summary>
            Public Property LANDSL As String
                Get
                    Return LANDSL_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With LANDSL_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' A changed LANDSL value blanks VALUE1 and VALUE2 only; any
                            ' higher-numbered fields on this child are left alone.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the LANDSL child, which matches the raw value right after a change
            ''' through LANDSL.
            ''' </summary>
            Public ReadOnly Property LANDSL_DESC As String
                Get
                    Return LANDSL_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the PAERZGRU child row. The created child gets a new
            ''' GUID key and REFPKEY set to this row's PKEY.
            ''' </summary>
            Public ReadOnly Property PAERZGRU_Row As VGARView.PAERZGRUTable.PAERZGRURow
                Get
                    Dim row As VGARView.PAERZGRUTable.PAERZGRURow
                    Dim table As VGARView.PAERZGRUTable = DirectCast(MyBase.GetSafeChildTableProperties("PAERZGRU"), VGARView.PAERZGRUTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.PAERZGRUTable.PAERZGRURow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.PAERZGRUTable.PAERZGRURow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored PAERZGRU value. Its setter clears the largest set of extra fields in this
            ''' group.
            ''' </summary>
            Public Property PAERZGRU As String
                Get
                    Return PAERZGRU_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With PAERZGRU_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' A changed value blanks VALUE1 through VALUE8, eight fields in all,
                            ' more than any other setter here. A matching value leaves all eight
                            ' untouched.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                            .VALUE6 = Nothing
                            .VALUE7 = Nothing
                            .VALUE8 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the PAERZGRU child through a separate lookup.
            ''' </summary>
            Public ReadOnly Property PAERZGRU_DESC As String
                Get
                    Return PAERZGRU_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the PAVISBLATT child row. PAVISBLATT and PAVISBLATT_DESC
            ''' each call it on every access.
            ''' </summary>
            Public ReadOnly Property PAVISBLATT_Row As VGARView.PAVISBLATTTable.PAVISBLATTRow
                Get
                    Dim row As VGARView.PAVISBLATTTable.PAVISBLATTRow
                    Dim table As VGARView.PAVISBLATTTable = DirectCast(MyBase.GetSafeChildTableProperties("PAVISBLATT"), VGARView.PAVISBLATTTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.PAVISBLATTTable.PAVISBLATTRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.PAVISBLATTTable.PAVISBLATTRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored PAVISBLATT value. Its setter writes VALUEDB and VALUE and clears nothing
            ''' else.
            ''' </summary>
            Public Property PAVISBLATT As String
                Get
                    Return PAVISBLATT_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With PAVISBLATT_Row
                        ' Only a differing value reaches the writes, so repeated identical
                        ' assignments cost a lookup but no change to the row.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the PAVISBLATT child, equal to VALUEDB after a set through
            ''' PAVISBLATT.
            ''' </summary>
            Public ReadOnly Property PAVISBLATT_DESC As String
                Get
                    Return PAVISBLATT_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the PAVISVGART child row, keyed through the REFPKEY
            ''' index of that table.
            ''' </summary>
            Public ReadOnly Property PAVISVGART_Row As VGARView.PAVISVGARTTable.PAVISVGARTRow
                Get
                    Dim row As VGARView.PAVISVGARTTable.PAVISVGARTRow
                    Dim table As VGARView.PAVISVGARTTable = DirectCast(MyBase.GetSafeChildTableProperties("PAVISVGART"), VGARView.PAVISVGARTTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.PAVISVGARTTable.PAVISVGARTRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.PAVISVGARTTable.PAVISVGARTRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored PAVISVGART value. Its setter clears three extra fields on change, the same
            ''' count as DENNEVGART.
            ''' </summary>
            Public Property PAVISVGART As String
                Get
                    Return PAVISVGART_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With PAVISVGART_Row
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' A changed PAVISVGART value blanks VALUE1 through VALUE3 after
                            ' writing VALUEDB and VALUE.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the PAVISVGART child through its own lookup.
            ''' </summary>
            Public ReadOnly Property PAVISVGART_DESC As String
                Get
                    Return PAVISVGART_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the PRÜFALGO child row. The table name passed to the
            ''' base row includes the umlaut exactly as written in the identifiers.
            ''' </summary>
            Public ReadOnly Property PRÜFALGO_Row As VGARView.PRÜFALGOTable.PRÜFALGORow
                Get
                    Dim row As VGARView.PRÜFALGOTable.PRÜFALGORow
                    Dim table As VGARView.PRÜFALGOTable = DirectCast(MyBase.GetSafeChildTableProperties("PRÜFALGO"), VGARView.PRÜFALGOTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.PRÜFALGOTable.PRÜFALGORow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.PRÜFALGOTable.PRÜFALGORow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored PRÜFALGO value. Its setter writes VALUEDB and VALUE only.
            ''' </summary>
            Public Property PRÜFALGO As String
                Get
                    Return PRÜFALGO_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With PRÜFALGO_Row
                        ' Compare.String decides whether anything is written. A False result
                        ' copies the new value into both fields.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the PRÜFALGO child, equal to the raw value after a set.
            ''' </summary>
            Public ReadOnly Property PRÜFALGO_DESC As String
                Get
                    Return PRÜFALGO_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the REZIGRU child row. A miss adds one child whose
            ''' REFPKEY is this row's PKEY.
            ''' </summary>
            Public ReadOnly Property REZIGRU_Row As VGARView.REZIGRUTable.REZIGRURow
                Get
                    Dim row As VGARView.REZIGRUTable.REZIGRURow
                    Dim table As VGARView.REZIGRUTable = DirectCast(MyBase.GetSafeChildTableProperties("REZIGRU"), VGARView.REZIGRUTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.REZIGRUTable.REZIGRURow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.REZIGRUTable.REZIGRURow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored REZIGRU value, read from VALUEDB of the child row.
            ''' </summary>
            Public Property REZIGRU As String
                Get
                    Return REZIGRU_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With REZIGRU_Row
                        ' A value reported as matching the stored one is ignored, leaving VALUE as
                        ' it was as well.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the REZIGRU child through a separate lookup.
            ''' </summary>
            Public ReadOnly Property REZIGRU_DESC As String
                Get
                    Return REZIGRU_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the STAASWGRU child row. Each call probes the REFPKEY
            ''' index once and adds a row only when that probe is empty.
            ''' </summary>
            Public ReadOnly Property STAASWGRU_Row As VGARView.STAASWGRUTable.STAASWGRURow
                Get
                    Dim row As VGARView.STAASWGRUTable.STAASWGRURow
                    Dim table As VGARView.STAASWGRUTable = DirectCast(MyBase.GetSafeChildTableProperties("STAASWGRU"), VGARView.STAASWGRUTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.STAASWGRUTable.STAASWGRURow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.STAASWGRUTable.STAASWGRURow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored STAASWGRU value. Its setter writes VALUEDB and VALUE only.
            ''' </summary>
            Public Property STAASWGRU As String
                Get
                    Return STAASWGRU_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With STAASWGRU_Row
                        ' Only a changed value is written, so VALUEDB and VALUE move together and
                        ' stay equal after any set through STAASWGRU.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the STAASWGRU child.
            ''' </summary>
            Public ReadOnly Property STAASWGRU_DESC As String
                Get
                    Return STAASWGRU_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the TAXERM child row. Reads through TAXERM or
            ''' TAXERM_DESC create the child if it is missing.
            ''' </summary>
            Public ReadOnly Property TAXERM_Row As VGARView.TAXERMTable.TAXERMRow
                Get
                    Dim row As VGARView.TAXERMTable.TAXERMRow
                    Dim table As VGARView.TAXERMTable = DirectCast(MyBase.GetSafeChildTableProperties("TAXERM"), VGARView.TAXERMTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.TAXERMTable.TAXERMRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.TAXERMTable.TAXERMRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored TAXERM value, kept in VALUEDB of its child row.
            ''' </summary>
            Public Property TAXERM As String
                Get
                    Return TAXERM_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With TAXERM_Row
                        ' A matching value skips both writes; a differing one sets VALUEDB and
                        ' VALUE to the same string.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the TAXERM child through its own lookup.
            ''' </summary>
            Public ReadOnly Property TAXERM_DESC As String
                Get
                    Return TAXERM_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the UAKTGRU child row, linked to this row by copying
            ''' PKEY into the child's REFPKEY.
            ''' </summary>
            Public ReadOnly Property UAKTGRU_Row As VGARView.UAKTGRUTable.UAKTGRURow
                Get
                    Dim row As VGARView.UAKTGRUTable.UAKTGRURow
                    Dim table As VGARView.UAKTGRUTable = DirectCast(MyBase.GetSafeChildTableProperties("UAKTGRU"), VGARView.UAKTGRUTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.UAKTGRUTable.UAKTGRURow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.UAKTGRUTable.UAKTGRURow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored UAKTGRU value. Its setter writes VALUEDB and VALUE only.
            ''' </summary>
            Public Property UAKTGRU As String
                Get
                    Return UAKTGRU_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With UAKTGRU_Row
                        ' An unchanged value leaves the UAKTGRU child untouched apart from the
                        ' lookup made by the With block.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the UAKTGRU child, equal to VALUEDB after a set.
            ''' </summary>
            Public ReadOnly Property UAKTGRU_DESC As String
                Get
                    Return UAKTGRU_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the ÜBERGKLA child row. The name string with its leading
            ''' umlaut must match the table it is cast to.
            ''' </summary>
            Public ReadOnly Property ÜBERGKLA_Row As VGARView.ÜBERGKLATable.ÜBERGKLARow
                Get
                    Dim row As VGARView.ÜBERGKLATable.ÜBERGKLARow
                    Dim table As VGARView.ÜBERGKLATable = DirectCast(MyBase.GetSafeChildTableProperties("ÜBERGKLA"), VGARView.ÜBERGKLATable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.ÜBERGKLATable.ÜBERGKLARow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.ÜBERGKLATable.ÜBERGKLARow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' Stored ÜBERGKLA value. Its setter writes VALUEDB and VALUE only.
            ''' </summary>
            Public Property ÜBERGKLA As String
                Get
                    Return ÜBERGKLA_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ÜBERGKLA_Row
                        ' Writes run only when Compare.String returns False for the stored and new
                        ' values.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the ÜBERGKLA child through a separate lookup.
            ''' </summary>
            Public ReadOnly Property ÜBERGKLA_DESC As String
                Get
                    Return ÜBERGKLA_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Find-or-create accessor for the USERDATAENIDBER child row. Its value is exposed as
            ''' LastModifiedBy, not under the table's own name.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As VGARView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim row As VGARView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim table As VGARView.USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), VGARView.USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        row = DirectCast(rows(0), VGARView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        row = DirectCast(table.NewRow(), VGARView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = PKEY
                        DirectCast(table, ObroFen.Data.ModelTable).AddRow(row)
                    End If
                    Return row
                End Get
            End Property
            ''' <summary>
            ''' LastModifiedBy is backed by VALUEDB of the USERDATAENIDBER child row. Reading it for
            ''' a row without that child creates the child first.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATAENIDBER_Row
                        ' As with the other setters, a value reported as matching leaves VALUEDB
                        ' and VALUE unchanged; a different one sets both.
                        If Not Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the USERDATAENIDBER child, which equals LastModifiedBy right after
            ''' a set through that property.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property
#End Region

        End Class

    End Class

End Class
End Namespace
