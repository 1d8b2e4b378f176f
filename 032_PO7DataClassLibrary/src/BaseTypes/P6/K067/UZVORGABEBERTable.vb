' Defines the table behind the UZVORGABEBER view: eight typed columns, a row class, and how new
' rows and child views are produced. Both constructors flag PKEYColumn as key, register the
' columns and call InitClass, and Clone reuses the parameterless constructor. NewRow runs each new
' row through InitRow, which seeds the primary key from the row identifier. CreateView picks a
' UZVORGABEBERView constructor from the runtime type of the parent row.
Option Explicit On
Option Infer On
Option Strict On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K067

    Partial Public Class UZVORGABEBERView


        ''' <summary>
        ''' The view file fetches this table again with Tables("UZVORGABEBER"), so the name passed
        ''' to MyBase.New here and that lookup string must stay equal.
        ''' </summary>
        Public Class UZVORGABEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            'START UCScriptReplace: TABLEDEFINITION
            Protected Sub New()
                ' Builds a table without a parent table; Clone uses it to get an empty instance of
                ' the same type.
                MyBase.New("UZVORGABEBER")

                ' VB runs the field initializers right after MyBase.New, so PKEYColumn already
                ' exists here; it is flagged as key before AddColumns puts it into Columns and
                ' before InitClass runs.
                PKEYColumn.IsPKey = True
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Used when the table is created under a K067Table parent; it repeats the same three
            ''' steps as the parameterless constructor, so a change to one must be copied to the
            ''' other.
            ''' </summary>
            Public Sub New(ByVal parentTable As K067View.K067Table)
                MyBase.New("UZVORGABEBER", parentTable)

                PKEYColumn.IsPKey = True
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected constructor, so it gets new column objects of its
            ''' own before the inherited InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New UZVORGABEBERTable)
            End Function

            ''' <summary>
            ''' Registers the eight columns in a fixed order with PKEYColumn first; the view wraps
            ''' only the last five, so PKEY, REFPKEY and IDX are reachable through the table row but
            ''' not through the view row.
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
            ''' Nothing gives a view directly over this table; the two K067 types and the two
            ''' UZVORGABEBER types each go to the matching UZVORGABEBERView overload together with
            ''' parentRelation, and any other type falls back to the base. For example, a
            ''' K067RowView parent yields New UZVORGABEBERView(K067RowView, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New UZVORGABEBERView(Me)
                ElseIf TypeOf parentRow Is K067View.K067RowView Then
                    Return New UZVORGABEBERView(CType(parentRow, K067View.K067RowView), parentRelation)
                ElseIf TypeOf parentRow Is K067View.K067Table.K067Row Then
                    Return New UZVORGABEBERView(CType(parentRow, K067View.K067Table.K067Row), parentRelation)
                ElseIf TypeOf parentRow Is UZVORGABEBERRowView Then
                    Return New UZVORGABEBERView(CType(parentRow, UZVORGABEBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is UZVORGABEBERTable.UZVORGABEBERRow Then
                    Return New UZVORGABEBERView(CType(parentRow, UZVORGABEBERTable.UZVORGABEBERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' These fields are created with each table instance, so every table, a clone included,
            ''' owns separate column objects; IDX is the only Int32 column and the rest hold
            ''' strings.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing)
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            'STOP UCScriptReplace: TABLEDEFINITION

            'START UCScriptReplace: ROWCLASS
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets its RowIdentifier written into PrimaryKeyColumn, so it has a
                ' key value before any caller assigns one.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows should be created here rather than with New UZVORGABEBERRow, because only this
            ''' path runs InitRow and seeds the key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZVORGABEBERRow(Me))
            End Function

            ''' <summary>
            ''' RowType and TableKind are fixed answers to the base class: rows are UZVORGABEBERRow
            ''' and the table reports itself as a list table.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(UZVORGABEBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ListTable
                End Get
            End Property
            ''' <summary>
            ''' Each property casts the inherited _container to UZVORGABEBERTable and passes the
            ''' matching column object to [Get] or [Set]; a row whose container is another table
            ''' type fails with InvalidCastException.
            ''' </summary>
            Public Class UZVORGABEBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UZVORGABEBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Int32
                    Get
                        Return [Get](Of Int32)(DirectCast(_container, UZVORGABEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](Of Int32)(DirectCast(_container, UZVORGABEBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, UZVORGABEBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
            'STOP UCScriptReplace: ROWCLASS
        End Class
    End Class

End Namespace
