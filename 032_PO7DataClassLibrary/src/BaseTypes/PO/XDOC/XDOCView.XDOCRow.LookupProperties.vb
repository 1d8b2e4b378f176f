' Gives each XDOC row typed access to its child lookup tables. A child belongs to the row when its
' REFPKEY equals the row's PKEY, and it is found through the REFPKEY index of the child table.
' Single-valued lookups use the first matching child; when there is none they create and add one
' with a fresh GUID key, so even reading a value can add a row. Value properties keep the raw
' value in VALUEDB and copy it into VALUE, which the _DESC properties return, while indexed
' children are padded with new rows up to a requested position. CATEGORYTable defines the columns,
' clone and row factory for CATEGORY rows.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.PO.XDOC
Partial Public Class XDOCView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class XDOCTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class XDOCRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Positional access to FEGRUBER values. The getter calls FEGRUBER_Row with False and
            ''' yields Nothing when no row comes back. The setter passes True and writes VALUEDB on
            ''' the returned row. Unlike the single-valued setters below, only VALUEDB is written
            ''' and no equality check is made first.
            ''' </summary>
            Public Property FEGRUEl(index As Integer) As String
                Get
                    Dim row = Me.FEGRUBER_Row(index, False)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(value As String)
                    Me.FEGRUBER_Row(index, True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Returns the one PASSAGES child of this row. Only rows(0) is used, so if the index
            ''' holds several rows for this PKEY the others are ignored. When none exists a row is
            ''' created and added on the spot, so any read of PASSAGES or PASSAGES_DESC on a row
            ''' without a child adds one to the PASSAGES table.
            ''' </summary>
            Public ReadOnly Property PASSAGES_Row As XDOCView.PASSAGESTable.PASSAGESRow
                Get
                    ' The child table is looked up by the name PASSAGES and cast, so the table
                    ' registered under that name must be a PASSAGESTable or DirectCast throws.
                    Dim passagesTable = DirectCast(Me.GetSafeChildTableProperties("PASSAGES"), XDOCView.PASSAGESTable)
                    ' The REFPKEY index groups child rows by parent key, so the result holds only
                    ' the children of this row; Me.PKEY must already hold this row's final key, or
                    ' the lookup and any row created below use the wrong parent.
                    Dim rows = passagesTable.IndexContainer.GetIndex(passagesTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.PASSAGESTable.PASSAGESRow)
                    Else
                        Dim newRow = DirectCast(passagesTable.NewRow, XDOCView.PASSAGESTable.PASSAGESRow)
                        ' Format N writes the GUID as 32 hexadecimal digits without hyphens or
                        ' braces, replacing whatever key NewRow gave the row.
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY is set before AddRow so the row carries this parent's key when
                        ' it enters the table; a later lookup by Me.PKEY is what finds it again.
                        newRow.REFPKEY = Me.PKEY
                        passagesTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Reads and writes the raw PASSAGES value held in VALUEDB of the child row, creating
            ''' the child first if needed.
            ''' </summary>
            Public Property PASSAGES As String
                Get
                    Return Me.PASSAGES_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.PASSAGES_Row
                        ' The write is skipped when Compare.String reports the stored and new
                        ' values as equal, so assigning the same value leaves VALUE and VALUEDB
                        ' untouched.
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is overwritten with the raw value, so PASSAGES_DESC shows the
                            ' raw value until something else sets VALUE.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE rather than VALUEDB; like PASSAGES, reading it creates the child row
            ''' when it is missing.
            ''' </summary>
            Public ReadOnly Property PASSAGES_DESC As String
                Get
                    Return Me.PASSAGES_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Same find-or-create lookup as PASSAGES_Row against the S564PKEY table: the first row
            ''' whose REFPKEY equals this PKEY, otherwise a new GUID-keyed row that is added and
            ''' returned.
            ''' </summary>
            Public ReadOnly Property S564PKEY_Row As XDOCView.S564PKEYTable.S564PKEYRow
                Get
                    Dim s564pkeyTable = DirectCast(Me.GetSafeChildTableProperties("S564PKEY"), XDOCView.S564PKEYTable)
                    Dim rows = s564pkeyTable.IndexContainer.GetIndex(s564pkeyTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.S564PKEYTable.S564PKEYRow)
                    Else
                        Dim newRow = DirectCast(s564pkeyTable.NewRow, XDOCView.S564PKEYTable.S564PKEYRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        s564pkeyTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' The getter returns VALUEDB; the setter writes VALUEDB and VALUE only when
            ''' Compare.String finds a difference.
            ''' </summary>
            Public Property S564PKEY As String
                Get
                    Return Me.S564PKEY_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.S564PKEY_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Description side of S564PKEY, read from VALUE; reading it may add the child row.
            ''' </summary>
            Public ReadOnly Property S564PKEY_DESC As String
                Get
                    Return Me.S564PKEY_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single DOCTYPE child, built the same way as
            ''' PASSAGES_Row.
            ''' </summary>
            Public ReadOnly Property DOCTYPE_Row As XDOCView.DOCTYPETable.DOCTYPERow
                Get
                    Dim doctypeTable = DirectCast(Me.GetSafeChildTableProperties("DOCTYPE"), XDOCView.DOCTYPETable)
                    Dim rows = doctypeTable.IndexContainer.GetIndex(doctypeTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.DOCTYPETable.DOCTYPERow)
                    Else
                        Dim newRow = DirectCast(doctypeTable.NewRow, XDOCView.DOCTYPETable.DOCTYPERow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        doctypeTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Raw DOCTYPE value in VALUEDB; a changed value is also copied into VALUE.
            ''' </summary>
            Public Property DOCTYPE As String
                Get
                    Return Me.DOCTYPE_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.DOCTYPE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' Returns VALUE of the DOCTYPE child, creating the child when none exists.
            ''' </summary>
            Public ReadOnly Property DOCTYPE_DESC As String
                Get
                    Return Me.DOCTYPE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single STORAGE child; only the first indexed row
            ''' counts.
            ''' </summary>
            Public ReadOnly Property STORAGE_Row As XDOCView.STORAGETable.STORAGERow
                Get
                    Dim storageTable = DirectCast(Me.GetSafeChildTableProperties("STORAGE"), XDOCView.STORAGETable)
                    Dim rows = storageTable.IndexContainer.GetIndex(storageTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.STORAGETable.STORAGERow)
                    Else
                        Dim newRow = DirectCast(storageTable.NewRow, XDOCView.STORAGETable.STORAGERow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        storageTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Raw STORAGE value; the setter mirrors a changed value into VALUE.
            ''' </summary>
            Public Property STORAGE As String
                Get
                    Return Me.STORAGE_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.STORAGE_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' STORAGE description from VALUE; a read on a row with no STORAGE child adds one.
            ''' </summary>
            Public ReadOnly Property STORAGE_DESC As String
                Get
                    Return Me.STORAGE_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single LAN child, keyed by REFPKEY equal to this PKEY.
            ''' </summary>
            Public ReadOnly Property LAN_Row As XDOCView.LANTable.LANRow
                Get
                    Dim lanTable = DirectCast(Me.GetSafeChildTableProperties("LAN"), XDOCView.LANTable)
                    Dim rows = lanTable.IndexContainer.GetIndex(lanTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.LANTable.LANRow)
                    Else
                        Dim newRow = DirectCast(lanTable.NewRow, XDOCView.LANTable.LANRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        lanTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Raw LAN value in VALUEDB, mirrored into VALUE when it changes.
            ''' </summary>
            Public Property LAN As String
                Get
                    Return Me.LAN_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.LAN_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' LAN description from VALUE of the same child row.
            ''' </summary>
            Public ReadOnly Property LAN_DESC As String
                Get
                    Return Me.LAN_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Returns the child at position rowIndex among this row's STARTPARAMBER children. With
            ''' ensureRow False, a position past the end yields Nothing and nothing is added. With
            ''' ensureRow True, rows are appended until the position exists: for rowIndex 2 on a row
            ''' with no children, three rows with IDX 0, 1 and 2 are added.
            ''' </summary>
            Public ReadOnly Property STARTPARAMBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("STARTPARAMBER"), STARTPARAMBERView.STARTPARAMBERTable)
                    Dim rows = defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY)
                    ' rowIndex counts from zero, so Count must be strictly greater: with 2 rows,
                    ' index 1 is found and index 2 is not.
                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow)
                    ElseIf ensureRow Then
                        ' Do...Loop Until runs the body at least once, which fits here because
                        ' this branch is reached only when Count is not above rowIndex.
                        Do
                            Dim newRow = DirectCast(defaultTable.NewRow, STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            ' IDX takes the count before this row is added, so each new row
                            ' records its own zero-based position among this parent's children.
                            newRow.IDX = rows.Count
                            defaultTable.AddRow(newRow)
                        Loop Until rows.Count > rowIndex
                        ' The row is fetched again with ensureRow left False; the padding has made
                        ' Count exceed rowIndex, so this call takes the first branch and does not
                        ' recurse further.
                        Return STARTPARAMBER_Row(rowIndex)
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' All STARTPARAMBER children of this row in the order the REFPKEY index gives them;
            ''' unlike the _Row accessors, this adds no rows.
            ''' </summary>
            Public ReadOnly Property STARTPARAMBER_Rows As IEnumerable(Of STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow)
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("STARTPARAMBER"), STARTPARAMBERView.STARTPARAMBERTable)

                    Return defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of STARTPARAMBERView.STARTPARAMBERTable.STARTPARAMBERRow)()
                End Get
            End Property

            ''' <summary>
            ''' String view of STARTPARAMBER by position. The getter returns Nothing past the end
            ''' without adding rows. The setter pads first: setting index 3 on a row with one child
            ''' adds three rows, and only the row at position 3 receives the value, while the
            ''' padding rows keep what NewRow gave them.
            ''' </summary>
            Public Property STARTPARAMEl(index As Integer) As String
                Get
                    Dim row = Me.STARTPARAMBER_Row(index, ensureRow:=False)
                    If row IsNot Nothing Then
                        Return row.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(value As String)
                    Me.STARTPARAMBER_Row(index, ensureRow:=True).VALUEDB = value
                End Set
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single ORIGIN child, as with PASSAGES_Row.
            ''' </summary>
            Public ReadOnly Property ORIGIN_Row As XDOCView.ORIGINTable.ORIGINRow
                Get
                    Dim originTable = DirectCast(Me.GetSafeChildTableProperties("ORIGIN"), XDOCView.ORIGINTable)
                    Dim rows = originTable.IndexContainer.GetIndex(originTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.ORIGINTable.ORIGINRow)
                    Else
                        Dim newRow = DirectCast(originTable.NewRow, XDOCView.ORIGINTable.ORIGINRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        originTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Besides VALUEDB and VALUE, a changed ORIGIN clears VALUE1 through VALUE5, so values
            ''' stored alongside the old origin are not kept with the new one.
            ''' </summary>
            Public Property ORIGIN As String
                Get
                    Return Me.ORIGIN_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.ORIGIN_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            ' These five columns are cleared only when the value actually changes;
                            ' assigning an equal value keeps them.
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                            .VALUE3 = Nothing
                            .VALUE4 = Nothing
                            .VALUE5 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' ORIGIN description from VALUE; after a change it equals the new raw value.
            ''' </summary>
            Public ReadOnly Property ORIGIN_DESC As String
                Get
                    Return Me.ORIGIN_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single STATEUSER child of this row.
            ''' </summary>
            Public ReadOnly Property STATEUSER_Row As XDOCView.STATEUSERTable.STATEUSERRow
                Get
                    Dim statuserTable = DirectCast(Me.GetSafeChildTableProperties("STATEUSER"), XDOCView.STATEUSERTable)
                    Dim rows = statuserTable.IndexContainer.GetIndex(statuserTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.STATEUSERTable.STATEUSERRow)
                    Else
                        Dim newRow = DirectCast(statuserTable.NewRow, XDOCView.STATEUSERTable.STATEUSERRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        statuserTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Raw STATEUSER value, mirrored into VALUE when Compare.String sees a change.
            ''' </summary>
            Public Property STATEUSER As String
                Get
                    Return Me.STATEUSER_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.STATEUSER_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' STATEUSER description from VALUE; reading it adds the child when missing.
            ''' </summary>
            Public ReadOnly Property STATEUSER_DESC As String
                Get
                    Return Me.STATEUSER_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single PATTERNPKEY child of this row.
            ''' </summary>
            Public ReadOnly Property PATTERNPKEY_Row As XDOCView.PATTERNPKEYTable.PATTERNPKEYRow
                Get
                    Dim patternpkeyTable = DirectCast(Me.GetSafeChildTableProperties("PATTERNPKEY"), XDOCView.PATTERNPKEYTable)
                    Dim rows = patternpkeyTable.IndexContainer.GetIndex(patternpkeyTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.PATTERNPKEYTable.PATTERNPKEYRow)
                    Else
                        Dim newRow = DirectCast(patternpkeyTable.NewRow, XDOCView.PATTERNPKEYTable.PATTERNPKEYRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        patternpkeyTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' A changed pattern key also clears VALUE1 and VALUE2 of the child row; an equal value
            ''' leaves them as they are.
            ''' </summary>
            Public Property PATTERNPKEY As String
                Get
                    Return Me.PATTERNPKEY_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.PATTERNPKEY_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                            .VALUE1 = Nothing
                            .VALUE2 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' PATTERNPKEY description from VALUE of the child row.
            ''' </summary>
            Public ReadOnly Property PATTERNPKEY_DESC As String
                Get
                    Return Me.PATTERNPKEY_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Find-or-create lookup for the single LAND child; only rows(0) is used.
            ''' </summary>
            Public ReadOnly Property LAND_Row As XDOCView.LANDTable.LANDRow
                Get
                    Dim landTable = DirectCast(Me.GetSafeChildTableProperties("LAND"), XDOCView.LANDTable)
                    Dim rows = landTable.IndexContainer.GetIndex(landTable.REFPKEYColumn).Rows(Me.PKEY)
                    If Not rows.Count = 0 Then
                        Return DirectCast(rows(0), XDOCView.LANDTable.LANDRow)
                    Else
                        Dim newRow = DirectCast(landTable.NewRow, XDOCView.LANDTable.LANDRow)
                        newRow.PKEY = System.Guid.NewGuid().ToString("N")
                        newRow.REFPKEY = Me.PKEY
                        landTable.AddRow(newRow)
                        Return newRow
                    End If
                End Get
            End Property
            ''' <summary>
            ''' Raw LAND value in VALUEDB, copied into VALUE when it changes.
            ''' </summary>
            Public Property LAND As String
                Get
                    Return Me.LAND_Row.VALUEDB
                End Get
                Set(value As String)
                    With Me.LAND_Row
                        If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' LAND description from VALUE; may add the child row on first read.
            ''' </summary>
            Public ReadOnly Property LAND_DESC As String
                Get
                    Return Me.LAND_Row.VALUE
                End Get
            End Property

            ''' <summary>
            ''' Positional access to _RELA_RELA children, padding with new rows when ensureRow is
            ''' True, as STARTPARAMBER_Row does. New rows here receive only PKEY and REFPKEY; IDX is
            ''' not assigned, so it keeps whatever NewRow set.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As _RELA_RELAView._RELA_RELATable._RELA_RELARow
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)
                    Dim rows = defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                    ElseIf ensureRow Then
                        Do
                            Dim newRow = DirectCast(defaultTable.NewRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            defaultTable.AddRow(newRow)
                        Loop Until rows.Count > rowIndex
                        ' Re-fetch with ensureRow False; the padded result now passes the first
                        ' test.
                        Return _RELA_RELA_Row(rowIndex)
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Every _RELA_RELA child of this row, read without creating any rows.
            ''' </summary>
            Public ReadOnly Property _RELA_RELA_Rows As IEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("_RELA_RELA"), _RELA_RELAView._RELA_RELATable)

                    Return defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of _RELA_RELAView._RELA_RELATable._RELA_RELARow)()
                End Get
            End Property

            ''' <summary>
            ''' Positional access to _PAIN_PAIN children with the same padding rule; as with
            ''' _RELA_RELA, new rows get no IDX.
            ''' </summary>
            Public ReadOnly Property _PAIN_PAIN_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("_PAIN_PAIN"), _PAIN_PAINView._PAIN_PAINTable)
                    Dim rows = defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                    ElseIf ensureRow Then
                        Do
                            Dim newRow = DirectCast(defaultTable.NewRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                            newRow.PKEY = System.Guid.NewGuid().ToString("N")
                            newRow.REFPKEY = Me.PKEY
                            defaultTable.AddRow(newRow)
                        Loop Until rows.Count > rowIndex
                        ' Re-fetch without padding; Count now exceeds rowIndex.
                        Return _PAIN_PAIN_Row(rowIndex)
                    Else
                        Return Nothing
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Every _PAIN_PAIN child of this row, in index order, without adding rows.
            ''' </summary>
            Public ReadOnly Property _PAIN_PAIN_Rows As IEnumerable(Of _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
                Get
                    Dim defaultTable = DirectCast(Me.GetSafeChildTableProperties("_PAIN_PAIN"), _PAIN_PAINView._PAIN_PAINTable)

                    Return defaultTable.IndexContainer.GetIndex(defaultTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)()
                End Get
            End Property

        End Class

    End Class

    Partial Public Class CATEGORYTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column descriptors of the CATEGORY table. They are assigned once in either constructor
        ''' and registered by AddColumns, and rows read and write their values through them. IDX
        ''' holds an Integer; every other column holds a String.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Creates a CATEGORY table with no parent; Clone uses it to build the copy handed to
        ''' InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CATEGORY")

            ' The columns are created before AddColumns runs, because AddColumns reads these
            ' fields.
            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' PKEY is the only column marked as primary key.
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            ' AddColumns comes before InitClass, so InitClass runs only after all eight columns
            ' are in Columns.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Creates the CATEGORY table as a child of an XDOC table. The column setup repeats that of
        ''' the protected constructor, so a change to the column list must be made in both.
        ''' </summary>
        Public Sub New(parentTable As XDOCView.XDOCTable)
            MyBase.New("CATEGORY", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            PKEYColumn.IsPKey = True
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Builds the copy on a fresh CATEGORYTable with no parent and returns whatever InitClone
        ''' gives back for it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New CATEGORYTable())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order, PKEY first and VALUEDB last, which is the order
        ''' they take in Columns.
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
        End Sub

        ''' <summary>
        ''' Gives a new row a key at once by writing its RowIdentifier into the table's primary-key
        ''' column; callers can still assign PKEY afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Builds a CATEGORYRow bound to this table and keys it through InitRow; as with the
        ''' find-or-create accessors above, the row still has to go through AddRow to join the
        ''' table.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return Me.InitRow(New CATEGORYRow(Me))
        End Function

        ''' <summary>
        ''' Tells the base table which concrete row class this table produces, matching what NewRow
        ''' builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CATEGORYRow)
            End Get
        End Property

        ''' <summary>
        ''' The same kind value is returned for every instance, whether or not it has a parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.XP_BaseDataTable
            End Get
        End Property

        Partial Public Class CATEGORYRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Binds the row to its table; the properties below cast that container back to
            ''' CATEGORYTable to reach the column fields, so the row must belong to a CATEGORYTable.
            ''' </summary>
            Public Sub New(table As CATEGORYTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each property reads or writes one column through the generic Get and Set of
            ''' ModelRow, keyed by the column field of the owning table.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Holds the parent's PKEY, which is what the REFPKEY index groups rows by.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).REFPKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDX is the only Integer column, so Get and Set are called with Of Integer to match
            ''' IDXColumn.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return MyBase.Get(Of Integer)(DirectCast(MyBase._container, CATEGORYTable).IDXColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(Of Integer)(DirectCast(MyBase._container, CATEGORYTable).IDXColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Plain string column VALUE, stored and read as is.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEQMODE goes through VALUEQMODEColumn in the same way.
            ''' </summary>
            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEINFOCONDPARAM follows the same pattern through VALUEINFOCONDPARAMColumn.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
