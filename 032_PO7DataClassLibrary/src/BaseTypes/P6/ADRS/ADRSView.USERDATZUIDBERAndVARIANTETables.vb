' Defines the typed tables and rows nested in ADRSView: the child tables USERDATZUIDBER and
' VARIANTE, typed accessors for USERDATAENIDBERRow, and properties of ADRSRowView. Each table
' declares its schema as ModelColumn fields, registers them in AddColumns and then calls InitClass
' from both constructors. NewRow builds the nested row type and passes it through InitRow, which
' writes the row's RowIdentifier into the primary key cell. Every row property casts the row's
' container back to the owning table or view and hands that container's column field to the
' generic Get or Set. A row therefore works only while its container is the table or view type its
' accessors expect.
Imports PO7DataClassLibrary.BaseTypes.P6.ArtStamm
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.IOModels
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Storages
Imports StringHlp
Imports PO7DataClassLibrary.BaseTypes.P6.FibuStamm
Imports PO7DataClassLibrary.BaseTypes.P6.AfaStamm
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.AnlMasch
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6.Proj
Imports PO7DataClassLibrary.BaseTypes.P6.VKPREIS
Imports PO7DataClassLibrary.BaseTypes.P6.LIEBED
Imports PO7DataClassLibrary.BaseTypes.P6.REKPLAN
Imports PO7DataClassLibrary.BaseTypes.P6.BEWPLAN
Imports PO7DataClassLibrary.BaseTypes.P6.STDTEXT
Imports PO7DataClassLibrary.BaseTypes.Interfaces.Views
Imports PO7DataClassLibrary.BaseTypes.P6._Kopf.ZUOrd
Imports PO7DataClassLibrary.BaseTypes.P6.BDS

