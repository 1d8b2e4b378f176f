' Provides typed access to K000 data: two nested tables with their row classes, and K000RowView,
' the per-record view of K000View. USERDATZUIDBERTable creates its thirteen column objects per
' instance and registers them in a fixed order. Its NewRow hands out rows whose primary-key cell
' is already filled from the row's own identifier. Every property in the row classes and in
' K000RowView finds its column by casting the row's _container to the owning table or view, then
' reads or writes through the generic Get and Set of the base row class. A row therefore works
' only while its container is an instance of the expected type, and it always uses the column
' objects owned by that container.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports PatConstants

Namespace BaseTypes.P6.K000
Partial Public Class K000View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Tabellen"

#Region "USERDATAENIDBERTable"
    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Gets and sets the IDDB cell. Like every property of this row class, it reaches the
            ''' column through the containing USERDATAENIDBERTable, so the row must sit in a table
            ''' of exactly that type.
            ''' </summary>
            Public Property IDDB() As String
                Get
                    ' CType on the container throws InvalidCastException when the row belongs to
                    ' another table type. If _container is Nothing, the cast yields Nothing and
                    ' reading IDDBColumn then throws NullReferenceException.
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn))
                End Get
                Set(ByVal value As String)
                    ' Uses the same column object as the getter, so reading and writing always
                    ' address the same cell of this row.
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The property name VALUE and the setter parameter value differ only in case. VB is
            ''' case-insensitive, so inside the Set block value means the parameter, not this
            ''' property.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same get/set pattern for the VALUEFIC column of the containing table.
            ''' </summary>
            Public Property VALUEFIC() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern for VALUEQMODE. All properties of this row class are String, so a read
            ''' may return Nothing.
            ''' </summary>
            Public Property VALUEQMODE() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern for VALUEINFOCONDPARAM. Renaming the column field on the table must be
            ''' mirrored in both the getter and the setter.
            ''' </summary>
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor of this row class, for VALUEDB. The five VALUE-group names here recur
            ''' as columns of USERDATZUIDBERTable below, but each table holds its own column
            ''' objects.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region

