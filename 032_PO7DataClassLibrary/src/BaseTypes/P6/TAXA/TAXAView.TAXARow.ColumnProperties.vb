' Gives each TAXA row typed read and write access to its own columns and to three child tables
' whose rows point back to it through REFPKEY. Every column property casts the row's _container to
' TAXATable, takes the matching column object from it and passes the value through the base
' ModelRow's typed Get and Set. Each child table has two Row lookups: one by position among all
' children, and one by IDDB value plus a skip count. Each also has two Rows enumerations over the
' same indexes. The element properties sit on top of the Row lookups. Reads pass ensureRow False
' and may return Nothing. Writes pass True, so missing child rows are first created with a fresh
' PKEY, this row's PKEY as REFPKEY and a running IDX, and then the value is stored.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Imports PO7DataClassLibrary.BaseTypes.P6.BV_AKTIONDTIDBER
Imports PO7DataClassLibrary.BaseTypes.P6.BV_BTRCODEIDBER
Imports PO7DataClassLibrary.BaseTypes.P6.BV_BMERKMIDBER

Namespace BaseTypes.P6.TAXA
    Partial Public Class TAXAView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class TAXATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class TAXARow
                Inherits ObroFen.Data.ModelRow

                '[valcontrolstart: PROPS]
                Public Property STATUSUID As String
                    Get
                        ' Every column property has this shape. DirectCast of _container to
                        ' TAXATable throws an InvalidCastException if the row belongs to any other
                        ' table type. The column object taken from the table is what the base Get
                        ' and Set are keyed on, so renaming or retyping a column means changing
                        ' the column member and both type arguments together.
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSUIDColumn)
                    End Get
                    Set(value As String)
                        ' The setter does no check or conversion of its own. value goes straight
                        ' to the base Set together with the same column object the getter reads.
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSUIDColumn, value)
                    End Set
                End Property

                Public Property NAMEAGAN As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).NAMEAGANColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).NAMEAGANColumn, value)
                    End Set
                End Property

                Public Property STATUSAKT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSAKTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSAKTColumn, value)
                    End Set
                End Property

                Public Property STATUSSACH As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSSACHColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).STATUSSACHColumn, value)
                    End Set
                End Property

                Public Property LANDSL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).LANDSLColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).LANDSLColumn, value)
                    End Set
                End Property

                Public Property VGART As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).VGARTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).VGARTColumn, value)
                    End Set
                End Property

                Public Property TIWORT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).TIWORTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).TIWORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DateTime is a value type, so unlike the String columns above this property can't
                ''' be tested with IsNot Nothing. Callers get a DateTime value back whatever the
                ''' underlying cell holds.
                ''' </summary>
                Public Property LZTAKTIONDT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).LZTAKTIONDTColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).LZTAKTIONDTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LZTREAKTIONDT and LZTAKTIONDT use separate column members. Setting one leaves
                ''' the other unchanged, because no property here writes more than one column.
                ''' </summary>
                Public Property LZTREAKTIONDT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).LZTREAKTIONDTColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).LZTREAKTIONDTColumn, value)
                    End Set
                End Property

                Public Property NEXTAKTIONDT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).NEXTAKTIONDTColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).NEXTAKTIONDTColumn, value)
                    End Set
                End Property

                Public Property AKTFLLDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).AKTFLLDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).AKTFLLDATColumn, value)
                    End Set
                End Property

                Public Property SUCHMONAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).SUCHMONATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).SUCHMONATColumn, value)
                    End Set
                End Property

                Public Property RGDATUM As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).RGDATUMColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).RGDATUMColumn, value)
                    End Set
                End Property

                Public Property RGKOTABLEEXT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).RGKOTABLEEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).RGKOTABLEEXTColumn, value)
                    End Set
                End Property

                Public Property AMTAZ As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).AMTAZColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).AMTAZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The four Decimal columns starting here are stored independently. No property in
                ''' this class derives one from another or keeps them consistent when one of them is
                ''' set.
                ''' </summary>
                Public Property NETTOSTPFL As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).NETTOSTPFLColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).NETTOSTPFLColumn, value)
                    End Set
                End Property

                Public Property NETTOSTFREI As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).NETTOSTFREIColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).NETTOSTFREIColumn, value)
                    End Set
                End Property

                Public Property MWSTBETRAG As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).MWSTBETRAGColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).MWSTBETRAGColumn, value)
                    End Set
                End Property

                Public Property POSBETRAG As Decimal
                    Get
                        Return [Get](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).POSBETRAGColumn)
                    End Get
                    Set(value As Decimal)
                        [Set](Of Decimal)(DirectCast(_container, TAXAView.TAXATable).POSBETRAGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The identifier contains a non-ASCII letter, which VB accepts. The column member
                ''' RGWÄHRSLColumn on TAXATable must carry exactly the same spelling for this line
                ''' to compile.
                ''' </summary>
                Public Property RGWÄHRSL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).RGWÄHRSLColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).RGWÄHRSLColumn, value)
                    End Set
                End Property

                Public Property MWSTSL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).MWSTSLColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).MWSTSLColumn, value)
                    End Set
                End Property

                Public Property AKFAMSL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).AKFAMSLColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).AKFAMSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TAXZHLÜBER and TAXZHLÜBERAP further down are two distinct columns with their own
                ''' column members. Each property reads and writes only its own column.
                ''' </summary>
                Public Property TAXZHLÜBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).TAXZHLÜBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).TAXZHLÜBERColumn, value)
                    End Set
                End Property

                Public Property BEMERKUNG As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).BEMERKUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).BEMERKUNGColumn, value)
                    End Set
                End Property

                Public Property TAXZHLÜBERAP As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).TAXZHLÜBERAPColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).TAXZHLÜBERAPColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ISMUSTERMASKE and ISIMPREMINDER are typed Integer, not Boolean. Any Integer can
                ''' be stored through them, and nothing here limits the value to 0 or 1.
                ''' </summary>
                Public Property ISMUSTERMASKE As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TAXAView.TAXATable).ISMUSTERMASKEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, TAXAView.TAXATable).ISMUSTERMASKEColumn, value)
                    End Set
                End Property

                Public Property ISIMPREMINDER As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, TAXAView.TAXATable).ISIMPREMINDERColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, TAXAView.TAXATable).ISIMPREMINDERColumn, value)
                    End Set
                End Property

                Public Property DENREMINDACTION As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, TAXAView.TAXATable).DENREMINDACTIONColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, TAXAView.TAXATable).DENREMINDACTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' M07FLLDAT is the last plain column property. The members after it reach rows of
                ''' child tables instead of columns of this row.
                ''' </summary>
                Public Property M07FLLDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).M07FLLDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, TAXAView.TAXATable).M07FLLDATColumn, value)
                    End Set
                End Property


                '[valcontrolstart: METHODS]
                Default Public Overloads ReadOnly Property BV_AKTIONDTIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow
                    Get
                        ' Returns the child at position rowIndex among all BV_AKTIONDTIDBER rows
                        ' whose REFPKEY equals this row's PKEY. Because both overloads of this
                        ' property are Default, callers can write taxaRow(0) or taxaRow("x"). The
                        ' child table is fetched by its literal name, and a table of another type
                        ' makes DirectCast throw.
                        Dim tbl As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONDTIDBER"), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable)
                        Dim rowColl As ModelRowCollection

                        ' The index on REFPKEY alone gathers every child of this row whatever its
                        ' IDDB. rowColl serves both the direct lookup and the Count check that
                        ' ends the creation loop below.
                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                        ' With rowIndex 1 and two existing children, Count 2 > 1, so the second
                        ' child is returned and nothing is written. ensureRow only matters when
                        ' the position lies past the end.
                        If rowColl.Count > rowIndex Then
                            Return DirectCast(rowColl.Item(rowIndex), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow
                            ' Worked case: one child exists and rowIndex is 3. The loop adds rows
                            ' with IDX 1, 2 and 3 and returns the last one, which is the row at
                            ' position 3. The loop ends only because rowColl.Count rises with each
                            ' AddRow, so the collection from Rows must reflect rows added to tbl
                            ' after it was fetched.
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)

                                ' ToString("N") formats the GUID as 32 hex digits without hyphens,
                                ' so each created child gets its own key, unrelated to rowIndex or
                                ' IDX.
                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                ' REFPKEY must equal this row's PKEY so that the new row falls
                                ' under the same REFPKEY key that rowColl was read with.
                                nRow.REFPKEY = Me.PKEY
                                ' IDX takes the count from before AddRow. Created rows are
                                ' therefore numbered upward from the current number of children;
                                ' with two children present, the next new row gets IDX 2.
                                nRow.IDX = rowColl.Count
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= rowIndex
                            ' nRow holds the row added on the final pass, which is the one at
                            ' position rowIndex. Rows from earlier passes only fill the gap and
                            ' are left with no values beyond their keys and IDX.
                            Return nRow
                        End If

                        ' Reached only when the position lies beyond the existing children and
                        ' ensureRow is False. No row is created on this path, so reads through the
                        ' getters below never change the child table.
                        Return Nothing
                    End Get
                End Property

                Default Public Overloads ReadOnly Property BV_AKTIONDTIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow
                    Get
                        ' Picks children of this row by the pair REFPKEY and IDDB, then skips
                        ' skipRows matches. skipRows 0 takes the first child whose IDDB equals id,
                        ' and 1 takes the second.
                        Dim tbl As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONDTIDBER"), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable)
                        Dim rowColl As ModelRowCollection

                        ' The two-column index keeps only rows that belong to this parent and
                        ' carry exactly this id. Children with other IDDB values count neither
                        ' toward skipRows nor toward IDX below.
                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id)

                        ' With id "a", skipRows 1 and three rows carrying "a", Count 3 > 1, so the
                        ' second match is returned.
                        If rowColl.Count > skipRows Then
                            Return DirectCast(rowColl.Item(skipRows), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow
                            ' Example: no child carries id "a" and skipRows is 1. Two rows are
                            ' added, with IDX 0 and 1 and IDDB "a", and the second is returned.
                            ' IDX in this overload counts only rows with this id, not all children
                            ' of this row.
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)

                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                nRow.REFPKEY = Me.PKEY
                                nRow.IDX = rowColl.Count
                                ' IDDB is set before AddRow so the new row matches the (PKEY, id)
                                ' key that rowColl was read with. That match is what lets Count
                                ' rise and the loop condition change.
                                nRow.IDDB = id
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= skipRows
                            Return nRow
                        End If

                        ' Returned when fewer than skipRows + 1 children carry this id and
                        ' ensureRow is False. A skipRows of 0 with no match also ends here.
                        Return Nothing
                    End Get
                End Property

                Public ReadOnly Property BV_AKTIONDTIDBER_Rows As IEnumerable(Of BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                    Get
                        Dim tbl As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONDTIDBER"), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable)
                        ' Enumerates the same REFPKEY index and key that the positional lookup
                        ' reads. It never creates rows, so an empty result means this row has no
                        ' BV_AKTIONDTIDBER children.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                    End Get
                End Property

                Public ReadOnly Property BV_AKTIONDTIDBER_Rows(ByVal id As String) As IEnumerable(Of BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                    Get
                        Dim tbl As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONDTIDBER"), BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable)
                        ' Narrowed to children whose IDDB equals id. This is the set the id
                        ' overload of BV_AKTIONDTIDBER_Row picks from with skipRows.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Exposes the IDDB of the child at a position. Reading past the last child gives
                ''' Nothing and adds nothing. Writing at index 2 when no children exist first
                ''' creates children 0, 1 and 2 and then sets IDDB only on the last of them.
                ''' </summary>
                Public Property AKTIONDTId(ByVal index As Integer) As String
                    Get
                        Dim row As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

                        row = BV_AKTIONDTIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' ensureRow True means the lookup either finds or creates a row, so the
                        ' assignment needs no Nothing check.
                        BV_AKTIONDTIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes AKTIONDT on the child chosen by id and skipRows. A read for an
                ''' id with no match returns Nothing. A write for such an id creates the child with
                ''' IDDB already set to id, so later id lookups with the same arguments reach it.
                ''' </summary>
                Public Property AKTIONDTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

                        row = BV_AKTIONDTIDBER_Row(id, False, skipRows)

                        If row IsNot Nothing Then
                            Return row.AKTIONDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' If fewer than skipRows + 1 rows carry this id, the write first adds the
                        ' missing ones, each tagged with id. Only the last of them receives value.
                        BV_AKTIONDTIDBER_Row(id, True, skipRows).AKTIONDT = value
                    End Set
                End Property

                ''' <summary>
                ''' Same AKTIONDT value, but the row is chosen by position among all children
                ''' instead of by id. Both overloads can therefore reach the same child row.
                ''' </summary>
                Public Property AKTIONDTEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

                        row = BV_AKTIONDTIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.AKTIONDT
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        ' A positional write past the end creates untagged padding rows with no
                        ' IDDB set. Only the last created row receives value.
                        BV_AKTIONDTIDBER_Row(index, True).AKTIONDT = value
                    End Set
                End Property

                ''' <summary>
                ''' Uses the same selection rules as AKTIONDTEl but works on AKTIONUID. A write here
                ''' and a write to AKTIONDTEl with the same id and skipRows land on the same child
                ''' row.
                ''' </summary>
                Public Property AKTIONUIDEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

                        row = BV_AKTIONDTIDBER_Row(id, False, skipRows)

                        If row IsNot Nothing Then
                            Return row.AKTIONUID
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_AKTIONDTIDBER_Row(id, True, skipRows).AKTIONUID = value
                    End Set
                End Property

                ''' <summary>
                ''' The positional read returns Nothing past the last child and creates nothing. The
                ''' setter below pads with new rows up to index first.
                ''' </summary>
                Public Property AKTIONUIDEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_AKTIONDTIDBERView.BV_AKTIONDTIDBERTable.BV_AKTIONDTIDBERRow

                        row = BV_AKTIONDTIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.AKTIONUID
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_AKTIONDTIDBER_Row(index, True).AKTIONUID = value
                    End Set
                End Property

                ''' <summary>
                ''' Same positional lookup and padding as BV_AKTIONDTIDBER_Row, run against the
                ''' child table named BV_BMERKMIDBER. This overload is not Default, so callers must
                ''' name it explicitly.
                ''' </summary>
                Public Overloads ReadOnly Property BV_BMERKMIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow
                    Get
                        Dim tbl As BV_BMERKMIDBERView.BV_BMERKMIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BMERKMIDBER"), BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
                        Dim rowColl As ModelRowCollection

                        ' Only REFPKEY is used as the key here. Children with any IDDB value count
                        ' toward rowIndex.
                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                        If rowColl.Count > rowIndex Then
                            Return DirectCast(rowColl.Item(rowIndex), BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow
                            ' With two existing children and rowIndex 3, the loop adds rows with
                            ' IDX 2 and 3 and returns the one with IDX 3. Without ensureRow the
                            ' same call would return Nothing.
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)

                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                nRow.REFPKEY = Me.PKEY
                                nRow.IDX = rowColl.Count
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= rowIndex
                            Return nRow
                        End If

                        ' No BV_BMERKMIDBER row is created on this path.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Selects the skipRows-th child whose IDDB equals id. With ensureRow it pads with
                ''' rows already tagged with id, and their IDX comes from the count of matches for
                ''' that id.
                ''' </summary>
                Public Overloads ReadOnly Property BV_BMERKMIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow
                    Get
                        Dim tbl As BV_BMERKMIDBERView.BV_BMERKMIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BMERKMIDBER"), BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
                        Dim rowColl As ModelRowCollection

                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id)

                        If rowColl.Count > skipRows Then
                            Return DirectCast(rowColl.Item(skipRows), BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)

                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                nRow.REFPKEY = Me.PKEY
                                nRow.IDX = rowColl.Count
                                ' IDDB is set before AddRow so the new row counts in rowColl,
                                ' which is keyed on this row's PKEY and id, and the loop condition
                                ' can move.
                                nRow.IDDB = id
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= skipRows
                            Return nRow
                        End If

                        Return Nothing
                    End Get
                End Property

                Public ReadOnly Property BV_BMERKMIDBER_Rows As IEnumerable(Of BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                    Get
                        Dim tbl As BV_BMERKMIDBERView.BV_BMERKMIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BMERKMIDBER"), BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
                        ' Read-only view of every BV_BMERKMIDBER child of this row under the
                        ' REFPKEY index. It does not add rows.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                    End Get
                End Property

                Public ReadOnly Property BV_BMERKMIDBER_Rows(ByVal id As String) As IEnumerable(Of BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                    Get
                        Dim tbl As BV_BMERKMIDBERView.BV_BMERKMIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BMERKMIDBER"), BV_BMERKMIDBERView.BV_BMERKMIDBERTable)
                        ' Only children of this row whose IDDB equals id are included, which
                        ' matches what the id overloads below address.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' IDDB of the BV_BMERKMIDBER child at a position. Setting it through this property
                ''' changes the value that the id-based properties below match against for that row.
                ''' </summary>
                Public Property BMERKMId(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.IDDB
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes BMERKM on the child chosen by id and skipRows. A write creates
                ''' rows tagged with id when too few exist, and a read returns Nothing in that case.
                ''' </summary>
                Public Property BMERKMEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(id, False, skipRows)

                        If row IsNot Nothing Then
                            Return row.BMERKM
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(id, True, skipRows).BMERKM = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional form of BMERKMEl. Index 0 is the first child under the REFPKEY index,
                ''' whatever its IDDB.
                ''' </summary>
                Public Property BMERKMEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.BMERKM
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(index, True).BMERKM = value
                    End Set
                End Property

                ''' <summary>
                ''' BMERKMADRS on the child selected by id and skipRows, following the same
                ''' find-or-create rules as BMERKMEl.
                ''' </summary>
                Public Property BMERKMADRSEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(id, False, skipRows)

                        If row IsNot Nothing Then
                            Return row.BMERKMADRS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(id, True, skipRows).BMERKMADRS = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional BMERKMADRS access. Writing past the end pads with rows that carry
                ''' only their keys and IDX.
                ''' </summary>
                Public Property BMERKMADRSEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.BMERKMADRS
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(index, True).BMERKMADRS = value
                    End Set
                End Property

                ''' <summary>
                ''' BMERKMMAN on the child selected by id and skipRows. A read never creates rows,
                ''' and a write always ends on a row whose IDDB equals id.
                ''' </summary>
                Public Property BMERKMMANEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(id, False, skipRows)

                        If row IsNot Nothing Then
                            Return row.BMERKMMAN
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(id, True, skipRows).BMERKMMAN = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional BMERKMMAN access. It goes through BV_BMERKMIDBER_Row, so read and
                ''' write behave as in the other positional element properties.
                ''' </summary>
                Public Property BMERKMMANEl(ByVal index As Integer) As String
                    Get
                        Dim row As BV_BMERKMIDBERView.BV_BMERKMIDBERTable.BV_BMERKMIDBERRow

                        row = BV_BMERKMIDBER_Row(index, False)

                        If row IsNot Nothing Then
                            Return row.BMERKMMAN
                        Else
                            Return Nothing
                        End If
                    End Get
                    Set(value As String)
                        BV_BMERKMIDBER_Row(index, True).BMERKMMAN = value
                    End Set
                End Property

                Public Overloads ReadOnly Property BV_BTRCODEIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow
                    Get
                        ' Positional lookup for the child table named BV_BTRCODEIDBER, with the
                        ' same padding rules as the other two tables. Callers read and set this
                        ' table's values on the returned row object itself.
                        Dim tbl As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BTRCODEIDBER"), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                        Dim rowColl As ModelRowCollection

                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                        If rowColl.Count > rowIndex Then
                            Return DirectCast(rowColl.Item(rowIndex), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)

                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                nRow.REFPKEY = Me.PKEY
                                ' As in the other tables, IDX starts from the number of children
                                ' already present under REFPKEY.
                                nRow.IDX = rowColl.Count
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= rowIndex
                            Return nRow
                        End If

                        Return Nothing
                    End Get
                End Property

                Public Overloads ReadOnly Property BV_BTRCODEIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow
                    Get
                        ' Looks up a BV_BTRCODEIDBER child by IDDB and skip count. A missing match
                        ' returns Nothing unless ensureRow is True, in which case rows tagged with
                        ' id are added until one sits at position skipRows.
                        Dim tbl As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BTRCODEIDBER"), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                        Dim rowColl As ModelRowCollection

                        rowColl = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id)

                        If rowColl.Count > skipRows Then
                            Return DirectCast(rowColl.Item(skipRows), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                        ElseIf ensureRow Then
                            Dim nRow As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow
                            Do
                                nRow = DirectCast(tbl.NewRow, BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)

                                nRow.PKEY = System.Guid.NewGuid.ToString("N")
                                nRow.REFPKEY = Me.PKEY
                                nRow.IDX = rowColl.Count
                                nRow.IDDB = id
                                tbl.AddRow(nRow)
                            Loop While rowColl.Count <= skipRows
                            Return nRow
                        End If

                        ' Reached when too few rows carry id and no rows may be created.
                        Return Nothing
                    End Get
                End Property

                Public ReadOnly Property BV_BTRCODEIDBER_Rows As IEnumerable(Of BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                    Get
                        Dim tbl As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BTRCODEIDBER"), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                        ' All BV_BTRCODEIDBER children of this row under the REFPKEY index. It
                        ' never adds rows.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                    End Get
                End Property

                Public ReadOnly Property BV_BTRCODEIDBER_Rows(ByVal id As String) As IEnumerable(Of BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                    Get
                        Dim tbl As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_BTRCODEIDBER"), BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
                        ' Only children of this row whose IDDB equals id, which is the set that
                        ' the id overload of BV_BTRCODEIDBER_Row picks from.
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn, tbl.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow)
                    End Get
                End Property

                '[valcontrolend]
            End Class

            '[valcontrolstart: PARENTROWS]
            '[valcontrolend]

        End Class

        '[valcontrolstart: TABLEROOTPROPS]
        '[valcontrolend]

    End Class

End Namespace
