' Builds a view over BV_ADRSBER records in which one parent record owns a set of single-valued
' child tables, one per attribute group. The nested table holds IDX, PKEY and REFPKEY columns.
' When it is built under a P5AKTE parent, it creates its nine child tables and joins each child's
' REFPKEY to its own PKEY. The row class reaches each child row through a get-or-create lookup on
' that REFPKEY index, so just reading an attribute can insert a row, and writing one sets the
' child's VALUEDB and VALUE together. The view side exposes typed column handles for the grouped
' child fields, wraps raw rows in BV_ADRSBERRowView, and picks a view constructor from the kind of
' parent row it receives.
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class BV_ADRSBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each attribute group has five column handles: the plain one plus DB, FIC, INFOCONDPARAM
        ''' and QMODE variants, all typed ModelColumn(Of String, String). Every getter returns its
        ''' backing field as it stands and creates or caches nothing on access. Callers therefore
        ''' get the same object on each read.
        ''' </summary>
        Public ReadOnly Property ADRSANGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSANGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSANGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSANGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSANGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSANGBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRSAPBER group follows the same five-variant pattern, and its name matches the
        ''' ADRSAPBER child table that BV_ADRSBERTable links by REFPKEY.
        ''' </summary>
        Public ReadOnly Property ADRSAPBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAPBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAPBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAPBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAPBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSAPBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRSBER group's name matches the ADRSBER child table, which the row class reaches
        ''' through ADRSBER_Row.
        ''' </summary>
        Public ReadOnly Property ADRSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ADRSFKTBER exposes two sets of five handles, one for _ID and one for _VALUE, unlike
        ''' groups that only have _VALUE.
        ''' </summary>
        Public ReadOnly Property ADRSFKTBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_IDQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the _VALUE half of the ADRSFKTBER group. Its variants mirror the _ID half above.
        ''' </summary>
        Public ReadOnly Property ADRSFKTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSFKTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSFKTBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ADRSIDPABER, like ADRSFKTBER, carries both an _ID and a _VALUE set of handles.
        ''' </summary>
        Public ReadOnly Property ADRSIDPABER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_IDQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the _VALUE half of the ADRSIDPABER group, with the same five variants as the _ID
        ''' half.
        ''' </summary>
        Public ReadOnly Property ADRSIDPABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSIDPABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSIDPABER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRSPOSTARTBER group has only _VALUE handles. Its name matches a child table created
        ''' and related in BV_ADRSBERTable's child constructor.
        ''' </summary>
        Public ReadOnly Property ADRSPOSTARTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSPOSTARTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSPOSTARTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSPOSTARTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSPOSTARTBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRSRABER group has only _VALUE handles. Its name matches the child table the row
        ''' class reaches through ADRSRABER_Row.
        ''' </summary>
        Public ReadOnly Property ADRSRABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSRABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSRABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSRABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSRABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSRABER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRSSZBER group has only _VALUE handles. Its name matches the child table the row
        ''' class reaches through ADRSSZBER_Row.
        ''' </summary>
        Public ReadOnly Property ADRSSZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSSZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ADRSSZBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The RT_ prefixed group keeps the same five-variant shape, and its name matches the
        ''' RT_ADRSKRZNAMEIDSBER child table linked in the table constructor.
        ''' </summary>
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn
            End Get
        End Property


        ''' <summary>
        ''' Wraps a raw table row in the typed row view. The DirectCast throws InvalidCastException
        ''' when the inner row is not a BV_ADRSBERRow, so only rows from BV_ADRSBERTable may be
        ''' passed here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BV_ADRSBERRowView(Me, DirectCast(innerRow, BV_ADRSBERTable.BV_ADRSBERRow))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that this view's NewRow builds. The two must stay in step, or
        ''' code that checks RowType would expect a different object than it receives.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(BV_ADRSBERRowView)
            End Get
        End Property

        Partial Public Class BV_ADRSBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each column object is created once per table instance and held in a ReadOnly field.
            ''' The row accessors reach it by casting _container instead of looking it up by name.
            ''' </summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
            ''' <summary>
            ''' IsPKey flags PKEY as the key column. Child rows point back to a row here by holding
            ''' this value in their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            '(standalone) tables
            Protected Sub New()
                ' Standalone form: it adds only the three own columns, with no child tables and no
                ' relations. Clone goes through this path, so a clone never has children.
                MyBase.New("BV_ADRSBER")

                AddColumns()
                ' InitClass runs last in both constructors, after the columns are in place, and in
                ' the child form also after every relation.
                InitClass()
            End Sub

            '(child) tables
            Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                ' Child form: the parent P5AKTE table goes to the base constructor along with the
                ' table name, so this table is built under that parent.
                MyBase.New("BV_ADRSBER", parentTable)

                AddColumns()
                ' The child tables must exist before the relations below, because each
                ' CreateRelation call fetches a child's REFPKEY column by table name through
                ' Me(name, column). Reversing the two steps would leave nothing to look up.
                CreateChildTables()
                ' Each relation joins this table's PKEY to one child's REFPKEY, so a single
                ' BV_ADRSBER row owns rows in nine child tables. Every relation gets the same
                ' final True argument.
                CreateRelation("BV_ADRSBER_ADRSBER", Columns("PKEY"), Me("ADRSBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSFKTBER", Columns("PKEY"), Me("ADRSFKTBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSSZBER", Columns("PKEY"), Me("ADRSSZBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSRABER", Columns("PKEY"), Me("ADRSRABER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSANGBER", Columns("PKEY"), Me("ADRSANGBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSAPBER", Columns("PKEY"), Me("ADRSAPBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSPOSTARTBER", Columns("PKEY"), Me("ADRSPOSTARTBER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_ADRSIDPABER", Columns("PKEY"), Me("ADRSIDPABER", "REFPKEY"), True)
                CreateRelation("BV_ADRSBER_RT_ADRSKRZNAMEIDSBER", Columns("PKEY"), Me("RT_ADRSKRZNAMEIDSBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Produces an empty table through the standalone constructor and copies only
            ''' Expressions and ExtendedProperties. Rows, child tables, relations and the parent
            ''' link are not carried over.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim tableClone = New BV_ADRSBERTable

                Expressions.CopyTo(tableClone.Expressions)
                ExtendedProperties.CopyTo(tableClone.ExtendedProperties)

                Return tableClone
            End Function


            ''' <summary>
            ''' Adds the fields in IDX, PKEY, REFPKEY order. Both constructors call this first,
            ''' because the relation calls later look up Columns("PKEY") by name and need it
            ''' present.
            ''' </summary>
            Protected Sub AddColumns()
                ':ModelColumns
                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
            End Sub

            ''' <summary>
            ''' Creates the nine child tables, passing Me as parent. The instances live only in
            ''' locals, and the relation calls in the constructor reach them by name. The method is
            ''' Overridable, but the constructor's CreateRelation calls still ask for all nine child
            ''' names, so an override must keep every one of them.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ':ModelChildTables
                Dim adrsberChild As New ADRSBERTable(Me)
                Dim adrsfktberChild As New ADRSFKTBERTable(Me)
                Dim adrsszberChild As New ADRSSZBERTable(Me)
                Dim adrsraberChild As New ADRSRABERTable(Me)
                Dim adrsangberChild As New ADRSANGBERTable(Me)
                Dim adrsapberChild As New ADRSAPBERTable(Me)
                Dim adrspostartberChild As New ADRSPOSTARTBERTable(Me)
                Dim adrsidpaberChild As New ADRSIDPABERTable(Me)
                Dim rtAdrskrznameidsberChild As New RT_ADRSKRZNAMEIDSBERTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a
            ''' view over this whole table. A P5AKTE row or a BV_ADRSBER row, whether a row view or
            ''' a raw row, gives a view bound to that parent through parentRelation. Example: a
            ''' P5AKTERowView matches the first typed branch and is cast before being passed on.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New BV_ADRSBERView(Me)
                ElseIf (TypeOf (parentRow) Is P5AKTEView.P5AKTERowView) Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow) Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf (TypeOf (parentRow) Is BV_ADRSBERView.BV_ADRSBERRowView) Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow) Then
                    Return New BV_ADRSBERView(DirectCast(parentRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow), parentRelation)
                End If

                ' Reached only when parentRow is none of the four handled types. The base
                ' implementation decides what view to build.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key column with the row's RowIdentifier, so a new row carries a
            ''' key before anyone assigns one. PKEYColumn is the column flagged with IsPKey. Callers
            ''' may overwrite the key afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Routes every new row through InitRow. Constructing a BV_ADRSBERRow directly would
            ''' skip the key seeding.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BV_ADRSBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(BV_ADRSBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies this table as k_ViewTable for code that branches on
            ''' PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.k_ViewTable
                End Get
            End Property


            Partial Public Class BV_ADRSBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps its table as _container. Every column accessor below casts it back
                ''' to BV_ADRSBERTable, so a row built for any other table type fails on first
                ''' access.
                ''' </summary>
                Sub New(ByVal table As BV_ADRSBERTable)
                    MyBase.New(table)
                End Sub

#Region "Column-Properties"

                ''' <summary>
                ''' Typed accessors over the base [Get]/[Set] helpers, passing the column object
                ''' rather than a column name.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(DirectCast(_container, BV_ADRSBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](Of Integer)(DirectCast(_container, BV_ADRSBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Child rows store this value in their REFPKEY. If PKEY changes after children
                ''' exist, the next child getter finds no match under the new key and creates a
                ''' fresh child row, while the old one stays keyed to the old value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ADRSBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, BV_ADRSBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The brackets only escape the identifier. Reads and writes work like the other
                ''' two columns.
                ''' </summary>
                Public Property [REFPKEY] As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, BV_ADRSBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](Of String)(DirectCast(_container, BV_ADRSBERTable).REFPKEYColumn, value)
                    End Set
                End Property

#End Region

#Region "Child-Properties"

                ''' <summary>
                ''' Get-or-create. It asks the ADRSBER child table's REFPKEY index for rows matching
                ''' this row's PKEY and returns the first. If none exist, it builds a new child,
                ''' gives it a fresh key, links it through REFPKEY and adds it. A plain read can
                ''' therefore insert a row. Example: PKEY "A1" with no child yields a new child
                ''' whose REFPKEY is "A1".
                ''' </summary>
                Public ReadOnly Property ADRSBER_Row As ADRSBERTable.ADRSBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSBER"), ADRSBERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        ' When several children share the same REFPKEY, only the first in the
                        ' index result is ever returned, and the others are not reached through
                        ' this property.
                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSBERTable.ADRSBERRow)
                        Else
                            Dim newRow As ADRSBERTable.ADRSBERRow = DirectCast(childTable.NewRow(), ADRSBERTable.ADRSBERRow)

                            ' Guid format "N" gives 32 hex digits with no hyphens. It replaces
                            ' whatever key the child table's NewRow put there, so each created
                            ' child gets a unique random key.
                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the row enters the child table
                            ' already carrying its link to this parent.
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSBERTable.ADRSBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes the child's VALUEDB. Both directions go through ADRSBER_Row, so
                ''' even reading ADRS can create the child row.
                ''' </summary>
                Public Property ADRS As String
                    Get
                        Return ADRSBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSBER_Row
                            ' Writes only when Compare.String reports a difference, so assigning
                            ' the current value leaves the child row untouched. On a change,
                            ' VALUEDB and VALUE both get the new value, so right after such a
                            ' write ADRS_DESC returns the same string as ADRS.
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two differ whenever VALUE was set by some
                ''' path other than the ADRS setter. Reading it can also create the child row.
                ''' </summary>
                Public ReadOnly Property ADRS_DESC As String
                    Get
                        Return ADRSBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same get-or-create lookup as ADRSBER_Row, run against the ADRSFKTBER child table
                ''' and its REFPKEY index.
                ''' </summary>
                Public ReadOnly Property ADRSFKTBER_Row As ADRSFKTBERTable.ADRSFKTBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSFKTBER"), ADRSFKTBERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSFKTBERTable.ADRSFKTBERRow)
                        Else
                            ' The new child comes from the child table's own NewRow and is then
                            ' rekeyed and linked below before being added.
                            Dim newRow As ADRSFKTBERTable.ADRSFKTBERRow = DirectCast(childTable.NewRow(), ADRSFKTBERTable.ADRSFKTBERRow)

                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSFKTBERTable.ADRSFKTBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Backed by the ADRSFKTBER child's VALUEDB. The setter uses the same change guard
                ''' as ADRS and keeps VALUE equal to VALUEDB on write.
                ''' </summary>
                Public Property ADRSFKT As String
                    Get
                        Return ADRSFKTBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSFKTBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the ADRSFKTBER child's VALUE, going through the get-or-create property.
                ''' </summary>
                Public ReadOnly Property ADRSFKT_DESC As String
                    Get
                        Return ADRSFKTBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the ADRSSZBER child, keyed by this row's PKEY in the
                ''' child's REFPKEY index.
                ''' </summary>
                Public ReadOnly Property ADRSSZBER_Row As ADRSSZBERTable.ADRSSZBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSSZBER"), ADRSSZBERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSSZBERTable.ADRSSZBERRow)
                        Else
                            Dim newRow As ADRSSZBERTable.ADRSSZBERRow = DirectCast(childTable.NewRow(), ADRSSZBERTable.ADRSSZBERRow)

                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSSZBERTable.ADRSSZBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB of the ADRSSZBER child. A write with a value Compare.String treats
                ''' as equal changes nothing.
                ''' </summary>
                Public Property ADRSSZ As String
                    Get
                        Return ADRSSZBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSSZBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns the ADRSSZBER child's VALUE, which can differ from ADRSSZ if VALUE was
                ''' set elsewhere.
                ''' </summary>
                Public ReadOnly Property ADRSSZ_DESC As String
                    Get
                        Return ADRSSZBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the ADRSRABER child. A missing child is inserted with a
                ''' fresh key on first access.
                ''' </summary>
                Public ReadOnly Property ADRSRABER_Row As ADRSRABERTable.ADRSRABERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSRABER"), ADRSRABERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSRABERTable.ADRSRABERRow)
                        Else
                            Dim newRow As ADRSRABERTable.ADRSRABERRow = DirectCast(childTable.NewRow(), ADRSRABERTable.ADRSRABERRow)

                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSRABERTable.ADRSRABERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Backed by VALUEDB of the ADRSRABER child. A change writes VALUEDB and then VALUE
                ''' with the same string.
                ''' </summary>
                Public Property ADRSRA As String
                    Get
                        Return ADRSRABER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSRABER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the ADRSRABER child, through the same lookup that may add the
                ''' row.
                ''' </summary>
                Public ReadOnly Property ADRSRA_DESC As String
                    Get
                        Return ADRSRABER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the ADRSANGBER child, following the pattern of
                ''' ADRSBER_Row.
                ''' </summary>
                Public ReadOnly Property ADRSANGBER_Row As ADRSANGBERTable.ADRSANGBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSANGBER"), ADRSANGBERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSANGBERTable.ADRSANGBERRow)
                        Else
                            Dim newRow As ADRSANGBERTable.ADRSANGBERRow = DirectCast(childTable.NewRow(), ADRSANGBERTable.ADRSANGBERRow)

                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSANGBERTable.ADRSANGBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Backed by VALUEDB of the ADRSANGBER child. The change guard avoids rewriting an
                ''' equal value.
                ''' </summary>
                Public Property ADRSANG As String
                    Get
                        Return ADRSANGBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSANGBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the ADRSANGBER child. Reading it may insert the child row.
                ''' </summary>
                Public ReadOnly Property ADRSANG_DESC As String
                    Get
                        Return ADRSANGBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the ADRSAPBER child. Only the first row matching this
                ''' PKEY is used.
                ''' </summary>
                Public ReadOnly Property ADRSAPBER_Row As ADRSAPBERTable.ADRSAPBERRow
                    Get
                        Dim childTable = DirectCast(GetSafeChildTableProperties("ADRSAPBER"), ADRSAPBERTable)
                        Dim index = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
                        Dim rows = index.Rows(PKEY)

                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), ADRSAPBERTable.ADRSAPBERRow)
                        Else
                            Dim newRow As ADRSAPBERTable.ADRSAPBERRow = DirectCast(childTable.NewRow(), ADRSAPBERTable.ADRSAPBERRow)

                            newRow.PKEY = Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY

                            childTable.AddRow(newRow)
                            Return DirectCast(newRow, ADRSAPBERTable.ADRSAPBERRow)
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Backed by VALUEDB of the ADRSAPBER child. A write with an equal value per
                ''' Compare.String makes no change, and a different value updates VALUEDB and VALUE
                ''' together.
                ''' </summary>
                Public Property ADRSAP As String
                    Get
                        Return ADRSAPBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With ADRSAPBER_Row
                            If (Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value)) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

#End Region

            End Class

        End Class

    End Class
End Namespace
