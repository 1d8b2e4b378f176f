' Gives a parent row typed access to seven child tables, each linked to it by the child's REFPKEY
' holding this row's PKEY. Every child table has the same three kinds of member. A row accessor
' finds the child at a position through an index on REFPKEY and can append rows until that
' position exists. A Rows property lists all children of this parent. String properties pass one
' column of the child at a given position through to the caller. Getters read with ensureRow False
' and so never change a table, while setters pass True so that the write always has a row to land
' on.
Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Returns the BV_AMTAZIDBER child at position rowIndex among the children keyed to
                ''' this row. With ensureRow False the table is never changed and Nothing comes back
                ''' when the position is past the end. With True, rows are appended until the
                ''' position exists and the last one appended is returned.
                ''' </summary>
                Public ReadOnly Property BV_AMTAZIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
                    Get
                        ' The string selects which child table is returned, and the result is used
                        ' as a BV_AMTAZIDBERTable, so the name and the declared type have to name
                        ' the same table.
                        Dim rowST As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = Me.GetSafeChildTableProperties("BV_AMTAZIDBER")

                        ' The REFPKEY index groups child rows by the parent key they carry, so
                        ' looking up this row's PKEY gives the children whose REFPKEY was set to
                        ' it, which the creation loop below also does. The loop reads rows.Count
                        ' again after each AddRow, so it relies on this collection reflecting rows
                        ' added to the table.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An index inside the current count is returned as is. For example,
                        ' rowIndex 0 with one child returns that child. A negative rowIndex also
                        ' passes this test, because Count is never below zero, and goes straight
                        ' to the indexer.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            ' Holds the row created on the latest pass, so after the loop it is
                            ' the row at position rowIndex.
                            Dim _i As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow
                            ' Do...Loop Until runs the body at least once, which fits, because
                            ' this branch is reached only when Count is at most rowIndex. Example:
                            ' with 1 existing child and rowIndex 3, the loop adds rows with IDX 1,
                            ' 2 and 3, then stops at Count 4.
                            Do
                                _i = rowST.NewRow()
                                ' Each created row gets its own key from a new Guid in "N" format,
                                ' which is 32 hex digits without hyphens.
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to the parent's PKEY is what puts the new row
                                ' into the index group read above. Without it rows.Count would not
                                ' grow and the loop condition would never be met.
                                _i.REFPKEY = PKEY
                                ' IDX takes the count before the add, so numbering continues from
                                ' the existing children. Appending to 2 children gives IDX 2, then
                                ' 3.
                                _i.IDX = rows.Count
                                ' Adding the row to the table is what raises rows.Count, which the
                                ' loop condition checks.
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            ' The rows appended before this one are padding and carry only PKEY,
                            ' REFPKEY and IDX.
                            Return _i
                        End If
                        ' Reached only with ensureRow False and an index past the end.
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Uses the same index lookup as BV_AMTAZIDBER_Row but returns every child of this
                ''' parent as a typed sequence and creates none.
                ''' </summary>
                Public ReadOnly Property BV_AMTAZIDBER_Rows As IEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)
                    Get
                        Dim rowST As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = Me.GetSafeChildTableProperties("BV_AMTAZIDBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Reads or writes AMTAZ on the BV_AMTAZIDBER child at index. Example: setting
                ''' index 2 on a parent with no such children appends three rows and writes AMTAZ
                ''' only on the third.
                ''' </summary>
                Public Property AMTAZEl(ByVal index As Integer) As String
                    Get
                        ' Passes no ensureRow, so the default False applies and a read past the
                        ' end yields Nothing instead of adding rows.
                        Dim st As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow = Me.BV_AMTAZIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.AMTAZ
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' With True the accessor always yields a row, so this assignment never
                        ' runs against Nothing.
                        Me.BV_AMTAZIDBER_Row(index, True).AMTAZ = value
                    End Set
                End Property


                ''' <summary>
                ''' Works on the same child row as AMTAZEl at the same index, so setting both at
                ''' index 1 fills two columns of one row.
                ''' </summary>
                Public Property AMTAZDTEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_AMTAZIDBERView.BV_AMTAZIDBERTable.BV_AMTAZIDBERRow = Me.BV_AMTAZIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.AMTAZDT
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' If AMTAZEl already created the row at this index, this setter finds it
                        ' and adds nothing.
                        Me.BV_AMTAZIDBER_Row(index, True).AMTAZDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as BV_AMTAZIDBER_Row, applied to the BV_BENLNDBER child
                ''' table. Positions are counted per child table, so index 0 here and index 0 in
                ''' BV_AMTAZIDBER are rows of different tables with independent counts.
                ''' </summary>
                Public ReadOnly Property BV_BENLNDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
                    Get
                        ' The name string must match BV_BENLNDBERTable, the type the result is
                        ' used as.
                        Dim rowST As BV_BENLNDBERView.BV_BENLNDBERTable = Me.GetSafeChildTableProperties("BV_BENLNDBER")

                        ' Holds the children whose REFPKEY equals this row's PKEY, and is read
                        ' again after each add in the loop below.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' A rowIndex within the current count returns the existing row without
                        ' change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow
                            ' Appends at least one row, because here Count is at most rowIndex.
                            ' Example: Count 0 and rowIndex 0 add one row with IDX 0.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' Linking the child to this parent puts it into the lookup, so the
                                ' loop's Count check can advance.
                                _i.REFPKEY = PKEY
                                ' The count before the add becomes IDX, so the new row's IDX
                                ' equals the position it fills at the end of the group.
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        ' Reached only for a read past the end, and the table stays unchanged.
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_BENLNDBER children of this parent through the REFPKEY index without
                ''' creating rows.
                ''' </summary>
                Public ReadOnly Property BV_BENLNDBER_Rows As IEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)
                    Get
                        Dim rowST As BV_BENLNDBERView.BV_BENLNDBERTable = Me.GetSafeChildTableProperties("BV_BENLNDBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' Reads or writes BENLND on the BV_BENLNDBER child at index. It returns Nothing
                ''' when no row exists there yet.
                ''' </summary>
                Public Property BENLNDEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = Me.BV_BENLNDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BENLND
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing BV_BENLNDBER rows up to index before writing.
                        Me.BV_BENLNDBER_Row(index, True).BENLND = value
                    End Set
                End Property


                ''' <summary>
                ''' BENLNDEl, BENABKOMMEl, BENSTATEl and BEMEl share one BV_BENLNDBER row per index.
                ''' Whichever setter runs first at an index creates the row, and the others then
                ''' find it, so their order does not matter.
                ''' </summary>
                Public Property BENABKOMMEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = Me.BV_BENLNDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BENABKOMM
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Writes BENABKOMM on the row found or created at index.
                        Me.BV_BENLNDBER_Row(index, True).BENABKOMM = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads BENSTAT through the non-creating lookup, so a read at index 5 with 2
                ''' children returns Nothing and adds nothing.
                ''' </summary>
                Public Property BENSTATEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = Me.BV_BENLNDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BENSTAT
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Writing at an index beyond the current count also creates the rows
                        ' before it, each with empty columns.
                        Me.BV_BENLNDBER_Row(index, True).BENSTAT = value
                    End Set
                End Property


                ''' <summary>
                ''' Last of the four BV_BENLNDBER column accessors and built the same way.
                ''' </summary>
                Public Property BEMEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow = Me.BV_BENLNDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BEM
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Writes BEM on the row found or created at index.
                        Me.BV_BENLNDBER_Row(index, True).BEM = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as the other row accessors, for the BV_VARFLDIDBER child
                ''' table.
                ''' </summary>
                Public ReadOnly Property BV_VARFLDIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
                    Get
                        ' The name string must match BV_VARFLDIDBERTable, the type the result is
                        ' used as.
                        Dim rowST As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = Me.GetSafeChildTableProperties("BV_VARFLDIDBER")

                        ' Holds this parent's BV_VARFLDIDBER children, and the loop below reads it
                        ' again after each add.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An existing position is returned without change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow
                            ' Runs once per missing position. Example: Count 2 and rowIndex 4 add
                            ' three rows, with IDX 2, 3 and 4.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' This link puts the new row into the lookup, so the loop can end.
                                _i.REFPKEY = PKEY
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        ' Reached only for a read past the end.
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_VARFLDIDBER children of this parent without creating rows.
                ''' </summary>
                Public ReadOnly Property BV_VARFLDIDBER_Rows As IEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)
                    Get
                        Dim rowST As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = Me.GetSafeChildTableProperties("BV_VARFLDIDBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' The only column accessor for BV_VARFLDIDBER. Reads return Nothing past the end,
                ''' and writes create rows up to index first.
                ''' </summary>
                Public Property VARFLDEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_VARFLDIDBERView.BV_VARFLDIDBERTable.BV_VARFLDIDBERRow = Me.BV_VARFLDIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.VARFLD
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes VARFLD.
                        Me.BV_VARFLDIDBER_Row(index, True).VARFLD = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as the other row accessors, for the BV_BDMERKIDBER child
                ''' table.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                    Get
                        Dim rowST As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = Me.GetSafeChildTableProperties("BV_BDMERKIDBER")

                        ' Holds this parent's BV_BDMERKIDBER children, and the loop below reads it
                        ' again after each add.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An existing position is returned without change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow
                            ' Adds rows until Count exceeds rowIndex. The body runs at least once
                            ' because this branch is reached only when Count is at most rowIndex.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' This link puts the new row into the lookup, so the loop can end.
                                _i.REFPKEY = PKEY
                                ' IDX continues from the children already present.
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_BDMERKIDBER children of this parent without creating rows.
                ''' </summary>
                Public ReadOnly Property BV_BDMERKIDBER_Rows As IEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)
                    Get
                        Dim rowST As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = Me.GetSafeChildTableProperties("BV_BDMERKIDBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' BDMERKEl, BDMERKDTEl and BDMERKPERSEl read and write three columns of the same
                ''' BV_BDMERKIDBER row per index.
                ''' </summary>
                Public Property BDMERKEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BDMERK
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes BDMERK.
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERK = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads BDMERKDT only through the non-creating lookup.
                ''' </summary>
                Public Property BDMERKDTEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BDMERKDT
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes BDMERKDT.
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERKDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads return Nothing when no row exists at index, and writes create one.
                ''' </summary>
                Public Property BDMERKPERSEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_BDMERKIDBERView.BV_BDMERKIDBERTable.BV_BDMERKIDBERRow = Me.BV_BDMERKIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.BDMERKPERS
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes BDMERKPERS.
                        Me.BV_BDMERKIDBER_Row(index, True).BDMERKPERS = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as the other row accessors, for the BV_ADRSBER child
                ''' table. This table has the most column accessors in this class, eight.
                ''' </summary>
                Public ReadOnly Property BV_ADRSBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
                    Get
                        Dim rowST As BV_ADRSBERView.BV_ADRSBERTable = Me.GetSafeChildTableProperties("BV_ADRSBER")

                        ' Holds this parent's BV_ADRSBER children, and the loop below reads it
                        ' again after each add.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An existing position is returned without change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow
                            ' Appends rows one position at a time until the position at rowIndex
                            ' exists.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' This link puts the new row into the lookup, so the loop can end.
                                _i.REFPKEY = PKEY
                                ' IDX continues from the children already present.
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_ADRSBER children of this parent without creating rows.
                ''' </summary>
                Public ReadOnly Property BV_ADRSBER_Rows As IEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)
                    Get
                        Dim rowST As BV_ADRSBERView.BV_ADRSBERTable = Me.GetSafeChildTableProperties("BV_ADRSBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' First of eight accessors that share one BV_ADRSBER row per index. Reads never
                ''' add rows, and writes create the row at index and any rows before it.
                ''' </summary>
                Public Property ADRSEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRS
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes ADRS.
                        Me.BV_ADRSBER_Row(index, True).ADRS = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSFKT on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSFKTEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSFKT
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSFKT = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSSZ on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSSZEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSSZ
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSSZ = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSRA on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSRAEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSRA
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSRA = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSANG on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSANGEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSANG
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSANG = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSAP on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSAPEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSAP
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSAP = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSPOSTART on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSPOSTARTEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSPOSTART
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSPOSTART = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ADRSIDPA on the BV_ADRSBER row at index.
                ''' </summary>
                Public Property ADRSIDPAEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ADRSIDPA
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ADRSBER_Row(index, True).ADRSIDPA = value
                    End Set
                End Property


                ''' <summary>
                ''' Despite its different prefix, this follows the same pattern and maps to the
                ''' RT_ADRSKRZNAMEIDS column of the BV_ADRSBER row at index.
                ''' </summary>
                Public Property RT_ADRSKRZNAMEIDSEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow = Me.BV_ADRSBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.RT_ADRSKRZNAMEIDS
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes RT_ADRSKRZNAMEIDS.
                        Me.BV_ADRSBER_Row(index, True).RT_ADRSKRZNAMEIDS = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as the other row accessors, for the BV_CMERKIDBER child
                ''' table.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                    Get
                        Dim rowST As BV_CMERKIDBERView.BV_CMERKIDBERTable = Me.GetSafeChildTableProperties("BV_CMERKIDBER")

                        ' Holds this parent's BV_CMERKIDBER children, and the loop below reads it
                        ' again after each add.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An existing position is returned without change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow
                            ' Appends rows one position at a time until the position at rowIndex
                            ' exists.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' This link puts the new row into the lookup, so the loop can end.
                                _i.REFPKEY = PKEY
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_CMERKIDBER children of this parent without creating rows.
                ''' </summary>
                Public ReadOnly Property BV_CMERKIDBER_Rows As IEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                    Get
                        Dim rowST As BV_CMERKIDBERView.BV_CMERKIDBERTable = Me.GetSafeChildTableProperties("BV_CMERKIDBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' CMERKEl and CMERKDTEl share one BV_CMERKIDBER row per index.
                ''' </summary>
                Public Property CMERKEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.CMERK
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes CMERK.
                        Me.BV_CMERKIDBER_Row(index, True).CMERK = value
                    End Set
                End Property


                ''' <summary>
                ''' Returns Nothing for an index with no BV_CMERKIDBER row, and sets create the row.
                ''' </summary>
                Public Property CMERKDTEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow = Me.BV_CMERKIDBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.CMERKDT
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_CMERKIDBER_Row(index, True).CMERKDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup and padding as the other row accessors, for the BV_ERFBER child
                ''' table. This table has seven column accessors.
                ''' </summary>
                Public ReadOnly Property BV_ERFBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
                    Get
                        Dim rowST As BV_ERFBERView.BV_ERFBERTable = Me.GetSafeChildTableProperties("BV_ERFBER")

                        ' Holds this parent's BV_ERFBER children, and the loop below reads it
                        ' again after each add.
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)

                        ' An existing position is returned without change.
                        If rows.Count > rowIndex Then
                            Return rows(rowIndex)

                        ElseIf ensureRow Then

                            Dim _i As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow
                            ' Appends rows one position at a time. Example: Count 0 and rowIndex 1
                            ' add rows with IDX 0 and 1.
                            Do
                                _i = rowST.NewRow()
                                _i.PKEY = Guid.NewGuid.ToString("N")
                                ' This link puts the new row into the lookup, so the loop can end.
                                _i.REFPKEY = PKEY
                                _i.IDX = rows.Count
                                rowST.AddRow(_i)
                            Loop Until rowIndex < rows.Count
                            Return _i
                        End If
                        Return Nothing
                    End Get
                End Property


                ''' <summary>
                ''' Lists all BV_ERFBER children of this parent without creating rows.
                ''' </summary>
                Public ReadOnly Property BV_ERFBER_Rows As IEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)
                    Get
                        Dim rowST As BV_ERFBERView.BV_ERFBERTable = Me.GetSafeChildTableProperties("BV_ERFBER")
                        Dim rows = rowST.IndexContainer.GetIndex(rowST.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow)()
                    End Get
                End Property


                ''' <summary>
                ''' First of the seven accessors that share one BV_ERFBER row per index.
                ''' </summary>
                Public Property ERFEl(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ERF
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        ' Creates any missing rows, then writes ERF.
                        Me.BV_ERFBER_Row(index, True).ERF = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ERFVIELZW1 on the BV_ERFBER row at index.
                ''' </summary>
                Public Property ERFVIELZW1El(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ERFVIELZW1
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ERFBER_Row(index, True).ERFVIELZW1 = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ERFVIELZW2 on the BV_ERFBER row at index.
                ''' </summary>
                Public Property ERFVIELZW2El(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ERFVIELZW2
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ERFBER_Row(index, True).ERFVIELZW2 = value
                    End Set
                End Property


                ''' <summary>
                ''' ANTFAK1El, ANTFAK2El and ANTFAK3El map to three separate columns of the same
                ''' BV_ERFBER row.
                ''' </summary>
                Public Property ANTFAK1El(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ANTFAK1
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ERFBER_Row(index, True).ANTFAK1 = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ANTFAK2 on the BV_ERFBER row at index.
                ''' </summary>
                Public Property ANTFAK2El(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ANTFAK2
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ERFBER_Row(index, True).ANTFAK2 = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads or writes ANTFAK3 on the BV_ERFBER row at index.
                ''' </summary>
                Public Property ANTFAK3El(ByVal index As Integer) As String
                    Get
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ANTFAK3
                        End If
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.BV_ERFBER_Row(index, True).ANTFAK3 = value
                    End Set
                End Property


                ''' <summary>
                ''' Reading never adds a row: it returns Nothing until a write has created the row at
                ''' index. Writing passes True to BV_ERFBER_Row, as the other setters here do.
                ''' </summary>
                Public Property ERFBETEILEl(ByVal index As Integer) As String
                    Get
                        ' Uses the default ensureRow of False, the same lookup the other ERFBER
                        ' getters use.
                        Dim st As BV_ERFBERView.BV_ERFBERTable.BV_ERFBERRow = Me.BV_ERFBER_Row(index)
                        If st IsNot Nothing Then
                            Return st.ERFBETEIL
                        End If
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' When a BV_ERFBER row already exists at index, this write changes that
                        ' row instead of adding one.
                        Me.BV_ERFBER_Row(index, True).ERFBETEIL = value
                    End Set
                End Property


            End Class

        End Class

    End Class

End Namespace