Namespace BaseTypes.P6.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Partial Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every accessor in this row casts _container to USERDATAENIDBERTable and reads or
                ''' writes through that table's column field of the same name. If the row sits in a
                ''' container of another type, DirectCast throws InvalidCastException. Overloads
                ''' makes each property hide any base member with the same name and signature rather
                ''' than override it.
                ''' </summary>
                Public Overloads Property [REFPKEY] As String
                    Get
                        ' Get(Of String) is typed by the column field passed in, so the property
                        ' type and the column's type parameter must match for each accessor.
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' IDX is the only non-string member of this row. Because the property type is
                ''' Integer it can never hand back Nothing; how an empty cell is turned into a
                ''' number is decided inside Get.
                ''' </summary>
                Public Overloads Property [IDX] As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' ID and its IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB companions match the VALUE
                ''' group below name for name. Each one is stored in its own column, and nothing in
                ''' this row keeps a pair in step.
                ''' </summary>
                Public Overloads Property [ID] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDFIC] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDQMODE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDINFOCONDPARAM] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDDB] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Inside the setter, value refers to the parameter, not to this VALUE property.
                ''' Local names win over members, and VB ignores case, so the parameter takes
                ''' precedence here.
                ''' </summary>
                Public Overloads Property [VALUE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEFIC] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEQMODE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Last accessor of this row. A new column needs a matching property here as well
                ''' as a column field on USERDATAENIDBERTable, or the DirectCast lookup has nothing
                ''' to bind to.
                ''' </summary>
                Public Overloads Property [VALUEDB] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

        End Class

        ''' <summary>
        ''' Child table named USERDATZUIDBER. The column fields below are its whole schema, and each
        ''' property of USERDATZUIDBERRow resolves to one of them. It carries the same column names
        ''' as USERDATAENIDBERRow's accessors, plus PKEY.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' PKEY is the only column in this table flagged IsPKey. InitRow fills the base class's
            ''' PrimaryKeyColumn with the row's RowIdentifier, so rows created through NewRow get a
            ''' key without the caller supplying one.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            ''' <summary>
            ''' NewRow sets only the primary key, and nothing in this table writes REFPKEY, so a new
            ''' row keeps the default cell value here until a caller sets it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the one Integer column. Every other column besides PKEY and REFPKEY is a
            ''' string.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")

            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")

            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")

            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")

            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' This name-only constructor is reachable only from this class and its subclasses.
            ''' Clone uses it to get a blank instance. The table name must stay the same string as
            ''' in the public constructor, or clones and originals would carry different names.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                ' Columns are added before InitClass, so the column list is complete by the time
                ' InitClass runs. Both constructors keep this order.
                Me.AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Used when the table hangs under an ADRSTable. It passes that parent to the base
            ''' constructor together with the same table name, then does the same column setup as
            ''' the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Creates the copy through the name-only constructor, not the parent-taking one, and
            ''' returns whatever InitClone makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSView.USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' The order here fixes the order of Columns: PKEY first, then REFPKEY, IDX, the ID
            ''' group and the VALUE group. A field declared above but not added here is not part of
            ''' Columns, even though row accessors could still pass it to Get and Set.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Example: a row whose RowIdentifier is R leaves here with R in its primary key cell.
            ''' Two rows from NewRow therefore differ in PKEY whenever their RowIdentifier values
            ''' differ. The same row object is returned, not a copy.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Item is indexed by MyBase.PrimaryKeyColumn rather than PKEYColumn, so the cell
                ' written is whichever column the base class reports as the primary key.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds the row with Me as its table. The row's accessors cast _container to
            ''' USERDATZUIDBERTable, so a row built for a different table would fail on its first
            ''' property access.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow constructs, so that code working from RowType and
            ''' code working from NewRow agree on the row type.
            ''' </summary>
            Public Overrides ReadOnly Property [RowType] As System.Type
                Get
                    Return GetType(ADRSView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a child table, in line with the public constructor that takes an
            ''' ADRSTable as parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row for USERDATZUIDBER. Every property resolves its column through the
            ''' containing USERDATZUIDBERTable instance, not through a column held by the row.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row only passes its table to the base constructor. Its accessors depend on
                ''' the base class keeping that table as _container.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The setter can overwrite the key that InitRow assigned from RowIdentifier. After
                ''' that, PKEY and RowIdentifier no longer agree.
                ''' </summary>
                Public Overloads Property [PKEY] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property


                Public Overloads Property [REFPKEY] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer counterpart of the string accessors. It uses Get(Of Integer) and Set(Of
                ''' Integer) with IDXColumn, which is declared as ModelColumn(Of Integer).
                ''' </summary>
                Public Overloads Property [IDX] As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The ID group of this row repeats the USERDATAENIDBERRow accessors, but casts to
                ''' USERDATZUIDBERTable instead.
                ''' </summary>
                Public Overloads Property [ID] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDFIC] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDQMODE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDINFOCONDPARAM] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property


                Public Overloads Property [IDDB] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' The VALUE group follows the same pattern. Here too the setter parameter named
                ''' value takes precedence over the VALUE property.
                ''' </summary>
                Public Overloads Property [VALUE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEFIC] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEQMODE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Last accessor of this row. Adding a column means adding a field, a line in
                ''' AddColumns and a property like this one.
                ''' </summary>
                Public Overloads Property [VALUEDB] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table named VARIANTE. It follows the same construction, cloning and row-creation
        ''' pattern as USERDATZUIDBERTable. Its schema holds only PKEY, REFPKEY, IDX and the VALUE
        ''' group, with no ID columns.
        ''' </summary>
        Public Class VARIANTETable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' The only column flagged IsPKey here. InitRow fills the base PrimaryKeyColumn with
            ''' each new row's RowIdentifier.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the only Integer column in this table.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Name-only constructor used by Clone. It must pass the same table name as the public
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VARIANTE")
                Me.AddColumns()
                ' As in USERDATZUIDBERTable, AddColumns runs first so that InitClass sees the full
                ' column list.
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Used when VARIANTE hangs under an ADRSTable. The parent goes to the base constructor
            ''' along with the table name.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSTable)
                MyBase.New("VARIANTE", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the protected name-only constructor, and InitClone produces the
            ''' returned table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ADRSView.VARIANTETable())
            End Function

            ''' <summary>
            ''' Eight columns in a fixed order: PKEY, REFPKEY, IDX, then the five VALUE columns. Any
            ''' new field needs a line here to become part of Columns.
            ''' </summary>
            Protected Sub AddColumns()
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
            ''' Writes the row's RowIdentifier into the primary key cell and returns the same row.
            ''' This is the only column NewRow fills.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' The row gets Me as its table, because VARIANTERow accessors cast _container to
            ''' VARIANTETable.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ADRSView.VARIANTETable.VARIANTERow(Me))
            End Function

            ''' <summary>
            ''' Has to stay in step with the row class that NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property [RowType] As System.Type
                Get
                    Return GetType(ADRSView.VARIANTETable.VARIANTERow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a child table, matching the constructor that takes an ADRSTable parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ChildTable
                End Get
            End Property
            ''' <summary>
            ''' Typed row for VARIANTE. Each property goes through the containing VARIANTETable's
            ''' column field.
            ''' </summary>
            Public Class VARIANTERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As VARIANTETable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Writing PKEY replaces the value InitRow copied from RowIdentifier.
                ''' </summary>
                Public Overloads Property [PKEY] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).PKEYColumn, value)
                    End Set
                End Property


                Public Overloads Property [REFPKEY] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).REFPKEYColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Integer accessor. It is typed by IDXColumn's ModelColumn(Of Integer)
                ''' declaration.
                ''' </summary>
                Public Overloads Property [IDX] As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, VARIANTETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, VARIANTETable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Inside the setter, value is the parameter, not this VALUE property.
                ''' </summary>
                Public Overloads Property [VALUE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).VALUEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEFIC] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).VALUEFICColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEQMODE] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).VALUEQMODEColumn, value)
                    End Set
                End Property


                Public Overloads Property [VALUEINFOCONDPARAM] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Last accessor of VARIANTERow. Columns added to VARIANTETable need a matching
                ''' property here to be reachable by name.
                ''' </summary>
                Public Overloads Property [VALUEDB] As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, VARIANTETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, VARIANTETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class ADRSRowView
            Inherits ModelRowView
