' Binds a document table of string values to a view. The nested UIDERLIDBERTable owns eight raw
' columns, and its CreateView picks the matching view constructor from the runtime type of the
' parent row. The view's CreateColumns wraps five of those table columns, which are then reached
' through the read-only column properties. NewRow wraps each inner table row in a
' UIDERLIDBERRowView, whose properties read and write through the view's columns, so those columns
' must exist before any row view property is used.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.DOKU


    ''' <summary>
    ''' A view in the "DOKU_UIDERLIDBER" slot that re-exposes the value columns of UIDERLIDBERTable
    ''' under prefixed names, either as a root view or as a child of a parent row.
    ''' </summary>
    Public Class UIDERLIDBERView
        Inherits Global.ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five fields are assigned only in CreateColumns, so they, and the properties that
        ''' return them, stay Nothing until the base class has run CreateColumns.
        ''' </summary>
        Protected _UIDERLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UIDERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UIDERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UIDERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UIDERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Root view over a given table; every constructor passes the same name "DOKU_UIDERLIDBER"
        ''' to the base, so they differ only in what the view hangs off.
        ''' </summary>
        Sub New(mt As UIDERLIDBERTable)
            MyBase.New("DOKU_UIDERLIDBER", mt)
        End Sub

        ''' <summary>
        ''' The parent-row overloads differ only in parameter type, which lets
        ''' UIDERLIDBERTable.CreateView pass a strongly typed row; each forwards the row and
        ''' relation to the base unchanged.
        ''' </summary>
        Sub New(parentRow As DOKUView.DOKURowView, relation As ModelRelation)
            MyBase.New("DOKU_UIDERLIDBER", parentRow, relation)
        End Sub

        Sub New(parentRow As DOKUView.DOKUTable.DOKURow, relation As ModelRelation)
            MyBase.New("DOKU_UIDERLIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Parent can be a row of this same kind, so views of this type can nest under one another
        ''' through a relation.
        ''' </summary>
        Sub New(parentRow As UIDERLIDBERRowView, relation As ModelRelation)
            MyBase.New("DOKU_UIDERLIDBER", parentRow, relation)
        End Sub

        Sub New(parentRow As UIDERLIDBERTable.UIDERLIDBERRow, relation As ModelRelation)
            MyBase.New("DOKU_UIDERLIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Looks up the table by the name "UIDERLIDBER", and that lookup result must be a
        ''' UIDERLIDBERTable. Each view column is named "UIDERLIDBER_" plus the source table column
        ''' name, for example VALUEFIC becomes "UIDERLIDBER_VALUEFIC". PKEY, REFPKEY and IDX are not
        ''' exposed by the view, and the remaining five are added in table order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As UIDERLIDBERTable = Tables("UIDERLIDBER")
            _UIDERLIDBER_VALUEColumn = New ModelColumn(Of String, String)("UIDERLIDBER_VALUE", t.VALUEColumn)
            Columns.Add(_UIDERLIDBER_VALUEColumn)

            _UIDERLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("UIDERLIDBER_VALUEFIC", t.VALUEFICColumn)
            Columns.Add(_UIDERLIDBER_VALUEFICColumn)

            _UIDERLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDERLIDBER_VALUEQMODE", t.VALUEQMODEColumn)
            Columns.Add(_UIDERLIDBER_VALUEQMODEColumn)

            _UIDERLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDERLIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UIDERLIDBER_VALUEINFOCONDPARAMColumn)

            _UIDERLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("UIDERLIDBER_VALUEDB", t.VALUEDBColumn)
            Columns.Add(_UIDERLIDBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' The column properties return the fields filled by CreateColumns; UIDERLIDBERRowView
        ''' reads through them, so renaming one means changing the matching row view property too.
        ''' </summary>
        Public ReadOnly Property UIDERLIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDERLIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UIDERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UIDERLIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UIDERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UIDERLIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UIDERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UIDERLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UIDERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UIDERLIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a row view bound to this view; DirectCast throws
        ''' InvalidCastException if the inner row is not a UIDERLIDBERRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New UIDERLIDBERRowView(Me, DirectCast(innerRow, UIDERLIDBERTable.UIDERLIDBERRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UIDERLIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the raw data, a key, a reference key, an integer index and five string values,
        ''' registered under the name "UIDERLIDBER".
        ''' </summary>
        Public Class UIDERLIDBERTable
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; InitRow fills the primary key column of each
            ''' new row with its row identifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Parameterless and protected, so Clone can build a table without a parent; both
            ''' constructors call AddColumns before InitClass, and that order should stay the same
            ''' in both.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UIDERLIDBER")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As DOKUView.DOKUTable)
                MyBase.New("UIDERLIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Passes a fresh, parentless instance to InitClone and returns its result, so the
            ''' clone gets the same eight columns from its own constructor.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New UIDERLIDBERTable())
            End Function

            ''' <summary>
            ''' The column fields are per-instance ReadOnly objects, so each table registers its own
            ''' column instances, in the order key, reference key, index and then the values.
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
            ''' Chooses the view constructor by parent type. Nothing gives a root view over this
            ''' table; a DOKU row or row view, or a row or row view of this type, gives a child view
            ''' under the given relation. Any other parent falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As Global.ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New UIDERLIDBERView(Me)
                ElseIf TypeOf parentRow Is DOKUView.DOKURowView Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, DOKUView.DOKURowView), parentRelation)
                ElseIf TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)
                ElseIf TypeOf parentRow Is UIDERLIDBERRowView Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, UIDERLIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is UIDERLIDBERTable.UIDERLIDBERRow Then
                    Return New UIDERLIDBERView(DirectCast(parentRow, UIDERLIDBERTable.UIDERLIDBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the primary key to the row's own identifier, so a new row has a key without the
            ''' caller supplying one.
            ''' </summary>
            Protected Overloads Overrides Function InitRow(ByVal result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Each row created here goes through InitRow, so it already carries its key when
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UIDERLIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UIDERLIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a document table; the other member used for rows is RowType.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Document
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to UIDERLIDBERTable on every access to reach the
            ''' column objects, so a row only works inside a container of that type.
            ''' </summary>
            Public Class UIDERLIDBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UIDERLIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string column, read and written as Integer.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, UIDERLIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(Of Integer)(DirectCast(_container, UIDERLIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, UIDERLIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class UIDERLIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName differs from the property name here: UIDERLIDBER_VALUE is shown as
            ''' "UIDERLIDBER_DESC", while the next three are shown under their plain table column
            ''' names.
            ''' </summary>
            <DisplayName("UIDERLIDBER_DESC")>
            Public Property UIDERLIDBER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property UIDERLIDBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEFICColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property UIDERLIDBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEQMODEColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property UIDERLIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' UIDERLIDBER_VALUEDB, not UIDERLIDBER_VALUE, carries the display name "UIDERLIDBER".
            ''' </summary>
            <DisplayName("UIDERLIDBER")>
            Public Property UIDERLIDBER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEDBColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, UIDERLIDBERView).UIDERLIDBER_VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
