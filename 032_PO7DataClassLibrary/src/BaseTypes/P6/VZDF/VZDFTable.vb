' Defines a typed model for the VZDF table on top of the ObroFen.Data model classes. VZDFView is a
' view whose columns each wrap one column of the nested VZDFTable, and VZDFRowView reads and
' writes through those view columns. VZDFTable holds the stored columns and typed VZDFRow rows,
' and its document constructor creates the child tables KENNWORTBER, USERDATAENIDBER and
' USERDATZUIDBER. It then relates its PKEY to each child's REFPKEY, so a VZDFRow finds its
' children through an index on REFPKEY keyed by its own PKEY. KENNWORTBER children act as a
' positional list, while the two USERDAT tables each supply one get-or-create row behind
' LastModifiedBy and Author.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.VZDF

    ''' <summary>
    ''' View over the VZDF table. Every view column is named VZDF_ followed by the table column's
    ''' name and forwards to that VZDFTable column. The row views created by NewRow resolve their
    ''' typed properties through the accessors of this class.
    ''' </summary>
    Public Class VZDFView
        Inherits ObroFen.Data.Specialized.ModelView
#Region "Column fields"

        ''' <summary>
        ''' Columns for view VZDFView
        ''' </summary>
        Protected _VZDF_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The view column fields are assigned only in CreateColumns, so they and the read-only
        ''' properties returning them stay Nothing until it has run. Each keeps the value type of
        ''' the table column it wraps: the DATUM columns are DateTime, ELOBLIGA, ELVERPRO, ELVORHA
        ''' and FESTPROG are Integer, FLDLG, FMTALIGN and FMTEIN are Double, and the rest are
        ''' String.
        ''' </summary>
        Protected _VZDF_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _VZDF_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _VZDF_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
        Protected _VZDF_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
        ''' <summary>
        ''' The generic arguments must match the wrapped table column's type, because CreateColumns
        ''' passes the Generic.ModelColumn(Of Integer) table column into a Generic.ModelColumn(Of
        ''' Integer, Integer) view column. Changing a type here means changing it in the table and
        ''' in VZDFRowView as well.
        ''' </summary>
        Protected _VZDF_ELOBLIGAColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _VZDF_ELVERPROColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _VZDF_ELVORHAColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _VZDF_FESTPROGColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _VZDF_FLDLGColumn As Generic.ModelColumn(Of Double, Double)
        Protected _VZDF_FMTALIGNColumn As Generic.ModelColumn(Of Double, Double)
        Protected _VZDF_FMTAUSColumn As Generic.ModelColumn(Of String, String)
        Protected _VZDF_FMTEINColumn As Generic.ModelColumn(Of Double, Double)
        Protected _VZDF_HINWEISEColumn As Generic.ModelColumn(Of String, String)
        Protected _VZDF_INFSPALTE2Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_INFTABLEEXTColumn As Generic.ModelColumn(Of String, String)
        Protected _VZDF_INFTABLEKRZColumn As Generic.ModelColumn(Of String, String)
        Protected _VZDF_INFWHEREColumn As Generic.ModelColumn(Of String, String)
        Protected _VZDF_PKEYColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The RT_FIPASPR columns come as ID and BEZEICHNUNG pairs numbered 1 to 4. This view lists
        ''' them alphabetically, so all four BEZEICHNUNG columns come before the ID columns, while
        ''' the table declares and adds them as alternating ID/BEZEICHNUNG pairs.
        ''' </summary>
        Protected _VZDF_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are the String partners of the DateTime columns DATUMÄN1
        ''' to DATUMÄN3 and DATUMZU. The table keeps each date and user column as an adjacent pair,
        ''' but here they are grouped by name.
        ''' </summary>
        Protected _VZDF_USERÄN1Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_USERÄN2Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_USERÄN3Column As Generic.ModelColumn(Of String, String)
        Protected _VZDF_USERZUColumn As Generic.ModelColumn(Of String, String)

#End Region

#Region "Constructors"

#Region "Constructors for document - main"
        ''' <summary>
        ''' DO NOT USE OR CHANGE THIS 
        ''' ONLY FOR CSTR OF DOCUMENT WITH MAIN TABLE
        ''' </summary>
        ''' <param name="document"></param>
        Public Sub New(document As VZDFDocument)
            ' Creates a new VZDFTable for the document on every call, which builds its child
            ' tables and relations, and hands it to the table constructor below. Two views created
            ' this way therefore work on two separate table instances, not on a shared one.
            MyClass.New(New VZDFTable(document))
        End Sub

        ''' <summary>
        ''' Root view over an existing table. The name VZDF passed to the base class is the same
        ''' name the table gives itself in its constructor, and the same key CreateColumns uses to
        ''' fetch the table from _tables, so all three strings must stay equal.
        ''' </summary>
        Public Sub New(mt As VZDFTable)
            MyBase.New("VZDF", mt)
        End Sub

        ''' <summary>
        ''' Child-view constructors for a VZDF view reached from a parent row through a relation.
        ''' The two overloads differ only in whether that parent is a row view (VZDFRowView) or a
        ''' table row (VZDFTable.VZDFRow), and both forward the same view name.
        ''' </summary>
        Public Sub New(parentRow As VZDFRowView, relation As ModelRelation)
            MyBase.New("VZDF", parentRow, relation)
        End Sub

        Public Sub New(parentRow As VZDFTable.VZDFRow, relation As ModelRelation)
            MyBase.New("VZDF", parentRow, relation)
        End Sub

#End Region

#End Region

#Region "Create columns"
        ''' <summary>
        ''' Builds the view columns from the VZDF table in _tables. Each ModelColumn pairs its view
        ''' name with the matching table column, and the two remaining constructor arguments are
        ''' passed as Nothing for every column. Columns are added alphabetically by table column
        ''' name, so Columns ends up in that order and not in the table's order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry under VZDF is some other type.
            ' If the entry is Nothing, DirectCast returns Nothing and the first member access
            ' inside the With block fails with NullReferenceException.
            With DirectCast(_tables.Value("VZDF"), VZDFTable)
                ' Each assignment and its Columns.Add belong together: the field feeds the typed
                ' accessor used by VZDFRowView, and Columns.Add makes the column part of the view.
                ' Exposing another table column needs both lines plus a field, an accessor and a
                ' VZDFRowView property.
                _VZDF_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("VZDF_BEZEICHNUNG", .BEZEICHNUNGColumn, Nothing, Nothing)
                Columns.Add(_VZDF_BEZEICHNUNGColumn)
                _VZDF_DATUMÄN1Column = New Generic.ModelColumn(Of DateTime, DateTime)("VZDF_DATUMÄN1", .DATUMÄN1Column, Nothing, Nothing)
                Columns.Add(_VZDF_DATUMÄN1Column)
                _VZDF_DATUMÄN2Column = New Generic.ModelColumn(Of DateTime, DateTime)("VZDF_DATUMÄN2", .DATUMÄN2Column, Nothing, Nothing)
                Columns.Add(_VZDF_DATUMÄN2Column)
                _VZDF_DATUMÄN3Column = New Generic.ModelColumn(Of DateTime, DateTime)("VZDF_DATUMÄN3", .DATUMÄN3Column, Nothing, Nothing)
                Columns.Add(_VZDF_DATUMÄN3Column)
                _VZDF_DATUMZUColumn = New Generic.ModelColumn(Of DateTime, DateTime)("VZDF_DATUMZU", .DATUMZUColumn, Nothing, Nothing)
                Columns.Add(_VZDF_DATUMZUColumn)
                _VZDF_ELOBLIGAColumn = New Generic.ModelColumn(Of Integer, Integer)("VZDF_ELOBLIGA", .ELOBLIGAColumn, Nothing, Nothing)
                Columns.Add(_VZDF_ELOBLIGAColumn)
                _VZDF_ELVERPROColumn = New Generic.ModelColumn(Of Integer, Integer)("VZDF_ELVERPRO", .ELVERPROColumn, Nothing, Nothing)
                Columns.Add(_VZDF_ELVERPROColumn)
                _VZDF_ELVORHAColumn = New Generic.ModelColumn(Of Integer, Integer)("VZDF_ELVORHA", .ELVORHAColumn, Nothing, Nothing)
                Columns.Add(_VZDF_ELVORHAColumn)
                _VZDF_FESTPROGColumn = New Generic.ModelColumn(Of Integer, Integer)("VZDF_FESTPROG", .FESTPROGColumn, Nothing, Nothing)
                Columns.Add(_VZDF_FESTPROGColumn)
                ' FLDLG, FMTALIGN and FMTEIN are the only Double columns. FMTAUS, although its
                ' name resembles the other FMT columns, is a String column, as its declaration in
                ' the table shows.
                _VZDF_FLDLGColumn = New Generic.ModelColumn(Of Double, Double)("VZDF_FLDLG", .FLDLGColumn, Nothing, Nothing)
                Columns.Add(_VZDF_FLDLGColumn)
                _VZDF_FMTALIGNColumn = New Generic.ModelColumn(Of Double, Double)("VZDF_FMTALIGN", .FMTALIGNColumn, Nothing, Nothing)
                Columns.Add(_VZDF_FMTALIGNColumn)
                _VZDF_FMTAUSColumn = New Generic.ModelColumn(Of String, String)("VZDF_FMTAUS", .FMTAUSColumn, Nothing, Nothing)
                Columns.Add(_VZDF_FMTAUSColumn)
                _VZDF_FMTEINColumn = New Generic.ModelColumn(Of Double, Double)("VZDF_FMTEIN", .FMTEINColumn, Nothing, Nothing)
                Columns.Add(_VZDF_FMTEINColumn)
                _VZDF_HINWEISEColumn = New Generic.ModelColumn(Of String, String)("VZDF_HINWEISE", .HINWEISEColumn, Nothing, Nothing)
                Columns.Add(_VZDF_HINWEISEColumn)
                _VZDF_INFSPALTE2Column = New Generic.ModelColumn(Of String, String)("VZDF_INFSPALTE2", .INFSPALTE2Column, Nothing, Nothing)
                Columns.Add(_VZDF_INFSPALTE2Column)
                _VZDF_INFTABLEEXTColumn = New Generic.ModelColumn(Of String, String)("VZDF_INFTABLEEXT", .INFTABLEEXTColumn, Nothing, Nothing)
                Columns.Add(_VZDF_INFTABLEEXTColumn)
                _VZDF_INFTABLEKRZColumn = New Generic.ModelColumn(Of String, String)("VZDF_INFTABLEKRZ", .INFTABLEKRZColumn, Nothing, Nothing)
                Columns.Add(_VZDF_INFTABLEKRZColumn)
                _VZDF_INFWHEREColumn = New Generic.ModelColumn(Of String, String)("VZDF_INFWHERE", .INFWHEREColumn, Nothing, Nothing)
                Columns.Add(_VZDF_INFWHEREColumn)
                ' The view's PKEY column is built exactly like the others, and IsPKey is not set
                ' on it. Only the table's PKEYColumn carries that flag.
                _VZDF_PKEYColumn = New Generic.ModelColumn(Of String, String)("VZDF_PKEY", .PKEYColumn, Nothing, Nothing)
                Columns.Add(_VZDF_PKEYColumn)
                ' The RT_FIPASPR columns are added in the same alphabetical sequence as their
                ' fields: the four BEZEICHNUNG columns first, then the four ID columns.
                _VZDF_RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRBEZEICHNUNG1", .RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRBEZEICHNUNG1Column)
                _VZDF_RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRBEZEICHNUNG2", .RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRBEZEICHNUNG2Column)
                _VZDF_RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRBEZEICHNUNG3", .RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRBEZEICHNUNG3Column)
                _VZDF_RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRBEZEICHNUNG4", .RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRBEZEICHNUNG4Column)
                _VZDF_RT_FIPASPRID1Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRID1", .RT_FIPASPRID1Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRID1Column)
                _VZDF_RT_FIPASPRID2Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRID2", .RT_FIPASPRID2Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRID2Column)
                _VZDF_RT_FIPASPRID3Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRID3", .RT_FIPASPRID3Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRID3Column)
                _VZDF_RT_FIPASPRID4Column = New Generic.ModelColumn(Of String, String)("VZDF_RT_FIPASPRID4", .RT_FIPASPRID4Column, Nothing, Nothing)
                Columns.Add(_VZDF_RT_FIPASPRID4Column)
                _VZDF_USERÄN1Column = New Generic.ModelColumn(Of String, String)("VZDF_USERÄN1", .USERÄN1Column, Nothing, Nothing)
                Columns.Add(_VZDF_USERÄN1Column)
                _VZDF_USERÄN2Column = New Generic.ModelColumn(Of String, String)("VZDF_USERÄN2", .USERÄN2Column, Nothing, Nothing)
                Columns.Add(_VZDF_USERÄN2Column)
                _VZDF_USERÄN3Column = New Generic.ModelColumn(Of String, String)("VZDF_USERÄN3", .USERÄN3Column, Nothing, Nothing)
                Columns.Add(_VZDF_USERÄN3Column)
                ' USERZU is the last column added. Any column appended after it would also come
                ' after it in the view's Columns.
                _VZDF_USERZUColumn = New Generic.ModelColumn(Of String, String)("VZDF_USERZU", .USERZUColumn, Nothing, Nothing)
                Columns.Add(_VZDF_USERZUColumn)
            End With
        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' Properties for view VZDFView
        ''' </summary>

#Region "BEZEICHNUNG"
        ''' <summary>
        ''' Read-only accessors that return the fields filled by CreateColumns. VZDFRowView reads
        ''' and writes every property through one of these, so the accessor name and the field it
        ''' returns must stay matched.
        ''' </summary>
        Public ReadOnly Property VZDF_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_BEZEICHNUNGColumn
            End Get
        End Property
#End Region

#Region "DATUMÄN1"
        Public ReadOnly Property VZDF_DATUMÄN1Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _VZDF_DATUMÄN1Column
            End Get
        End Property
#End Region

#Region "DATUMÄN2"
        Public ReadOnly Property VZDF_DATUMÄN2Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _VZDF_DATUMÄN2Column
            End Get
        End Property
#End Region

#Region "DATUMÄN3"
        Public ReadOnly Property VZDF_DATUMÄN3Column As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _VZDF_DATUMÄN3Column
            End Get
        End Property
#End Region

#Region "DATUMZU"
        ''' <summary>
        ''' DATUMZU is the one date column without a numeric suffix. It is typed DateTime like
        ''' DATUMÄN1 to DATUMÄN3, so row views expose it as DateTime.
        ''' </summary>
        Public ReadOnly Property VZDF_DATUMZUColumn As Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return _VZDF_DATUMZUColumn
            End Get
        End Property
#End Region

#Region "ELOBLIGA"
        ''' <summary>
        ''' The Integer accessors return Generic.ModelColumn(Of Integer, Integer), matching the
        ''' Integer row-view properties ELOBLIGA, ELVERPRO, ELVORHA and FESTPROG.
        ''' </summary>
        Public ReadOnly Property VZDF_ELOBLIGAColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_ELOBLIGAColumn
            End Get
        End Property
#End Region

#Region "ELVERPRO"
        Public ReadOnly Property VZDF_ELVERPROColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_ELVERPROColumn
            End Get
        End Property
#End Region

#Region "ELVORHA"
        Public ReadOnly Property VZDF_ELVORHAColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_ELVORHAColumn
            End Get
        End Property
#End Region

#Region "FESTPROG"
        Public ReadOnly Property VZDF_FESTPROGColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _VZDF_FESTPROGColumn
            End Get
        End Property
#End Region

#Region "FLDLG"
        ''' <summary>
        ''' The Double accessors for FLDLG, FMTALIGN and FMTEIN back the Double properties of
        ''' VZDFRowView. The String-typed FMTAUS follows them alphabetically.
        ''' </summary>
        Public ReadOnly Property VZDF_FLDLGColumn As Generic.ModelColumn(Of Double, Double)
            Get
                Return _VZDF_FLDLGColumn
            End Get
        End Property
#End Region

#Region "FMTALIGN"
        Public ReadOnly Property VZDF_FMTALIGNColumn As Generic.ModelColumn(Of Double, Double)
            Get
                Return _VZDF_FMTALIGNColumn
            End Get
        End Property
#End Region

#Region "FMTAUS"
        Public ReadOnly Property VZDF_FMTAUSColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_FMTAUSColumn
            End Get
        End Property
#End Region

#Region "FMTEIN"
        Public ReadOnly Property VZDF_FMTEINColumn As Generic.ModelColumn(Of Double, Double)
            Get
                Return _VZDF_FMTEINColumn
            End Get
        End Property
#End Region

#Region "HINWEISE"
        Public ReadOnly Property VZDF_HINWEISEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_HINWEISEColumn
            End Get
        End Property
#End Region

#Region "INFSPALTE2"
        Public ReadOnly Property VZDF_INFSPALTE2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_INFSPALTE2Column
            End Get
        End Property
#End Region

#Region "INFTABLEEXT"
        Public ReadOnly Property VZDF_INFTABLEEXTColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_INFTABLEEXTColumn
            End Get
        End Property
#End Region

#Region "INFTABLEKRZ"
        Public ReadOnly Property VZDF_INFTABLEKRZColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_INFTABLEKRZColumn
            End Get
        End Property
#End Region

#Region "INFWHERE"
        Public ReadOnly Property VZDF_INFWHEREColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_INFWHEREColumn
            End Get
        End Property
#End Region

#Region "PKEY"
        ''' <summary>
        ''' Through this accessor a row view can read and set the VZDF key. VZDFRow looks up child
        ''' rows by the key's current value, so writing it through the view affects which children
        ''' are found.
        ''' </summary>
        Public ReadOnly Property VZDF_PKEYColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_PKEYColumn
            End Get
        End Property
#End Region

#Region "RT_FIPASPRBEZEICHNUNG1"
        ''' <summary>
        ''' The RT_FIPASPR accessors follow the alphabetical field order: BEZEICHNUNG 1 to 4, then
        ''' ID 1 to 4.
        ''' </summary>
        Public ReadOnly Property VZDF_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRBEZEICHNUNG1Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRBEZEICHNUNG2"
        Public ReadOnly Property VZDF_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRBEZEICHNUNG2Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRBEZEICHNUNG3"
        Public ReadOnly Property VZDF_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRBEZEICHNUNG3Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRBEZEICHNUNG4"
        Public ReadOnly Property VZDF_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRBEZEICHNUNG4Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRID1"
        Public ReadOnly Property VZDF_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRID1Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRID2"
        Public ReadOnly Property VZDF_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRID2Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRID3"
        Public ReadOnly Property VZDF_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRID3Column
            End Get
        End Property
#End Region

#Region "RT_FIPASPRID4"
        Public ReadOnly Property VZDF_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_RT_FIPASPRID4Column
            End Get
        End Property
#End Region

#Region "USERÄN1"
        ''' <summary>
        ''' The USER accessors return String columns, matching the USERÄN and USERZU row-view
        ''' properties.
        ''' </summary>
        Public ReadOnly Property VZDF_USERÄN1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_USERÄN1Column
            End Get
        End Property
#End Region

#Region "USERÄN2"
        Public ReadOnly Property VZDF_USERÄN2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_USERÄN2Column
            End Get
        End Property
#End Region

#Region "USERÄN3"
        Public ReadOnly Property VZDF_USERÄN3Column As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_USERÄN3Column
            End Get
        End Property
#End Region

#Region "USERZU"
        Public ReadOnly Property VZDF_USERZUColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VZDF_USERZUColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Called with the inner row to present. It returns a VZDFRowView bound to this view, so
        ''' every row the view hands out resolves its typed properties through this view's column
        ''' accessors.
        ''' </summary>
        Protected Overrides Function NewRow([innerRow] As ModelRowBase) As ModelRowBase
            Return New VZDFRowView(Me, [innerRow])
        End Function

        ''' <summary>
        ''' Reports VZDFRowView, which is the type NewRow creates. The two must be changed together,
        ''' or the reported type will not match the actual rows.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(VZDFRowView)
            End Get
        End Property

#End Region

#Region "Tables"
        ''' <summary>
        ''' Collection of VZDF table
        ''' </summary>
        Public Class VZDFTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

            ''' <summary>
            ''' The primary key columns of VZDF table
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The fix columns of VZDF table
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As Generic.ModelColumn(Of DateTime)
            ''' <summary>
            ''' The fixed columns are declared as date/user pairs: DATUMÄN1 with USERÄN1, DATUMÄN2
            ''' with USERÄN2, DATUMÄN3 with USERÄN3, and DATUMZU with USERZU. AddColumns adds them
            ''' directly after PKEY in this same order.
            ''' </summary>
            Public ReadOnly USERÄN1Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The columns of VZDF table
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The remaining data columns follow in the order AddColumns adds them: text columns,
            ''' then the Double and Integer ones, and finally the RT_FIPASPR pairs.
            ''' </summary>
            Public ReadOnly HINWEISEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly INFTABLEKRZColumn As Generic.ModelColumn(Of String)
            Public ReadOnly INFTABLEEXTColumn As Generic.ModelColumn(Of String)
            Public ReadOnly INFSPALTE2Column As Generic.ModelColumn(Of String)
            Public ReadOnly INFWHEREColumn As Generic.ModelColumn(Of String)
            Public ReadOnly FLDLGColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly FMTEINColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly ELVERPROColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly FESTPROGColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly FMTALIGNColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly FMTAUSColumn As Generic.ModelColumn(Of String)
            Public ReadOnly ELOBLIGAColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly ELVORHAColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' The RT_FIPASPR columns are String pairs numbered 1 to 4, each ID directly followed
            ''' by its BEZEICHNUNG. The view lists the same columns sorted by name instead.
            ''' </summary>
            Public ReadOnly RT_FIPASPRID1Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID2Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID3Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRID4Column As Generic.ModelColumn(Of String)
            Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"

#Region "VZDFTable - default constructor"
            ''' <summary>
            ''' Constructor to create parent of VZDF table
            ''' </summary>
            Protected Sub New()
                ' Parameterless constructor, used in this class only by Clone. It builds and adds
                ' the same columns as the document constructor but passes no document, creates no
                ' child tables and defines no relations.
                MyBase.New("VZDF")

                ' PKEY is the only column here flagged IsPKey. All three relations built in the
                ' document constructor start from it, and VZDFRow uses its value to find child
                ' rows.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                ' The names given here are the keys later lookups use by string, such as
                ' Columns.Column("PKEY") in the relations. Renaming a column therefore has to be
                ' mirrored in those strings and in the view's column names.
                DATUMÄN1Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
                USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN2", Nothing)
                USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN3", Nothing)
                USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New Generic.ModelColumn(Of DateTime)("DATUMZU", Nothing)
                USERZUColumn = New Generic.ModelColumn(Of String)("USERZU", Nothing)

                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                HINWEISEColumn = New Generic.ModelColumn(Of String)("HINWEISE", Nothing)
                INFTABLEKRZColumn = New Generic.ModelColumn(Of String)("INFTABLEKRZ", Nothing)
                INFTABLEEXTColumn = New Generic.ModelColumn(Of String)("INFTABLEEXT", Nothing)
                INFSPALTE2Column = New Generic.ModelColumn(Of String)("INFSPALTE2", Nothing)
                INFWHEREColumn = New Generic.ModelColumn(Of String)("INFWHERE", Nothing)
                FLDLGColumn = New Generic.ModelColumn(Of Double)("FLDLG", Nothing)
                FMTEINColumn = New Generic.ModelColumn(Of Double)("FMTEIN", Nothing)
                ELVERPROColumn = New Generic.ModelColumn(Of Integer)("ELVERPRO", Nothing)
                FESTPROGColumn = New Generic.ModelColumn(Of Integer)("FESTPROG", Nothing)
                FMTALIGNColumn = New Generic.ModelColumn(Of Double)("FMTALIGN", Nothing)
                FMTAUSColumn = New Generic.ModelColumn(Of String)("FMTAUS", Nothing)
                ELOBLIGAColumn = New Generic.ModelColumn(Of Integer)("ELOBLIGA", Nothing)
                ELVORHAColumn = New Generic.ModelColumn(Of Integer)("ELVORHA", Nothing)
                RT_FIPASPRID1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
                RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
                RT_FIPASPRID2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
                RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
                RT_FIPASPRID3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
                RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
                RT_FIPASPRID4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
                RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
                ' AddColumns must follow every assignment above, because it adds the fields to
                ' Columns and an unassigned ReadOnly field would still be Nothing. InitClass runs
                ' only after all columns are in place.
                AddColumns()
                Me.InitClass()
            End Sub


            ''' <summary>
            ''' Table for a document. It sets up the same columns as the parameterless constructor,
            ''' then creates the child tables and finally the relations to them, in that order.
            ''' </summary>
            Public Sub New(document As VZDFDocument)
                MyBase.New("VZDF", document)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                DATUMÄN1Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN1", Nothing)
                USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
                DATUMÄN2Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN2", Nothing)
                USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
                DATUMÄN3Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN3", Nothing)
                USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
                DATUMZUColumn = New Generic.ModelColumn(Of DateTime)("DATUMZU", Nothing)
                USERZUColumn = New Generic.ModelColumn(Of String)("USERZU", Nothing)

                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                HINWEISEColumn = New Generic.ModelColumn(Of String)("HINWEISE", Nothing)
                INFTABLEKRZColumn = New Generic.ModelColumn(Of String)("INFTABLEKRZ", Nothing)
                INFTABLEEXTColumn = New Generic.ModelColumn(Of String)("INFTABLEEXT", Nothing)
                INFSPALTE2Column = New Generic.ModelColumn(Of String)("INFSPALTE2", Nothing)
                INFWHEREColumn = New Generic.ModelColumn(Of String)("INFWHERE", Nothing)
                FLDLGColumn = New Generic.ModelColumn(Of Double)("FLDLG", Nothing)
                FMTEINColumn = New Generic.ModelColumn(Of Double)("FMTEIN", Nothing)
                ELVERPROColumn = New Generic.ModelColumn(Of Integer)("ELVERPRO", Nothing)
                FESTPROGColumn = New Generic.ModelColumn(Of Integer)("FESTPROG", Nothing)
                FMTALIGNColumn = New Generic.ModelColumn(Of Double)("FMTALIGN", Nothing)
                FMTAUSColumn = New Generic.ModelColumn(Of String)("FMTAUS", Nothing)
                ELOBLIGAColumn = New Generic.ModelColumn(Of Integer)("ELOBLIGA", Nothing)
                ELVORHAColumn = New Generic.ModelColumn(Of Integer)("ELVORHA", Nothing)
                RT_FIPASPRID1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
                RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
                RT_FIPASPRID2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
                RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
                RT_FIPASPRID3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
                RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
                RT_FIPASPRID4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
                RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
                ' AddColumns comes before the relations because they fetch PKEY with
                ' Columns.Column("PKEY"), which can find only columns already added.
                AddColumns()

                ' Child tables are created before the relations because each relation names a
                ' child table's REFPKEY column by table name through [Column]. CreateChildTables
                ' keeps no references to the tables it builds, so later code reaches them only by
                ' name.
                CreateChildTables()

                ' Each relation links this table's PKEY to the REFPKEY of one child table, and all
                ' three pass True as the last argument. A child row belongs to the VZDF row whose
                ' PKEY equals its REFPKEY, and that is the match VZDFRow looks up in each child's
                ' REFPKEY index.
                CreateRelation("VZDF_KENNWORTBER", Columns.Column("PKEY"), [Column]("KENNWORTBER", "REFPKEY"), True)
                CreateRelation("VZDF_USERDATAENIDBER", Columns.Column("PKEY"), [Column]("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("VZDF_USERDATZUIDBER", Columns.Column("PKEY"), [Column]("USERDATZUIDBER", "REFPKEY"), True)
                ' In both constructors InitClass is called last, here only after the columns,
                ' child tables and relations all exist.
                Me.InitClass()
            End Sub

#End Region

#End Region

#Region "Clone definition"
            ''' <summary>
            ''' Creates the copy with the parameterless constructor and passes it to InitClone. The
            ''' table InitClone receives therefore has the columns but no document, child tables or
            ''' relations of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VZDFTable())
            End Function

            ''' <summary>
            ''' Fixes the column order: PKEY, then the fixed date/user pairs, then the data columns.
            ''' Both constructors call this, so document tables and clones hold their columns in the
            ''' same order.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)

                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(HINWEISEColumn)
                Columns.Add(INFTABLEKRZColumn)
                Columns.Add(INFTABLEEXTColumn)
                Columns.Add(INFSPALTE2Column)
                Columns.Add(INFWHEREColumn)
                Columns.Add(FLDLGColumn)
                Columns.Add(FMTEINColumn)
                Columns.Add(ELVERPROColumn)
                Columns.Add(FESTPROGColumn)
                Columns.Add(FMTALIGNColumn)
                Columns.Add(FMTAUSColumn)
                Columns.Add(ELOBLIGAColumn)
                Columns.Add(ELVORHAColumn)
                Columns.Add(RT_FIPASPRID1Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
                Columns.Add(RT_FIPASPRID2Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
                Columns.Add(RT_FIPASPRID3Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
                Columns.Add(RT_FIPASPRID4Column)
                Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)

            End Sub

#End Region

#Region "View definition"

            ''' <summary>
            ''' Creates one child table per relation, each constructed with Me as its parent table.
            ''' KENNWORTBERTable comes from KENNWORTBERView, while the two USERDAT tables are nested
            ''' in VZDFView. The locals are never read again, so any link from this table to a child
            ''' comes from the child's own constructor. The method is Overridable, so a derived
            ''' table can change the set of children, but the relations still name all three tables.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                'Child tables for table VZDF: 
                'Create child table KENNWORTBER with relation[VZDF_KENNWORTBER] 
                Dim KENNWORTBERTable As New KENNWORTBERView.KENNWORTBERTable(Me)
                'Create child table USERDATAENIDBER with relation[VZDF_USERDATAENIDBER] 
                Dim USERDATAENIDBERTable As New VZDFView.USERDATAENIDBERTable(Me)
                'Create child table USERDATZUIDBER with relation[VZDF_USERDATZUIDBER] 
                Dim USERDATZUIDBERTable As New VZDFView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores parentRelation and parentRow and always returns a root VZDFView over this
            ''' table. The child-row view constructors are therefore not reached through this
            ''' method.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New VZDFView(Me)
            End Function

#End Region

#Region "Overridings"
            ''' <summary>
            ''' Every new VZDF row gets initialPrimaryKeyValue from the base class in its
            ''' primary-key column. The child tables below use each row's RowIdentifier instead, so
            ''' a distinct key for a VZDF row has to be set after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed VZDFRow and runs it through InitRow. The row is only created, not
            ''' added to the table; the child accessors in VZDFRow show the pattern of calling
            ''' AddRow separately.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VZDFRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type NewRow creates, so the two must be changed together.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VZDFRow)
                End Get
            End Property


            '		VZDFTable
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' VZDF reports NoInfo, while both USERDAT child tables below report Tool.
                    Return enumTableKind.NoInfo
                End Get
            End Property

#End Region

#Region "Row for VZDF table"
            ''' <summary>
            ''' Information row for VZDF table
            ''' </summary>
            Public Class VZDFRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps the table passed here as its container. Every typed property below
                ''' casts that container back to VZDFTable to reach its column.
                ''' </summary>
                Public Sub New(table As VZDFTable)
                    MyBase.New(table)
                End Sub

#Region "Columns of VZDF"
                ''' <summary>
                ''' Each property casts _container to VZDFTable on every access and passes the typed
                ''' column to the base Get or Set. A container of another type makes CType throw
                ''' InvalidCastException. The accessors further down search the children's REFPKEY
                ''' index with the current PKEY value, so changing PKEY changes which child rows
                ''' they find.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, VZDFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The date/user properties follow the table's pairing: DATUMÄN1 then USERÄN1, and
                ''' so on up to DATUMZU and USERZU.
                ''' </summary>
                Public Property DATUMÄN1 As DateTime
                    Get
                        Return [Get](CType(_container, VZDFTable).DATUMÄN1Column)
                    End Get
                    Set(value As DateTime)
                        [Set](CType(_container, VZDFTable).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2 As DateTime
                    Get
                        Return [Get](CType(_container, VZDFTable).DATUMÄN2Column)
                    End Get
                    Set(value As DateTime)
                        [Set](CType(_container, VZDFTable).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3 As DateTime
                    Get
                        Return [Get](CType(_container, VZDFTable).DATUMÄN3Column)
                    End Get
                    Set(value As DateTime)
                        [Set](CType(_container, VZDFTable).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).USERÄN3Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' DATUMZU and USERZU come last among the fixed columns, matching their position in
                ''' AddColumns.
                ''' </summary>
                Public Property DATUMZU As DateTime
                    Get
                        Return [Get](CType(_container, VZDFTable).DATUMZUColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](CType(_container, VZDFTable).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU As String
                    Get
                        Return [Get](CType(_container, VZDFTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).USERZUColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, VZDFTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property HINWEISE As String
                    Get
                        Return [Get](CType(_container, VZDFTable).HINWEISEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).HINWEISEColumn, value)
                    End Set
                End Property
                Public Property INFTABLEKRZ As String
                    Get
                        Return [Get](CType(_container, VZDFTable).INFTABLEKRZColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).INFTABLEKRZColumn, value)
                    End Set
                End Property
                Public Property INFTABLEEXT As String
                    Get
                        Return [Get](CType(_container, VZDFTable).INFTABLEEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).INFTABLEEXTColumn, value)
                    End Set
                End Property
                Public Property INFSPALTE2 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).INFSPALTE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).INFSPALTE2Column, value)
                    End Set
                End Property
                Public Property INFWHERE As String
                    Get
                        Return [Get](CType(_container, VZDFTable).INFWHEREColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).INFWHEREColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' FLDLG, FMTEIN and FMTALIGN are read and written as Double, and ELVERPRO,
                ''' FESTPROG, ELOBLIGA and ELVORHA as Integer, each through the column of the same
                ''' type.
                ''' </summary>
                Public Property FLDLG As Double
                    Get
                        Return [Get](CType(_container, VZDFTable).FLDLGColumn)
                    End Get
                    Set(value As Double)
                        [Set](CType(_container, VZDFTable).FLDLGColumn, value)
                    End Set
                End Property
                Public Property FMTEIN As Double
                    Get
                        Return [Get](CType(_container, VZDFTable).FMTEINColumn)
                    End Get
                    Set(value As Double)
                        [Set](CType(_container, VZDFTable).FMTEINColumn, value)
                    End Set
                End Property
                Public Property ELVERPRO As Integer
                    Get
                        Return [Get](CType(_container, VZDFTable).ELVERPROColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VZDFTable).ELVERPROColumn, value)
                    End Set
                End Property
                Public Property FESTPROG As Integer
                    Get
                        Return [Get](CType(_container, VZDFTable).FESTPROGColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VZDFTable).FESTPROGColumn, value)
                    End Set
                End Property
                Public Property FMTALIGN As Double
                    Get
                        Return [Get](CType(_container, VZDFTable).FMTALIGNColumn)
                    End Get
                    Set(value As Double)
                        [Set](CType(_container, VZDFTable).FMTALIGNColumn, value)
                    End Set
                End Property
                Public Property FMTAUS As String
                    Get
                        Return [Get](CType(_container, VZDFTable).FMTAUSColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).FMTAUSColumn, value)
                    End Set
                End Property
                Public Property ELOBLIGA As Integer
                    Get
                        Return [Get](CType(_container, VZDFTable).ELOBLIGAColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VZDFTable).ELOBLIGAColumn, value)
                    End Set
                End Property
                Public Property ELVORHA As Integer
                    Get
                        Return [Get](CType(_container, VZDFTable).ELVORHAColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, VZDFTable).ELVORHAColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The RT_FIPASPR properties come in ID/BEZEICHNUNG pairs numbered 1 to 4, in the
                ''' table's order.
                ''' </summary>
                Public Property RT_FIPASPRID1 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRID1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRID1Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRBEZEICHNUNG1 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG1Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRID2 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRID2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRID2Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRBEZEICHNUNG2 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG2Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRID3 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRID3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRID3Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRBEZEICHNUNG3 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG3Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRID4 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRID4Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRID4Column, value)
                    End Set
                End Property
                Public Property RT_FIPASPRBEZEICHNUNG4 As String
                    Get
                        Return [Get](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG4Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, VZDFTable).RT_FIPASPRBEZEICHNUNG4Column, value)
                    End Set
                End Property

#End Region

#Region "Row properties for tables"
                ''' <summary>
                ''' Properties for table KENNWORTBER
                ''' </summary>

