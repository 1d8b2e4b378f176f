#Region "Imports..."
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.BasicTypes
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PS.USERPSWD.USERPSWDView
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
#End Region
Namespace BaseTypes.PS.USERPSWD
    Partial Public Class USERPSWDST04View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
        'Deklaration einer Spalte, ermöglicht dann stark typisierten Zugriff auf eine Zelle ohne Casting
        Protected _USERPSWDST04_TABMODEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Each view column has two type arguments, and here both always equal the type of the
        ''' table column it wraps. Changing a column's type means editing four matching places in
        ''' step: this field, the table field, the row property and the row-view property. If one is
        ''' missed, the generic Get and Set calls no longer agree on the type.
        ''' </summary>
        Protected _USERPSWDST04_SEQMODEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' VIEWSTYLE, like every view column field here, is Protected and not ReadOnly, so a
        ''' derived class can assign it a different ModelColumn after CreateColumns has run. The
        ''' Columns collection would still hold the object added there, while the public property
        ''' and the row-view accessors would hand out the new one. From then on the two paths would
        ''' no longer reach the same column object.
        ''' </summary>
        Protected _USERPSWDST04_VIEWSTYLEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' SKIN is the first of the three String columns in the view; LASTTABS and LASTLAYOUT are
        ''' the other two. In the table it defaults to Nothing. CreateColumns builds its view column
        ''' from only the name and the table column, without the extra default arguments that the
        ''' two Double columns receive.
        ''' </summary>
        Protected _USERPSWDST04_SKINColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FEGRUCOLOR is a Double, not an Integer. Its "no value" state is Double.NaN, which is the
        ''' default set in both table constructors and passed again in CreateColumns. In Visual
        ''' Basic, NaN = NaN is False, so test for it with Double.IsNaN and never by comparing
        ''' against Double.NaN.
        ''' </summary>
        Protected _USERPSWDST04_FEGRUCOLORColumn As ModelColumn(Of Double, Double)
        ''' <summary>
        ''' MAXOPENEDDOCS is a plain Integer setting that starts at 0 in a new table row. The table,
        ''' the row and the view all accept 0 and negative values, so any code that uses it as a
        ''' count or limit has to decide for itself what 0 means.
        ''' </summary>
        Protected _USERPSWDST04_MAXOPENEDDOCSColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' MAXOPENEDDOCSCONTEXT is a separate column from MAXOPENEDDOCS and has its own default of
        ''' 0. No code in this class reads one of the two to check or adjust the other, so setting
        ''' one leaves the other as it was.
        ''' </summary>
        Protected _USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The name keeps the double L of INTERVALL. The same spelling appears in the table field,
        ''' the table column name string, the view column name string, the row property and the
        ''' row-view property. The compiler checks the field and property names, but it does not
        ''' check the two name strings, so a change to either string has to be copied to the other
        ''' by hand.
        ''' </summary>
        Protected _USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' MAXCAPTIONLENGTH is stored as a plain Integer with a default of 0. No string in this
        ''' class is measured against it; LASTTABS and LASTLAYOUT, for example, are stored at
        ''' whatever length they arrive.
        ''' </summary>
        Protected _USERPSWDST04_MAXCAPTIONLENGTHColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' WINXPSTYLE closes the first block of ten settings, which runs from TABMODE to here. The
        ''' same ten appear in the same order in every list in this class: the view fields, the view
        ''' properties, CreateColumns, the table fields, both table constructors, AddColumns, the
        ''' row properties and the row-view properties.
        ''' </summary>
        Protected _USERPSWDST04_WINXPSTYLEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' OPENMODENAVIGATION opens a block of ten OPENMODE columns, which ends with OPENMODENOTES.
        ''' All ten are Integer with a table default of 0, so a new row reports 0 for each of them
        ''' until it is written.
        ''' </summary>
        Protected _USERPSWDST04_OPENMODENAVIGATIONColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODELISTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODEFILEColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODEOUTPUTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODEAPPENDIXColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODEFIELDINFOColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODETASKLISTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODEVALIDATIONColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' PRINT and NOTES are the two OPENMODE suffixes with no PRELOAD counterpart; the PRELOAD
        ''' block below stops after VALIDATION. Code that pairs an OPENMODE column with a PRELOAD
        ''' column by suffix finds no partner for these two.
        ''' </summary>
        Protected _USERPSWDST04_OPENMODEPRINTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_OPENMODENOTESColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' PRELOADNAVIGATION starts a block of eight PRELOAD columns. Their suffixes follow the
        ''' first eight OPENMODE suffixes in the same order. Because the blocks have different
        ''' lengths, the Nth PRELOAD column lines up with the Nth OPENMODE column only for N from 1
        ''' to 8.
        ''' </summary>
        Protected _USERPSWDST04_PRELOADNAVIGATIONColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADLISTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADFILEColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADOUTPUTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADAPPENDIXColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADFIELDINFOColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_PRELOADTASKLISTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' PRELOADVALIDATION is the last of the eight PRELOAD columns. After it the list continues
        ''' with SIMPLEREADMODEENABLED and WPFZOOMFACTOR, and that order is repeated in
        ''' CreateColumns and in the table's AddColumns.
        ''' </summary>
        Protected _USERPSWDST04_PRELOADVALIDATIONColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Its view name is "USERPSWDST04_SIMPLEREADMODEENABLED", which is the prefix followed by
        ''' the table column name. CreateColumns builds the names of all 43 view columns by that
        ''' same rule.
        ''' </summary>
        Protected _USERPSWDST04_SIMPLEREADMODEENABLEDColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The zoom factor is stored as an Integer, so fractional values cannot be kept in this
        ''' column. Nothing in this layer checks the range, so 0, negative numbers and very large
        ''' values all pass through unchanged.
        ''' </summary>
        Protected _USERPSWDST04_WPFZOOMFACTORColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' ROWBRACKETCOLOR follows the same rule as FEGRUCOLOR: it is a Double with Double.NaN as
        ''' its empty value. Test it with Double.IsNaN.
        ''' </summary>
        Protected _USERPSWDST04_ROWBRACKETCOLORColumn As ModelColumn(Of Double, Double)
        ''' <summary>
        ''' ANIMATEDFEGRU follows ROWBRACKETCOLOR directly. Unlike FEGRUCOLOR, it is an Integer with
        ''' a table default of 0, not a Double with a NaN default, so the IsNaN test used for the
        ''' two Double columns does not apply to it.
        ''' </summary>
        Protected _USERPSWDST04_ANIMATEDFEGRUColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' SHOWFIRMLOGO is one of five SHOW columns. They are not contiguous, because AUTOROWCTRL
        ''' sits between SHOWQUVI and SHOWMENU. Code that walks the columns by position and expects
        ''' the SHOW columns in one run has to allow for that gap.
        ''' </summary>
        Protected _USERPSWDST04_SHOWFIRMLOGOColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' SHOWTASKLIST is a different column from OPENMODETASKLIST and PRELOADTASKLIST. All three
        ''' are Integer with a default of 0, and nothing in this class keeps them consistent with
        ''' one another.
        ''' </summary>
        Protected _USERPSWDST04_SHOWTASKLISTColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_SHOWQUVIColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The SHOW..., SAVELAST..., ANIMATED..., AUTOROWCTRL and QERYIFLISTEMPTY settings are
        ''' Integer columns rather than Boolean ones. Nothing here limits them to 0 and 1, so any
        ''' code reading them should decide how it treats other values.
        ''' </summary>
        Protected _USERPSWDST04_AUTOROWCTRLColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' SHOWMENU resumes the SHOW columns after AUTOROWCTRL. Like the others it is an Integer
        ''' with a default of 0, so a freshly created row reports 0 here.
        ''' </summary>
        Protected _USERPSWDST04_SHOWMENUColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_SHOWFILEVIEWColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' QERYIFLISTEMPTY is spelled this way everywhere it appears, including its DisplayName
        ''' attribute, so any tool that shows the display name shows this spelling. A search for a
        ''' differently spelled name will not find it.
        ''' </summary>
        Protected _USERPSWDST04_QERYIFLISTEMPTYColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' SAVELASTTABS and SAVELASTLAYOUT are Integer columns that sit next to the String columns
        ''' LASTTABS and LASTLAYOUT. This class does not link them. Writing LASTTABS succeeds
        ''' whatever SAVELASTTABS holds, and setting SAVELASTTABS to 0 does not clear LASTTABS.
        ''' </summary>
        Protected _USERPSWDST04_SAVELASTTABSColumn As ModelColumn(Of Integer, Integer)
        Protected _USERPSWDST04_SAVELASTLAYOUTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' LASTTABS and LASTLAYOUT hold free text. They have no length limit in this layer, and
        ''' their default is Nothing rather than an empty string, so code reading them has to handle
        ''' Nothing.
        ''' </summary>
        Protected _USERPSWDST04_LASTTABSColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' LASTLAYOUT is the last view column, and CreateColumns adds it last. The view's columns
        ''' therefore run from TABMODE at the start to LASTLAYOUT at the end, 43 in all: 38 Integer,
        ''' 3 String and 2 Double.
        ''' </summary>
        Protected _USERPSWDST04_LASTLAYOUTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' These read-only properties hand out the column objects that CreateColumns assigned.
        ''' Before CreateColumns has run they return Nothing.
        ''' </summary>
        Public ReadOnly Property USERPSWDST04_TABMODEColumn As ModelColumn(Of Integer, Integer)
            Get
                ' The row-view properties read this getter on every Get and every Set, so it is
                ' the only link between a row view and its column object. It returns the field
                ' directly, without creating anything on first use and without keeping a copy.
                Return _USERPSWDST04_TABMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' These properties are Public ReadOnly, so outside code can read the column objects, for
        ''' example to pass one to a generic Get or Set, but cannot replace them. Only this class
        ''' and classes derived from it can assign the Protected fields behind them.
        ''' </summary>
        Public ReadOnly Property USERPSWDST04_SEQMODEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_VIEWSTYLEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_VIEWSTYLEColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SKINColumn As ModelColumn(Of String, String)
            Get
                Return _USERPSWDST04_SKINColumn
            End Get
        End Property
        ''' <summary>
        ''' This property and USERPSWDST04_ROWBRACKETCOLORColumn are the only two that return
        ''' ModelColumn(Of Double, Double). Code that loops over the view's columns and treats every
        ''' value as an Integer must handle these two and the three String columns separately.
        ''' </summary>
        Public ReadOnly Property USERPSWDST04_FEGRUCOLORColumn As ModelColumn(Of Double, Double)
            Get
                Return _USERPSWDST04_FEGRUCOLORColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_MAXOPENEDDOCSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_MAXOPENEDDOCSColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_MAXCAPTIONLENGTHColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_MAXCAPTIONLENGTHColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_WINXPSTYLEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_WINXPSTYLEColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODENAVIGATIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODENAVIGATIONColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODELISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODELISTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEFILEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEFILEColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEOUTPUTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEOUTPUTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEAPPENDIXColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEAPPENDIXColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEFIELDINFOColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEFIELDINFOColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODETASKLISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODETASKLISTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEVALIDATIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEVALIDATIONColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODEPRINTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODEPRINTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_OPENMODENOTESColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_OPENMODENOTESColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADNAVIGATIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADNAVIGATIONColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADLISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADLISTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADFILEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADFILEColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADOUTPUTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADOUTPUTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADAPPENDIXColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADAPPENDIXColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADFIELDINFOColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADFIELDINFOColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADTASKLISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADTASKLISTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_PRELOADVALIDATIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_PRELOADVALIDATIONColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SIMPLEREADMODEENABLEDColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SIMPLEREADMODEENABLEDColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_WPFZOOMFACTORColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_WPFZOOMFACTORColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_ROWBRACKETCOLORColumn As ModelColumn(Of Double, Double)
            Get
                Return _USERPSWDST04_ROWBRACKETCOLORColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_ANIMATEDFEGRUColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_ANIMATEDFEGRUColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SHOWFIRMLOGOColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SHOWFIRMLOGOColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SHOWTASKLISTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SHOWTASKLISTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SHOWQUVIColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SHOWQUVIColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_AUTOROWCTRLColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_AUTOROWCTRLColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SHOWMENUColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SHOWMENUColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SHOWFILEVIEWColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SHOWFILEVIEWColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_QERYIFLISTEMPTYColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_QERYIFLISTEMPTYColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SAVELASTTABSColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SAVELASTTABSColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_SAVELASTLAYOUTColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _USERPSWDST04_SAVELASTLAYOUTColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_LASTTABSColumn As ModelColumn(Of String, String)
            Get
                Return _USERPSWDST04_LASTTABSColumn
            End Get
        End Property
        Public ReadOnly Property USERPSWDST04_LASTLAYOUTColumn As ModelColumn(Of String, String)
            Get
                Return _USERPSWDST04_LASTLAYOUTColumn
            End Get
        End Property

