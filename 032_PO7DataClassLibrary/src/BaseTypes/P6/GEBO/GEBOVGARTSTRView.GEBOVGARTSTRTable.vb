' Defines the table behind a GEBOVGARTSTR view, with eight typed columns, a row type with typed
' accessors, and a row-view class that exposes five of the value columns for display. Both table
' constructors register the column fields in a set order and then call InitClass. CreateView
' chooses a view constructor from the runtime type of the parent row, and NewRow creates a row
' bound to this table, which InitRow then gives a key. Rows and row views reach their columns by
' casting their container to this table or to GEBOVGARTSTRView, so each one has to live in a
' container of that type.
Imports PO7DataClassLibrary.BaseTypes.P6.GEBO
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports System.ComponentModel

Namespace BaseTypes.P6.GEBO
    Partial Public Class GEBOVGARTSTRView

        ''' <summary>
        ''' Table registered under the name "GEBOVGARTSTR". Both constructors pass that same name to
        ''' ModelTable and differ only in whether a parent GEBO table is supplied.
        ''' </summary>
        Public Class GEBOVGARTSTRTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Constructor with no parent table. Clone uses it to get an empty instance of the same
            ''' type.
            ''' </summary>
            Protected Sub New()
                MyBase.New("GEBOVGARTSTR")
                ' The column fields below are already set when this runs, because VB runs instance
                ' field initializers right after the MyBase.New call. Columns are added before
                ' InitClass is called.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Same setup as the parameterless constructor, but the table is tied to a parent GEBO
            ''' table through the base constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As GEBOView.GEBOTable)
                MyBase.New("GEBOVGARTSTR", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts without a parent table, and InitClone receives it and supplies
                ' the value that is returned.
                Dim t As New GEBOVGARTSTRTable
                Return Me.InitClone(t)
            End Function

            ''' <summary>
            ''' Each column field is added once, and the order of these calls sets the order of the
            ''' columns in the Columns collection.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Builds the view for this table. The parent row's runtime type decides which
            ''' GEBOVGARTSTRView constructor is used, the checks run top to bottom, and the first
            ''' match wins. A Nothing parent row gives a view over this whole table. A GEBO row,
            ''' either a plain row or a row view, passes that row along with the relation, and a
            ''' GEBOVGARTSTR row or row view is handled the same way.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    result = New GEBOVGARTSTRView(Me)
                ElseIf TypeOf parentRow Is GEBOView.GEBORowView Then
                    result = New GEBOVGARTSTRView(DirectCast(parentRow, GEBOView.GEBORowView), parentRelation)
                ElseIf TypeOf parentRow Is GEBOView.GEBOTable.GEBORow Then
                    result = New GEBOVGARTSTRView(DirectCast(parentRow, GEBOView.GEBOTable.GEBORow), parentRelation)
                ElseIf TypeOf parentRow Is GEBOVGARTSTRRowView Then
                    result = New GEBOVGARTSTRView(DirectCast(parentRow, GEBOVGARTSTRRowView), parentRelation)
                ElseIf TypeOf parentRow Is GEBOVGARTSTRTable.GEBOVGARTSTRRow Then
                    result = New GEBOVGARTSTRView(DirectCast(parentRow, GEBOVGARTSTRTable.GEBOVGARTSTRRow), parentRelation)
                Else
                    ' Any other parent row type falls back to the base class behaviour.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a new row has a key
            ''' before any caller sets PKEY itself. The row it was given is returned unchanged in
            ''' identity.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row made here goes through InitRow, so rows created through NewRow always
                ' have their key filled in.
                Return InitRow(New GEBOVGARTSTRRow(Me))
            End Function

            ''' <summary>
            ''' Reports the concrete row class, which matches the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(GEBOVGARTSTRRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a view-kind table rather than some other table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tView
                End Get
            End Property

            ''' <summary>
            ''' Typed row for this table. Each property reads and writes through the matching column
            ''' object of the owning table.
            ''' </summary>
            Public Class GEBOVGARTSTRRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As GEBOVGARTSTRTable)
                    MyBase.New(table)
                End Sub

                Public Property [PKEY]() As String
                    Get
                        ' DirectCast throws InvalidCastException if the row's container is not a
                        ' GEBOVGARTSTRTable, and every accessor in this class casts the same way.
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property [REFPKEY]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer-typed value, and Get(Of Integer) and Set(Of Integer)
                ''' must match the column's declared type.
                ''' </summary>
                Public Property [IDX]() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(_container, GEBOVGARTSTRTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(_container, GEBOVGARTSTRTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and the VALUE* properties below all follow the same pattern: String read
                ''' and write on their own column.
                ''' </summary>
                Public Property [VALUE]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property [VALUEFIC]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property [VALUEQMODE]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property [VALUEINFOCONDPARAM]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the last column registered by AddColumns.
                ''' </summary>
                Public Property [VALUEDB]() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, GEBOVGARTSTRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' PKEY is the only column here flagged IsPKey. These fields are created once per table
            ''' instance and are read-only, so the same column objects are used for the table's
            ''' whole lifetime.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
            ''' <summary>
            ''' Declared as ModelColumn(Of Integer), which matches the IDX row property.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        End Class

        Partial Public Class GEBOVGARTSTRRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The row view exposes only the VALUE family, read through GEBOVGARTSTRView's own
            ''' columns, and has no PKEY, REFPKEY or IDX. The DisplayName label "GEBOVGARTSTR_DESC"
            ''' differs from the property name, so anything that shows labels sees that text.
            ''' </summary>
            <DisplayName("GEBOVGARTSTR_DESC")> _
            Public Property GEBOVGARTSTR_VALUE() As String
                Get
                    ' Casts the container to GEBOVGARTSTRView, so a row view placed in any other
                    ' view type throws on access.
                    Return Me.Get(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display label is the bare column name, without the GEBOVGARTSTR_ prefix the
            ''' property carries.
            ''' </summary>
            <DisplayName("VALUEFIC")> _
            Public Property GEBOVGARTSTR_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property GEBOVGARTSTR_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property GEBOVGARTSTR_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This property is labelled "GEBOVGARTSTR" rather than with its column name, so
            ''' anything that uses the label shows that text for VALUEDB.
            ''' </summary>
            <DisplayName("GEBOVGARTSTR")> _
            Public Property GEBOVGARTSTR_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, GEBOVGARTSTRView).GEBOVGARTSTR_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class
End Namespace
