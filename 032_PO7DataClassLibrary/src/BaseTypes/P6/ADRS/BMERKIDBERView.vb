' Defines a view named ADRS_BMERKIDBER over a thirteen-column table, along with that table's row
' class and a row view that exposes ten of the table's columns as string properties.
' BMERKIDBERTable holds a key column, a reference key, an integer index and ten string columns,
' and it fills each new row's key from the row identifier. CreateColumns on the view finds the
' table under the name BMERKIDBER and wraps each of the ten string columns in a view column whose
' name gets a BMERKIDBER_ prefix. Row views then read and write through those view columns. The
' table's CreateView chooses a view constructor from the runtime type of the parent row, so the
' view can sit under an ADRS row, under another BMERKIDBER row, or under no parent at all.
Imports PatConstants
Imports ObroFen.Data

Namespace BaseTypes.P6.ADRS
    Partial Public Class BMERKIDBERView
        Inherits Specialized.ModelView


#Region "View Columns"


        ''' <summary>
        ''' The ten view columns live in these fields, and CreateColumns is the only code here that
        ''' assigns them. Until it runs, the fields and the matching public properties are Nothing.
        ''' The table's PKEY, REFPKEY and IDX columns get no view column.
        ''' </summary>
        Protected _BMERKIDBER_IDColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _BMERKIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
#End Region 'View Columns

#Region "View Constructors"


        ''' <summary>
        ''' Builds a view straight over a table, with no parent row and no relation. CreateView uses
        ''' this constructor when it is called without a parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BMERKIDBERTable)
            MyBase.New("ADRS_BMERKIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in their parameter type, which lets
        ''' CreateView choose one from the parent's runtime type. Each one passes the same view
        ''' name, the parent and the relation on to the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BMERKIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Takes an ADRS table row as parent, as opposed to the ADRS row view taken by the previous
        ''' overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BMERKIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' A BMERKIDBER row view or row can itself be the parent, so one BMERKIDBER view can be
        ''' nested under another BMERKIDBER row through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERRowView, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BMERKIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same self-nesting case, for a plain table row rather than a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow, ByVal relation As ModelRelation)
            MyBase.New("ADRS_BMERKIDBER", parentRow, relation)
        End Sub
#End Region 'View Constructors

#Region "View CreateColumns"


        ''' <summary>
        ''' Takes the table from _tables under "BMERKIDBER", the same name the table's constructors
        ''' pass to their base. The entry is assigned to a BMERKIDBERTable variable, so it must be
        ''' of that type. Each following pair of steps wraps one string table column in a view
        ''' column and adds it to Columns. The ten columns go in this order: the ID group first,
        ''' then the VALUE group.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim bt As BMERKIDBERTable = _tables("BMERKIDBER")

            ' For example, the table column ID becomes the view column BMERKIDBER_ID. All ten
            ' columns receive the same two Nothing arguments.
            _BMERKIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_ID", bt.IDColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_IDColumn)

            _BMERKIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_IDFIC", bt.IDFICColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_IDFICColumn)

            ' The view name is always the table column name with the BMERKIDBER_ prefix, here
            ' IDQMODE becoming BMERKIDBER_IDQMODE.
            _BMERKIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_IDQMODE", bt.IDQMODEColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_IDQMODEColumn)

            _BMERKIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_IDINFOCONDPARAM", bt.IDINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_IDINFOCONDPARAMColumn)

            _BMERKIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_IDDB", bt.IDDBColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_IDDBColumn)

            ' Start of the VALUE group. It mirrors the five ID columns suffix for suffix: plain,
            ' FIC, QMODE, INFOCONDPARAM, DB.
            _BMERKIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_VALUE", bt.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_VALUEColumn)

            _BMERKIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_VALUEFIC", bt.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_VALUEFICColumn)

            _BMERKIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_VALUEQMODE", bt.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_VALUEQMODEColumn)

            _BMERKIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_VALUEINFOCONDPARAM", bt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_VALUEINFOCONDPARAMColumn)

            _BMERKIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("BMERKIDBER_VALUEDB", bt.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BMERKIDBER_VALUEDBColumn)

        End Sub 'CreateColumns


