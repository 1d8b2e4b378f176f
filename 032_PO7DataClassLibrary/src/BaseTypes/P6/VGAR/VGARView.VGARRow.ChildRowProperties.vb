' Gives a VGAR row typed access to its child rows in related tables. Each child is found by
' matching its REFPKEY to this row's PKEY through an index on the child table. Multi-row groups
' offer three things: a positional accessor that can append rows up to a requested position, an
' enumerable of all matches, and string shortcuts that read or write VALUEDB (and, for SSTIDBER
' and VSTBER, IDDB) by position or by id. Reads through the shortcuts return Nothing when the row
' is absent, while writes first create whatever rows are needed. Single-row groups at the end
' always return the first child and create it on demand, even on a read, and a write sets VALUEDB
' and VALUE together.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView

        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class VGARTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class VGARRow

                Inherits ObroFen.Data.ModelRow

#Region "FSSPEZIBER"

                ''' <summary>
                ''' As the class's Default property, this is what an index on a VGARRow itself
                ''' resolves to, so row(2) means FSSPEZIBER_Row(2). It returns the child at position
                ''' rowIndex among the FSSPEZIBER rows whose REFPKEY equals this row's PKEY, in the
                ''' order the index collection holds them. With ensureRow True it appends rows until
                ''' that position exists; otherwise a missing position yields Nothing.
                ''' </summary>
                Default Public ReadOnly Property FSSPEZIBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow
                    Get
                        ' The child table comes from the row's child-table lookup by name; CType
                        ' throws an InvalidCastException if the object returned is not an
                        ' FSSPEZIBERTable.
                        Dim parentTblObject As FSSPEZIBERView.FSSPEZIBERTable = CType(GetSafeChildTableProperties("FSSPEZIBER"), FSSPEZIBERView.FSSPEZIBERTable)
                        ' The REFPKEY index groups child rows by parent key, so this fetches only
                        ' this row's children without scanning the whole table.
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' Any position below the current count is served directly. A negative
                        ' rowIndex also passes this test and reaches the collection indexer
                        ' unchanged.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)
                        Else
                            ' Without ensureRow a missing position adds nothing, so plain reads
                            ' leave the child table as it was.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow = Nothing
                            ' Appends until the position exists. With no children and rowIndex 2,
                            ' three rows are made with IDX 0, 1 and 2, and the last is returned;
                            ' with one existing child, only IDX 1 and 2 are added. The loop ends
                            ' only because AddRow enters each new row into this same index
                            ' collection, raising rows.Count.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)
                                ' Each child gets a fresh key; the "N" format writes the Guid as
                                ' 32 hex digits without hyphens.
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                ' IDX is read before AddRow, so it equals the position the row
                                ' takes once it joins the collection.
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            ' Only the last appended row, the one at rowIndex, is returned; rows
                            ' created to fill the gap stay in the table with no value set.
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Lists every FSSPEZIBER child of this row through the same REFPKEY index, cast to
                ''' FSSPEZIBERRow. Nothing is created here, so the sequence holds only rows that
                ''' already exist.
                ''' </summary>
                Public ReadOnly Property FSSPEZIBER_Rows() As IEnumerable(Of FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)
                    Get
                        Dim parentTblObject As FSSPEZIBERView.FSSPEZIBERTable = CType(GetSafeChildTableProperties("FSSPEZIBER"), FSSPEZIBERView.FSSPEZIBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' The getter reads VALUEDB at a position without creating rows and returns Nothing
                ''' past the end. The setter goes through ensureRow, so writing index 3 on a row
                ''' with one child first adds children at IDX 1, 2 and 3 and stores the value only
                ''' in the last.
                ''' </summary>
                Public Property FSSPEZIEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As FSSPEZIBERView.FSSPEZIBERTable.FSSPEZIBERRow = FSSPEZIBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Because ensureRow is True, the positional accessor never returns Nothing
                        ' here, so the assignment always has a row to write to.
                        FSSPEZIBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "SACHSTABER"

                ''' <summary>
                ''' Same positional lookup and append logic as FSSPEZIBER_Row, over SACHSTABER
                ''' children. It is not the Default property, so it must be called by name.
                ''' </summary>
                Public ReadOnly Property SACHSTABER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As SACHSTABERView.SACHSTABERTable.SACHSTABERRow
                    Get
                        ' CType fails if the named child table is not a SACHSTABERTable.
                        Dim parentTblObject As SACHSTABERView.SACHSTABERTable = CType(GetSafeChildTableProperties("SACHSTABER"), SACHSTABERView.SACHSTABERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' A position below the count returns the existing row; nothing is created.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), SACHSTABERView.SACHSTABERTable.SACHSTABERRow)
                        Else
                            ' A read past the end returns Nothing and leaves the table untouched.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As SACHSTABERView.SACHSTABERTable.SACHSTABERRow = Nothing
                            ' For a parent with two SACHSTABER children and rowIndex 4, this adds
                            ' rows with IDX 2, 3 and 4 and returns the IDX 4 row; it relies on
                            ' AddRow raising rows.Count.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, SACHSTABERView.SACHSTABERTable.SACHSTABERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                ' IDX is the count before the add, which is the new row's position
                                ' among this parent's children.
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Every SACHSTABER child of this row, as typed rows; no rows are added.
                ''' </summary>
                Public ReadOnly Property SACHSTABER_Rows() As IEnumerable(Of SACHSTABERView.SACHSTABERTable.SACHSTABERRow)
                    Get
                        Dim parentTblObject As SACHSTABERView.SACHSTABERTable = CType(GetSafeChildTableProperties("SACHSTABER"), SACHSTABERView.SACHSTABERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of SACHSTABERView.SACHSTABERTable.SACHSTABERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB or Nothing for a missing position; the setter appends any
                ''' missing rows up to index before writing VALUEDB.
                ''' </summary>
                Public Property SACHSTAEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As SACHSTABERView.SACHSTABERTable.SACHSTABERRow = SACHSTABER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        SACHSTABER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "SSTIDBER"

                ''' <summary>
                ''' Positional access to SSTIDBER children, counted across all of them whatever
                ''' their IDDB; ensureRow appends rows with IDDB left unset.
                ''' </summary>
                Public ReadOnly Property SSTIDBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As SSTIDBERView.SSTIDBERTable.SSTIDBERRow
                    Get
                        ' CType fails if the named child table is not an SSTIDBERTable.
                        Dim parentTblObject As SSTIDBERView.SSTIDBERTable = CType(GetSafeChildTableProperties("SSTIDBER"), SSTIDBERView.SSTIDBERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' An existing position is returned as is.
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                        Else
                            ' Without ensureRow, a missing position yields Nothing.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As SSTIDBERView.SSTIDBERTable.SSTIDBERRow = Nothing
                            ' Appends rows with IDX equal to the current count until position
                            ' rowIndex exists; the loop ends only as AddRow grows rows.Count.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            ' Returns the row at rowIndex, the last one appended.
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Looks up children by both parent key and IDDB through a two-column index, so
                ''' several rows may share one id. skipRows picks the n-th of them, counting from 0,
                ''' and with ensureRow True the missing ones are created with that id.
                ''' </summary>
                Public ReadOnly Property SSTIDBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As SSTIDBERView.SSTIDBERTable.SSTIDBERRow
                    Get
                        Dim parentTblObject As SSTIDBERView.SSTIDBERTable = CType(GetSafeChildTableProperties("SSTIDBER"), SSTIDBERView.SSTIDBERTable)
                        ' The composite index is keyed on (REFPKEY, IDDB), so rows with another
                        ' id, or with IDDB unset, are not in this collection.
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn, parentTblObject.IDDBColumn).Rows(Me.PKEY, id)
                        ' With the default skipRows of 0, any existing row with this id satisfies
                        ' the test and the first one is returned.
                        If rows.Count > skipRows Then
                            Return CType(rows(skipRows), SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                        Else
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As SSTIDBERView.SSTIDBERTable.SSTIDBERRow = Nothing
                            ' IDX here counts only rows already carrying this id. For id "X" with
                            ' no match and skipRows 1, two rows are made with IDDB "X" and IDX 0
                            ' and 1, and the second is returned.
                            While rows.Count <= skipRows
                                MyResult = CType(parentTblObject.NewRow, SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                ' IDDB must be set before AddRow so the new row lands in this
                                ' (REFPKEY, IDDB) collection; without it rows.Count would not grow
                                ' and the loop would not end.
                                MyResult.IDDB = id
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All SSTIDBER children of this row, regardless of id; nothing is created.
                ''' </summary>
                Public ReadOnly Property SSTIDBER_Rows() As IEnumerable(Of SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                    Get
                        Dim parentTblObject As SSTIDBERView.SSTIDBERTable = CType(GetSafeChildTableProperties("SSTIDBER"), SSTIDBERView.SSTIDBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of SSTIDBERView.SSTIDBERTable.SSTIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Only the children whose IDDB equals id, taken from the two-column index; nothing
                ''' is created.
                ''' </summary>
                Public ReadOnly Property SSTIDBER_Rows(ByVal id As String) As IEnumerable(Of SSTIDBERView.SSTIDBERTable.SSTIDBERRow)
                    Get
                        Dim parentTblObject As SSTIDBERView.SSTIDBERTable = CType(GetSafeChildTableProperties("SSTIDBER"), SSTIDBERView.SSTIDBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn, parentTblObject.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of SSTIDBERView.SSTIDBERTable.SSTIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Gets or sets the IDDB of the child at a position, so it addresses the same rows
                ''' as the positional accessor rather than the id lookup. Writing past the end first
                ''' appends rows without an id, then gives the last one this value.
                ''' </summary>
                Public Property SSTId(ByVal index As Integer) As String
                    Get
                        Dim myRow As SSTIDBERView.SSTIDBERTable.SSTIDBERRow = SSTIDBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.IDDB
                    End Get
                    Set(ByVal value As String)
                        SSTIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB of the skipRows-th child carrying the given id. A read
                ''' of a missing match returns Nothing; a write creates the missing rows with that
                ''' id first.
                ''' </summary>
                Public Property SSTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim myRow As SSTIDBERView.SSTIDBERTable.SSTIDBERRow = SSTIDBER_Row(id, False, skipRows)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        SSTIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Overloaded by argument type: an Integer argument binds here and addresses by
                ''' position across all SSTIDBER children, while a String binds to the id form
                ''' above.
                ''' </summary>
                Public Property SSTEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As SSTIDBERView.SSTIDBERTable.SSTIDBERRow = SSTIDBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        SSTIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "VGENUSBER"

                ''' <summary>
                ''' Positional access to VGENUSBER children, working like FSSPEZIBER_Row: return the
                ''' row at rowIndex, return Nothing when it is missing, or with ensureRow append
                ''' rows up to it.
                ''' </summary>
                Public ReadOnly Property VGENUSBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As VGENUSBERView.VGENUSBERTable.VGENUSBERRow
                    Get
                        ' CType fails if the named child table is not a VGENUSBERTable.
                        Dim parentTblObject As VGENUSBERView.VGENUSBERTable = CType(GetSafeChildTableProperties("VGENUSBER"), VGENUSBERView.VGENUSBERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), VGENUSBERView.VGENUSBERTable.VGENUSBERRow)
                        Else
                            ' A missing position without ensureRow gives Nothing and adds no rows.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As VGENUSBERView.VGENUSBERTable.VGENUSBERRow = Nothing
                            ' Each pass adds one child with a new key, this row's PKEY as REFPKEY
                            ' and IDX equal to the count so far; AddRow must raise rows.Count for
                            ' the loop to end.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, VGENUSBERView.VGENUSBERTable.VGENUSBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Every VGENUSBER child of this row through the REFPKEY index, cast to the row
                ''' type; nothing is added.
                ''' </summary>
                Public ReadOnly Property VGENUSBER_Rows() As IEnumerable(Of VGENUSBERView.VGENUSBERTable.VGENUSBERRow)
                    Get
                        Dim parentTblObject As VGENUSBERView.VGENUSBERTable = CType(GetSafeChildTableProperties("VGENUSBER"), VGENUSBERView.VGENUSBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VGENUSBERView.VGENUSBERTable.VGENUSBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB at a position: the getter returns Nothing past the end, and the setter
                ''' appends the missing rows first.
                ''' </summary>
                Public Property VGENUSEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As VGENUSBERView.VGENUSBERTable.VGENUSBERRow = VGENUSBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        VGENUSBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "VIDBER"

                ''' <summary>
                ''' Positional access to VIDBER children, with the same read, Nothing and append
                ''' rules as the other multi-row groups.
                ''' </summary>
                Public ReadOnly Property VIDBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As VIDBERView.VIDBERTable.VIDBERRow
                    Get
                        ' CType fails if the named child table is not a VIDBERTable.
                        Dim parentTblObject As VIDBERView.VIDBERTable = CType(GetSafeChildTableProperties("VIDBER"), VIDBERView.VIDBERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), VIDBERView.VIDBERTable.VIDBERRow)
                        Else
                            ' Reads past the end return Nothing without creating rows.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As VIDBERView.VIDBERTable.VIDBERRow = Nothing
                            ' Appends rows numbered by IDX from the current count up to rowIndex,
                            ' returning the last; ends once AddRow lifts rows.Count past rowIndex.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, VIDBERView.VIDBERTable.VIDBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All VIDBER children of this row as typed rows; nothing is created.
                ''' </summary>
                Public ReadOnly Property VIDBER_Rows() As IEnumerable(Of VIDBERView.VIDBERTable.VIDBERRow)
                    Get
                        Dim parentTblObject As VIDBERView.VIDBERTable = CType(GetSafeChildTableProperties("VIDBER"), VIDBERView.VIDBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VIDBERView.VIDBERTable.VIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB or Nothing; setter creates any missing rows up to index
                ''' before storing the value.
                ''' </summary>
                Public Property VEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As VIDBERView.VIDBERTable.VIDBERRow = VIDBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        VIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "VSTBER"

                ''' <summary>
                ''' Positional access to VSTBER children across all ids; rows appended here have
                ''' IDDB unset and so stay out of the id lookup until VSTId gives them one.
                ''' </summary>
                Public ReadOnly Property VSTBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As VSTBERView.VSTBERTable.VSTBERRow
                    Get
                        ' CType fails if the named child table is not a VSTBERTable.
                        Dim parentTblObject As VSTBERView.VSTBERTable = CType(GetSafeChildTableProperties("VSTBER"), VSTBERView.VSTBERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), VSTBERView.VSTBERTable.VSTBERRow)
                        Else
                            ' A missing position without ensureRow returns Nothing.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As VSTBERView.VSTBERTable.VSTBERRow = Nothing
                            ' Appends rows with IDX from the current count up to rowIndex and
                            ' returns the last; ends only as AddRow grows rows.Count.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, VSTBERView.VSTBERTable.VSTBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Id lookup for VSTBER children through the (REFPKEY, IDDB) index; skipRows picks
                ''' the n-th row with that id, from 0.
                ''' </summary>
                Public ReadOnly Property VSTBER_Row(ByVal id As String, Optional ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VSTBERView.VSTBERTable.VSTBERRow
                    Get
                        Dim parentTblObject As VSTBERView.VSTBERTable = CType(GetSafeChildTableProperties("VSTBER"), VSTBERView.VSTBERTable)
                        ' Only rows whose IDDB equals id are in this collection, so the count and
                        ' skipRows refer to matches of this id alone.
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn, parentTblObject.IDDBColumn).Rows(Me.PKEY, id)
                        If rows.Count > skipRows Then
                            Return CType(rows(skipRows), VSTBERView.VSTBERTable.VSTBERRow)
                        Else
                            ' Without ensureRow, fewer than skipRows + 1 matches yields Nothing.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As VSTBERView.VSTBERTable.VSTBERRow = Nothing
                            ' IDX counts within the id: with one row for id "Y" and skipRows 2,
                            ' two rows are added with IDX 1 and 2 and the second is returned.
                            While rows.Count <= skipRows
                                MyResult = CType(parentTblObject.NewRow, VSTBERView.VSTBERTable.VSTBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                ' Setting IDDB before AddRow puts the row into this composite
                                ' collection, which is what lets rows.Count grow and the loop
                                ' finish.
                                MyResult.IDDB = id
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All VSTBER children of this row, regardless of id; nothing is created.
                ''' </summary>
                Public ReadOnly Property VSTBER_Rows() As IEnumerable(Of VSTBERView.VSTBERTable.VSTBERRow)
                    Get
                        Dim parentTblObject As VSTBERView.VSTBERTable = CType(GetSafeChildTableProperties("VSTBER"), VSTBERView.VSTBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VSTBERView.VSTBERTable.VSTBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Only the VSTBER children carrying this id; nothing is created.
                ''' </summary>
                Public ReadOnly Property VSTBER_Rows(ByVal id As String) As IEnumerable(Of VSTBERView.VSTBERTable.VSTBERRow)
                    Get
                        Dim parentTblObject As VSTBERView.VSTBERTable = CType(GetSafeChildTableProperties("VSTBER"), VSTBERView.VSTBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn, parentTblObject.IDDBColumn).Rows(Me.PKEY, id).AsEnumerable(Of VSTBERView.VSTBERTable.VSTBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' IDDB of the child at a position. A write past the end appends rows without an
                ''' id, then sets the id on the last one.
                ''' </summary>
                Public Property VSTId(ByVal index As Integer) As String
                    Get
                        Dim myRow As VSTBERView.VSTBERTable.VSTBERRow = VSTBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.IDDB
                    End Get
                    Set(ByVal value As String)
                        VSTBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB of the skipRows-th child with this id. A read returns Nothing if it is
                ''' missing; a write creates the rows with this id first.
                ''' </summary>
                Public Property VSTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        Dim myRow As VSTBERView.VSTBERTable.VSTBERRow = VSTBER_Row(id, False, skipRows)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        VSTBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' An Integer argument binds to this positional overload and a String to the id
                ''' overload above.
                ''' </summary>
                Public Property VSTEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As VSTBERView.VSTBERTable.VSTBERRow = VSTBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        VSTBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "VTXTBER"

                ''' <summary>
                ''' Positional access to VTXTBER children, following the same read, Nothing and
                ''' append rules as FSSPEZIBER_Row.
                ''' </summary>
                Public ReadOnly Property VTXTBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As VTXTBERView.VTXTBERTable.VTXTBERRow
                    Get
                        ' CType fails if the named child table is not a VTXTBERTable.
                        Dim parentTblObject As VTXTBERView.VTXTBERTable = CType(GetSafeChildTableProperties("VTXTBER"), VTXTBERView.VTXTBERTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        If rows.Count > rowIndex Then
                            Return CType(rows(rowIndex), VTXTBERView.VTXTBERTable.VTXTBERRow)
                        Else
                            ' Past the end without ensureRow, the result is Nothing and no row is
                            ' added.
                            If ensureRow = False Then Return Nothing
                            Dim MyResult As VTXTBERView.VTXTBERTable.VTXTBERRow = Nothing
                            ' Adds children with a new key, this row's PKEY and IDX equal to the
                            ' running count, until rowIndex exists; AddRow must raise rows.Count.
                            While rows.Count <= rowIndex
                                MyResult = CType(parentTblObject.NewRow, VTXTBERView.VTXTBERTable.VTXTBERRow)
                                MyResult.PKEY = Guid.NewGuid.ToString("N")
                                MyResult.REFPKEY = Me.PKEY
                                MyResult.IDX = rows.Count
                                parentTblObject.AddRow(MyResult)
                            End While
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' All VTXTBER children of this row as typed rows; nothing is added.
                ''' </summary>
                Public ReadOnly Property VTXTBER_Rows() As IEnumerable(Of VTXTBERView.VTXTBERTable.VTXTBERRow)
                    Get
                        Dim parentTblObject As VTXTBERView.VTXTBERTable = CType(GetSafeChildTableProperties("VTXTBER"), VTXTBERView.VTXTBERTable)
                        Return parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of VTXTBERView.VTXTBERTable.VTXTBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB or Nothing past the end; the setter appends the missing
                ''' rows up to index, then writes.
                ''' </summary>
                Public Property VTXTEl(ByVal index As Integer) As String
                    Get
                        Dim myRow As VTXTBERView.VTXTBERTable.VTXTBERRow = VTXTBER_Row(index)
                        If myRow Is Nothing Then Return Nothing
                        Return myRow.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        VTXTBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#Region "AKTSTBLATT"

                ''' <summary>
                ''' Returns the first AKTSTBLATT child of this row and, if there is none, creates,
                ''' adds and returns one, so it never yields Nothing and even a read can add a row.
                ''' Unlike the multi-row groups it takes no ensureRow flag and sets no IDX.
                ''' </summary>
                Public ReadOnly Property AKTSTBLATT_Row() As AKTSTBLATTTable.AKTSTBLATTRow
                    Get
                        Dim parentTblObject As AKTSTBLATTTable = CType(GetSafeChildTableProperties("AKTSTBLATT"), AKTSTBLATTTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' Only rows(0) is used; any further children with the same REFPKEY are
                        ' ignored here.
                        If rows.Count <> 0 Then
                            Return CType(rows(0), AKTSTBLATTTable.AKTSTBLATTRow)
                        Else
                            ' The new row gets a fresh key and this row's PKEY, which places it
                            ' under the REFPKEY index for later calls.
                            Dim MyResult As AKTSTBLATTTable.AKTSTBLATTRow = CType(parentTblObject.NewRow, AKTSTBLATTTable.AKTSTBLATTRow)
                            MyResult.PKEY = Guid.NewGuid.ToString("N")
                            MyResult.REFPKEY = Me.PKEY
                            parentTblObject.AddRow(MyResult)
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The getter reads VALUEDB through AKTSTBLATT_Row, so reading on a row with no
                ''' child creates one. The setter writes only when CommonFunctions.Compare.String
                ''' reports a difference, and then sets VALUE to the same text, replacing whatever
                ''' VALUE held.
                ''' </summary>
                Public Property AKTSTBLATT() As String
                    Get
                        Return AKTSTBLATT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim parentRow As AKTSTBLATTTable.AKTSTBLATTRow = AKTSTBLATT_Row
                        ' Equal values skip both assignments, leaving the row and any VALUE text
                        ' already there unchanged.
                        If CommonFunctions.Compare.String(parentRow.VALUEDB, value) = False Then
                            parentRow.VALUEDB = value
                            ' VALUE receives the raw value too, so AKTSTBLATT_DESC returns it
                            ' until something else fills VALUE.
                            parentRow.VALUE = value
                        End If
                        parentRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, the companion field that the setter fills alongside VALUEDB. Like
                ''' the getter above, this creates the child row if it is missing.
                ''' </summary>
                Public ReadOnly Property AKTSTBLATT_DESC() As String
                    Get
                        Return AKTSTBLATT_Row.VALUE
                    End Get
                End Property

#End Region

#Region "AKTYGRU"

                ''' <summary>
                ''' First AKTYGRU child of this row, created and added when absent, so the result is
                ''' never Nothing and a read may add a row.
                ''' </summary>
                Public ReadOnly Property AKTYGRU_Row() As AKTYGRUTable.AKTYGRURow
                    Get
                        Dim parentTblObject As AKTYGRUTable = CType(GetSafeChildTableProperties("AKTYGRU"), AKTYGRUTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' Extra children beyond the first are not reached through this accessor.
                        If rows.Count <> 0 Then
                            Return CType(rows(0), AKTYGRUTable.AKTYGRURow)
                        Else
                            Dim MyResult As AKTYGRUTable.AKTYGRURow = CType(parentTblObject.NewRow, AKTYGRUTable.AKTYGRURow)
                            MyResult.PKEY = Guid.NewGuid.ToString("N")
                            MyResult.REFPKEY = Me.PKEY
                            parentTblObject.AddRow(MyResult)
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB and may create the child row. The setter changes nothing
                ''' when the value compares equal, and otherwise sets VALUEDB and VALUE to the same
                ''' text.
                ''' </summary>
                Public Property AKTYGRU() As String
                    Get
                        Return AKTYGRU_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim parentRow As AKTYGRUTable.AKTYGRURow = AKTYGRU_Row
                        If CommonFunctions.Compare.String(parentRow.VALUEDB, value) = False Then
                            parentRow.VALUEDB = value
                            parentRow.VALUE = value
                        End If
                        parentRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the single AKTYGRU child, which a write through AKTYGRU sets to the raw
                ''' value.
                ''' </summary>
                Public ReadOnly Property AKTYGRU_DESC() As String
                    Get
                        Return AKTYGRU_Row.VALUE
                    End Get
                End Property

#End Region

#Region "ANSCHLPRG"

                ''' <summary>
                ''' First ANSCHLPRG child of this row, created with a new key and this row's PKEY
                ''' when none exists; no IDX is set.
                ''' </summary>
                Public ReadOnly Property ANSCHLPRG_Row() As ANSCHLPRGTable.ANSCHLPRGRow
                    Get
                        Dim parentTblObject As ANSCHLPRGTable = CType(GetSafeChildTableProperties("ANSCHLPRG"), ANSCHLPRGTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' Any existing child satisfies this, and the first one in the index order
                        ' is returned.
                        If rows.Count <> 0 Then
                            Return CType(rows(0), ANSCHLPRGTable.ANSCHLPRGRow)
                        Else
                            Dim MyResult As ANSCHLPRGTable.ANSCHLPRGRow = CType(parentTblObject.NewRow, ANSCHLPRGTable.ANSCHLPRGRow)
                            MyResult.PKEY = Guid.NewGuid.ToString("N")
                            MyResult.REFPKEY = Me.PKEY
                            parentTblObject.AddRow(MyResult)
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB, creating the child if needed. The setter writes VALUEDB
                ''' and VALUE together, and only when CommonFunctions.Compare.String finds them
                ''' different from the stored VALUEDB.
                ''' </summary>
                Public Property ANSCHLPRG() As String
                    Get
                        Return ANSCHLPRG_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim parentRow As ANSCHLPRGTable.ANSCHLPRGRow = ANSCHLPRG_Row
                        If CommonFunctions.Compare.String(parentRow.VALUEDB, value) = False Then
                            parentRow.VALUEDB = value
                            parentRow.VALUE = value
                        End If
                        parentRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the ANSCHLPRG child; it equals the last value written through ANSCHLPRG
                ''' unless VALUE is changed elsewhere.
                ''' </summary>
                Public ReadOnly Property ANSCHLPRG_DESC() As String
                    Get
                        Return ANSCHLPRG_Row.VALUE
                    End Get
                End Property

#End Region

#Region "ANSCHLUAKT"

                ''' <summary>
                ''' First ANSCHLUAKT child of this row, created and added on first access if
                ''' missing, so reads can add a row to the child table.
                ''' </summary>
                Public ReadOnly Property ANSCHLUAKT_Row() As ANSCHLUAKTTable.ANSCHLUAKTRow
                    Get
                        Dim parentTblObject As ANSCHLUAKTTable = CType(GetSafeChildTableProperties("ANSCHLUAKT"), ANSCHLUAKTTable)
                        Dim rows As ModelRowCollection = parentTblObject.IndexContainer.GetIndex(parentTblObject.REFPKEYColumn).Rows(Me.PKEY)
                        ' Only the first matching child is returned; others with the same REFPKEY
                        ' are ignored.
                        If rows.Count <> 0 Then
                            Return CType(rows(0), ANSCHLUAKTTable.ANSCHLUAKTRow)
                        Else
                            Dim MyResult As ANSCHLUAKTTable.ANSCHLUAKTRow = CType(parentTblObject.NewRow, ANSCHLUAKTTable.ANSCHLUAKTRow)
                            MyResult.PKEY = Guid.NewGuid.ToString("N")
                            MyResult.REFPKEY = Me.PKEY
                            parentTblObject.AddRow(MyResult)
                            Return MyResult
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Getter returns VALUEDB of the single child, creating it if needed. The setter
                ''' skips equal values and otherwise sets VALUEDB and VALUE to the same string.
                ''' </summary>
                Public Property ANSCHLUAKT() As String
                    Get
                        Return ANSCHLUAKT_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        Dim parentRow As ANSCHLUAKTTable.ANSCHLUAKTRow = ANSCHLUAKT_Row
                        If CommonFunctions.Compare.String(parentRow.VALUEDB, value) = False Then
                            parentRow.VALUEDB = value
                            parentRow.VALUE = value
                        End If
                        parentRow = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' VALUE of the ANSCHLUAKT child, which the setter above overwrites with the raw
                ''' value on each real change.
                ''' </summary>
                Public ReadOnly Property ANSCHLUAKT_DESC() As String
                    Get
                        Return ANSCHLUAKT_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class

    End Class

End Namespace
