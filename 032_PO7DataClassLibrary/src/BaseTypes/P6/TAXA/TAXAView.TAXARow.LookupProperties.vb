' Gives a TAXA row typed access to child rows in several child tables, where each child is linked
' back to this row by having REFPKEY equal to this row's PKEY. Multi-valued children can be
' reached by position, using the REFPKEY index, or by an IDDB key plus a skip count, using the
' composite REFPKEY+IDDB index. Getters pass ensureRow False and yield Nothing when the row is
' absent, while setters pass True so that missing rows are appended first. Single-valued children
' are found as the first child and created on demand by their _Row getter, so even reading one of
' their values adds a child row when none exists. The string properties store a code in VALUEDB
' and copy it into VALUE, which the _DESC properties read back.
Imports PO7DataClassLibrary.BaseTypes.P6.TAXA.TAXAView.TAXATable
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.TAXA
    Partial Public Class TAXAView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class TAXATable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class TAXARow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Reads or writes the IDDB key of the index-th FLLIDBER child. The getter passes
                ''' ensureRow False, and the null-conditional turns a missing row into Nothing. The
                ''' setter passes True, asking FLLIDBER_Row to supply a row even when none exists
                ''' yet, and then writes the key into it.
                ''' </summary>
                Public Property FLLId(ByVal index As Int32) As String
                    Get
                        Return Me.FLLIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(ByVal value As String)
                        Me.FLLIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the FLLIDBER child whose IDDB equals id, skipping the
                ''' first skipRows matches, so 0 means the first match. The getter returns Nothing
                ''' when there is no such match, and the setter requests the row with ensureRow
                ''' True.
                ''' </summary>
                Public Property FLLEl(ByVal id As String, Optional ByVal skipRows As Int32 = 0) As String
                    Get
                        Dim row = Me.FLLIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.FLLIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Gives the same VALUEDB access as the id-based overload, but selects by position
                ''' among all FLLIDBER children, whatever their IDDB.
                ''' </summary>
                Public Property FLLEl(ByVal index As Int32) As String
                    Get
                        Dim row = Me.FLLIDBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.FLLIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns the RGSUMBTRIDBER child at position rowIndex among the rows whose
                ''' REFPKEY is this row's PKEY, in the order the REFPKEY index yields them. With
                ''' ensureRow False a missing position gives Nothing; with True the list is padded
                ''' with new rows until that position exists.
                ''' </summary>
                Public ReadOnly Property RGSUMBTRIDBER_Row(ByVal rowIndex As Int32, Optional ByVal ensureRow As Boolean = False) As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow
                    Get
                        ' The child table is fetched by its name string and cast to the typed
                        ' table, so the name and the cast type have to refer to the same child
                        ' table.
                        Dim t = CType(MyBase.GetSafeChildTableProperties("RGSUMBTRIDBER"), RGSUMBTRIDBERView.RGSUMBTRIDBERTable)
                        ' Uses the single-column index on REFPKEY; Rows(Me.PKEY) selects every
                        ' child of this row.
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        ' Reachable positions run from 0 to Count − 1. For example, with 3
                        ' children rowIndex 2 returns the third child, while rowIndex 3 falls
                        ' through to the next branch.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow
                            ' Do ... Loop While always runs the body at least once, and this
                            ' branch is only reached when Count ≤ rowIndex. Each pass appends one
                            ' child, and the exit test re-reads rows.Count, so it relies on the
                            ' index result growing as AddRow adds matching rows. Example: with 1
                            ' existing child and rowIndex 3, it adds rows with IDX 1, 2 and 3.
                            Do
                                row = CType(t.NewRow(), RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                                ' Each new child gets its own primary key: a new GUID formatted as
                                ' 32 hex digits without hyphens.
                                row.PKEY = Guid.NewGuid().ToString("N")
                                ' Setting REFPKEY to Me.PKEY is what makes the new row appear
                                ' under this parent in the REFPKEY index, which the loop condition
                                ' counts.
                                row.REFPKEY = Me.PKEY
                                ' IDX is the count taken before this row is added, so new rows
                                ' continue the numbering from the existing number of children.
                                row.IDX = rows.Count
                                t.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            ' Returns the last appended row. Its IDX equals rowIndex, because the
                            ' loop stops as soon as Count reaches rowIndex + 1.
                            Return row
                        End If
                        ' Reached only when the position does not exist and ensureRow is False.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Looks up children by the pair (REFPKEY, IDDB) and returns the match at position
                ''' skipRows. Several children may share one id, and skipRows chooses among them.
                ''' </summary>
                Public ReadOnly Property RGSUMBTRIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Int32 = 0) As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("RGSUMBTRIDBER"), RGSUMBTRIDBERView.RGSUMBTRIDBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(
                        Me.PKEY, id)
                        ' skipRows 0 selects the first match. With 2 matches, skipRows 1 returns
                        ' the second, and skipRows 2 falls through.
                        If rows.Count > skipRows Then
                            Return CType(rows(skipRows), RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow
                            Do
                                row = CType(t.NewRow(), RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = Me.PKEY
                                ' Here rows holds only the children with this id, so IDX numbers a
                                ' new row within its id group, not among all children of the
                                ' parent. Example: with no child having id "X" and skipRows 1, it
                                ' creates two rows with IDDB "X" and IDX 0 and 1, and returns the
                                ' second.
                                row.IDX = rows.Count
                                ' The loop condition counts only rows that match both REFPKEY and
                                ' IDDB, so each new row must carry this id to be counted;
                                ' otherwise Count would not move toward skipRows.
                                row.IDDB = id
                                t.AddRow(row)
                            Loop While rows.Count <= skipRows
                            Return row
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns all RGSUMBTRIDBER children of this row as a typed sequence read from the
                ''' REFPKEY index; no rows are created.
                ''' </summary>
                Public ReadOnly Property RGSUMBTRIDBER_Rows As IEnumerable(Of RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("RGSUMBTRIDBER"), RGSUMBTRIDBERView.RGSUMBTRIDBERTable)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(
                    Of RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the children of this row whose IDDB equals id, read from the composite
                ''' index; nothing is created.
                ''' </summary>
                Public ReadOnly Property RGSUMBTRIDBER_Rows(ByVal id As String) As IEnumerable(Of RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("RGSUMBTRIDBER"), RGSUMBTRIDBERView.RGSUMBTRIDBERTable)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(
                        Me.PKEY, id).AsEnumerable(Of RGSUMBTRIDBERView.RGSUMBTRIDBERTable.RGSUMBTRIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the IDDB of the child at a position. The getter returns Nothing
                ''' when the position does not exist. The setter pads missing positions with new
                ''' rows, and each padding row keeps whatever IDDB NewRow gives it; only the last
                ''' row receives the value.
                ''' </summary>
                Public Property RGSUMBTRId(ByVal index As Int32) As String
                    Get
                        Return Me.RGSUMBTRIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(ByVal value As String)
                        Me.RGSUMBTRIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the skipRows-th child with IDDB = id. Setting a
                ''' missing match creates rows carrying this id until one exists at that position,
                ''' then writes the value into that row.
                ''' </summary>
                Public Property RGSUMBTREl(ByVal id As String, Optional ByVal skipRows As Int32 = 0) As String
                    Get
                        Dim row = Me.RGSUMBTRIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.RGSUMBTRIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Gives positional VALUEDB access across all RGSUMBTRIDBER children, ignoring
                ''' IDDB. For example, setting index 2 on a parent with no children creates three
                ''' rows and writes the value only into the last.
                ''' </summary>
                Public Property RGSUMBTREl(ByVal index As Int32) As String
                    Get
                        Dim row = Me.RGSUMBTRIDBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.RGSUMBTRIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Applies the same positional lookup and padding scheme as
                ''' RGSUMBTRIDBER_Row(rowIndex) to the SONSTDTIDBER child table.
                ''' </summary>
                Public ReadOnly Property SONSTDTIDBER_Row(ByVal rowIndex As Int32, Optional ByVal ensureRow As Boolean = False) As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SONSTDTIDBER"), SONSTDTIDBERView.SONSTDTIDBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow
                            Do
                                row = CType(t.NewRow(), SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                t.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Looks up SONSTDTIDBER children by id and skip count. IDX for created rows starts
                ''' at the number of existing children with the same id, not the total number of
                ''' children.
                ''' </summary>
                Public ReadOnly Property SONSTDTIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Int32 = 0) As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SONSTDTIDBER"), SONSTDTIDBERView.SONSTDTIDBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(
                        Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return CType(rows(skipRows), SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                        ElseIf ensureRow Then
                            Dim row As SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow
                            Do
                                row = CType(t.NewRow(), SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                row.IDDB = id
                                t.AddRow(row)
                            Loop While rows.Count <= skipRows
                            Return row
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns every SONSTDTIDBER child of this row, read from the REFPKEY index
                ''' without creating rows.
                ''' </summary>
                Public ReadOnly Property SONSTDTIDBER_Rows As IEnumerable(Of SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SONSTDTIDBER"), SONSTDTIDBERView.SONSTDTIDBERTable)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(
                    Of SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns the SONSTDTIDBER children of this row whose IDDB equals id, read from
                ''' the composite index.
                ''' </summary>
                Public ReadOnly Property SONSTDTIDBER_Rows(ByVal id As String) As IEnumerable(Of SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SONSTDTIDBER"), SONSTDTIDBERView.SONSTDTIDBERTable)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn, t.IDDBColumn).Rows(
                        Me.PKEY, id).AsEnumerable(Of SONSTDTIDBERView.SONSTDTIDBERTable.SONSTDTIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes the IDDB of the SONSTDTIDBER child at a position. The getter
                ''' yields Nothing for a missing position, and the setter pads up to that position
                ''' first.
                ''' </summary>
                Public Property SONSTDTId(ByVal index As Int32) As String
                    Get
                        Return Me.SONSTDTIDBER_Row(index, False)?.IDDB
                    End Get
                    Set(ByVal value As String)
                        Me.SONSTDTIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the skipRows-th SONSTDTIDBER child with this id. The
                ''' setter creates id-tagged rows as needed.
                ''' </summary>
                Public Property SONSTDTEl(ByVal id As String, Optional ByVal skipRows As Int32 = 0) As String
                    Get
                        Dim row = Me.SONSTDTIDBER_Row(id, False, skipRows)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.SONSTDTIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Gives positional VALUEDB access across all SONSTDTIDBER children, regardless of
                ''' their IDDB.
                ''' </summary>
                Public Property SONSTDTEl(ByVal index As Int32) As String
                    Get
                        Dim row = Me.SONSTDTIDBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.SONSTDTIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Uses the positional lookup and padding scheme for SORTKYBER. Rows created here
                ''' get no IDDB, so they are addressed by their position among this row's children.
                ''' </summary>
                Public ReadOnly Property SORTKYBER_Row(ByVal rowIndex As Int32, Optional ByVal ensureRow As Boolean = False) As SORTKYBERView.SORTKYBERTable.SORTKYBERRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SORTKYBER"), SORTKYBERView.SORTKYBERTable)
                        Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), SORTKYBERView.SORTKYBERTable.SORTKYBERRow)
                        ElseIf ensureRow Then
                            Dim row As SORTKYBERView.SORTKYBERTable.SORTKYBERRow
                            Do
                                row = CType(t.NewRow(), SORTKYBERView.SORTKYBERTable.SORTKYBERRow)
                                row.PKEY = Guid.NewGuid().ToString("N")
                                row.REFPKEY = Me.PKEY
                                row.IDX = rows.Count
                                t.AddRow(row)
                            Loop While rows.Count <= rowIndex
                            Return row
                        End If
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Returns every SORTKYBER child of this row as a typed sequence, without creating
                ''' rows.
                ''' </summary>
                Public ReadOnly Property SORTKYBER_Rows As IEnumerable(Of SORTKYBERView.SORTKYBERTable.SORTKYBERRow)
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("SORTKYBER"), SORTKYBERView.SORTKYBERTable)
                        Return t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(
                    Of SORTKYBERView.SORTKYBERTable.SORTKYBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the SORTKYBER child at a position. A read of a
                ''' missing position returns Nothing, and a write pads with new rows up to it.
                ''' </summary>
                Public Property SORTKYEl(ByVal index As Int32) As String
                    Get
                        Dim row = Me.SORTKYBER_Row(index, False)
                        If row IsNot Nothing Then Return row.VALUEDB
                        Return Nothing
                    End Get
                    Set(ByVal value As String)
                        Me.SORTKYBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns the first AKTABRSTUFE child of this row for a single-valued child. When
                ''' there is none, it creates and adds one on the spot, so this getter never returns
                ''' Nothing and a plain read can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property AKTABRSTUFE_Row As AKTABRSTUFETable.AKTABRSTUFERow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("AKTABRSTUFE"), AKTABRSTUFETable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            ' Count is an integer used as a Boolean, so any nonzero count takes
                            ' the first row; any further children are ignored.
                            If .Count Then
                                Return CType(.Item(0), AKTABRSTUFETable.AKTABRSTUFERow)
                            End If
                        End With

                        ' No IDX is set here, because the row is found again only as the first
                        ' REFPKEY match.
                        Dim row = CType(t.NewRow(), AKTABRSTUFETable.AKTABRSTUFERow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        ' After AddRow, the next call finds this row through the REFPKEY index, as
                        ' the list lookups above also rely on, so repeated reads return the same
                        ' child instead of adding more.
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Keeps the code in the child's VALUEDB. Reading goes through AKTABRSTUFE_Row, so
                ''' when no child exists the getter creates one and returns its initial VALUEDB.
                ''' </summary>
                Public Property AKTABRSTUFE As String
                    Get
                        Return Me.AKTABRSTUFE_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.AKTABRSTUFE_Row
                            ' Writes only when Compare.String reports that the stored value and
                            ' the new value differ, so assigning the current value leaves the row
                            ' untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is overwritten with the code as well, so after a set the
                                ' _DESC property returns the code itself until VALUE is changed
                                ' elsewhere.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the same child row, which the setter above makes equal to the
                ''' code. Like the code getter, it creates the child row when none exists.
                ''' </summary>
                Public ReadOnly Property AKTABRSTUFE_DESC As String
                    Get
                        Return Me.AKTABRSTUFE_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first BEASTATUS child of this row, creating, linking and adding one
                ''' when there is none, so reads never yield Nothing.
                ''' </summary>
                Public ReadOnly Property BEASTATUS_Row As BEASTATUSTable.BEASTATUSRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("BEASTATUS"), BEASTATUSTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), BEASTATUSTable.BEASTATUSRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), BEASTATUSTable.BEASTATUSRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Stores the BEASTATUS code in VALUEDB and copies it into VALUE, but only when the
                ''' new value differs from the stored one.
                ''' </summary>
                Public Property BEASTATUS As String
                    Get
                        Return Me.BEASTATUS_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.BEASTATUS_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE mirrored by the setter, creating the child row first if
                ''' needed.
                ''' </summary>
                Public ReadOnly Property BEASTATUS_DESC As String
                    Get
                        Return Me.BEASTATUS_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first LZTAKTIONID child, or creates one with a GUID key and this row
                ''' as its parent when none exists.
                ''' </summary>
                Public ReadOnly Property LZTAKTIONID_Row As LZTAKTIONIDTable.LZTAKTIONIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("LZTAKTIONID"), LZTAKTIONIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), LZTAKTIONIDTable.LZTAKTIONIDRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), LZTAKTIONIDTable.LZTAKTIONIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Holds the LZTAKTIONID code; the compare guard skips the write when the value
                ''' does not change.
                ''' </summary>
                Public Property LZTAKTIONID As String
                    Get
                        Return Me.LZTAKTIONID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.LZTAKTIONID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the LZTAKTIONID child, which the setter keeps equal to the code.
                ''' </summary>
                Public ReadOnly Property LZTAKTIONID_DESC As String
                    Get
                        Return Me.LZTAKTIONID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first LZTAKTIONUID child, creating one when needed, in the same way
                ''' as the other single-valued lookups.
                ''' </summary>
                Public ReadOnly Property LZTAKTIONUID_Row As LZTAKTIONUIDTable.LZTAKTIONUIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("LZTAKTIONUID"), LZTAKTIONUIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), LZTAKTIONUIDTable.LZTAKTIONUIDRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), LZTAKTIONUIDTable.LZTAKTIONUIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Sets the LZTAKTIONUID code. Unlike the plain ID setters, it also resets VALUE1
                ''' when the code changes.
                ''' </summary>
                Public Property LZTAKTIONUID As String
                    Get
                        Return Me.LZTAKTIONUID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.LZTAKTIONUID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Clearing VALUE1 on a change drops any secondary value that
                                ' belonged to the previous code. Assigning an unchanged code skips
                                ' this block, so VALUE1 is kept.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the LZTAKTIONUID child, which the setter makes equal to the
                ''' code.
                ''' </summary>
                Public ReadOnly Property LZTAKTIONUID_DESC As String
                    Get
                        Return Me.LZTAKTIONUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first LZTREAKTIONID child, or adds a new linked row when none
                ''' exists.
                ''' </summary>
                Public ReadOnly Property LZTREAKTIONID_Row As LZTREAKTIONIDTable.LZTREAKTIONIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("LZTREAKTIONID"), LZTREAKTIONIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), LZTREAKTIONIDTable.LZTREAKTIONIDRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), LZTREAKTIONIDTable.LZTREAKTIONIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Stores the LZTREAKTIONID code in VALUEDB and VALUE, and only writes when the
                ''' value changes.
                ''' </summary>
                Public Property LZTREAKTIONID As String
                    Get
                        Return Me.LZTREAKTIONID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.LZTREAKTIONID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads the LZTREAKTIONID description from VALUE, creating the child if it does
                ''' not exist.
                ''' </summary>
                Public ReadOnly Property LZTREAKTIONID_DESC As String
                    Get
                        Return Me.LZTREAKTIONID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first LZTREAKTIONUID child, or creates and adds one when there is
                ''' none.
                ''' </summary>
                Public ReadOnly Property LZTREAKTIONUID_Row As LZTREAKTIONUIDTable.LZTREAKTIONUIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("LZTREAKTIONUID"), LZTREAKTIONUIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), LZTREAKTIONUIDTable.LZTREAKTIONUIDRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), LZTREAKTIONUIDTable.LZTREAKTIONUIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Sets the LZTREAKTIONUID code. On a real change it writes VALUEDB and VALUE and
                ''' clears VALUE1, in the same way as LZTAKTIONUID.
                ''' </summary>
                Public Property LZTREAKTIONUID As String
                    Get
                        Return Me.LZTREAKTIONUID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.LZTREAKTIONUID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 is reset only inside the change branch, so re-assigning
                                ' the same code keeps the existing VALUE1.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the LZTREAKTIONUID child, which the setter keeps equal to the
                ''' code.
                ''' </summary>
                Public ReadOnly Property LZTREAKTIONUID_DESC As String
                    Get
                        Return Me.LZTREAKTIONUID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first NAMEAGANID child, or creates one linked to this row's PKEY
                ''' when none exists.
                ''' </summary>
                Public ReadOnly Property NAMEAGANID_Row As NAMEAGANIDTable.NAMEAGANIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("NAMEAGANID"), NAMEAGANIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), NAMEAGANIDTable.NAMEAGANIDRow)
                            End If
                        End With

                        Dim row = CType(t.NewRow(), NAMEAGANIDTable.NAMEAGANIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' Stores the NAMEAGANID code. Because the getter goes through NAMEAGANID_Row, even
                ''' reading this property ensures the child row exists.
                ''' </summary>
                Public Property NAMEAGANID As String
                    Get
                        Return Me.NAMEAGANID_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.NAMEAGANID_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the NAMEAGANID child, which the setter sets equal to the code.
                ''' </summary>
                Public ReadOnly Property NAMEAGANID_DESC As String
                    Get
                        Return Me.NAMEAGANID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Returns the first NEXTAKTIONID child of this row, or creates and adds one when
                ''' there is none, so the result is never Nothing.
                ''' </summary>
                Public ReadOnly Property NEXTAKTIONID_Row As NEXTAKTIONIDTable.NEXTAKTIONIDRow
                    Get
                        Dim t = CType(MyBase.GetSafeChildTableProperties("NEXTAKTIONID"), NEXTAKTIONIDTable)
                        With t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
                            If .Count Then
                                Return CType(.Item(0), NEXTAKTIONIDTable.NEXTAKTIONIDRow)
                            End If
                        End With

                        ' The new row gets only a GUID key and its parent link; VALUEDB and VALUE
                        ' keep whatever NewRow gives them until something assigns them.
                        Dim row = CType(t.NewRow(), NEXTAKTIONIDTable.NEXTAKTIONIDRow)
                        row.PKEY = Guid.NewGuid().ToString("N")
                        row.REFPKEY = Me.PKEY
                        t.AddRow(row)
                        Return row
                    End Get
                End Property

            End Class

        End Class

    End Class

End Namespace
