' Gives typed access to two kinds of data under RTYPView: a child table named USERDATZUIDBER with
' thirteen columns plus its row class, and the RTYPRowView properties over RTYPView's own columns.
' Each table instance creates its own ModelColumn objects and registers them in a fixed order from
' its constructors. NewRow passes every fresh USERDATZUIDBERRow through InitRow, which fills the
' primary key from the row identifier before the caller gets the row. Each typed property on
' either row class casts the row's _container to the owning table or view and hands the matching
' column object to the base Get or Set, so a row works only when its container is of that type.
' With Option Strict Off, implicit narrowing conversions and late binding are permitted
' throughout.
Option Strict Off
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel


Namespace BaseTypes.P6.RTYP
    Partial Public Class RTYPView
        Inherits ObroFen.Data.Specialized.ModelView

        'vvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvvv'Table 'RTYP'


#Region "USERDATZUIDBER table"
        Partial Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the only column created with IsPKey = True. These are instance fields, so
            ''' every table instance, clones included, owns distinct column objects. The row
            ''' properties use these objects as their lookup keys, so a row must be read through the
            ''' same table instance whose columns it was built with.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Every String column is created with Nothing as its second argument, so the shown
            ''' code never supplies a text value for them.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX is the only non-String column, and its second argument is 0. In VB, Nothing
            ''' converted to Integer is also 0, so this matches what Nothing would have given.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' The ID group has four companion columns with the suffixes FIC, QMODE, INFOCONDPARAM
            ''' and DB, and the VALUE group below uses the same four suffixes. A new column needs a
            ''' field here, an Add call in AddColumns and a property in USERDATZUIDBERRow, or it is
            ''' missing from Columns or from the typed row.
            ''' </summary>
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            ''' <summary>
            ''' The VALUE group mirrors the ID group suffix for suffix, with VALUEDB last in both
            ''' the fields and AddColumns.
            ''' </summary>
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)


            ''' <summary>
            ''' Used by Clone and passes no parent table. The base constructor runs first, then
            ''' AddColumns, then InitClass, so InitClass is called with all thirteen columns already
            ''' in MyBase.Columns. Swapping the last two calls would run InitClass on an empty
            ''' column set.
            ''' </summary>
            Protected Sub New()
                Call MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same three-step order as the protected constructor, but the parent RTYPTable goes to
            ''' the base constructor together with the fixed table name USERDATZUIDBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As RTYPView.RTYPTable)
                Call MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a brand-new instance through the protected constructor, so the copy gets
            ''' fresh column objects and no parent link before InitClone receives it. Anything else
            ''' carried over is decided by InitClone in the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function


            ''' <summary>
            ''' The order of the Add calls sets the column order in MyBase.Columns, from PKEY first
            ''' to VALUEDB last. Each constructor calls this once. A second call would pass the same
            ''' column objects to Add again.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(PKEYColumn)
                MyBase.Columns.Add(REFPKEYColumn)
                MyBase.Columns.Add(IDXColumn)
                MyBase.Columns.Add(IDColumn)
                MyBase.Columns.Add(IDFICColumn)
                MyBase.Columns.Add(IDQMODEColumn)
                MyBase.Columns.Add(IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(IDDBColumn)
                MyBase.Columns.Add(VALUEColumn)
                MyBase.Columns.Add(VALUEFICColumn)
                MyBase.Columns.Add(VALUEQMODEColumn)
                MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Receives the row that NewRow has just built. It writes the row's RowIdentifier into
            ''' the base's PrimaryKeyColumn, and here PKEY is the only column flagged IsPKey. It
            ''' then returns the same instance. For example, if RowIdentifier yields r, the primary
            ''' key cell holds r when NewRow returns, and the other twelve cells are untouched.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'set values for non-defaultable columns

                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier

                ' Returning the argument instead of a new object lets NewRow construct and
                ' initialise in one expression.
                Return result
            End Function

            ''' <summary>
            ''' NewRow is the only place in this class that creates rows. Code that calls New
            ''' USERDATZUIDBERRow(table) directly skips InitRow, so its primary key is not set from
            ''' RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow instantiates. Renaming or replacing the row
            ''' class means changing both members together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this child table as enumTableKind.ParameterTable. The constructors only ever
            ''' pair it with an RTYPView.RTYPTable parent.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.ParameterTable
                End Get
            End Property

            ''' <summary>
            ''' Holds no storage of its own. Every property forwards to the base Get or Set, keyed
            ''' by the column field of the owning table, with the type argument matching the
            ''' column's declared type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The properties later cast _container to USERDATZUIDBERTable. If _container holds
                ''' anything of another type, CType throws InvalidCastException on every property
                ''' access.
                ''' </summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    Call MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the value InitRow copied from RowIdentifier. After that,
                ''' the key and the identifier no longer agree.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as String like PKEY. The shown code does not tie its content to any other
                ''' row's key.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Uses Get(Of Integer) and Set(Of Integer) to match IDXColumn's ModelColumn(Of
                ''' Integer). A mismatched type argument here would not match the column's declared
                ''' type.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ID and its four companions below follow one pattern: cast the container, pick
                ''' the column field, and call Get or Set with String.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property name matches the column field prefix exactly. A rename has to
                ''' change both, or the property points at a different column.
                ''' </summary>
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDDB closes the ID group, in the same position as in AddColumns.
                ''' </summary>
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' In VB, the setter parameter value and the property VALUE differ only in case.
                ''' Inside Set, the name refers to the parameter, because parameters shadow members,
                ''' so the property itself is reached only through Me.Get.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        ' Here value is the incoming parameter, not a recursive read of the VALUE
                        ' property.
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The VALUE companions take the same suffixes as the ID companions, so code
                ''' handling one group can treat the other in parallel.
                ''' </summary>
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last column property. It matches the last Add call in AddColumns.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region


        Partial Public Class RTYPRowView
            Inherits ModelRowView

            ''' <summary>
            ''' RTYPRowView properties cast _container to RTYPView, the enclosing class, and read
            ''' its column fields. The System.ComponentModel DisplayName attribute sets the label
            ''' shown by data binding and property grids. For the RTYP_ properties, that label is
            ''' the name without the RTYP_ prefix.
            ''' </summary>
            <DisplayName("ABFR")>
            Public Property RTYP_ABFR As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_ABFRColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_ABFRColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' An Integer column. Get(Of Integer) must match how RTYP_ABRZTDLGColumn is declared on
            ''' RTYPView.
            ''' </summary>
            <DisplayName("ABRZTDLG")>
            Public Property RTYP_ABRZTDLG As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_ABRZTDLGColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_ABRZTDLGColumn, value)
                End Set
            End Property


            <DisplayName("BEZEICHNUNG")>
            Public Property RTYP_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_BEZEICHNUNGColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The three DATUMÄN properties use Date. The Ä in the identifiers is valid in VB and
            ''' must match RTYPView's column field names exactly.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property RTYP_DATUMÄN1 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN1Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN1Column, value)
                End Set
            End Property


            <DisplayName("DATUMÄN2")>
            Public Property RTYP_DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN2Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN2Column, value)
                End Set
            End Property


            <DisplayName("DATUMÄN3")>
            Public Property RTYP_DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN3Column)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, RTYPView).RTYP_DATUMÄN3Column, value)
                End Set
            End Property


            ''' <summary>
            ''' Date-typed like the DATUMÄN properties, under the label DATUMZU.
            ''' </summary>
            <DisplayName("DATUMZU")>
            Public Property RTYP_DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(CType(_container, RTYPView).RTYP_DATUMZUColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(_container, RTYPView).RTYP_DATUMZUColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' DELNULLPOS and the Integer properties that follow all use Get(Of Integer) and Set(Of
            ''' Integer).
            ''' </summary>
            <DisplayName("DELNULLPOS")>
            Public Property RTYP_DELNULLPOS As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_DELNULLPOSColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_DELNULLPOSColumn, value)
                End Set
            End Property


            <DisplayName("DLGRGBEARB")>
            Public Property RTYP_DLGRGBEARB As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_DLGRGBEARBColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_DLGRGBEARBColumn, value)
                End Set
            End Property


            <DisplayName("DLGRGKOPF")>
            Public Property RTYP_DLGRGKOPF As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_DLGRGKOPFColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_DLGRGKOPFColumn, value)
                End Set
            End Property


            <DisplayName("DLGTXTAUSGA")>
            Public Property RTYP_DLGTXTAUSGA As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_DLGTXTAUSGAColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_DLGTXTAUSGAColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' One of the few String-typed RTYP_ properties between the Integer ones. Its label
            ''' drops the prefix like the rest.
            ''' </summary>
            <DisplayName("HINBEA")>
            Public Property RTYP_HINBEA As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_HINBEAColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_HINBEAColumn, value)
                End Set
            End Property


            <DisplayName("ISTKNDCDRG")>
            Public Property RTYP_ISTKNDCDRG As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_ISTKNDCDRGColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_ISTKNDCDRGColumn, value)
                End Set
            End Property


            <DisplayName("ISTTAX")>
            Public Property RTYP_ISTTAX As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_ISTTAXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_ISTTAXColumn, value)
                End Set
            End Property


            <DisplayName("NURLKOS")>
            Public Property RTYP_NURLKOS As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_NURLKOSColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_NURLKOSColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' RTYP_PKEY reads RTYPView's own RTYP_PKEYColumn. It is separate from
            ''' USERDATZUIDBERRow.PKEY, which lives on the child table and is set by InitRow.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property RTYP_PKEY As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_PKEYColumn, value)
                End Set
            End Property


            <DisplayName("RGKOPIEREN")>
            Public Property RTYP_RGKOPIEREN As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_RGKOPIERENColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_RGKOPIERENColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' USERÄN1 to USERÄN3 and USERZU are String-typed, unlike the Date-typed DATUMÄN and
            ''' DATUMZU properties.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property RTYP_USERÄN1 As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_USERÄN1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_USERÄN1Column, value)
                End Set
            End Property


            <DisplayName("USERÄN2")>
            Public Property RTYP_USERÄN2 As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_USERÄN2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_USERÄN2Column, value)
                End Set
            End Property


            <DisplayName("USERÄN3")>
            Public Property RTYP_USERÄN3 As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_USERÄN3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_USERÄN3Column, value)
                End Set
            End Property


            <DisplayName("USERZU")>
            Public Property RTYP_USERZU As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_USERZUColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_USERZUColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' WFLTABID is String-typed, while WFLTABKWE and WFLTABMON after it are Integer-typed,
            ''' so each accessor's type argument differs within this group.
            ''' </summary>
            <DisplayName("WFLTABID")>
            Public Property RTYP_WFLTABID As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).RTYP_WFLTABIDColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).RTYP_WFLTABIDColumn, value)
                End Set
            End Property


            <DisplayName("WFLTABKWE")>
            Public Property RTYP_WFLTABKWE As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_WFLTABKWEColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_WFLTABKWEColumn, value)
                End Set
            End Property


            <DisplayName("WFLTABMON")>
            Public Property RTYP_WFLTABMON As Integer
                Get
                    Return Me.Get(Of Integer)(CType(_container, RTYPView).RTYP_WFLTABMONColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(_container, RTYPView).RTYP_WFLTABMONColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The labels are swapped relative to the names. AUFBREGSL_VALUE is shown as
            ''' AUFBREGSL_DESC, while AUFBREGSL_VALUEDB below gets the bare AUFBREGSL. Anything that
            ''' locates columns by display name finds the VALUEDB column under the plain name.
            ''' </summary>
            <DisplayName("AUFBREGSL_DESC")>
            Public Property AUFBREGSL_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Carries the bare label AUFBREGSL even though it reads AUFBREGSL_VALUEDBColumn.
            ''' </summary>
            <DisplayName("AUFBREGSL")>
            Public Property AUFBREGSL_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE match the
            ''' VALUE-group column names of USERDATZUIDBERTable. Unlike the first two, these keep
            ''' their full names as labels.
            ''' </summary>
            <DisplayName("AUFBREGSL_VALUEFIC")>
            Public Property AUFBREGSL_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEFICColumn, value)
                End Set
            End Property


            <DisplayName("AUFBREGSL_VALUEINFOCONDPARAM")>
            Public Property AUFBREGSL_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' The last of the five AUFBREGSL properties. The same five suffixes repeat for BSTEXT
            ''' below.
            ''' </summary>
            <DisplayName("AUFBREGSL_VALUEQMODE")>
            Public Property AUFBREGSL_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).AUFBREGSL_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Follows the AUFBREGSL labelling: VALUE is shown as BSTEXT_DESC, and VALUEDB below is
            ''' shown as plain BSTEXT.
            ''' </summary>
            <DisplayName("BSTEXT_DESC")>
            Public Property BSTEXT_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXT_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXT_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Reads BSTEXT_VALUEDBColumn but is labelled BSTEXT, in line with the
            ''' AUFBREGSL_VALUEDB pattern.
            ''' </summary>
            <DisplayName("BSTEXT")>
            Public Property BSTEXT_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXT_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXT_VALUEDBColumn, value)
                End Set
            End Property


            <DisplayName("BSTEXT_VALUEFIC")>
            Public Property BSTEXT_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXT_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXT_VALUEFICColumn, value)
                End Set
            End Property


            <DisplayName("BSTEXT_VALUEINFOCONDPARAM")>
            Public Property BSTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property


            <DisplayName("BSTEXT_VALUEQMODE")>
            Public Property BSTEXT_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXT_VALUEQMODEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Uses the same label swap: BSTEXTNACH_VALUE is shown as BSTEXTNACH_DESC.
            ''' </summary>
            <DisplayName("BSTEXTNACH_DESC")>
            Public Property BSTEXTNACH_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Labelled plain BSTEXTNACH while reading BSTEXTNACH_VALUEDBColumn.
            ''' </summary>
            <DisplayName("BSTEXTNACH")>
            Public Property BSTEXTNACH_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Keeps its full name as the label, like the other VALUEFIC properties, and is the
            ''' last accessor in RTYPRowView.
            ''' </summary>
            <DisplayName("BSTEXTNACH_VALUEFIC")>
            Public Property BSTEXTNACH_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(_container, RTYPView).BSTEXTNACH_VALUEFICColumn, value)
                End Set
            End Property


        End Class

    End Class


End Namespace