#End Region 'View CreateColumns

#Region "Columns"

#Region "BMERKIDBER_ID"


        ''' <summary>
        ''' Returns the field that CreateColumns filled. The row view's BMERKIDBER_ID property reads
        ''' and writes through this column object.
        ''' </summary>
        Public ReadOnly Property BMERKIDBER_IDColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_IDColumn
            End Get
        End Property
#End Region 'BMERKIDBER_ID
#Region "BMERKIDBER_IDFIC"


        Public ReadOnly Property BMERKIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_IDFICColumn
            End Get
        End Property
#End Region 'BMERKIDBER_IDFIC
#Region "BMERKIDBER_IDQMODE"


        ''' <summary>
        ''' Like every accessor in this region, this returns Nothing if it is read before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property BMERKIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_IDQMODEColumn
            End Get
        End Property
#End Region 'BMERKIDBER_IDQMODE
#Region "BMERKIDBER_IDINFOCONDPARAM"


        Public ReadOnly Property BMERKIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
#End Region 'BMERKIDBER_IDINFOCONDPARAM
#Region "BMERKIDBER_IDDB"


        Public ReadOnly Property BMERKIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_IDDBColumn
            End Get
        End Property
#End Region 'BMERKIDBER_IDDB
#Region "BMERKIDBER_VALUE"


        ''' <summary>
        ''' The row view labels the property behind this column BMERKIDBER_DESC rather than VALUE.
        ''' </summary>
        Public ReadOnly Property BMERKIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_VALUEColumn
            End Get
        End Property
#End Region 'BMERKIDBER_VALUE
#Region "BMERKIDBER_VALUEFIC"


        Public ReadOnly Property BMERKIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_VALUEFICColumn
            End Get
        End Property
#End Region 'BMERKIDBER_VALUEFIC
#Region "BMERKIDBER_VALUEQMODE"


        Public ReadOnly Property BMERKIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_VALUEQMODEColumn
            End Get
        End Property
#End Region 'BMERKIDBER_VALUEQMODE
#Region "BMERKIDBER_VALUEINFOCONDPARAM"


        Public ReadOnly Property BMERKIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
#End Region 'BMERKIDBER_VALUEINFOCONDPARAM
#Region "BMERKIDBER_VALUEDB"


        ''' <summary>
        ''' The row view labels the property behind this column with the bare name BMERKIDBER.
        ''' </summary>
        Public ReadOnly Property BMERKIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BMERKIDBER_VALUEDBColumn
            End Get
        End Property
#End Region 'BMERKIDBER_VALUEDB

#End Region 'Columns

#Region "NewRow"


        ''' <summary>
        ''' Wraps a base row in a BMERKIDBERRowView tied to this view. This is what gives rows
        ''' obtained through the view their typed BMERKIDBER_ properties.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BMERKIDBERRowView(Me, innerRow)
        End Function
#End Region 'NewRow

        ''' <summary>
        ''' Names the same type that NewRow builds. The table's RowType names BMERKIDBERRow instead,
        ''' so the view and the table hand out different row classes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BMERKIDBERRowView)
            End Get
        End Property 'RowType

#Region "BMERKIDBER BMERKIDBERTable"


        Partial Public Class BMERKIDBERTable
            Inherits Specialized.ModelTable