#Region "Property for row collection with reference to KENNWORTBER"
                ''' <summary>
                ''' Collection of KENNWORTBER rows
                ''' </summary>
                ''' <param name="rowIndex">Index of row to get</param>
                ''' <param name="ensureRow">if value is true missing rows are created</param>
                ''' <returns>KENNWORTBERTable.KENNWORTBERRow</returns>
                Default Public ReadOnly Property KENNWORTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow
                    Get
                        ' Default property, so row(i) and row(i, True) call it. It returns the
                        ' KENNWORTBER child at position rowIndex among the children whose REFPKEY
                        ' equals this row's PKEY. If that position does not exist, it creates rows
                        ' up to it when ensureRow is True, and returns Nothing otherwise.
                        Dim result As KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow

                        ' The child table is looked up by name and cast to KENNWORTBERTable. CType
                        ' throws InvalidCastException if the table registered under that name has
                        ' another type.
                        Dim table As KENNWORTBERView.KENNWORTBERTable = CType(GetSafeChildTableProperties("KENNWORTBER"), KENNWORTBERView.KENNWORTBERTable)

                        ' Asks the REFPKEY index for the rows keyed by this row's PKEY. rowIndex
                        ' counts positions in this collection, not values of the IDX column.
                        Dim rows = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        ' Example: with three matching rows, rowIndex 2 returns the third row,
                        ' while rowIndex 3 falls to the branch below. A negative rowIndex always
                        ' passes this test and goes straight to the collection's indexer.
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow)
                        Else
                            If ensureRow Then
                                ' The loop ends only when rows.Count grows, so it depends on the
                                ' collection returned by the index reflecting rows added through
                                ' table.AddRow. Example: one existing row and rowIndex 3 creates
                                ' rows with IDX 1, 2 and 3 and returns the last of them.
                                While rows.Count <= rowIndex
                                    result = CType(table.NewRow(), KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow)
                                    ' Each created child gets a new GUID formatted with "N", which
                                    ' is 32 hexadecimal digits without hyphens. It replaces the
                                    ' key InitRow assigned, and REFPKEY ties the child to this
                                    ' row.
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = PKEY
                                    ' IDX takes the count before the row is added. In a list
                                    ' filled only through this loop, a row's IDX therefore equals
                                    ' its position.
                                    result.IDX = rows.Count
                                    table.AddRow(result)
                                End While
                            Else
                                ' Without ensureRow a missing position yields Nothing, and
                                ' KENNWORTEl's getter turns that into a Nothing value rather than
                                ' an error.
                                result = Nothing
                            End If
                        End If

                        Return result
                    End Get
                End Property


                ''' <summary>
                ''' Same lookup as the indexer, returned as typed rows. It never creates rows, so a
                ''' row without KENNWORTBER children gets whatever the index returns for an unknown
                ''' key.
                ''' </summary>
                Public ReadOnly Property KENNWORTBER_Rows As IEnumerable(Of KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow)
                    Get
                        Dim table As KENNWORTBERView.KENNWORTBERTable = CType(GetSafeChildTableProperties("KENNWORTBER"), KENNWORTBERView.KENNWORTBERTable)
                        Dim result As ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)

                        Return (result.AsEnumerable(Of KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow))
                    End Get
                End Property

#End Region

#Region "Indexer for column VALUEDB "
                ''' <summary>
                ''' Positional access to VALUEDB of the KENNWORTBER children. The getter reads
                ''' without creating rows, while the setter calls the indexer with ensureRow True so
                ''' the position exists first.
                ''' </summary>
                Public Property KENNWORTEl(index As Integer) As String
                    Get
                        Dim row As KENNWORTBERView.KENNWORTBERTable.KENNWORTBERRow = KENNWORTBER_Row(index)

                        If row IsNot Nothing Then
                            Return row.VALUEDB
                        Else
                            Return Nothing
                        End If

                    End Get

                    Set(value As String)
                        ' Example: setting KENNWORTEl(2) on a row with no KENNWORTBER children
                        ' creates three rows with IDX 0, 1 and 2. Only the third row receives the
                        ' value; the first two keep VALUEDB unset.
                        KENNWORTBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

