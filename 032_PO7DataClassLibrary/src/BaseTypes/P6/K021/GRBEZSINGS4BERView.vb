' Defines a table, its row class, a view over that table and the view's row wrapper for the
' GRBEZSINGS4BER data under K021. The nested table registers eight typed columns, gives each row
' made by NewRow a primary key taken from its row identifier, and builds views in CreateView,
' picking a view constructor by the runtime type of the parent row. The view, named
' K021_GRBEZSINGS4BER, looks up the GRBEZSINGS4BER table in CreateColumns and wraps only its five
' VALUE columns in prefixed view columns. Rows pass from table to view through the view's NewRow,
' which wraps each table row in a GRBEZSINGS4BERRowView whose properties read and write through
' those view columns.
Option Strict On

Imports PO7DataClassLibrary.BaseTypes.P6.K021
Imports ObroFen
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Exceptions

Namespace BaseTypes.P6.K021

    ''' <summary>
    ''' The five protected column fields stay Nothing until CreateColumns runs, so the read-only
    ''' column properties below and every accessor of GRBEZSINGS4BERRowView depend on that call
    ''' having happened first.
    ''' </summary>
    Public Class GRBEZSINGS4BERView ' Klasse für Tabellen-Spalteninfo
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Typ Offset
        ''' </summary>
        Protected _GRBEZSINGS4BER_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typ Offset
        ''' </summary>
        Protected _GRBEZSINGS4BER_VALUEFICColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typ Offset
        ''' </summary>
        Protected _GRBEZSINGS4BER_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typ Offset
        ''' </summary>
        Protected _GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Typ Offset
        ''' </summary>
        Protected _GRBEZSINGS4BER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over a table with no parent row and no relation; all five
        ''' constructors pass the same view name K021_GRBEZSINGS4BER to the base.
        ''' </summary>
        Public Sub New(mt As GRBEZSINGS4BERTable)
            MyBase.New("K021_GRBEZSINGS4BER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parameter type, which lets
        ''' CreateView call a matching overload after its TypeOf checks; each passes the row and
        ''' relation unchanged to the base.
        ''' </summary>
        Public Sub New(parentRow As K021View.K021RowView,
                       relation As ModelRelation)
            MyBase.New("K021_GRBEZSINGS4BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As K021View.K021Table.K021Row,
                       relation As ModelRelation)
            MyBase.New("K021_GRBEZSINGS4BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As GRBEZSINGS4BERRowView,
                       relation As ModelRelation)
            MyBase.New("K021_GRBEZSINGS4BER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As GRBEZSINGS4BERTable.GRBEZSINGS4BERRow,
                       relation As ModelRelation)
            MyBase.New("K021_GRBEZSINGS4BER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Fetches the table stored under the key GRBEZSINGS4BER and derives one view column from
        ''' each of its VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns; PKEY,
        ''' REFPKEY and IDX get no view column. DirectCast throws InvalidCastException if the entry
        ''' under that key is some other table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim kt As GRBEZSINGS4BERTable = DirectCast(_tables.Value("GRBEZSINGS4BER"), GRBEZSINGS4BERTable)

            ' Each view column name is the table column name with the prefix GRBEZSINGS4BER_, for
            ' example VALUEFIC becomes GRBEZSINGS4BER_VALUEFIC; the field is assigned before
            ' Columns.Add, so the field and the collection hold the same instance.
            _GRBEZSINGS4BER_VALUEColumn = New ModelColumn(Of String, String)("GRBEZSINGS4BER_VALUE", DirectCast(kt.VALUEColumn, ModelColumn), Nothing, Nothing)
            Columns.Add(_GRBEZSINGS4BER_VALUEColumn)
            _GRBEZSINGS4BER_VALUEFICColumn = New ModelColumn(Of String, String)("GRBEZSINGS4BER_VALUEFIC", DirectCast(kt.VALUEFICColumn, ModelColumn), Nothing, Nothing)
            Columns.Add(_GRBEZSINGS4BER_VALUEFICColumn)
            _GRBEZSINGS4BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("GRBEZSINGS4BER_VALUEQMODE", DirectCast(kt.VALUEQMODEColumn, ModelColumn), Nothing, Nothing)
            Columns.Add(_GRBEZSINGS4BER_VALUEQMODEColumn)
            _GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("GRBEZSINGS4BER_VALUEINFOCONDPARAM", DirectCast(kt.VALUEINFOCONDPARAMColumn, ModelColumn), Nothing, Nothing)
            Columns.Add(_GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn)
            _GRBEZSINGS4BER_VALUEDBColumn = New ModelColumn(Of String, String)("GRBEZSINGS4BER_VALUEDB", DirectCast(kt.VALUEDBColumn, ModelColumn), Nothing, Nothing)
            Columns.Add(_GRBEZSINGS4BER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These getters only hand back the fields; before CreateColumns has run they return
        ''' Nothing.
        ''' </summary>
        Public ReadOnly Property GRBEZSINGS4BER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZSINGS4BER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZSINGS4BER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZSINGS4BER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZSINGS4BER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZSINGS4BER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GRBEZSINGS4BER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GRBEZSINGS4BER_VALUEDBColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a table row in a row view bound to this view; CType throws InvalidCastException if
        ''' the inner row is not a GRBEZSINGS4BERRow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New GRBEZSINGS4BERRowView(Me, CType(innerRow, GRBEZSINGS4BERTable.GRBEZSINGS4BERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type NewRow produces, so the two must name the same class.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GRBEZSINGS4BERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Tabelle K021
        ''' </summary>
        Partial Public Class GRBEZSINGS4BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' 1. Primärschlüssel
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' 2. Referenz auf PKEY der oberen Ebene
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' 3. Index innerhalb Workset 
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
            ''' <summary>
            ''' Typ Offset
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            ''' <summary>
            ''' Typ Offset
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            ''' <summary>
            ''' Typ Offset
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            ''' <summary>
            ''' Typ Offset
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            ''' <summary>
            ''' Typ Offset
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' VB runs the ReadOnly column field initializers after MyBase.New and before the rest
            ''' of the body, so all eight columns exist when AddColumns registers them; InitClass is
            ''' called last and therefore sees the full Columns collection. This parameterless form
            ''' has no parent table and is the one Clone uses.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GRBEZSINGS4BER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same sequence as the parameterless constructor, except that the base also receives
            ''' the K021 parent table.
            ''' </summary>
            Public Sub New(parentTable As K021View.K021Table)
                MyBase.New("GRBEZSINGS4BER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a fresh parentless instance, which creates its own new column objects, to the
            ''' base InitClone and returns that result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRBEZSINGS4BERTable)
            End Function

            ''' <summary>
            ''' Registers the columns in their numbered order: the key PKEY, the parent reference
            ''' REFPKEY, the index IDX, then the five VALUE columns that the view wraps.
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
            ''' The TypeOf checks run top to bottom and the first match wins; a parent row matching
            ''' none of the four listed types falls back to the base CreateView. Example: a K021Row
            ''' parent with relation r yields New GRBEZSINGS4BERView(row, r), while a parentRow of
            ''' Nothing yields a table-bound view and parentRelation is ignored.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New GRBEZSINGS4BERView(Me) ' Keine ParentRow -> somit auch kein Relation
                ElseIf TypeOf parentRow Is K021View.K021RowView Then
                    Return New GRBEZSINGS4BERView(DirectCast(parentRow, K021View.K021RowView), parentRelation)
                ElseIf TypeOf parentRow Is K021View.K021Table.K021Row Then
                    Return New GRBEZSINGS4BERView(DirectCast(parentRow, K021View.K021Table.K021Row), parentRelation)
                ElseIf TypeOf parentRow Is GRBEZSINGS4BERRowView Then
                    Return New GRBEZSINGS4BERView(DirectCast(parentRow, GRBEZSINGS4BERRowView), parentRelation)
                ElseIf TypeOf parentRow Is GRBEZSINGS4BERTable.GRBEZSINGS4BERRow Then
                    Return New GRBEZSINGS4BERView(DirectCast(parentRow, GRBEZSINGS4BERTable.GRBEZSINGS4BERRow), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Seeds the base class's primary-key column with the row's RowIdentifier, so each row
            ''' built through NewRow starts with a key; PKEYColumn is the only column in this table
            ''' flagged IsPKey.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creation and key assignment happen together here; constructing a
                ' GRBEZSINGS4BERRow directly skips InitRow.
                Return InitRow(New GRBEZSINGS4BERTable.GRBEZSINGS4BERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GRBEZSINGS4BERTable.GRBEZSINGS4BERRow)
                End Get
            End Property

            ''' <summary>
            ''' This table always reports DataTable as its kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Row zur Table K021
            ''' </summary>
            Partial Public Class GRBEZSINGS4BERRow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' A row only works inside a GRBEZSINGS4BERTable, because every property casts
                ''' _container to that type to find its column.
                ''' </summary>
                Public Sub New(table As GRBEZSINGS4BERTable)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' 1. Primärschlüssel
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Reads go through the base Get with the owning table's column; DirectCast
                        ' throws InvalidCastException if the row sits in a container of another
                        ' type, and a Nothing container fails on the member access.
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' 2. Referenz auf PKEY der oberen Ebene
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' 3. Index innerhalb Workset 
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        ' IDX is the only Int32 column; the other seven are strings, so its getter
                        ' and setter carry Int32 values.
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typ Offset
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typ Offset
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typ Offset
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typ Offset
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typ Offset
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        ' Same pattern as the other properties: the column object comes from the
                        ' owning table, not from a field on the row.
                        Return [Get](DirectCast(_container, GRBEZSINGS4BERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, GRBEZSINGS4BERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class
        ''' <summary>
        ''' Klasse um WOS-Datenfelder anzeigbar darzustellen
        ''' </summary>
        Public Class GRBEZSINGS4BERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the caption shown by components that read System.ComponentModel
            ''' attributes; this property is captioned GRBEZSINGS4BER_DESC, while the next three
            ''' reuse their table column names as captions.
            ''' </summary>
            <System.ComponentModel.DisplayName("GRBEZSINGS4BER_DESC")>
            Public Property GRBEZSINGS4BER_VALUE As String
                Get
                    ' Row-view accessors cast _container to GRBEZSINGS4BERView and pass its view
                    ' column to the base Get or Set; if CreateColumns has not yet run, the column
                    ' passed is Nothing.
                    Return [Get](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property GRBEZSINGS4BER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property GRBEZSINGS4BER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property GRBEZSINGS4BER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Captioned GRBEZSINGS4BER rather than with its table column name VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("GRBEZSINGS4BER")>
            Public Property GRBEZSINGS4BER_VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(_container, GRBEZSINGS4BERView).GRBEZSINGS4BER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