#Region "BMERKIDBERColumns"

            ''' <summary>
            ''' PKEY is the only column flagged IsPKey, and the only one built with an extra Nothing
            ''' argument. InitRow fills the base's PrimaryKeyColumn from the row identifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ''' <summary>
            ''' REFPKEY and IDX are stored in the table but not mapped into the view. IDX is the
            ''' only Integer column, which is why its row property is typed Integer.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID")
            Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC")
            Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE")
            Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
            Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB")
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB")
#End Region 'BMERKIDBERColumns

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone, so the table it builds has no
            ''' parent table. AddColumns runs before InitClass, so the columns are already in
            ''' Columns when InitClass is called.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BMERKIDBER")
                AddColumns()
                InitClass()
            End Sub 'New

            ''' <summary>
            ''' Builds the table under a parent ADRS table, with the same column setup order as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("BMERKIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub 'New

            ''' <summary>
            ''' Creates a new table through the protected constructor, passes it to InitClone and
            ''' returns that result. Because the column fields are ReadOnly fields with New
            ''' initializers, the clone gets its own column objects rather than sharing this
            ''' table's.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Return InitClone(New BMERKIDBERTable())
            End Function 'Clone

            ''' <summary>
            ''' Adds the thirteen column fields to Columns with the key column first. Each
            ''' constructor calls this once, before InitClass.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub
            ''' <summary>
            ''' Chooses the view from the runtime type of parentRow. Nothing gives a root view over
            ''' this table, and parentRelation is not used in that case. Each of the four known
            ''' parent types goes to the constructor with that parameter type, and the first check
            ''' that matches wins. For example, an ADRSView.ADRSRowView parent with relation R
            ''' produces New BMERKIDBERView(rowView, R).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

                If (parentRow Is Nothing) Then
                    Return New BMERKIDBERView(Me)
                ElseIf (TypeOf (parentRow) Is ADRSView.ADRSRowView) Then
                    Return New BMERKIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is ADRSView.ADRSTable.ADRSRow) Then
                    Return New BMERKIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is BMERKIDBERView.BMERKIDBERRowView) Then
                    ' This branch and the next one handle a BMERKIDBER row acting as parent of a
                    ' BMERKIDBER view.
                    Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow) Then
                    Return New BMERKIDBERView(CType(parentRow, BMERKIDBERView.BMERKIDBERTable.BMERKIDBERRow), parentRelation)
                End If
                ' anything else is not supported ...
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the base's primary-key column and returns the
            ''' same row object. Rows built by NewRow therefore have their key set before any caller
            ''' sees them.
            ''' </summary>
            Protected Overrides Function InitRow(result As ModelRow) As ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a BMERKIDBERRow tied to this table and runs it through InitRow before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BMERKIDBERRow(Me))
            End Function 'NewRow

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BMERKIDBERRow)
                End Get
            End Property 'RowType
            ''' <summary>
            ''' Reports this table's kind as a data object to whatever reads TableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataObject
                End Get
            End Property
#Region "BMERKIDBER BMERKIDBERRow"


            ''' <summary>
            ''' Row class for the table. Each property casts _container to BMERKIDBERTable and reads
            ''' or writes through that table's column field, so a row whose container is some other
            ''' table type throws InvalidCastException on first access.
            ''' </summary>
            Public Class BMERKIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As BMERKIDBERTable)
                    MyBase.New(table)
                End Sub 'New

#Region "BMERKIDBER_PKEY"


                ''' <summary>
                ''' Reads and writes the key column directly. No check is made on the value here.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).PKEYColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_PKEY
#Region "BMERKIDBER_REFPKEY"


                ''' <summary>
                ''' REFPKEY has no view column, so it can be reached only through this row class,
                ''' not through BMERKIDBERRowView.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_REFPKEY
#Region "BMERKIDBER_IDX"


                ''' <summary>
                ''' Typed Integer because IDXColumn is a ModelColumn(Of Integer). This is the only
                ''' property on the row that is not a string.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, BMERKIDBERTable).IDXColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_IDX
