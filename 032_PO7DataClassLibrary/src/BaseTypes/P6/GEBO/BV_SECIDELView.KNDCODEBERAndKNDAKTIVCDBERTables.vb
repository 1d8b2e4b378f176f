' Defines two table classes nested in BV_SECIDELView, KNDCODEBERTable and KNDAKTIVCDBERTable, plus
' typed properties on BV_SECIDELRowView. The two tables share one eight-column layout: PKEY,
' REFPKEY, an Integer IDX and five String value columns. Each table builds its column objects in a
' constructor, registers them in a fixed order with AddColumns, and only then calls InitClass.
' NewRow creates the matching nested row class and passes it through InitRow, which stamps the
' row's RowIdentifier into the primary-key column. Row and row-view properties read and write
' through the container's column objects with the base Get and Set, so they only work while the
' container is the type they cast it to.
Imports System.ComponentModel

Namespace BaseTypes.P6.GEBO

    Partial Public Class BV_SECIDELView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class KNDCODEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Column objects

            Protected Sub New()
                ' The parameterless form passes only the table name and no parent table. Clone
                ' uses it to get a fresh instance with column objects of its own.
                MyBase.New("KNDCODEBER")

                ' The columns must exist before AddColumns runs, because AddColumns adds these
                ' field references and would otherwise register Nothing. PKEY is the only column
                ' flagged IsPKey. IDX is the only Integer column; the rest hold String values.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must follow all eight assignments above and precede InitClass, so
                ' InitClass runs against the full column set.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table owned by a BV_SECIDELTable. It repeats the column setup of
            ''' the parameterless constructor because each constructor has to build its own column
            ''' objects before registering them.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_SECIDELTable)
                MyBase.New("KNDCODEBER", parentTable)

                ' These are the same eight columns, with the same flags and order, as in the
                ' parameterless constructor. A change to one list must be made in both, or cloned
                ' tables and parented tables would end up with different layouts.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates an empty instance through the protected parameterless constructor, which has
            ''' no parent and new column objects, and returns whatever InitClone produces from it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KNDCODEBERTable())
            End Function

            ''' <summary>
            ''' The order of these calls is the order of Columns: key first, then REFPKEY and IDX,
            ''' then the five value columns ending with VALUEDB. Both constructors call this once,
            ''' after every column field has been assigned.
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

            ''' <summary>
            ''' Writes the new row's RowIdentifier into PrimaryKeyColumn, so each row made by NewRow
            ''' already carries a key before any caller sets other fields. PKEY is the one column
            ''' flagged IsPKey in this table.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Builds a KNDCODEBERRow bound to this table and runs it through InitRow, so the key
            ''' is filled before the row reaches the caller.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New KNDCODEBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class NewRow instantiates, so code that inspects RowType and code
            ''' that receives rows agree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KNDCODEBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Both tables in this file report the DTO table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DTO
                End Get
            End Property

            ' row type definition
            Public Class KNDCODEBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The table passed here goes to the base row. The properties below cast the row's
                ''' _container to KNDCODEBERTable to find their column objects.
                ''' </summary>
                Public Sub New(ByVal table As KNDCODEBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every accessor casts _container with CType. If the row sits in a container of
                ''' another type, each access throws InvalidCastException instead of returning a
                ''' value.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writing PKEY goes through the same base Set as any other column, so it
                        ' replaces the value InitRow stamped in at creation when PKEY is the
                        ' primary-key column.
                        [Set](CType(_container, KNDCODEBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is the only Integer property. Get and Set are called with Of Integer to
                ''' match the column's element type, so the column declaration and this generic
                ''' argument must change together.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, KNDCODEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, KNDCODEBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The five value properties from here on follow one pattern. Each one is bound to
                ''' its own String column, and together they map onto the VALUE, VALUEFIC,
                ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB columns registered in AddColumns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the last registered column. Its accessor, like the rest, resolves the
                ''' column through the container on every call rather than caching it in the row.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDCODEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDCODEBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Second table, with the same eight-column layout under the table name KNDAKTIVCDBER. Its
        ''' column objects are public ReadOnly fields, so they can only be assigned in the
        ''' constructors below. Each row reaches them through its container.
        ''' </summary>
        Public Class KNDAKTIVCDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ' Column objects
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDXColumn is the only Integer column, and its row property IDX uses Get and Set with
            ''' Of Integer to match.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone to create an empty, unparented instance that builds its own ReadOnly
            ''' column objects.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KNDAKTIVCDBER")

                ' Because these fields are ReadOnly, all eight must be assigned in each
                ' constructor before AddColumns reads them. A field left unassigned would still be
                ' Nothing when it is added to Columns.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' Register first, then initialize, so InitClass runs after the eight columns are
                ' in Columns.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Constructor for a table owned by a BV_SECIDELTable. Its column setup mirrors the
            ''' parameterless constructor, so clones and attached tables share one layout.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_SECIDELTable)
                MyBase.New("KNDAKTIVCDBER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy target is built through the parameterless constructor, so it gets new
            ''' column objects of its own rather than this table's fields. The result of InitClone
            ''' on that target is returned.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New KNDAKTIVCDBERTable())
            End Function

            ''' <summary>
            ''' Fixes the column order as key, REFPKEY, IDX, then the value columns, matching
            ''' KNDCODEBERTable column for column.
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

            ''' <summary>
            ''' Same key stamping as KNDCODEBERTable: the new row's RowIdentifier becomes its
            ''' primary-key value, so callers need not assign a key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Returns a KNDAKTIVCDBERRow tied to this table after InitRow has filled its key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New KNDAKTIVCDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the class NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(KNDAKTIVCDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.DTO
                End Get
            End Property

            ' row type definition
            Public Class KNDAKTIVCDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties below cast the container to KNDAKTIVCDBERTable. A row therefore
                ''' cannot be read through a KNDCODEBERTable container even though the column names
                ''' are identical; that cast throws.
                ''' </summary>
                Public Sub New(ByVal table As KNDAKTIVCDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Looks the value up through the container's public PKEYColumn field, so
                        ' rows of the same table share one column object per field.
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer-typed like IDXColumn. The generic argument of Get and Set must stay in
                ''' step with the column's declared type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, KNDAKTIVCDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, KNDAKTIVCDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The value properties repeat the same Get and Set pattern, one per String column,
                ''' in the order the columns were registered.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last of the eight columns, and the last property. It maps onto VALUEDBColumn in
                ''' the same way as the others.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, KNDAKTIVCDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, KNDAKTIVCDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class BV_SECIDELRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Five column groups of the view follow: SECIDEL, MANKENNZEL, FAKTEL, ICDEL and
            ''' BETRCDEL. Each group has VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
            ''' properties. In each group the VALUE property is shown as the prefix plus _DESC, and
            ''' the VALUEDB property as the bare prefix. For example, SECIDEL_VALUE displays as
            ''' SECIDEL_DESC and SECIDEL_VALUEDB as SECIDEL.
            ''' </summary>
            <DisplayName("SECIDEL_DESC")>
            Public Property SECIDEL_VALUE As String
                Get
                    ' Casts the container to BV_SECIDELView to reach its column field, then
                    ' narrows that column to ModelColumn(Of String) so the typed Get applies. A
                    ' container of another type, or a column that is not a String column, makes
                    ' one of the casts throw.
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Set uses the same double cast as Get, so reading and writing always resolve
                    ' to the same column object.
                    [Set](CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM properties keep their own names as
            ''' display names. Only the VALUE and VALUEDB properties are renamed.
            ''' </summary>
            <DisplayName("SECIDEL_VALUEFIC")>
            Public Property SECIDEL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("SECIDEL_VALUEQMODE")>
            Public Property SECIDEL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' Same double-cast access as above, applied to the SECIDEL_VALUEINFOCONDPARAM column
            ''' of the view.
            ''' </summary>
            <DisplayName("SECIDEL_VALUEINFOCONDPARAM")>
            Public Property SECIDEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The display name drops the _VALUEDB suffix, so ComponentModel consumers list this
            ''' property simply as SECIDEL.
            ''' </summary>
            <DisplayName("SECIDEL")>
            Public Property SECIDEL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).SECIDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The MANKENNZEL group follows the same pattern: VALUE is shown as MANKENNZEL_DESC,
            ''' and each accessor casts the container to BV_SECIDELView.
            ''' </summary>
            <DisplayName("MANKENNZEL_DESC")>
            Public Property MANKENNZEL_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("MANKENNZEL_VALUEFIC")>
            Public Property MANKENNZEL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("MANKENNZEL_VALUEQMODE")>
            Public Property MANKENNZEL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("MANKENNZEL_VALUEINFOCONDPARAM")>
            Public Property MANKENNZEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The VALUEDB property of the MANKENNZEL group is shown under the bare name
            ''' MANKENNZEL.
            ''' </summary>
            <DisplayName("MANKENNZEL")>
            Public Property MANKENNZEL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).MANKENNZEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The FAKTEL group follows the same pattern: FAKTEL_VALUE is shown as FAKTEL_DESC.
            ''' </summary>
            <DisplayName("FAKTEL_DESC")>
            Public Property FAKTEL_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("FAKTEL_VALUEFIC")>
            Public Property FAKTEL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("FAKTEL_VALUEQMODE")>
            Public Property FAKTEL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("FAKTEL_VALUEINFOCONDPARAM")>
            Public Property FAKTEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' FAKTEL_VALUEDB is shown as FAKTEL, following the same rule as the other groups.
            ''' </summary>
            <DisplayName("FAKTEL")>
            Public Property FAKTEL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).FAKTEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The ICDEL group follows the same pattern: ICDEL_VALUE is shown as ICDEL_DESC.
            ''' </summary>
            <DisplayName("ICDEL_DESC")>
            Public Property ICDEL_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).ICDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).ICDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("ICDEL_VALUEFIC")>
            Public Property ICDEL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).ICDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).ICDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("ICDEL_VALUEQMODE")>
            Public Property ICDEL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).ICDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).ICDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("ICDEL_VALUEINFOCONDPARAM")>
            Public Property ICDEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).ICDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).ICDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' ICDEL_VALUEDB is shown as ICDEL.
            ''' </summary>
            <DisplayName("ICDEL")>
            Public Property ICDEL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).ICDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).ICDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' The BETRCDEL group is the last of the five: BETRCDEL_VALUE is shown as
            ''' BETRCDEL_DESC.
            ''' </summary>
            <DisplayName("BETRCDEL_DESC")>
            Public Property BETRCDEL_VALUE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("BETRCDEL_VALUEFIC")>
            Public Property BETRCDEL_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("BETRCDEL_VALUEQMODE")>
            Public Property BETRCDEL_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <DisplayName("BETRCDEL_VALUEINFOCONDPARAM")>
            Public Property BETRCDEL_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            ''' <summary>
            ''' BETRCDEL_VALUEDB is shown as BETRCDEL. Like every property here, it reads and writes
            ''' through the view's column object rather than a field of the row view.
            ''' </summary>
            <DisplayName("BETRCDEL")>
            Public Property BETRCDEL_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](CType(CType(_container, BV_SECIDELView).BETRCDEL_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
        End Class

    End Class

End Namespace