#End Region


        ''' <summary>
        ''' This builds a view over the whole table with no parent row. All five constructors pass
        ''' the same view name, so views created through different overloads share that name.
        ''' </summary>
        Public Sub New(mt As USERPSWDST04Table)
            ' The base constructor receives the view name "USERPSWD_USERPSWDST04" and the table.
            ' That string is not the table key. CreateColumns looks the table up as
            ' "USERPSWDST04", without the "USERPSWD_" part, so the two strings must not be swapped
            ' when either is edited.
            MyBase.New("USERPSWD_USERPSWDST04", mt)
        End Sub

        ''' <summary>
        ''' These overloads build a view limited to the rows that the given relation links to
        ''' parentRow. The parent can be a USERPSWD row view or a plain USERPSWD row.
        ''' </summary>
        Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation As ModelRelation)
            ' The table's CreateView calls this overload when parentRow is a USERPSWDRowView,
            ' which is its first typed branch. The relation is passed to the base class unchanged,
            ' together with the parent row view.
            MyBase.New("USERPSWD_USERPSWDST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateView calls this overload for a plain USERPSWDRow parent, which is its second typed
        ''' branch. It differs from the overload above only in the declared type of the parent. That
        ''' type decides which base constructor the MyBase.New call binds to at compile time.
        ''' </summary>
        Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same table can also serve as the parent, so a view can be built relative
        ''' to another USERPSWDST04 row through a relation.
        ''' </summary>
        Public Sub New(parentRow As USERPSWDST04View.USERPSWDST04RowView, relation As ModelRelation)
            ' CreateView reaches this overload when the parent is a USERPSWDST04RowView. A row
            ' view taken from one USERPSWDST04 view can therefore act as the parent of another
            ' USERPSWDST04 view.
            MyBase.New("USERPSWD_USERPSWDST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The last overload takes a plain USERPSWDST04Row, the type that the table's NewRow
        ''' produces. CreateView tests for this type last, after the three other parent types.
        ''' </summary>
        Public Sub New(parentRow As USERPSWDST04View.USERPSWDST04Table.USERPSWDST04Row, relation As ModelRelation)
            MyBase.New("USERPSWD_USERPSWDST04", parentRow, relation)
        End Sub


#Region "Funktionen"
        ''' <summary>
        ''' This maps each settings column of the table to a view column with the "USERPSWDST04_"
        ''' prefix. Only the settings are mapped. PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY,
        ''' REFPKEYMAIN and IDX have no view column, so they are reachable only through the table
        ''' row.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "USERPSWDST04" must match the name passed to MyBase.New in the table
            ' constructors. If the entry found under this key is not a USERPSWDST04Table,
            ' DirectCast throws InvalidCastException. If the lookup yields Nothing, the first tbl
            ' access below throws NullReferenceException.
            Dim tbl = DirectCast(Tables("USERPSWDST04"), USERPSWDST04Table)
            ' Each field is assigned before it is passed to Columns.Add. Swapping the two lines
            ' would add Nothing to the collection, and the property getter would still return the
            ' new object.
            _USERPSWDST04_TABMODEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_TABMODE", tbl.TABMODEColumn)
            ' The order of these Add calls fixes the column order of the view. It matches the
            ' table's AddColumns order with the first six table columns left out. The view's first
            ' column, TABMODE, therefore corresponds to the table's seventh.
            Columns.Add(_USERPSWDST04_TABMODEColumn)
            ' Each view column name is the prefix "USERPSWDST04_" joined to the table column name.
            ' For example, "USERPSWDST04_" plus "SEQMODE" gives "USERPSWDST04_SEQMODE", which is
            ' also the name of the matching row-view property.
            _USERPSWDST04_SEQMODEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SEQMODE", tbl.SEQMODEColumn)
            Columns.Add(_USERPSWDST04_SEQMODEColumn)
            ' The second constructor argument is the table column object itself, read through tbl,
            ' not a column name. Renaming the table field therefore breaks this line at compile
            ' time, while a change to a name string would go unnoticed.
            _USERPSWDST04_VIEWSTYLEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_VIEWSTYLE", tbl.VIEWSTYLEColumn)
            Columns.Add(_USERPSWDST04_VIEWSTYLEColumn)
            ' SKIN is built with the two-argument form, which every Integer and String column here
            ' uses. Only the two Double columns use the four-argument form.
            _USERPSWDST04_SKINColumn = New ModelColumn(Of String, String)("USERPSWDST04_SKIN", tbl.SKINColumn)
            Columns.Add(_USERPSWDST04_SKINColumn)
            ' This is one of only two view columns built with the extra arguments (Nothing,
            ' Double.NaN). The NaN here matches the table default, so an unset cell reads as NaN
            ' in both the view and the table.
            _USERPSWDST04_FEGRUCOLORColumn = New ModelColumn(Of Double, Double)("USERPSWDST04_FEGRUCOLOR", tbl.FEGRUCOLORColumn, Nothing, Double.NaN)
            Columns.Add(_USERPSWDST04_FEGRUCOLORColumn)
            ' From MAXOPENEDDOCS onward, the Integer columns follow one another up to
            ' OPENMODENAVIGATION, and none of them gets a default argument in the view.
            _USERPSWDST04_MAXOPENEDDOCSColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_MAXOPENEDDOCS", tbl.MAXOPENEDDOCSColumn)
            Columns.Add(_USERPSWDST04_MAXOPENEDDOCSColumn)
            _USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_MAXOPENEDDOCSCONTEXT", tbl.MAXOPENEDDOCSCONTEXTColumn)
            Columns.Add(_USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn)
            ' The view column name keeps the table's spelling,
            ' "USERPSWDST04_PAGEGROUPTIMERINTERVALL". The table's name string and this view name
            ' are written separately, so if one of them were spelt differently, the other would
            ' still carry the old spelling.
            _USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PAGEGROUPTIMERINTERVALL", tbl.PAGEGROUPTIMERINTERVALLColumn)
            Columns.Add(_USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn)
            _USERPSWDST04_MAXCAPTIONLENGTHColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_MAXCAPTIONLENGTH", tbl.MAXCAPTIONLENGTHColumn)
            Columns.Add(_USERPSWDST04_MAXCAPTIONLENGTHColumn)
            _USERPSWDST04_WINXPSTYLEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_WINXPSTYLE", tbl.WINXPSTYLEColumn)
            Columns.Add(_USERPSWDST04_WINXPSTYLEColumn)
            ' OPENMODENAVIGATION through OPENMODENOTES are added as ten consecutive assign-and-add
            ' pairs, in the same order as their field declarations. Each view column's position in
            ' Columns therefore follows the field order.
            _USERPSWDST04_OPENMODENAVIGATIONColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODENAVIGATION", tbl.OPENMODENAVIGATIONColumn)
            Columns.Add(_USERPSWDST04_OPENMODENAVIGATIONColumn)
            _USERPSWDST04_OPENMODELISTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODELIST", tbl.OPENMODELISTColumn)
            Columns.Add(_USERPSWDST04_OPENMODELISTColumn)
            _USERPSWDST04_OPENMODEFILEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEFILE", tbl.OPENMODEFILEColumn)
            Columns.Add(_USERPSWDST04_OPENMODEFILEColumn)
            _USERPSWDST04_OPENMODEOUTPUTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEOUTPUT", tbl.OPENMODEOUTPUTColumn)
            Columns.Add(_USERPSWDST04_OPENMODEOUTPUTColumn)
            _USERPSWDST04_OPENMODEAPPENDIXColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEAPPENDIX", tbl.OPENMODEAPPENDIXColumn)
            Columns.Add(_USERPSWDST04_OPENMODEAPPENDIXColumn)
            _USERPSWDST04_OPENMODEFIELDINFOColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEFIELDINFO", tbl.OPENMODEFIELDINFOColumn)
            Columns.Add(_USERPSWDST04_OPENMODEFIELDINFOColumn)
            _USERPSWDST04_OPENMODETASKLISTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODETASKLIST", tbl.OPENMODETASKLISTColumn)
            Columns.Add(_USERPSWDST04_OPENMODETASKLISTColumn)
            _USERPSWDST04_OPENMODEVALIDATIONColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEVALIDATION", tbl.OPENMODEVALIDATIONColumn)
            Columns.Add(_USERPSWDST04_OPENMODEVALIDATIONColumn)
            _USERPSWDST04_OPENMODEPRINTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODEPRINT", tbl.OPENMODEPRINTColumn)
            Columns.Add(_USERPSWDST04_OPENMODEPRINTColumn)
            _USERPSWDST04_OPENMODENOTESColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_OPENMODENOTES", tbl.OPENMODENOTESColumn)
            Columns.Add(_USERPSWDST04_OPENMODENOTESColumn)
            ' The eight PRELOAD columns follow directly after OPENMODENOTES. Counting TABMODE as
            ' the first view column, they take positions 21 to 28.
            _USERPSWDST04_PRELOADNAVIGATIONColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADNAVIGATION", tbl.PRELOADNAVIGATIONColumn)
            Columns.Add(_USERPSWDST04_PRELOADNAVIGATIONColumn)
            _USERPSWDST04_PRELOADLISTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADLIST", tbl.PRELOADLISTColumn)
            Columns.Add(_USERPSWDST04_PRELOADLISTColumn)
            _USERPSWDST04_PRELOADFILEColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADFILE", tbl.PRELOADFILEColumn)
            Columns.Add(_USERPSWDST04_PRELOADFILEColumn)
            _USERPSWDST04_PRELOADOUTPUTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADOUTPUT", tbl.PRELOADOUTPUTColumn)
            Columns.Add(_USERPSWDST04_PRELOADOUTPUTColumn)
            _USERPSWDST04_PRELOADAPPENDIXColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADAPPENDIX", tbl.PRELOADAPPENDIXColumn)
            Columns.Add(_USERPSWDST04_PRELOADAPPENDIXColumn)
            _USERPSWDST04_PRELOADFIELDINFOColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADFIELDINFO", tbl.PRELOADFIELDINFOColumn)
            Columns.Add(_USERPSWDST04_PRELOADFIELDINFOColumn)
            _USERPSWDST04_PRELOADTASKLISTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADTASKLIST", tbl.PRELOADTASKLISTColumn)
            Columns.Add(_USERPSWDST04_PRELOADTASKLISTColumn)
            _USERPSWDST04_PRELOADVALIDATIONColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_PRELOADVALIDATION", tbl.PRELOADVALIDATIONColumn)
            Columns.Add(_USERPSWDST04_PRELOADVALIDATIONColumn)
            ' SIMPLEREADMODEENABLED is stored as an Integer, like the other on/off settings.
            ' Nothing in this view converts it to Boolean.
            _USERPSWDST04_SIMPLEREADMODEENABLEDColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SIMPLEREADMODEENABLED", tbl.SIMPLEREADMODEENABLEDColumn)
            Columns.Add(_USERPSWDST04_SIMPLEREADMODEENABLEDColumn)
            ' WPFZOOMFACTOR is added as a plain Integer column with no default argument, so the
            ' view passes the table's default of 0 through unchanged.
            _USERPSWDST04_WPFZOOMFACTORColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_WPFZOOMFACTOR", tbl.WPFZOOMFACTORColumn)
            Columns.Add(_USERPSWDST04_WPFZOOMFACTORColumn)
            ' ROWBRACKETCOLOR gets the same Nothing and Double.NaN arguments as FEGRUCOLOR, so
            ' that both Double columns share the table's NaN default.
            _USERPSWDST04_ROWBRACKETCOLORColumn = New ModelColumn(Of Double, Double)("USERPSWDST04_ROWBRACKETCOLOR", tbl.ROWBRACKETCOLORColumn, Nothing, Double.NaN)
            Columns.Add(_USERPSWDST04_ROWBRACKETCOLORColumn)
            ' ANIMATEDFEGRU comes directly after the second Double column and goes back to the
            ' two-argument Integer form.
            _USERPSWDST04_ANIMATEDFEGRUColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_ANIMATEDFEGRU", tbl.ANIMATEDFEGRUColumn)
            Columns.Add(_USERPSWDST04_ANIMATEDFEGRUColumn)
            _USERPSWDST04_SHOWFIRMLOGOColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SHOWFIRMLOGO", tbl.SHOWFIRMLOGOColumn)
            Columns.Add(_USERPSWDST04_SHOWFIRMLOGOColumn)
            _USERPSWDST04_SHOWTASKLISTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SHOWTASKLIST", tbl.SHOWTASKLISTColumn)
            Columns.Add(_USERPSWDST04_SHOWTASKLISTColumn)
            _USERPSWDST04_SHOWQUVIColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SHOWQUVI", tbl.SHOWQUVIColumn)
            Columns.Add(_USERPSWDST04_SHOWQUVIColumn)
            _USERPSWDST04_AUTOROWCTRLColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_AUTOROWCTRL", tbl.AUTOROWCTRLColumn)
            Columns.Add(_USERPSWDST04_AUTOROWCTRLColumn)
            _USERPSWDST04_SHOWMENUColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SHOWMENU", tbl.SHOWMENUColumn)
            Columns.Add(_USERPSWDST04_SHOWMENUColumn)
            _USERPSWDST04_SHOWFILEVIEWColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SHOWFILEVIEW", tbl.SHOWFILEVIEWColumn)
            Columns.Add(_USERPSWDST04_SHOWFILEVIEWColumn)
            ' The string "USERPSWDST04_QERYIFLISTEMPTY" and the field tbl.QERYIFLISTEMPTYColumn
            ' have to keep this spelling together. The compiler checks the field name, but nothing
            ' checks that the string matches it.
            _USERPSWDST04_QERYIFLISTEMPTYColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_QERYIFLISTEMPTY", tbl.QERYIFLISTEMPTYColumn)
            Columns.Add(_USERPSWDST04_QERYIFLISTEMPTYColumn)
            ' SAVELASTTABS and SAVELASTLAYOUT are added before LASTTABS and LASTLAYOUT. In the
            ' view's column order, both Integer settings therefore come ahead of both String
            ' columns.
            _USERPSWDST04_SAVELASTTABSColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SAVELASTTABS", tbl.SAVELASTTABSColumn)
            Columns.Add(_USERPSWDST04_SAVELASTTABSColumn)
            _USERPSWDST04_SAVELASTLAYOUTColumn = New ModelColumn(Of Integer, Integer)("USERPSWDST04_SAVELASTLAYOUT", tbl.SAVELASTLAYOUTColumn)
            Columns.Add(_USERPSWDST04_SAVELASTLAYOUTColumn)
            ' The two string columns take no default argument, in line with the table, where both
            ' default to Nothing.
            _USERPSWDST04_LASTTABSColumn = New ModelColumn(Of String, String)("USERPSWDST04_LASTTABS", tbl.LASTTABSColumn)
            Columns.Add(_USERPSWDST04_LASTTABSColumn)
            ' LASTLAYOUT is the 43rd and final view column. Once it is assigned, CreateColumns has
            ' filled all 43 fields, and none of the public column properties returns Nothing any
            ' more.
            _USERPSWDST04_LASTLAYOUTColumn = New ModelColumn(Of String, String)("USERPSWDST04_LASTLAYOUT", tbl.LASTLAYOUTColumn)
            Columns.Add(_USERPSWDST04_LASTLAYOUTColumn)
        End Sub

        ''' <summary>
        ''' The base class hands over the inner row. This cast assumes it is a USERPSWDST04Row and
        ''' throws InvalidCastException for a row of any other table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The new row view receives Me and the cast inner row. Its accessors later reach the
            ' view columns by casting their container to USERPSWDST04View, so the container they
            ' find must be a view of this class for those casts to succeed.
            Return New USERPSWDST04RowView(Me, DirectCast(innerRow, USERPSWDST04Table.USERPSWDST04Row))
        End Function


        ''' <summary>
        ''' Typ der zugrunde liegenden Tabelle/Zeile
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' This must name the same type that NewRow creates. Code that relies on RowType
                ' would otherwise expect a different type from the rows it actually gets.
                Return GetType(USERPSWDST04RowView)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' The storage table for one set of workspace preferences per row, named "USERPSWDST04".
        ''' The view above reads it by that name, so renaming it here breaks the lookup in
        ''' CreateColumns.
        ''' </summary>
        Public Class USERPSWDST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The six columns up to IDX are key and reference columns. They exist only in the
            ''' table; the view exposes none of them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' USERDATZUIDBER and the three columns after it are Strings with a Nothing default,
            ''' like PKEY, but without the IsPKey flag. InitRow writes only the primary-key column,
            ''' so on a new row these four stay Nothing until they are set.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY is stored as plain text. This class declares no relation, lookup or check
            ''' that reads it, so the value is kept exactly as written, Nothing included.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEYMAIN is a separate String column from REFPKEY and has its own Nothing
            ''' default. Setting one of them never changes the other.
            ''' </summary>
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0. A new row therefore carries IDX 0 until it is set, and nothing in
            ''' this file keeps IDX values unique.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' From TABMODE onward, each table column has a view column of the same name with the
            ''' "USERPSWDST04_" prefix. Table fields take one type argument and view fields take
            ''' two. The single table argument is the type that both view arguments repeat.
            ''' </summary>
            Public ReadOnly TABMODEColumn As ModelColumn(Of Integer)
            Public ReadOnly SEQMODEColumn As ModelColumn(Of Integer)
            Public ReadOnly VIEWSTYLEColumn As ModelColumn(Of Integer)
            Public ReadOnly SKINColumn As ModelColumn(Of String)
            ''' <summary>
            ''' FEGRUCOLORColumn is one of two Double columns among the table's 49. Of the rest, 8
            ''' are String and 39 are Integer, counting IDX.
            ''' </summary>
            Public ReadOnly FEGRUCOLORColumn As ModelColumn(Of Double)
            Public ReadOnly MAXOPENEDDOCSColumn As ModelColumn(Of Integer)
            Public ReadOnly MAXOPENEDDOCSCONTEXTColumn As ModelColumn(Of Integer)
            Public ReadOnly PAGEGROUPTIMERINTERVALLColumn As ModelColumn(Of Integer)
            Public ReadOnly MAXCAPTIONLENGTHColumn As ModelColumn(Of Integer)
            Public ReadOnly WINXPSTYLEColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODENAVIGATIONColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODELISTColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEFILEColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEOUTPUTColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEAPPENDIXColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEFIELDINFOColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODETASKLISTColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEVALIDATIONColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODEPRINTColumn As ModelColumn(Of Integer)
            Public ReadOnly OPENMODENOTESColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADNAVIGATIONColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADLISTColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADFILEColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADOUTPUTColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADAPPENDIXColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADFIELDINFOColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADTASKLISTColumn As ModelColumn(Of Integer)
            Public ReadOnly PRELOADVALIDATIONColumn As ModelColumn(Of Integer)
            Public ReadOnly SIMPLEREADMODEENABLEDColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' If a caller passes a Double to the Integer property backed by this column, Visual
            ''' Basic's conversion rounds half to even, whether it is done implicitly or with CInt.
            ''' For example, 1.5 becomes 2, and 2.5 also becomes 2.
            ''' </summary>
            Public ReadOnly WPFZOOMFACTORColumn As ModelColumn(Of Integer)
            Public ReadOnly ROWBRACKETCOLORColumn As ModelColumn(Of Double)
            Public ReadOnly ANIMATEDFEGRUColumn As ModelColumn(Of Integer)
            Public ReadOnly SHOWFIRMLOGOColumn As ModelColumn(Of Integer)
            Public ReadOnly SHOWTASKLISTColumn As ModelColumn(Of Integer)
            Public ReadOnly SHOWQUVIColumn As ModelColumn(Of Integer)
            Public ReadOnly AUTOROWCTRLColumn As ModelColumn(Of Integer)
            Public ReadOnly SHOWMENUColumn As ModelColumn(Of Integer)
            Public ReadOnly SHOWFILEVIEWColumn As ModelColumn(Of Integer)
            Public ReadOnly QERYIFLISTEMPTYColumn As ModelColumn(Of Integer)
            Public ReadOnly SAVELASTTABSColumn As ModelColumn(Of Integer)
            Public ReadOnly SAVELASTLAYOUTColumn As ModelColumn(Of Integer)
            ''' <summary>
            ''' LASTTABSColumn and LASTLAYOUTColumn are the last two fields. AddColumns adds them
            ''' last, so they take positions 48 and 49 in the table's column order.
            ''' </summary>
            Public ReadOnly LASTTABSColumn As ModelColumn(Of String)
            Public ReadOnly LASTLAYOUTColumn As ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' Both constructors must create the same columns in the same order; the only
            ''' difference is the parent table passed to the base class. The columns are created
            ''' here, not in AddColumns or InitClass, because they are ReadOnly fields and Visual
            ''' Basic allows those to be assigned only inside a constructor.
            ''' </summary>
            Protected Sub New()
                ' Only the name is passed here, so the table is created without a parent. It is
                ' the same string "USERPSWDST04" that the second constructor passes, so a clone
                ' and its source carry the same table name.
                MyBase.New("USERPSWDST04")

                ' PKEY is the only column flagged IsPKey. It is a String with Nothing as its
                ' default until InitRow fills it.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                ' The five String key and reference columns are created in this order in both
                ' constructors and added in this order by AddColumns. Keeping the three lists in
                ' step preserves the column positions that the view's order is matched against.
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                ' Integer settings default to 0, so a row that has never been edited reports 0 for
                ' every mode, preload and flag.
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ' TABMODE is the first settings column. Each Integer column gets 0 as its default
                ' argument here, which is the value a new row reports before anything is written
                ' to it.
                TABMODEColumn = New ModelColumn(Of Integer)("TABMODE", 0)
                SEQMODEColumn = New ModelColumn(Of Integer)("SEQMODE", 0)
                VIEWSTYLEColumn = New ModelColumn(Of Integer)("VIEWSTYLE", 0)
                ' SKIN sits among Integer settings but is a String column, and its default is
                ' Nothing, not an empty string.
                SKINColumn = New ModelColumn(Of String)("SKIN", Nothing)
                ' Double.NaN is the default for the colour column, so a fresh row has no colour
                ' value. As with every NaN, equality tests against it are always False.
                FEGRUCOLORColumn = New ModelColumn(Of Double)("FEGRUCOLOR", Double.NaN)
                MAXOPENEDDOCSColumn = New ModelColumn(Of Integer)("MAXOPENEDDOCS", 0)
                MAXOPENEDDOCSCONTEXTColumn = New ModelColumn(Of Integer)("MAXOPENEDDOCSCONTEXT", 0)
                PAGEGROUPTIMERINTERVALLColumn = New ModelColumn(Of Integer)("PAGEGROUPTIMERINTERVALL", 0)
                MAXCAPTIONLENGTHColumn = New ModelColumn(Of Integer)("MAXCAPTIONLENGTH", 0)
                WINXPSTYLEColumn = New ModelColumn(Of Integer)("WINXPSTYLE", 0)
                OPENMODENAVIGATIONColumn = New ModelColumn(Of Integer)("OPENMODENAVIGATION", 0)
                OPENMODELISTColumn = New ModelColumn(Of Integer)("OPENMODELIST", 0)
                OPENMODEFILEColumn = New ModelColumn(Of Integer)("OPENMODEFILE", 0)
                OPENMODEOUTPUTColumn = New ModelColumn(Of Integer)("OPENMODEOUTPUT", 0)
                OPENMODEAPPENDIXColumn = New ModelColumn(Of Integer)("OPENMODEAPPENDIX", 0)
                OPENMODEFIELDINFOColumn = New ModelColumn(Of Integer)("OPENMODEFIELDINFO", 0)
                OPENMODETASKLISTColumn = New ModelColumn(Of Integer)("OPENMODETASKLIST", 0)
                OPENMODEVALIDATIONColumn = New ModelColumn(Of Integer)("OPENMODEVALIDATION", 0)
                OPENMODEPRINTColumn = New ModelColumn(Of Integer)("OPENMODEPRINT", 0)
                OPENMODENOTESColumn = New ModelColumn(Of Integer)("OPENMODENOTES", 0)
                PRELOADNAVIGATIONColumn = New ModelColumn(Of Integer)("PRELOADNAVIGATION", 0)
                PRELOADLISTColumn = New ModelColumn(Of Integer)("PRELOADLIST", 0)
                PRELOADFILEColumn = New ModelColumn(Of Integer)("PRELOADFILE", 0)
                PRELOADOUTPUTColumn = New ModelColumn(Of Integer)("PRELOADOUTPUT", 0)
                PRELOADAPPENDIXColumn = New ModelColumn(Of Integer)("PRELOADAPPENDIX", 0)
                PRELOADFIELDINFOColumn = New ModelColumn(Of Integer)("PRELOADFIELDINFO", 0)
                PRELOADTASKLISTColumn = New ModelColumn(Of Integer)("PRELOADTASKLIST", 0)
                PRELOADVALIDATIONColumn = New ModelColumn(Of Integer)("PRELOADVALIDATION", 0)
                SIMPLEREADMODEENABLEDColumn = New ModelColumn(Of Integer)("SIMPLEREADMODEENABLED", 0)
                WPFZOOMFACTORColumn = New ModelColumn(Of Integer)("WPFZOOMFACTOR", 0)
                ' ROWBRACKETCOLOR gets the same Double.NaN default as FEGRUCOLOR. The view's
                ' CreateColumns repeats that NaN, so a change to this default has to be made in
                ' both constructors and in CreateColumns at the same time.
                ROWBRACKETCOLORColumn = New ModelColumn(Of Double)("ROWBRACKETCOLOR", Double.NaN)
                ANIMATEDFEGRUColumn = New ModelColumn(Of Integer)("ANIMATEDFEGRU", 0)
                SHOWFIRMLOGOColumn = New ModelColumn(Of Integer)("SHOWFIRMLOGO", 0)
                SHOWTASKLISTColumn = New ModelColumn(Of Integer)("SHOWTASKLIST", 0)
                SHOWQUVIColumn = New ModelColumn(Of Integer)("SHOWQUVI", 0)
                AUTOROWCTRLColumn = New ModelColumn(Of Integer)("AUTOROWCTRL", 0)
                SHOWMENUColumn = New ModelColumn(Of Integer)("SHOWMENU", 0)
                SHOWFILEVIEWColumn = New ModelColumn(Of Integer)("SHOWFILEVIEW", 0)
                QERYIFLISTEMPTYColumn = New ModelColumn(Of Integer)("QERYIFLISTEMPTY", 0)
                SAVELASTTABSColumn = New ModelColumn(Of Integer)("SAVELASTTABS", 0)
                SAVELASTLAYOUTColumn = New ModelColumn(Of Integer)("SAVELASTLAYOUT", 0)
                ' LASTTABS and LASTLAYOUT close the list with Nothing defaults. They are the last
                ' two assignments before AddColumns runs.
                LASTTABSColumn = New ModelColumn(Of String)("LASTTABS", Nothing)
                LASTLAYOUTColumn = New ModelColumn(Of String)("LASTLAYOUT", Nothing)

                ' AddColumns must run after every field above is assigned. Otherwise it adds
                ' Nothing entries to the column collection.
                AddColumns()

                ' InitClass comes last, once the columns are registered, so it can already see
                ' them.
                InitClass()
            End Sub
            ''' <summary>
            ''' This is the constructor used when the table belongs to a USERPSWD table. Its column
            ''' list duplicates the one in the parameterless constructor, so an added or changed
            ''' column has to go into both.
            ''' </summary>
            Public Sub New(parentTable As USERPSWDTable)
                ' The parent table is passed to the base class together with the same name
                ' "USERPSWDST04". USERPSWDTable can be written without qualification because the
                ' file imports USERPSWDView. That import also makes USERPSWDRowView and
                ' USERPSWDTable.USERPSWDRow reachable by their short names in CreateView, so
                ' removing it breaks both places.
                MyBase.New("USERPSWDST04", parentTable)

                ' The With block sets IsPKey after the column object is constructed and before it
                ' is stored in the field. The flag is therefore already set when AddColumns
                ' registers the column.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                TABMODEColumn = New ModelColumn(Of Integer)("TABMODE", 0)
                SEQMODEColumn = New ModelColumn(Of Integer)("SEQMODE", 0)
                VIEWSTYLEColumn = New ModelColumn(Of Integer)("VIEWSTYLE", 0)
                SKINColumn = New ModelColumn(Of String)("SKIN", Nothing)
                FEGRUCOLORColumn = New ModelColumn(Of Double)("FEGRUCOLOR", Double.NaN)
                MAXOPENEDDOCSColumn = New ModelColumn(Of Integer)("MAXOPENEDDOCS", 0)
                MAXOPENEDDOCSCONTEXTColumn = New ModelColumn(Of Integer)("MAXOPENEDDOCSCONTEXT", 0)
                PAGEGROUPTIMERINTERVALLColumn = New ModelColumn(Of Integer)("PAGEGROUPTIMERINTERVALL", 0)
                MAXCAPTIONLENGTHColumn = New ModelColumn(Of Integer)("MAXCAPTIONLENGTH", 0)
                WINXPSTYLEColumn = New ModelColumn(Of Integer)("WINXPSTYLE", 0)
                OPENMODENAVIGATIONColumn = New ModelColumn(Of Integer)("OPENMODENAVIGATION", 0)
                OPENMODELISTColumn = New ModelColumn(Of Integer)("OPENMODELIST", 0)
                OPENMODEFILEColumn = New ModelColumn(Of Integer)("OPENMODEFILE", 0)
                OPENMODEOUTPUTColumn = New ModelColumn(Of Integer)("OPENMODEOUTPUT", 0)
                OPENMODEAPPENDIXColumn = New ModelColumn(Of Integer)("OPENMODEAPPENDIX", 0)
                OPENMODEFIELDINFOColumn = New ModelColumn(Of Integer)("OPENMODEFIELDINFO", 0)
                OPENMODETASKLISTColumn = New ModelColumn(Of Integer)("OPENMODETASKLIST", 0)
                OPENMODEVALIDATIONColumn = New ModelColumn(Of Integer)("OPENMODEVALIDATION", 0)
                OPENMODEPRINTColumn = New ModelColumn(Of Integer)("OPENMODEPRINT", 0)
                OPENMODENOTESColumn = New ModelColumn(Of Integer)("OPENMODENOTES", 0)
                PRELOADNAVIGATIONColumn = New ModelColumn(Of Integer)("PRELOADNAVIGATION", 0)
                PRELOADLISTColumn = New ModelColumn(Of Integer)("PRELOADLIST", 0)
                PRELOADFILEColumn = New ModelColumn(Of Integer)("PRELOADFILE", 0)
                PRELOADOUTPUTColumn = New ModelColumn(Of Integer)("PRELOADOUTPUT", 0)
                PRELOADAPPENDIXColumn = New ModelColumn(Of Integer)("PRELOADAPPENDIX", 0)
                PRELOADFIELDINFOColumn = New ModelColumn(Of Integer)("PRELOADFIELDINFO", 0)
                PRELOADTASKLISTColumn = New ModelColumn(Of Integer)("PRELOADTASKLIST", 0)
                PRELOADVALIDATIONColumn = New ModelColumn(Of Integer)("PRELOADVALIDATION", 0)
                SIMPLEREADMODEENABLEDColumn = New ModelColumn(Of Integer)("SIMPLEREADMODEENABLED", 0)
                WPFZOOMFACTORColumn = New ModelColumn(Of Integer)("WPFZOOMFACTOR", 0)
                ROWBRACKETCOLORColumn = New ModelColumn(Of Double)("ROWBRACKETCOLOR", Double.NaN)
                ANIMATEDFEGRUColumn = New ModelColumn(Of Integer)("ANIMATEDFEGRU", 0)
                SHOWFIRMLOGOColumn = New ModelColumn(Of Integer)("SHOWFIRMLOGO", 0)
                SHOWTASKLISTColumn = New ModelColumn(Of Integer)("SHOWTASKLIST", 0)
                SHOWQUVIColumn = New ModelColumn(Of Integer)("SHOWQUVI", 0)
                AUTOROWCTRLColumn = New ModelColumn(Of Integer)("AUTOROWCTRL", 0)
                SHOWMENUColumn = New ModelColumn(Of Integer)("SHOWMENU", 0)
                SHOWFILEVIEWColumn = New ModelColumn(Of Integer)("SHOWFILEVIEW", 0)
                QERYIFLISTEMPTYColumn = New ModelColumn(Of Integer)("QERYIFLISTEMPTY", 0)
                SAVELASTTABSColumn = New ModelColumn(Of Integer)("SAVELASTTABS", 0)
                SAVELASTLAYOUTColumn = New ModelColumn(Of Integer)("SAVELASTLAYOUT", 0)
                LASTTABSColumn = New ModelColumn(Of String)("LASTTABS", Nothing)
                LASTLAYOUTColumn = New ModelColumn(Of String)("LASTLAYOUT", Nothing)

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Klont die Tabelle und gibt einen Tabellenreferenzzeiger der selben Klasse zurück
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone goes through the protected parameterless constructor, so the new table
                ' starts out without the parent table given to the other constructor. Because that
                ' constructor is Protected, this is the way for outside code to get an empty copy
                ' of the same class.
                Return InitClone(New USERPSWDST04Table)
            End Function

            ''' <summary>
            ''' The columns are added in declaration order, keys first, then the settings in the
            ''' same order the view uses. Adding a column means a field, a line in both constructors
            ''' and a line here.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first and is the only column flagged IsPKey, so it takes position
                ' 1 in the table's column order.
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                ' IDX is the sixth and last of the table-only columns. The next line starts the 43
                ' settings columns that the view mirrors.
                Columns.Add(IDXColumn)
                ' From here to the end, the Add order is the same as the order of the Add calls in
                ' the view's CreateColumns. The Nth settings column of the table therefore matches
                ' the Nth column that CreateColumns adds.
                Columns.Add(TABMODEColumn)
                Columns.Add(SEQMODEColumn)
                Columns.Add(VIEWSTYLEColumn)
                Columns.Add(SKINColumn)
                Columns.Add(FEGRUCOLORColumn)
                Columns.Add(MAXOPENEDDOCSColumn)
                Columns.Add(MAXOPENEDDOCSCONTEXTColumn)
                Columns.Add(PAGEGROUPTIMERINTERVALLColumn)
                Columns.Add(MAXCAPTIONLENGTHColumn)
                Columns.Add(WINXPSTYLEColumn)
                Columns.Add(OPENMODENAVIGATIONColumn)
                Columns.Add(OPENMODELISTColumn)
                Columns.Add(OPENMODEFILEColumn)
                Columns.Add(OPENMODEOUTPUTColumn)
                Columns.Add(OPENMODEAPPENDIXColumn)
                Columns.Add(OPENMODEFIELDINFOColumn)
                Columns.Add(OPENMODETASKLISTColumn)
                Columns.Add(OPENMODEVALIDATIONColumn)
                Columns.Add(OPENMODEPRINTColumn)
                Columns.Add(OPENMODENOTESColumn)
                Columns.Add(PRELOADNAVIGATIONColumn)
                Columns.Add(PRELOADLISTColumn)
                Columns.Add(PRELOADFILEColumn)
                Columns.Add(PRELOADOUTPUTColumn)
                Columns.Add(PRELOADAPPENDIXColumn)
                Columns.Add(PRELOADFIELDINFOColumn)
                Columns.Add(PRELOADTASKLISTColumn)
                Columns.Add(PRELOADVALIDATIONColumn)
                Columns.Add(SIMPLEREADMODEENABLEDColumn)
                Columns.Add(WPFZOOMFACTORColumn)
                Columns.Add(ROWBRACKETCOLORColumn)
                Columns.Add(ANIMATEDFEGRUColumn)
                Columns.Add(SHOWFIRMLOGOColumn)
                Columns.Add(SHOWTASKLISTColumn)
                Columns.Add(SHOWQUVIColumn)
                Columns.Add(AUTOROWCTRLColumn)
                Columns.Add(SHOWMENUColumn)
                Columns.Add(SHOWFILEVIEWColumn)
                Columns.Add(QERYIFLISTEMPTYColumn)
                Columns.Add(SAVELASTTABSColumn)
                Columns.Add(SAVELASTLAYOUTColumn)
                Columns.Add(LASTTABSColumn)
                ' LASTLAYOUTColumn is added last, giving the table 49 columns: six key or
                ' reference columns and 43 settings.
                Columns.Add(LASTLAYOUTColumn)
            End Sub

            ''' <summary>
            ''' The parentRow parameter is declared as ModelRowBase, so the typed constructor
            ''' overloads can only be reached after testing and casting to the runtime type. Each If
            ''' picks the overload whose parameter matches exactly.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, the result is a view over the whole table, and
                ' parentRelation is ignored.
                If parentRow Is Nothing Then Return New USERPSWDST04View(Me)
                ' USERPSWD parents are tested before rows of this table. The first matching branch
                ' wins, so a row type that matched more than one test would always take the
                ' earliest branch.
                If TypeOf parentRow Is USERPSWDRowView Then Return New USERPSWDST04View(DirectCast(parentRow, USERPSWDRowView), parentRelation)
                ' The second test catches a plain USERPSWDRow. The DirectCast that follows cannot
                ' fail, because TypeOf has just confirmed the runtime type.
                If TypeOf parentRow Is USERPSWDTable.USERPSWDRow Then Return New USERPSWDST04View(DirectCast(parentRow, USERPSWDTable.USERPSWDRow), parentRelation)
                ' A USERPSWDST04RowView, such as one produced by this view's NewRow, takes the
                ' third branch and gets a view built relative to another row of the same table.
                If TypeOf parentRow Is USERPSWDST04RowView Then Return New USERPSWDST04View(DirectCast(parentRow, USERPSWDST04RowView), parentRelation)
                ' A USERPSWDST04Row, the type returned by this table's NewRow, takes the fourth
                ' branch. For example, passing the result of NewRow() together with a relation
                ' gives a USERPSWDST04View built through the last constructor overload.
                If TypeOf parentRow Is USERPSWDST04Table.USERPSWDST04Row Then Return New USERPSWDST04View(DirectCast(parentRow, USERPSWDST04Table.USERPSWDST04Row), parentRelation)
                ' For any other kind of parent row, the decision goes back to the base class.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' InitRow runs on every row made through NewRow and writes the row's identifier into
            ''' the primary-key column. Rows created any other way do not get this key unless the
            ''' caller sets it.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Because of this line, a row returned from NewRow already has its key filled in,
                ' so PKEY does not stay Nothing on new rows.
                result(PrimaryKeyColumn) = result.RowIdentifier
                ' InitRow returns the same row object it was given, so NewRow hands back that
                ' object with its key already written.
                Return result
            End Function

            ''' <summary>
            ''' NewRow passes through InitRow, so callers that want the key assigned should create
            ''' rows here and not by calling the USERPSWDST04Row constructor directly.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Me is passed to the row constructor, and the row properties cast _container to
                ' USERPSWDST04Table, which is the class of Me. InitRow then writes the key before
                ' the row is returned.
                Return InitRow(New USERPSWDST04Row(Me))
            End Function

            ''' <summary>
            ''' Typ der zugrunde liegenden Row
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This must match the class that NewRow creates, which is USERPSWDST04Row and
                    ' not the view's USERPSWDST04RowView.
                    Return GetType(USERPSWDST04Row)
                End Get
            End Property

            ''' <summary>
            ''' This override fixes TableKind regardless of which constructor built the table. A
            ''' table made with a parent and one made by Clone both report the same value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' The table reports itself as enumTableKind.PSTable. Code that branches on
                    ' TableKind will treat it that way.
                    Return enumTableKind.PSTable
                End Get
            End Property

            ''' <summary>
            ''' This is the typed row of the storage table. Every property reads and writes through
            ''' the column object of the containing table and holds no value of its own.
            ''' </summary>
            Public Class USERPSWDST04Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The parameter is typed USERPSWDST04Table, the same type each property casts
                ''' _container to, and the table is handed straight to the base class. Building a
                ''' row this way skips InitRow, so no key is written into PKEY here.
                ''' </summary>
                Public Sub New(table As USERPSWDST04Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' After NewRow, PKEY holds the RowIdentifier that InitRow wrote. Assigning a value
                ''' through this setter replaces that key, and nothing in the row compares the new
                ''' value with the keys of other rows.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Each getter casts _container to USERPSWDST04Table. A row whose container
                        ' is a different table type makes the cast throw InvalidCastException.
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Setters write through the same column object the getter reads from. The
                        ' generic type must match the column's declared type, which is String
                        ' here.
                        [Set](Of String)(CType(_container, USERPSWDST04Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like the other key and reference properties, USERDATZUIDBER passes its value
                ''' straight to [Set], with no trimming, no length check and no test for Nothing.
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY is reachable only through this row property. USERPSWDST04RowView has no
                ''' property for it, so code that holds only row views cannot read or change it
                ''' through them.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX can only be changed here on the row. The view has no column for it.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' TABMODE here and USERPSWDST04_TABMODE on the row view name the same table
                ''' column, because the view column was built from TABMODEColumn. The row reads the
                ''' table column directly, while the row view goes through the view column that
                ''' wraps it.
                ''' </summary>
                Public Property TABMODE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).TABMODEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).TABMODEColumn, value)
                    End Set
                End Property

                Public Property SEQMODE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SEQMODEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SEQMODEColumn, value)
                    End Set
                End Property

                Public Property VIEWSTYLE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).VIEWSTYLEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).VIEWSTYLEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' SKIN returns Nothing on a row where it was never written, because its table
                ''' default is Nothing.
                ''' </summary>
                Public Property SKIN As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).SKINColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).SKINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' An unset FEGRUCOLOR reads as Double.NaN, not 0. Check it with Double.IsNaN
                ''' before using it as a number, because any arithmetic with NaN also gives NaN.
                ''' </summary>
                Public Property FEGRUCOLOR As Double
                    Get
                        ' Converting the unset value with CInt throws OverflowException, because
                        ' NaN has no Integer equivalent. Callers that need a whole number have to
                        ' test with Double.IsNaN before converting.
                        Return [Get](Of Double)(CType(_container, USERPSWDST04Table).FEGRUCOLORColumn)
                    End Get
                    Set(value As Double)
                        [Set](Of Double)(CType(_container, USERPSWDST04Table).FEGRUCOLORColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Each Integer property returns the table default of 0 until it is written, so
                ''' this getter cannot tell an explicit 0 apart from a value that was never set.
                ''' </summary>
                Public Property MAXOPENEDDOCS As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).MAXOPENEDDOCSColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).MAXOPENEDDOCSColumn, value)
                    End Set
                End Property

                Public Property MAXOPENEDDOCSCONTEXT As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).MAXOPENEDDOCSCONTEXTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).MAXOPENEDDOCSCONTEXTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property name keeps the INTERVALL spelling of the column, and so does the
                ''' row-view property USERPSWDST04_PAGEGROUPTIMERINTERVALL.
                ''' </summary>
                Public Property PAGEGROUPTIMERINTERVALL As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PAGEGROUPTIMERINTERVALLColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PAGEGROUPTIMERINTERVALLColumn, value)
                    End Set
                End Property

                Public Property MAXCAPTIONLENGTH As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).MAXCAPTIONLENGTHColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).MAXCAPTIONLENGTHColumn, value)
                    End Set
                End Property

                Public Property WINXPSTYLE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).WINXPSTYLEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).WINXPSTYLEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The ten OPENMODE properties and the eight PRELOAD properties that follow all
                ''' have the same shape: an Integer read with [Get](Of Integer) and written with
                ''' [Set](Of Integer) through the matching table column. Changing one of these
                ''' columns to another type means changing the Of clause in both of its accessors.
                ''' </summary>
                Public Property OPENMODENAVIGATION As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODENAVIGATIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODENAVIGATIONColumn, value)
                    End Set
                End Property

                Public Property OPENMODELIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODELISTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODELISTColumn, value)
                    End Set
                End Property

                Public Property OPENMODEFILE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEFILEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEFILEColumn, value)
                    End Set
                End Property

                Public Property OPENMODEOUTPUT As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEOUTPUTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEOUTPUTColumn, value)
                    End Set
                End Property

                Public Property OPENMODEAPPENDIX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEAPPENDIXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEAPPENDIXColumn, value)
                    End Set
                End Property

                Public Property OPENMODEFIELDINFO As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEFIELDINFOColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEFIELDINFOColumn, value)
                    End Set
                End Property

                Public Property OPENMODETASKLIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODETASKLISTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODETASKLISTColumn, value)
                    End Set
                End Property

                Public Property OPENMODEVALIDATION As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEVALIDATIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEVALIDATIONColumn, value)
                    End Set
                End Property

                Public Property OPENMODEPRINT As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEPRINTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODEPRINTColumn, value)
                    End Set
                End Property

                Public Property OPENMODENOTES As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODENOTESColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).OPENMODENOTESColumn, value)
                    End Set
                End Property

                Public Property PRELOADNAVIGATION As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADNAVIGATIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADNAVIGATIONColumn, value)
                    End Set
                End Property

                Public Property PRELOADLIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADLISTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADLISTColumn, value)
                    End Set
                End Property

                Public Property PRELOADFILE As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADFILEColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADFILEColumn, value)
                    End Set
                End Property

                Public Property PRELOADOUTPUT As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADOUTPUTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADOUTPUTColumn, value)
                    End Set
                End Property

                Public Property PRELOADAPPENDIX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADAPPENDIXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADAPPENDIXColumn, value)
                    End Set
                End Property

                Public Property PRELOADFIELDINFO As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADFIELDINFOColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADFIELDINFOColumn, value)
                    End Set
                End Property

                Public Property PRELOADTASKLIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADTASKLISTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADTASKLISTColumn, value)
                    End Set
                End Property

                Public Property PRELOADVALIDATION As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADVALIDATIONColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).PRELOADVALIDATIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' SIMPLEREADMODEENABLED is an Integer here too. Converting True to Integer in
                ''' Visual Basic gives -1, not 1, so a caller who writes CInt(True) stores -1, and
                ''' code that compares the value with 1 then sees it as not set.
                ''' </summary>
                Public Property SIMPLEREADMODEENABLED As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SIMPLEREADMODEENABLEDColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SIMPLEREADMODEENABLEDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The getter returns 0 for a row that never had a zoom value set. Callers that use
                ''' the value as a factor have to allow for 0.
                ''' </summary>
                Public Property WPFZOOMFACTOR As Integer
                    Get
                        ' For an unset row this returns 0. In Visual Basic, 100 \ 0 throws
                        ' DivideByZeroException, while 100 / 0 converts to Double and gives
                        ' positive infinity. Code that divides by this value hits one of these two
                        ' results unless it checks for 0 first.
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).WPFZOOMFACTORColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).WPFZOOMFACTORColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like FEGRUCOLOR, this returns Double.NaN when unset, and NaN never compares
                ''' equal to anything, including itself.
                ''' </summary>
                Public Property ROWBRACKETCOLOR As Double
                    Get
                        ' Comparisons with NaN using <, >, <= or >= also give False. For an unset
                        ' row, a range test such as value >= 0 fails, and so does value < 0, so
                        ' neither branch of a two-way range check sees it as in range.
                        Return [Get](Of Double)(CType(_container, USERPSWDST04Table).ROWBRACKETCOLORColumn)
                    End Get
                    Set(value As Double)
                        [Set](Of Double)(CType(_container, USERPSWDST04Table).ROWBRACKETCOLORColumn, value)
                    End Set
                End Property

                Public Property ANIMATEDFEGRU As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).ANIMATEDFEGRUColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).ANIMATEDFEGRUColumn, value)
                    End Set
                End Property

                Public Property SHOWFIRMLOGO As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SHOWFIRMLOGOColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SHOWFIRMLOGOColumn, value)
                    End Set
                End Property

                Public Property SHOWTASKLIST As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SHOWTASKLISTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SHOWTASKLISTColumn, value)
                    End Set
                End Property

                Public Property SHOWQUVI As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SHOWQUVIColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SHOWQUVIColumn, value)
                    End Set
                End Property

                Public Property AUTOROWCTRL As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).AUTOROWCTRLColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).AUTOROWCTRLColumn, value)
                    End Set
                End Property

                Public Property SHOWMENU As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SHOWMENUColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SHOWMENUColumn, value)
                    End Set
                End Property

                Public Property SHOWFILEVIEW As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SHOWFILEVIEWColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SHOWFILEVIEWColumn, value)
                    End Set
                End Property

                Public Property QERYIFLISTEMPTY As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).QERYIFLISTEMPTYColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).QERYIFLISTEMPTYColumn, value)
                    End Set
                End Property

                Public Property SAVELASTTABS As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SAVELASTTABSColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SAVELASTTABSColumn, value)
                    End Set
                End Property

                Public Property SAVELASTLAYOUT As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, USERPSWDST04Table).SAVELASTLAYOUTColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, USERPSWDST04Table).SAVELASTLAYOUTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LASTTABS and LASTLAYOUT return Nothing on a row where they were never set.
                ''' Calling a String method on the result without a check throws
                ''' NullReferenceException.
                ''' </summary>
                Public Property LASTTABS As String
                    Get
                        ' String.IsNullOrEmpty treats Nothing and an empty string alike, so a
                        ' single call covers both a LASTTABS value that was never written and one
                        ' that was written as empty.
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).LASTTABSColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).LASTTABSColumn, value)
                    End Set
                End Property

                Public Property LASTLAYOUT As String
                    Get
                        Return [Get](Of String)(CType(_container, USERPSWDST04Table).LASTLAYOUTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, USERPSWDST04Table).LASTLAYOUTColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class USERPSWDST04RowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each row-view property wraps one view column. The DisplayName attribute from
            ''' System.ComponentModel drops the "USERPSWDST04_" prefix, so tools that read it show
            ''' the plain table column name.
            ''' </summary>
            <DisplayName("TABMODE")>
            Public Property USERPSWDST04_TABMODE As Integer
                Get
                    ' These accessors cast _container to USERPSWDST04View. A row view held by any
                    ' other view throws InvalidCastException on first access. Before the view's
                    ' CreateColumns has run, the column passed here is Nothing.
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_TABMODEColumn)
                End Get
                Set(value As Integer)
                    ' The setter writes through the view column that CreateColumns built over the
                    ' table's TABMODEColumn. The row view and the table row therefore address the
                    ' same underlying column.
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_TABMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Each DisplayName repeats the table column name, which is the property name with its
            ''' 13-character prefix "USERPSWDST04_" removed. For SEQMODE, dropping those 13
            ''' characters from "USERPSWDST04_SEQMODE" leaves "SEQMODE".
            ''' </summary>
            <DisplayName("SEQMODE")>
            Public Property USERPSWDST04_SEQMODE As Integer
                Get
                    ' The getter and the setter each cast _container separately on every call. No
                    ' typed reference to the view is kept in the row view, so each access pays for
                    ' the cast and can fail on its own.
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SEQMODEColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SEQMODEColumn, value)
                End Set
            End Property
            <DisplayName("VIEWSTYLE")>
            Public Property USERPSWDST04_VIEWSTYLE As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_VIEWSTYLEColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_VIEWSTYLEColumn, value)
                End Set
            End Property
            <DisplayName("SKIN")>
            Public Property USERPSWDST04_SKIN As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SKINColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SKINColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' An unset value in the view also reads as Double.NaN, because the view column was
            ''' built with the same NaN default as the table column.
            ''' </summary>
            <DisplayName("FEGRUCOLOR")>
            Public Property USERPSWDST04_FEGRUCOLOR As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_FEGRUCOLORColumn)
                End Get
                Set(value As Double)
                    [Set](Of Double)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_FEGRUCOLORColumn, value)
                End Set
            End Property
            <DisplayName("MAXOPENEDDOCS")>
            Public Property USERPSWDST04_MAXOPENEDDOCS As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXOPENEDDOCSColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXOPENEDDOCSColumn, value)
                End Set
            End Property
            <DisplayName("MAXOPENEDDOCSCONTEXT")>
            Public Property USERPSWDST04_MAXOPENEDDOCSCONTEXT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXOPENEDDOCSCONTEXTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The DisplayName keeps the INTERVALL spelling, so a grid that shows display names
            ''' shows "PAGEGROUPTIMERINTERVALL" as the heading.
            ''' </summary>
            <DisplayName("PAGEGROUPTIMERINTERVALL")>
            Public Property USERPSWDST04_PAGEGROUPTIMERINTERVALL As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PAGEGROUPTIMERINTERVALLColumn, value)
                End Set
            End Property
            <DisplayName("MAXCAPTIONLENGTH")>
            Public Property USERPSWDST04_MAXCAPTIONLENGTH As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXCAPTIONLENGTHColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_MAXCAPTIONLENGTHColumn, value)
                End Set
            End Property
            <DisplayName("WINXPSTYLE")>
            Public Property USERPSWDST04_WINXPSTYLE As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_WINXPSTYLEColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_WINXPSTYLEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The row-view OPENMODE properties keep the order of the view columns, from NAVIGATION
            ''' to NOTES. Each one wraps the view column with the same prefixed name.
            ''' </summary>
            <DisplayName("OPENMODENAVIGATION")>
            Public Property USERPSWDST04_OPENMODENAVIGATION As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODENAVIGATIONColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODENAVIGATIONColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODELIST")>
            Public Property USERPSWDST04_OPENMODELIST As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODELISTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODELISTColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEFILE")>
            Public Property USERPSWDST04_OPENMODEFILE As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEFILEColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEFILEColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEOUTPUT")>
            Public Property USERPSWDST04_OPENMODEOUTPUT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEOUTPUTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEOUTPUTColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEAPPENDIX")>
            Public Property USERPSWDST04_OPENMODEAPPENDIX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEAPPENDIXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEAPPENDIXColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEFIELDINFO")>
            Public Property USERPSWDST04_OPENMODEFIELDINFO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEFIELDINFOColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEFIELDINFOColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODETASKLIST")>
            Public Property USERPSWDST04_OPENMODETASKLIST As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODETASKLISTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODETASKLISTColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEVALIDATION")>
            Public Property USERPSWDST04_OPENMODEVALIDATION As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEVALIDATIONColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEVALIDATIONColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODEPRINT")>
            Public Property USERPSWDST04_OPENMODEPRINT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEPRINTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODEPRINTColumn, value)
                End Set
            End Property
            <DisplayName("OPENMODENOTES")>
            Public Property USERPSWDST04_OPENMODENOTES As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODENOTESColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_OPENMODENOTESColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The eight PRELOAD row-view properties follow the OPENMODE ones in the same order as
            ''' the view columns. As in every other list in this class, PRELOAD has no PRINT or
            ''' NOTES entry.
            ''' </summary>
            <DisplayName("PRELOADNAVIGATION")>
            Public Property USERPSWDST04_PRELOADNAVIGATION As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADNAVIGATIONColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADNAVIGATIONColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADLIST")>
            Public Property USERPSWDST04_PRELOADLIST As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADLISTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADLISTColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADFILE")>
            Public Property USERPSWDST04_PRELOADFILE As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADFILEColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADFILEColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADOUTPUT")>
            Public Property USERPSWDST04_PRELOADOUTPUT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADOUTPUTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADOUTPUTColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADAPPENDIX")>
            Public Property USERPSWDST04_PRELOADAPPENDIX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADAPPENDIXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADAPPENDIXColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADFIELDINFO")>
            Public Property USERPSWDST04_PRELOADFIELDINFO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADFIELDINFOColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADFIELDINFOColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADTASKLIST")>
            Public Property USERPSWDST04_PRELOADTASKLIST As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADTASKLISTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADTASKLISTColumn, value)
                End Set
            End Property
            <DisplayName("PRELOADVALIDATION")>
            Public Property USERPSWDST04_PRELOADVALIDATION As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADVALIDATIONColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_PRELOADVALIDATIONColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name is "SIMPLEREADMODEENABLED", and the value stays an Integer here.
            ''' Tools that read the DisplayName get no hint that the value is meant as on or off.
            ''' </summary>
            <DisplayName("SIMPLEREADMODEENABLED")>
            Public Property USERPSWDST04_SIMPLEREADMODEENABLED As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SIMPLEREADMODEENABLEDColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SIMPLEREADMODEENABLEDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The row view exposes the zoom value with the same Integer type as the table, so the
            ''' 0 stored in a new row reaches the caller unchanged.
            ''' </summary>
            <DisplayName("WPFZOOMFACTOR")>
            Public Property USERPSWDST04_WPFZOOMFACTOR As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_WPFZOOMFACTORColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_WPFZOOMFACTORColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The same NaN rule applies to ROWBRACKETCOLOR in the view. Setting NaN stores "no
            ''' value", not a colour.
            ''' </summary>
            <DisplayName("ROWBRACKETCOLOR")>
            Public Property USERPSWDST04_ROWBRACKETCOLOR As Double
                Get
                    Return [Get](Of Double)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_ROWBRACKETCOLORColumn)
                End Get
                Set(value As Double)
                    [Set](Of Double)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_ROWBRACKETCOLORColumn, value)
                End Set
            End Property
            <DisplayName("ANIMATEDFEGRU")>
            Public Property USERPSWDST04_ANIMATEDFEGRU As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_ANIMATEDFEGRUColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_ANIMATEDFEGRUColumn, value)
                End Set
            End Property
            <DisplayName("SHOWFIRMLOGO")>
            Public Property USERPSWDST04_SHOWFIRMLOGO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWFIRMLOGOColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWFIRMLOGOColumn, value)
                End Set
            End Property
            <DisplayName("SHOWTASKLIST")>
            Public Property USERPSWDST04_SHOWTASKLIST As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWTASKLISTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWTASKLISTColumn, value)
                End Set
            End Property
            <DisplayName("SHOWQUVI")>
            Public Property USERPSWDST04_SHOWQUVI As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWQUVIColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWQUVIColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' AUTOROWCTRL sits between SHOWQUVI and SHOWMENU here, as it does in the column lists,
            ''' so the row-view properties keep the view's column order.
            ''' </summary>
            <DisplayName("AUTOROWCTRL")>
            Public Property USERPSWDST04_AUTOROWCTRL As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_AUTOROWCTRLColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_AUTOROWCTRLColumn, value)
                End Set
            End Property
            <DisplayName("SHOWMENU")>
            Public Property USERPSWDST04_SHOWMENU As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWMENUColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWMENUColumn, value)
                End Set
            End Property
            <DisplayName("SHOWFILEVIEW")>
            Public Property USERPSWDST04_SHOWFILEVIEW As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWFILEVIEWColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SHOWFILEVIEWColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The display name keeps the QERYIFLISTEMPTY spelling, so anything that shows
            ''' DisplayName values shows this spelling.
            ''' </summary>
            <DisplayName("QERYIFLISTEMPTY")>
            Public Property USERPSWDST04_QERYIFLISTEMPTY As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_QERYIFLISTEMPTYColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_QERYIFLISTEMPTYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' SAVELASTTABS is an Integer like the other settings. Writing it through the row view
            ''' does not touch USERPSWDST04_LASTTABS.
            ''' </summary>
            <DisplayName("SAVELASTTABS")>
            Public Property USERPSWDST04_SAVELASTTABS As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SAVELASTTABSColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SAVELASTTABSColumn, value)
                End Set
            End Property
            <DisplayName("SAVELASTLAYOUT")>
            Public Property USERPSWDST04_SAVELASTLAYOUT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SAVELASTLAYOUTColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_SAVELASTLAYOUTColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reading this through the row view can return Nothing, just as it can on the table
            ''' row. Assigning Nothing keeps the cell in that empty state.
            ''' </summary>
            <DisplayName("LASTTABS")>
            Public Property USERPSWDST04_LASTTABS As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_LASTTABSColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_LASTTABSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' LASTLAYOUT is the 43rd and last row-view property. That matches the 43 view columns,
            ''' one property per column and in the same order.
            ''' </summary>
            <DisplayName("LASTLAYOUT")>
            Public Property USERPSWDST04_LASTLAYOUT As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_LASTLAYOUTColumn)
                End Get
                Set(value As String)
                    ' This last setter writes through the view's LASTLAYOUT column. Like every
                    ' row-view setter, it casts _container on each call instead of keeping a typed
                    ' reference.
                    [Set](Of String)(DirectCast(_container, USERPSWDST04View).USERPSWDST04_LASTLAYOUTColumn, value)
                End Set
            End Property

        End Class
    End Class
End Namespace
