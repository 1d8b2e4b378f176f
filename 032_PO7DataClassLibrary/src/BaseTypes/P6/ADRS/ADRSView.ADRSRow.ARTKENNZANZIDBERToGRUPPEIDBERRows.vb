' Gives each ADRSRow typed access to its child rows in several child tables, where a child belongs
' to this row when its REFPKEY holds this row's PKEY. For each child table, row accessors find a
' child either by position among all children or by IDDB value plus an occurrence offset. Lookups
' go through indexes kept by the table's IndexContainer, and missing rows can be created on
' demand. The Rows properties return the same index lookups as typed enumerations. The string
' properties sit on top of the accessors: getters read IDDB or VALUEDB and yield Nothing when no
' row matches, while setters pass ensureRow True, so writing to a position or id that does not
' exist yet first appends the rows up to it.
Option Strict Off
Option Explicit On
Imports ObroFen.Data
Imports ETWLogging

Namespace BaseTypes.P6.ADRS
Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Finds this row's child whose IDDB equals id, taking the match at offset skipRows
            ''' among children sharing that id. With ensureRow it appends rows until that offset
            ''' exists; without it, too few matches give Nothing and nothing is added.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow
                Get
                    ' The child table is fetched by its name string, and the CType fails at run
                    ' time if the object returned is not this table type.
                    Dim tblARTKENNZANZIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                    ' The two-column index is keyed on REFPKEY and IDDB, so only this row's
                    ' children with IDDB equal to id are counted; skipRows is an offset within
                    ' that filtered set, not within all children.
                    With DirectCast(tblARTKENNZANZIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZIDBER.REFPKEYColumn, tblARTKENNZANZIDBER.IDDBColumn).Rows(PKEY, id)
                        If .Count > skipRows Then
                            Return .Item(skipRows)
                        ElseIf ensureRow Then
                            ' Each pass appends one row, so the loop ends only if the collection
                            ' captured by With grows as AddRow registers rows in the index.
                            ' Example: skipRows 2 with no matches appends three rows with IDX 0, 1
                            ' and 2, while one existing match leads to two rows with IDX 1 and 2.
                            Do Until .Count > skipRows
                                ' Assigning to the property name sets the Get result, so when the
                                ' loop ends the caller receives the last row added.
                                ARTKENNZANZIDBER_Row = tblARTKENNZANZIDBER.NewRow
                                ' The "N" format writes the GUID as 32 hex digits without hyphens,
                                ' giving each created row a fresh key.
                                ARTKENNZANZIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY ties the new row to this row, which places it in the
                                ' index range queried above.
                                ARTKENNZANZIDBER_Row.REFPKEY = PKEY
                                ' IDX takes the match count before the add, so rows are numbered
                                ' from 0 within the set for this parent and id.
                                ARTKENNZANZIDBER_Row.IDX = .Count
                                ' Setting IDDB to id makes the new row match the id filter that
                                ' the loop condition counts.
                                ARTKENNZANZIDBER_Row.IDDB = id
                                tblARTKENNZANZIDBER.AddRow(ARTKENNZANZIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Returns every ARTKENNZANZIDBER child of this row regardless of IDDB, taken from the
            ''' single-column REFPKEY index.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZIDBER_Rows As IEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                Get
                    Dim tblARTKENNZANZIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                    Return DirectCast(tblARTKENNZANZIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZIDBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Same lookup as the parameterless form, narrowed by the two-column index to children
            ''' whose IDDB equals id.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZIDBER_Rows(ByVal id As String) As IEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                Get
                    Dim tblARTKENNZANZIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZIDBER"), ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable)
                    Return DirectCast(tblARTKENNZANZIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZIDBER.REFPKEYColumn, tblARTKENNZANZIDBER.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of ARTKENNZANZIDBERView.ARTKENNZANZIDBERTable.ARTKENNZANZIDBERRow)
                End Get
            End Property


            Public Property ARTKENNZANZId(ByVal index As Integer) As String
                Get
                    Return ARTKENNZANZIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    ARTKENNZANZIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Reads or writes VALUEDB of the skipRows-th child whose IDDB is id.
            ''' </summary>
            Public Property ARTKENNZANZEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim line = ARTKENNZANZIDBER_Row(id,, skipRows)
                    ' With no matching row the getter falls through End Get and returns Nothing.
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The setter passes ensureRow True, so writing to an id not yet present
                    ' creates rows for it. Any extra rows needed to reach skipRows get the same
                    ' id, but no VALUEDB is assigned to them here.
                    ARTKENNZANZIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property


            Public Property ARTKENNZANZEl(ByVal index As Integer) As String
                Get
                    Dim line = ARTKENNZANZIDBER_Row(index)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ARTKENNZANZIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' Positional accessor in which rowIndex counts all children of this row in index
            ''' order, whatever their IDDB. Past the end it returns Nothing, or, with ensureRow,
            ''' appends children until that position exists and returns the last one added.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZUAKTEIDBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow
                Get
                    Dim tblARTKENNZANZUAKTEIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZUAKTEIDBER"), ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable)
                    With DirectCast(tblARTKENNZANZUAKTEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZUAKTEIDBER.REFPKEYColumn).Rows(PKEY)
                        If .Count > rowIndex Then
                            Return .Item(rowIndex)
                        ElseIf ensureRow Then
                            ' Example: rowIndex 3 with one existing child appends rows with IDX 1,
                            ' 2 and 3 and returns the row with IDX 3.
                            Do Until .Count > rowIndex
                                ARTKENNZANZUAKTEIDBER_Row = tblARTKENNZANZUAKTEIDBER.NewRow
                                ARTKENNZANZUAKTEIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                ARTKENNZANZUAKTEIDBER_Row.REFPKEY = PKEY
                                ' Rows created by position get IDX but no IDDB; an Id setter is
                                ' what gives one an IDDB afterwards.
                                ARTKENNZANZUAKTEIDBER_Row.IDX = .Count
                                tblARTKENNZANZUAKTEIDBER.AddRow(ARTKENNZANZUAKTEIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' Uses the same id-plus-offset lookup and on-demand creation as the ARTKENNZANZIDBER
            ''' accessor, applied to the ARTKENNZANZUAKTEIDBER child table.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZUAKTEIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow
                Get
                    Dim tblARTKENNZANZUAKTEIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZUAKTEIDBER"), ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable)
                    With DirectCast(tblARTKENNZANZUAKTEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZUAKTEIDBER.REFPKEYColumn, tblARTKENNZANZUAKTEIDBER.IDDBColumn).Rows(PKEY, id)
                        If .Count > skipRows Then
                            Return .Item(skipRows)
                        ElseIf ensureRow Then
                            Do Until .Count > skipRows
                                ARTKENNZANZUAKTEIDBER_Row = tblARTKENNZANZUAKTEIDBER.NewRow
                                ARTKENNZANZUAKTEIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                ARTKENNZANZUAKTEIDBER_Row.REFPKEY = PKEY
                                ' IDX here is the number of rows already matching this parent and
                                ' id. Children with different ids under the same parent can
                                ' therefore share IDX values, unlike rows created by the
                                ' positional overload.
                                ARTKENNZANZUAKTEIDBER_Row.IDX = .Count
                                ARTKENNZANZUAKTEIDBER_Row.IDDB = id
                                tblARTKENNZANZUAKTEIDBER.AddRow(ARTKENNZANZUAKTEIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Enumerates every ARTKENNZANZUAKTEIDBER child of this row through the REFPKEY index.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZUAKTEIDBER_Rows As IEnumerable(Of ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow)
                Get
                    Dim tblARTKENNZANZUAKTEIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZUAKTEIDBER"), ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable)
                    Return DirectCast(tblARTKENNZANZUAKTEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZUAKTEIDBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumerates only the children whose IDDB equals id, in the order the two-column index
            ''' yields them.
            ''' </summary>
            Public ReadOnly Property ARTKENNZANZUAKTEIDBER_Rows(ByVal id As String) As IEnumerable(Of ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow)
                Get
                    Dim tblARTKENNZANZUAKTEIDBER = CType(GetSafeChildTableProperties("ARTKENNZANZUAKTEIDBER"), ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable)
                    Return DirectCast(tblARTKENNZANZUAKTEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblARTKENNZANZUAKTEIDBER.REFPKEYColumn, tblARTKENNZANZUAKTEIDBER.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of ARTKENNZANZUAKTEIDBERView.ARTKENNZANZUAKTEIDBERTable.ARTKENNZANZUAKTEIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Gets or sets IDDB of the child at position index among all children; with no child
            ''' there, the null-conditional makes the getter return Nothing.
            ''' </summary>
            Public Property ARTKENNZANZUAKTEId(ByVal index As Integer) As String
                Get
                    Return ARTKENNZANZUAKTEIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    ' Setting past the end first creates the missing positional rows, and only the
                    ' last of them receives the value; the rows before it are not given an IDDB.
                    ARTKENNZANZUAKTEIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of the skipRows-th child whose IDDB equals id; the getter yields Nothing
            ''' when there is no such child, and the setter creates it.
            ''' </summary>
            Public Property ARTKENNZANZUAKTEEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim line = ARTKENNZANZUAKTEIDBER_Row(id,, skipRows)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ARTKENNZANZUAKTEIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB by position among all children, ignoring IDDB.
            ''' </summary>
            Public Property ARTKENNZANZUAKTEEl(ByVal index As Integer) As String
                Get
                    Dim line = ARTKENNZANZUAKTEIDBER_Row(index)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Example: setting index 2 on a row with no children creates three rows with
                    ' IDX 0, 1 and 2, and writes the value only into the third.
                    ARTKENNZANZUAKTEIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' Positional accessor for the BETRGRBER child table; this table has no id-based
            ''' accessor here, so children are reached only by position or enumeration.
            ''' </summary>
            Public ReadOnly Property BETRGRBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BETRGRBERView.BETRGRBERTable.BETRGRBERRow
                Get
                    Dim tblBETRGRBER = CType(GetSafeChildTableProperties("BETRGRBER"), BETRGRBERView.BETRGRBERTable)
                    With DirectCast(tblBETRGRBER, ModelRowContainer).IndexContainer.GetIndex(tblBETRGRBER.REFPKEYColumn).Rows(PKEY)
                        If .Count > rowIndex Then
                            Return .Item(rowIndex)
                        ElseIf ensureRow Then
                            ' The loop stops once the REFPKEY index holds rowIndex + 1 children
                            ' for this row.
                            Do Until .Count > rowIndex
                                BETRGRBER_Row = tblBETRGRBER.NewRow
                                BETRGRBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                BETRGRBER_Row.REFPKEY = PKEY
                                BETRGRBER_Row.IDX = .Count
                                tblBETRGRBER.AddRow(BETRGRBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all BETRGRBER children of this row.
            ''' </summary>
            Public ReadOnly Property BETRGRBER_Rows As IEnumerable(Of BETRGRBERView.BETRGRBERTable.BETRGRBERRow)
                Get
                    Dim tblBETRGRBER = CType(GetSafeChildTableProperties("BETRGRBER"), BETRGRBERView.BETRGRBERTable)
                    Return DirectCast(tblBETRGRBER, ModelRowContainer).IndexContainer.GetIndex(tblBETRGRBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BETRGRBERView.BETRGRBERTable.BETRGRBERRow)
                End Get
            End Property


            ''' <summary>
            ''' VALUEDB of the BETRGRBER child at position index; the getter returns Nothing past
            ''' the end.
            ''' </summary>
            Public Property BETRGREl(ByVal index As Integer) As String
                Get
                    Dim line = BETRGRBER_Row(index)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' Writing beyond the last child appends children up to index, and only the
                    ' final one gets the value.
                    BETRGRBER_Row(index, True).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' Positional accessor for BMERKIDBER children, counting all children of this row
            ''' regardless of IDDB.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    Dim tblBMERKIDBER = CType(GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    With DirectCast(tblBMERKIDBER, ModelRowContainer).IndexContainer.GetIndex(tblBMERKIDBER.REFPKEYColumn).Rows(PKEY)
                        If .Count > rowIndex Then
                            Return .Item(rowIndex)
                        ElseIf ensureRow Then
                            Do Until .Count > rowIndex
                                BMERKIDBER_Row = tblBMERKIDBER.NewRow
                                BMERKIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                BMERKIDBER_Row.REFPKEY = PKEY
                                BMERKIDBER_Row.IDX = .Count
                                tblBMERKIDBER.AddRow(BMERKIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' BMERKIDBER lookup by IDDB plus occurrence offset, creating rows that carry this id
            ''' when ensureRow is set.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow
                Get
                    Dim tblBMERKIDBER = CType(GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    With DirectCast(tblBMERKIDBER, ModelRowContainer).IndexContainer.GetIndex(tblBMERKIDBER.REFPKEYColumn, tblBMERKIDBER.IDDBColumn).Rows(PKEY, id)
                        If .Count > skipRows Then
                            Return .Item(skipRows)
                        ElseIf ensureRow Then
                            ' Example: skipRows 0 with no match appends exactly one row with IDX 0
                            ' and IDDB id, and returns it.
                            Do Until .Count > skipRows
                                BMERKIDBER_Row = tblBMERKIDBER.NewRow
                                BMERKIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                BMERKIDBER_Row.REFPKEY = PKEY
                                BMERKIDBER_Row.IDX = .Count
                                BMERKIDBER_Row.IDDB = id
                                tblBMERKIDBER.AddRow(BMERKIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all BMERKIDBER children of this row.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim tblBMERKIDBER = CType(GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    Return DirectCast(tblBMERKIDBER, ModelRowContainer).IndexContainer.GetIndex(tblBMERKIDBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the BMERKIDBER children whose IDDB equals id.
            ''' </summary>
            Public ReadOnly Property BMERKIDBER_Rows(ByVal id As String) As IEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                Get
                    Dim tblBMERKIDBER = CType(GetSafeChildTableProperties("BMERKIDBER"), BMERKIDBERView.BMERKIDBERTable)
                    Return DirectCast(tblBMERKIDBER, ModelRowContainer).IndexContainer.GetIndex(tblBMERKIDBER.REFPKEYColumn, tblBMERKIDBER.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' IDDB of the BMERKIDBER child at position index; the setter pads with new rows when
            ''' index is past the end.
            ''' </summary>
            Public Property BMERKId(ByVal index As Integer) As String
                Get
                    Return BMERKIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    BMERKIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of the skipRows-th BMERKIDBER child with this id; the setter may create that
            ''' child and any rows needed before it.
            ''' </summary>
            Public Property BMERKEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim line = BMERKIDBER_Row(id,, skipRows)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    BMERKIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB by position among all BMERKIDBER children.
            ''' </summary>
            Public Property BMERKEl(ByVal index As Integer) As String
                Get
                    Dim line = BMERKIDBER_Row(index)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    BMERKIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' Positional accessor for FEGRU children; no string-valued properties wrap this table
            ''' here, so callers work on the returned rows.
            ''' </summary>
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    Dim tblFEGRU = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    With DirectCast(tblFEGRU, ModelRowContainer).IndexContainer.GetIndex(tblFEGRU.REFPKEYColumn).Rows(PKEY)
                        If .Count > rowIndex Then
                            Return .Item(rowIndex)
                        ElseIf ensureRow Then
                            ' Each appended FEGRU row gets a new key, this row as REFPKEY, and IDX
                            ' equal to the count of children before it.
                            Do Until .Count > rowIndex
                                FEGRU_Row = tblFEGRU.NewRow
                                FEGRU_Row.PKEY = Guid.NewGuid.ToString("N")
                                FEGRU_Row.REFPKEY = PKEY
                                FEGRU_Row.IDX = .Count
                                tblFEGRU.AddRow(FEGRU_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all FEGRU children of this row.
            ''' </summary>
            Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim tblFEGRU = CType(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                    Return DirectCast(tblFEGRU, ModelRowContainer).IndexContainer.GetIndex(tblFEGRU.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                End Get
            End Property


            ''' <summary>
            ''' Positional accessor for GRUPPEIDBER children, counting all children of this row in
            ''' index order.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                Get
                    Dim tblGRUPPEIDBER = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    With DirectCast(tblGRUPPEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblGRUPPEIDBER.REFPKEYColumn).Rows(PKEY)
                        If .Count > rowIndex Then
                            Return .Item(rowIndex)
                        ElseIf ensureRow Then
                            ' The loop appends rows until position rowIndex exists, and the last
                            ' row added becomes the result.
                            Do Until .Count > rowIndex
                                GRUPPEIDBER_Row = tblGRUPPEIDBER.NewRow
                                GRUPPEIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                GRUPPEIDBER_Row.REFPKEY = PKEY
                                GRUPPEIDBER_Row.IDX = .Count
                                tblGRUPPEIDBER.AddRow(GRUPPEIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property


            ''' <summary>
            ''' GRUPPEIDBER lookup by IDDB plus occurrence offset; only children with that id are
            ''' counted toward skipRows.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                Get
                    Dim tblGRUPPEIDBER = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    With DirectCast(tblGRUPPEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblGRUPPEIDBER.REFPKEYColumn, tblGRUPPEIDBER.IDDBColumn).Rows(PKEY, id)
                        If .Count > skipRows Then
                            Return .Item(skipRows)
                        ElseIf ensureRow Then
                            ' Example: with one existing match and skipRows 1, one row is appended
                            ' with IDX 1 and the given IDDB.
                            Do Until .Count > skipRows
                                GRUPPEIDBER_Row = tblGRUPPEIDBER.NewRow
                                GRUPPEIDBER_Row.PKEY = Guid.NewGuid.ToString("N")
                                GRUPPEIDBER_Row.REFPKEY = PKEY
                                GRUPPEIDBER_Row.IDX = .Count
                                GRUPPEIDBER_Row.IDDB = id
                                tblGRUPPEIDBER.AddRow(GRUPPEIDBER_Row)
                            Loop
                        Else
                            Return Nothing
                        End If
                    End With
                End Get
            End Property

            ''' <summary>
            ''' Enumerates all GRUPPEIDBER children of this row.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Rows As IEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                Get
                    Dim tblGRUPPEIDBER = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Return DirectCast(tblGRUPPEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblGRUPPEIDBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the GRUPPEIDBER children whose IDDB equals id.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Rows(ByVal id As String) As IEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                Get
                    Dim tblGRUPPEIDBER = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Return DirectCast(tblGRUPPEIDBER, ModelRowContainer).IndexContainer.GetIndex(tblGRUPPEIDBER.REFPKEYColumn, tblGRUPPEIDBER.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' IDDB of the GRUPPEIDBER child at position index, or Nothing when no child is there;
            ''' the setter appends rows as needed.
            ''' </summary>
            Public Property GRUPPEId(ByVal index As Integer) As String
                Get
                    Return GRUPPEIDBER_Row(index)?.IDDB
                End Get
                Set(ByVal value As String)
                    GRUPPEIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of the skipRows-th GRUPPEIDBER child with this id; on write, a missing child
            ''' is created with that id.
            ''' </summary>
            Public Property GRUPPEEl(ByVal id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim line = GRUPPEIDBER_Row(id,, skipRows)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    GRUPPEIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property


            ''' <summary>
            ''' VALUEDB by position among all GRUPPEIDBER children; the getter returns Nothing past
            ''' the end.
            ''' </summary>
            Public Property GRUPPEEl(ByVal index As Integer) As String
                Get
                    Dim line = GRUPPEIDBER_Row(index)
                    If line IsNot Nothing Then Return line.VALUEDB
                End Get
                Set(ByVal value As String)
                    ' The setter uses ensureRow True, so positions before index that do not exist
                    ' yet are filled with rows that get no VALUEDB.
                    GRUPPEIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property


        End Class

    End Class

End Class
End Namespace