#Region "MODEL_METHODES"
            ''' <summary>
            ''' DisplayName gives UI that reads System.ComponentModel attributes the bare column
            ''' name, while the property keeps its ADRS_ prefix. The getter casts _container to
            ''' ADRSView and then casts its ADRS_ADRMEMOColumn to ModelColumn(Of String). The second
            ''' cast throws InvalidCastException if that column holds a different value type.
            ''' </summary>
            <DisplayName("ADRMEMO")>
            Public Overloads Property ADRS_ADRMEMO As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_ADRMEMOColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_ADRMEMOColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Same double cast, but to ModelColumn(Of Double). The property type, the cast and the
            ''' generic argument to Get and Set must all name Double together.
            ''' </summary>
            <DisplayName("ALLGZHLZIEL")>
            Public Overloads Property ADRS_ALLGZHLZIEL As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(DirectCast(_container, ADRSView).ADRS_ALLGZHLZIELColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(DirectCast(_container, ADRSView).ADRS_ALLGZHLZIELColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            ''' <summary>
            ''' String column of ADRSView. The DisplayName text must match the name after the ADRS_
            ''' prefix for the displayed label to equal the column name.
            ''' </summary>
            <DisplayName("ALTERKEY")>
            Public Overloads Property ADRS_ALTERKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_ALTERKEYColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_ALTERKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Integer accessor. As with any value-type property, an empty cell comes back as
            ''' whatever Get returns for Integer, never Nothing.
            ''' </summary>
            <DisplayName("ANSICHTP01KURZ")>
            Public Overloads Property ADRS_ANSICHTP01KURZ As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(DirectCast(_container, ADRSView).ADRS_ANSICHTP01KURZColumn, ModelColumn(Of Integer)))
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(DirectCast(_container, ADRSView).ADRS_ANSICHTP01KURZColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property


            ''' <summary>
            ''' Stored and exposed as Double, so whole-number inputs pass through Set(Of Double)
            ''' unchanged in value.
            ''' </summary>
            <DisplayName("ANZMAHN")>
            Public Overloads Property ADRS_ANZMAHN As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(DirectCast(_container, ADRSView).ADRS_ANZMAHNColumn, ModelColumn(Of Double)))
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(DirectCast(_container, ADRSView).ADRS_ANZMAHNColumn, ModelColumn(Of Double)), value)
                End Set
            End Property


            ''' <summary>
            ''' String accessor following the same pattern of casting to ADRSView and then to
            ''' ModelColumn(Of String).
            ''' </summary>
            <DisplayName("AUFBREGSL")>
            Public Overloads Property ADRS_AUFBREGSL As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_AUFBREGSLColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_AUFBREGSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' Same pattern with ADRS_AUFBREGSLTAXColumn. The column field name and the DisplayName
            ''' text differ only by the ADRS_ prefix and the Column suffix.
            ''' </summary>
            <DisplayName("AUFBREGSLTAX")>
            Public Overloads Property ADRS_AUFBREGSLTAX As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_AUFBREGSLTAXColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' String accessor for the BEREICH column of ADRSView.
            ''' </summary>
            <DisplayName("BEREICH")>
            Public Overloads Property ADRS_BEREICH As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_BEREICHColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_BEREICHColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' String accessor. The stored text is passed through Get and Set as is, with no
            ''' conversion in this property.
            ''' </summary>
            <DisplayName("CHARSET")>
            Public Overloads Property ADRS_CHARSET As String
                Get
                    Return Me.Get(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_CHARSETColumn, ModelColumn(Of String)))
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(DirectCast(_container, ADRSView).ADRS_CHARSETColumn, ModelColumn(Of String)), value)
                End Set
            End Property


            ''' <summary>
            ''' The identifier contains Ä, which VB allows. The property, the column field and the
            ''' DisplayName text must all keep that exact spelling. Values pass through Get and Set
            ''' as System.DateTime.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Overloads Property ADRS_DATUMÄN1 As System.DateTime
                Get
                    Return Me.Get(Of System.DateTime)(DirectCast(DirectCast(_container, ADRSView).ADRS_DATUMÄN1Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(value As System.DateTime)
                    Me.Set(Of System.DateTime)(DirectCast(DirectCast(_container, ADRSView).ADRS_DATUMÄN1Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property


#End Region
        End Class

    End Class

End Namespace
