' Defines the DOCL table's column layout, and a view over it that hands out typed column accessors
' and wraps rows. Each table constructor creates one typed ModelColumn per field, flags PKEY as
' the key, registers the columns with AddColumns and finishes with InitClass. The document-bound
' constructor also creates child tables and links each one to the parent through PKEY and the
' child's REFPKEY column. The view exposes the DOCL columns and columns of the CASCPKEY,
' REFCONTEXT, REFTRAIT and USERDATZUIDBER child tables. NewRow turns inner table rows into
' DOCLRowView instances.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.TypeConverters
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.ModelViews.TypeInfo

Namespace BaseTypes.P6.DOCL
Partial Public Class DOCLView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class DOCLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The column fields are ReadOnly, so they can only be assigned inside the constructors; a
        ''' new column needs a field here and an assignment in both constructors below.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Each field's generic type fixes its value type: Date for the DATUM columns, Integer for
        ''' flags, counts and absolute bounds, Decimal for the relative bounds, and String for the
        ''' rest.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly NAMEColumn As ModelColumn(Of String)
        Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String)
        Public ReadOnly MODELColumn As ModelColumn(Of String)
        Public ReadOnly SCHEMAColumn As ModelColumn(Of String)
        Public ReadOnly CLASSColumn As ModelColumn(Of String)
        Public ReadOnly ISTRAINEDColumn As ModelColumn(Of Integer)
        Public ReadOnly STATUSColumn As ModelColumn(Of String)
        Public ReadOnly CNTXORFREEColumn As ModelColumn(Of Integer)
        Public ReadOnly FREEDESCColumn As ModelColumn(Of String)
        Public ReadOnly CUTMETHODColumn As ModelColumn(Of String)
        Public ReadOnly CUTNGRAMLENGTHColumn As ModelColumn(Of Integer)
        Public ReadOnly PAGESColumn As ModelColumn(Of String)
        Public ReadOnly USBABSCUTColumn As ModelColumn(Of Integer)
        Public ReadOnly USBRELCUTColumn As ModelColumn(Of Integer)
        Public ReadOnly ABSBOTTOMColumn As ModelColumn(Of Integer)
        Public ReadOnly ABSTOPColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' RELBOTTOM and RELTOP are Decimal, while the matching ABSBOTTOM and ABSTOP fields are
        ''' Integer.
        ''' </summary>
        Public ReadOnly RELBOTTOMColumn As ModelColumn(Of Decimal)
        Public ReadOnly RELTOPColumn As ModelColumn(Of Decimal)
        Public ReadOnly REFTRAITVZDFIDColumn As ModelColumn(Of String)

        ''' <summary>
        ''' Builds a table with no owning document and no child tables or relations; Clone uses it
        ''' to get an empty instance of the right type.
        ''' </summary>
        Protected Sub New()
            ' The table name "DOCL" also prefixes the relation names and the view's DOCL_
            ' properties.
            MyBase.New("DOCL")


            ' The name strings passed here are how columns are found later, such as
            ' Me.Columns("PKEY") in the other constructor, so renaming one breaks those lookups.
            ' The second argument is Nothing for every column.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            ' PKEY is the only column flagged as a key, and it is the parent side of every
            ' relation created in the document-bound constructor.
            Me.PKEYColumn.IsPKey = True
            Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
            Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            Me.NAMEColumn = New ModelColumn(Of String)("NAME", Nothing)
            Me.DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
            Me.MODELColumn = New ModelColumn(Of String)("MODEL", Nothing)
            Me.SCHEMAColumn = New ModelColumn(Of String)("SCHEMA", Nothing)
            Me.CLASSColumn = New ModelColumn(Of String)("CLASS", Nothing)
            Me.ISTRAINEDColumn = New ModelColumn(Of Integer)("ISTRAINED", Nothing)
            Me.STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing)
            Me.CNTXORFREEColumn = New ModelColumn(Of Integer)("CNTXORFREE", Nothing)
            Me.FREEDESCColumn = New ModelColumn(Of String)("FREEDESC", Nothing)
            Me.CUTMETHODColumn = New ModelColumn(Of String)("CUTMETHOD", Nothing)
            Me.CUTNGRAMLENGTHColumn = New ModelColumn(Of Integer)("CUTNGRAMLENGTH", Nothing)
            Me.PAGESColumn = New ModelColumn(Of String)("PAGES", Nothing)
            Me.USBABSCUTColumn = New ModelColumn(Of Integer)("USBABSCUT", Nothing)
            Me.USBRELCUTColumn = New ModelColumn(Of Integer)("USBRELCUT", Nothing)
            Me.ABSBOTTOMColumn = New ModelColumn(Of Integer)("ABSBOTTOM", Nothing)
            Me.ABSTOPColumn = New ModelColumn(Of Integer)("ABSTOP", Nothing)
            Me.RELBOTTOMColumn = New ModelColumn(Of Decimal)("RELBOTTOM", Nothing)
            Me.RELTOPColumn = New ModelColumn(Of Decimal)("RELTOP", Nothing)
            Me.REFTRAITVZDFIDColumn = New ModelColumn(Of String)("REFTRAITVZDFID", Nothing)

            ' AddColumns takes no arguments and runs after every field is assigned; calling it
            ' earlier would leave fields still Nothing at that point.
            Me.AddColumns()

            ' InitClass runs last in both constructors, after all columns are in place.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Main constructor. It repeats the column setup of the protected constructor line for
        ''' line, so the two lists must be kept identical. It also attaches the child tables and
        ''' relations that the protected constructor leaves out.
        ''' </summary>
        Public Sub New(document As DOCLDocument)
            MyBase.New("DOCL", document)


            ' Same names, types and key flag as in the protected constructor; a difference here
            ' would give clones a different column set from document-bound tables.
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
            Me.PKEYColumn.IsPKey = True
            Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
            Me.USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            Me.NAMEColumn = New ModelColumn(Of String)("NAME", Nothing)
            Me.DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
            Me.MODELColumn = New ModelColumn(Of String)("MODEL", Nothing)
            Me.SCHEMAColumn = New ModelColumn(Of String)("SCHEMA", Nothing)
            Me.CLASSColumn = New ModelColumn(Of String)("CLASS", Nothing)
            Me.ISTRAINEDColumn = New ModelColumn(Of Integer)("ISTRAINED", Nothing)
            Me.STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing)
            Me.CNTXORFREEColumn = New ModelColumn(Of Integer)("CNTXORFREE", Nothing)
            Me.FREEDESCColumn = New ModelColumn(Of String)("FREEDESC", Nothing)
            Me.CUTMETHODColumn = New ModelColumn(Of String)("CUTMETHOD", Nothing)
            Me.CUTNGRAMLENGTHColumn = New ModelColumn(Of Integer)("CUTNGRAMLENGTH", Nothing)
            Me.PAGESColumn = New ModelColumn(Of String)("PAGES", Nothing)
            Me.USBABSCUTColumn = New ModelColumn(Of Integer)("USBABSCUT", Nothing)
            Me.USBRELCUTColumn = New ModelColumn(Of Integer)("USBRELCUT", Nothing)
            Me.ABSBOTTOMColumn = New ModelColumn(Of Integer)("ABSBOTTOM", Nothing)
            Me.ABSTOPColumn = New ModelColumn(Of Integer)("ABSTOP", Nothing)
            Me.RELBOTTOMColumn = New ModelColumn(Of Decimal)("RELBOTTOM", Nothing)
            Me.RELTOPColumn = New ModelColumn(Of Decimal)("RELTOP", Nothing)
            Me.REFTRAITVZDFIDColumn = New ModelColumn(Of String)("REFTRAITVZDFID", Nothing)

            ' Columns are registered before the child tables are created, so Me.Columns("PKEY")
            ' can resolve when the relations are built.
            Me.AddColumns()
            ' The relations below reach child columns by table and column name through the default
            ' indexer, as in Me("DOCLST01", "REFPKEY"), so the child tables must exist before any
            ' CreateRelation call.
            Me.CreateChildTables()
            ' Each of the six relations joins the parent PKEY to a child's REFPKEY and is named
            ' DOCL_ plus the child table name, for example DOCL_DOCLST01. All six pass True as the
            ' last argument.
            Me.CreateRelation("DOCL_DOCLST01", Me.Columns("PKEY"), Me("DOCLST01", "REFPKEY"), True)
            Me.CreateRelation("DOCL_CASCPKEY", Me.Columns("PKEY"), Me("CASCPKEY", "REFPKEY"), True)
            Me.CreateRelation("DOCL_REFCONTEXT", Me.Columns("PKEY"), Me("REFCONTEXT", "REFPKEY"), True)
            Me.CreateRelation("DOCL_REFTRAIT", Me.Columns("PKEY"), Me("REFTRAIT", "REFPKEY"), True)
            Me.CreateRelation("DOCL_USERDATAENIDBER", Me.Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
            Me.CreateRelation("DOCL_USERDATZUIDBER", Me.Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)

            ' InitClass runs only after the child tables and relations exist, so it sees the
            ' finished table.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' The new table comes from the protected constructor, so it starts with the 28 columns but
        ''' without child tables or relations; InitClone receives that fresh instance.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(New DOCLTable)
        End Function
    End Class

    ''' <summary>
    ''' The view's column properties return ModelColumn(Of T, T) backing fields, with both type
    ''' arguments equal to the matching table field's type. The DOCL_ group has one property per
    ''' table column field, 28 in all, in alphabetical order.
    ''' </summary>
    Public ReadOnly Property DOCL_ABSBOTTOMColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_ABSBOTTOMColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_ABSTOPColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_ABSTOPColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_CLASSColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_CLASSColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_CNTXORFREEColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_CNTXORFREEColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_CUTMETHODColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_CUTMETHODColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_CUTNGRAMLENGTHColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_CUTNGRAMLENGTHColumn
        End Get
    End Property

    ''' <summary>
    ''' The three DATUMÄN properties and DATUMZU are Date columns, matching the Date table fields.
    ''' </summary>
    Public ReadOnly Property DOCL_DATUMÄN1Column As  _
        ModelColumn(Of Date, Date)
        Get
            Return Me._DOCL_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property DOCL_DATUMÄN2Column As  _
        ModelColumn(Of Date, Date)
        Get
            Return Me._DOCL_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property DOCL_DATUMÄN3Column As  _
        ModelColumn(Of Date, Date)
        Get
            Return Me._DOCL_DATUMÄN3Column
        End Get
    End Property

    Public ReadOnly Property DOCL_DATUMZUColumn As  _
        ModelColumn(Of Date, Date)
        Get
            Return Me._DOCL_DATUMZUColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_DESCRIPTIONColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_DESCRIPTIONColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_FREEDESCColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_FREEDESCColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_ISTRAINEDColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_ISTRAINEDColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_MODELColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_MODELColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_NAMEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_NAMEColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_PAGESColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_PAGESColumn
        End Get
    End Property

    ''' <summary>
    ''' DOCL_PKEYColumn is the view's accessor for the key column that every child relation starts
    ''' from.
    ''' </summary>
    Public ReadOnly Property DOCL_PKEYColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_REFTRAITVZDFIDColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_REFTRAITVZDFIDColumn
        End Get
    End Property

    ''' <summary>
    ''' The relative bounds stay Decimal here as well, while DOCL_ABSBOTTOMColumn and
    ''' DOCL_ABSTOPColumn are Integer.
    ''' </summary>
    Public ReadOnly Property DOCL_RELBOTTOMColumn As  _
        ModelColumn(Of Decimal, Decimal)
        Get
            Return Me._DOCL_RELBOTTOMColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_RELTOPColumn As  _
        ModelColumn(Of Decimal, Decimal)
        Get
            Return Me._DOCL_RELTOPColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_SCHEMAColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_SCHEMAColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_STATUSColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_STATUSColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_USBABSCUTColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_USBABSCUTColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_USBRELCUTColumn As  _
        ModelColumn(Of Integer, Integer)
        Get
            Return Me._DOCL_USBRELCUTColumn
        End Get
    End Property

    Public ReadOnly Property DOCL_USERÄN1Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property DOCL_USERÄN2Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property DOCL_USERÄN3Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property DOCL_USERZUColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._DOCL_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' The CASCPKEY group exposes five String columns of the child table linked by the
    ''' DOCL_CASCPKEY relation.
    ''' </summary>
    Public ReadOnly Property CASCPKEY_VALUEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._CASCPKEY_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CASCPKEY_VALUEDBColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._CASCPKEY_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property CASCPKEY_VALUEFICColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._CASCPKEY_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CASCPKEY_VALUEINFOCONDPARAMColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._CASCPKEY_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CASCPKEY_VALUEQMODEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._CASCPKEY_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The REFCONTEXT group exposes seven String columns of the child linked by DOCL_REFCONTEXT:
    ''' VALUE, VALUE1, VALUE2, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE.
    ''' </summary>
    Public ReadOnly Property REFCONTEXT_VALUEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUE1Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUE2Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUEDBColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUEFICColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUEINFOCONDPARAMColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property REFCONTEXT_VALUEQMODEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFCONTEXT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The REFTRAIT group covers VALUE, VALUE1 through VALUE23, and the DB, FIC, INFOCONDPARAM and
    ''' QMODE columns, all String.
    ''' </summary>
    Public ReadOnly Property REFTRAIT_VALUEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE1Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' The properties sort as text, so VALUE10 through VALUE19 come before VALUE2, and VALUE20
    ''' through VALUE23 before VALUE3.
    ''' </summary>
    Public ReadOnly Property REFTRAIT_VALUE10Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE10Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE11Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE11Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE12Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE12Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE13Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE13Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE14Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE14Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE15Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE15Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE16Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE16Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE17Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE17Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE18Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE18Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE19Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE19Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE2Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE20Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE20Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE21Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE21Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE22Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE22Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE23Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE23Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE3Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE4Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE4Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE5Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE5Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE6Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE6Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE7Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE7Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE8Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE8Column
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUE9Column As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUE9Column
        End Get
    End Property

    ''' <summary>
    ''' These four suffixes (VALUEDB, VALUEFIC, VALUEINFOCONDPARAM, VALUEQMODE) also appear in the
    ''' CASCPKEY and REFCONTEXT groups.
    ''' </summary>
    Public ReadOnly Property REFTRAIT_VALUEDBColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUEFICColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUEINFOCONDPARAMColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property REFTRAIT_VALUEQMODEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._REFTRAIT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' USERDATZUIDBER exposes only its VALUE column. No properties are given for the DOCLST01 or
    ''' USERDATAENIDBER child tables, although both are related to DOCL.
    ''' </summary>
    Public ReadOnly Property USERDATZUIDBER_VALUEColumn As  _
        ModelColumn(Of String, String)
        Get
            Return Me._USERDATZUIDBER_VALUEColumn
        End Get
    End Property


    ''' <summary>
    ''' Wraps a table row in a DOCLRowView tied to this view.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		' DirectCast requires the inner row to be a DOCLTable.DOCLRow; any other row type throws
		' InvalidCastException here.
		Return New DOCLRowView(Me, DirectCast(innerRow, DOCLTable.DOCLRow))
	End Function
    ''' <summary>
    ''' Reports the same type that NewRow creates, so the two must be changed together.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(DOCLRowView)
        End Get
    End Property

End Class
End Namespace
