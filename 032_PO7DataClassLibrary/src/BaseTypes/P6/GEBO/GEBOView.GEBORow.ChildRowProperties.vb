' Exposes the child rows that belong to one GEBO row, found through each child table's REFPKEY
' index using this row's PKEY as the key. Two patterns appear. List-style children are reached by
' position: a getter returns the row or Nothing, while a setter appends rows until the position
' exists. Single-value children have an accessor that always yields a first row, creating it on
' demand, and a string property that reads or writes that row's VALUEDB. Every created child gets
' a fresh GUID as PKEY and this row's PKEY as REFPKEY, so later lookups through the same index
' find it. Merely reading a single-value property can therefore add a row to its child table.
Imports ObroFen
Imports ObroFen.BaseTypes.P6.Base
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class GEBOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class GEBORow
                Inherits ObroFen.Data.ModelRow

#Region " Child row access "
                ''' <summary>
                ''' Returns the BV_CDZUOBER child at position rowIndex among the rows whose REFPKEY
                ''' equals this row's PKEY. When that position does not exist yet, ensureRow decides
                ''' the outcome. With False the result is Nothing, so plain reads never change the
                ''' table. With True the missing rows up to and including rowIndex are appended and
                ''' the last one is returned.
                ''' </summary>
                Public ReadOnly Property BV_CDZUOBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow
                    Get
                        ' The child table is looked up by its name string, and DirectCast throws
                        ' InvalidCastException if the object registered under that name is not a
                        ' BV_CDZUOBERTable. The name must therefore match the child table's
                        ' registration exactly.
                        Dim BV_CDZUOBER As BV_CDZUOBERView.BV_CDZUOBERTable = DirectCast(GetSafeChildTableProperties("BV_CDZUOBER"), BV_CDZUOBERView.BV_CDZUOBERTable)
                        ' The REFPKEY index groups child rows by parent key. Passing this row's
                        ' PKEY yields only the children of this GEBO row, and the later code reads
                        ' its Count to decide whether rowIndex already exists.
                        Dim rows As ModelRowCollection = BV_CDZUOBER.IndexContainer.GetIndex(BV_CDZUOBER.REFPKEYColumn).Rows(PKEY)
                        ' Position rowIndex exists only when Count exceeds it. For example, with 3
                        ' children, indexes 0 to 2 are returned directly, while index 3 falls
                        ' through to creation or Nothing. With no children at all, even index 0
                        ' falls through.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                        ElseIf ensureRow Then
                            Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow
                            Do
                                row = DirectCast(BV_CDZUOBER.NewRow(), BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                                ' Each new child gets its own key as a GUID in "N" format (32 hex
                                ' digits, no hyphens), so several children created in one call
                                ' never share a PKEY.
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Linking REFPKEY to this row's PKEY is what makes the new row
                                ' appear under this parent in the REFPKEY index used above.
                                row.REFPKEY = Me.PKEY
                                ' IDX receives the count before this row is added, numbering new
                                ' children consecutively after the existing ones. For example,
                                ' with 2 existing rows and rowIndex 4, three rows are created with
                                ' IDX 2, 3 and 4.
                                row.IDX = rows.Count
                                ' The loop condition re-reads rows.Count after each AddRow. It can
                                ' only end if the collection obtained from the index grows as rows
                                ' are added, one row per pass, until Count exceeds rowIndex.
                                BV_CDZUOBER.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            ' The last row created is the one at position rowIndex, because the
                            ' loop stops as soon as that position exists. Any rows created before
                            ' it stay empty apart from their keys and IDX.
                            Return row
                        Else
                            ' A missing position without ensureRow yields Nothing, which the
                            ' element getters below turn into a Nothing value.
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Enumerates all BV_CDZUOBER children of this row from the same REFPKEY index,
                ''' typed as BV_CDZUOBERRow. It never creates rows, so a row without children yields
                ''' an empty sequence.
                ''' </summary>
                Public ReadOnly Property BV_CDZUOBER_Rows As IEnumerable(Of BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                    Get
                        Dim BV_CDZUOBER As BV_CDZUOBERView.BV_CDZUOBERTable = DirectCast(GetSafeChildTableProperties("BV_CDZUOBER"), BV_CDZUOBERView.BV_CDZUOBERTable)
                        Return BV_CDZUOBER.IndexContainer.GetIndex(BV_CDZUOBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes CDZUOADRSNR on the BV_CDZUOBER child at the given position. The
                ''' getter returns Nothing for a missing position and never creates a row.
                ''' </summary>
                Public Property CDZUOADRSNREl(index As Integer) As String
                    Get
                        ' Passing False keeps reads side-effect free; an absent child gives
                        ' Nothing rather than a new row.
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOADRSNR
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The setter passes True, so writing at an index beyond the current count
                        ' first appends empty children to fill the gap. For example, setting index
                        ' 3 on a row with no children creates four rows, and only the one with IDX
                        ' 3 receives the value.
                        Me.BV_CDZUOBER_Row(index, True).CDZUOADRSNR = value
                    End Set
                End Property
                ''' <summary>
                ''' Same read-without-create and write-with-create behaviour as CDZUOADRSNREl,
                ''' applied to the CDZUOHON column of the positioned child.
                ''' </summary>
                Public Property CDZUOHONEl(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOHON
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing to a missing index appends children up to it before assigning
                        ' CDZUOHON.
                        Me.BV_CDZUOBER_Row(index, True).CDZUOHON = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional access to CDZUOVGART. The getter returns Nothing for a missing child,
                ''' and the setter creates any missing children first.
                ''' </summary>
                Public Property CDZUOVGARTEl(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOVGART
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_CDZUOBER_Row(index, True).CDZUOVGART = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional access to CDZUOP14, with the same Nothing-on-read and create-on-write
                ''' rules.
                ''' </summary>
                Public Property CDZUOP14El(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOP14
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_CDZUOBER_Row(index, True).CDZUOP14 = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional access to CDZUOFKT. Setting a high index creates all intermediate
                ''' children.
                ''' </summary>
                Public Property CDZUOFKTEl(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOFKT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_CDZUOBER_Row(index, True).CDZUOFKT = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional access to CDZUOAMT on the BV_CDZUOBER child at the given index.
                ''' </summary>
                Public Property CDZUOAMTEl(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOAMT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_CDZUOBER_Row(index, True).CDZUOAMT = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional access to CDZUOAKTIV. Like the other element properties, its value is
                ''' stored per child row, so each index keeps its own value.
                ''' </summary>
                Public Property CDZUOAKTIVEl(index As Integer) As String
                    Get
                        Dim row As BV_CDZUOBERView.BV_CDZUOBERTable.BV_CDZUOBERRow = Me.BV_CDZUOBER_Row(index, False)
                        If row IsNot Nothing Then Return row.CDZUOAKTIV
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_CDZUOBER_Row(index, True).CDZUOAKTIV = value
                    End Set
                End Property
                ''' <summary>
                ''' Positional accessor for BV_SECIDEL children, working exactly like
                ''' BV_CDZUOBER_Row. Missing rows up to rowIndex are created only when ensureRow is
                ''' True; otherwise the result is Nothing.
                ''' </summary>
                Public ReadOnly Property BV_SECIDEL_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow
                    Get
                        Dim BV_SECIDEL As BV_SECIDELView.BV_SECIDELTable = DirectCast(GetSafeChildTableProperties("BV_SECIDEL"), BV_SECIDELView.BV_SECIDELTable)
                        Dim rows As ModelRowCollection = BV_SECIDEL.IndexContainer.GetIndex(BV_SECIDEL.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
                        ElseIf ensureRow Then
                            Dim row As BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow
                            Do
                                row = DirectCast(BV_SECIDEL.NewRow(), BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' The new row's IDX is the count before adding, continuing the
                                ' numbering from the existing children.
                                row.IDX = rows.Count
                                BV_SECIDEL.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' All BV_SECIDEL children of this row as a typed sequence, read from the REFPKEY
                ''' index without creating anything.
                ''' </summary>
                Public ReadOnly Property BV_SECIDEL_Rows As IEnumerable(Of BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
                    Get
                        Dim BV_SECIDEL As BV_SECIDELView.BV_SECIDELTable = DirectCast(GetSafeChildTableProperties("BV_SECIDEL"), BV_SECIDELView.BV_SECIDELTable)
                        Return BV_SECIDEL.IndexContainer.GetIndex(BV_SECIDEL.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_SECIDELView.BV_SECIDELTable.BV_SECIDELRow)
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for FEGRU children. An existing row at rowIndex is returned;
                ''' otherwise rows are appended when ensureRow is True, or Nothing is returned.
                ''' </summary>
                Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                    Get
                        Dim FEGRU As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Dim rows As ModelRowCollection = FEGRU.IndexContainer.GetIndex(FEGRU.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), FEGRUView.FEGRUTable.FEGRURow)
                        ElseIf ensureRow Then
                            Dim row As FEGRUView.FEGRUTable.FEGRURow
                            Do
                                row = DirectCast(FEGRU.NewRow(), FEGRUView.FEGRUTable.FEGRURow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' Consecutive IDX values start at the current child count, so gaps
                                ' before rowIndex are filled in order.
                                row.IDX = rows.Count
                                FEGRU.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of this row's FEGRU children, empty when none exist.
                ''' </summary>
                Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    Get
                        Dim FEGRU As FEGRUView.FEGRUTable = DirectCast(GetSafeChildTableProperties("FEGRU"), FEGRUView.FEGRUTable)
                        Return FEGRU.IndexContainer.GetIndex(FEGRU.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for SEKTBER children, the storage behind SEKTEl. Rows up to
                ''' rowIndex are appended only when ensureRow is True.
                ''' </summary>
                Public ReadOnly Property SEKTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SEKTBERView.SEKTBERTable.SEKTBERRow
                    Get
                        Dim SEKTBER As SEKTBERView.SEKTBERTable = DirectCast(GetSafeChildTableProperties("SEKTBER"), SEKTBERView.SEKTBERTable)
                        Dim rows As ModelRowCollection = SEKTBER.IndexContainer.GetIndex(SEKTBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), SEKTBERView.SEKTBERTable.SEKTBERRow)
                        ElseIf ensureRow Then
                            Dim row As SEKTBERView.SEKTBERTable.SEKTBERRow
                            Do
                                row = DirectCast(SEKTBER.NewRow(), SEKTBERView.SEKTBERTable.SEKTBERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                ' The loop stops once the index reports more rows than rowIndex,
                                ' so exactly rowIndex - Count + 1 rows are added when the
                                ' collection grows by one per AddRow.
                                SEKTBER.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of this row's SEKTBER children from the REFPKEY index.
                ''' </summary>
                Public ReadOnly Property SEKTBER_Rows As IEnumerable(Of SEKTBERView.SEKTBERTable.SEKTBERRow)
                    Get
                        Dim SEKTBER As SEKTBERView.SEKTBERTable = DirectCast(GetSafeChildTableProperties("SEKTBER"), SEKTBERView.SEKTBERTable)
                        Return SEKTBER.IndexContainer.GetIndex(SEKTBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of SEKTBERView.SEKTBERTable.SEKTBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the VALUEDB of the SEKTBER child at the given index. Only
                ''' VALUEDB is touched, unlike the single-value setters below, which also write
                ''' VALUE.
                ''' </summary>
                Public Property SEKTEl(index As Integer) As String
                    Get
                        Dim row As SEKTBERView.SEKTBERTable.SEKTBERRow = Me.SEKTBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing beyond the current children first creates empty SEKTBER rows up
                        ' to the index.
                        Me.SEKTBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional accessor for SORTNRBER children, the storage behind SORTNREl, with
                ''' the same create-on-demand rule governed by ensureRow.
                ''' </summary>
                Public ReadOnly Property SORTNRBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SORTNRBERView.SORTNRBERTable.SORTNRBERRow
                    Get
                        Dim SORTNRBER As SORTNRBERView.SORTNRBERTable = DirectCast(GetSafeChildTableProperties("SORTNRBER"), SORTNRBERView.SORTNRBERTable)
                        Dim rows As ModelRowCollection = SORTNRBER.IndexContainer.GetIndex(SORTNRBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
                        ElseIf ensureRow Then
                            Dim row As SORTNRBERView.SORTNRBERTable.SORTNRBERRow
                            Do
                                row = DirectCast(SORTNRBER.NewRow(), SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' IDX continues from the existing child count, keeping the
                                ' positions in creation order.
                                row.IDX = rows.Count
                                SORTNRBER.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of this row's SORTNRBER children, never creating rows.
                ''' </summary>
                Public ReadOnly Property SORTNRBER_Rows As IEnumerable(Of SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
                    Get
                        Dim SORTNRBER As SORTNRBERView.SORTNRBERTable = DirectCast(GetSafeChildTableProperties("SORTNRBER"), SORTNRBERView.SORTNRBERTable)
                        Return SORTNRBER.IndexContainer.GetIndex(SORTNRBER.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of SORTNRBERView.SORTNRBERTable.SORTNRBERRow)
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB on the SORTNRBER child at the given index. A missing
                ''' child reads as Nothing and is created on write.
                ''' </summary>
                Public Property SORTNREl(index As Integer) As String
                    Get
                        Dim row As SORTNRBERView.SORTNRBERTable.SORTNRBERRow = Me.SORTNRBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.SORTNRBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns the single BEARBEITER child of this row, creating one when none exists,
                ''' so callers never receive Nothing. No IDX is assigned, unlike the positional
                ''' accessors.
                ''' </summary>
                Public ReadOnly Property BEARBEITER_Row As BEARBEITERTable.BEARBEITERRow
                    Get
                        Dim BEARBEITER As BEARBEITERTable = DirectCast(GetSafeChildTableProperties("BEARBEITER"), BEARBEITERTable)
                        Dim rows As ModelRowCollection = BEARBEITER.IndexContainer.GetIndex(BEARBEITER.REFPKEYColumn).Rows(PKEY)
                        ' The row is created only when this parent has no BEARBEITER child. If
                        ' several exist, the first in the index is used.
                        If rows.Count = 0 Then
                            Do
                                Dim row As BEARBEITERTable.BEARBEITERRow = DirectCast(BEARBEITER.NewRow(), BEARBEITERTable.BEARBEITERRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' The loop re-reads rows.Count after AddRow and ends once the new
                                ' row shows up in the collection from the index.
                                BEARBEITER.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        ' After the creation step, at least one row exists whenever the index
                        ' reflected the add, so position 0 is taken as the value row.
                        Return DirectCast(rows(0), BEARBEITERTable.BEARBEITERRow)
                    End Get
                End Property
                ''' <summary>
                ''' The stored code lives in the child row's VALUEDB. Reading this property creates
                ''' the child row if it is missing.
                ''' </summary>
                Public Property BEARBEITER As String
                    Get
                        Return BEARBEITER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BEARBEITER_Row
                            ' Compare.String guards the write, so assigning a value it reports as
                            ' equal leaves VALUE and VALUE1 untouched.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE, which BEARBEITER_DESC returns, is overwritten with the
                                ' raw value on change. Until other code fills it, the description
                                ' equals the code just set.
                                .VALUE = value
                                ' VALUE1 is cleared on every change, so data held there for the
                                ' previous value does not survive a new code.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the BEARBEITER child, which the setter sets to the raw value.
                ''' Reading it also creates the child if missing.
                ''' </summary>
                Public ReadOnly Property BEARBEITER_DESC As String
                    Get
                        Return BEARBEITER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for BEREICHSTR, creating the child on first access just like
                ''' BEARBEITER_Row.
                ''' </summary>
                Public ReadOnly Property BEREICHSTR_Row As BEREICHSTRTable.BEREICHSTRRow
                    Get
                        Dim BEREICHSTR As BEREICHSTRTable = DirectCast(GetSafeChildTableProperties("BEREICHSTR"), BEREICHSTRTable)
                        Dim rows As ModelRowCollection = BEREICHSTR.IndexContainer.GetIndex(BEREICHSTR.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As BEREICHSTRTable.BEREICHSTRRow = DirectCast(BEREICHSTR.NewRow(), BEREICHSTRTable.BEREICHSTRRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                BEREICHSTR.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), BEREICHSTRTable.BEREICHSTRRow)
                    End Get
                End Property
                ''' <summary>
                ''' Stores the BEREICHSTR code in VALUEDB. On a change, only VALUEDB and VALUE are
                ''' written; unlike BEARBEITER, no VALUE1 is cleared.
                ''' </summary>
                Public Property BEREICHSTR As String
                    Get
                        Return BEREICHSTR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With BEREICHSTR_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description read from VALUE of the BEREICHSTR child. After a set, it holds the
                ''' raw value until VALUE is replaced elsewhere.
                ''' </summary>
                Public ReadOnly Property BEREICHSTR_DESC As String
                    Get
                        Return BEREICHSTR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Positional accessor for GEBOVGARTSTR children. It returns the row at rowIndex,
                ''' appends rows up to it when ensureRow is True, or returns Nothing.
                ''' </summary>
                Public ReadOnly Property GEBOVGARTSTR_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow
                    Get
                        Dim GEBOVGARTSTR As GEBOVGARTSTRView.GEBOVGARTSTRTable = DirectCast(GetSafeChildTableProperties("GEBOVGARTSTR"), GEBOVGARTSTRView.GEBOVGARTSTRTable)
                        Dim rows As ModelRowCollection = GEBOVGARTSTR.IndexContainer.GetIndex(GEBOVGARTSTR.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
                        ElseIf ensureRow Then
                            Dim row As GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow
                            Do
                                row = DirectCast(GEBOVGARTSTR.NewRow(), GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' IDX continues from the current child count for each appended
                                ' row.
                                row.IDX = rows.Count
                                GEBOVGARTSTR.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        Else
                            Return Nothing
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Typed sequence of this row's GEBOVGARTSTR children, taken from the REFPKEY index
                ''' without side effects.
                ''' </summary>
                Public ReadOnly Property GEBOVGARTSTR_Rows As IEnumerable(Of GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
                    Get
                        Dim GEBOVGARTSTR As GEBOVGARTSTRView.GEBOVGARTSTRTable = DirectCast(GetSafeChildTableProperties("GEBOVGARTSTR"), GEBOVGARTSTRView.GEBOVGARTSTRTable)
                        Return GEBOVGARTSTR.IndexContainer.GetIndex(GEBOVGARTSTR.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GEBOVGARTSTRView.GEBOVGARTSTRTable.GEBOVGARTSTRRow)
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for GEMID. It always returns the first child, creating one
                ''' with a new GUID key when none exists.
                ''' </summary>
                Public ReadOnly Property GEMID_Row As GEMIDTable.GEMIDRow
                    Get
                        Dim GEMID As GEMIDTable = DirectCast(GetSafeChildTableProperties("GEMID"), GEMIDTable)
                        Dim rows As ModelRowCollection = GEMID.IndexContainer.GetIndex(GEMID.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As GEMIDTable.GEMIDRow = DirectCast(GEMID.NewRow(), GEMIDTable.GEMIDRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                GEMID.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), GEMIDTable.GEMIDRow)
                    End Get
                End Property
                ''' <summary>
                ''' The GEMID code is kept in VALUEDB. A change also rewrites VALUE and clears
                ''' VALUE1, matching the BEARBEITER setter.
                ''' </summary>
                Public Property GEMID As String
                    Get
                        Return GEMID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With GEMID_Row
                            ' Nothing is written when Compare.String reports the old and new
                            ' values as equal.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the GEMID child, set to the raw code by the setter.
                ''' </summary>
                Public ReadOnly Property GEMID_DESC As String
                    Get
                        Return GEMID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for HGRU, creating the child on demand so the value
                ''' properties can always dereference it.
                ''' </summary>
                Public ReadOnly Property HGRU_Row As HGRUTable.HGRURow
                    Get
                        Dim HGRU As HGRUTable = DirectCast(GetSafeChildTableProperties("HGRU"), HGRUTable)
                        Dim rows As ModelRowCollection = HGRU.IndexContainer.GetIndex(HGRU.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As HGRUTable.HGRURow = DirectCast(HGRU.NewRow(), HGRUTable.HGRURow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                HGRU.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), HGRUTable.HGRURow)
                    End Get
                End Property
                ''' <summary>
                ''' The HGRU code is kept in VALUEDB. A change writes VALUEDB and VALUE only,
                ''' leaving VALUE1 as it was.
                ''' </summary>
                Public Property HGRU As String
                    Get
                        Return HGRU_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With HGRU_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description from VALUE of the HGRU child. Reading it may create the child row.
                ''' </summary>
                Public ReadOnly Property HGRU_DESC As String
                    Get
                        Return HGRU_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for LANDSLSTR, creating the first child when none is linked
                ''' to this row's PKEY.
                ''' </summary>
                Public ReadOnly Property LANDSLSTR_Row As LANDSLSTRTable.LANDSLSTRRow
                    Get
                        Dim LANDSLSTR As LANDSLSTRTable = DirectCast(GetSafeChildTableProperties("LANDSLSTR"), LANDSLSTRTable)
                        Dim rows As ModelRowCollection = LANDSLSTR.IndexContainer.GetIndex(LANDSLSTR.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As LANDSLSTRTable.LANDSLSTRRow = DirectCast(LANDSLSTR.NewRow(), LANDSLSTRTable.LANDSLSTRRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                LANDSLSTR.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), LANDSLSTRTable.LANDSLSTRRow)
                    End Get
                End Property
                ''' <summary>
                ''' The LANDSLSTR code is kept in VALUEDB. This is the only setter here that clears
                ''' both VALUE1 and VALUE2 on a change.
                ''' </summary>
                Public Property LANDSLSTR As String
                    Get
                        Return LANDSLSTR_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With LANDSLSTR_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Both extra columns are reset so neither keeps data tied to the
                                ' previous code.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the LANDSLSTR child, equal to the raw code right after a set.
                ''' </summary>
                Public ReadOnly Property LANDSLSTR_DESC As String
                    Get
                        Return LANDSLSTR_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for SORTKY, creating the child on first access.
                ''' </summary>
                Public ReadOnly Property SORTKY_Row As SORTKYTable.SORTKYRow
                    Get
                        Dim SORTKY As SORTKYTable = DirectCast(GetSafeChildTableProperties("SORTKY"), SORTKYTable)
                        Dim rows As ModelRowCollection = SORTKY.IndexContainer.GetIndex(SORTKY.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As SORTKYTable.SORTKYRow = DirectCast(SORTKY.NewRow(), SORTKYTable.SORTKYRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                SORTKY.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), SORTKYTable.SORTKYRow)
                    End Get
                End Property
                ''' <summary>
                ''' The SORTKY code is kept in VALUEDB. A change writes VALUEDB and VALUE, and no
                ''' extra columns are cleared.
                ''' </summary>
                Public Property SORTKY As String
                    Get
                        Return SORTKY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With SORTKY_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Description from VALUE of the SORTKY child.
                ''' </summary>
                Public ReadOnly Property SORTKY_DESC As String
                    Get
                        Return SORTKY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for TXTAUFBRG, with the same create-if-empty behaviour as
                ''' the other single-value children.
                ''' </summary>
                Public ReadOnly Property TXTAUFBRG_Row As TXTAUFBRGTable.TXTAUFBRGRow
                    Get
                        Dim TXTAUFBRG As TXTAUFBRGTable = DirectCast(GetSafeChildTableProperties("TXTAUFBRG"), TXTAUFBRGTable)
                        Dim rows As ModelRowCollection = TXTAUFBRG.IndexContainer.GetIndex(TXTAUFBRG.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As TXTAUFBRGTable.TXTAUFBRGRow = DirectCast(TXTAUFBRG.NewRow(), TXTAUFBRGTable.TXTAUFBRGRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                TXTAUFBRG.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        Return DirectCast(rows(0), TXTAUFBRGTable.TXTAUFBRGRow)
                    End Get
                End Property
                ''' <summary>
                ''' The TXTAUFBRG text is kept in VALUEDB. A change updates VALUEDB and VALUE when
                ''' Compare.String reports a difference.
                ''' </summary>
                Public Property TXTAUFBRG As String
                    Get
                        Return TXTAUFBRG_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With TXTAUFBRG_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the TXTAUFBRG child, which mirrors the last value written
                ''' through the setter.
                ''' </summary>
                Public ReadOnly Property TXTAUFBRG_DESC As String
                    Get
                        Return TXTAUFBRG_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor for ÜBERWBEZAUF. It returns the first linked child and
                ''' creates one when none exists. No string wrapper for this child appears alongside
                ''' it, so callers work with the row directly.
                ''' </summary>
                Public ReadOnly Property ÜBERWBEZAUF_Row As ÜBERWBEZAUFTable.ÜBERWBEZAUFRow
                    Get
                        Dim ÜBERWBEZAUF As ÜBERWBEZAUFTable = DirectCast(GetSafeChildTableProperties("ÜBERWBEZAUF"), ÜBERWBEZAUFTable)
                        Dim rows As ModelRowCollection = ÜBERWBEZAUF.IndexContainer.GetIndex(ÜBERWBEZAUF.REFPKEYColumn).Rows(PKEY)
                        If rows.Count = 0 Then
                            Do
                                Dim row As ÜBERWBEZAUFTable.ÜBERWBEZAUFRow = DirectCast(ÜBERWBEZAUF.NewRow(), ÜBERWBEZAUFTable.ÜBERWBEZAUFRow)
                                row.PKEY = System.Guid.NewGuid.ToString("N")
                                row.REFPKEY = Me.PKEY
                                ÜBERWBEZAUF.AddRow(row)
                            Loop While rows.Count = 0
                        End If
                        ' Position 0 is the existing first child, or the one just created when the
                        ' index reflected the add.
                        Return DirectCast(rows(0), ÜBERWBEZAUFTable.ÜBERWBEZAUFRow)
                    End Get
                End Property

#End Region
            End Class

        End Class

    End Class

End Namespace
