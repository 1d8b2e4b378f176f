' Typed row views and a child table for a document model built on the ObroFen data framework.
' XDOCRowView gains string properties that read and write STATE, STATEUSER and STORAGE columns
' held by its owning XDOCView. FEGRUBERTable defines an eight-column table named FEGRUBER, either
' without a parent or under an XDOCTable. Its CreateView builds a FEGRUBERView, which exposes five
' of those columns under FEGRUBER_ prefixed names, and the view's NewRow wraps each table row in a
' FEGRUBERRowView. Values travel from FEGRUBERRow through view columns that point back at table
' columns, and each row view reaches its columns only by casting its container to the matching
' view type.
Option Strict On

Imports System.ComponentModel

Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class XDOCRowView
            Inherits ObroFen.Data.ModelRowView

#Region "STATE_VALUE..."

            ''' <summary>
            ''' DisplayName sets the label that TypeDescriptor-based consumers such as property
            ''' grids and bound grids show. Here it equals the property name, unlike the plain and
            ''' DB variants further down.
            ''' </summary>
            <DisplayName("STATE_VALUEQMODE")>
            Public Property STATE_VALUEQMODE As String
                Get
                    ' The container is cast to XDOCView on every access, and DirectCast throws
                    ' InvalidCastException if this row view belongs to any other view type, so
                    ' these properties work only inside an XDOCView.
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATE_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    ' Setter and getter must name the same column; pairing them with different
                    ' columns would make the property return something other than what it just
                    ' wrote.
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "STATEUSER_VALUE..."

            ''' <summary>
            ''' The visible label STATEUSER_DESC differs from the property name, so bound consumers
            ''' show that label for STATEUSER_VALUE. Renaming the property leaves the label
            ''' unchanged, and the reverse also holds.
            ''' </summary>
            <DisplayName("STATEUSER_DESC")>
            Public Property STATEUSER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The plain label STATEUSER is given to the VALUEDB variant, not to STATEUSER_VALUE,
            ''' so anything that looks up a property by display name finds this DB column. STORAGE
            ''' and FEGRUBER follow the same pattern below.
            ''' </summary>
            <DisplayName("STATEUSER")>
            Public Property STATEUSER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, INFOCONDPARAM and QMODE variants keep labels equal to their property names;
            ''' only the plain and DB variants of a group carry a different label.
            ''' </summary>
            <DisplayName("STATEUSER_VALUEFIC")>
            Public Property STATEUSER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("STATEUSER_VALUEINFOCONDPARAM")>
            Public Property STATEUSER_VALUEINFOCONDPARAM As String
                Get
                    ' Like every property here, this value is a String passed straight through
                    ' Get/Set without conversion in this class.
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("STATEUSER_VALUEQMODE")>
            Public Property STATEUSER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STATEUSER_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

#Region "STORAGE_VALUE..."

            ''' <summary>
            ''' Same layout as STATEUSER: the plain STORAGE_VALUE property is labelled STORAGE_DESC.
            ''' </summary>
            <DisplayName("STORAGE_DESC")>
            Public Property STORAGE_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled STORAGE, so consumers keyed on display name reach STORAGE_VALUEDB rather
            ''' than STORAGE_VALUE.
            ''' </summary>
            <DisplayName("STORAGE")>
            Public Property STORAGE_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("STORAGE_VALUEFIC")>
            Public Property STORAGE_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("STORAGE_VALUEINFOCONDPARAM")>
            Public Property STORAGE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property of the STORAGE group; its label equals its name, like the FIC and
            ''' INFOCONDPARAM variants above.
            ''' </summary>
            <DisplayName("STORAGE_VALUEQMODE")>
            Public Property STORAGE_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, XDOCView).STORAGE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

        End Class

    End Class


    Partial Public Class FEGRUBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Root view directly over a FEGRUBERTable. Every constructor passes the same view name,
        ''' XDOC_FEGRUBER, whatever the parent.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
            MyBase.New("XDOC_FEGRUBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors differ only in the parent's static type: an XDOC row
        ''' view or row, or a FEGRUBER row view or row. This lets CreateView pick one per runtime
        ''' type, and each forwards the row and relation unchanged to the base.
        ''' </summary>
        Public Sub New(parentRow As XDOCView.XDOCRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("XDOC_FEGRUBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As XDOCView.XDOCTable.XDOCRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("XDOC_FEGRUBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepting a FEGRUBER row as parent lets a FEGRUBER view be built under a row of its own
        ''' table type through the given relation.
        ''' </summary>
        Public Sub New(parentRow As FEGRUBERView.FEGRUBERRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("XDOC_FEGRUBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("XDOC_FEGRUBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view's columns from the entry stored under FEGRUBER in the view's table set.
        ''' That key is the same string the table passes to its base constructor, and the CType
        ''' throws if the entry is not a FEGRUBERTable. Only VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB are mapped; PKEY, REFPKEY and IDX get no view column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim tb As FEGRUBERView.FEGRUBERTable = CType(Me._tables.Value("FEGRUBER"), FEGRUBERView.FEGRUBERTable)

            ' Each view column gets a FEGRUBER_ prefixed name and wraps one table column. The
            ' typed Nothing passes no value converter, while its explicit converter type guides
            ' overload resolution to the constructor that takes one.
            Me._FEGRUBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUE", CType(tb.VALUEColumn, ObroFen.Data.ModelColumn), CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)))
            ' The columns are added in the same relative order as these five columns have in the
            ' table.
            Me.Columns.Add(Me._FEGRUBER_VALUEColumn)

            Me._FEGRUBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEFIC", CType(tb.VALUEFICColumn, ObroFen.Data.ModelColumn), CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)))
            Me.Columns.Add(Me._FEGRUBER_VALUEFICColumn)

            Me._FEGRUBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEQMODE", CType(tb.VALUEQMODEColumn, ObroFen.Data.ModelColumn), CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)))
            Me.Columns.Add(Me._FEGRUBER_VALUEQMODEColumn)

            Me._FEGRUBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEINFOCONDPARAM", CType(tb.VALUEINFOCONDPARAMColumn, ObroFen.Data.ModelColumn), CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)))
            Me.Columns.Add(Me._FEGRUBER_VALUEINFOCONDPARAMColumn)

            Me._FEGRUBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRUBER_VALUEDB", CType(tb.VALUEDBColumn, ObroFen.Data.ModelColumn), CType(Nothing, ObroFen.Interfaces.IValueConverter(Of String, String)))
            Me.Columns.Add(Me._FEGRUBER_VALUEDBColumn)

        End Sub

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns has run, and the row view properties pass
        ''' whatever they hold straight to Get/Set.
        ''' </summary>
        Protected _FEGRUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The read-only accessors used by FEGRUBERRowView return the field as is; none of them
        ''' creates the column on demand.
        ''' </summary>
        Public ReadOnly Property FEGRUBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FEGRUBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a typed row view. The CType throws if the inner row is not a
        ''' FEGRUBERRow, so this view only wraps rows of its own table.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FEGRUBERView.FEGRUBERRowView(Me, CType(innerRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow))
        End Function

        ''' <summary>
        ''' The view reports the row view class, while the table's RowType reports FEGRUBERRow; each
        ''' must stay paired with the type that its class's NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRUBERView.FEGRUBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table FEGRUBER
        ''' </summary>
        Public Class FEGRUBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' DB map name: PKEY
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' DB map name: REFPKEY
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' DB map name: IDX
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' DB map name: VALUE
            ''' </summary>
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

            ''' <summary>
            ''' DB map name: VALUEFIC
            ''' </summary>
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

            ''' <summary>
            ''' DB map name: VALUEQMODE
            ''' </summary>
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

            ''' <summary>
            ''' DB map name: VALUEINFOCONDPARAM
            ''' </summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            ''' <summary>
            ''' DB map name: VALUEDB
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds a table without a parent. Both
            ''' constructors add columns first and then call InitClass.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRUBER")

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Attaches the table under an XDOCTable parent, with the same column setup as the
            ''' parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
                MyBase.New("FEGRUBER", parentTable)

                Me.AddColumns()

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from a fresh parentless table and hands it to InitClone. Field
            ''' initializers run per instance, so the clone holds its own column objects rather than
            ''' sharing this table's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New FEGRUBERView.FEGRUBERTable())
            End Function

            ''' <summary>
            ''' Adds the eight columns in declaration order. PKEY is the only one flagged IsPKey,
            ''' IDX is created with 0 as its second constructor argument, and the string columns
            ''' with Nothing.
            ''' </summary>
            Protected Sub AddColumns()
                ' columns
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the parent's runtime type. No parent gives a root
            ''' view over this table, while each of the four known row types gives a child view
            ''' through the relation. Example: an XDOCRowView parent fails the Nothing test, matches
            ''' the first TypeOf branch, and yields New FEGRUBERView(parentRow, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    ' With no parent row, parentRelation is not used.
                    Return New FEGRUBERView(Me)
                ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
                    Return New FEGRUBERView(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
                ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New FEGRUBERView(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
                    Return New FEGRUBERView(CType(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
                End If

                ' Any other parent row type falls through to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so every row made by
            ''' NewRow has a key before the caller sees it. The same row is returned, so NewRow can
            ''' return the result directly.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' The row is constructed with this table as its container first, because its typed
            ''' properties and InitRow both work on an existing row.
            ''' </summary>
            Public Overrides Function [NewRow]() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New FEGRUBERView.FEGRUBERTable.FEGRUBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Every instance reports LAYOUT as its table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.LAYOUT
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast the container to FEGRUBERTable; accessing them on a
            ''' row held by any other table type throws InvalidCastException.
            ''' </summary>
            Public Class FEGRUBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FEGRUBERView.FEGRUBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the RowIdentifier value that InitRow stored when the row
                ''' was created.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only non-string column here; its column was created with 0 as its
                ''' second constructor argument.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the table column that FEGRUBERView exposes as FEGRUBER_VALUE.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Exposed through the view as FEGRUBER_VALUEDB, which carries the plain FEGRUBER
                ''' label.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView.FEGRUBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class FEGRUBERRowView
            Inherits ObroFen.Data.ModelRowView

#Region "FEGRUBER_VALUE..."

            ''' <summary>
            ''' Labelled FEGRUBER_DESC; through its view column this reads and writes the table's
            ''' VALUE column.
            ''' </summary>
            <DisplayName("FEGRUBER_DESC")>
            Public Property FEGRUBER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FEGRUBER row view labels drop the prefix for the FIC, QMODE and INFOCONDPARAM
            ''' variants, unlike the XDOC row view labels, which keep it.
            ''' </summary>
            <DisplayName("VALUEFIC")>
            Public Property FEGRUBER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property FEGRUBER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRUBER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The plain label FEGRUBER goes to the DB variant, matching the STATEUSER and STORAGE
            ''' pattern.
            ''' </summary>
            <DisplayName("FEGRUBER")>
            Public Property FEGRUBER_VALUEDB As String
                Get
                    ' Reads via FEGRUBER_VALUEDBColumn, which returns Nothing until CreateColumns
                    ' has run, and the DirectCast throws if the container is not a FEGRUBERView.
                    Return Me.Get(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FEGRUBERView).FEGRUBER_VALUEDBColumn, value)
                End Set
            End Property

#End Region

        End Class
    End Class

End Namespace
