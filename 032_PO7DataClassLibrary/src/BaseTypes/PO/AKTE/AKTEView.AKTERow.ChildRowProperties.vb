' Exposes, for one AKTE row, the child rows that point back to it through a REFPKEY column equal
' to this row's PKEY, across thirteen AKTEST child tables and three single-row tables. Each
' accessor resolves the child table by name with GetSafeChildTableProperties and then asks that
' table's REFPKEY index for the rows keyed by Me.PKEY, so only children whose REFPKEY matches
' exactly are seen. Every AKTEST table gets an indexed accessor that can append blank rows until a
' requested position exists, and an enumeration that creates nothing. The USERDATZUIDBER,
' USERDATAENIDBER and VGART accessors hand back a row, adding one on first access. Author and
' LastModifiedBy read and write strings through the first two of those.
Imports PO7DataClassLibrary.Extensions


Namespace BaseTypes.PO.AKTE
    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class AKTERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Returns the AKTEST05 child at zero-based position rowIndex among this row's
                ''' AKTEST05 children. With ensureRow False a missing position yields Nothing. With
                ''' ensureRow True the getter appends new child rows until that position exists, so
                ''' reading this property can change the table.
                ''' </summary>
                Public ReadOnly Property AKTEST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST05View.AKTEST05Table.AKTEST05Row
                    Get
                        ' The child table is looked up by its string name and assigned to an
                        ' AKTEST05Table variable, so the name must match a table of that type.
                        Dim t As AKTEST05View.AKTEST05Table = Me.GetSafeChildTableProperties("AKTEST05")
                        ' The REFPKEY index yields only the children whose REFPKEY equals Me.PKEY.
                        ' The loop below re-reads the Count of this same collection to decide when
                        ' enough rows exist.
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        ' rowIndex is zero-based. With 3 children, indexes 0 to 2 are found here,
                        ' and 3 falls through to the creation branch or to Nothing.
                        If indexRows.Count > rowIndex Then
                            ' Item takes a position in the index collection, which need not be the
                            ' row whose IDX field equals rowIndex when children were added by
                            ' other code.
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST05View.AKTEST05Table.AKTEST05Row
                            ' Do...Loop While tests at the end, so at least one row is added. This
                            ' branch is only reached when Count <= rowIndex, so that row is always
                            ' needed. Example: 1 existing child and rowIndex 2 give new rows with
                            ' IDX 1 and IDX 2, and the IDX 2 row is returned.
                            Do
                                ' NewRow creates the row, but it is only counted under this parent
                                ' after AddRow below.
                                result = t.NewRow
                                ' Guid.NewGuid formatted with "N" (32 hex digits, no hyphens)
                                ' gives each created row its own PKEY.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what places the new row in
                                ' the index collection read above.
                                result.REFPKEY = Me.PKEY
                                ' IDX takes the count before this row is added, so rows created in
                                ' one call are numbered consecutively after the existing children.
                                result.IDX = indexRows.Count
                                ' The loop only advances if adding the row grows indexRows.Count,
                                ' so it relies on AddRow registering the row in the REFPKEY index
                                ' obtained above.
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            ' The last row created sits at rowIndex. Earlier rows from the loop
                            ' stay in the table as blank filler rows.
                            Return result
                        Else
                            ' Nothing is created when ensureRow is False, so a missing position
                            ' leaves the table unchanged.
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST05_Row

                ''' <summary>
                ''' Enumerates this row's AKTEST05 children from the REFPKEY index without creating
                ''' any. A parent with no children gives an empty sequence, unlike AKTEST05_Row with
                ''' ensureRow True.
                ''' </summary>
                Public ReadOnly Property [AKTEST05_Rows]() As IEnumerable(Of AKTEST05View.AKTEST05Table.AKTEST05Row)
                    Get
                        Dim t As AKTEST05View.AKTEST05Table = Me.GetSafeChildTableProperties("AKTEST05")
                        ' AsEnumerable(Of T) exposes the index collection with the same row type
                        ' that AKTEST05_Row returns.
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST05View.AKTEST05Table.AKTEST05Row)
                    End Get
                End Property

                ''' <summary>
                ''' Position lookup with optional filling for AKTEST04 children. With no children,
                ''' rowIndex 0 and ensureRow True add one row with IDX 0 and return it. With
                ''' ensureRow False the same call returns Nothing.
                ''' </summary>
                Public ReadOnly Property AKTEST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST04View.AKTEST04Table.AKTEST04Row
                    Get
                        Dim t As AKTEST04View.AKTEST04Table = Me.GetSafeChildTableProperties("AKTEST04")
                        ' Count of this collection after each AddRow is what ends the filling loop
                        ' below.
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST04View.AKTEST04Table.AKTEST04Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' The IDX value equals the number of AKTEST04 children present
                                ' just before this row joins them.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST04_Row

                ''' <summary>
                ''' Lists AKTEST04 children linked by REFPKEY. Reading it leaves the table
                ''' unchanged.
                ''' </summary>
                Public ReadOnly Property [AKTEST04_Rows]() As IEnumerable(Of AKTEST04View.AKTEST04Table.AKTEST04Row)
                    Get
                        Dim t As AKTEST04View.AKTEST04Table = Me.GetSafeChildTableProperties("AKTEST04")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST04View.AKTEST04Table.AKTEST04Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST06 counterpart. A rowIndex past the current count makes one read add
                ''' rowIndex - Count + 1 rows; for example, Count 0 and rowIndex 4 add five rows
                ''' with IDX 0 to 4.
                ''' </summary>
                Public ReadOnly Property AKTEST06_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST06View.AKTEST06Table.AKTEST06Row
                    Get
                        Dim t As AKTEST06View.AKTEST06Table = Me.GetSafeChildTableProperties("AKTEST06")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST06View.AKTEST06Table.AKTEST06Row
                            Do
                                result = t.NewRow
                                ' A fresh GUID per iteration keeps the filler rows' PKEY values
                                ' distinct from each other.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST06_Row

                ''' <summary>
                ''' AKTEST06 children of this row in the order the REFPKEY index returns them.
                ''' Nothing is added when none exist.
                ''' </summary>
                Public ReadOnly Property [AKTEST06_Rows]() As IEnumerable(Of AKTEST06View.AKTEST06Table.AKTEST06Row)
                    Get
                        Dim t As AKTEST06View.AKTEST06Table = Me.GetSafeChildTableProperties("AKTEST06")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST06View.AKTEST06Table.AKTEST06Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST12 accessor. When rows exist, the result is chosen by position in the
                ''' index, not by searching the IDX field.
                ''' </summary>
                Public ReadOnly Property AKTEST12_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST12View.AKTEST12Table.AKTEST12Row
                    Get
                        Dim t As AKTEST12View.AKTEST12Table = Me.GetSafeChildTableProperties("AKTEST12")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST12View.AKTEST12Table.AKTEST12Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' Without this REFPKEY value the added row would not be counted in
                                ' indexRows and the loop would not advance.
                                result.REFPKEY = Me.PKEY
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST12_Row

                ''' <summary>
                ''' AKTEST12 children through the same index lookup as AKTEST12_Row. Callers that
                ''' must not create rows should read this rather than pass ensureRow True.
                ''' </summary>
                Public ReadOnly Property [AKTEST12_Rows]() As IEnumerable(Of AKTEST12View.AKTEST12Table.AKTEST12Row)
                    Get
                        Dim t As AKTEST12View.AKTEST12Table = Me.GetSafeChildTableProperties("AKTEST12")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST12View.AKTEST12Table.AKTEST12Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST03 lookup. Because ensureRow defaults to False, a plain AKTEST03_Row(i)
                ''' call does not modify the table.
                ''' </summary>
                Public ReadOnly Property AKTEST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST03View.AKTEST03Table.AKTEST03Row
                    Get
                        Dim t As AKTEST03View.AKTEST03Table = Me.GetSafeChildTableProperties("AKTEST03")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST03View.AKTEST03Table.AKTEST03Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            ' result holds only the final row of the loop, the one that brought
                            ' the count past rowIndex.
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST03_Row

                ''' <summary>
                ''' Read-only sequence of AKTEST03 children keyed by Me.PKEY.
                ''' </summary>
                Public ReadOnly Property [AKTEST03_Rows]() As IEnumerable(Of AKTEST03View.AKTEST03Table.AKTEST03Row)
                    Get
                        Dim t As AKTEST03View.AKTEST03Table = Me.GetSafeChildTableProperties("AKTEST03")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST03View.AKTEST03Table.AKTEST03Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST09 lookup with the same rules. When Count already exceeds rowIndex,
                ''' ensureRow is ignored.
                ''' </summary>
                Public ReadOnly Property AKTEST09_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST09View.AKTEST09Table.AKTEST09Row
                    Get
                        Dim t As AKTEST09View.AKTEST09Table = Me.GetSafeChildTableProperties("AKTEST09")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST09View.AKTEST09Table.AKTEST09Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' Reading Count here, before AddRow, is what makes the first
                                ' filler row take the next free number.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST09_Row

                ''' <summary>
                ''' AKTEST09 children of this row. The sequence is empty when the REFPKEY index has
                ''' no entry for Me.PKEY's children.
                ''' </summary>
                Public ReadOnly Property [AKTEST09_Rows]() As IEnumerable(Of AKTEST09View.AKTEST09Table.AKTEST09Row)
                    Get
                        Dim t As AKTEST09View.AKTEST09Table = Me.GetSafeChildTableProperties("AKTEST09")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST09View.AKTEST09Table.AKTEST09Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST13 position accessor. rowIndex equal to the current count with ensureRow
                ''' True appends exactly one row.
                ''' </summary>
                Public ReadOnly Property AKTEST13_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST13View.AKTEST13Table.AKTEST13Row
                    Get
                        Dim t As AKTEST13View.AKTEST13Table = Me.GetSafeChildTableProperties("AKTEST13")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST13View.AKTEST13Table.AKTEST13Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = indexRows.Count
                                ' After this call the new row belongs to the index collection, so
                                ' the next loop check sees a count one higher.
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST13_Row

                ''' <summary>
                ''' Enumerates AKTEST13 children without the side effects of AKTEST13_Row.
                ''' </summary>
                Public ReadOnly Property [AKTEST13_Rows]() As IEnumerable(Of AKTEST13View.AKTEST13Table.AKTEST13Row)
                    Get
                        Dim t As AKTEST13View.AKTEST13Table = Me.GetSafeChildTableProperties("AKTEST13")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST13View.AKTEST13Table.AKTEST13Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST08 accessor. Example: 2 children and rowIndex 1 return the second existing
                ''' child and add nothing, whatever ensureRow is.
                ''' </summary>
                Public ReadOnly Property AKTEST08_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST08View.AKTEST08Table.AKTEST08Row
                    Get
                        Dim t As AKTEST08View.AKTEST08Table = Me.GetSafeChildTableProperties("AKTEST08")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST08View.AKTEST08Table.AKTEST08Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' New rows are numbered from the current count, e.g. 2 existing
                                ' children make the first new row IDX 2.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST08_Row

                ''' <summary>
                ''' AKTEST08 children of this row as a typed sequence from the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property [AKTEST08_Rows]() As IEnumerable(Of AKTEST08View.AKTEST08Table.AKTEST08Row)
                    Get
                        Dim t As AKTEST08View.AKTEST08Table = Me.GetSafeChildTableProperties("AKTEST08")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST08View.AKTEST08Table.AKTEST08Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST02 lookup-or-fill. Every row it creates gets only PKEY, REFPKEY and IDX
                ''' set here.
                ''' </summary>
                Public ReadOnly Property AKTEST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST02View.AKTEST02Table.AKTEST02Row
                    Get
                        Dim t As AKTEST02View.AKTEST02Table = Me.GetSafeChildTableProperties("AKTEST02")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST02View.AKTEST02Table.AKTEST02Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX records the count of AKTEST02 children at the moment each
                                ' row is built.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST02_Row

                ''' <summary>
                ''' AKTEST02 children for Me.PKEY. Nothing is created when there are none.
                ''' </summary>
                Public ReadOnly Property [AKTEST02_Rows]() As IEnumerable(Of AKTEST02View.AKTEST02Table.AKTEST02Row)
                    Get
                        Dim t As AKTEST02View.AKTEST02Table = Me.GetSafeChildTableProperties("AKTEST02")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST02View.AKTEST02Table.AKTEST02Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST01 accessor following the same three outcomes: the existing row, a newly
                ''' filled row, or Nothing.
                ''' </summary>
                Public ReadOnly Property AKTEST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST01View.AKTEST01Table.AKTEST01Row
                    Get
                        Dim t As AKTEST01View.AKTEST01Table = Me.GetSafeChildTableProperties("AKTEST01")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST01View.AKTEST01Table.AKTEST01Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = indexRows.Count
                                ' AddRow must run before the loop test, since the test reads the
                                ' count of the same index collection.
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST01_Row

                ''' <summary>
                ''' AKTEST01 children found through the REFPKEY index, read-only.
                ''' </summary>
                Public ReadOnly Property [AKTEST01_Rows]() As IEnumerable(Of AKTEST01View.AKTEST01Table.AKTEST01Row)
                    Get
                        Dim t As AKTEST01View.AKTEST01Table = Me.GetSafeChildTableProperties("AKTEST01")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST01View.AKTEST01Table.AKTEST01Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST07 accessor. A read with ensureRow True and a large rowIndex can add many
                ''' rows at once.
                ''' </summary>
                Public ReadOnly Property AKTEST07_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST07View.AKTEST07Table.AKTEST07Row
                    Get
                        Dim t As AKTEST07View.AKTEST07Table = Me.GetSafeChildTableProperties("AKTEST07")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST07View.AKTEST07Table.AKTEST07Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' The number taken from Count before AddRow keeps the IDX values
                                ' of rows created here gap-free.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST07_Row

                ''' <summary>
                ''' AKTEST07 children of this row. Reading this sequence does not add rows.
                ''' </summary>
                Public ReadOnly Property [AKTEST07_Rows]() As IEnumerable(Of AKTEST07View.AKTEST07Table.AKTEST07Row)
                    Get
                        Dim t As AKTEST07View.AKTEST07Table = Me.GetSafeChildTableProperties("AKTEST07")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST07View.AKTEST07Table.AKTEST07Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST14 accessor with the same lookup. The rows it creates reference this
                ''' parent by REFPKEY.
                ''' </summary>
                Public ReadOnly Property AKTEST14_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST14View.AKTEST14Table.AKTEST14Row
                    Get
                        Dim t As AKTEST14View.AKTEST14Table = Me.GetSafeChildTableProperties("AKTEST14")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST14View.AKTEST14Table.AKTEST14Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX continues from the existing AKTEST14 child count.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST14_Row

                ''' <summary>
                ''' AKTEST14 children keyed by this row's PKEY.
                ''' </summary>
                Public ReadOnly Property [AKTEST14_Rows]() As IEnumerable(Of AKTEST14View.AKTEST14Table.AKTEST14Row)
                    Get
                        Dim t As AKTEST14View.AKTEST14Table = Me.GetSafeChildTableProperties("AKTEST14")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST14View.AKTEST14Table.AKTEST14Row)
                    End Get
                End Property

                ''' <summary>
                ''' AKTEST15 accessor. With ensureRow True the returned row is new and carries only
                ''' the key fields and IDX set below.
                ''' </summary>
                Public ReadOnly Property AKTEST15_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As AKTEST15View.AKTEST15Table.AKTEST15Row
                    Get
                        Dim t As AKTEST15View.AKTEST15Table = Me.GetSafeChildTableProperties("AKTEST15")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count > rowIndex Then
                            Return indexRows.Item(rowIndex)
                        ElseIf ensureRow Then
                            Dim result As AKTEST15View.AKTEST15Table.AKTEST15Row
                            Do
                                result = t.NewRow
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' Each AKTEST15 row built here is numbered from the number of
                                ' AKTEST15 children already present.
                                result.IDX = indexRows.Count
                                t.AddRow(result)
                            Loop While indexRows.Count <= rowIndex
                            Return result
                        Else
                            Return Nothing
                        End If ' indexRows.Count > rowIndex
                    End Get
                End Property 'AKTEST15_Row

                ''' <summary>
                ''' Sequence of AKTEST15 children. An AKTE row without them yields an empty
                ''' sequence.
                ''' </summary>
                Public ReadOnly Property [AKTEST15_Rows]() As IEnumerable(Of AKTEST15View.AKTEST15Table.AKTEST15Row)
                    Get
                        Dim t As AKTEST15View.AKTEST15Table = Me.GetSafeChildTableProperties("AKTEST15")
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of AKTEST15View.AKTEST15Table.AKTEST15Row)
                    End Get
                End Property

#Region "USERDATZUIDBER"

                ''' <summary>
                ''' Returns the first USERDATZUIDBER child of this row, or creates and adds one when
                ''' none exists. It does not return Nothing for lack of a row, but merely reading it
                ''' can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim t As USERDATZUIDBERTable = Me.GetSafeChildTableProperties("USERDATZUIDBER")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        ' With several matching children, only the one at position 0 is used by
                        ' this accessor and by Author and Author_DESC.
                        If indexRows.Count <> 0 Then
                            Return indexRows.Item(0)
                        Else
                            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = t.NewRow
                            ' Unlike the AKTEST accessors, no IDX is assigned, since only position
                            ' 0 is ever read.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Adding the row here means the next read finds it through the index
                            ' instead of creating another.
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in VALUEDB of the USERDATZUIDBER child. Both getter and setter
                ''' go through USERDATZUIDBER_Row, so even reading Author adds that child when it is
                ''' missing.
                ''' </summary>
                Public Property Author() As System.String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row
                        ' The write is skipped when Compare.String reports the stored and new
                        ' values equal, so setting the same value again leaves the row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE receives the same string as VALUEDB, so right after a change
                            ' Author_DESC returns what Author returns.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the same child row Author uses, and it creates the row on first
                ''' access in the same way.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As System.String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#Region " USERDATAENIDBER"

                ''' <summary>
                ''' First-or-create accessor for the USERDATAENIDBER child. A new row gets PKEY and
                ''' REFPKEY only, and repeated reads return the row at position 0.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim t As USERDATAENIDBERTable = Me.GetSafeChildTableProperties("USERDATAENIDBER")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count <> 0 Then
                            Return indexRows.Item(0)
                        Else
                            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = t.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' LastModifiedBy works like Author but keeps its string in the USERDATAENIDBER
                ''' child. A read can therefore add that child row.
                ''' </summary>
                Public Property LastModifiedBy() As System.String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As System.String)
                        Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row
                        ' An unchanged value, as judged by Compare.String, leaves VALUEDB and
                        ' VALUE as they were.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE is kept equal to VALUEDB on every change made through this
                            ' setter.
                            row.VALUE = value
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, which matches LastModifiedBy after a
                ''' change made through its setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As System.String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#Region "VGART"

                ''' <summary>
                ''' First-or-create accessor for the VGART child. Callers read and write fields on
                ''' the returned row directly, and the first read adds the row when this parent has
                ''' none.
                ''' </summary>
                Public ReadOnly Property VGART_Row() As VGARTTable.VGARTRow
                    Get
                        Dim t As VGARTTable = Me.GetSafeChildTableProperties("VGART")
                        Dim indexRows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

                        If indexRows.Count <> 0 Then
                            Return indexRows.Item(0)
                        Else
                            Dim result As VGARTTable.VGARTRow = t.NewRow
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            t.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property


#End Region

            End Class


        End Class


    End Class


End Namespace
