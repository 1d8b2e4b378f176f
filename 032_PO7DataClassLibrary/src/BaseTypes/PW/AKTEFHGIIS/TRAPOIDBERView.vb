' Defines a typed table with thirteen columns and a view over that table. The table's columns are
' a key, a reference key, an integer index and ten string columns in an ID group and a VALUE
' group. The nested TRAPOIDBERTable fills its column collection in its constructors and creates
' TRAPOIDBERRow objects whose properties read and write through the column fields. It also chooses
' a TRAPOIDBERView constructor in CreateView from the runtime type of a parent row. The outer view
' finds the table under the key "TRAPOIDBER" and wraps the ten ID and VALUE columns in prefixed
' view columns, which TRAPOIDBERRowView properties then use. Row and row-view accessors find their
' columns by casting their container, so each works only inside the matching table or view type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.PW.AKTEFHGIIS

    Partial Public Class TRAPOIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Both constructors call AddColumns before InitClass, so the column collection is already
        ''' filled when InitClass runs.
        ''' </summary>
        Public Class TRAPOIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Adds all thirteen column fields in the order they are declared, and this sets their
            ''' position in Columns. The fields are not Nothing here because Visual Basic runs field
            ''' initializers after MyBase.New and before the rest of the constructor body.
            ''' </summary>
            Protected Sub AddColumns()
                ' The key, the reference key and the index come first. The view never wraps these
                ' three, so they are reachable only through TRAPOIDBERRow.
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)

                ' The five ID columns have the same suffixes as the five VALUE columns added
                ' below. CreateColumns in the view relies on that pairing by suffix.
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
            ''' This is the only column in this table flagged with IsPKey = True. It starts with no
            ''' value until InitRow writes the row identifier into the primary key column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-string column. Its row accessor uses Get(Of Integer) and Set(Of
            ''' Integer), so the type arguments there must stay in step with this field's type.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)

            ''' <summary>
            ''' Each of these string fields is wrapped by a view column in CreateColumns. Renaming
            ''' or removing one means changing that method and the matching TRAPOIDBERRowView
            ''' property as well.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)

            ''' <summary>
            ''' The VALUE group mirrors the ID group one for one: VALUE, FIC, QMODE, INFOCONDPARAM
            ''' and DB suffixes in the same order.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)


#Region " Row Class "
            ''' <summary>
            ''' RowClass for columns in table TRAPOIDBER
            ''' </summary>
            Public Class TRAPOIDBERRow
                Inherits ObroFen.Data.ModelRow




                ''' <summary>
                ''' The table is handed to the base row. Every accessor below casts _container back
                ''' to TRAPOIDBERTable, and the parameter type ensures at compile time that the
                ''' container is of that type.
                ''' </summary>
                Public Sub New(ByVal table As TRAPOIDBERTable)
                    MyBase.New(table)
                End Sub


#Region "Column Accessors"
                ''' <summary>
                ''' Every accessor follows this pattern: it casts _container to TRAPOIDBERTable and
                ''' passes the matching column field to the generic Get or Set. A new column
                ''' therefore needs a field, an AddColumns call and an accessor like this one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX reads and writes through the Integer-typed column. The type argument Integer
                ''' on Get and Set has to match the ModelColumn(Of Integer) declaration.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, TRAPOIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, TRAPOIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ID group accessors each pass the column field with the same name plus
                ''' "Column". Mixing up fields here would silently read or write a different column.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The VALUE group accessors use the same cast-and-delegate pattern as the ID
                ''' group, one per VALUE column field.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, TRAPOIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, TRAPOIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

#End Region
            End Class
#End Region

