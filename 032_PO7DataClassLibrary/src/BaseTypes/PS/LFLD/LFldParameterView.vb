' Defines the LFldParameter table with seven string columns and its typed rows. It also defines a
' view over that table, whose columns wrap the table columns under names prefixed with
' "LFldParameter_", and row views that expose those columns as properties. Table rows read and
' write through the table's public column fields. The view's NewRow wraps each table row in an
' LFldParameterRowView, which reads and writes through the view's wrapping columns instead. Every
' accessor finds its column by casting the owning container to the concrete table or view type, so
' rows and row views only work inside containers of exactly these types.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Indices
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.Collections.Generic

Namespace BaseTypes.PS.LFLD
''' <summary>
''' Every constructor passes the same "LFldParameter" string to the base class, and CreateColumns
''' uses that same string as the lookup key for the table.
''' </summary>
Public Class LFldParameterView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These wrapping columns are assigned only in CreateColumns, so the matching public properties
    ''' return Nothing until CreateColumns has run.
    ''' </summary>
    Protected _LFldParameter_DefaultValueColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FICONTEXTColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FIINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_FIQMODEColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_HelpTextColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_IdentifierColumn As ModelColumn(Of String, String)
    Protected _LFldParameter_PKEYColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' This constructor binds the view directly to a table instance, while the other overloads bind
    ''' it to a parent row through a relation.
    ''' </summary>
    Public Sub New(mt As LFldParameterTable)
        MyBase.New("LFldParameter", mt)
    End Sub
    ''' <summary>
    ''' The parent may be an LFLD row view or an LFLD table row, and the later overloads also accept
    ''' an LFldParameter row view or row, so this view can hang off a row of its own kind.
    ''' </summary>
    Public Sub New(parentRow As LFLDView.LFLDRowView, relation As ModelRelation)
        MyBase.New("LFldParameter", parentRow, relation)
    End Sub
    Public Sub New(parentRow As LFLDView.LFLDTable.LFLDRow, relation As ModelRelation)
        MyBase.New("LFldParameter", parentRow, relation)
    End Sub
    Public Sub New(parentRow As LFldParameterRowView, relation As ModelRelation)
        MyBase.New("LFldParameter", parentRow, relation)
    End Sub
    Public Sub New(parentRow As LFldParameterTable.LFldParameterRow, relation As ModelRelation)
        MyBase.New("LFldParameter", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' The DirectCast throws InvalidCastException if _tables is not a PeerToPeerDictionary, and
        ' the CType fails if the entry under "LFldParameter" is not an LFldParameterTable.
        Dim t As LFldParameterTable = CType(DirectCast(Me._tables, PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("LFldParameter"), LFldParameterTable)

        ' Each view column takes the prefixed name and uses the matching table column as its
        ' source, so "LFldParameter_DefaultValue" in the view sits over "DefaultValue" in the
        ' table.
        Me._LFldParameter_DefaultValueColumn = New ModelColumn(Of String, String)("LFldParameter_DefaultValue", DirectCast(t.DefaultValueColumn, ModelColumn))

        ' The view registers its columns in alphabetical order of the field names, which differs
        ' from the table's order (Identifier, HelpText, DefaultValue, PKEY, ...), so the same
        ' column can sit at a different position in the view and in the table.
        Me.Columns.Add(Me._LFldParameter_DefaultValueColumn)

        Me._LFldParameter_FICONTEXTColumn = New ModelColumn(Of String, String)("LFldParameter_FICONTEXT", DirectCast(t.FICONTEXTColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_FICONTEXTColumn)

        Me._LFldParameter_FIINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFldParameter_FIINFOCONDPARAM", DirectCast(t.FIINFOCONDPARAMColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_FIINFOCONDPARAMColumn)

        Me._LFldParameter_FIQMODEColumn = New ModelColumn(Of String, String)("LFldParameter_FIQMODE", DirectCast(t.FIQMODEColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_FIQMODEColumn)

        Me._LFldParameter_HelpTextColumn = New ModelColumn(Of String, String)("LFldParameter_HelpText", DirectCast(t.HelpTextColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_HelpTextColumn)

        Me._LFldParameter_IdentifierColumn = New ModelColumn(Of String, String)("LFldParameter_Identifier", DirectCast(t.IdentifierColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_IdentifierColumn)

        Me._LFldParameter_PKEYColumn = New ModelColumn(Of String, String)("LFldParameter_PKEY", DirectCast(t.PKEYColumn, ModelColumn))

        Me.Columns.Add(Me._LFldParameter_PKEYColumn)

    End Sub

    ''' <summary>
    ''' Returns the column that LFldParameterRowView.LFldParameter_DefaultValue reads and writes,
    ''' and the six properties below follow the same pattern for their own columns.
    ''' </summary>
    Public ReadOnly Property LFldParameter_DefaultValueColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_DefaultValueColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_FICONTEXTColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_FICONTEXTColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_FIINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_FIINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_FIQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_FIQMODEColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_HelpTextColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_HelpTextColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_IdentifierColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_IdentifierColumn
        End Get
    End Property

    Public ReadOnly Property LFldParameter_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return Me._LFldParameter_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a table row handed in by the caller in a typed row view; the DirectCast throws
    ''' InvalidCastException if the row is not an LFldParameterRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New LFldParameterRowView(Me, DirectCast(innerRow, LFldParameterTable.LFldParameterRow))
    End Function


    ''' <summary>
    ''' Reports the same row view type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(LFldParameterRowView)
        End Get
    End Property

    ''' <summary>
    ''' The seven columns are public read-only fields assigned once in the constructors, and both
    ''' the row properties and the view's CreateColumns reach the columns through these fields.
    ''' </summary>
    Public Class LFldParameterTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly IdentifierColumn As ModelColumn(Of String)
        Public ReadOnly HelpTextColumn As ModelColumn(Of String)
        Public ReadOnly DefaultValueColumn As ModelColumn(Of String)
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly FICONTEXTColumn As ModelColumn(Of String)
        Public ReadOnly FIQMODEColumn As ModelColumn(Of String)
        Public ReadOnly FIINFOCONDPARAMColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Clone uses this document-less constructor, which builds exactly the same columns as the
        ''' public constructor.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LFldParameter")

            IdentifierColumn = New ModelColumn(Of String)("Identifier")

            HelpTextColumn = New ModelColumn(Of String)("HelpText")

            DefaultValueColumn = New ModelColumn(Of String)("DefaultValue")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            ' PKEY is the only column on which IsPKey is set.
            Me.PKEYColumn.IsPKey = True

            FICONTEXTColumn = New ModelColumn(Of String)("FICONTEXT")

            FIQMODEColumn = New ModelColumn(Of String)("FIQMODE")

            FIINFOCONDPARAMColumn = New ModelColumn(Of String)("FIINFOCONDPARAM")

            ' AddColumns reads the column fields, so it must run after they are assigned, or
            ' Columns.Add would receive Nothing; InitClass runs only once all seven columns are
            ' registered.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' This constructor repeats the protected constructor's column setup but attaches the table
        ''' to an LFLDDocument, so a column change must be made in both constructors to keep cloned
        ''' and document-owned tables identical.
        ''' </summary>
        Public Sub New(document As PO7DataClassLibrary.BaseTypes.PS.LFLD.LFLDDocument)
            MyBase.New("LFldParameter", document)

            IdentifierColumn = New ModelColumn(Of String)("Identifier")

            HelpTextColumn = New ModelColumn(Of String)("HelpText")

            DefaultValueColumn = New ModelColumn(Of String)("DefaultValue")

            PKEYColumn = New ModelColumn(Of String)("PKEY")
            Me.PKEYColumn.IsPKey = True

            FICONTEXTColumn = New ModelColumn(Of String)("FICONTEXT")

            FIQMODEColumn = New ModelColumn(Of String)("FIQMODE")

            FIINFOCONDPARAMColumn = New ModelColumn(Of String)("FIINFOCONDPARAM")

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a new document-less table through the protected constructor and passes it to
        ''' InitClone, whose result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New LFldParameterTable())
        End Function

        Protected Sub AddColumns()

            Me.Columns.Add(IdentifierColumn)
            Me.Columns.Add(HelpTextColumn)
            Me.Columns.Add(DefaultValueColumn)
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(FICONTEXTColumn)
            Me.Columns.Add(FIQMODEColumn)
            Me.Columns.Add(FIINFOCONDPARAMColumn)

        End Sub

        ''' <summary>
        ''' Returns a view bound directly to this table through the view's table constructor.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New LFldParameterView(Me)
        End Function

        ''' <summary>
        ''' Writes initialPrimaryKeyValue into the column the base class reports as PrimaryKeyColumn
        ''' and returns the same row object.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a row bound to this table and runs it through InitRow, so every row from NewRow
        ''' starts with the initial key value already set.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LFldParameterRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(LFldParameterRow)
            End Get
        End Property

        ''' <summary>
        ''' Nothing converts to the zero value of enumTableKind, so this table reports that default
        ''' value as its kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return Nothing
            End Get
        End Property


        ''' <summary>
        ''' Each property casts _container to LFldParameterTable and then reads or writes through
        ''' that table's column field, so a row whose container is any other type throws
        ''' InvalidCastException.
        ''' </summary>
        Public Class LFldParameterRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As LFldParameterTable)
                MyBase.New(table)
            End Sub

            Public Property Identifier() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).IdentifierColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).IdentifierColumn, v)
                End Set
            End Property

            Public Property HelpText() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).HelpTextColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).HelpTextColumn, v)
                End Set
            End Property

            Public Property DefaultValue() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).DefaultValueColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).DefaultValueColumn, v)
                End Set
            End Property

            ''' <summary>
            ''' PKEY is the column flagged IsPKey, so this setter changes the row's key value.
            ''' </summary>
            Public Property PKEY() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).PKEYColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).PKEYColumn, v)
                End Set
            End Property

            Public Property FICONTEXT() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).FICONTEXTColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).FICONTEXTColumn, v)
                End Set
            End Property

            Public Property FIQMODE() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).FIQMODEColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).FIQMODEColumn, v)
                End Set
            End Property

            Public Property FIINFOCONDPARAM() As String

                Get
                    Return Me.[Get](DirectCast(Me._container, LFldParameterTable).FIINFOCONDPARAMColumn)
                End Get

                Set(v As String)
                    Me.[Set](DirectCast(Me._container, LFldParameterTable).FIINFOCONDPARAMColumn, v)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class LFldParameterRowView
        Inherits ModelRowView

        ''' <summary>
        ''' DisplayName supplies the unprefixed column name wherever properties are shown by display
        ''' name, while the property itself keeps the LFldParameter_ prefix of the view column.
        ''' </summary>
        <DisplayName("DefaultValue")>
        Public Property LFldParameter_DefaultValue() As String

            Get
                ' Reads through the view's wrapping column, found by casting _container to
                ' LFldParameterView, and all seven properties of this class follow the same get
                ' and set path.
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_DefaultValueColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_DefaultValueColumn, v)
            End Set

        End Property

        <DisplayName("FICONTEXT")>
        Public Property LFldParameter_FICONTEXT() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_FICONTEXTColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_FICONTEXTColumn, v)
            End Set

        End Property

        <DisplayName("FIINFOCONDPARAM")>
        Public Property LFldParameter_FIINFOCONDPARAM() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_FIINFOCONDPARAMColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_FIINFOCONDPARAMColumn, v)
            End Set

        End Property

        <DisplayName("FIQMODE")>
        Public Property LFldParameter_FIQMODE() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_FIQMODEColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_FIQMODEColumn, v)
            End Set

        End Property

        <DisplayName("HelpText")>
        Public Property LFldParameter_HelpText() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_HelpTextColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_HelpTextColumn, v)
            End Set

        End Property

        <DisplayName("Identifier")>
        Public Property LFldParameter_Identifier() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_IdentifierColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_IdentifierColumn, v)
            End Set

        End Property

        <DisplayName("PKEY")>
        Public Property LFldParameter_PKEY() As String

            Get
                Return Me.[Get](DirectCast(Me._container, LFldParameterView).LFldParameter_PKEYColumn)
            End Get


            Set(v As String)
                Me.[Set](DirectCast(Me._container, LFldParameterView).LFldParameter_PKEYColumn, v)
            End Set

        End Property

    End Class

End Class
End Namespace
