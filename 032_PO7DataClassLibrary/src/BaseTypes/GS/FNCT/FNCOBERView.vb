' Provides a view over FNCOBER rows, together with the nested table and row classes behind it.
' FNCOBERTable holds eight columns: a key, a parent-key reference, an integer index and five
' string values. FNCOBERRow reads and writes them as properties. FNCOBERView picks up that table
' from _tables under "FNCOBER" and wraps its five string value columns as "FNCOBER_"-prefixed view
' columns. FNCOBERRowView reads and writes through those view columns. The table's CreateView
' chooses a view constructor by the runtime type of the parent row, and its NewRow gives each new
' row a primary key equal to its row identifier.
Namespace BaseTypes.GS.FNCT
    Partial Public Class FNCOBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' CreateColumns assigns these five fields, each over the table column with the same
        ''' suffix. The public ...Column properties hand them out unchanged, and FNCOBERRowView
        ''' reaches its data only through them.
        ''' </summary>
        Protected _FNCOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FNCOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FNCOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FNCOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FNCOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view that is not tied to a parent row. FNCOBERTable.CreateView uses this
        ''' overload when parentRow is Nothing. Every constructor passes the same name,
        ''' "FNCT_FNCOBER".
        ''' </summary>
        Public Sub New(ByVal mt As FNCOBERTable)
            MyBase.New("FNCT_FNCOBER", mt)
        End Sub
        ''' <summary>
        ''' This and the next three overloads each accept one parent-row form: the FNCT row view,
        ''' the raw FNCT row, the FNCOBER row view and the raw FNCOBER row. FNCOBERTable.CreateView
        ''' casts to the matching type and calls the one that fits.
        ''' </summary>
        Public Sub New(ByVal parentRow As FNCTView.FNCTRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FNCT_FNCOBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FNCTView.FNCTTable.FNCTRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FNCT_FNCOBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FNCOBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FNCT_FNCOBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As FNCOBERTable.FNCOBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("FNCT_FNCOBER", parentRow, relation)
        End Sub

        ' <summary>
        '   Create all view columns.
        ' </summary>
        Protected Overrides Sub CreateColumns()
            ' get the corresponding table
            Dim mt As FNCOBERTable = Me._tables("FNCOBER")

            ' Each view column is named with "FNCOBER_" in front of the table column it takes. For
            ' example, "FNCOBER_VALUE" is built over mt.VALUEColumn. Only five of the table's
            ' eight columns get a view column; PKEY, REFPKEY and IDX have none.
            Me._FNCOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCOBER_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FNCOBER_VALUEColumn)
            Me._FNCOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCOBER_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FNCOBER_VALUEFICColumn)
            Me._FNCOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCOBER_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FNCOBER_VALUEQMODEColumn)
            Me._FNCOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCOBER_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FNCOBER_VALUEINFOCONDPARAMColumn)
            Me._FNCOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FNCOBER_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(Me._FNCOBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' FNCOBERRowView's properties fetch their columns through these getters. Each one must
        ''' therefore stay paired with a column that CreateColumns assigns.
        ''' </summary>
        Public ReadOnly Property FNCOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FNCOBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FNCOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FNCOBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FNCOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FNCOBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FNCOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FNCOBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FNCOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FNCOBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view. The CType raises
        ''' InvalidCastException if innerRow is not a FNCOBERTable.FNCOBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FNCOBERRowView(Me, CType(innerRow, FNCOBERTable.FNCOBERRow))
        End Function


        ' <summary>
        '   Gets the type of the view's row objects.
        ' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                ' Reports the same class that NewRow constructs, so the two must change together.
                Return GetType(FNCOBERRowView)
            End Get
        End Property
        ''' <summary>
        ''' The eight columns are instance field initializers. They exist before each constructor
        ''' body calls AddColumns, and every table instance, clones included, gets its own column
        ''' objects.
        ''' </summary>
        Public Class FNCOBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged as a key. IDX is the only Integer column and is
            ''' given 0, where every string column is given Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' This parameterless constructor leaves the table without a parent table. Clone relies
            ''' on it to build the empty copy passed to InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FNCOBER")
                ' Both constructors register the columns before calling InitClass, and they keep
                ' that same order.
                Me.AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As FNCTView.FNCTTable)
                MyBase.New("FNCOBER", parentTable)
                Me.AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the protected constructor, so it starts with fresh column
            ''' objects and no parent table before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New FNCOBERTable)
            End Function

            ''' <summary>
            ''' The order of these calls fixes the table's column order: PKEY first, then REFPKEY
            ''' and IDX, then the five string values ending with VALUEDB. Each column object is
            ''' added exactly once.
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

            ' <summary>
            ' creates a view for the table
            ' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' A missing parent row yields a view over this table alone. Otherwise, each of the
                ' four known parent-row types is cast and sent to its own constructor. For
                ' example, a FNCOBERTable.FNCOBERRow parent reaches the last branch and builds a
                ' view under another FNCOBER row.
                If parentRow Is Nothing Then
                    Return New FNCOBERView(Me)
                ElseIf TypeOf parentRow Is FNCTView.FNCTRowView Then
                    Return New FNCOBERView(CType(parentRow, FNCTView.FNCTRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCTView.FNCTTable.FNCTRow Then
                    Return New FNCOBERView(CType(parentRow, FNCTView.FNCTTable.FNCTRow), parentRelation)
                ElseIf TypeOf parentRow Is FNCOBERView.FNCOBERRowView Then
                    Return New FNCOBERView(CType(parentRow, FNCOBERView.FNCOBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FNCOBERView.FNCOBERTable.FNCOBERRow Then
                    Return New FNCOBERView(CType(parentRow, FNCOBERView.FNCOBERTable.FNCOBERRow), parentRelation)
                End If

                ' This line is reached only when parentRow is set but is none of the four types
                ' tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's identifier into the primary key column, replacing any value
                ' already there. Every row made by NewRow therefore has a key before a caller sets
                ' other fields.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' The new row always passes through InitRow, so it comes back already keyed.
                Return Me.InitRow(New FNCOBERRow(Me))
            End Function

            ' <summary>
            '   Gets the type of the table's row objects.
            ' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(FNCOBERRow)
                End Get
            End Property

            ' <summary>
            '   Gets the table's kind.
            ' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Every FNCOBERTable reports the MAIN kind, whatever its parent table.
                    Return PatConstants.enumTableKind.MAIN
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to FNCOBERTable to reach its column. The cast raises
            ''' InvalidCastException if the row belongs to any other container.
            ''' </summary>
            Public Class FNCOBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FNCOBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only property typed Integer; every other property here is a String.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(Me._container, FNCOBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(Me._container, FNCOBERTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class
        Partial Public Class FNCOBERRowView
            Inherits ObroFen.Data.ModelRowView

            '      Ajouter champ custom pour tirer VALUE de FNCOBERView. keep sync with view.dbmodel
            <System.ComponentModel.DisplayName("FNCOBER_DESC")>
            Public Property FNCOBER_VALUE As String
                Get
                    ' Reads and writes go through the view column that CreateColumns built over
                    ' mt.VALUEColumn, reached by casting _container to FNCOBERView.
                    Return Me.Get(CType(Me._container, FNCOBERView).FNCOBER_VALUEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FNCOBERView).FNCOBER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display names do not all match the property names. FNCOBER_VALUE is shown as
            ''' "FNCOBER_DESC" and FNCOBER_VALUEDB as "FNCOBER", while the other three drop the
            ''' "FNCOBER_" prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FNCOBER_VALUEFIC As String
                Get
                    Return Me.Get(CType(Me._container, FNCOBERView).FNCOBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FNCOBERView).FNCOBER_VALUEFICColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FNCOBER_VALUEQMODE As String
                Get
                    Return Me.Get(CType(Me._container, FNCOBERView).FNCOBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FNCOBERView).FNCOBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FNCOBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(Me._container, FNCOBERView).FNCOBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FNCOBERView).FNCOBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' FNCOBER_VALUEDB is the property displayed under the bare name "FNCOBER".
            ''' </summary>
            <System.ComponentModel.DisplayName("FNCOBER")>
            Public Property FNCOBER_VALUEDB As String
                Get
                    Return Me.Get(CType(Me._container, FNCOBERView).FNCOBER_VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(Me._container, FNCOBERView).FNCOBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class
    End Class
End Namespace
