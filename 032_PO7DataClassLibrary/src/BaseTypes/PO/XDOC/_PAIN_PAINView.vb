' Defines a typed data model for the _PAIN_PAIN table and two single-row child tables, plus a view
' that exposes four of its columns under prefixed names. _PAIN_PAINTable owns the column objects.
' When it is built under an XDOCTable, it also creates its child tables and links its PKEY to each
' child's REFPKEY. Typed rows read and write cells through their container table's column fields,
' and reach child rows through an index on REFPKEY, creating missing child rows on demand with
' GUID keys. _PAIN_PAINView maps its own columns onto the table's columns and wraps each table row
' in a _PAIN_PAINRowView, and the table's CreateView picks the view constructor that matches the
' parent row's runtime type.
Imports ObroFen.DM.Ntt
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports SD = ObroFen.Data.Specialized
Namespace BaseTypes.PO.XDOC


    Partial Public Class _PAIN_PAINView
        Inherits SD.ModelView
        ''' <summary>
        ''' View-level columns, filled by CreateColumns; each wraps the table column of the same
        ''' suffix, and REFPKEY has no view column here, so rows shown through this view never
        ''' expose the parent link.
        ''' </summary>
        Protected __PAIN_PAIN_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAIN_PKEYColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAIN_CONTEXTColumn As ModelColumn(Of String, String)
        Protected __PAIN_PAIN_PATTERNPKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view directly over a table instance; CreateView uses this when no parent row is
        ''' given.
        ''' </summary>
        Sub New(ByVal mt As _PAIN_PAINTable)
            MyBase.New("_PAIN_PAIN", mt)
        End Sub

        ''' <summary>
        ''' Views filtered under an XDOC parent; this overload takes the parent's row view and the
        ''' next takes its raw row, so either form can scope the view.
        ''' </summary>
        Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
            MyBase.New("_PAIN_PAIN", parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
            MyBase.New("_PAIN_PAIN", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Allows a _PAIN_PAIN view nested under another _PAIN_PAIN row, accepting either the row
        ''' view or the raw row as parent.
        ''' </summary>
        Sub New(ByVal parentRow As _PAIN_PAINRowView, ByVal relation As ModelRelation)
            MyBase.New("_PAIN_PAIN", parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As _PAIN_PAINTable._PAIN_PAINRow, ByVal relation As ModelRelation)
            MyBase.New("_PAIN_PAIN", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds the view columns from the registered table; the name looked up must be the same
        ''' "_PAIN_PAIN" passed to every constructor above, and DirectCast throws if the registered
        ''' table is of another type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tmpTable = DirectCast(Me._tables.Value("_PAIN_PAIN"), _PAIN_PAINTable)
            ' Each view column is named with the table prefix and bound to the matching table
            ' column; the property getters below return these fields, so they stay Nothing until
            ' this method has run.
            Me.__PAIN_PAIN_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("_PAIN_PAIN_BEZEICHNUNG", tmpTable.BEZEICHNUNGColumn, Nothing, Nothing)
            ' Adding to Columns after assignment keeps the field and the collection pointing at
            ' the same object.
            Me.Columns.Add(Me.__PAIN_PAIN_BEZEICHNUNGColumn)
            Me.__PAIN_PAIN_PKEYColumn = New ModelColumn(Of String, String)("_PAIN_PAIN_PKEY", tmpTable.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me.__PAIN_PAIN_PKEYColumn)
            Me.__PAIN_PAIN_CONTEXTColumn = New ModelColumn(Of String, String)("_PAIN_PAIN_CONTEXT", tmpTable.CONTEXTColumn, Nothing, Nothing)
            Me.Columns.Add(Me.__PAIN_PAIN_CONTEXTColumn)
            Me.__PAIN_PAIN_PATTERNPKEYColumn = New ModelColumn(Of String, String)("_PAIN_PAIN_PATTERNPKEY", tmpTable.PATTERNPKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me.__PAIN_PAIN_PATTERNPKEYColumn)
        End Sub

        Public ReadOnly Property _PAIN_PAIN_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return Me.__PAIN_PAIN_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAIN_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return Me.__PAIN_PAIN_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAIN_CONTEXTColumn() As ModelColumn(Of String, String)
            Get
                Return Me.__PAIN_PAIN_CONTEXTColumn
            End Get
        End Property

        Public ReadOnly Property _PAIN_PAIN_PATTERNPKEYColumn() As ModelColumn(Of String, String)
            Get
                Return Me.__PAIN_PAIN_PATTERNPKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in the typed row view; the cast requires innerRow to be a
        ''' _PAIN_PAINRow, so a row from any other table raises InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(
                                        ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New _PAIN_PAINRowView(Me, DirectCast(innerRow, _PAIN_PAINTable._PAIN_PAINRow))
        End Function

        ''' <summary>
        ''' Reports the row-view type that NewRow produces, so callers can check or build rows by
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(_PAIN_PAINRowView)
            End Get
        End Property

        ''' <summary>
        ''' Typed table for _PAIN_PAIN; holds five columns, PKEY marked as primary key and REFPKEY
        ''' as the link to a parent row.
        ''' </summary>
        Public Class _PAIN_PAINTable
            Inherits SD.ModelTable
            ''' <summary>
            ''' ReadOnly fields are set once in a constructor; row accessors reach them through the
            ''' row's container, so every row shares these column objects.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly CONTEXTColumn As ModelColumn(Of String)
            Public ReadOnly PATTERNPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone; unlike the parent-table constructor it
            ''' builds no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("_PAIN_PAIN")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, Nothing)
                Me.CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing, Nothing)
                Me.PATTERNPKEYColumn = New ModelColumn(Of String)("PATTERNPKEY", Nothing, Nothing)
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                ' Columns are added to the collection before InitClass runs, so the base
                ' initialisation sees the full column set.
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for use under an XDOCTable; besides the columns, it creates the three
            ''' child tables and the relations to them.
            ''' </summary>
            Sub New(ByVal parentTable As XDOCView.XDOCTable)
                MyBase.New("_PAIN_PAIN", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, Nothing)
                Me.CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing, Nothing)
                Me.PATTERNPKEYColumn = New ModelColumn(Of String)("PATTERNPKEY", Nothing, Nothing)
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                Me.AddColumns()
                ' Child tables must exist before the relations below, because
                ' Me.Column("_PAIN_PAINST01", "REFPKEY") and the two similar lookups resolve the
                ' child tables by name.
                Me.CreateChildTables()
                ' Each relation joins this table's PKEY to a child's REFPKEY; the row accessors
                ' later depend on the same pairing when they search a child index by Me.PKEY.
                Me.CreateRelation("PAIN_PAINST01", Me.Columns.Column("PKEY"), Me.Column("_PAIN_PAINST01", "REFPKEY"), True)
                Me.CreateRelation("PAIN_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("_PAIN_USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("PAIN_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("_PAIN_USERDATZUIDBER", "REFPKEY"), True)
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh instance through the parameterless constructor and lets the base
            ''' InitClone fill it in.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _PAIN_PAINTable())
            End Function

            ''' <summary>
            ''' The order of Add calls sets the column order in the collection: PKEY first, then
            ''' BEZEICHNUNG, CONTEXT, PATTERNPKEY and REFPKEY.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.CONTEXTColumn)
                Me.Columns.Add(Me.PATTERNPKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
            End Sub


            ''' <summary>
            ''' Each child table is constructed with Me as parent and no reference is kept here;
            ''' later code finds them by name, so the names given in their constructors must match
            ''' the strings used in CreateRelation and GetSafeChildTableProperties.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim Obj0 = New _PAIN_PAINST01View._PAIN_PAINST01Table(Me)
                Dim Obj1 = New _PAIN_PAINView._PAIN_USERDATAENIDBERTable(Me)
                Dim Obj2 = New _PAIN_PAINView._PAIN_USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the runtime type of parentRow: Nothing gives a root
            ''' view over this table, and the four typed cases give a filtered view under that
            ''' parent; any other type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(
                            ByVal parentRelation As ModelRelation,
                            ByVal parentRow As ModelRowBase) As ModelView
                ' ReferenceEquals is used so the Nothing check cannot be affected by any equality
                ' overload on the row type.
                If Object.ReferenceEquals(parentRow, Nothing) Then
                    Return New _PAIN_PAINView(Me)
                ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
                    Return New _PAIN_PAINView(DirectCast(parentRow, XDOCView.XDOCRowView), parentRelation)
                ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New _PAIN_PAINView(DirectCast(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                ElseIf TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
                    Return New _PAIN_PAINView(DirectCast(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
                ElseIf TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
                    Return New _PAIN_PAINView(DirectCast(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row a primary key equal to its RowIdentifier, so a row has a key even
            ''' before callers set one; callers may still overwrite it, as the child-row accessors
            ''' do with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row bound to this table and passes it through the base InitRow
            ''' before returning it; the row is not added to the table here, which callers do with
            ''' AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New _PAIN_PAINRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_PAIN_PAINRow)
                End Get
            End Property


            ''' <summary>
            ''' Marks this as an ordinary table; the two child tables in this file report Dict
            ''' instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Table
                End Get
            End Property


            ''' <summary>
            ''' Typed row for _PAIN_PAINTable; every accessor casts _container to _PAIN_PAINTable,
            ''' so a row used with any other container throws InvalidCastException.
            ''' </summary>
            Public Class _PAIN_PAINRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_PAINTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        ' Reads through the table's shared column object rather than by name, so
                        ' renaming the column string in the constructor does not affect this
                        ' accessor.
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_PAINTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_PAINTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_PAINTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_PAINTable).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Property [CONTEXT]() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_PAINTable).CONTEXTColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_PAINTable).CONTEXTColumn, Value)
                    End Set
                End Property

                Public Property PATTERNPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_PAINTable).PATTERNPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_PAINTable).PATTERNPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_PAINTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_PAINTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Default indexed property returning the child _PAIN_PAINST01 row at position
                ''' rowIndex among rows whose REFPKEY equals this row's PKEY; with ensureRow True,
                ''' missing rows up to that position are created, otherwise Nothing is returned when
                ''' too few exist.
                ''' </summary>
                Default Public ReadOnly Property _PAIN_PAINST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row
                    Get
                        Dim retValue As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row
                        ' Fetches the child table by the name it was registered under; the typed
                        ' result gives access to its REFPKEY column and IDX property.
                        Dim childTable = Me.GetSafeChildTableProperties(Of _PAIN_PAINST01View._PAIN_PAINST01Table)("_PAIN_PAINST01")
                        ' Uses the index on the child's REFPKEY to get just this parent's rows;
                        ' position here is the index's order, not a lookup by IDX value.
                        Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' Count > rowIndex means the requested position already exists; for
                        ' example, with 3 child rows, rowIndex 2 is returned directly and rowIndex
                        ' 3 goes to the creation branch.
                        If childRows.Count > rowIndex Then
                            retValue = DirectCast(childRows(rowIndex), _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
                        ElseIf ensureRow Then
                            ' Appends rows one at a time until position rowIndex exists. For
                            ' example, with 1 existing row and rowIndex 2, the first pass adds IDX
                            ' 1 (count 2), the second adds IDX 2 (count 3), and the row with IDX 2
                            ' is returned.
                            Do
                                retValue = DirectCast(childTable.NewRow(), _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
                                ' A GUID in "N" format (32 hex digits, no hyphens) replaces the
                                ' key assigned during row creation, so each created child gets a
                                ' distinct PKEY.
                                retValue.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY ties the new row to the
                                ' relation and to the index searched above.
                                retValue.REFPKEY = Me.PKEY
                                ' IDX takes the count before the add, so newly created rows are
                                ' numbered by their position among this parent's children.
                                retValue.IDX = childRows.Count
                                childTable.AddRow(retValue)
                            Loop While (childRows.Count <= rowIndex)
                        Else
                            retValue = Nothing
                        End If
                        Return retValue
                    End Get
                End Property

                ''' <summary>
                ''' Exposes all _PAIN_PAINST01 children of this row, found through the same REFPKEY
                ''' index as the indexer, without creating any rows.
                ''' </summary>
                Public ReadOnly Property _PAIN_PAINST01_Rows() As IEnumerable(Of _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
                    Get
                        Dim childTable = Me.GetSafeChildTableProperties(Of _PAIN_PAINST01View._PAIN_PAINST01Table)("_PAIN_PAINST01")
                        Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        Return childRows.AsEnumerable(Of _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
                    End Get
                End Property


                ''' <summary>
                ''' Returns this row's single _PAIN_USERDATAENIDBER child, creating and adding one
                ''' when none exists; because of that, even a read leaves a child row in the table.
                ''' </summary>
                Public ReadOnly Property _PAIN_USERDATAENIDBER_Row() As _PAIN_PAINView._PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow
                    Get
                        Dim retValue As _PAIN_PAINView._PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow
                        Dim childTable = Me.GetSafeChildTableProperties(Of _PAIN_PAINView._PAIN_USERDATAENIDBERTable)("_PAIN_USERDATAENIDBER")
                        Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' Only the first matching row is used; any further rows with the same
                        ' REFPKEY are ignored by this accessor and the properties built on it.
                        If childRows.Count > 0 Then
                            retValue = DirectCast(childRows(0), _PAIN_PAINView._PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow)
                        Else
                            ' The new child gets a GUID PKEY and this row's PKEY as REFPKEY, like
                            ' the rows made by the indexer, but its IDX is not set here.
                            retValue = DirectCast(childTable.NewRow(), _PAIN_PAINView._PAIN_USERDATAENIDBERTable._PAIN_USERDATAENIDBERRow)
                            retValue.PKEY = System.Guid.NewGuid.ToString("N")
                            retValue.REFPKEY = Me.PKEY
                            childTable.AddRow(retValue)
                        End If
                        Return retValue
                    End Get
                End Property

                ''' <summary>
                ''' String shortcut onto the child's VALUEDB; reading it goes through
                ''' _PAIN_USERDATAENIDBER_Row and so may create the child row.
                ''' </summary>
                Public Property _PAIN_USERDATAENIDBER() As String
                    Get
                        Return Me._PAIN_USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me._PAIN_USERDATAENIDBER_Row
                            ' Writes only when the shared string comparison reports a difference,
                            ' so assigning an equal value leaves the row untouched.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                ' VALUEDB and VALUE are written together, so after a change the
                                ' _DESC property below returns the same text as this property.
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB; the two differ only if VALUE is changed
                ''' elsewhere after the setter above.
                ''' </summary>
                Public ReadOnly Property _PAIN_USERDATAENIDBER_DESC() As String
                    Get
                        Return Me._PAIN_USERDATAENIDBER_Row.VALUE
                    End Get
                End Property


                ''' <summary>
                ''' Same get-or-create rule as _PAIN_USERDATAENIDBER_Row, but for the
                ''' _PAIN_USERDATZUIDBER child table.
                ''' </summary>
                Public ReadOnly Property _PAIN_USERDATZUIDBER_Row() As _PAIN_PAINView._PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow
                    Get
                        Dim retValue As _PAIN_PAINView._PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow
                        Dim childTable = Me.GetSafeChildTableProperties(Of _PAIN_PAINView._PAIN_USERDATZUIDBERTable)("_PAIN_USERDATZUIDBER")
                        Dim childRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' The first child with a matching REFPKEY wins; extra rows are left as
                        ' they are.
                        If childRows.Count > 0 Then
                            retValue = DirectCast(childRows(0), _PAIN_PAINView._PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow)
                        Else
                            ' Creates the missing child with a GUID PKEY and this row's PKEY as
                            ' REFPKEY, then adds it, so the next read finds it.
                            retValue = DirectCast(childTable.NewRow(), _PAIN_PAINView._PAIN_USERDATZUIDBERTable._PAIN_USERDATZUIDBERRow)
                            retValue.PKEY = System.Guid.NewGuid.ToString("N")
                            retValue.REFPKEY = Me.PKEY
                            childTable.AddRow(retValue)
                        End If
                        Return retValue
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes VALUEDB of the _PAIN_USERDATZUIDBER child, creating that child
                ''' on first use.
                ''' </summary>
                Public Property _PAIN_USERDATZUIDBER() As String
                    Get
                        Return Me._PAIN_USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal Value As String)
                        With Me._PAIN_USERDATZUIDBER_Row
                            ' Skips the write when the comparison finds the values equal;
                            ' otherwise VALUEDB and VALUE are both set.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                                .VALUEDB = Value
                                .VALUE = Value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the same child row, which matches VALUEDB after any write
                ''' through the setter above.
                ''' </summary>
                Public ReadOnly Property _PAIN_USERDATZUIDBER_DESC() As String
                    Get
                        Return Me._PAIN_USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class


        ''' <summary>
        ''' Typed child table reporting TableKind Dict; the parent row reads and writes a single row
        ''' of it, keyed to the parent by REFPKEY.
        ''' </summary>
        Public Class _PAIN_USERDATAENIDBERTable
            Inherits SD.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column; the others hold strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("_PAIN_USERDATAENIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                ' IDX is built with 0 in the second argument where every string column passes
                ' Nothing.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, Nothing)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by _PAIN_PAINTable.CreateChildTables; the name passed here is the
            ''' one later used to find this table and its REFPKEY column.
            ''' </summary>
            Sub New(ByVal parentTable As _PAIN_PAINView._PAIN_PAINTable)
                MyBase.New("_PAIN_USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, Nothing)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
                ' This table creates no child tables or relations of its own, so both constructors
                ' differ only in the base call.
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Clone goes through the parameterless constructor, giving a copy with the same
            ''' columns.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _PAIN_USERDATAENIDBERTable())
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub


            ''' <summary>
            ''' Sets the new row's primary key to its RowIdentifier, the same rule as in
            ''' _PAIN_PAINTable.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed row that is not yet in the table; the parent-row accessors add it
            ''' with AddRow after setting its keys.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New _PAIN_USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_PAIN_USERDATAENIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Dict marks this table apart from the Table kind reported by _PAIN_PAINTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dict
                End Get
            End Property


            ''' <summary>
            ''' Typed row for _PAIN_USERDATAENIDBERTable; each accessor casts _container to that
            ''' table type to reach the shared column objects.
            ''' </summary>
            Public Class _PAIN_USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer accessor over IDXColumn; the parent's get-or-create accessor does not
                ''' assign it.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the parent's string property returns and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        ''' <summary>
        ''' Same column layout and behaviour as _PAIN_USERDATAENIDBERTable, registered under the
        ''' name _PAIN_USERDATZUIDBER and reached from the parent row's _PAIN_USERDATZUIDBER
        ''' accessors.
        ''' </summary>
        Public Class _PAIN_USERDATZUIDBERTable
            Inherits SD.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("_PAIN_USERDATZUIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                ' As in the other Dict table, IDX is created with 0 in the second argument.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, Nothing)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Called from CreateChildTables; the name given to the base constructor must match the
            ''' one used in the parent's CreateRelation and GetSafeChildTableProperties calls.
            ''' </summary>
            Sub New(ByVal parentTable As _PAIN_PAINView._PAIN_PAINTable)
                MyBase.New("_PAIN_USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, Nothing)
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, Nothing)
                Me.IDColumn = New ModelColumn(Of String)("ID", Nothing, Nothing)
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, Nothing)
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, Nothing)
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, Nothing)
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, Nothing)
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, Nothing)
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, Nothing)
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, Nothing)
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, Nothing)
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, Nothing)
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the clone through the parameterless constructor, which adds the columns but
            ''' no parent link.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New _PAIN_USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub


            ''' <summary>
            ''' Fills the primary key from RowIdentifier when a row is initialised.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return MyBase.InitRow(New _PAIN_USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(_PAIN_USERDATZUIDBERRow)
                End Get
            End Property


            ''' <summary>
            ''' Reported as Dict, the same kind as the other child table in this file.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Dict
                End Get
            End Property


            ''' <summary>
            ''' Typed row for _PAIN_USERDATZUIDBERTable; a row placed in a different container fails
            ''' the DirectCast in every accessor.
            ''' </summary>
            Public Class _PAIN_USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As _PAIN_USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.[Set](Of Integer)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs the parent's _PAIN_USERDATZUIDBER property, which reads this column and
                ''' writes it together with VALUE.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.[Set](Of String)(DirectCast(Me._container, _PAIN_USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class


        Partial Public Class _PAIN_PAINRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName shows the column under its plain name instead of the prefixed property
            ''' name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property _PAIN_PAIN_BEZEICHNUNG() As String
                Get
                    ' The view column is typed ModelColumn(Of String, String) but Get expects
                    ' ModelColumn(Of String), hence the second cast; the first cast requires the
                    ' row view to belong to a _PAIN_PAINView.
                    Return Me.[Get](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_BEZEICHNUNGColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PKEY is exposed for both reading and writing through the view; writing it changes
            ''' the key that child rows match on through REFPKEY.
            ''' </summary>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property _PAIN_PAIN_PKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_PKEYColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("CONTEXT")>
            Public Property _PAIN_PAIN_CONTEXT() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_CONTEXTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_CONTEXTColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' PATTERNPKEY goes through the same column mapping as the other three view properties,
            ''' reading the value of the table's PATTERNPKEY column.
            ''' </summary>
            <System.ComponentModel.DisplayName("PATTERNPKEY")>
            Public Property _PAIN_PAIN_PATTERNPKEY() As String
                Get
                    Return Me.[Get](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_PATTERNPKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.[Set](Of String)(DirectCast(DirectCast(Me._container, _PAIN_PAINView)._PAIN_PAIN_PATTERNPKEYColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
