' Gives one RGKO__RGKO parent row a set of single-valued lookups, each kept as a separate child
' row in its own relation table and linked back by the child's REFPKEY holding the parent's PKEY.
' Every relation follows the same path. A _Row getter finds the child through the table's REFPKEY
' index, or creates and adds one. A string property reads or writes that child's VALUEDB, and a
' _DESC property reads its VALUE. Because the getters create missing children, merely reading any
' of these properties can add rows to child tables, so PKEY must hold this row's key before any of
' them is touched.
Imports ObroFen.Common

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " RGKO__RGKOTable "
        Partial Public Class RGKO__RGKOTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " RGKO__RGKORow "
            Partial Public Class RGKO__RGKORow
                Inherits ObroFen.Data.ModelRow

#Region " RelationProperties "
#Region " Properties for Relation RGKO__BERSL "
                ''' <summary>
                ''' The getter returns VALUEDB of the row given by RGKO__BERSL_Row, while
                ''' RGKO__BERSL_DESC below returns VALUE of that same row.
                ''' </summary>
                Public Property RGKO__BERSL As String
                    Get
                        Return RGKO__BERSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates RGKO__BERSL_Row once, so the comparison and
                        ' both assignments act on one and the same row object.
                        With RGKO__BERSL_Row
                            ' The write is skipped when CommonFunctions.Compare.String reports the
                            ' stored and new values as equal, so assigning the current value again
                            ' leaves the row untouched, including whatever VALUE holds.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                ' VALUEDB and VALUE receive the same string. No VALUEn field is
                                ' cleared for this relation, unlike several of the relations
                                ' below.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. Right after a change through the setter both
                ''' hold the same string, so a VALUE that differs from VALUEDB was written by code
                ''' other than these setters.
                ''' </summary>
                Public ReadOnly Property RGKO__BERSL_DESC As String
                    Get
                        Return RGKO__BERSL_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__BEZFAKTNR "
                ''' <summary>
                ''' Find-or-create accessor for the BEZFAKTNR child. It returns the first child row
                ''' whose REFPKEY equals this row's PKEY, or builds, links and adds a new one when
                ''' none exists. Never returns Nothing by its own logic. Every other BEZFAKTNR
                ''' property on this row reads or writes through it.
                ''' </summary>
                Public ReadOnly Property RGKO__BEZFAKTNR_Row As RGKO__BEZFAKTNRTable.RGKO__BEZFAKTNRRow
                    Get
                        ' The child table is fetched by relation name, and the string must match
                        ' the relation name exactly. The result is used as RGKO__BEZFAKTNRTable.
                        Dim _ChildTable As RGKO__BEZFAKTNRTable = GetSafeChildTableProperties("RGKO__BEZFAKTNR")
                        ' Queries the index on REFPKEYColumn for all child rows whose REFPKEY
                        ' equals this parent's PKEY. The result is a collection that may hold
                        ' zero, one or several rows.
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        ' A count of zero means no child has been stored for this parent yet, and
                        ' the Else branch creates it.
                        If _ChildRowCollection.Count <> 0 Then
                            ' When several children share this REFPKEY, only the first in the
                            ' collection's order is returned; the rest are never read or written
                            ' through these properties. DirectCast throws InvalidCastException if
                            ' that row is not an RGKO__BEZFAKTNRRow.
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__BEZFAKTNRTable.RGKO__BEZFAKTNRRow)
                        Else
                            ' Lazy creation happens inside a property getter. A caller that only
                            ' displays RGKO__BEZFAKTNR or its _DESC on a parent without a child
                            ' still adds a row to the child table.
                            Dim _NewChild As RGKO__BEZFAKTNRTable.RGKO__BEZFAKTNRRow = _ChildTable.NewRow()
                            ' The new child gets a key of its own. Guid.ToString("N") yields 32
                            ' hexadecimal digits with no hyphens or braces, so each created child
                            ' has a different PKEY from its parent and from its siblings in other
                            ' tables.
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY is set to the parent's PKEY before AddRow, so the row is
                            ' already linked to this parent when it enters the table and later
                            ' lookups by REFPKEY can return it instead of creating another.
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            ' The fresh row is returned with whatever values NewRow gave it, so a
                            ' first read of RGKO__BEZFAKTNR yields that initial VALUEDB.
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the raw value, VALUEDB, of the child returned by
                ''' RGKO__BEZFAKTNR_Row. Both directions create the child first if it is missing,
                ''' including an assignment whose value then turns out to equal the stored one.
                ''' </summary>
                Public Property RGKO__BEZFAKTNR As String
                    Get
                        Return RGKO__BEZFAKTNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__BEZFAKTNR_Row
                            ' Worked example: with VALUEDB "A", assigning "B" writes "B" to
                            ' VALUEDB and VALUE and sets VALUE1 through VALUE13 to Nothing.
                            ' Assigning "B" again does nothing, so any VALUEn written after the
                            ' first change keeps its content.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' All thirteen extra fields are reset on each real change, so none
                                ' of them holds data from before the change. A field of this child
                                ' not named in VALUE1 to VALUE13 is not reset here and keeps its
                                ' content across a change.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                                .VALUE6 = Nothing
                                .VALUE7 = Nothing
                                .VALUE8 = Nothing
                                .VALUE9 = Nothing
                                .VALUE10 = Nothing
                                .VALUE11 = Nothing
                                .VALUE12 = Nothing
                                .VALUE13 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description of the BEZFAKTNR child, taken from VALUE, which the setter above
                ''' makes equal to VALUEDB on each change.
                ''' </summary>
                Public ReadOnly Property RGKO__BEZFAKTNR_DESC As String
                    Get
                        Return RGKO__BEZFAKTNR_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__BUTYP "
                ''' <summary>
                ''' Same find-or-create logic as RGKO__BEZFAKTNR_Row, run against RGKO__BUTYPTable.
                ''' It returns the first child whose REFPKEY equals PKEY, or a new child with a
                ''' fresh GUID key that has been added to the table.
                ''' </summary>
                Public ReadOnly Property RGKO__BUTYP_Row As RGKO__BUTYPTable.RGKO__BUTYPRow
                    Get
                        ' The name "RGKO__BUTYP" selects the child table; the index lookup below
                        ' relies on the table having a REFPKEYColumn.
                        Dim _ChildTable As RGKO__BUTYPTable = GetSafeChildTableProperties("RGKO__BUTYP")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__BUTYPTable.RGKO__BUTYPRow)
                        Else
                            ' Reached only when no BUTYP child exists for this PKEY, so each
                            ' parent normally gets one child here, created on its first access.
                            Dim _NewChild As RGKO__BUTYPTable.RGKO__BUTYPRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw BUTYP value, VALUEDB; the read and the write both go through
                ''' RGKO__BUTYP_Row.
                ''' </summary>
                Public Property RGKO__BUTYP As String
                    Get
                        Return RGKO__BUTYP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__BUTYP_Row
                            ' A change here resets VALUE1 to VALUE4 only, four fields rather than
                            ' the thirteen reset for RGKO__BEZFAKTNR. An unchanged value resets
                            ' none of them.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the BUTYP child's VALUE, reading through the same find-or-create getter,
                ''' so it too can add a child row.
                ''' </summary>
                Public ReadOnly Property RGKO__BUTYP_DESC As String
                    Get
                        Return RGKO__BUTYP_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__CONTEXT "
                ''' <summary>
                ''' Find-or-create accessor for the CONTEXT child, keyed by this row's PKEY through
                ''' the REFPKEY index of RGKO__CONTEXTTable.
                ''' </summary>
                Public ReadOnly Property RGKO__CONTEXT_Row As RGKO__CONTEXTTable.RGKO__CONTEXTRow
                    Get
                        Dim _ChildTable As RGKO__CONTEXTTable = GetSafeChildTableProperties("RGKO__CONTEXT")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__CONTEXTTable.RGKO__CONTEXTRow)
                        Else
                            Dim _NewChild As RGKO__CONTEXTTable.RGKO__CONTEXTRow = _ChildTable.NewRow()
                            ' Each created child gets a new 32-digit GUID key of its own, while
                            ' REFPKEY carries the parent's key.
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw CONTEXT value. Writing a value that differs from the stored one also changes
                ''' VALUE and resets two extra fields.
                ''' </summary>
                Public Property RGKO__CONTEXT As String
                    Get
                        Return RGKO__CONTEXT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__CONTEXT_Row
                            ' Example: VALUEDB "X" changed to "Y" leaves VALUEDB = VALUE = "Y" and
                            ' VALUE1 = VALUE2 = Nothing. Setting "X" when "X" is stored keeps
                            ' VALUE1 and VALUE2 as they were.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the CONTEXT child, which equals VALUEDB right after a change
                ''' through the setter.
                ''' </summary>
                Public ReadOnly Property RGKO__CONTEXT_DESC As String
                    Get
                        Return RGKO__CONTEXT_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__EMPFLANDSL "
                ''' <summary>
                ''' Find-or-create accessor for the EMPFLANDSL child in RGKO__EMPFLANDSLTable.
                ''' Reading it on a parent without such a child adds one.
                ''' </summary>
                Public ReadOnly Property RGKO__EMPFLANDSL_Row As RGKO__EMPFLANDSLTable.RGKO__EMPFLANDSLRow
                    Get
                        Dim _ChildTable As RGKO__EMPFLANDSLTable = GetSafeChildTableProperties("RGKO__EMPFLANDSL")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__EMPFLANDSLTable.RGKO__EMPFLANDSLRow)
                        Else
                            Dim _NewChild As RGKO__EMPFLANDSLTable.RGKO__EMPFLANDSLRow = _ChildTable.NewRow()
                            ' Guid.NewGuid without parentheses is the same call as Guid.NewGuid()
                            ' in Visual Basic; both forms appear in these getters with the same
                            ' effect.
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw EMPFLANDSL value, VALUEDB, of the child row.
                ''' </summary>
                Public Property RGKO__EMPFLANDSL As String
                    Get
                        Return RGKO__EMPFLANDSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__EMPFLANDSL_Row
                            ' Like CONTEXT, a change resets VALUE1 and VALUE2 along with rewriting
                            ' VALUEDB and VALUE.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description of the EMPFLANDSL child, taken from VALUE.
                ''' </summary>
                Public ReadOnly Property RGKO__EMPFLANDSL_DESC As String
                    Get
                        Return RGKO__EMPFLANDSL_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__MWSTSL "
                ''' <summary>
                ''' Find-or-create accessor for the MWSTSL child. When several children point to
                ''' this PKEY, the first one in the index's collection is used.
                ''' </summary>
                Public ReadOnly Property RGKO__MWSTSL_Row As RGKO__MWSTSLTable.RGKO__MWSTSLRow
                    Get
                        Dim _ChildTable As RGKO__MWSTSLTable = GetSafeChildTableProperties("RGKO__MWSTSL")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__MWSTSLTable.RGKO__MWSTSLRow)
                        Else
                            Dim _NewChild As RGKO__MWSTSLTable.RGKO__MWSTSLRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw MWSTSL value. The setter writes only when the value actually differs.
                ''' </summary>
                Public Property RGKO__MWSTSL As String
                    Get
                        Return RGKO__MWSTSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__MWSTSL_Row
                            ' On a change exactly one extra field, VALUE1, is reset. VALUEDB "1"
                            ' changed to "2" gives VALUEDB = VALUE = "2" and VALUE1 = Nothing.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the MWSTSL child.
                ''' </summary>
                Public ReadOnly Property RGKO__MWSTSL_DESC As String
                    Get
                        Return RGKO__MWSTSL_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__RGTYP "
                ''' <summary>
                ''' Find-or-create accessor for the RGTYP child, following the same index lookup,
                ''' GUID key and REFPKEY link as the accessors above.
                ''' </summary>
                Public ReadOnly Property RGKO__RGTYP_Row As RGKO__RGTYPTable.RGKO__RGTYPRow
                    Get
                        Dim _ChildTable As RGKO__RGTYPTable = GetSafeChildTableProperties("RGKO__RGTYP")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__RGTYPTable.RGKO__RGTYPRow)
                        Else
                            Dim _NewChild As RGKO__RGTYPTable.RGKO__RGTYPRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw RGTYP value, VALUEDB, of the child returned by RGKO__RGTYP_Row.
                ''' </summary>
                Public Property RGKO__RGTYP As String
                    Get
                        Return RGKO__RGTYP_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__RGTYP_Row
                            ' No VALUEn field is reset for this relation: a change rewrites only
                            ' VALUEDB and VALUE, and the same holds for every setter from here to
                            ' the end.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the RGTYP child.
                ''' </summary>
                Public ReadOnly Property RGKO__RGTYP_DESC As String
                    Get
                        Return RGKO__RGTYP_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__SPRSL "
                ''' <summary>
                ''' Find-or-create accessor for the SPRSL child in RGKO__SPRSLTable, keyed by this
                ''' row's PKEY.
                ''' </summary>
                Public ReadOnly Property RGKO__SPRSL_Row As RGKO__SPRSLTable.RGKO__SPRSLRow
                    Get
                        Dim _ChildTable As RGKO__SPRSLTable = GetSafeChildTableProperties("RGKO__SPRSL")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__SPRSLTable.RGKO__SPRSLRow)
                        Else
                            Dim _NewChild As RGKO__SPRSLTable.RGKO__SPRSLRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw SPRSL value. Assigning a different value sets VALUEDB and VALUE together.
                ''' </summary>
                Public Property RGKO__SPRSL As String
                    Get
                        Return RGKO__SPRSL_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__SPRSL_Row
                            ' An equal value, as judged by CommonFunctions.Compare.String, leaves
                            ' both fields unchanged.
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the SPRSL child.
                ''' </summary>
                Public ReadOnly Property RGKO__SPRSL_DESC As String
                    Get
                        Return RGKO__SPRSL_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__SRECNR "
                ''' <summary>
                ''' Find-or-create accessor for the SRECNR child. A newly created child is added to
                ''' the table before it is returned.
                ''' </summary>
                Public ReadOnly Property RGKO__SRECNR_Row As RGKO__SRECNRTable.RGKO__SRECNRRow
                    Get
                        Dim _ChildTable As RGKO__SRECNRTable = GetSafeChildTableProperties("RGKO__SRECNR")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__SRECNRTable.RGKO__SRECNRRow)
                        Else
                            Dim _NewChild As RGKO__SRECNRTable.RGKO__SRECNRRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw SRECNR value, read and written through RGKO__SRECNR_Row.
                ''' </summary>
                Public Property RGKO__SRECNR As String
                    Get
                        Return RGKO__SRECNR_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__SRECNR_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the SRECNR child, equal to VALUEDB right after a change made
                ''' here.
                ''' </summary>
                Public ReadOnly Property RGKO__SRECNR_DESC As String
                    Get
                        Return RGKO__SRECNR_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__STANDORT "
                ''' <summary>
                ''' Find-or-create accessor for the STANDORT child in RGKO__STANDORTTable.
                ''' </summary>
                Public ReadOnly Property RGKO__STANDORT_Row As RGKO__STANDORTTable.RGKO__STANDORTRow
                    Get
                        Dim _ChildTable As RGKO__STANDORTTable = GetSafeChildTableProperties("RGKO__STANDORT")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__STANDORTTable.RGKO__STANDORTRow)
                        Else
                            Dim _NewChild As RGKO__STANDORTTable.RGKO__STANDORTRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw STANDORT value. A write creates the child first if needed, then updates it
                ''' only on a real change.
                ''' </summary>
                Public Property RGKO__STANDORT As String
                    Get
                        Return RGKO__STANDORT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__STANDORT_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the STANDORT child.
                ''' </summary>
                Public ReadOnly Property RGKO__STANDORT_DESC As String
                    Get
                        Return RGKO__STANDORT_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__STATUS "
                ''' <summary>
                ''' Find-or-create accessor for the STATUS child. A missing child is created with a
                ''' new GUID key and REFPKEY set to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property RGKO__STATUS_Row As RGKO__STATUSTable.RGKO__STATUSRow
                    Get
                        Dim _ChildTable As RGKO__STATUSTable = GetSafeChildTableProperties("RGKO__STATUS")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__STATUSTable.RGKO__STATUSRow)
                        Else
                            Dim _NewChild As RGKO__STATUSTable.RGKO__STATUSRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw STATUS value, VALUEDB, of the STATUS child.
                ''' </summary>
                Public Property RGKO__STATUS As String
                    Get
                        Return RGKO__STATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__STATUS_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the STATUS child.
                ''' </summary>
                Public ReadOnly Property RGKO__STATUS_DESC As String
                    Get
                        Return RGKO__STATUS_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__TAXKY "
                ''' <summary>
                ''' Find-or-create accessor for the TAXKY child, looked up through the REFPKEY index
                ''' of RGKO__TAXKYTable.
                ''' </summary>
                Public ReadOnly Property RGKO__TAXKY_Row As RGKO__TAXKYTable.RGKO__TAXKYRow
                    Get
                        Dim _ChildTable As RGKO__TAXKYTable = GetSafeChildTableProperties("RGKO__TAXKY")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__TAXKYTable.RGKO__TAXKYRow)
                        Else
                            Dim _NewChild As RGKO__TAXKYTable.RGKO__TAXKYRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw TAXKY value. A change writes the same string to VALUEDB and VALUE.
                ''' </summary>
                Public Property RGKO__TAXKY As String
                    Get
                        Return RGKO__TAXKY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__TAXKY_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the TAXKY child.
                ''' </summary>
                Public ReadOnly Property RGKO__TAXKY_DESC As String
                    Get
                        Return RGKO__TAXKY_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__USERDATAENIDBER "
                ''' <summary>
                ''' Find-or-create accessor for the USERDATAENIDBER child. The relation name passed
                ''' below must match exactly for the right table to be returned.
                ''' </summary>
                Public ReadOnly Property RGKO__USERDATAENIDBER_Row As RGKO__USERDATAENIDBERTable.RGKO__USERDATAENIDBERRow
                    Get
                        Dim _ChildTable As RGKO__USERDATAENIDBERTable = GetSafeChildTableProperties("RGKO__USERDATAENIDBER")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__USERDATAENIDBERTable.RGKO__USERDATAENIDBERRow)
                        Else
                            Dim _NewChild As RGKO__USERDATAENIDBERTable.RGKO__USERDATAENIDBERRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw USERDATAENIDBER value, VALUEDB, of the child row.
                ''' </summary>
                Public Property RGKO__USERDATAENIDBER As String
                    Get
                        Return RGKO__USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__USERDATAENIDBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child.
                ''' </summary>
                Public ReadOnly Property RGKO__USERDATAENIDBER_DESC As String
                    Get
                        Return RGKO__USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__USERDATZUIDBER "
                ''' <summary>
                ''' Find-or-create accessor for the USERDATZUIDBER child in
                ''' RGKO__USERDATZUIDBERTable.
                ''' </summary>
                Public ReadOnly Property RGKO__USERDATZUIDBER_Row As RGKO__USERDATZUIDBERTable.RGKO__USERDATZUIDBERRow
                    Get
                        Dim _ChildTable As RGKO__USERDATZUIDBERTable = GetSafeChildTableProperties("RGKO__USERDATZUIDBER")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__USERDATZUIDBERTable.RGKO__USERDATZUIDBERRow)
                        Else
                            Dim _NewChild As RGKO__USERDATZUIDBERTable.RGKO__USERDATZUIDBERRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw USERDATZUIDBER value; a write is applied only when it differs from the
                ''' stored one.
                ''' </summary>
                Public Property RGKO__USERDATZUIDBER As String
                    Get
                        Return RGKO__USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__USERDATZUIDBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child.
                ''' </summary>
                Public ReadOnly Property RGKO__USERDATZUIDBER_DESC As String
                    Get
                        Return RGKO__USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__UZ "
                ''' <summary>
                ''' Find-or-create accessor for the UZ child, returning the first match for this
                ''' PKEY or a newly added row.
                ''' </summary>
                Public ReadOnly Property RGKO__UZ_Row As RGKO__UZTable.RGKO__UZRow
                    Get
                        Dim _ChildTable As RGKO__UZTable = GetSafeChildTableProperties("RGKO__UZ")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__UZTable.RGKO__UZRow)
                        Else
                            Dim _NewChild As RGKO__UZTable.RGKO__UZRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw UZ value, read and written through RGKO__UZ_Row.
                ''' </summary>
                Public Property RGKO__UZ As String
                    Get
                        Return RGKO__UZ_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__UZ_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the UZ child.
                ''' </summary>
                Public ReadOnly Property RGKO__UZ_DESC As String
                    Get
                        Return RGKO__UZ_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__VGART "
                ''' <summary>
                ''' Find-or-create accessor for the VGART child in RGKO__VGARTTable.
                ''' </summary>
                Public ReadOnly Property RGKO__VGART_Row As RGKO__VGARTTable.RGKO__VGARTRow
                    Get
                        Dim _ChildTable As RGKO__VGARTTable = GetSafeChildTableProperties("RGKO__VGART")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__VGARTTable.RGKO__VGARTRow)
                        Else
                            Dim _NewChild As RGKO__VGARTTable.RGKO__VGARTRow = _ChildTable.NewRow()
                            _NewChild.PKEY = Guid.NewGuid().ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Raw VGART value. A change sets VALUEDB and VALUE, and an equal value is ignored.
                ''' </summary>
                Public Property RGKO__VGART As String
                    Get
                        Return RGKO__VGART_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With RGKO__VGART_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the VGART child.
                ''' </summary>
                Public ReadOnly Property RGKO__VGART_DESC As String
                    Get
                        Return RGKO__VGART_Row.VALUE
                    End Get
                End Property
#End Region
#Region " Properties for Relation RGKO__VORAUSZHLMWSTSL "
                ''' <summary>
                ''' Find-or-create accessor for the VORAUSZHLMWSTSL child. This is the only relation
                ''' in this part of the class that has just the _Row accessor, so its values are
                ''' read and written on the returned row directly, without the change check and
                ''' field resets the setters above perform.
                ''' </summary>
                Public ReadOnly Property RGKO__VORAUSZHLMWSTSL_Row As RGKO__VORAUSZHLMWSTSLTable.RGKO__VORAUSZHLMWSTSLRow
                    Get
                        ' The child table is fetched by the relation name "RGKO__VORAUSZHLMWSTSL"
                        ' and then searched by REFPKEY = PKEY, exactly as for the other relations.
                        Dim _ChildTable As RGKO__VORAUSZHLMWSTSLTable = GetSafeChildTableProperties("RGKO__VORAUSZHLMWSTSL")
                        Dim _ChildRowCollection As ObroFen.Data.Collections.ModelRowCollection = _ChildTable.IndexContainer.GetIndex(_ChildTable.REFPKEYColumn).Rows(PKEY)
                        If _ChildRowCollection.Count <> 0 Then
                            Return DirectCast(_ChildRowCollection.Item(0), RGKO__VORAUSZHLMWSTSLTable.RGKO__VORAUSZHLMWSTSLRow)
                        Else
                            Dim _NewChild As RGKO__VORAUSZHLMWSTSLTable.RGKO__VORAUSZHLMWSTSLRow = _ChildTable.NewRow()
                            ' A created child gets a new hyphen-free GUID key and is linked to
                            ' this parent through REFPKEY before it is added to the table.
                            _NewChild.PKEY = Guid.NewGuid.ToString("N")
                            _NewChild.REFPKEY = PKEY
                            _ChildTable.AddRow(_NewChild)
                            Return _NewChild
                        End If
                    End Get
                End Property
#End Region
#End Region
            End Class

#End Region

        End Class

#End Region

    End Class

End Namespace
