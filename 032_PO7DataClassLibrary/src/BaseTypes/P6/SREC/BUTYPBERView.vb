' Defines a view named "SREC_BUTYPBER" over an eight-column table: a string primary key, a string
' parent key, an integer index and five string value columns, with typed row and row-view
' wrappers. The nested BUTYPBERTable registers its columns and fills each new row's key from the
' row identifier. Its CreateView picks the view constructor that matches the runtime type of a
' parent row. The view then builds five BUTYPBER_-prefixed columns, each on a table column, and
' wraps every table row in a BUTYPBERRowView, whose properties read and write through those view
' columns.
Imports ObroFen
Imports ObroFen.Data


Namespace BaseTypes.P6.SREC

#Region "Views"

    ''' <summary>
    ''' BUTYPBERView ModelView definition
    ''' </summary>
    Public Class BUTYPBERView : Inherits ObroFen.Data.Specialized.ModelView


#Region "Constructors"

        ''' <summary>
        ''' Initializes a new instance of the BUTYPBERView ModelView.
        ''' </summary>
        Public Sub New(mt As BUTYPBERTable)
            ' Standalone view over the given table with no parent; BUTYPBERTable.CreateView uses
            ' this overload when it receives no parent row. Every constructor passes the same view
            ' name, "SREC_BUTYPBER".
            MyBase.New("SREC_BUTYPBER", mt)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the BUTYPBERView ModelView.
        ''' </summary>
        Public Sub New(parentRow As SRECView.SRECRowView, relation As ObroFen.Data.ModelRelation)
            ' Child view tied to a parent SREC row view through relation; CreateView picks this
            ' overload when the parent row's runtime type is SRECView.SRECRowView.
            MyBase.New("SREC_BUTYPBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a raw SREC table row rather than its row view; one typed overload per
        ''' parent type lets CreateView pass each parent after a DirectCast to its exact type.
        ''' </summary>
        Public Sub New(parentRow As SRECView.SRECTable.SRECRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("SREC_BUTYPBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent that is itself a BUTYPBER row view, so a view of this table can
        ''' hang under a row of the same table through relation.
        ''' </summary>
        Public Sub New(parentRow As BUTYPBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("SREC_BUTYPBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the BUTYPBERRowView overload, chosen by CreateView for a
        ''' BUTYPBERTable.BUTYPBERRow parent.
        ''' </summary>
        Public Sub New(parentRow As BUTYPBERTable.BUTYPBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("SREC_BUTYPBER", parentRow, relation)
        End Sub

#End Region

#Region "Column definitions"

        ''' <summary>
        ''' CreateColumns override
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Looks up the underlying table under "BUTYPBER", the name the table passes to its
            ' base constructor; the CType fails if that entry is not a BUTYPBERTable. Only five of
            ' the table's eight columns get view columns, so PKEY, REFPKEY and IDX are reachable
            ' only through the raw table row.
            Dim table As BUTYPBERTable = CType(_tables.Value("BUTYPBER"), BUTYPBERTable)
            'start_innerpart
            'VALUE
            _BUTYPBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BUTYPBER_VALUE", table.VALUEColumn)
            ' Assigning the backing field before adding it keeps the public accessor and the
            ' view's Columns collection on the same instance; BUTYPBERRowView reads and writes
            ' through that accessor.
            Columns.Add(_BUTYPBER_VALUEColumn)

            'VALUEFIC
            _BUTYPBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BUTYPBER_VALUEFIC", table.VALUEFICColumn)
            Columns.Add(_BUTYPBER_VALUEFICColumn)

            'VALUEQMODE
            _BUTYPBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BUTYPBER_VALUEQMODE", table.VALUEQMODEColumn)
            Columns.Add(_BUTYPBER_VALUEQMODEColumn)

            'VALUEINFOCONDPARAM
            _BUTYPBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BUTYPBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
            Columns.Add(_BUTYPBER_VALUEINFOCONDPARAMColumn)

            'VALUEDB
            _BUTYPBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BUTYPBER_VALUEDB", table.VALUEDBColumn)
            Columns.Add(_BUTYPBER_VALUEDBColumn)

            'end_innerpart
        End Sub

    'start_innerpart
        ''' <summary>
        ''' BUTYPBER_VALUE column accessor
        ''' </summary>
        Public ReadOnly Property BUTYPBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                ' Returns Nothing until CreateColumns has assigned the field.
                Return _BUTYPBER_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Protected, so a derived view can replace the column; BUTYPBERRowView reaches it only
        ''' through the public property.
        ''' </summary>
        Protected _BUTYPBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' BUTYPBER_VALUEFIC column accessor
        ''' </summary>
        Public ReadOnly Property BUTYPBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BUTYPBER_VALUEFICColumn
            End Get
        End Property
        Protected _BUTYPBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' BUTYPBER_VALUEQMODE column accessor
        ''' </summary>
        Public ReadOnly Property BUTYPBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BUTYPBER_VALUEQMODEColumn
            End Get
        End Property
        Protected _BUTYPBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' BUTYPBER_VALUEINFOCONDPARAM column accessor
        ''' </summary>
        Public ReadOnly Property BUTYPBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BUTYPBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _BUTYPBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' BUTYPBER_VALUEDB column accessor
        ''' </summary>
        Public ReadOnly Property BUTYPBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _BUTYPBER_VALUEDBColumn
            End Get
        End Property
        Protected _BUTYPBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        'end_innerpart