#Region "USERDATZUIDBERTable"
    ''' <summary>
    ''' Table of USERDATZUIDBER rows. Each instance owns its column objects and exposes them as
    ''' public read-only fields, so its row class addresses cells by column object rather than by
    ''' name.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column created with IsPKey set. The With clause applies the flag to the
        ''' new column before it is stored in the read-only field.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' IDX is the only non-string column in this table. It passes 0 as the second constructor
        ''' argument, where every string column passes Nothing.
        ''' </summary>
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
        ''' <summary>
        ''' The ID columns and the VALUE columns form two parallel groups with the same suffixes:
        ''' none, FIC, QMODE, INFOCONDPARAM and DB.
        ''' </summary>
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' These five VALUE column names match the properties of USERDATAENIDBERRow. They are still
        ''' distinct objects from the columns of that table.
        ''' </summary>
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Parameterless constructor, called by Clone. It builds the table without passing a parent
        ''' K000Table.
        ''' </summary>
        Protected Sub New()
            ' VB runs the instance field initializers right after this base-constructor call, so
            ' all thirteen column fields exist before AddColumns runs.
            MyBase.New("USERDATZUIDBER")
            ' Columns are registered before InitClass is called, so InitClass already sees the
            ' full column list.
            Me.AddColumns()
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Constructor for a table attached to a K000Table parent. Apart from passing the parent,
        ''' it runs the same two steps in the same order as the protected constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As K000Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a fresh instance from the protected constructor. The copy
            ' therefore starts with its own thirteen column objects and no parent argument;
            ' whatever else is carried over is up to the base InitClone.
            Return MyBase.InitClone(New USERDATZUIDBERTable)
        End Function

        ''' <summary>
        ''' Adds the columns in a fixed sequence, PKEY first and VALUEDB thirteenth, so their order
        ''' in Columns follows this list. Each constructor calls it exactly once.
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
        ''' Prepares each new row before it is returned. Writing RowIdentifier into the primary-key
        ''' cell means a row from NewRow has a key without the caller setting PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Indexes through PrimaryKeyColumn rather than PKEYColumn. The row's PKEY property and
            ' this step agree only while PKEY is the column the base class treats as primary key.
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return (result)
        End Function

        ''' <summary>
        ''' Row factory: builds a USERDATZUIDBERRow bound to this table, then passes it through
        ''' InitRow. Constructing a row directly with New skips InitRow and the key assignment.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return Me.InitRow(New USERDATZUIDBERRow(Me))
        End Function

        ''' <summary>
        ''' Reports the same concrete row class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        ''' <summary>
        ''' Every instance reports enumTableKind.TABLE, since the value is constant.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.TABLE
            End Get
        End Property

        ''' <summary>
        ''' Row of USERDATZUIDBERTable. Every property casts _container to USERDATZUIDBERTable to
        ''' reach its column, so the row works only inside such a table.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' Passes the owning table to the base row. Create rows through the table's NewRow when
            ''' the primary key should be preset.
            ''' </summary>
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' For a row from NewRow, PKEY starts as the RowIdentifier that InitRow wrote.
            ''' Assigning here replaces that key value.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' String reference column. It starts without a value unless set, since its column was
            ''' created with Nothing.
            ''' </summary>
            Public Property REFPKEY() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Integer-typed, so callers never see Nothing here: VB turns a Nothing Integer into 0.
            ''' The getter and setter must stay Of Integer to match IDXColumn.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return (Me.[Get](Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn))
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' First of the ID group, all String and all resolved through the containing table.
            ''' </summary>
            Public Property ID() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern for IDINFOCONDPARAM. Both the getter and the setter repeat the cast to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As in the other row class, the setter parameter value and the property VALUE differ
            ''' only in case; inside Set, value is the parameter.
            ''' </summary>
            Public Property VALUE() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor of this row. A new column needs a field, an entry in AddColumns and a
            ''' property here, all with matching type arguments.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return (Me.[Get](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn))
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class
    End Class
#End Region

#End Region

#Region "RowView"
    Partial Public Class K000RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the column name without the K000_ prefix to components that read
        ''' System.ComponentModel display attributes. Each property of this class reaches its column
        ''' through the containing K000View.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRAUFBLDUCASE")>
        Public Property K000_ADRAUFBLDUCASE() As Integer
            Get
                ' Two casts: the container to K000View, then the column field to ModelColumn(Of
                ' Integer). If the view's column is not an Integer column, the second cast throws
                ' InvalidCastException at run time, so the property type and the column type must
                ' change together.
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBLDUCASEColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                ' MyBase.Set calls the base-class implementation directly, so any Set override
                ' declared on K000RowView is bypassed here, while reads go through Me.Get.
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBLDUCASEColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed, so a read may return Nothing, unlike the Integer and Double properties of
        ''' this class.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRAUFBLNDSPR")>
        Public Property K000_ADRAUFBLNDSPR() As String
            Get
                Return (Me.[Get](Of String)(CType(CType(Me._container, K000View).K000_ADRAUFBLNDSPRColumn, ModelColumn(Of String))))
            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(CType(CType(Me._container, K000View).K000_ADRAUFBLNDSPRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRAUFBMITLD")>
        Public Property K000_ADRAUFBMITLD() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBMITLDColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBMITLDColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRAUFBORTUCASE")>
        Public Property K000_ADRAUFBORTUCASE() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBORTUCASEColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRAUFBORTUCASEColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' String column, cast to ModelColumn(Of String). Its neighbours of the ADR group are
        ''' Integer, so copying a neighbour's code needs the type argument changed in all four
        ''' places.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRBLLID")>
        Public Property K000_ADRBLLID() As String
            Get
                Return (Me.[Get](Of String)(CType(CType(Me._container, K000View).K000_ADRBLLIDColumn, ModelColumn(Of String))))
            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(CType(CType(Me._container, K000View).K000_ADRBLLIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Integer pattern again: container cast, column cast, then typed Get or Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRBLLKONTR")>
        Public Property K000_ADRBLLKONTR() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRBLLKONTRColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRBLLKONTRColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADREING")>
        Public Property K000_ADREING() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADREINGColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADREINGColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRHINKEINEZUW")>
        Public Property K000_ADRHINKEINEZUW() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRHINKEINEZUWColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRHINKEINEZUWColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRKONTR")>
        Public Property K000_ADRKONTR() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRKONTRColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRKONTRColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' One of two Double properties in this class, with K000_ALLGZHLZIEL. Its column cast and
        ''' both accessors use Double.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRLNG")>
        Public Property K000_ADRLNG() As Double
            Get
                Return (Me.[Get](Of Double)(CType(CType(Me._container, K000View).K000_ADRLNGColumn, ModelColumn(Of Double))))
            End Get
            Set(ByVal value As Double)
                MyBase.[Set](Of Double)(CType(CType(Me._container, K000View).K000_ADRLNGColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRLNGKONTR")>
        Public Property K000_ADRLNGKONTR() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRLNGKONTRColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRLNGKONTRColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRONLBNK")>
        Public Property K000_ADRONLBNK() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRONLBNKColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRONLBNKColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same Integer pattern. The display name matches the property name minus the prefix, as
        ''' throughout the class.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRSDELOPT")>
        Public Property K000_ADRSDELOPT() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ADRSDELOPTColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ADRSDELOPTColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AGEBPKEYPRF")>
        Public Property K000_AGEBPKEYPRF() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AGEBPKEYPRFColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AGEBPKEYPRFColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKOSINFADRS")>
        Public Property K000_AKOSINFADRS() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AKOSINFADRSColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AKOSINFADRSColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKOSSUMJ03")>
        Public Property K000_AKOSSUMJ03() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AKOSSUMJ03Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AKOSSUMJ03Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Integer property. The DisplayName string is independent of the column lookup, so
        ''' renaming one does not change the other.
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEC09EINSTUFIG")>
        Public Property K000_AKTEC09EINSTUFIG() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AKTEC09EINSTUFIGColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AKTEC09EINSTUFIGColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AKTEKEINSTANDORT")>
        Public Property K000_AKTEKEINSTANDORT() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AKTEKEINSTANDORTColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AKTEKEINSTANDORTColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' String-typed among mostly Integer neighbours; the column cast uses ModelColumn(Of
        ''' String).
        ''' </summary>
        <System.ComponentModel.DisplayName("AKTEWFST")>
        Public Property K000_AKTEWFST() As String
            Get
                Return (Me.[Get](Of String)(CType(CType(Me._container, K000View).K000_AKTEWFSTColumn, ModelColumn(Of String))))
            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(CType(CType(Me._container, K000View).K000_AKTEWFSTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Double like K000_ADRLNG. A mismatch between this type and the column declared in
        ''' K000View surfaces only at run time, in the CType.
        ''' </summary>
        <System.ComponentModel.DisplayName("ALLGZHLZIEL")>
        Public Property K000_ALLGZHLZIEL() As Double
            Get
                Return (Me.[Get](Of Double)(CType(CType(Me._container, K000View).K000_ALLGZHLZIELColumn, ModelColumn(Of Double))))
            End Get
            Set(ByVal value As Double)
                MyBase.[Set](Of Double)(CType(CType(Me._container, K000View).K000_ALLGZHLZIELColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        ''' <summary>
        ''' Integer pattern. The property's getter and setter both name K000_ANSICHTC17Column, so a
        ''' column rename touches both lines.
        ''' </summary>
        <System.ComponentModel.DisplayName("ANSICHTC17")>
        Public Property K000_ANSICHTC17() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_ANSICHTC17Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_ANSICHTC17Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUFBREGSL")>
        Public Property K000_AUFBREGSL() As String
            Get
                Return (Me.[Get](Of String)(CType(CType(Me._container, K000View).K000_AUFBREGSLColumn, ModelColumn(Of String))))
            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(CType(CType(Me._container, K000View).K000_AUFBREGSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' String property following K000_AUFBREGSL. Both read through the view's column fields of
        ''' the same name plus Column.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUFBREGSLTAX")>
        Public Property K000_AUFBREGSLTAX() As String
            Get
                Return (Me.[Get](Of String)(CType(CType(Me._container, K000View).K000_AUFBREGSLTAXColumn, ModelColumn(Of String))))
            End Get
            Set(ByVal value As String)
                MyBase.[Set](Of String)(CType(CType(Me._container, K000View).K000_AUFBREGSLTAXColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Opens the AUTOWFST group of this class, all Integer and all using the same two-cast
        ''' pattern.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFST")>
        Public Property K000_AUTOWFST() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUTOWFSTADRS")>
        Public Property K000_AUTOWFSTADRS() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTADRSColumn, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTADRSColumn, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same Integer pattern for the C01 variant of the AUTOWFST group.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC01")>
        Public Property K000_AUTOWFSTC01() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC01Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC01Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUTOWFSTC08")>
        Public Property K000_AUTOWFSTC08() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC08Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC08Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for the C11 variant, reading K000_AUTOWFSTC11Column from the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC11")>
        Public Property K000_AUTOWFSTC11() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC11Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC11Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUTOWFSTC12")>
        Public Property K000_AUTOWFSTC12() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC12Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC12Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for the C14 variant. Each property casts the container anew on every access
        ''' rather than caching the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC14")>
        Public Property K000_AUTOWFSTC14() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC14Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC14Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("AUTOWFSTC16")>
        Public Property K000_AUTOWFSTC16() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC16Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC16Column, ModelColumn(Of Integer)), value)
            End Set
        End Property

        ''' <summary>
        ''' Last property of this class. A new one follows the same shape: a DisplayName without the
        ''' prefix, a matching column field on K000View, and identical type arguments in the cast,
        ''' Get and Set.
        ''' </summary>
        <System.ComponentModel.DisplayName("AUTOWFSTC17")>
        Public Property K000_AUTOWFSTC17() As Integer
            Get
                Return (Me.[Get](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC17Column, ModelColumn(Of Integer))))
            End Get
            Set(ByVal value As Integer)
                MyBase.[Set](Of Integer)(CType(CType(Me._container, K000View).K000_AUTOWFSTC17Column, ModelColumn(Of Integer)), value)
            End Set
        End Property
    End Class
#End Region

End Class
End Namespace
