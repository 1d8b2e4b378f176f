' Defines a view over SPECCLASSIDBER data, the table behind it, and a row type for each.
' SPECCLASSIDBERTable declares fifteen typed columns and creates SPECCLASSIDBERRow objects whose
' properties read and write those columns. Its CreateView picks one of the view's constructors
' from the parent row's runtime type. In CreateColumns the view looks the table up under the key
' "SPECCLASSIDBER" and wraps selected table columns in prefixed ModelColumn(Of String, String)
' objects. NewRow turns each table row into a SPECCLASSIDBERRowView, whose properties go through
' those wrappers and so depend on CreateColumns having filled the fields.
Imports System.ComponentModel
Imports Lib04.Core.Extensions
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.GS.GALBETO

    ''' <summary>
    ''' View over the SPECCLASSIDBER table, registered under the name "GALBETO_SPECCLASSIDBER". It
    ''' exposes twelve of the table's fifteen columns under a SPECCLASSIDBER_ prefix. PKEY, REFPKEY
    ''' and IDX have no view column, so view rows cannot read or write them.
    ''' </summary>
    Public Class SPECCLASSIDBERView
        Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' Each field holds the wrapper that CreateColumns builds for one table column. All twelve
        ''' stay Nothing until that method has run. The matching read-only properties below, and
        ''' through them every SPECCLASSIDBERRowView property, read these fields.
        ''' </summary>
        Protected _SPECCLASSIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_ID1Column As ModelColumn(Of String, String)
        Protected _SPECCLASSIDBER_ID2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a top-level view directly over a table instance. SPECCLASSIDBERTable.CreateView
        ''' uses this overload when it is given no parent row.
        ''' </summary>
        Public Sub New(mt As SPECCLASSIDBERView.SPECCLASSIDBERTable)
            MyBase.New("GALBETO_SPECCLASSIDBER", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the declared type of the parent and all
        ''' register the view under the same name. CreateView chooses among them by testing the
        ''' parent's runtime type, so a new parent type needs both a constructor here and a branch
        ''' there.
        ''' </summary>
        Public Sub New(parentRow As GALBETOView.GALBETORowView, relation As ModelRelation)
            MyBase.New("GALBETO_SPECCLASSIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes the plain GALBETO table row rather than its row view. CreateView reaches this
        ''' overload when the parent is a GALBETORow but not a GALBETORowView.
        ''' </summary>
        Public Sub New(parentRow As GALBETOView.GALBETOTable.GALBETORow, relation As ModelRelation)
            MyBase.New("GALBETO_SPECCLASSIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same table can act as the parent, so a SPECCLASSIDBER view can be nested
        ''' under SPECCLASSIDBER rows through the given relation.
        ''' </summary>
        Public Sub New(parentRow As SPECCLASSIDBERView.SPECCLASSIDBERRowView, relation As ModelRelation)
            MyBase.New("GALBETO_SPECCLASSIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the previous overload for a plain SPECCLASSIDBERRow parent, matching the
        ''' last type test in CreateView.
        ''' </summary>
        Public Sub New(parentRow As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow, relation As ModelRelation)
            MyBase.New("GALBETO_SPECCLASSIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the twelve view columns from the table's columns and registers them with the
        ''' view. PKEY, REFPKEY and IDX get no wrapper here. The fields and properties of this class
        ''' are only meaningful after this has run.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "SPECCLASSIDBER" is the same name both table constructors pass to their
            ' base. If the entry is not a SPECCLASSIDBERTable, DirectCast throws
            ' InvalidCastException. If it is Nothing, the first tb access below throws
            ' NullReferenceException.
            Dim tb As SPECCLASSIDBERView.SPECCLASSIDBERTable = DirectCast(Me._tables.Value("SPECCLASSIDBER"), SPECCLASSIDBERView.SPECCLASSIDBERTable)
            ' Each wrapper pairs a prefixed view name with the table column it reads, for example
            ' "SPECCLASSIDBER_ID" over tb.IDColumn. The order of the Columns.Add calls fixes the
            ' view's column order, from ID first to ID2 last.
            Me._SPECCLASSIDBER_IDColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_ID", tb.IDColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_IDColumn)
            Me._SPECCLASSIDBER_IDFICColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_IDFIC", tb.IDFICColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_IDFICColumn)
            Me._SPECCLASSIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_IDQMODE", tb.IDQMODEColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_IDQMODEColumn)
            Me._SPECCLASSIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_IDINFOCONDPARAM", tb.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_IDINFOCONDPARAMColumn)
            Me._SPECCLASSIDBER_IDDBColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_IDDB", tb.IDDBColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_IDDBColumn)
            ' The VALUE wrapper keeps the column-derived name "SPECCLASSIDBER_VALUE". Only the row
            ' view's DisplayName attribute shows it differently.
            Me._SPECCLASSIDBER_VALUEColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_VALUE", tb.VALUEColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_VALUEColumn)
            Me._SPECCLASSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_VALUEFIC", tb.VALUEFICColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_VALUEFICColumn)
            Me._SPECCLASSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_VALUEQMODE", tb.VALUEQMODEColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_VALUEQMODEColumn)
            Me._SPECCLASSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_VALUEINFOCONDPARAM", tb.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_VALUEINFOCONDPARAMColumn)
            Me._SPECCLASSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("SPECCLASSIDBER_VALUEDB", tb.VALUEDBColumn)
            Me.Columns.Add(Me._SPECCLASSIDBER_VALUEDBColumn)
            ' CreateColumns sets no ColFunction extended property on the ID1 and ID2 wrappers.
            ' Those tags are set only on the table's ID1Column and ID2Column in AddColumns.
            Me._SPECCLASSIDBER_ID1Column = New ModelColumn(Of String, String)("SPECCLASSIDBER_ID1", tb.ID1Column)
            Me.Columns.Add(Me._SPECCLASSIDBER_ID1Column)
            Me._SPECCLASSIDBER_ID2Column = New ModelColumn(Of String, String)("SPECCLASSIDBER_ID2", tb.ID2Column)
            Me.Columns.Add(Me._SPECCLASSIDBER_ID2Column)
        End Sub

        ''' <summary>
        ''' These getters hand out the wrappers stored by CreateColumns. The row view casts its
        ''' container to this class and calls them on every get and set, so pointing a getter at a
        ''' different field would redirect the matching row property.
        ''' </summary>
        Public ReadOnly Property SPECCLASSIDBER_IDColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_IDFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_IDQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_IDDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' The view's public name keeps VALUE, even though the row view shows this column with the
        ''' caption SPECCLASSIDBER_DESC.
        ''' </summary>
        Public ReadOnly Property SPECCLASSIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_ID1Column As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_ID1Column
            End Get
        End Property

        Public ReadOnly Property SPECCLASSIDBER_ID2Column As ModelColumn(Of String, String)
            Get
                Return Me._SPECCLASSIDBER_ID2Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps a table row in a row view bound to this view. innerRow must be a
        ''' SPECCLASSIDBERRow, otherwise DirectCast throws InvalidCastException. The view handed in
        ''' becomes the container that the row view's properties cast back to SPECCLASSIDBERView.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New SPECCLASSIDBERView.SPECCLASSIDBERRowView(Me, DirectCast(innerRow, SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow creates. Keep the two in step if the row view class
        ''' changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(SPECCLASSIDBERView.SPECCLASSIDBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds all fifteen columns of SPECCLASSIDBER. It builds SPECCLASSIDBERRow instances and,
        ''' through CreateView, the SPECCLASSIDBERView over itself or under a parent row.
        ''' </summary>
        Public Class SPECCLASSIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are public and ReadOnly, so they are assigned only in the two
            ''' constructors. Rows and the view read these exact instances.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column. All the others are String, so SPECCLASSIDBERRow.IDX
            ''' is the only non-string row property.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly ID1Column As ModelColumn(Of String)
            Public ReadOnly ID2Column As ModelColumn(Of String)

            ''' <summary>
            ''' The parameterless constructor is Protected and builds a table with no parent GALBETO
            ''' table. Clone uses it to make the fresh copy.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SPECCLASSIDBER")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                ' PKEY is the only column flagged as the primary key, and the flag is set before
                ' AddColumns puts the column into the collection.
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.ID1Column = New ModelColumn(Of String)("ID1")
                Me.ID2Column = New ModelColumn(Of String)("ID2")
                ' AddColumns runs before InitClass, so all fifteen columns are already in Columns
                ' when the base initialisation runs. Swapping the two calls would run InitClass
                ' over an empty column set.
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Same column setup as the parameterless constructor, but attached to a parent GALBETO
            ''' table. A change to one column list has to be repeated in the other.
            ''' </summary>
            Public Sub New(parentTable As GALBETOView.GALBETOTable)
                MyBase.New("SPECCLASSIDBER", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                Me.ID1Column = New ModelColumn(Of String)("ID1")
                Me.ID2Column = New ModelColumn(Of String)("ID2")
                Me.AddColumns()
                MyBase.InitClass()
            End Sub

            ''' <summary>
            ''' Builds a new table through the parameterless constructor, which has no parent table,
            ''' and lets the base InitClone fill it from this instance. A clone therefore starts
            ''' from the same fifteen columns and ColFunction tags but not from the parent passed to
            ''' the other constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New SPECCLASSIDBERView.SPECCLASSIDBERTable())
            End Function

            ''' <summary>
            ''' Adds the columns in declaration order: PKEY, REFPKEY, IDX, then the twelve data
            ''' columns ending with ID2. Both constructors rely on this single method, so the column
            ''' set and order are the same whichever constructor built the table.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.IDColumn)
                MyBase.Columns.Add(Me.IDFICColumn)
                MyBase.Columns.Add(Me.IDQMODEColumn)
                MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.IDDBColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
                MyBase.Columns.Add(Me.ID1Column)
                ' ID1 and ID2 are the only columns with a "ColFunction" extended property, "GALBETO"
                ' and "QMODE" respectively. Renaming or dropping these values changes what code
                ' reading that property sees.
                Me.ID1Column.ExtendedProperties("ColFunction") = "GALBETO"
                MyBase.Columns.Add(Me.ID2Column)
                Me.ID2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the view is created directly over this table, for example
                ' when the table is shown on its own.
                If parentRow Is Nothing Then
                    Return New SPECCLASSIDBERView(Me)
                End If

                ' Row views and plain rows of the same table take different constructors, so both
                ' forms are checked for GALBETO and for SPECCLASSIDBER.
                If TypeOf parentRow Is GALBETOView.GALBETORowView Then
                    Return New SPECCLASSIDBERView(DirectCast(parentRow, GALBETOView.GALBETORowView), parentRelation)
                End If

                If TypeOf parentRow Is GALBETOView.GALBETOTable.GALBETORow Then
                    Return New SPECCLASSIDBERView(DirectCast(parentRow, GALBETOView.GALBETOTable.GALBETORow), parentRelation)
                End If

                If TypeOf parentRow Is SPECCLASSIDBERView.SPECCLASSIDBERRowView Then
                    Return New SPECCLASSIDBERView(DirectCast(parentRow, SPECCLASSIDBERView.SPECCLASSIDBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow Then
                    Return New SPECCLASSIDBERView(DirectCast(parentRow, SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow), parentRelation)
                End If

                ' Any other parent row type, including Nothing-free cases not matched above, is
                ' handed to the base implementation unchanged together with the relation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the base's primary key column, so every row from
            ''' NewRow starts with its key filled in. Of this table's columns, only PKEY carries
            ''' IsPKey. The same row object is returned after the write.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and passes it through InitRow before returning it,
            ''' so callers never receive a row without its key set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New SPECCLASSIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Reports SPECCLASSIDBERRow, the type NewRow creates and the type the view's NewRow
            ''' casts incoming rows to.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(SPECCLASSIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a view table rather than another enumTableKind value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ViewTable
                End Get
            End Property

            ''' <summary>
            ''' Typed access to one table row. Each property casts the row's container to
            ''' SPECCLASSIDBERTable and reads or writes the matching public column field.
            ''' </summary>
            Public Class SPECCLASSIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As SPECCLASSIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' If the row's container is not a SPECCLASSIDBERTable, this DirectCast
                        ' throws InvalidCastException. The same holds for every property of this
                        ' class.
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' REFPKEY and IDX are reachable only through this table row. The view and
                        ' its row views expose neither of them.
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Goes through the typed ModelColumn(Of Integer), so the value is read and
                        ' written as an Integer with no string conversion.
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property ID1 As String
                    Get
                        ' ID1 carries the ColFunction value "GALBETO" on its table column. Writing
                        ' through this property does not touch that extended property.
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).ID1Column)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).ID1Column, value)
                    End Set
                End Property

                Public Property ID2 As String
                    Get
                        ' ID2's table column carries the ColFunction value "QMODE". As with ID1,
                        ' this property reads and writes only the cell value.
                        Return MyBase.[Get](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).ID2Column)
                    End Get
                    Set(value As String)
                        MyBase.[Set](DirectCast(Me._container, SPECCLASSIDBERView.SPECCLASSIDBERTable).ID2Column, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class SPECCLASSIDBERRowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName gives the caption that components using System.ComponentModel
            ''' attributes show for this property. For most properties here it is the column name
            ''' without the SPECCLASSIDBER_ prefix.
            ''' </summary>
            <DisplayName("ID")>
            Public Property SPECCLASSIDBER_ID As String
                Get
                    ' The container is cast to SPECCLASSIDBERView, and the wrapper returned by
                    ' SPECCLASSIDBER_IDColumn is read. If CreateColumns has not run yet, that
                    ' wrapper is Nothing.
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")>
            Public Property SPECCLASSIDBER_IDFIC As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")>
            Public Property SPECCLASSIDBER_IDQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")>
            Public Property SPECCLASSIDBER_IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")>
            Public Property SPECCLASSIDBER_IDDB As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The caption here is SPECCLASSIDBER_DESC, not VALUE, so anything that looks this
            ''' property up by display name must use that text.
            ''' </summary>
            <DisplayName("SPECCLASSIDBER_DESC")>
            Public Property SPECCLASSIDBER_VALUE As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")>
            Public Property SPECCLASSIDBER_VALUEFIC As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")>
            Public Property SPECCLASSIDBER_VALUEQMODE As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")>
            Public Property SPECCLASSIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown with the bare caption SPECCLASSIDBER, the second exception to the
            ''' prefix-stripped naming used by the other properties.
            ''' </summary>
            <DisplayName("SPECCLASSIDBER")>
            Public Property SPECCLASSIDBER_VALUEDB As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' ID1 and ID2 keep their plain names as captions. The ColFunction tags that
            ''' distinguish them are set on the table columns, and CreateColumns sets none on the
            ''' wrappers this property goes through.
            ''' </summary>
            <DisplayName("ID1")>
            Public Property SPECCLASSIDBER_ID1 As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_ID1Column)
                End Get
                Set(value As String)
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_ID1Column, value)
                End Set
            End Property

            <DisplayName("ID2")>
            Public Property SPECCLASSIDBER_ID2 As String
                Get
                    Return [Get](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_ID2Column)
                End Get
                Set(value As String)
                    ' Like every setter in this class, this writes through the view's wrapper
                    ' column rather than to the table column directly, so the view column lookup
                    ' must succeed before the value reaches the row.
                    [Set](DirectCast(Me._container, SPECCLASSIDBERView).SPECCLASSIDBER_ID2Column, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