#End Region

#End Region

#Region "Properties for related rows"

#Region "LastModifiedBy table"
#Region "Single valued property for child table USERDATAENIDBER"
                ''' <summary>
                ''' Information row (table USERDATAENIDBER0) corresponding to row
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property USERDATAENIDBER_Row As VZDFView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Get-or-create for the single USERDATAENIDBER child: it returns the first
                        ' row whose REFPKEY equals this row's PKEY and creates and adds one if
                        ' none exists. Reading LastModifiedBy or LastModifiedBy_DESC can therefore
                        ' add a row to the child table.
                        With CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), VZDFView.USERDATAENIDBERTable)
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim result As VZDFView.USERDATAENIDBERTable.USERDATAENIDBERRow
                            ' Count is converted to Boolean here, so any nonzero count takes the
                            ' first branch. When several rows match, only the first is used.
                            If rows.Count Then
                                result = CType(rows(0), VZDFView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            Else
                                result = CType(.NewRow(), VZDFView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                                ' The new row's key is replaced with a GUID in "N" format, and
                                ' REFPKEY links it to this row. IDX is not set here, unlike the
                                ' KENNWORTBER indexer.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                .AddRow(result)
                            End If
                            Return result
                        End With
                    End Get
                End Property

#End Region

#Region "Property for child table USERDATAENIDBER - LastModifiedBy"
                ''' <summary>
                ''' Property for column VALUEDB of row for child table USERDATAENIDBER
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property LastModifiedBy As String
                    Get
                        ' LastModifiedBy reads VALUEDB of the single USERDATAENIDBER child,
                        ' creating that child first if it is missing.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(_value As String)
                        ' The child row is fetched once through With, so the get-or-create above
                        ' runs a single time per assignment.
                        With USERDATAENIDBER_Row
                            ' Writes happen only when Compare.String reports the stored VALUEDB
                            ' and the new value as different. VALUE is set to the same string, so
                            ' LastModifiedBy_DESC returns the assigned value afterwards. If VALUE
                            ' is changed elsewhere, the two can differ.
                            If Not Compare.String(.VALUEDB, _value) Then
                                .VALUEDB = _value
                                .VALUE = _value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB from the same child row, and can create that
                ''' row just like LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#End Region

#Region "Author table"
#Region "Single valued property for child table USERDATZUIDBER"
                ''' <summary>
                ''' Information row (table USERDATZUIDBER0) corresponding to row
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public ReadOnly Property USERDATZUIDBER_Row As VZDFView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same get-or-create pattern for the USERDATZUIDBER child, keyed by this
                        ' row's PKEY. Reading Author or Author_DESC on a row that has no such
                        ' child adds one.
                        With CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), VZDFView.USERDATZUIDBERTable)
                            Dim rows As ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)
                            Dim result As VZDFView.USERDATZUIDBERTable.USERDATZUIDBERRow
                            ' Any nonzero count takes the existing first row; zero creates a new
                            ' one.
                            If rows.Count Then
                                result = CType(rows(0), VZDFView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            Else
                                result = CType(.NewRow(), VZDFView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                                ' A newly created Author row gets a GUID key in "N" format and
                                ' this row's PKEY as REFPKEY; its IDX is left as NewRow produced
                                ' it.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                result.REFPKEY = PKEY
                                .AddRow(result)
                            End If
                            Return result
                        End With
                    End Get
                End Property

#End Region

#Region "Property for child table USERDATZUIDBER - Author"
                ''' <summary>
                ''' Property for column VALUEDB of row for child table USERDATZUIDBER
                ''' </summary>
                ''' <value></value>
                ''' <returns></returns>
                ''' <remarks></remarks>
                Public Property Author As String
                    Get
                        ' Author reads VALUEDB of the single USERDATZUIDBER child.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(_value As String)
                        With USERDATZUIDBER_Row
                            ' As with LastModifiedBy, VALUEDB and VALUE are written together and
                            ' only when Compare.String finds a difference, which keeps Author_DESC
                            ' equal to the last value assigned here.
                            If Not Compare.String(.VALUEDB, _value) Then
                                .VALUEDB = _value
                                .VALUE = _value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, which Author keeps in step with
                ''' VALUEDB.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#End Region

#End Region

            End Class
#End Region

        End Class
#End Region

#Region "Tables for tables"

#Region "Table USERDATAENIDBER"
        ''' <summary>
        ''' The table
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

            ''' <summary>
            ''' The primary key columns of USERDATAENIDBER table
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The columns of USERDATAENIDBER table
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning VZDF row and is the column both the relation
            ''' and VZDFRow's index lookup use. IDX is a position number that the single-row
            ''' accessor in VZDFRow leaves unset.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is what LastModifiedBy reads, and VALUE is what LastModifiedBy_DESC reads;
            ''' the setter writes both. The other ID and VALUE columns are carried along but not
            ''' used by any code shown here.
            ''' </summary>
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Constructor to create parent or master table USERDATAENIDBER table
            ''' </summary>
            Protected Sub New()
                ' Parameterless constructor with no parent table, used here only by Clone. It
                ' builds the same columns as the parent-table constructor.
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used by VZDFTable.CreateChildTables. The parent must be a VZDFTable, and
            ''' the name USERDATAENIDBER is the one the parent's relation and
            ''' GetSafeChildTableProperties use to find this table.
            ''' </summary>
            Public Sub New(parentTable As VZDFTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns must come after every column assignment, and InitClass runs last, as
                ' in VZDFTable.
                AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region "Clone definition"
            ''' <summary>
            ''' The copy is built with the parameterless constructor, so it starts without a parent
            ''' table before InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' PKEY is added first, then REFPKEY and IDX, then the ID and VALUE groups. Both
            ''' constructors share this order.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)

                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

#End Region

#Region "Overridings"
            ''' <summary>
            ''' Unlike VZDFTable, each new row's primary key starts as its RowIdentifier. The
            ''' accessor in VZDFRow then overwrites it with a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates and initialises a typed row without adding it. VZDFRow.USERDATAENIDBER_Row
            ''' adds it with AddRow once REFPKEY is set.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property


            '		USERDATAENIDBERTable
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Both USERDAT child tables report Tool, while their parent VZDF reports
                    ' NoInfo.
                    Return enumTableKind.Tool
                End Get
            End Property

#End Region

#Region "Row for USERDATAENIDBER table"
            ''' <summary>
            ''' Information row for USERDATAENIDBER table
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The row keeps this table as its container, and each property below casts it back
                ''' to USERDATAENIDBERTable.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Columns of USERDATAENIDBER"
                ''' <summary>
                ''' Each property casts _container to USERDATAENIDBERTable on every access, so a row
                ''' held by a different container type throws InvalidCastException.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY is the value the REFPKEY index groups rows by. Changing it moves the row
                ''' to another VZDF row's lookup.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' IDX is set by nothing in this table. The KENNWORTBER indexer sets IDX on its own
                ''' rows, but not on these.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE and VALUEDB are the pair LastModifiedBy writes together. VALUEDB is
                ''' compared before a write, and VALUE is what the _DESC property returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region

            End Class
#End Region

        End Class
#End Region

#Region "Table USERDATZUIDBER"
        ''' <summary>
        ''' The table
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column fields"

            ''' <summary>
            ''' The primary key columns of USERDATZUIDBER table
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The columns of USERDATZUIDBER table
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Same column layout as USERDATAENIDBERTable. This table backs Author through
            ''' VZDFRow.USERDATZUIDBER_Row, with REFPKEY holding the owning VZDF row's PKEY.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is read by Author and compared before every write, while VALUE is returned
            ''' by Author_DESC.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Constructor to create parent or master table USERDATZUIDBER table
            ''' </summary>
            Protected Sub New()
                ' Parameterless constructor used by Clone, building the columns without a parent
                ' table.
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Created by VZDFTable.CreateChildTables with the VZDF table as parent. The name
            ''' USERDATZUIDBER must match the relation VZDF_USERDATZUIDBER and the lookups in
            ''' VZDFRow.
            ''' </summary>
            Public Sub New(parentTable As VZDFTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
                IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns follows all assignments so no Nothing column is added, and InitClass
                ' runs last.
                AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region "Clone definition"
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The copy starts from the parentless constructor before InitClone receives it.
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            ''' <summary>
            ''' Columns are added in the same order as in USERDATAENIDBERTable, with PKEY first.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)

                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)

            End Sub

#End Region

#Region "Overridings"
            ''' <summary>
            ''' New rows take their RowIdentifier as primary key. VZDFRow.USERDATZUIDBER_Row
            ''' replaces it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a typed row but does not add it; the caller sets REFPKEY and calls AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property


            '		USERDATZUIDBERTable
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reports Tool, like USERDATAENIDBERTable.
                    Return enumTableKind.Tool
                End Get
            End Property

#End Region

#Region "Row for USERDATZUIDBER table"
            ''' <summary>
            ''' Information row for USERDATZUIDBER table
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The container passed here is what every property below casts to
                ''' USERDATZUIDBERTable.
                ''' </summary>
                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

#Region "Columns of USERDATZUIDBER"
                ''' <summary>
                ''' Every access casts _container to USERDATZUIDBERTable before calling the base Get
                ''' or Set with the typed column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Matched against the owning VZDF row's PKEY by the REFPKEY index, so this value
                ''' decides which VZDF row's Author the row serves.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Left unset by the Author accessor, which uses only the first matching row
                ''' regardless of IDX.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE mirrors VALUEDB whenever Author is assigned, and is what Author_DESC
                ''' returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB holds the value Author returns and compares against on assignment.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
#End Region

            End Class
#End Region

        End Class
#End Region

#End Region

#Region "Rowview for VZDF view"
        ''' <summary>
        ''' Information row for [VZDF for view [VZDFView] 
        ''' </summary>
        Public Class VZDFRowView
            Inherits ModelRowView

#Region "Columns for view VZDFView"

            ''' <summary>
            ''' DisplayName from System.ComponentModel gives each property a label without the VZDF_
            ''' prefix, so components that honour the attribute show the plain table column name.
            ''' Every property casts _container to VZDFView and goes through that view's column
            ''' accessors, so it works only for rows whose container is a VZDFView.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property VZDF_BEZEICHNUNG As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_BEZEICHNUNGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The date properties are typed DateTime through VZDFView's DateTime view columns.
            ''' Their labels show the table column name, such as DATUMÄN1.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property VZDF_DATUMÄN1 As DateTime
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_DATUMÄN1Column)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, VZDFView).VZDF_DATUMÄN1Column, value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property VZDF_DATUMÄN2 As DateTime
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_DATUMÄN2Column)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, VZDFView).VZDF_DATUMÄN2Column, value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property VZDF_DATUMÄN3 As DateTime
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_DATUMÄN3Column)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, VZDFView).VZDF_DATUMÄN3Column, value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property VZDF_DATUMZU As DateTime
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_DATUMZUColumn)
                End Get
                Set(value As DateTime)
                    [Set](CType(_container, VZDFView).VZDF_DATUMZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Integer properties ELOBLIGA, ELVERPRO, ELVORHA and FESTPROG read and write
            ''' through Generic.ModelColumn(Of Integer, Integer) view columns.
            ''' </summary>
            <DisplayName("ELOBLIGA")>
            Public Property VZDF_ELOBLIGA As Integer
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_ELOBLIGAColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, VZDFView).VZDF_ELOBLIGAColumn, value)
                End Set
            End Property

            <DisplayName("ELVERPRO")>
            Public Property VZDF_ELVERPRO As Integer
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_ELVERPROColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, VZDFView).VZDF_ELVERPROColumn, value)
                End Set
            End Property

            <DisplayName("ELVORHA")>
            Public Property VZDF_ELVORHA As Integer
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_ELVORHAColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, VZDFView).VZDF_ELVORHAColumn, value)
                End Set
            End Property

            <DisplayName("FESTPROG")>
            Public Property VZDF_FESTPROG As Integer
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_FESTPROGColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, VZDFView).VZDF_FESTPROGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FLDLG, FMTALIGN and FMTEIN are Double here, while FMTAUS between them is a String
            ''' property, matching the types in VZDFTable.
            ''' </summary>
            <DisplayName("FLDLG")>
            Public Property VZDF_FLDLG As Double
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_FLDLGColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, VZDFView).VZDF_FLDLGColumn, value)
                End Set
            End Property

            <DisplayName("FMTALIGN")>
            Public Property VZDF_FMTALIGN As Double
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_FMTALIGNColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, VZDFView).VZDF_FMTALIGNColumn, value)
                End Set
            End Property

            <DisplayName("FMTAUS")>
            Public Property VZDF_FMTAUS As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_FMTAUSColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_FMTAUSColumn, value)
                End Set
            End Property

            <DisplayName("FMTEIN")>
            Public Property VZDF_FMTEIN As Double
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_FMTEINColumn)
                End Get
                Set(value As Double)
                    [Set](CType(_container, VZDFView).VZDF_FMTEINColumn, value)
                End Set
            End Property

            <DisplayName("HINWEISE")>
            Public Property VZDF_HINWEISE As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_HINWEISEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_HINWEISEColumn, value)
                End Set
            End Property

            <DisplayName("INFSPALTE2")>
            Public Property VZDF_INFSPALTE2 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_INFSPALTE2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_INFSPALTE2Column, value)
                End Set
            End Property

            <DisplayName("INFTABLEEXT")>
            Public Property VZDF_INFTABLEEXT As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_INFTABLEEXTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_INFTABLEEXTColumn, value)
                End Set
            End Property

            <DisplayName("INFTABLEKRZ")>
            Public Property VZDF_INFTABLEKRZ As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_INFTABLEKRZColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_INFTABLEKRZColumn, value)
                End Set
            End Property

            <DisplayName("INFWHERE")>
            Public Property VZDF_INFWHERE As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_INFWHEREColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_INFWHEREColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing VZDF_PKEY goes through the view column that wraps the table's key column.
            ''' VZDFRow looks up children by PKEY, so this changes which child rows are found for
            ''' the underlying row.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property VZDF_PKEY As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The RT_FIPASPR properties follow the view's alphabetical order, with BEZEICHNUNG 1
            ''' to 4 before ID 1 to 4.
            ''' </summary>
            <DisplayName("RT_FIPASPRBEZEICHNUNG1")>
            Public Property VZDF_RT_FIPASPRBEZEICHNUNG1 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG1Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG2")>
            Public Property VZDF_RT_FIPASPRBEZEICHNUNG2 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG2Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG3")>
            Public Property VZDF_RT_FIPASPRBEZEICHNUNG3 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG3Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRBEZEICHNUNG4")>
            Public Property VZDF_RT_FIPASPRBEZEICHNUNG4 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG4Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRBEZEICHNUNG4Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID1")>
            Public Property VZDF_RT_FIPASPRID1 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRID1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRID1Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID2")>
            Public Property VZDF_RT_FIPASPRID2 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRID2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRID2Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID3")>
            Public Property VZDF_RT_FIPASPRID3 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRID3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRID3Column, value)
                End Set
            End Property

            <DisplayName("RT_FIPASPRID4")>
            Public Property VZDF_RT_FIPASPRID4 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_RT_FIPASPRID4Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_RT_FIPASPRID4Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The USER properties are String partners of the DATUM properties. Their labels drop
            ''' the VZDF_ prefix like all the others.
            ''' </summary>
            <DisplayName("USERÄN1")>
            Public Property VZDF_USERÄN1 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_USERÄN1Column, value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property VZDF_USERÄN2 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_USERÄN2Column, value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property VZDF_USERÄN3 As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' VZDF_USERZU is the last property, matching the last column CreateColumns adds. A new
            ''' view column would need its own property here with the same cast to VZDFView.
            ''' </summary>
            <DisplayName("USERZU")>
            Public Property VZDF_USERZU As String
                Get
                    Return [Get](CType(_container, VZDFView).VZDF_USERZUColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, VZDFView).VZDF_USERZUColumn, value)
                End Set
            End Property

#End Region

        End Class
#End Region

    End Class

End Namespace
