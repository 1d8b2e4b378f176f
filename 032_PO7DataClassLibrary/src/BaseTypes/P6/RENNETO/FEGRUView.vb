' Defines a model table for FEGRU records and a view that shows five of its string columns under
' names prefixed with FEGRU_. The table owns all the columns and builds typed FEGRURow objects
' whose key comes from the row identifier. It also picks a view constructor from the runtime type
' of a parent row. The view builds its columns in CreateColumns by wrapping the table's columns.
' It wraps each inner table row in a FEGRURowView, whose properties read and write through those
' view columns. A view can sit under a RENNETO row or under another FEGRU row, given either as a
' table row or as a row view.
Option Explicit On
Option Infer On
Option Strict On

Imports System.ComponentModel

Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Auxiliary
Imports ObroFen.Data.DynamicQuery
Imports ObroFen.Types
Imports ObroFen.Data.ChangeTracking

Imports PO7DataClassLibrary.FunctionLib.Common

Namespace BaseTypes.P6.RENNETO

    ''' <summary>
    ''' View named "RENNETO_FEGRU" over the FEGRU sub-detail table. It exposes only the five value
    ''' columns; PKEY, REFPKEY and IDX stay on the table and are not view columns.
    ''' </summary>
    Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Declaration"

        ''' <summary>
        ''' Backing fields for the view columns are assigned only in CreateColumns and stay Nothing
        ''' until it runs. The FEGRURowView properties read these fields directly, not the public
        ''' properties.
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Builds a view straight over the given table with no parent row. CreateView uses this
        ''' form when it gets no parent row.
        ''' </summary>
        Public Sub New(mt As FEGRUView.FEGRUTable)
            MyBase.New("RENNETO_FEGRU", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view under a RENNETO row view through the given relation. Every
        ''' constructor passes the same view name, so every variant is named RENNETO_FEGRU.
        ''' </summary>
        Public Sub New(parentRow As RENNETOView.RENNETORowView, relation As ModelRelation)
            MyBase.New("RENNETO_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view form, but the parent is a plain RENNETO table row.
        ''' </summary>
        Public Sub New(parentRow As RENNETOView.RENNETOTable.RENNETORow, relation As ModelRelation)
            MyBase.New("RENNETO_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A FEGRU row view can itself be the parent, so FEGRU views can nest under FEGRU rows
        ''' through a relation.
        ''' </summary>
        Public Sub New(parentRow As FEGRUView.FEGRURowView, relation As ModelRelation)
            MyBase.New("RENNETO_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Nesting form whose parent is a plain FEGRU table row, not its row view.
        ''' </summary>
        Public Sub New(parentRow As FEGRUView.FEGRUTable.FEGRURow, relation As ModelRelation)
            MyBase.New("RENNETO_FEGRU", parentRow, relation)
        End Sub

#Region "Create Columns"

        ''' <summary>
        ''' Looks up the table stored under FEGRU and wraps five of its columns, each given a FEGRU_
        ''' prefix; for example, VALUE becomes FEGRU_VALUE. DirectCast throws InvalidCastException
        ''' if that entry is not a FEGRUTable. The order of the Add calls fixes the view's column
        ''' order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            With DirectCast(_tables.Value("FEGRU"), FEGRUTable)
                _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", .VALUEColumn)
                MyBase.Columns.Add(_FEGRU_VALUEColumn)

                _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", .VALUEFICColumn)
                MyBase.Columns.Add(_FEGRU_VALUEFICColumn)

                _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", .VALUEQMODEColumn)
                MyBase.Columns.Add(_FEGRU_VALUEQMODEColumn)

                _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

                _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", .VALUEDBColumn)
                MyBase.Columns.Add(_FEGRU_VALUEDBColumn)

            End With
        End Sub

#End Region

#Region "Properties"

        'FEGRU
        Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FEGRU_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._FEGRU_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FEGRU_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._FEGRU_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "GetRowView"

        ''' <summary>
        ''' Wraps an inner table row in a typed row view. CType throws InvalidCastException if the
        ''' row is not a FEGRURow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports FEGRURowView as the row type, which matches what NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

        ''' <summary>
        ''' Table that holds all eight FEGRU columns, including the key and link columns that the
        ''' view leaves out.
        ''' </summary>
        Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' VB runs these field initializers after MyBase.New returns and before the rest of the
            ''' constructor body, so AddColumns always sees the fields set. PKEY is the only column
            ''' flagged as key.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {
                        .IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only column here that is not a string.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Parameterless form used by Clone. It builds a table with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table under a RENNETO table. Both constructors register the columns
            ''' before calling InitClass.
            ''' </summary>
            Public Sub New(parentTable As RENNETOView.RENNETOTable)
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Makes the copy by passing a fresh parentless table, built by the protected
            ''' constructor, to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUTable())
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order: first the three key and link columns, then
            ''' the five value columns.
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
            ''' Chooses a view constructor from the runtime type of parentRow. Nothing gives a view
            ''' over this table and ignores parentRelation. Each of the four known row types gives a
            ''' child view through parentRelation. Any other row type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETORowView Then
                    Return New FEGRUView(DirectCast(parentRow, RENNETOView.RENNETORowView), parentRelation)
                ElseIf TypeOf parentRow Is RENNETOView.RENNETOTable.RENNETORow Then
                    Return New FEGRUView(DirectCast(parentRow, RENNETOView.RENNETOTable.RENNETORow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column. A row from NewRow
            ''' therefore already has a key value before callers set any other field.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result

            End Function

            ''' <summary>
            ''' Builds a FEGRURow bound to this table and passes it through InitRow, so callers
            ''' never get a row without a key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a sub-detail table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubDetail
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties read and write the table's columns. Each accessor casts
            ''' _container to FEGRUTable, so a row whose container is some other table type throws
            ''' InvalidCastException on access.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is typed Integer, unlike the other row properties.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, FEGRUTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The five value properties below are the columns that the view wraps; the view
                ''' exposes them under FEGRU_ names.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, FEGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class FEGRURowView
            Inherits ModelRowView

#Region "FEGRU"

            ''' <summary>
            ''' Each row view property fetches the column from the view's backing field and casts it
            ''' from ModelColumn(Of String, String) to ModelColumn(Of String) before reading or
            ''' writing. This property carries the display name FEGRU_DESC instead of its own name.
            ''' </summary>
            <DisplayName("FEGRU_DESC")> Public Property FEGRU_VALUE As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView)._FEGRU_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, FEGRUView)._FEGRU_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The display names on this property and the next two drop the FEGRU_ prefix and match
            ''' the table column names.
            ''' </summary>
            <DisplayName("VALUEFIC")> Public Property FEGRU_VALUEFIC As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView)._FEGRU_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, FEGRUView)._FEGRU_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> Public Property FEGRU_VALUEQMODE As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView)._FEGRU_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, FEGRUView)._FEGRU_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> Public Property FEGRU_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView)._FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, FEGRUView)._FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' This property's display name is FEGRU, while FEGRU_VALUE carries FEGRU_DESC.
            ''' Anything that shows display names lists these two under those labels.
            ''' </summary>
            <DisplayName("FEGRU")> Public Property FEGRU_VALUEDB As String
                Get
                    Return Me.Get(CType(CType(_container, FEGRUView)._FEGRU_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(CType(CType(_container, FEGRUView)._FEGRU_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

End Namespace
