Imports ObroFen
Imports ObroFen.Data

Namespace BaseTypes.P6.VGAR
    ''' <summary>
    ''' View over VTXTBERTable that exposes five of its columns under VTXTBER_ prefixed names; PKEY,
    ''' REFPKEY and IDX stay on the table only.
    ''' </summary>
    Public Class VTXTBERView
        Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' Each of the five view-column fields is Nothing until CreateColumns assigns it. Every
        ''' accessor on VTXTBERRowView reads its column through these fields.
        ''' </summary>
        Protected _VTXTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VTXTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VTXTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VTXTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _VTXTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Unparented form that views the given table directly. All five constructors pass the same
        ''' view name, "VGAR_VTXTBER", and differ only in how the parent is given.
        ''' </summary>
        Public Sub New(mt As VTXTBERTable)
            MyBase.New("VGAR_VTXTBER", mt)
        End Sub
        ''' <summary>
        ''' Each parent-row overload has a matching TypeOf branch in CreateView, so a new parent
        ''' type needs both.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARRowView, relation As Data.ModelRelation)
            ' A view scoped to a VGAR row, given as a view row; relation selects which child rows
            ' belong to it.
            MyBase.New("VGAR_VTXTBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same scoping as the VGARRowView overload, but the parent is passed as a plain table row
        ''' rather than a view row.
        ''' </summary>
        Public Sub New(parentRow As VGARView.VGARTable.VGARRow, relation As Data.ModelRelation)
            MyBase.New("VGAR_VTXTBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A VTXTBER row can itself be the parent, so views of this table can nest under rows of
        ''' the same table.
        ''' </summary>
        Public Sub New(parentRow As VTXTBERRowView, relation As Data.ModelRelation)
            MyBase.New("VGAR_VTXTBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Table-row counterpart of the VTXTBERRowView overload; CreateView picks it when the
        ''' parent is a raw VTXTBERRow.
        ''' </summary>
        Public Sub New(parentRow As VTXTBERTable.VTXTBERRow, relation As Data.ModelRelation)
            MyBase.New("VGAR_VTXTBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the five view columns from the source table's column objects. The view therefore
        ''' needs a VTXTBERTable registered under "VTXTBER" before it can have columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks up the source table under the same name VTXTBERTable passes to its base
            ' constructor; DirectCast throws if that entry holds another table type.
            Dim table As VTXTBERTable = DirectCast(_tables.Value("VTXTBER"), VTXTBERTable)
            ' Each view column wraps the matching table column, and the order of Columns.Add calls
            ' fixes the view's column order.
            _VTXTBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("VTXTBER_VALUE", table.VALUEColumn, Nothing, Nothing)
            ' The view column name is the table column name with the VTXTBER_ prefix, for example
            ' VALUE becomes VTXTBER_VALUE.
            Columns.Add(_VTXTBER_VALUEColumn)
            _VTXTBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("VTXTBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_VTXTBER_VALUEFICColumn)
            _VTXTBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("VTXTBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_VTXTBER_VALUEQMODEColumn)
            _VTXTBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("VTXTBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_VTXTBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the last of the five mapped columns, so VTXTBER_VALUEDB sits at the end
            ' of the view's column order.
            _VTXTBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("VTXTBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_VTXTBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns the field set in CreateColumns, or Nothing if that method has not yet run on
        ''' this view.
        ''' </summary>
        Public ReadOnly Property VTXTBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VTXTBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Read-only handle to the VALUEFIC mapping; VTXTBERRowView uses it to get and set that
        ''' field.
        ''' </summary>
        Public ReadOnly Property VTXTBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VTXTBER_VALUEFICColumn
            End Get
        End Property
        ''' <summary>
        ''' Read-only handle to the VALUEQMODE mapping used by the row view's VTXTBER_VALUEQMODE
        ''' property.
        ''' </summary>
        Public ReadOnly Property VTXTBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VTXTBER_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' Read-only handle to the VALUEINFOCONDPARAM mapping used by the matching row-view
        ''' property.
        ''' </summary>
        Public ReadOnly Property VTXTBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VTXTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Read-only handle to the VALUEDB mapping, shown in the row view under the caption
        ''' VTXTBER.
        ''' </summary>
        Public ReadOnly Property VTXTBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _VTXTBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a VTXTBERRowView bound to this view, so row-view accessors can cast
        ''' their container back to VTXTBERView.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException if the inner row belongs to another table
            ' type.
            Return New VTXTBERRowView(Me, DirectCast(innerRow, VTXTBERTable.VTXTBERRow))
        End Function
        ''' <summary>
        ''' Must stay the type that NewRow returns, VTXTBERRowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(VTXTBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the eight columns and creates rows and views for this table. Rows get their key in
        ''' InitRow, and CreateView picks a VTXTBERView constructor from the runtime type of the
        ''' parent row. Both constructors add the columns first and then call InitClass.
        ''' </summary>
        Public Class VTXTBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these initializers after MyBase.New and before AddColumns, so every column
            ''' object exists when it is added.
            ''' </summary>
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY is a plain string column with no key flag; only PKEY sets IsPKey.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is built with 0, where every string column passes
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The five value columns from here on are the only ones that VTXTBERView maps into its
            ''' own columns.
            ''' </summary>
            Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless form builds a table with no parent; in this class only Clone uses it.
            ''' </summary>
            Protected Sub New()
                ' The name "VTXTBER" is the key that VTXTBERView.CreateColumns uses to look this
                ' table up, so the two must match.
                MyBase.New("VTXTBER")
                ' In both constructors the columns are added before InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table to a VGAR parent table and otherwise builds it exactly like the
            ''' parameterless form.
            ''' </summary>
            Public Sub New(parentTable As VGARView.VGARTable)
                MyBase.New("VTXTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone has no parent table, and InitClone receives it after its columns are
            ''' already added.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                ' The new instance has already run AddColumns and InitClass in its constructor
                ' before InitClone receives it.
                Return InitClone(New VTXTBERTable)
            End Function

            ''' <summary>
            ''' Column positions follow this order: PKEY, REFPKEY, IDX, then the five value columns.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first, so it holds position 0, and it is the only column here
                ' created with IsPKey set to True.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' A null parent row yields the unparented view over the whole table; any parent
                ' type not listed falls through to the base implementation.
                If parentRow Is Nothing Then
                    ' The unparented view is built over Me, so it reads this same table instance.
                    Return New VTXTBERView(Me)
                ElseIf TypeOf parentRow Is VGARView.VGARRowView Then
                    ' A CType after a matching TypeOf test cannot fail, and it selects the
                    ' constructor overload at compile time.
                    Return New VTXTBERView(CType(parentRow, VGARView.VGARRowView), parentRelation)
                ElseIf TypeOf parentRow Is VGARView.VGARTable.VGARRow Then
                    Return New VTXTBERView(CType(parentRow, VGARView.VGARTable.VGARRow), parentRelation)
                ElseIf TypeOf parentRow Is VTXTBERRowView Then
                    ' This branch and the next let a VTXTBER row act as the parent of a nested
                    ' VTXTBER view.
                    Return New VTXTBERView(CType(parentRow, VTXTBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is VTXTBERTable.VTXTBERRow Then
                    Return New VTXTBERView(CType(parentRow, VTXTBERTable.VTXTBERRow), parentRelation)
                Else
                    ' Parent types without their own branch are handed to the base CreateView
                    ' unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' Each new row gets its RowIdentifier as primary key, so it has a key before any
                ' caller sets a field; assigning PKEY later replaces it.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                ' Returns the same row instance it was given, now carrying its key.
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Only NewRow runs InitRow; a VTXTBERRow created directly with New skips the key
                ' assignment.
                Return InitRow(New VTXTBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must stay the type that NewRow creates.
                    Return GetType(VTXTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a VocabularyTable to any code that reads TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VocabularyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for VTXTBERTable. Each property reads or writes one column through the
            ''' base Get and Set, using the column object held on the owning table.
            ''' </summary>
            Public Class VTXTBERRow
                Inherits Data.ModelRow
                ''' <summary>
                ''' The constructor only binds the row to its table; key assignment happens in
                ''' InitRow, which runs only through NewRow.
                ''' </summary>
                Public Sub New(table As VTXTBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every accessor casts _container to VTXTBERTable, so using a row held by another
                ''' container type throws InvalidCastException.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Reads REFPKEY through the same container cast; no parent row is looked
                        ' up here.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' IDX is accessed as Integer, matching the Integer column on the table.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, VTXTBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, VTXTBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE is the column that the view exposes as VTXTBER_VALUE.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        ' VALUEFIC is the column that the view exposes as VTXTBER_VALUEFIC.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        ' VALUEQMODE is the column that the view exposes as VTXTBER_VALUEQMODE.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        ' VALUEINFOCONDPARAM is the column that the view exposes as
                        ' VTXTBER_VALUEINFOCONDPARAM.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is the column that the view exposes as VTXTBER_VALUEDB,
                        ' captioned VTXTBER.
                        Return Me.Get(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VTXTBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class VTXTBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Captions come from DisplayNameAttribute, not the property name: VTXTBER_VALUE shows
            ''' as VTXTBER_DESC and VTXTBER_VALUEDB as VTXTBER.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("VTXTBER_DESC")>
            Public Property VTXTBER_VALUE As String
                Get
                    ' Reads through the view column, which maps to VALUE on the underlying table
                    ' row.
                    Return Me.Get(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes go through the view column to VALUE on the underlying table row. A
                    ' row view held by a container other than VTXTBERView throws
                    ' InvalidCastException here.
                    Me.Set(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This caption drops the VTXTBER_ prefix and so matches the table column name
            ''' VALUEFIC.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("VALUEFIC")>
            Public Property VTXTBER_VALUEFIC As String
                Get
                    ' Reads VALUEFIC through the view column; the cast needs the container to be a
                    ' VTXTBERView.
                    Return Me.Get(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This caption matches the table column name VALUEQMODE, without the prefix.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("VALUEQMODE")>
            Public Property VTXTBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' Writes VALUEQMODE through the view column on the underlying row.
                    Me.Set(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This caption matches the table column name VALUEINFOCONDPARAM, without the prefix.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("VALUEINFOCONDPARAM")>
            Public Property VTXTBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    ' Writes VALUEINFOCONDPARAM through the view column on the underlying row.
                    Me.Set(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption VTXTBER belongs to VTXTBER_VALUEDB, not VTXTBER_VALUE, which is
            ''' captioned VTXTBER_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("VTXTBER")>
            Public Property VTXTBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writes VALUEDB through the view column on the underlying row.
                    Me.Set(Of String)(DirectCast(_container, VTXTBERView).VTXTBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