#Region "BMERKIDBER_ID"


                ''' <summary>
                ''' This and each later string property use the table column field of the same name;
                ''' ID maps to IDColumn, for example.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).IDColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_ID
#Region "BMERKIDBER_IDFIC"


                Public Property IDFIC() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).IDFICColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_IDFIC
#Region "BMERKIDBER_IDQMODE"


                Public Property IDQMODE() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_IDQMODE
#Region "BMERKIDBER_IDINFOCONDPARAM"


                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_IDINFOCONDPARAM
#Region "BMERKIDBER_IDDB"


                Public Property IDDB() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).IDDBColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_IDDB
#Region "BMERKIDBER_VALUE"


                Public Property VALUE() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).VALUEColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_VALUE
#Region "BMERKIDBER_VALUEFIC"


                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_VALUEFIC
#Region "BMERKIDBER_VALUEQMODE"


                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_VALUEQMODE
#Region "BMERKIDBER_VALUEINFOCONDPARAM"


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_VALUEINFOCONDPARAM
#Region "BMERKIDBER_VALUEDB"


                ''' <summary>
                ''' The last of the ten string properties. Together with PKEY, REFPKEY and IDX, they
                ''' cover all thirteen columns that AddColumns registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(_container, BMERKIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, BMERKIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region 'BMERKIDBER_VALUEDB

            End Class 'BMERKIDBERRow

#End Region 'BMERKIDBER BMERKIDBERRow

        End Class 'BMERKIDBERTable

#End Region 'BMERKIDBER BMERKIDBERTable

#Region "BMERKIDBER RowView"


        Partial Public Class BMERKIDBERRowView
            Inherits ModelRowView

#Region "BMERKIDBER_ID"


            ''' <summary>
            ''' Row view properties cast _container to BMERKIDBERView and go through the view's
            ''' BMERKIDBER_ columns, which CreateColumns built around the table columns with the
            ''' same base name. DisplayName sets the label that data binding shows for the property,
            ''' and most labels are the bare table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BMERKIDBER_ID() As String
                Get

                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_IDColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_ID
#Region "BMERKIDBER_IDFIC"


            ''' <summary>
            ''' Same pattern as BMERKIDBER_ID, labelled with the bare column name IDFIC.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BMERKIDBER_IDFIC() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_IDFICColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_IDFIC
#Region "BMERKIDBER_IDQMODE"


            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BMERKIDBER_IDQMODE() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_IDQMODEColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_IDQMODE
#Region "BMERKIDBER_IDINFOCONDPARAM"


            ''' <summary>
            ''' The label drops the BMERKIDBER_ prefix, as it does for the other ID-group
            ''' properties.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BMERKIDBER_IDINFOCONDPARAM() As String
                Get

                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_IDINFOCONDPARAM
#Region "BMERKIDBER_IDDB"


            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BMERKIDBER_IDDB() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_IDDBColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_IDDB
#Region "BMERKIDBER_VALUE"


            ''' <summary>
            ''' Labelled BMERKIDBER_DESC rather than VALUE, so bound displays show that name for
            ''' this column.
            ''' </summary>
            <System.ComponentModel.DisplayName("BMERKIDBER_DESC")>
            Public Property BMERKIDBER_VALUE() As String
                Get

                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_VALUE
#Region "BMERKIDBER_VALUEFIC"


            ''' <summary>
            ''' The VALUE-group properties after the first go back to labels equal to the bare
            ''' column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property BMERKIDBER_VALUEFIC() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEFICColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_VALUEFIC
#Region "BMERKIDBER_VALUEQMODE"


            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property BMERKIDBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEQMODEColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_VALUEQMODE
#Region "BMERKIDBER_VALUEINFOCONDPARAM"


            ''' <summary>
            ''' Like the others, writing this property while the view's columns are still Nothing
            ''' passes Nothing to Set as the column.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property BMERKIDBER_VALUEINFOCONDPARAM() As String
                Get

                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_VALUEINFOCONDPARAM
#Region "BMERKIDBER_VALUEDB"


            ''' <summary>
            ''' Labelled with the bare name BMERKIDBER rather than VALUEDB, which sets it apart from
            ''' the other properties in the VALUE group.
            ''' </summary>
            <System.ComponentModel.DisplayName("BMERKIDBER")>
            Public Property BMERKIDBER_VALUEDB() As String
                Get
                    Return [Get](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(_container, BMERKIDBERView).BMERKIDBER_VALUEDBColumn, value)
                End Set
            End Property
#End Region 'BMERKIDBER_VALUEDB

        End Class 'BMERKIDBERRowView

#End Region 'BMERKIDBER RowView

    End Class 'BMERKIDBERView

End Namespace 'PO7DataClassLibrary.BaseTypes.P6.ADRS
