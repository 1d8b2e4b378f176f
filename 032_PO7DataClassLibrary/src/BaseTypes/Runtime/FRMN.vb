' Defines a typed single-row table named LISTINFO with seven columns, a view and row wrappers over
' it, and a document class tagged G6.FRMN. LISTINFOTable creates and owns the typed columns.
' LISTINFOView wraps each of those in a view column whose name carries a LISTINFO_ prefix.
' LISTINFORow and LISTINFORowView expose the same values as properties, finding their column
' through the container that holds them. A row view therefore works only inside a LISTINFOView,
' and a table row only inside a LISTINFOTable. FRMNDocument loads shared column definitions once
' and builds its main row container on request.
Imports System.ComponentModel
Imports ObroFen.Data

Namespace BaseTypes.Runtime

    Partial Public Class LISTINFOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side column wrappers, one per table column; each is assigned in CreateColumns and
        ''' stays Nothing until that method has run.
        ''' </summary>
        Protected _LISTINFO_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LISTINFO_RowCountColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _LISTINFO_StartRowColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _LISTINFO_COLIDXPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _LISTINFO_OnSelectionFunctionColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LISTINFO_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LISTINFO_ListPKeyColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a fresh LISTINFOTable bound to the document and chains to the table constructor,
        ''' so each view made this way gets its own table rather than sharing one.
        ''' </summary>
        Public Sub New(ByVal document As ListDocument)
            Me.New(New LISTINFOTable(document))
        End Sub

        ''' <summary>
        ''' Registers the table under the name LISTINFO; CreateColumns later reads it back from
        ''' _tables by that same string, so the two names must stay equal.
        ''' </summary>
        Public Sub New(ByVal mt As LISTINFOTable)
            MyBase.New("LISTINFO", mt)
        End Sub

        ''' <summary>
        ''' Builds a view through a parent row and relation; this overload and the next differ only
        ''' in whether the parent is given as a row view or as a raw table row, and both use the
        ''' LISTINFO name.
        ''' </summary>
        Public Sub New(ByVal parentRow As LISTINFORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LISTINFO", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As LISTINFOTable.LISTINFORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("LISTINFO", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the table stored under LISTINFO is not a
            ' LISTINFOTable; the lookup depends on the name each constructor passed to MyBase.New.
            Dim table As LISTINFOTable = DirectCast(_tables.Value("LISTINFO"), LISTINFOTable)

            ' Each view column is named LISTINFO_ plus the table column name and bound to that
            ' table column, then added in the same order as LISTINFOTable.AddColumns, so the
            ' view's column order mirrors the table's.
            _LISTINFO_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LISTINFO_PKEY", table.PKEYColumn)
            Me.Columns.Add(_LISTINFO_PKEYColumn)
            _LISTINFO_RowCountColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("LISTINFO_RowCount", table.RowCountColumn)
            Me.Columns.Add(_LISTINFO_RowCountColumn)
            _LISTINFO_StartRowColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("LISTINFO_StartRow", table.StartRowColumn)
            Me.Columns.Add(_LISTINFO_StartRowColumn)
            _LISTINFO_COLIDXPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Long, Long)("LISTINFO_COLIDXPKEY", table.COLIDXPKEYColumn)
            Me.Columns.Add(_LISTINFO_COLIDXPKEYColumn)
            _LISTINFO_OnSelectionFunctionColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LISTINFO_OnSelectionFunction", table.OnSelectionFunctionColumn)
            Me.Columns.Add(_LISTINFO_OnSelectionFunctionColumn)
            _LISTINFO_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LISTINFO_BEZEICHNUNG", table.BEZEICHNUNGColumn)
            Me.Columns.Add(_LISTINFO_BEZEICHNUNGColumn)
            _LISTINFO_ListPKeyColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LISTINFO_ListPKey", table.ListPKeyColumn)
            Me.Columns.Add(_LISTINFO_ListPKeyColumn)
        End Sub

        ''' <summary>
        ''' These read-only accessors are how LISTINFORowView finds its columns; reading any of them
        ''' before CreateColumns has run yields Nothing.
        ''' </summary>
        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LISTINFO_PKEYColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_RowCountColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return _LISTINFO_RowCountColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_StartRowColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return _LISTINFO_StartRowColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_COLIDXPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
            Get
                Return _LISTINFO_COLIDXPKEYColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_OnSelectionFunctionColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LISTINFO_OnSelectionFunctionColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LISTINFO_BEZEICHNUNGColumn
            End Get
        End Property

        <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
        Public ReadOnly Property LISTINFO_ListPKeyColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _LISTINFO_ListPKeyColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in a typed LISTINFORowView tied to this view; an inner row of
        ''' any other type makes DirectCast throw.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New LISTINFORowView(Me, DirectCast(innerRow, LISTINFOTable.LISTINFORow))
        End Function

        ''' <summary>
        ''' Has to agree with the type NewRow produces, which is LISTINFORowView.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LISTINFORowView)
            End Get
        End Property

        Partial Public Class LISTINFOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are ReadOnly, so they can be assigned only in a constructor; that is
            ''' why both constructors repeat the column setup instead of sharing a helper. PKEY is
            ''' the only column flagged as primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly RowCountColumn As ObroFen.Data.Generic.ModelColumn(Of Long)
            Public ReadOnly StartRowColumn As ObroFen.Data.Generic.ModelColumn(Of Long)
            Public ReadOnly COLIDXPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of Long)
            Public ReadOnly OnSelectionFunctionColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ListPKeyColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Document-less constructor used by Clone; it builds the same seven columns as the
            ''' public constructor and likewise calls AddColumns before InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LISTINFO")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                RowCountColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("RowCount")
                StartRowColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("StartRow")
                COLIDXPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("COLIDXPKEY")
                OnSelectionFunctionColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("OnSelectionFunction")
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                ListPKeyColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ListPKey")
                AddColumns()
                InitClass()
            End Sub


            Public Sub New(ByVal document As ListDocument)
                MyBase.New("LISTINFO", document)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                RowCountColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("RowCount")
                StartRowColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("StartRow")
                COLIDXPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("COLIDXPKEY")
                OnSelectionFunctionColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("OnSelectionFunction")
                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                ListPKeyColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ListPKey")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy comes from the document-less constructor, so it gets new column objects
                ' and no document; this method then carries over the expressions and extended
                ' properties.
                Dim result As ObroFen.Data.ModelTable = New LISTINFOView.LISTINFOTable
                MyBase.Expressions.CopyTo(result.Expressions)
                MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
                Return result
            End Function

            ''' <summary>
            ''' Fixes the column order that the view's CreateColumns mirrors; adding or reordering a
            ''' column here needs the same change in both constructors, in CreateColumns, and in
            ''' both row classes.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(RowCountColumn)
                Columns.Add(StartRowColumn)
                Columns.Add(COLIDXPKEYColumn)
                Columns.Add(OnSelectionFunctionColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(ListPKeyColumn)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                ' parentRelation and parentRow are ignored, so the view is always built directly
                ' over this table through the table constructor, never through the parent-row
                ' overloads.
                Return New LISTINFOView(Me)
            End Function

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every new row gets initialPrimaryKeyValue in its primary key column before it is
                ' handed out.
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Rows are created as LISTINFORow and then passed through InitRow, so a row from
                ' NewRow always carries the initial key value.
                Return InitRow(New LISTINFORow(Me))
            End Function

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(LISTINFORow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a virtual single-row table to any code that inspects
            ''' TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.VirtualSingleRowTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row over LISTINFOTable; every property casts its container to LISTINFOTable to
            ''' find the column, so a row held by any other container fails with
            ''' InvalidCastException on first access.
            ''' </summary>
            Public Class LISTINFORow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As LISTINFOTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The container cast is repeated on every get and set rather than cached,
                        ' so each access costs one type check.
                        Return Me.[Get](Of String)(CType(_container, LISTINFOView.LISTINFOTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, LISTINFOView.LISTINFOTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property RowCount As Long
                    Get
                        Return Me.[Get](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).RowCountColumn)
                    End Get
                    Set(value As Long)
                        Me.[Set](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).RowCountColumn, value)
                    End Set
                End Property

                Public Property StartRow As Long
                    Get
                        Return Me.[Get](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).StartRowColumn)
                    End Get
                    Set(value As Long)
                        Me.[Set](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).StartRowColumn, value)
                    End Set
                End Property

                Public Property COLIDXPKEY As Long
                    Get
                        Return Me.[Get](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).COLIDXPKEYColumn)
                    End Get
                    Set(value As Long)
                        Me.[Set](Of Long)(CType(_container, LISTINFOView.LISTINFOTable).COLIDXPKEYColumn, value)
                    End Set
                End Property

                Public Property OnSelectionFunction As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, LISTINFOView.LISTINFOTable).OnSelectionFunctionColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, LISTINFOView.LISTINFOTable).OnSelectionFunctionColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, LISTINFOView.LISTINFOTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, LISTINFOView.LISTINFOTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property ListPKey As String
                    Get
                        Return Me.[Get](Of String)(CType(_container, LISTINFOView.LISTINFOTable).ListPKeyColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(CType(_container, LISTINFOView.LISTINFOTable).ListPKeyColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class LISTINFORowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property resolves its column through the owning LISTINFOView rather than the
            ''' table, so this row view works only while contained in a LISTINFOView; DisplayName
            ''' drops the LISTINFO_ prefix, so bound UI shows the plain column name.
            ''' </summary>
            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property LISTINFO_PKEY As String
                Get
                    ' The read goes through the view column, which CreateColumns bound to the
                    ' matching table column.
                    Return Me.[Get](Of String)(CType(_container, LISTINFOView).LISTINFO_PKEYColumn)
                End Get
                Set(Value As String)
                    Me.[Set](Of String)(CType(_container, LISTINFOView).LISTINFO_PKEYColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("RowCount")>
            Public Property LISTINFO_RowCount As Long
                Get
                    Return Me.[Get](Of Long)(CType(_container, LISTINFOView).LISTINFO_RowCountColumn)
                End Get
                Set(Value As Long)
                    Me.[Set](Of Long)(CType(_container, LISTINFOView).LISTINFO_RowCountColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("StartRow")>
            Public Property LISTINFO_StartRow As Long
                Get
                    Return Me.[Get](Of Long)(CType(_container, LISTINFOView).LISTINFO_StartRowColumn)
                End Get
                Set(Value As Long)
                    Me.[Set](Of Long)(CType(_container, LISTINFOView).LISTINFO_StartRowColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("COLIDXPKEY")>
            Public Property LISTINFO_COLIDXPKEY As Long
                Get
                    Return Me.[Get](Of Long)(CType(_container, LISTINFOView).LISTINFO_COLIDXPKEYColumn)
                End Get
                Set(Value As Long)
                    Me.[Set](Of Long)(CType(_container, LISTINFOView).LISTINFO_COLIDXPKEYColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("OnSelectionFunction")>
            Public Property LISTINFO_OnSelectionFunction As String
                Get
                    Return Me.[Get](Of String)(CType(_container, LISTINFOView).LISTINFO_OnSelectionFunctionColumn)
                End Get
                Set(Value As String)
                    Me.[Set](Of String)(CType(_container, LISTINFOView).LISTINFO_OnSelectionFunctionColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property LISTINFO_BEZEICHNUNG As String
                Get
                    Return Me.[Get](Of String)(CType(_container, LISTINFOView).LISTINFO_BEZEICHNUNGColumn)
                End Get
                Set(Value As String)
                    Me.[Set](Of String)(CType(_container, LISTINFOView).LISTINFO_BEZEICHNUNGColumn, Value)
                End Set
            End Property

            <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>
            <System.ComponentModel.DisplayName("ListPKey")>
            Public Property LISTINFO_ListPKey As String
                Get
                    Return Me.[Get](Of String)(CType(_container, LISTINFOView).LISTINFO_ListPKeyColumn)
                End Get
                Set(Value As String)
                    Me.[Set](Of String)(CType(_container, LISTINFOView).LISTINFO_ListPKeyColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace

Namespace BaseTypes.G6.FRMN

    ''' <summary>
    ''' Tags the document class with the key G6.FRMN through the ObroFen ModelDocumentAttribute.
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("G6.FRMN")>
    Public Class FRMNDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        ''' <summary>
        ''' As a shared field initializer, LoadDefinitions runs once during the type's shared
        ''' initialization, before the first FRMNDocument is constructed. The field is not read
        ''' anywhere in this class. If LoadDefinitions throws, the type fails to initialize and
        ''' later uses of FRMNDocument raise TypeInitializationException.
        ''' </summary>
        Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = PO7DataClassLibrary.ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Supplies the main row container as a new FRMNView.FRMNTable bound to this document,
        ''' created afresh on each call.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New FRMNView.FRMNTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable with an empty body: no validation happens at this level, and derived
        ''' document classes cannot override it.
        ''' </summary>
        Protected Overrides NotOverridable Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

        ''' <summary>
        ''' Holds no state and has no members beyond its public parameterless constructor.
        ''' </summary>
        Public Class MissingRefIDHandler

            Public Sub New()
            End Sub

        End Class


    End Class

End Namespace
