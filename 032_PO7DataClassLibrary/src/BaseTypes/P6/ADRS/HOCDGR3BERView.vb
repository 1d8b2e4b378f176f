' Presents the rows of a reference table through a view whose columns are renamed for display.
' Each row holds a key, a parent-key reference, an index and five string values. The nested table
' class declares the storage columns, fixes their order and gives every new row a primary key from
' its row identifier. The outer view wraps five of those columns under names prefixed with
' "HOCDGR3BER_", and its row view exposes them as properties with display names. A view is built
' either over the table alone or under a parent row and relation, and CreateView picks the
' constructor from the parent row's runtime type.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Utils


Namespace BaseTypes.P6.ADRS

    Partial Public Class HOCDGR3BERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These five view-column fields stay Nothing until CreateColumns runs. Each wraps one of
        ''' the inner table's String columns, and the read-only properties below return them
        ''' unchanged.
        ''' </summary>
        Protected _HOCDGR3BER_VALUEColumn As ModelColumn(Of String, String)

        Protected _HOCDGR3BER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _HOCDGR3BER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _HOCDGR3BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _HOCDGR3BER_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Builds a view over the table with no parent row; CreateView takes this path when it is
        ''' given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As HOCDGR3BERView.HOCDGR3BERTable)
            MyBase.New("ADRS_HOCDGR3BER", mt)
        End Sub

        ''' <summary>
        ''' The four parent constructors pass the same view name "ADRS_HOCDGR3BER" to the base with
        ''' the parent row and relation. They differ only in the parent type they accept, one for
        ''' each TypeOf branch in CreateView.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_HOCDGR3BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_HOCDGR3BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HOCDGR3BERView.HOCDGR3BERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_HOCDGR3BER", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_HOCDGR3BER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Finds the inner table in _tables under "HOCDGR3BER", the name the table constructors
        ''' give their base. The CType throws InvalidCastException if that entry is not a
        ''' HOCDGR3BERTable.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim innerTable As HOCDGR3BERView.HOCDGR3BERTable = CType(_tables.Value("HOCDGR3BER"), HOCDGR3BERView.HOCDGR3BERTable)

            ' Each view column is named by putting "HOCDGR3BER_" before the inner column name, so
            ' VALUE becomes HOCDGR3BER_VALUE. PKEY, REFPKEY and IDX get no view column, so they
            ' cannot be reached through this view's columns.
            _HOCDGR3BER_VALUEColumn = New ModelColumn(Of String, String)("HOCDGR3BER_VALUE", innerTable.VALUEColumn)
            Me.Columns.Add(_HOCDGR3BER_VALUEColumn)

            _HOCDGR3BER_VALUEFICColumn = New ModelColumn(Of String, String)("HOCDGR3BER_VALUEFIC", innerTable.VALUEFICColumn)
            Me.Columns.Add(_HOCDGR3BER_VALUEFICColumn)

            _HOCDGR3BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HOCDGR3BER_VALUEQMODE", innerTable.VALUEQMODEColumn)
            Me.Columns.Add(_HOCDGR3BER_VALUEQMODEColumn)

            _HOCDGR3BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HOCDGR3BER_VALUEINFOCONDPARAM", innerTable.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_HOCDGR3BER_VALUEINFOCONDPARAMColumn)

            _HOCDGR3BER_VALUEDBColumn = New ModelColumn(Of String, String)("HOCDGR3BER_VALUEDB", innerTable.VALUEDBColumn)
            Me.Columns.Add(_HOCDGR3BER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Returns Nothing if it is read before CreateColumns has run; the other four column
        ''' properties behave the same way.
        ''' </summary>
        Public ReadOnly Property HOCDGR3BER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _HOCDGR3BER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property HOCDGR3BER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _HOCDGR3BER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property HOCDGR3BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _HOCDGR3BER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property HOCDGR3BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _HOCDGR3BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property HOCDGR3BER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _HOCDGR3BER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner row in a row view bound to this view. The cast throws if the inner row is
        ''' not a HOCDGR3BERRow, which is the type the table's NewRow creates.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New HOCDGR3BERView.HOCDGR3BERRowView(Me, CType(innerRow, HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, not the table's row type, which the nested table's own
        ''' RowType returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(HOCDGR3BERView.HOCDGR3BERRowView)
            End Get
        End Property


        ''' <summary>
        ''' Table of eight columns. The column objects are instance fields, so each table and each
        ''' clone gets its own set.
        ''' </summary>
        Public Class HOCDGR3BERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column created with IsPKey set.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")


            ''' <summary>
            ''' Field initializers run right after the MyBase.New call, so the column fields already
            ''' exist when AddColumns adds them. Columns are added before InitClass in both
            ''' constructors. This protected constructor gives Clone a table with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("HOCDGR3BER")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("HOCDGR3BER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a fresh table through the protected constructor, passes it to InitClone and
            ''' returns InitClone's result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New HOCDGR3BERView.HOCDGR3BERTable)
            End Function

            ''' <summary>
            ''' The add order sets the column order in Columns: key, parent reference, index, then
            ''' the five values. The view's CreateColumns reaches these columns through the fields,
            ''' not by position.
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
            ''' The checks run in order and the first type that matches wins. A Nothing parent gives
            ''' a view over this table alone. Any other row type goes to the base CreateView. For
            ''' example, an ADRSTable.ADRSRow parent builds the view through the constructor that
            ''' takes that type, with the given relation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New HOCDGR3BERView(Me)
                If TypeOf (parentRow) Is ADRSView.ADRSRowView Then
                    Return New HOCDGR3BERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow Then
                    Return New HOCDGR3BERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                End If
                If TypeOf (parentRow) Is HOCDGR3BERView.HOCDGR3BERRowView Then
                    Return New HOCDGR3BERView(CType(parentRow, HOCDGR3BERView.HOCDGR3BERRowView), parentRelation)
                End If
                If TypeOf (parentRow) Is HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow Then
                    Return New HOCDGR3BERView(CType(parentRow, HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary-key column, so each row from NewRow
            ''' has a key before the caller sets any value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow. A HOCDGR3BERRow built directly with its
            ''' constructor skips it and has no key assigned.
            ''' </summary>
            Public Overloads Overrides Function NewRow() As ModelRowBase
                Return InitRow(New HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(HOCDGR3BERView.HOCDGR3BERTable.HOCDGR3BERRow)
                End Get
            End Property

            ''' <summary>
            ''' The table reports its kind as Reftable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Reftable
                End Get
            End Property


            ''' <summary>
            ''' Typed row. Each property casts _container to HOCDGR3BERTable to reach the column
            ''' object, so the cast throws if the row's container is some other table type.
            ''' </summary>
            Public Class HOCDGR3BERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As HOCDGR3BERView.HOCDGR3BERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the value InitRow copied from the row identifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only property that reads and writes an Integer; the others use
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(CType(_container, HOCDGR3BERView.HOCDGR3BERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class HOCDGR3BERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each row-view property casts _container to HOCDGR3BERView and uses that view's
            ''' column. The property and its display name do not always match: this one shows as
            ''' "HOCDGR3BER_DESC".
            ''' </summary>
            <DisplayName("HOCDGR3BER_DESC")> _
            Public Property HOCDGR3BER_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The middle three display names drop the "HOCDGR3BER_" prefix and use the inner
            ''' column names.
            ''' </summary>
            <DisplayName("VALUEFIC")> _
            Public Property HOCDGR3BER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property HOCDGR3BER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property HOCDGR3BER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' HOCDGR3BER_VALUEDB is the property whose display name is just "HOCDGR3BER", not
            ''' "VALUEDB".
            ''' </summary>
            <DisplayName("HOCDGR3BER")> _
            Public Property HOCDGR3BER_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(CType(_container, HOCDGR3BERView).HOCDGR3BER_VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
