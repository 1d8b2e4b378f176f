' Defines a view, its backing table, a row class and a row-view class for USERDATZUIDBER data. The
' table holds thirteen columns: PKEY, REFPKEY, an integer IDX and ten string columns. The view
' exposes those ten string columns again under a USERDATZUIDBER_ prefix, each bound to the table
' column of the same name. The table's CreateView picks a view constructor by the kind of parent
' row, and the view's NewRow wraps each table row in a USERDATZUIDBERRowView. Both row classes
' read and write values through the column objects held by their container.
Imports ObroFen.Data.Generic

Namespace Data.Specialized

    Partial Public Class USERDATZUIDBERView
        Inherits ModelView

        Public Sub New(dt As USERDATZUIDBERTable)
            ' The view takes the name of the table's parent if there is one, else the table's own
            ' name, plus "_USERDATZUIDBER"; for a parent table named "A" that gives
            ' "A_USERDATZUIDBER".
            MyBase.New(String.Concat((If(dt.ParentTable, dt)).Name, "_USERDATZUIDBER"), dt)
        End Sub

        Public Sub New(parentRow As ModelRowView, relation As ModelRelation)
            ' Named after the table behind the parent row's view, so a nested view follows that
            ' table's name.
            MyBase.New(String.Concat(parentRow.View.Table.Name, "_USERDATZUIDBER"), parentRow, relation)
        End Sub

        Public Sub New(parentRow As ModelRow, relation As ModelRelation)
            ' Same naming, but taken directly from the plain parent row's table.
            MyBase.New(String.Concat(parentRow.Table.Name, "_USERDATZUIDBER"), parentRow, relation)
        End Sub

        ''' <summary>
        ''' Each view column is named USERDATZUIDBER_ plus the table column's name and is bound to
        ''' that column, which is looked up by table and column name. The Add order fixes the view's
        ''' column order: ID columns first, then value columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            _USERDATZUIDBER_IDColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_ID", Me.Table("USERDATZUIDBER", "ID"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_IDColumn)

            _USERDATZUIDBER_IDFICColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_IDFIC", Me.Table("USERDATZUIDBER", "IDFIC"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_IDFICColumn)

            _USERDATZUIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_IDQMODE", Me.Table("USERDATZUIDBER", "IDQMODE"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_IDQMODEColumn)

            _USERDATZUIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_IDINFOCONDPARAM", Me.Table("USERDATZUIDBER", "IDINFOCONDPARAM"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_IDINFOCONDPARAMColumn)

            _USERDATZUIDBER_IDDBColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_IDDB", Me.Table("USERDATZUIDBER", "IDDB"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_IDDBColumn)

            ' The five VALUE columns mirror the five ID columns suffix for suffix: plain, FIC,
            ' QMODE, INFOCONDPARAM, DB.
            _USERDATZUIDBER_VALUEColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUE", Me.Table("USERDATZUIDBER", "VALUE"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_VALUEColumn)

            _USERDATZUIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUEFIC", Me.Table("USERDATZUIDBER", "VALUEFIC"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_VALUEFICColumn)

            _USERDATZUIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUEQMODE", Me.Table("USERDATZUIDBER", "VALUEQMODE"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_VALUEQMODEColumn)

            _USERDATZUIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUEINFOCONDPARAM", Me.Table("USERDATZUIDBER", "VALUEINFOCONDPARAM"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_VALUEINFOCONDPARAMColumn)

            ' Last column added; a new view column needs a field assignment and an Add here, plus
            ' a matching accessor and row-view property.
            _USERDATZUIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("USERDATZUIDBER_VALUEDB", Me.Table("USERDATZUIDBER", "VALUEDB"), Nothing, Nothing)
            Me.Columns.Add(_USERDATZUIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' Returns the column CreateColumns assigned; the row view's properties read through these
        ''' accessors, so they rely on CreateColumns having run.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the value side follow the same pattern as the ID side, one per column
        ''' added in CreateColumns.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property USERDATZUIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _USERDATZUIDBER_VALUEDBColumn
            End Get
        End Property

        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
            ' Only forwards to the base; no view-specific handling is added.
            MyBase.AddLoadedHandler(loadable)
        End Sub

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast throws InvalidCastException if the inner row is not a USERDATZUIDBERRow,
            ' so only rows of this table can be wrapped.
            Return New USERDATZUIDBERRowView(Me, DirectCast(innerRow, USERDATZUIDBERView.USERDATZUIDBERTable.USERDATZUIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Reports the row-view type, not the table's row type, to code that asks the view
                ' what its rows are.
                Return GetType(USERDATZUIDBERView.USERDATZUIDBERRowView)
            End Get
        End Property


        Partial Public Class USERDATZUIDBERTable
            Inherits ModelTable

            Public Sub New(parentTable As ModelTable)
                ' With a Nothing parentTable the base constructor builds a standalone status view;
                ' otherwise the document and status view come from the parent.
                MyBase.New("USERDATZUIDBER", parentTable)

                ' The PKEY column is the one flagged as primary key.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

                ' The only integer column; its presence is what InitClass checks for.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

                IDColumn = New ModelColumn(Of String)("ID", Nothing)

                IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)

                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)

                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)

                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)


                ' The Add order fixes column positions: PKEY at 0, REFPKEY at 1, IDX at 2, then
                ' IDs and values. InitClone pairs a clone's columns with this table's by these
                ' positions.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' Runs after every column is added, so the IDX check inside it finds IDX.
                InitClass()

            End Sub

            ''' <summary>
            ''' Chooses the view by what the parent row is: none gives a top-level view over this
            ''' table; a ModelRowView or a ModelRow gives a child view through parentRelation; any
            ''' other row type falls back to the base.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New USERDATZUIDBERView(Me)
                ElseIf TypeOf parentRow Is ModelRowView Then
                    Return New USERDATZUIDBERView(DirectCast(parentRow, ModelRowView), parentRelation)
                ElseIf TypeOf parentRow Is ModelRow Then
                    Return New USERDATZUIDBERView(DirectCast(parentRow, ModelRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                ' Each new row's primary-key column receives the row's ObjectIdentifier at
                ' creation, before the row is added anywhere.
                result(PrimaryKeyColumn) = result.ObjectIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row created through NewRow passes through InitRow, so it already carries
                ' its key when returned.
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' ModelTable.GetItemProperties uses this type. USERDATZUIDBERRow's properties
                    ' have the same names as the table's columns, so for binding each property
                    ' descriptor replaces the matching column descriptor.
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConstDefault
                End Get
            End Property

        End Class

        ''' <summary>
        ''' Wraps a table row for one view; its properties reach the row's data through the view's
        ''' prefixed columns rather than the table's columns.
        ''' </summary>
        Public Class USERDATZUIDBERRowView
            Inherits ModelRowView

            Public Sub New(container As USERDATZUIDBERView, innerRow As USERDATZUIDBERView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                ' The row view takes the view's own parent row, so all rows of one view share it.
                MyBase.New(container, container._parentRow, innerRow)
            End Sub

            ''' <summary>
            ''' Each property casts _container to USERDATZUIDBERView on every access and reads or
            ''' writes through the matching view column; a container of another type throws
            ''' InvalidCastException.
            ''' </summary>
            Public Property USERDATZUIDBER_ID As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_IDFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDFICColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_IDQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDQMODEColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_IDDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting this writes through USERDATZUIDBER_VALUEColumn, which CreateColumns bound to
            ''' the table's VALUE column.
            ''' </summary>
            Public Property USERDATZUIDBER_VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEFICColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property, paired with the last column CreateColumns adds.
            ''' </summary>
            Public Property USERDATZUIDBER_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERView).USERDATZUIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class USERDATZUIDBERView

        Partial Public Class USERDATZUIDBERTable

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable; each property reaches its value through the owning
            ''' table's column object held in _container, cast on every access.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the column the table constructor flags as primary key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY and IDX have no counterpart among the view's columns or the row view's
                ''' properties.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed Integer, unlike every other property here, so both directions use the
                ''' Integer forms of [Get] and [Set].
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' From ID onward, each of the ten string properties matches one USERDATZUIDBER_
                ''' column of the view.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last property, matching the last column the table constructor adds.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
