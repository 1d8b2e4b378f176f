' Defines the typed storage table behind MANDATBERView: eight columns keyed by PKEY, with REFPKEY
' and IDX alongside five string value columns, plus the nested MANDATBERRow class that reads and
' writes them. Both constructors build the column objects first, then register them with
' AddColumns and finish with InitClass, and new rows get their primary key in InitRow. CreateView
' turns this table and an optional parent row into a MANDATBERView, choosing the view constructor
' by the parent row's runtime type. Clone hands a fresh parentless instance to the base InitClone.
Imports System
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Attributes
Imports ObroFen.Validation
Imports PO7DataClassLibrary.BaseTypes.P6.ADRS.ADRSView.ADRSTable

Imports ObroFen.Interfaces

Namespace BaseTypes.P6.ADRS
    Partial Public Class MANDATBERView
        Public Class MANDATBERTable
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' The fields are ReadOnly, so only the constructors below can assign them; row
            ''' accessors and the view's CreateColumns reach the columns through these references.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Parameterless and Protected, so only this class and subclasses can call it; Clone
            ''' relies on it to get a table not tied to any ADRS parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("MANDATBER")
                ' PKEY is the only column flagged IsPKey; every string column is declared with
                ' Nothing as its default, while IDX is declared with 0.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must come after the assignments above, because it adds the fields as
                ' they stand at that moment and would otherwise add Nothing eight times.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same column setup as the protected constructor, but the base table is linked to the
            ''' given ADRSTable as its parent; any change to the column list has to be made in both
            ''' constructors.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("MANDATBER", parentTable)
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As Data.ModelTable
                ' The clone starts from the protected constructor, so it has its own fresh column
                ' objects and no parent table; whatever InitClone then carries over is decided by
                ' the base class.
                Return InitClone(New MANDATBERTable())
            End Function


            ''' <summary>
            ''' Registers the eight column fields with the base Columns collection in a fixed order,
            ''' PKEY first and VALUEDB last.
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

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' With no parent row the view covers this table on its own; otherwise the parent
                ' row's runtime type picks the typed MANDATBERView constructor, so for example an
                ' ADRSRowView parent yields New MANDATBERView(thatRowView, parentRelation).
                If parentRow Is Nothing Then
                    Return New MANDATBERView(Me)
                Else

                    If TypeOf parentRow Is ADRSView.ADRSRowView Then
                        Return New MANDATBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                    ElseIf TypeOf parentRow Is ADRSRow Then
                        Return New MANDATBERView(CType(parentRow, ADRSRow), parentRelation)
                    ElseIf TypeOf parentRow Is MANDATBERRowView Then
                        Return New MANDATBERView(CType(parentRow, MANDATBERRowView), parentRelation)
                    ElseIf TypeOf parentRow Is MANDATBERRow Then
                        Return New MANDATBERView(CType(parentRow, MANDATBERRow), parentRelation)
                    Else
                        ' Parent rows of any other type fall back to the base implementation, so
                        ' the result need not be a MANDATBERView.
                        Return MyBase.CreateView(parentRelation, parentRow)
                    End If

                End If

            End Function

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' Every new row has the table's primary key column set to its own RowIdentifier,
                ' so the row carries a key before any caller assigns one.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MANDATBERRow)
                End Get
            End Property


            Public Overrides Function NewRow() As ModelRowBase
                ' Fresh rows come from here: a MANDATBERRow tied to this table is built and passed
                ' through InitRow, so its key is filled in before the row is returned.
                Return InitRow(New MANDATBERRow(Me))
            End Function

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.TECHNIQUETABLE
                End Get
            End Property


            ''' <summary>
            ''' Typed row over MANDATBERTable; each property casts _container to MANDATBERTable and
            ''' passes the matching column field to the base Get or Set, so a row whose container is
            ''' not a MANDATBERTable throws InvalidCastException.
            ''' </summary>
            Public Class MANDATBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As MANDATBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column, and its column is declared with a default of 0
                ''' instead of Nothing.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.[Set](CType(_container, MANDATBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(_container, MANDATBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](CType(_container, MANDATBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class


        End Class
    End Class
End Namespace
