' Defines the CONFID table, a model view over it, and a typed row class for each. CONFIDTable
' holds thirteen columns: PKEY, REFPKEY, IDX and ten string value columns. CONFIDView re-exposes
' only the ten value columns, under CONFID_-prefixed names, and builds them in CreateColumns from
' the table it finds under the key "CONFID". Rows pass from table to view through NewRow: the
' table makes a CONFIDRow whose primary key is seeded from its row identifier, and the view wraps
' each inner row in a CONFIDRowView. CONFIDTable.CreateView picks the view constructor from the
' runtime type of the parent row, so one table can back a root view or a view nested under a CONF
' or CONFID row.
Namespace BaseTypes.GS.CONF


#Region "CONFID"

    ''' <summary>
    ''' Every constructor names the view "CONF_CONFID". The five constructors differ only in what
    ''' they anchor to: the table alone, or a parent row plus the relation that links it.
    ''' </summary>
    Public Class CONFIDView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Each field is Nothing until CreateColumns assigns it, so the matching read-only property
        ''' returns Nothing before then. Each wraps the same-named column of CONFIDTable, and no
        ''' field exists for PKEY, REFPKEY or IDX.
        ''' </summary>
        Protected _CONFID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _CONFID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)


        ''' <summary>
        ''' Root view bound directly to a CONFIDTable with no parent row. CONFIDTable.CreateView
        ''' takes this path when parentRow is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As CONFIDTable)
            MyBase.New("CONF_CONFID", mt)
        End Sub

        ''' <summary>
        ''' Nested view under a CONF row view. The relation argument is passed to the base
        ''' unchanged, as in the three constructors below.
        ''' </summary>
        Public Sub New(ByVal parentRow As CONFView.CONFRowView,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CONF_CONFID", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CONFView.CONFTable.CONFRow,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CONF_CONFID", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting a CONFIDRowView or a CONFIDRow as parent lets a CONFID view hang under another
        ''' CONFID row, not only under CONF rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As CONFIDRowView,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CONF_CONFID", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As CONFIDTable.CONFIDRow,
                       ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("CONF_CONFID", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Builds ten view columns and adds them in the same order as their value columns appear in
        ''' CONFIDTable. PKEY, REFPKEY and IDX get no view column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' _tables is cast to a PeerToPeerDictionary and looked up by "CONFID", the same name
            ' CONFIDTable passes to its base constructor. A DirectCast to the wrong type throws
            ' InvalidCastException rather than returning Nothing.
            Dim mt As CONFIDTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("CONFID"), CONFIDTable)
            ' Each view column's name is its table column's name with a CONFID_ prefix, so
            ' VALUEFIC becomes CONFID_VALUEFIC. Each view column is built over that table column,
            ' and the two trailing arguments are Nothing for all ten.
            _CONFID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE", mt.VALUEColumn, Nothing, Nothing)
            ' The field and the Columns collection hold the same instance, so the typed property
            ' and a lookup through Columns reach the same column.
            Me.Columns.Add(_CONFID_VALUEColumn)
            _CONFID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUEFICColumn)
            _CONFID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUEQMODEColumn)
            _CONFID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUEINFOCONDPARAMColumn)
            _CONFID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUEDBColumn)
            _CONFID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE1", mt.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUE1Column)
            _CONFID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE2", mt.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUE2Column)
            _CONFID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE3", mt.VALUE3Column, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUE3Column)
            _CONFID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE4", mt.VALUE4Column, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUE4Column)
            _CONFID_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("CONFID_VALUE5", mt.VALUE5Column, Nothing, Nothing)
            Me.Columns.Add(_CONFID_VALUE5Column)
        End Sub

        ''' <summary>
        ''' Typed accessor that CONFIDRowView reads through. It returns the instance created in
        ''' CreateColumns.
        ''' </summary>
        Public ReadOnly Property CONFID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property CONFID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _CONFID_VALUE5Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a CONFIDRowView and passes this view as its first argument. The
        ''' DirectCast throws InvalidCastException unless innerRow is a CONFIDRow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New CONFIDRowView(Me, DirectCast(innerRow, CONFIDTable.CONFIDRow))
        End Function

        ''' <summary>
        ''' Matches the type NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CONFIDRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table named "CONFID" whose rows are CONFIDRow. TableKind reports it as ConfDat.
        ''' </summary>
        Public Class CONFIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' These read-only column instances are created per table after MyBase.New returns and
            ''' before the rest of the constructor runs. They therefore exist when AddColumns adds
            ''' them, but not while the base constructor runs. PKEY is the only column flagged
            ''' IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only integer column, and the only one given 0 rather than Nothing as its
            ''' second constructor argument.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)


            ''' <summary>
            ''' Protected and parameterless; Clone uses it. Because no parent table is passed to the
            ''' base, the table it builds has none.
            ''' </summary>
            Protected Sub New()
                MyBase.New("CONFID")
                ' AddColumns runs before InitClass in both constructors, so the columns are
                ' already in Columns when InitClass runs.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table as a child of a CONF table. Column setup is the same as in the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As CONFView.CONFTable)
                MyBase.New("CONFID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it gets its own fresh column
            ''' instances and no parent table. What InitClone carries over is left to the base
            ''' class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New CONFIDTable)
            End Function

            ''' <summary>
            ''' Adds the column fields in a fixed order: PKEY, REFPKEY, IDX, then the ten value
            ''' columns. CONFIDRow accessors and CONFIDView.CreateColumns refer to these field
            ''' instances directly, not by position.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
                Columns.Add(VALUE3Column)
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. It tests the four
            ''' known parent types in turn, and the first match wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
       ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the relation argument is ignored and a root view over this
                ' table is returned.
                If parentRow Is Nothing Then
                    Return New CONFIDView(Me)
                ElseIf TypeOf parentRow Is CONFView.CONFRowView Then
                    Return New CONFIDView(DirectCast(parentRow, CONFView.CONFRowView), parentRelation)
                ElseIf TypeOf parentRow Is CONFView.CONFTable.CONFRow Then
                    Return New CONFIDView(DirectCast(parentRow, CONFView.CONFTable.CONFRow), parentRelation)
                ElseIf TypeOf parentRow Is CONFIDRowView Then
                    Return New CONFIDView(DirectCast(parentRow, CONFIDRowView), parentRelation)
                ElseIf TypeOf parentRow Is CONFIDTable.CONFIDRow Then
                    Return New CONFIDView(DirectCast(parentRow, CONFIDTable.CONFIDRow), parentRelation)
                Else
                    ' Any other parent row type is handed to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary-key column; PKEYColumn is the
                ' only column here flagged IsPKey. A new row's key therefore reads back the same
                ' value as its RowIdentifier until something overwrites it.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow, so it is returned with its primary key
            ''' already set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New CONFIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CONFIDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as ConfDat from PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ConfDat
                End Get
            End Property


            ''' <summary>
            ''' Typed row of CONFIDTable. Every property reads and writes through the owning table's
            ''' column fields using the base Get and Set.
            ''' </summary>
            Public Class CONFIDRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As CONFIDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Holds the value InitRow seeds from RowIdentifier; setting it writes over that
                ''' value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' _container is cast to CONFIDTable on each access, so a row held by any
                        ' other container type throws InvalidCastException here.
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Read and written as Integer, matching the Of Integer column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, CONFIDView.CONFIDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, CONFIDView.CONFIDTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUEDBColumn, value)
                    End Set
                End Property
                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE4Column, value)
                    End Set
                End Property
                Public Property VALUE5 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, CONFIDView.CONFIDTable).VALUE5Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class CONFIDRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The display name here is CONFID_DESC, not the property name. Components that read
            ''' DisplayNameAttribute show that label for CONFID_VALUE, while most other properties
            ''' use their unprefixed column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONFID_DESC")>
            Public Property CONFID_VALUE As String
                Get
                    ' Casts _container to CONFIDView and reads through its CONFID_VALUEColumn,
                    ' which CreateColumns built over CONFIDTable.VALUEColumn.
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property CONFID_VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property CONFID_VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property CONFID_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' CONFID_VALUEDB carries the display name CONFID, while CONFID_VALUE is labelled
            ''' CONFID_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("CONFID")>
            Public Property CONFID_VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUEDBColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE1")>
            Public Property CONFID_VALUE1 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE1Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE2")>
            Public Property CONFID_VALUE2 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE2Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE3")>
            Public Property CONFID_VALUE3 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE3Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE4")>
            Public Property CONFID_VALUE4 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE4Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE4Column, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUE5")>
            Public Property CONFID_VALUE5 As String
                Get
                    Return [Get](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE5Column)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, CONFIDView).CONFID_VALUE5Column, value)
                End Set
            End Property
        End Class

    End Class

#End Region

End Namespace