#End Region

        ''' <summary>
        ''' NewRow override (called by NewRowView)
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps the table row in a typed row view bound to this view; DirectCast throws
            ' InvalidCastException when innerRow is not a BUTYPBERTable.BUTYPBERRow, so this view
            ' wraps only rows of its own table type.
            Return New BUTYPBERRowView(Me, DirectCast(innerRow, BUTYPBERTable.BUTYPBERRow))
        End Function

        ''' <summary>
        ''' Item's row type
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Reports the wrapper type that NewRow produces; the two must change together.
                Return GetType(BUTYPBERRowView)
            End Get
        End Property


        ''' <summary>
        ''' BUTYPBERTable ModelTable definition
        ''' </summary>
        Partial Public Class BUTYPBERTable : Inherits ObroFen.Data.Specialized.ModelTable


    #Region "Columns definitions"


    'start_outerpart
            ''' <summary>
            ''' PKEY column accessor
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            ''' <summary>
            ''' REFPKEY column accessor
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX column accessor
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' VALUE column accessor
            ''' </summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            ''' <summary>
            ''' VALUEFIC column accessor
            ''' </summary>
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            ''' <summary>
            ''' VALUEQMODE column accessor
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            ''' <summary>
            ''' VALUEINFOCONDPARAM column accessor
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            ''' <summary>
            ''' VALUEDB column accessor
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            'end_outerpart
    #End Region

    #Region "Constructors"

            ''' <summary>
            ''' Initializes a new instance of the BUTYPBERTable ModelTable.
            ''' </summary>
            Protected Sub New()
                ' Creates a table with no parent; Clone relies on this constructor. Visual Basic
                ' runs the ReadOnly field initializers right after MyBase.New returns, which is
                ' why AddColumns on the next line finds every column object already created.
                MyBase.New("BUTYPBER")
                ' Both constructors call AddColumns before InitClass, so the column set is
                ' complete by the time InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a child instance of the BUTYPBERTable ModelTable.
            ''' </summary>
            Public Sub New(parentTable As SRECView.SRECTable)
                ' Child table attached to an SREC table; it registers the same eight columns in
                ' the same order as the parameterless constructor.
                MyBase.New("BUTYPBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone override
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parameterless constructor, so it is created without a
                ' parent SREC table before being handed to InitClone.
                Return InitClone(New BUTYPBERView.BUTYPBERTable())
            End Function

    #End Region

            ''' <summary>
            ''' Registers the eight columns in a fixed order: key, parent key, index, then the five
            ''' value columns. BUTYPBERRow's accessors and the view's CreateColumns use these same
            ''' fields, so dropping one here while those references remain would leave them pointing
            ''' at a column outside the table.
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

    #Region "Views overrides"

            ''' <summary>
            ''' CreateView override (called by CreateView(<ModelView>))
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is ignored and an unfiltered view over this
                ' table is returned.
                If parentRow Is Nothing Then
                    Return New BUTYPBERView(Me)
                ElseIf TypeOf parentRow Is SRECView.SRECRowView Then
                    ' Each branch tests the runtime type of parentRow and calls the matching
                    ' constructor; the first TypeOf test that matches wins, so a row type passing
                    ' two tests would take the earlier branch.
                    Return New BUTYPBERView(DirectCast(parentRow, SRECView.SRECRowView), parentRelation)
                ElseIf TypeOf parentRow Is SRECView.SRECTable.SRECRow Then
                    Return New BUTYPBERView(DirectCast(parentRow, SRECView.SRECTable.SRECRow), parentRelation)
                ElseIf TypeOf parentRow Is BUTYPBERRowView Then
                    Return New BUTYPBERView(DirectCast(parentRow, BUTYPBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BUTYPBERTable.BUTYPBERRow Then
                    Return New BUTYPBERView(DirectCast(parentRow, BUTYPBERTable.BUTYPBERRow), parentRelation)
                Else
                    ' Any parent row type not listed above goes to the base implementation with
                    ' both arguments unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

    #End Region

            ''' <summary>
            ''' InitRow override
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the row's identifier into the primary key column, so each new row starts
                ' with a key; PKEYColumn is the only column in this table created with IsPKey =
                ' True.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow override
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Every row created here passes through InitRow before it is returned, so callers
                ' receive rows whose primary key is already set.
                Return InitRow(New BUTYPBERTable.BUTYPBERRow(Me))
            End Function

            ''' <summary>
            ''' row type
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    ' Raw row type, as opposed to the view's RowType, which reports
                    ' BUTYPBERRowView.
                    Return GetType(BUTYPBERTable.BUTYPBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Table kind accessor
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Constant kind reported to callers; nothing in this table branches on it.
                    Return PatConstants.enumTableKind.DesignWithoutData
                End Get
            End Property

    #Region "Row definition"

            ''' <summary>
            ''' BUTYPBERRow ModelRow definition
            ''' </summary>
            Public Class BUTYPBERRow : Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' Initializes a new instance of the BUTYPBERRow ModelRow.
                ''' </summary>
                Public Sub New(table As BUTYPBERTable)
                    ' The row keeps the table as its container, and every typed accessor below
                    ' casts that container back to BUTYPBERTable to find its column.
                    MyBase.New(table)
                End Sub

                'start_outerpart
                ''' <summary>
                ''' PKEY accessor (primary key)
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' CType throws InvalidCastException if the row's container is not a
                        ' BUTYPBERTable; the value comes from the base Get for the PKEY column.
                        Return [Get](CType(_container, BUTYPBERTable).PKEYColumn)
                    End Get
                    Set
                        ' Overwrites the key that InitRow filled in from the row identifier.
                        [Set](CType(_container, BUTYPBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY accessor
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BUTYPBERTable).REFPKEYColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX accessor
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' IDX is the only Integer column in the table; the other seven are String.
                        Return [Get](CType(_container, BUTYPBERTable).IDXColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE accessor
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        ' VALUE is the table column on which the view's BUTYPBER_VALUE column is
                        ' built.
                        Return [Get](CType(_container, BUTYPBERTable).VALUEColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).VALUEColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC accessor
                ''' </summary>
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BUTYPBERTable).VALUEFICColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE accessor
                ''' </summary>
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BUTYPBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM accessor
                ''' </summary>
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BUTYPBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

       
                ''' <summary>
                ''' VALUEDB accessor
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        ' VALUEDB is the table column behind the row-view property labelled
                        ' "BUTYPBER".
                        Return [Get](CType(_container, BUTYPBERTable).VALUEDBColumn)
                    End Get
                    Set
                        [Set](CType(_container, BUTYPBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

                'end_outerpart
            End Class

    #End Region

        End Class

    #Region "Row views definition"

        ''' <summary>
        ''' BUTYPBERRowView ModelRowView definition
        ''' </summary>
        Partial Public Class BUTYPBERRowView : Inherits ObroFen.Data.ModelRowView


    'start_innerpart
            ''' <summary>
            ''' BUTYPBER_VALUE accessor
            ''' </summary>
            <System.ComponentModel.DisplayName("BUTYPBER_DESC")>
            Public Property BUTYPBER_VALUE() As String
                Get
                    ' The cast requires the row view's container to be a BUTYPBERView; before its
                    ' CreateColumns has run, Get receives Nothing for the column. The DisplayName
                    ' "BUTYPBER_DESC" differs from the property name, and bound UI that honours
                    ' DisplayName shows that label.
                    Return [Get](CType(_container, BUTYPBERView).BUTYPBER_VALUEColumn)
                End Get
                Set
                    [Set](CType(_container, BUTYPBERView).BUTYPBER_VALUEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BUTYPBER_VALUEFIC accessor
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property BUTYPBER_VALUEFIC() As String
                Get
                    ' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM use their table column names as
                    ' display names, without the BUTYPBER_ prefix.
                    Return [Get](CType(_container, BUTYPBERView).BUTYPBER_VALUEFICColumn)
                End Get
                Set
                    [Set](CType(_container, BUTYPBERView).BUTYPBER_VALUEFICColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BUTYPBER_VALUEQMODE accessor
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property BUTYPBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, BUTYPBERView).BUTYPBER_VALUEQMODEColumn)
                End Get
                Set
                    [Set](CType(_container, BUTYPBERView).BUTYPBER_VALUEQMODEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BUTYPBER_VALUEINFOCONDPARAM accessor
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property BUTYPBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(_container, BUTYPBERView).BUTYPBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](CType(_container, BUTYPBERView).BUTYPBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BUTYPBER_VALUEDB accessor
            ''' </summary>
            <System.ComponentModel.DisplayName("BUTYPBER")>
            Public Property BUTYPBER_VALUEDB() As String
                Get
                    ' Labelled "BUTYPBER" although it carries the VALUEDB column.
                    Return [Get](CType(_container, BUTYPBERView).BUTYPBER_VALUEDBColumn)
                End Get
                Set
                    [Set](CType(_container, BUTYPBERView).BUTYPBER_VALUEDBColumn, Value)
                End Set
            End Property

            'end_innerpart

        End Class

    #End Region

    End Class

#End Region

End Namespace
