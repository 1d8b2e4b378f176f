' Exposes the values of a DOVE row as string properties, each backed by a child table whose rows
' point back to this row through REFPKEY. A row getter finds the child row through the table's
' REFPKEY index, and when there is none it creates a row, keys it with a new GUID and adds it, so
' even reading a value property can add rows. Each value property reads VALUEDB, and its setter
' writes VALUEDB and VALUE together, changing nothing when Compare.String finds the new value
' equal to the stored one. Each _DESC property returns VALUE, so the two can differ only if VALUE
' is changed elsewhere. The setters for MAPSEND, MAPSTAP, MAPVORB and MAPZRK also clear VALUE1 on
' a change. The file also declares the columns and constructor of BELEGARTTable.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.DOVE
    Partial Public Class DOVEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class DOVETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class DOVERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The value is held in the row returned by MAPOWNEROE_Row rather than in this row.
                ''' Reading and writing both go through that property, so they act on whatever child
                ''' row it returns.
                ''' </summary>
                Public Property MAPOWNEROE As String
                    Get
                        ' Returns VALUEDB, the stored form. VALUE is exposed separately through
                        ' MAPOWNEROE_DESC.
                        Return MAPOWNEROE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The With block evaluates MAPOWNEROE_Row once, so the compare and both
                        ' assignments act on the same child row.
                        With MAPOWNEROE_Row
                            ' This skips the write when the value is unchanged. For example, with
                            ' VALUEDB "A", assigning "A" leaves both VALUEDB and VALUE as they
                            ' are, and assigning "B" sets both to "B".
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the same child row, which the setter overwrites with the raw
                ''' value.
                ''' </summary>
                Public ReadOnly Property MAPOWNEROE_DESC As String
                    Get
                        Return MAPOWNEROE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Gets the single child row of the MAPSEND table that belongs to this DOVE row,
                ''' creating it on first access. Each read repeats the index lookup instead of
                ''' caching the row, so two reads return the same row only if the first one left it
                ''' findable in the table.
                ''' </summary>
                Public ReadOnly Property MAPSEND_Row As MAPSENDTable.MAPSENDRow
                    Get
                        ' Resolves the child table named "MAPSEND" as a typed MAPSENDTable. The
                        ' string must match the name the child table is registered under.
                        Dim tab = GetSafeChildTableProperties(Of MAPSENDTable)("MAPSEND")
                        ' Looks up child rows whose REFPKEY equals this row's PKEY, using the
                        ' index on REFPKEYColumn instead of scanning all rows.
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        ' The Integer Count is converted to Boolean, so any count other than zero
                        ' counts as found. If several rows share this REFPKEY, only the first one
                        ' is used and the others are ignored by these properties.
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            ' When no row is linked yet, the getter builds a new one rather than
                            ' returning Nothing. Callers can therefore dereference the result
                            ' without a null check.
                            Dim NewRow = tab.NewRow
                            ' Format "N" gives 32 hexadecimal digits with no hyphens or braces, so
                            ' every created row gets a distinct key in a fixed 32-character form.
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The link back to the parent is set before the row is added, so the
                            ' row can be found by the same REFPKEY lookup that is used above.
                            NewRow.REFPKEY = Me.PKEY

                            ' The row is added to the child table before it is returned, so values
                            ' written through the setters land in a row the table holds, not in a
                            ' row that exists only for this call.
                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Holds the MAPSEND value in the MAPSEND child row. The getter creates that row if
                ''' it is missing, so reading this property on a fresh row adds a MAPSEND row with
                ''' empty values.
                ''' </summary>
                Public Property MAPSEND As String
                    Get
                        Return MAPSEND_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPSEND_Row
                            ' An unchanged value writes nothing, so VALUE1 keeps its content. Only
                            ' a real change reaches the three assignments below.
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Unlike the OE variants, a change here also clears VALUE1, so
                                ' whatever VALUE1 held for the previous value is dropped. For
                                ' example, changing "X" to "Y" leaves VALUEDB "Y", VALUE "Y" and
                                ' VALUE1 Nothing.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, which equals MAPSEND after a set through this class. Code that
                ''' changes VALUE elsewhere makes the two differ.
                ''' </summary>
                Public ReadOnly Property MAPSEND_DESC As String
                    Get
                        Return MAPSEND_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Follows the same find-or-create pattern as MAPSEND_Row, against the "MAPSENDOE"
                ''' child table.
                ''' </summary>
                Public ReadOnly Property MAPSENDOE_Row As MAPSENDOETable.MAPSENDOERow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPSENDOETable)("MAPSENDOE")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter updates VALUEDB and VALUE on a change but leaves VALUE1 untouched,
                ''' unlike the MAPSEND setter.
                ''' </summary>
                Public Property MAPSENDOE As String
                    Get
                        Return MAPSENDOE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPSENDOE_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Reads VALUE from the MAPSENDOE child row, which the getter creates if needed.
                ''' </summary>
                Public ReadOnly Property MAPSENDOE_DESC As String
                    Get
                        Return MAPSENDOE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "MAPSTAP" table that is linked to this row
                ''' through REFPKEY.
                ''' </summary>
                Public ReadOnly Property MAPSTAP_Row As MAPSTAPTable.MAPSTAPRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPSTAPTable)("MAPSTAP")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Changing MAPSTAP resets VALUE1 along with VALUEDB and VALUE. Assigning the same
                ''' value again keeps VALUE1.
                ''' </summary>
                Public Property MAPSTAP As String
                    Get
                        Return MAPSTAP_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPSTAP_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Clears VALUE1 so that it does not keep content that belongs to
                                ' the previous MAPSTAP value.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the MAPSTAP child row.
                ''' </summary>
                Public ReadOnly Property MAPSTAP_DESC As String
                    Get
                        Return MAPSTAP_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "MAPVORB" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property MAPVORB_Row As MAPVORBTable.MAPVORBRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPVORBTable)("MAPVORB")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' On a change the setter writes VALUEDB and VALUE and clears VALUE1, following the
                ''' same rules as MAPSEND and MAPSTAP.
                ''' </summary>
                Public Property MAPVORB As String
                    Get
                        Return MAPVORB_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPVORB_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 is reset only inside the change branch, never when the
                                ' assigned value compares equal.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the MAPVORB child row.
                ''' </summary>
                Public ReadOnly Property MAPVORB_DESC As String
                    Get
                        Return MAPVORB_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "MAPVORBOE" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property MAPVORBOE_Row As MAPVORBOETable.MAPVORBOERow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPVORBOETable)("MAPVORBOE")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter leaves VALUE1 as it is when the value changes, just like the other OE
                ''' properties.
                ''' </summary>
                Public Property MAPVORBOE As String
                    Get
                        Return MAPVORBOE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPVORBOE_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the MAPVORBOE child row.
                ''' </summary>
                Public ReadOnly Property MAPVORBOE_DESC As String
                    Get
                        Return MAPVORBOE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "MAPZRK" table that is linked to this row.
                ''' </summary>
                Public ReadOnly Property MAPZRK_Row As MAPZRKTable.MAPZRKRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPZRKTable)("MAPZRK")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' On a change the setter writes VALUEDB and VALUE and clears VALUE1.
                ''' </summary>
                Public Property MAPZRK As String
                    Get
                        Return MAPZRK_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPZRK_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                ' This is the last of the four setters in this class that clear
                                ' VALUE1; the remaining setters below leave it alone.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the MAPZRK child row.
                ''' </summary>
                Public ReadOnly Property MAPZRK_DESC As String
                    Get
                        Return MAPZRK_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "MAPZRKOE" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property MAPZRKOE_Row As MAPZRKOETable.MAPZRKOERow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of MAPZRKOETable)("MAPZRKOE")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter writes VALUEDB and VALUE only, and only when Compare.String reports a
                ''' difference.
                ''' </summary>
                Public Property MAPZRKOE As String
                    Get
                        Return MAPZRKOE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With MAPZRKOE_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the MAPZRKOE child row.
                ''' </summary>
                Public ReadOnly Property MAPZRKOE_DESC As String
                    Get
                        Return MAPZRKOE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "SPRSL" table that is linked to this row.
                ''' </summary>
                Public ReadOnly Property SPRSL_Row As SPRSLTable.SPRSLRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of SPRSLTable)("SPRSL")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Stores the value in VALUEDB and mirrors it into VALUE. VALUE1 is not touched.
                ''' </summary>
                Public Property SPRSL As String
                    Get
                        Return SPRSL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With SPRSL_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the SPRSL child row.
                ''' </summary>
                Public ReadOnly Property SPRSL_DESC As String
                    Get
                        Return SPRSL_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "STATUS" table that is linked to this row.
                ''' </summary>
                Public ReadOnly Property STATUS_Row As STATUSTable.STATUSRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of STATUSTable)("STATUS")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reading STATUS on a row that has no STATUS child yet creates that child first,
                ''' so the first read returns the new row's VALUEDB.
                ''' </summary>
                Public Property STATUS As String
                    Get
                        Return STATUS_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With STATUS_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the STATUS child row.
                ''' </summary>
                Public ReadOnly Property STATUS_DESC As String
                    Get
                        Return STATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "STORELOC" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property STORELOC_Row As STORELOCTable.STORELOCRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of STORELOCTable)("STORELOC")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter mirrors the value into VALUEDB and VALUE when it changes.
                ''' </summary>
                Public Property STORELOC As String
                    Get
                        Return STORELOC_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With STORELOC_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the STORELOC child row.
                ''' </summary>
                Public ReadOnly Property STORELOC_DESC As String
                    Get
                        Return STORELOC_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "TAXFSID" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property TAXFSID_Row As TAXFSIDTable.TAXFSIDRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of TAXFSIDTable)("TAXFSID")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter mirrors the value into VALUEDB and VALUE when it changes.
                ''' </summary>
                Public Property TAXFSID As String
                    Get
                        Return TAXFSID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With TAXFSID_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the TAXFSID child row.
                ''' </summary>
                Public ReadOnly Property TAXFSID_DESC As String
                    Get
                        Return TAXFSID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "USERDATAENIDBER" table. That row backs
                ''' the LastModifiedBy property below.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of USERDATAENIDBERTable)("USERDATAENIDBER")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The property name differs from its backing table. The value lives in
                ''' USERDATAENIDBER_Row, so code that works on the child table by name must use
                ''' "USERDATAENIDBER".
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATAENIDBER_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the USERDATAENIDBER child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "USERDATZUIDBER" table. That row backs the
                ''' Author property below.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of USERDATZUIDBERTable)("USERDATZUIDBER")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Author reads and writes the USERDATZUIDBER child row, so the property name and
                ''' the table name do not match.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATZUIDBER_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the USERDATZUIDBER child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "VERFSTAND" table that is linked to this
                ''' row.
                ''' </summary>
                Public ReadOnly Property VERFSTAND_Row As VERFSTANDTable.VERFSTANDRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of VERFSTANDTable)("VERFSTAND")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter mirrors the value into VALUEDB and VALUE when it changes.
                ''' </summary>
                Public Property VERFSTAND As String
                    Get
                        Return VERFSTAND_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VERFSTAND_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the VERFSTAND child row.
                ''' </summary>
                Public ReadOnly Property VERFSTAND_DESC As String
                    Get
                        Return VERFSTAND_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "VERZID" table that is linked to this row.
                ''' </summary>
                Public ReadOnly Property VERZID_Row As VERZIDTable.VERZIDRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of VERZIDTable)("VERZID")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter mirrors the value into VALUEDB and VALUE when it changes.
                ''' </summary>
                Public Property VERZID As String
                    Get
                        Return VERZID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With VERZID_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the VERZID child row.
                ''' </summary>
                Public ReadOnly Property VERZID_DESC As String
                    Get
                        Return VERZID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the child row in the "WOFLID" table that is linked to this row.
                ''' </summary>
                Public ReadOnly Property WOFLID_Row As WOFLIDTable.WOFLIDRow
                    Get
                        Dim tab = GetSafeChildTableProperties(Of WOFLIDTable)("WOFLID")
                        Dim FoundRows = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
                        If FoundRows.Count Then
                            Return FoundRows(0)
                        Else
                            Dim NewRow = tab.NewRow
                            NewRow.PKEY = System.Guid.NewGuid.ToString("N")
                            NewRow.REFPKEY = Me.PKEY

                            tab.AddRow(NewRow)
                            Return NewRow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' The setter mirrors the value into VALUEDB and VALUE when it changes, and leaves
                ''' VALUE1 as it is.
                ''' </summary>
                Public Property WOFLID As String
                    Get
                        Return WOFLID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With WOFLID_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE from the WOFLID child row. As with every _DESC property, reading
                ''' it can create that row.
                ''' </summary>
                Public ReadOnly Property WOFLID_DESC As String
                    Get
                        Return WOFLID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        '* BELEGART PO5:MKBMB0.DIB
        Partial Public Class BELEGARTTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This is the table's primary key column. Like the row getters above, it holds a
            ''' string key with no default value.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Holds the PKEY of the owning parent row. The row getters look up child rows through
            ''' an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' An integer column that defaults to 0, unlike the string columns, which default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' VALUE is the column that the _DESC properties read and that the setters overwrite
            ''' with the raw value.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            ''' <summary>
            ''' VALUEDB is the column that the plain value properties read, and the one the setters
            ''' compare against.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 is the column that the MAPSEND, MAPSTAP, MAPVORB and MAPZRK setters clear
            ''' when their value changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

            ''' <summary>
            ''' The constructor is Protected, so instances come from this class or from derived
            ''' types, not from outside code.
            ''' </summary>
            Protected Sub New()
                ' Passes the table name "BELEGART" to the base ModelTable.
                MyBase.New("BELEGART")
                ' Columns are added before InitClass runs, so any initialization in InitClass can
                ' already see the column fields declared above.
                Me.AddColumns()
                Me.InitClass()
            End Sub

        End Class
    End Class

End Namespace
