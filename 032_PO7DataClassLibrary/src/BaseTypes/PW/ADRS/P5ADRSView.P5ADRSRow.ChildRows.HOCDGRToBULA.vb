' Gives a P5ADRS row typed access to rows in its child tables, where each child row links back
' through REFPKEY equal to this row's PKEY. Each child table is fetched by name through
' GetSafeChildTableProperties and searched through its IndexContainer, on REFPKEY and for
' GRUPPEIDBER also on REFPKEY plus IDDB. Multi-valued children are reached by position, and on
' request the code appends numbered rows until that position exists. Single-valued children return
' their first linked row and create one on first read, so even a getter can add a row to the child
' table. String properties on top of these read and write VALUEDB, and the single-valued setters
' also copy the value into VALUE, which the _DESC properties return.
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.PW.ADRS

Partial Public Class P5ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class P5ADRSRow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' Returns the HOCDGRBER child at position rowIndex among the rows linked to this row,
            ''' in the order the index holds them. When that position does not exist, it returns
            ''' Nothing unless ensureRow is True. In that case it appends new linked rows until the
            ''' position exists. Example: with one existing child and rowIndex 3, the loop adds rows
            ''' with IDX 1, 2 and 3 and returns the one with IDX 3.
            ''' </summary>
            Public ReadOnly Property HOCDGRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("HOCDGRBER"), HOCDGRBERView.HOCDGRBERTable)
                    ' The Do loop below stops only when list.Count grows past rowIndex, so it
                    ' depends on this list including the rows that table.AddRow adds.
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count > rowIndex Then
                        Return CType(list(rowIndex), HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow
                        Do
                            newRow = CType(table.NewRow(), HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                            ' Format "N" gives the new key as 32 hexadecimal digits without
                            ' hyphens.
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            ' IDX is the list count before the add, so new rows continue the
                            ' numbering of existing children (0, 1, 2, …).
                            newRow.IDX = list.Count
                            table.AddRow(newRow)
                        Loop Until (list.Count > rowIndex)
                        ' Only the last row added is returned; any filler rows created before it
                        ' stay in the table with no value set.
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' All HOCDGRBER children linked to this row, cast to their row type; unlike
            ''' HOCDGRBER_Row, this never creates rows.
            ''' </summary>
            Public ReadOnly Property HOCDGRBER_Rows As IEnumerable(Of HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("HOCDGRBER"), HOCDGRBERView.HOCDGRBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The getter never adds rows and yields Nothing for a missing position. The setter
            ''' first creates any missing rows up to index, then writes VALUEDB on that row only.
            ''' Example: setting index 2 with no children creates three rows and fills only the
            ''' last.
            ''' </summary>
            Public Property HOCDGREl(index As Integer) As String
                Get
                    Dim row As HOCDGRBERView.HOCDGRBERTable.HOCDGRBERRow = Me.HOCDGRBER_Row(index, False)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.HOCDGRBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Same lookup and padding logic as HOCDGRBER_Row, applied to the UIDBEABER child
            ''' table.
            ''' </summary>
            Public ReadOnly Property UIDBEABER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count > rowIndex Then
                        Return CType(list(rowIndex), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                    ElseIf ensureRow Then
                        Dim newRow As UIDBEABERView.UIDBEABERTable.UIDBEABERRow
                        Do
                            newRow = CType(table.NewRow(), UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            newRow.IDX = list.Count
                            table.AddRow(newRow)
                        Loop Until (list.Count > rowIndex)
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' All UIDBEABER children of this row; reading does not create any rows.
            ''' </summary>
            Public ReadOnly Property UIDBEABER_Rows As IEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("UIDBEABER"), UIDBEABERView.UIDBEABERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of UIDBEABERView.UIDBEABERTable.UIDBEABERRow)
                End Get
            End Property

            ''' <summary>
            ''' Read by position without creating rows; a write pads the UIDBEABER children up to
            ''' index before setting VALUEDB.
            ''' </summary>
            Public Property UIDBEAEl(index As Integer) As String
                Get
                    Dim row As UIDBEABERView.UIDBEABERTable.UIDBEABERRow = Me.UIDBEABER_Row(index, False)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.UIDBEABER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Single-valued child: returns the first PERSART row linked to this row, or creates
            ''' and adds one when none exists. Unlike the positional children, the new row gets no
            ''' IDX.
            ''' </summary>
            Public ReadOnly Property PERSART_Row As P5ADRSView.PERSARTTable.PERSARTRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("PERSART"), P5ADRSView.PERSARTTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.PERSARTTable.PERSARTRow)
                    Else
                        Dim newRow As P5ADRSView.PERSARTTable.PERSARTRow = CType(table.NewRow(), P5ADRSView.PERSARTTable.PERSARTRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Both accessors go through PERSART_Row, so even reading this property adds an empty
            ''' PERSART row when none exists yet.
            ''' </summary>
            Public Property PERSART As String
                Get
                    Return Me.PERSART_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.PERSART_Row
                        ' Writes happen only when the stored and new values differ under
                        ' Compare.String, so assigning the current value leaves the row untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is set to the raw value as well, so PERSART_DESC returns the
                            ' same text as PERSART after a change made here.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE rather than VALUEDB, and like PERSART it creates the child row if none
            ''' exists.
            ''' </summary>
            Public ReadOnly Property PERSART_DESC As String
                Get
                    Return Me.PERSART_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same get-or-create logic as PERSART_Row, applied to the BABREDE child table.
            ''' </summary>
            Public ReadOnly Property BABREDE_Row As P5ADRSView.BABREDETable.BABREDERow
                Get
                    Dim table = CType(GetSafeChildTableProperties("BABREDE"), P5ADRSView.BABREDETable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.BABREDETable.BABREDERow)
                    Else
                        Dim newRow As P5ADRSView.BABREDETable.BABREDERow = CType(table.NewRow(), P5ADRSView.BABREDETable.BABREDERow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB on the BABREDE row, which is created on first access. A
            ''' changed value is also copied to VALUE.
            ''' </summary>
            Public Property BABREDE As String
                Get
                    Return Me.BABREDE_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.BABREDE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the BABREDE row; reading it can create that row.
            ''' </summary>
            Public ReadOnly Property BABREDE_DESC As String
                Get
                    Return Me.BABREDE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Positional access to KRESEKTIONBER children, with the same padding behaviour as
            ''' HOCDGRBER_Row when ensureRow is True.
            ''' </summary>
            Public ReadOnly Property KRESEKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("KRESEKTIONBER"), KRESEKTIONBERView.KRESEKTIONBERTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count > rowIndex Then
                        Return CType(list(rowIndex), KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow
                        Do
                            newRow = CType(table.NewRow(), KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            newRow.IDX = list.Count
                            table.AddRow(newRow)
                        Loop Until (list.Count > rowIndex)
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' All KRESEKTIONBER children linked to this row, without creating any.
            ''' </summary>
            Public ReadOnly Property KRESEKTIONBER_Rows As IEnumerable(Of KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("KRESEKTIONBER"), KRESEKTIONBERView.KRESEKTIONBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow)
                End Get
            End Property

            ''' <summary>
            ''' The getter returns Nothing for a missing position. The setter creates rows up to
            ''' index and writes VALUEDB on the last one.
            ''' </summary>
            Public Property KRESEKTIONEl(index As Integer) As String
                Get
                    Dim row As KRESEKTIONBERView.KRESEKTIONBERTable.KRESEKTIONBERRow = Me.KRESEKTIONBER_Row(index, False)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.KRESEKTIONBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access to SEKTIONBER children; with ensureRow True, missing positions are
            ''' filled with new rows numbered by IDX.
            ''' </summary>
            Public ReadOnly Property SEKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count > rowIndex Then
                        Return CType(list(rowIndex), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow
                        Do
                            newRow = CType(table.NewRow(), SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            newRow.IDX = list.Count
                            table.AddRow(newRow)
                        Loop Until (list.Count > rowIndex)
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' All SEKTIONBER children of this row; read-only and never creates rows.
            ''' </summary>
            Public ReadOnly Property SEKTIONBER_Rows As IEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("SEKTIONBER"), SEKTIONBERView.SEKTIONBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Read by position without side effects; a write may append several SEKTIONBER rows
            ''' before setting VALUEDB.
            ''' </summary>
            Public Property SEKTIONEl(index As Integer) As String
                Get
                    Dim row As SEKTIONBERView.SEKTIONBERTable.SEKTIONBERRow = Me.SEKTIONBER_Row(index, False)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.SEKTIONBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional access over all GRUPPEIDBER children, whatever their IDDB. Rows padded
            ''' here get no IDDB.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count > rowIndex Then
                        Return CType(list(rowIndex), GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                        Do
                            newRow = CType(table.NewRow(), GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            newRow.IDX = list.Count
                            table.AddRow(newRow)
                        Loop Until (list.Count > rowIndex)
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Looks up through the composite index on REFPKEY and IDDB, so only children carrying
            ''' this id count. skipRows picks among several rows that share the same id. Example:
            ''' with two rows for id "X", skipRows 1 returns the second one. With ensureRow True and
            ''' skipRows 3, two more rows tagged "X" are added and the last is returned.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id)
                    If list.Count > skipRows Then
                        Return CType(list(skipRows), GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                    ElseIf ensureRow Then
                        Dim newRow As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow
                        Do
                            newRow = CType(table.NewRow(), GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            ' IDX counts only rows with the same id, so it restarts at 0 for each
                            ' id. Example: rows for id A have IDX 0 and 1, while the first row for
                            ' id B also gets IDX 0.
                            newRow.IDX = list.Count
                            ' The id is assigned before AddRow, so the row already carries both
                            ' composite-index keys when it enters the table.
                            newRow.IDDB = id
                            table.AddRow(newRow)
                        Loop Until (list.Count > skipRows)
                        Return newRow
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Children of this row whose IDDB equals id, via the composite index; no rows are
            ''' created.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Rows(id As String) As IEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn, table.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Every GRUPPEIDBER child of this row regardless of IDDB, via the single-column index.
            ''' </summary>
            Public ReadOnly Property GRUPPEIDBER_Rows As IEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                Get
                    Dim table = CType(GetSafeChildTableProperties("GRUPPEIDBER"), GRUPPEIDBERView.GRUPPEIDBERTable)
                    Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reads or writes IDDB by overall position. The null-conditional returns Nothing when
            ''' the position does not exist. The setter pads rows up to index first, as
            ''' GRUPPEIDBER_Row does.
            ''' </summary>
            Public Property GRUPPEId(index As Integer) As String
                Get
                    Return Me.GRUPPEIDBER_Row(index, False)?.IDDB
                End Get
                Set(value As String)
                    Me.GRUPPEIDBER_Row(index, True).IDDB = value
                End Set
            End Property

            ''' <summary>
            ''' Value of the skipRows-th child carrying this id. Reading returns Nothing when
            ''' absent; writing creates rows tagged with the id as needed, then sets VALUEDB.
            ''' </summary>
            Public Property GRUPPEEl(id As String, Optional skipRows As Integer = 0) As String
                Get
                    Dim row As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow = Me.GRUPPEIDBER_Row(id, False, skipRows)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.GRUPPEIDBER_Row(id, True, skipRows).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Positional counterpart that ignores IDDB: the index is counted over all GRUPPEIDBER
            ''' children, and rows created by the setter have no id.
            ''' </summary>
            Public Property GRUPPEEl(index As Integer) As String
                Get
                    Dim row As GRUPPEIDBERView.GRUPPEIDBERTable.GRUPPEIDBERRow = Me.GRUPPEIDBER_Row(index, False)
                    Return If(row Is Nothing, Nothing, row.VALUEDB)
                End Get
                Set(value As String)
                    Me.GRUPPEIDBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Get-or-create access to the single SPRSL child row, following the PERSART_Row
            ''' pattern.
            ''' </summary>
            Public ReadOnly Property SPRSL_Row As P5ADRSView.SPRSLTable.SPRSLRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("SPRSL"), P5ADRSView.SPRSLTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.SPRSLTable.SPRSLRow)
                    Else
                        Dim newRow As P5ADRSView.SPRSLTable.SPRSLRow = CType(table.NewRow(), P5ADRSView.SPRSLTable.SPRSLRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the SPRSL row, created on first access. A changed value is copied into
            ''' VALUE too.
            ''' </summary>
            Public Property SPRSL As String
                Get
                    Return Me.SPRSL_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.SPRSL_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the SPRSL row; reading may add that row.
            ''' </summary>
            Public ReadOnly Property SPRSL_DESC As String
                Get
                    Return Me.SPRSL_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create access to the single LANDSL child row, following the PERSART_Row
            ''' pattern.
            ''' </summary>
            Public ReadOnly Property LANDSL_Row As P5ADRSView.LANDSLTable.LANDSLRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("LANDSL"), P5ADRSView.LANDSLTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.LANDSLTable.LANDSLRow)
                    Else
                        Dim newRow As P5ADRSView.LANDSLTable.LANDSLRow = CType(table.NewRow(), P5ADRSView.LANDSLTable.LANDSLRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the LANDSL row. Writes take effect only when the value differs, and they
            ''' also set VALUE.
            ''' </summary>
            Public Property LANDSL As String
                Get
                    Return Me.LANDSL_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.LANDSL_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the LANDSL row; reading may add that row.
            ''' </summary>
            Public ReadOnly Property LANDSL_DESC As String
                Get
                    Return Me.LANDSL_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create access to the single GESCHLECHT child row, following the PERSART_Row
            ''' pattern.
            ''' </summary>
            Public ReadOnly Property GESCHLECHT_Row As P5ADRSView.GESCHLECHTTable.GESCHLECHTRow
                Get
                    Dim table = CType(GetSafeChildTableProperties("GESCHLECHT"), P5ADRSView.GESCHLECHTTable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.GESCHLECHTTable.GESCHLECHTRow)
                    Else
                        Dim newRow As P5ADRSView.GESCHLECHTTable.GESCHLECHTRow = CType(table.NewRow(), P5ADRSView.GESCHLECHTTable.GESCHLECHTRow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Like the other single-valued setters, except that a changed value also resets
            ''' VALUE1, VALUE2 and VALUE3.
            ''' </summary>
            Public Property GESCHLECHT As String
                Get
                    Return Me.GESCHLECHT_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.GESCHLECHT_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' These extra columns are cleared only when the value actually
                            ' changes, so assigning the current value keeps them.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the GESCHLECHT row; reading may create the row.
            ''' </summary>
            Public ReadOnly Property GESCHLECHT_DESC As String
                Get
                    Return Me.GESCHLECHT_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Get-or-create access to the single BULA child row, following the PERSART_Row
            ''' pattern.
            ''' </summary>
            Public ReadOnly Property BULA_Row As P5ADRSView.BULATable.BULARow
                Get
                    Dim table = CType(GetSafeChildTableProperties("BULA"), P5ADRSView.BULATable)
                    Dim list = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(Me.PKEY)
                    If list.Count <> 0 Then
                        Return CType(list(0), P5ADRSView.BULATable.BULARow)
                    Else
                        Dim newRow As P5ADRSView.BULATable.BULARow = CType(table.NewRow(), P5ADRSView.BULATable.BULARow)
                        newRow.PKEY = System.Guid.NewGuid.ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        table.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property

            ''' <summary>
            ''' VALUEDB of the BULA row, created on first access. A changed value is mirrored into
            ''' VALUE.
            ''' </summary>
            Public Property BULA As String
                Get
                    Return Me.BULA_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.BULA_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' VALUE of the BULA row; reading it can add the row.
            ''' </summary>
            Public ReadOnly Property BULA_DESC As String
                Get
                    Return Me.BULA_Row.VALUE
                End Get
            End Property

        End Class

    End Class

    Partial Public Class BABREDETable
        Inherits ObroFen.Data.Specialized.ModelTable









        ''' <summary>
        ''' Passes the table name "BABREDE" to ModelTable, then calls AddColumns before InitClass.
        ''' Being Protected, it can be called only from this class or types derived from it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BABREDE")
            AddColumns()
            InitClass()
        End Sub

    End Class

End Class

End Namespace
