' Exposes a child list table named "FEGRU", which sits under a P5AKTE parent, as a model view that
' publishes five of its string columns under names prefixed with "FEGRU_". FEGRUTable holds the
' raw columns, including key, parent key and index. It creates and keys its own rows and picks the
' view constructor that matches the runtime type of the parent row. FEGRUView wraps that table:
' CreateColumns builds the view columns from the table's columns, and NewRow wraps each inner row
' in a FEGRURowView. Both row classes read and write by casting their container to the owning
' table or view, so a row only works inside that container type.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTE

    Partial Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Constructor for root usage
        ''' </summary>
        ''' <param name="mt">Table</param>
        Public Sub New(mt As FEGRUTable)
            ' Every constructor passes the same view name "P5AKTE_FEGRU" to the base; only the
            ' source of the data differs, here a table with no parent row.
            MyBase.New("P5AKTE_FEGRU", mt)
        End Sub

        ''' <summary>
        ''' Constructor for View usage
        ''' </summary>
        ''' <param name="parentRow">Parent View</param>
        ''' <param name="relation">ModelRelation</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ModelRelation)
            ' The four parent-bound constructors differ only in the parent row type they accept,
            ' and each one matches one branch of FEGRUTable.CreateView.
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for View usage
        ''' </summary>
        ''' <param name="parentRow">Parent View</param>
        ''' <param name="relation">ModelRelation</param>
        Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for View usage
        ''' </summary>
        ''' <param name="parentRow">Parent View</param>
        ''' <param name="relation">ModelRelation</param>
        Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for View usage
        ''' </summary>
        ''' <param name="parentRow">Parent View</param>
        ''' <param name="relation">ModelRelation</param>
        Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
            MyBase.New("P5AKTE_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The table is looked up by the key "FEGRU", which must equal the name FEGRUTable passes
        ''' to its base constructor. Each view column is named "FEGRU_" plus the table column name
        ''' and wraps that table column. PKEY, REFPKEY and IDX get no view column, so FEGRURowView
        ''' cannot reach them.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim internalTable As FEGRUTable = Me.Tables("FEGRU")

            ' The field is assigned before Columns.Add, so the public property returns the same
            ' instance that is registered in the view's column list.
            _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", internalTable.VALUEColumn)
            Columns.Add(_FEGRU_VALUEColumn)
            _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", internalTable.VALUEFICColumn)
            Columns.Add(_FEGRU_VALUEFICColumn)
            _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", internalTable.VALUEQMODEColumn)
            Columns.Add(_FEGRU_VALUEQMODEColumn)
            _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", internalTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
            _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", internalTable.VALUEDBColumn)
            Columns.Add(_FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These column properties return Nothing until CreateColumns has run, and the FEGRURowView
        ''' accessors depend on them being set.
        ''' </summary>
        Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property
        Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property
        Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property
        Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property
        Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The inner row is cast with CType, so an inner row that is not a FEGRURow raises an
        ''' InvalidCastException instead of producing a view row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so it stays in step with the override
        ''' above.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

#Region "Tabellendefinitionen"

        ''' <summary>
        ''' Holds the stored columns of the FEGRU list, and it also acts as the factory for its own
        ''' rows and for the views over it.
        ''' </summary>
        Public Class FEGRUTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column flagged as primary key, and InitRow fills the base's primary
            ''' key column for every new row. Unset string columns default to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0 instead of Nothing because it is an Integer column.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' The columns are added before InitClass runs, so InitClass already sees the full
            ''' column set. Clone relies on this parameterless constructor, which links no parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when the list hangs under a P5AKTE table. It uses the same name "FEGRU" and the
            ''' same order of column setup as the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the parameterless constructor, so it has the same columns but
            ''' no parent table. Only Expressions and ExtendedProperties are carried over, by
            ''' copying them into the new table's collections.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim cpKeys As New FEGRUTable
                Expressions.CopyTo(cpKeys.Expressions)
                ExtendedProperties.CopyTo(cpKeys.ExtendedProperties)
                Return cpKeys
            End Function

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
            ''' The checks run in order and the first match wins. A Nothing parent gives a root view
            ''' over this table. A FEGRURow parent fails the first three type tests and picks the
            ''' FEGRURow constructor. Any other row type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New FEGRUView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into whatever column the base reports as
            ''' PrimaryKeyColumn. The same row object is returned, so NewRow can pass it straight
            ''' through.
            ''' </summary>
            Protected Overrides Function InitRow(row As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                row(PrimaryKeyColumn) = row.RowIdentifier
                Return row
            End Function

            ''' <summary>
            ''' Every row built here goes through InitRow, so it already carries its key value
            ''' before the caller sees it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Declares this table as a list-type child, as opposed to the other kinds in
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.List
                End Get
            End Property

            ''' <summary>
            ''' Each property casts _container to FEGRUTable and reads or writes through that
            ''' table's public column fields. A row whose container is not a FEGRUTable fails on the
            ''' cast.
            ''' </summary>
            Public Class FEGRURow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain string column. Nothing in this class fills it when a row is
                ''' created, unlike PKEY, which InitRow sets.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer because IDXColumn is a ModelColumn(Of Integer); a row that was
                ''' never set reads the column default of 0.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, FEGRUTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, FEGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Views"

        Partial Public Class FEGRURowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each accessor goes through the view's column, which wraps the table column, and
            ''' narrows it from ModelColumn(Of String, String) to ModelColumn(Of String) for the
            ''' base Get and Set. The DisplayName here is "FEGRU_DESC", not the property name.
            ''' </summary>
            <DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE As String
                Get
                    Return [Get](CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(CType(_container, FEGRUView).FEGRU_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The container must be a FEGRUView whose CreateColumns has run, otherwise the column
            ''' passed to Get and Set is Nothing.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC As String
                Get
                    Return [Get](CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the VALUEQMODE table column through its "FEGRU_VALUEQMODE" view
            ''' wrapper. The display name drops the "FEGRU_" prefix.
            ''' </summary>
            <DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE As String
                Get
                    Return [Get](CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the VALUEINFOCONDPARAM table column through its
            ''' "FEGRU_VALUEINFOCONDPARAM" view wrapper. The display name drops the "FEGRU_" prefix.
            ''' </summary>
            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' This is the VALUEDB column, yet its display name is "FEGRU", the same as the table
            ''' name. Anything that looks up properties by display name has to use "FEGRU" for it.
            ''' </summary>
            <DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB As String
                Get
                    Return [Get](CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    [Set](CType(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
#End Region

    End Class

End Namespace