#Region "New Table Functions"

            ''' <summary>
            ''' The parameterless constructor creates the table without a parent table. Clone uses
            ''' it to build an empty copy with the same column set.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TRAPOIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' This constructor attaches the table to a P5AKTETable parent and gives the base the
            ''' same "TRAPOIDBER" name. Columns are set up in the same order as in the parameterless
            ''' constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("TRAPOIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' clone the structure of the TRAPOIDBERTable, copying its expressions and extended properties.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy gets the same column layout through the parameterless constructor, so
                ' it has no parent table. This code copies no rows into it.
                Dim cln As ObroFen.Data.ModelTable = New TRAPOIDBERTable()
                ' The copy's Expressions are filled from this table's Expressions.
                MyBase.Expressions.CopyTo(cln.Expressions)
                ' The copy's ExtendedProperties are reached through a ModelRowContainer cast and
                ' filled from this table's ExtendedProperties.
                MyBase.ExtendedProperties.CopyTo(CType(cln, ModelRowContainer).ExtendedProperties)
                Return cln
            End Function

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent row gives a view bound to this table alone, and parentRelation
                ' is ignored in that case.
                If parentRow Is Nothing Then Return New TRAPOIDBERView(Me)
                ' The type tests run in order and the first match wins. For example, a
                ' P5AKTERowView parent picks the matching view constructor with the given
                ' relation.
                If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then Return New TRAPOIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ' Rows and row views of this same table are also accepted as parents, so one
                ' TRAPOIDBER row can be the parent of another TRAPOIDBER view.
                If TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERRowView Then Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERRowView), parentRelation)
                If TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow Then Return New TRAPOIDBERView(DirectCast(parentRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow), parentRelation)

                ' A parent row of any type not tested above is passed to the base implementation
                ' unchanged.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Inits new row with parent row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's RowIdentifier is written into the primary key column before the row is
                ' returned. So each row made through NewRow starts with its key set.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                ' Rows are created through InitRow so the key assignment happens. A TRAPOIDBERRow
                ' built directly with New does not get that assignment.
                Return InitRow(New TRAPOIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Reports TRAPOIDBERRow as the row class, which matches the type NewRow
                    ' creates.
                    Return GetType(TRAPOIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' This table always reports enumTableKind.DATA as its kind.
                    Return enumTableKind.DATA
                End Get
            End Property
#End Region

        End Class 'TRAPOIDBERTable


#Region "ModelView"

        ''' <summary>
        ''' Every view constructor passes the same name "P5AKTE_TRAPOIDBER" to the base. They differ
        ''' only in binding to the table alone or to a parent row together with a relation.
        ''' </summary>
        Public Sub New(ByVal mt As TRAPOIDBERTable)
            MyBase.New("P5AKTE_TRAPOIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors match the four types tested in CreateView, so each
        ''' DirectCast branch there resolves to exactly one of them.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row view of this same view type can act as parent, which matches the same-type branch
        ''' in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As TRAPOIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("P5AKTE_TRAPOIDBER", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Creates ten view columns, each wrapping one table column. Adding them in this order sets
        ''' the view's column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "TRAPOIDBER" matches the name both table constructors give the base. The
            ' CType throws InvalidCastException if the entry under that key is not a
            ' TRAPOIDBERTable.
            Dim ts As TRAPOIDBERTable = CType(_tables.Value("TRAPOIDBER"), TRAPOIDBERTable)
            ' Each view column is named with the "TRAPOIDBER_" prefix on the table column name.
            ' For example, ts.IDColumn, named "ID", becomes "TRAPOIDBER_ID".
            _TRAPOIDBER_IDColumn = New ModelColumn(Of String, String)("TRAPOIDBER_ID", ts.IDColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_IDColumn)
            _TRAPOIDBER_IDFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDFIC", ts.IDFICColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_IDFICColumn)
            _TRAPOIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDQMODE", ts.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_IDQMODEColumn)
            _TRAPOIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDINFOCONDPARAM", ts.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_IDINFOCONDPARAMColumn)
            _TRAPOIDBER_IDDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_IDDB", ts.IDDBColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_IDDBColumn)

            ' The VALUE group is wrapped the same way as the ID group. For example,
            ' ts.VALUEDBColumn becomes "TRAPOIDBER_VALUEDB".
            _TRAPOIDBER_VALUEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUE", ts.VALUEColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_VALUEColumn)
            _TRAPOIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEFIC", ts.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_VALUEFICColumn)
            _TRAPOIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEQMODE", ts.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_VALUEQMODEColumn)
            _TRAPOIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEINFOCONDPARAM", ts.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_VALUEINFOCONDPARAMColumn)
            _TRAPOIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("TRAPOIDBER_VALUEDB", ts.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_TRAPOIDBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' CreateColumns assigns these protected fields. Until it has run, each read-only property
        ''' below returns Nothing, and row-view accessors would pass Nothing to Get and Set.
        ''' </summary>
        Protected _TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDColumn
            End Get
        End Property

        Protected _TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDFICColumn
            End Get
        End Property
        Protected _TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDQMODEColumn
            End Get
        End Property
        Protected _TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Protected _TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_IDDBColumn
            End Get
        End Property

        Protected _TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEColumn
            End Get
        End Property
        Protected _TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEFICColumn
            End Get
        End Property
        Protected _TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _TRAPOIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property TRAPOIDBER_VALUEDBColumn As ModelColumn(Of String, String)

            Get
                Return _TRAPOIDBER_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps a table row in a TRAPOIDBERRowView bound to this view. The CType throws
        ''' InvalidCastException for an inner row that is not a TRAPOIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New TRAPOIDBERRowView(Me, CType(innerRow, TRAPOIDBERTable.TRAPOIDBERRow))
        End Function

        ''' <summary>
        ''' Reports TRAPOIDBERRowView as the row class, which matches the type NewRow(innerRow)
        ''' creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(TRAPOIDBERRowView)
            End Get
        End Property

        Partial Public Class TRAPOIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the label that component-model consumers such as property grids and
            ''' bound controls show. Each accessor casts _container to TRAPOIDBERView and goes
            ''' through the view column that wraps the table column with the same suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property TRAPOIDBER_ID As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDFIC")> _
            Public Property TRAPOIDBER_IDFIC As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")> _
            Public Property TRAPOIDBER_IDQMODE As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")> _
            Public Property TRAPOIDBER_IDINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")> _
            Public Property TRAPOIDBER_IDDB As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_IDDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This display name is "TRAPOIDBER_DESC", not the column suffix. Labels for this
            ''' property therefore differ from its view column name "TRAPOIDBER_VALUE".
            ''' </summary>
            <System.ComponentModel.DisplayName("TRAPOIDBER_DESC")> _
            Public Property TRAPOIDBER_VALUE As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")> _
            Public Property TRAPOIDBER_VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> _
            Public Property TRAPOIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
            Public Property TRAPOIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This display name is "TRAPOIDBER", while the property and its column carry the
            ''' VALUEDB suffix. Code that looks properties up by display name must use "TRAPOIDBER".
            ''' </summary>
            <System.ComponentModel.DisplayName("TRAPOIDBER")> _
            Public Property TRAPOIDBER_VALUEDB As String
                Get
                    Return Me.Get(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, TRAPOIDBERView).TRAPOIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class


#End Region
    End Class
End Namespace
