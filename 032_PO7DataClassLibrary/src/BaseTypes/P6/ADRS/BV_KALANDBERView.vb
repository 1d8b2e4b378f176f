' Adds typed string properties to the row view of BV_DTABANKBERView, and defines BV_KALANDBERView
' with its own table and row types. Every typed property reads and writes through a ModelColumn
' object that it fetches from the owning view or table via the row's _container. BV_KALANDBERTable
' registers three columns (PKEY, REFPKEY, IDX) and then calls InitClass. Its CreateView picks a
' view constructor from the runtime type of the parent row, and NewRow builds a typed row whose
' primary key is filled from the row identifier before the row is returned.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.BaseTypes
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.ADRS
    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class BV_DTABANKBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "Bauvorhaben"

            ''' <summary>
            ''' DTAWEISUNGBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAWEISUNGBER_VALUEQMODE")>
            Public Property DTAWEISUNGBER_VALUEQMODE() As String
                Get
                    ' The getter casts _container to BV_DTABANKBERView on every access and takes
                    ' the column object from it, so one column instance is shared by every row of
                    ' that view. If the row belongs to any other container type, CType throws
                    ' InvalidCastException.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' The setter writes through [Set] into the same column object the getter
                    ' reads, so a value written here is what the getter returns next.
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAWEISUNGBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAWEISUNGBER_VALUEINFOCONDPARAM")>
            Public Property DTAWEISUNGBER_VALUEINFOCONDPARAM() As String
                Get
                    ' Each prefix (DTAWEISUNGBER, DTAKOSTVERBER, DTAMNDNRBER, DTAMNDDTBER) has up
                    ' to five siblings: VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
                    ' VALUEDB. Each sibling maps to its own column on the view.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAWEISUNGBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAWEISUNGBER")>
            Public Property DTAWEISUNGBER_VALUEDB() As String
                Get
                    ' The DisplayName is the bare prefix "DTAWEISUNGBER", not the property name.
                    ' Code that finds properties through their PropertyDescriptor display name
                    ' gets VALUEDB under that prefix.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAWEISUNGBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAKOSTVERBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAKOSTVERBER_DESC")>
            Public Property DTAKOSTVERBER_VALUE() As String
                Get
                    ' The property is named DTAKOSTVERBER_VALUE, but its DisplayName is
                    ' "DTAKOSTVERBER_DESC". Lookups by property name and lookups by display name
                    ' therefore use different strings for the same column.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAKOSTVERBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAKOSTVERBER_VALUEFIC")>
            Public Property DTAKOSTVERBER_VALUEFIC() As String
                Get
                    ' The VALUEFIC property shares the summary text of the _DESC property above,
                    ' but it reads a separate column, DTAKOSTVERBER_VALUEFICColumn.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAKOSTVERBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAKOSTVERBER_VALUEQMODE")>
            Public Property DTAKOSTVERBER_VALUEQMODE() As String
                Get
                    ' Here the DisplayName equals the property name, unlike the VALUE and VALUEDB
                    ' members of the same prefix.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAKOSTVERBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAKOSTVERBER_VALUEINFOCONDPARAM")>
            Public Property DTAKOSTVERBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAKOSTVERBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAKOSTVERBER")>
            Public Property DTAKOSTVERBER_VALUEDB() As String
                Get
                    ' The DisplayName "DTAKOSTVERBER" is the bare prefix, the same pattern as
                    ' DTAWEISUNGBER_VALUEDB.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAKOSTVERBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDNRBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDNRBER_DESC")>
            Public Property DTAMNDNRBER_VALUE() As String
                Get
                    ' As with DTAKOSTVERBER_VALUE, the DisplayName ends in _DESC while the
                    ' property ends in _VALUE.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDNRBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDNRBER_VALUEFIC")>
            Public Property DTAMNDNRBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDNRBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDNRBER_VALUEQMODE")>
            Public Property DTAMNDNRBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDNRBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDNRBER_VALUEINFOCONDPARAM")>
            Public Property DTAMNDNRBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDNRBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDNRBER")>
            Public Property DTAMNDNRBER_VALUEDB() As String
                Get
                    ' The display name is again the bare prefix. Keep this pattern when adding a
                    ' prefix, so that bindings by display name stay consistent.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDNRBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDDTBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDDTBER_DESC")>
            Public Property DTAMNDDTBER_VALUE() As String
                Get
                    ' This is the fourth prefix group. It follows the same five-member layout and
                    ' the same DisplayName mismatches on VALUE and VALUEDB.
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDDTBER_DESC
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDDTBER_VALUEFIC")>
            Public Property DTAMNDDTBER_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDDTBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDDTBER_VALUEQMODE")>
            Public Property DTAMNDDTBER_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDDTBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDDTBER_VALUEINFOCONDPARAM")>
            Public Property DTAMNDDTBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DTAMNDDTBER
            ''' </summary>
            ''' <returns></returns>
            <DisplayName("DTAMNDDTBER")>
            Public Property DTAMNDDTBER_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Setting this value writes only the DTAMNDDTBER_VALUEDB column. No other
                    ' property of the row is changed here.
                    [Set](Of String)(CType(_container, BV_DTABANKBERView).DTAMNDDTBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class

    Partial Public Class BV_KALANDBERView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Builds a root view directly over a table, with no parent row. All five constructors pass
        ''' the same view name "ADRS_BV_KALANDBER" to the base class.
        ''' </summary>
        Public Sub New(mt As BV_KALANDBERTable)
            MyBase.New("ADRS_BV_KALANDBER", mt)

        End Sub

        ''' <summary>
        ''' Binds the view under an ADRS row view through the given relation. CreateView selects
        ''' this overload when the parent is an ADRSRowView.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_KALANDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same binding as the overload above, but the parent is a raw ADRSRow rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_KALANDBER", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Accepts a BV_KALANDBER row view as parent, so a relation from this table to itself can
        ''' produce a child view.
        ''' </summary>
        Public Sub New(parentRow As BV_KALANDBERView.BV_KALANDBERRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_KALANDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the constructor above, used when the parent is a BV_KALANDBERRow.
        ''' </summary>
        Public Sub New(parentRow As BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_KALANDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Initialisiert Column-Variablen
        ''' </summary>
        Protected Overrides Sub CreateColumns()
        End Sub

        ''' <summary>
        ''' Neuer strongly typed RowView
        ''' </summary>
        ''' <param name="innerRow"></param>
        ''' <returns></returns>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' Wraps the base row in a typed row view bound to this view. DirectCast throws
            ' InvalidCastException if innerRow is not a BV_KALANDBERRow.
            Return New BV_KALANDBERRowView(Me, DirectCast(innerRow, BV_KALANDBERTable.BV_KALANDBERRow))
        End Function

        ''' <summary>
        ''' Typ der Row
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Reports the row view type, not the table's row type, which the table's own
                ' RowType returns.
                Return GetType(BV_KALANDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' The table owns the column objects. The typed row properties below reach them through
        ''' their container, so a row only works inside a BV_KALANDBERTable.
        ''' </summary>
        Public Class BV_KALANDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' This parameterless constructor is Protected and is used by Clone to create an empty
            ''' table of the same type.
            ''' </summary>
            Protected Sub New()

                MyBase.New("BV_KALANDBER")

                ' By the time this runs, VB has already run the field initializers after
                ' MyBase.New, so the column fields are non-null here.
                AddColumns()

                ' InitClass runs after AddColumns, so the three columns are already in Columns
                ' when it executes.
                InitClass()
            End Sub

            Public Sub New(parentTable As ADRSView.ADRSTable)
                ' Creates the table as a child of an ADRS table. After the base call it uses the
                ' same AddColumns then InitClass order as the parameterless constructor.
                MyBase.New("BV_KALANDBER", parentTable)

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone creates a fresh table through the protected constructor, so it gets new
                ' column objects, and hands that table to InitClone.
                Return InitClone(New BV_KALANDBERTable)
            End Function

            Protected Sub AddColumns()
                ' The order of the Add calls sets the position of each column in Columns: PKEY
                ' first, then REFPKEY, then IDX.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)

            End Sub

            ''' <summary>
            ''' IsPKey marks PKEY as the key column. It holds unique values, and InitRow fills it
            ''' for each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}    ' Only for PKEY COLUMN columns - unique values
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' The second argument gives IDX a default value of 0 for rows where it was never set.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' Neuer strongly typed TableView
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' A Nothing parent yields a root view over this table.
                If parentRow Is Nothing Then
                    Return New BV_KALANDBERView(Me)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSRowView Then
                    ' Row views are tested before raw rows for each parent table, and each match
                    ' uses the constructor overload for that exact type.
                    Return New BV_KALANDBERView(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow Then
                    Return New BV_KALANDBERView(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_KALANDBERRowView Then
                    ' A BV_KALANDBER row as parent covers views created through a relation from
                    ' this table to itself.
                    Return New BV_KALANDBERView(DirectCast(parentRow, BV_KALANDBERView.BV_KALANDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_KALANDBERTable.BV_KALANDBERRow Then
                    Return New BV_KALANDBERView(DirectCast(parentRow, BV_KALANDBERView.BV_KALANDBERTable.BV_KALANDBERRow), parentRelation)
                End If
                ' Any other parent type, for example a row of an unrelated table, falls through to
                ' the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Gibt eine strongly typed Row zurück
            ''' </summary>
            ''' <returns></returns>
            Public Overrides Function NewRow() As ModelRowBase
                ' Every row created here goes through InitRow, so its key is filled before the
                ' caller sees it.
                Return InitRow(New BV_KALANDBERRow(Me))
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The row's own RowIdentifier is copied into the table's primary key column. A new
                ' row therefore has a key before any other value is set, and later code can
                ' overwrite it through PKEY.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Typ der Row
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' This is the table-level row type. The view's RowType instead returns
                    ' BV_KALANDBERRowView.
                    Return GetType(BV_KALANDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The table declares itself as enumTableKind.Item to the base ModelTable
                    ' machinery.
                    Return enumTableKind.Item
                End Get
            End Property

            ''' <summary>
            ''' Die strongly typed Row
            ''' </summary>
            Public Class BV_KALANDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' A row is always created against a BV_KALANDBERTable, so the CType calls in its
                ''' properties find the expected container.
                ''' </summary>
                Public Sub New(table As BV_KALANDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        ' Reads PKEY through the table's column object. If _container is not a
                        ' BV_KALANDBERTable, the cast throws.
                        Return [Get](Of String)(CType(_container, BV_KALANDBERTable).PKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, BV_KALANDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property [REFPKEY]() As String
                    Get
                        ' Reads and writes REFPKEY as a string. It is a plain column with no
                        ' default value given.
                        Return [Get](Of String)(CType(_container, BV_KALANDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](Of String)(CType(_container, BV_KALANDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property [IDX]() As Integer
                    Get
                        ' IDX is read as an Integer and returns the column default of 0 when the
                        ' row has no value set.
                        Return [Get](Of Integer)(CType(_container, BV_KALANDBERTable).IDXColumn)
                    End Get
                    Set
                        ' Writing IDX goes through the same shared column object as the getter.
                        [Set](Of Integer)(CType(_container, BV_KALANDBERTable).IDXColumn, value)
                    End Set
                End Property

            End Class

        End Class 'fct table cl
    End Class 'end view cl
End Namespace
