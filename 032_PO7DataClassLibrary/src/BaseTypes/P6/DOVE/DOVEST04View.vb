' Defines a view over a parent table and a child table linked by key, and the typed tables and
' rows behind it. The parent table's rows carry a PKEY that the child table's REFPKEY points back
' to, and the parented table constructor builds that relation after creating the child table. A
' parent row reaches its child row through VIELZWID_Row, which creates and adds a child row if
' none is found. The view exposes one parent column and five child columns as string columns, and
' its row view reads and writes them through those column objects. CreateView picks a view
' constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports ObroFen.Common.CommonFunctions.Compare
Imports ObroFen.Data
Imports ObroFen.Symbols
Imports ObroFen.Exceptions
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Collections



Namespace BaseTypes.P6.DOVE

    Public Class DOVEST04View
        Inherits Global.ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' These six fields are assigned only in CreateColumns and stay Nothing until it runs, so
        ''' the matching Column properties return Nothing before then.
        ''' </summary>
        Protected _DOVEST04_VIELZWVALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VIELZWID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds an unscoped view over the given table; CreateView uses it when no parent row is
        ''' supplied.
        ''' </summary>
        Public Sub New(ByVal mt As DOVEST04Table)
            MyBase.New("DOVE_DOVEST04", mt)
        End Sub

        ''' <summary>
        ''' The four parented overloads below differ only in the parent row type, a row view or a
        ''' raw row of either the outer DOVE data or this table, and all pass the same view name to
        ''' the base so CreateView can forward any of them without converting.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST04", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST04", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As DOVEST04RowView, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST04", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As DOVEST04Table.DOVEST04Row, ByVal relation As ModelRelation)
            MyBase.New("DOVE_DOVEST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Pairs each view column name, prefixed with its source table name, with the table column
        ''' it reads from, then adds it to Columns; the Add order is the column order of the view.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            '********************************************************************************************************************
            ' Add all used schema-tables here, to be efficient!
            '********************************************************************************************************************
            Dim DOVEST04Table As DOVEST04Table = CType(Me._tables.Value("DOVEST04"), DOVEST04Table)
            ' Both tables are fetched by name from the base class's table map and cast to their
            ' typed classes so their typed column fields can be used below.
            Dim VIELZWIDTable As VIELZWIDTable = CType(Me._tables.Value("VIELZWID"), VIELZWIDTable)
            '********************************************************************************************************************

            Me._DOVEST04_VIELZWVALUEColumn = New ModelColumn(Of String, String)("DOVEST04_VIELZWVALUE", DOVEST04Table.VIELZWVALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._DOVEST04_VIELZWVALUEColumn)
            ' The remaining five columns all come from the child table, so one view row combines
            ' the parent's value with its child row's data.
            Me._VIELZWID_VALUEColumn = New ModelColumn(Of String, String)("VIELZWID_VALUE", VIELZWIDTable.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VIELZWID_VALUEColumn)
            Me._VIELZWID_VALUEFICColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEFIC", VIELZWIDTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VIELZWID_VALUEFICColumn)
            Me._VIELZWID_VALUEQMODEColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEQMODE", VIELZWIDTable.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VIELZWID_VALUEQMODEColumn)
            Me._VIELZWID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEINFOCONDPARAM", VIELZWIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VIELZWID_VALUEINFOCONDPARAMColumn)
            Me._VIELZWID_VALUEDBColumn = New ModelColumn(Of String, String)("VIELZWID_VALUEDB", VIELZWIDTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._VIELZWID_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These read-only properties expose the column objects so DOVEST04RowView can pass them to
        ''' its Get and Set calls.
        ''' </summary>
        Public ReadOnly Property DOVEST04_VIELZWVALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._DOVEST04_VIELZWVALUEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._VIELZWID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._VIELZWID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._VIELZWID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._VIELZWID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VIELZWID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._VIELZWID_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a row view; DirectCast throws InvalidCastException if the inner row
        ''' is not a DOVEST04Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New DOVEST04RowView(Me, DirectCast(innerRow, DOVEST04Table.DOVEST04Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DOVEST04RowView)
            End Get
        End Property
        ''' <summary>
        ''' Typed table for the parent rows; its parented constructor also creates the VIELZWID
        ''' child table and the key relation to it.
        ''' </summary>
        Public Class DOVEST04Table
            Inherits Global.ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' PKEY is the primary key; IDX defaults to 0 and the string columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VIELZWVALUEColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; unlike the parented constructor it creates no child table and no
            ''' relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOVEST04")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VIELZWVALUEColumn = New ModelColumn(Of String)("VIELZWVALUE", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Order matters here: AddColumns must run before CreateRelation looks up PKEY by name
            ''' in Columns, and CreateChildTables must run before the relation refers to the
            ''' VIELZWID table's REFPKEY column; InitClass runs last, after the structure is
            ''' complete.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("DOVEST04", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VIELZWVALUEColumn = New ModelColumn(Of String)("VIELZWVALUE", Nothing)
                AddColumns()
                CreateChildTables()
                ' Relations
                MyBase.CreateRelation("DOVEST04_VIELZWID", MyBase.Columns.Column("PKEY"), MyBase.Column("VIELZWID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the parameterless constructor, so the clone is built without child
            ''' tables or relations before InitClone is applied.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New DOVEST04Table())
            End Function

            ''' <summary>
            ''' The order of these Add calls sets the column order of the table.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VIELZWVALUEColumn)
            End Sub

            ''' <summary>
            ''' The new child table is not stored in a field; it is reached later only by the name
            ''' VIELZWID, as in CreateRelation and VIELZWID_Row. Being Overridable lets a subclass
            ''' add more child tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim VIELZWIDTable As New VIELZWIDTable(Me)
            End Sub

            ''' <summary>
            ''' A Nothing parent row gives an unscoped view and ignores parentRelation; otherwise
            ''' the TypeOf checks choose the constructor overload that matches the row's runtime
            ''' type, and any other type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New DOVEST04View(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New DOVEST04View(CType(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New DOVEST04View(CType(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST04View.DOVEST04RowView Then
                    Return New DOVEST04View(CType(parentRow, DOVEST04View.DOVEST04RowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEST04View.DOVEST04Table.DOVEST04Row Then
                    Return New DOVEST04View(CType(parentRow, DOVEST04View.DOVEST04Table.DOVEST04Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' After base initialisation the row's RowIdentifier is copied into the primary key
            ''' column, so a freshly created row already has a PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                Dim r As ModelRowBase = MyBase.InitRow(result)
                result.Item(Me.PrimaryKeyColumn) = r.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a typed row; VIELZWID_Row shows the pattern of setting keys
            ''' and then calling AddRow on such a row.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOVEST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DOVEST04Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports Normal, while the child VIELZWIDTable reports Base.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Normal
                End Get
            End Property
            ''' <summary>
            ''' Typed row of the parent table; every accessor casts _container to DOVEST04Table, so
            ''' these properties throw InvalidCastException if the row belongs to another table
            ''' type.
            ''' </summary>
            Public Class DOVEST04Row
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOVEST04Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' This value is what child rows store in REFPKEY; changing it detaches the row
                ''' from children already keyed to the old value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, DOVEST04Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, DOVEST04Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, DOVEST04Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, DOVEST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, DOVEST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, DOVEST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' An unset IDX reads as the column default 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.[Get](Of Integer)(CType(_container, DOVEST04Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](Of Integer)(CType(_container, DOVEST04Table).IDXColumn, value)
                    End Set
                End Property

                Public Property VIELZWVALUE As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, DOVEST04Table).VIELZWVALUEColumn)
                    End Get
                    Set(ByVal value As String)

                        MyBase.[Set](Of String)(CType(_container, DOVEST04Table).VIELZWVALUEColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' Get-or-create: looks up child rows whose REFPKEY equals this row's PKEY through
                ''' the child table's REFPKEY index. With one or more matches the first is returned
                ''' and any others are ignored. With none, a new child row is created, keyed and
                ''' added, so even reading this property can add a row.
                ''' </summary>
                Public ReadOnly Property VIELZWID_Row As VIELZWIDTable.VIELZWIDRow
                    Get
                        Dim tmpTable As VIELZWIDTable = GetSafeChildTableProperties("VIELZWID")
                        Dim RefIndex As ModelIndex = tmpTable.IndexContainer.GetIndex(tmpTable.REFPKEYColumn)
                        Dim rows As ModelRowCollection = RefIndex.Rows(Me.PKEY)
                        Dim result As VIELZWIDTable.VIELZWIDRow
                        If rows.Count <> 0 Then
                            result = CType(rows(0), VIELZWIDTable.VIELZWIDRow)
                        Else
                            result = CType(tmpTable.NewRow(), VIELZWIDTable.VIELZWIDRow)
                            ' The GUID in N format, 32 hex digits without hyphens, replaces the
                            ' RowIdentifier that InitRow wrote into PKEY.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the index lookup
                            ' above find this child on later reads.
                            result.REFPKEY = Me.PKEY
                            tmpTable.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the child row's VALUEDB through VIELZWID_Row, so both getter
                ''' and setter create a child row if none exists.
                ''' </summary>
                Public Property VIELZWID As String
                    Get
                        Return VIELZWID_Row.VALUEDB

                    End Get
                    Set(ByVal value As String)

                        Dim reqrow As VIELZWIDTable.VIELZWIDRow = VIELZWID_Row

                        ' Writes only when the new value differs from the stored one by the
                        ' project's string compare, which avoids a needless change to an unchanged
                        ' row.
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(reqrow.VALUEDB, value) Then
                            ' VALUEDB and VALUE are set to the same text, so after a set
                            ' VIELZWID_DESC returns the value just written until VALUE is changed
                            ' separately.
                            reqrow.VALUEDB = value
                            reqrow.VALUE = value
                        End If


                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE, the same child field that the view exposes as
                ''' VIELZWID_VALUE.
                ''' </summary>
                Public ReadOnly Property VIELZWID_DESC As String
                    Get
                        Return VIELZWID_Row.VALUE
                    End Get
                End Property

            End Class
        End Class


        ''' <summary>
        ''' Typed child table keyed to its parent through REFPKEY; it creates no child tables or
        ''' relations of its own.
        ''' </summary>
        Public Class VIELZWIDTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable


            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone; the parented constructor below builds the same columns but passes the
            ''' parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VIELZWID")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Unlike DOVEST04Table's parented constructor there is no CreateChildTables or
            ''' CreateRelation step, so this table is a leaf.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEST04View.DOVEST04Table)
                MyBase.New("VIELZWID", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)


                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the clone from the parameterless constructor, then lets InitClone finish it.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New VIELZWIDTable())
            End Function

            ''' <summary>
            ''' The order of these Add calls sets the column order of the child table.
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
            ''' As in the parent table, copies RowIdentifier into PKEY; VIELZWID_Row then overwrites
            ''' that PKEY with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                Dim r As ModelRowBase = MyBase.InitRow(result)
                result.Item(Me.PrimaryKeyColumn) = r.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a typed, initialised row; VIELZWID_Row sets its keys and then calls AddRow
            ''' on it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VIELZWIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VIELZWIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Base, unlike the parent table, which reports Normal.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Base
                End Get
            End Property
            ''' <summary>
            ''' Typed child row; each accessor casts _container to VIELZWIDTable, so using it with a
            ''' row from another table type throws InvalidCastException.
            ''' </summary>
            Public Class VIELZWIDRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As VIELZWIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the parent's PKEY; the parent's REFPKEY index lookup in VIELZWID_Row
                ''' matches on this value.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).REFPKEYColumn, value)
                    End Set
                End Property


                Public Property IDX As Integer
                    Get
                        Return MyBase.[Get](Of Integer)(CType(_container, VIELZWIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.[Set](Of Integer)(CType(_container, VIELZWIDTable).IDXColumn, value)
                    End Set
                End Property


                Public Property VALUE As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).VALUEColumn, value)
                    End Set
                End Property


                Public Property VALUEFIC As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what the parent row's VIELZWID property reads, and its setter writes
                ''' VALUE along with it.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.[Get](Of String)(CType(_container, VIELZWIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.[Set](Of String)(CType(_container, VIELZWIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class DOVEST04RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row view property casts _container to DOVEST04View and reads or writes through
            ''' one of that view's column objects, so CreateColumns must already have run or the
            ''' column argument is Nothing.
            ''' </summary>
            <DisplayName("VIELZWVALUE")>
            Public Property DOVEST04_VIELZWVALUE As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).DOVEST04_VIELZWVALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).DOVEST04_VIELZWVALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name VIELZWID_DESC matches the table row property that also returns the
            ''' child's VALUE.
            ''' </summary>
            <DisplayName("VIELZWID_DESC")>
            Public Property VIELZWID_VALUE As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VIELZWID_VALUEFIC")>
            Public Property VIELZWID_VALUEFIC As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VIELZWID_VALUEQMODE")>
            Public Property VIELZWID_VALUEQMODE As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VIELZWID_VALUEINFOCONDPARAM")>
            Public Property VIELZWID_VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as VIELZWID because it maps to VALUEDB, the field the table row's VIELZWID
            ''' property reads and writes.
            ''' </summary>
            <DisplayName("VIELZWID")>
            Public Property VIELZWID_VALUEDB As String
                Get
                    Return MyBase.Get(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(Of String)(CType(Me._container, DOVEST04View).VIELZWID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
