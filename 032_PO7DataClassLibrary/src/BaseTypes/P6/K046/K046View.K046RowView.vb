' Declares, inside the partial K046View, a nested link table named ZTDIFFEINH with its typed row
' class, and the K046RowView row wrapper whose properties read and write K046View's columns. No
' property on either row type holds data itself. Each one casts the row's _container back to its
' owning table or view, takes the matching column object and passes it to the base [Get] or [Set],
' so the column fields are the one shared description of each value. A ZTDIFFEINH table is built
' in a fixed order: base constructor with name and parent, then its eight columns, then InitClass.
' NewRow then gives each fresh row a primary key taken from its RowIdentifier. K046RowView labels
' each K046 column with a DisplayName, and for AMTAZID and BEAZUOEL01 to 03 it exposes five value
' variants whose suffixes match ZTDIFFEINHTable's value column names.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K046

    Partial Public Class K046View
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class ZTDIFFEINHTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each column is created with its name, a default value and an empty filter array.
            ''' PKEYColumn is the only one flagged IsPKey. Because the fields are ReadOnly, each
            ''' column object stays the same for the table's lifetime, which the row properties rely
            ''' on when they reach columns through these fields.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ''' <summary>
            ''' REFPKEY has no IsPKey flag and InitRow never assigns it, so it keeps its column
            ''' default of Nothing until it is set through the row.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' IDX is the only Int32 column and the only one declared with a non-Nothing default,
            ''' 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Int32)("IDX", 0, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUE through VALUEDB are five String columns with Nothing defaults. Their names are
            ''' the same suffixes used by the AMTAZID_ and BEAZUOEL0n_ properties of K046RowView
            ''' further down.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
            ''' <summary>
            ''' VALUEDB is added last in AddColumns, after VALUEINFOCONDPARAM. In K046RowView,
            ''' however, it is the VALUEDB variant that carries the bare group name as its
            ''' DisplayName.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Needs the owning K046Table; the base receives it together with the fixed table name
            ''' "ZTDIFFEINH".
            ''' </summary>
            Public Sub New(ByVal parentTable As K046Table)
                MyBase.New("ZTDIFFEINH", parentTable)
                ' In VB, instance field initializers run right after MyBase.New returns, so the
                ' ReadOnly column fields already hold their ModelColumn objects when AddColumns
                ' puts them into Columns.
                AddColumns()
                ' InitClass runs last, so whatever it does already sees all eight columns
                ' registered.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh ZTDIFFEINHTable and hands it to the base InitClone, so the object
            ''' passed on has this type's RowType, TableKind and NewRow overrides rather than a
            ''' plain ModelTable's.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ZTDIFFEINHTable)
            End Function

            ''' <summary>
            ''' Adds the eight column fields to Columns in declaration order, PKEY first. The field
            ''' types here also fix the property types of ZTDIFFEINHRow, because its accessors go
            ''' through these same fields; retyping a column means changing its row property too.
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
            ''' Writes the row's RowIdentifier into the base PrimaryKeyColumn before the row is
            ''' handed out, so a row from NewRow already carries a key value before any caller
            ''' assigns PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Always builds a ZTDIFFEINHRow bound to this table and runs it through InitRow, so
            ''' the key is filled in. The declared return type is the base ModelRowBase, so callers
            ''' must cast to ZTDIFFEINHRow to use the typed properties.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New ZTDIFFEINHRow(Me))
            End Function

            ''' <summary>
            ''' RowType has to name the same class that NewRow constructs; both refer to
            ''' ZTDIFFEINHRow, and changing one without the other would make them disagree.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ZTDIFFEINHRow)
                End Get
            End Property

            ''' <summary>
            ''' The kind is a constant of the type, not of the data: every ZTDIFFEINHTable reports
            ''' tkLinkTable, whatever its rows or parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.tkLinkTable
                End Get
            End Property

            ''' <summary>
            ''' Keeps no values in fields of its own. Every property resolves its column through
            ''' _container, which must be a ZTDIFFEINHTable, or the DirectCast throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class ZTDIFFEINHRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' NewRow is the path that passes the table here and then runs InitRow. Calling
                ''' this constructor directly skips InitRow's key assignment.
                ''' </summary>
                Public Sub New(ByVal table As ZTDIFFEINHTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY reads and writes PKEYColumn, the one column flagged IsPKey. If that is the
                ''' base PrimaryKeyColumn, setting PKEY replaces the RowIdentifier value that
                ''' InitRow stored there.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Both the getter and the setter look the column up on every call by
                        ' casting _container; the row caches no column reference.
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is a plain String pass-through with no key role; nothing in this row or
                ''' in InitRow fills it.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Column and property are both Int32, so [Get] and [Set] pass the number through
                ''' as it is. The column's declared default is 0.
                ''' </summary>
                Public Property IDX As Int32
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The setter's parameter is named value, which VB treats as the same identifier as
                ''' the property VALUE because it ignores case. Inside the setter the parameter
                ''' shadows the property, so [Set] receives the assigned argument and not the
                ''' current value.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).VALUEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEFIC follows the same pattern as VALUE: a String pass-through to its own
                ''' column, with no check or conversion in the row.
                ''' </summary>
                Public Property VALUEFIC As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).VALUEFICColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEQMODE touches only VALUEQMODEColumn; the five value properties are
                ''' independent and none of them is derived from another here.
                ''' </summary>
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEINFOCONDPARAM is stored as given; any parsing of its content is left to
                ''' code outside this row.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB completes the set that mirrors AddColumns. A new column field would also
                ''' need a matching property here to be reachable through a typed row.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](DirectCast(_container, ZTDIFFEINHTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, ZTDIFFEINHTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class K046RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Every property of K046RowView casts _container to K046View, takes the named column
            ''' field and converts it with CType to ModelColumn(Of T), where T equals the property
            ''' type. That conversion has to succeed, so a column's value type and its property's
            ''' type must change together. Each DisplayName here drops the K046_ prefix and shows
            ''' only ALERTDATE and so on.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ALERTDATE")>
            Public Property K046_ALERTDATE As System.Int32
                Get
                    ' The column is fetched again on each call and nothing is cached, so the
                    ' getter always uses the column object that the K046View currently holds.
                    Return [Get](CType(DirectCast(_container, K046View).K046_ALERTDATEColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    ' Hands the value to the base [Set] with no range or null check of its own;
                    ' any validation happens below this class.
                    [Set](CType(DirectCast(_container, K046View).K046_ALERTDATEColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' AMTAZ is an Int32 column of K046View. It is read separately from the five String
            ''' AMTAZID_ properties further down, and no code in this class links the two.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZ")>
            Public Property K046_AMTAZ As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_AMTAZColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_AMTAZColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' The DisplayName string only changes how descriptor-based consumers label the
            ''' property; which column is used is fixed by the field name in the cast.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ANLASS")>
            Public Property K046_ANLASS As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_ANLASSColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_ANLASSColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' AUTOWNOT and AUTOWNOT2 map to two separate columns. Each display name equals its own
            ''' column name, so the two stay distinct wherever DisplayName is shown.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AUTOWNOT")>
            Public Property K046_AUTOWNOT As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_AUTOWNOTColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_AUTOWNOTColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' AUTOWNOT2 has its own column on K046View and is not computed from AUTOWNOT.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AUTOWNOT2")>
            Public Property K046_AUTOWNOT2 As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_AUTOWNOT2Column, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_AUTOWNOT2Column, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' First of the String properties: strings go to and from [Set] and [Get] unchanged,
            ''' with no trimming or length check here.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZAUSL")>
            Public Property K046_BEZAUSL As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_BEZAUSLColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_BEZAUSLColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEZEICHNUNG is another String pass-through, independent of BEZAUSL above.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K046_BEZEICHNUNG As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_BEZEICHNUNGColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_BEZEICHNUNGColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN1 to DATUMÄN3 and DATUMZU are the DateTime properties. The Ä is part of both
            ''' the identifier and the DisplayName, so any code that finds the column or property by
            ''' name must use that same character.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K046_DATUMÄN1 As System.DateTime
                Get
                    ' DateTime is a value type, so this getter never returns a null reference; how
                    ' a column without a value comes back is up to [Get].
                    Return [Get](CType(DirectCast(_container, K046View).K046_DATUMÄN1Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    [Set](CType(DirectCast(_container, K046View).K046_DATUMÄN1Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN2 reads its own column; the three DATUMÄN properties are separate, and none
            ''' is copied from another here.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K046_DATUMÄN2 As System.DateTime
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_DATUMÄN2Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    [Set](CType(DirectCast(_container, K046View).K046_DATUMÄN2Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN3 uses the same DateTime cast, so its column must also stay a ModelColumn(Of
            ''' DateTime).
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K046_DATUMÄN3 As System.DateTime
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_DATUMÄN3Column, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    [Set](CType(DirectCast(_container, K046View).K046_DATUMÄN3Column, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMZU is the last DateTime property; every property after it is Int32 or String.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DATUMZU")>
            Public Property K046_DATUMZU As System.DateTime
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_DATUMZUColumn, ModelColumn(Of System.DateTime)))
                End Get
                Set(ByVal value As System.DateTime)
                    [Set](CType(DirectCast(_container, K046View).K046_DATUMZUColumn, ModelColumn(Of System.DateTime)), value)
                End Set
            End Property

            ''' <summary>
            ''' GEBZHL is an Int32 pass-through, like AMTAZ and ANLASS.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("GEBZHL")>
            Public Property K046_GEBZHL As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_GEBZHLColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_GEBZHLColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' GERAZ is also Int32; a change to its column's value type would break the cast at run
            ''' time, not at compile time.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("GERAZ")>
            Public Property K046_GERAZ As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_GERAZColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_GERAZColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' KENNMASK is stored and returned as a String; no masking or format check happens in
            ''' this class.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("KENNMASK")>
            Public Property K046_KENNMASK As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_KENNMASKColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_KENNMASKColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' MANTEXT is typed Int32, while MANUELLTEXT just below is a String. They are separate
            ''' columns, and each cast names its own type.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("MANTEXT")>
            Public Property K046_MANTEXT As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_MANTEXTColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_MANTEXTColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' MANUELLTEXT is a String pass-through to its own column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("MANUELLTEXT")>
            Public Property K046_MANUELLTEXT As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_MANUELLTEXTColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_MANUELLTEXTColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' NAMIZ follows the Int32 pattern.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("NAMIZ")>
            Public Property K046_NAMIZ As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_NAMIZColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_NAMIZColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' K046_PKEY is a String column of K046View and is distinct from
            ''' ZTDIFFEINHTable.PKEYColumn above. Setting it goes through K046View's column, not
            ''' through the link table's key or any RowIdentifier.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")>
            Public Property K046_PKEY As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_PKEYColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_PKEYColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' TXBLOVIS is Int32, read and written without conversion.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("TXBLOVIS")>
            Public Property K046_TXBLOVIS As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_TXBLOVISColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_TXBLOVISColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' TXID2 and TXID3 are separate String columns, each with its own cast and DisplayName.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("TXID2")>
            Public Property K046_TXID2 As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_TXID2Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_TXID2Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' TXID3 is independent of TXID2; changing one does not touch the other here.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("TXID3")>
            Public Property K046_TXID3 As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_TXID3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_TXID3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' UEBDAT is typed Int32, so its column must remain a ModelColumn(Of Int32).
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("UEBDAT")>
            Public Property K046_UEBDAT As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_UEBDATColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_UEBDATColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN1 to USERÄN3 again carry Ä in both the identifier and the DisplayName; lookups
            ''' by name must match it exactly.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERÄN1")>
            Public Property K046_USERÄN1 As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_USERÄN1Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_USERÄN1Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN2 is a String pass-through with its own column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERÄN2")>
            Public Property K046_USERÄN2 As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_USERÄN2Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_USERÄN2Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN3 is the last of the three USERÄN String properties.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERÄN3")>
            Public Property K046_USERÄN3 As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_USERÄN3Column, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_USERÄN3Column, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' USERZU is a String pass-through; no code here ties it to any DateTime property.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("USERZU")>
            Public Property K046_USERZU As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_USERZUColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_USERZUColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' WEITERTEXT is stored as given, with no length or content check in this class.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("WEITERTEXT")>
            Public Property K046_WEITERTEXT As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_WEITERTEXTColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_WEITERTEXTColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' WKEINDIALOG is typed Int32 on both the property and the cast.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("WKEINDIALOG")>
            Public Property K046_WKEINDIALOG As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_WKEINDIALOGColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_WKEINDIALOGColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' WOFLABS is a String pass-through to its own column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("WOFLABS")>
            Public Property K046_WOFLABS As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_WOFLABSColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_WOFLABSColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' ZTAUFW is a String pass-through; its column must stay a ModelColumn(Of String).
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ZTAUFW")>
            Public Property K046_ZTAUFW As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_ZTAUFWColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).K046_ZTAUFWColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' K046_ZTDIFF is an Int32 column of K046View. It only shares a name prefix with the
            ''' nested ZTDIFFEINHTable, and nothing in this file connects the two.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ZTDIFF")>
            Public Property K046_ZTDIFF As System.Int32
                Get
                    Return [Get](CType(DirectCast(_container, K046View).K046_ZTDIFFColumn, ModelColumn(Of System.Int32)))
                End Get
                Set(ByVal value As System.Int32)
                    [Set](CType(DirectCast(_container, K046View).K046_ZTDIFFColumn, ModelColumn(Of System.Int32)), value)
                End Set
            End Property

            ''' <summary>
            ''' From here on, the properties have no K046_ prefix. AMTAZID's five properties end in
            ''' the same suffixes as ZTDIFFEINHTable's value columns. In the display names, _VALUE
            ''' is labelled AMTAZID_DESC, while the bare label AMTAZID sits on _VALUEDB.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZID_DESC")>
            Public Property AMTAZID_VALUE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).AMTAZID_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).AMTAZID_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Because DisplayName puts the plain AMTAZID label on this VALUEDB property, a
            ''' consumer that shows DisplayName shows this value under that heading, not
            ''' AMTAZID_VALUE. Swapping the two attributes would change what such consumers show.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZID")>
            Public Property AMTAZID_VALUEDB As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).AMTAZID_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).AMTAZID_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The FIC, INFOCONDPARAM and QMODE variants keep display names equal to their property
            ''' names, unlike _VALUE and _VALUEDB.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZID_VALUEFIC")>
            Public Property AMTAZID_VALUEFIC As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).AMTAZID_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).AMTAZID_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AMTAZID_VALUEINFOCONDPARAM is a String pass-through; its content is not parsed here.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZID_VALUEINFOCONDPARAM")>
            Public Property AMTAZID_VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).AMTAZID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).AMTAZID_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' AMTAZID_VALUEQMODE closes the AMTAZID group of five.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("AMTAZID_VALUEQMODE")>
            Public Property AMTAZID_VALUEQMODE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).AMTAZID_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).AMTAZID_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZUOEL01 repeats AMTAZID's five-property layout exactly: _VALUE is shown as
            ''' BEAZUOEL01_DESC and _VALUEDB as BEAZUOEL01.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL01_DESC")>
            Public Property BEAZUOEL01_VALUE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' As with AMTAZID, the bare group label belongs to the VALUEDB variant.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL01")>
            Public Property BEAZUOEL01_VALUEDB As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same display rule as the AMTAZID variants: the label equals the property name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL01_VALUEFIC")>
            Public Property BEAZUOEL01_VALUEFIC As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL01_VALUEINFOCONDPARAM")>
            Public Property BEAZUOEL01_VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL01_VALUEQMODE")>
            Public Property BEAZUOEL01_VALUEQMODE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL01_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZUOEL02 follows the same scheme with its own five columns on K046View; nothing is
            ''' shared with BEAZUOEL01.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL02_DESC")>
            Public Property BEAZUOEL02_VALUE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZUOEL02_VALUEDB carries the plain BEAZUOEL02 label.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL02")>
            Public Property BEAZUOEL02_VALUEDB As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL02_VALUEFIC")>
            Public Property BEAZUOEL02_VALUEFIC As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL02_VALUEINFOCONDPARAM")>
            Public Property BEAZUOEL02_VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL02_VALUEQMODE")>
            Public Property BEAZUOEL02_VALUEQMODE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL02_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZUOEL03 is the last group and uses the identical layout and display rule.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL03_DESC")>
            Public Property BEAZUOEL03_VALUE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' BEAZUOEL03_VALUEDB carries the plain BEAZUOEL03 label.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL03")>
            Public Property BEAZUOEL03_VALUEDB As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEDBColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEDBColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL03_VALUEFIC")>
            Public Property BEAZUOEL03_VALUEFIC As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEFICColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEFICColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEAZUOEL03_VALUEINFOCONDPARAM")>
            Public Property BEAZUOEL03_VALUEINFOCONDPARAM As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEINFOCONDPARAMColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

            ''' <summary>
            ''' A further group would need all five properties with the same DisplayName scheme and
            ''' matching columns on K046View, because each cast here names its column field
            ''' directly.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEAZUOEL03_VALUEQMODE")>
            Public Property BEAZUOEL03_VALUEQMODE As System.String
                Get
                    Return [Get](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEQMODEColumn, ModelColumn(Of System.String)))
                End Get
                Set(ByVal value As System.String)
                    [Set](CType(DirectCast(_container, K046View).BEAZUOEL03_VALUEQMODEColumn, ModelColumn(Of System.String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
