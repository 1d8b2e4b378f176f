' Defines the storage table behind FEGRUBERView, its typed row class, and the typed properties of
' FEGRUBERRowView. FEGRUBERTable registers eight columns under the table name "FEGRUBER" and can
' be created under a BIBLView.BIBLTable parent. Every row made through NewRow has its primary key
' filled from its row identifier. CreateView picks a FEGRUBERView constructor from the runtime
' type of the parent row. FEGRUBERRowView does not use the table columns directly: it reads and
' writes through the FEGRUBER_* columns that FEGRUBERView.CreateColumns creates.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Interfaces
Imports ObroFen.Collections

Namespace BaseTypes.PI.BIBL
    Partial Public Class FEGRUBERView
        ''' <summary>
        ''' Typed table with one string primary key, one integer column and six further string
        ''' columns.
        ''' </summary>
        Public Class FEGRUBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Creates a table with no parent table, which Clone uses. AddColumns runs before
            ''' InitClass, so all eight columns are already in Columns when InitClass is called.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRUBER")
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Creates the table under a BIBL parent table, with the same column setup as the
            ''' protected constructor.
            ''' </summary>
            Public Sub New(parentTable As BIBLView.BIBLTable)
                MyBase.New("FEGRUBER", parentTable)
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a new, empty, parentless FEGRUBERTable to InitClone, so the copy is this table
            ''' type and has all eight columns. Anything else that is copied depends on the base
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUBERTable())
            End Function

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey. InitRow fills it when a row is created.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' IDX is the only Integer column; the other seven are strings.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Any new column field must also be added here, or Columns will not contain it.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Uses the runtime type of parentRow to pick a typed FEGRUBERView constructor. For
            ''' example, a BIBLView.BIBLTable.BIBLRow parent leads to the (BIBLRow, relation)
            ''' constructor, which gives a view named "BIBL_FEGRUBER". Any other parent type goes to
            ''' the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent gives a view over the whole table, and parentRelation is not
                ' used in that case.
                If (parentRow Is Nothing) Then
                    Return New FEGRUBERView(Me)
                ElseIf TypeOf (parentRow) Is BIBLView.BIBLRowView Then
                    ' Each cast matches the type test just above it, so these CType calls cannot
                    ' fail.
                    Return New FEGRUBERView(CType(parentRow, BIBLView.BIBLRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BIBLView.BIBLTable.BIBLRow Then
                    Return New FEGRUBERView(CType(parentRow, BIBLView.BIBLTable.BIBLRow), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRUBERView.FEGRUBERRowView Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Sets the primary key column of each new row to that row's RowIdentifier. With PKEY
            ''' as the IsPKey column, a new row starts out with PKEY equal to its identifier, with
            ''' no value needed from the caller.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Rows are built with this table as their container and then passed through InitRow,
            ''' so every row from NewRow already has its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New FEGRUBERRow(Me))
            End Function

            ''' <summary>
            ''' FEGRUBERRow is the typed row class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRUBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Always reports this table as a data table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to FEGRUBERTable and passes the matching column to
            ''' the base Get or Set. If the row's container is any other type, CType throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class FEGRUBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FEGRUBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the only property of type Integer; it goes through IDXColumn.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, FEGRUBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, FEGRUBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        Partial Public Class FEGRUBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The DisplayName labels here do not always match the property names. FEGRUBER_VALUE
            ''' is labelled "FEGRUBER_DESC" and FEGRUBER_VALUEDB is labelled "FEGRUBER". Consumers
            ''' that read DisplayName, such as data-bound grids, show these labels.
            ''' </summary>
            <DisplayName("FEGRUBER_DESC")>
            Public Property FEGRUBER_VALUE As String
                Get
                    ' Casts _container to FEGRUBERView and uses its view column, which
                    ' CreateColumns maps to the table's VALUEColumn. The cast fails if the row
                    ' view belongs to a different kind of view.
                    Return [Get](CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FEGRUBERView).FEGRUBER_VALUEColumn, value)
                End Set
            End Property
            <DisplayName("VALUEFIC")>
            Public Property FEGRUBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FEGRUBERView).FEGRUBER_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("VALUEQMODE")>
            Public Property FEGRUBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRUBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reads and writes the table's VALUEDB value through the view column
            ''' FEGRUBER_VALUEDBColumn.
            ''' </summary>
            <DisplayName("FEGRUBER")>
            Public Property FEGRUBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, FEGRUBERView).FEGRUBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
