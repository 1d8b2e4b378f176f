Option Explicit On
Option Infer On

Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Linq

Imports PatConstants

Imports ObroFen.Interfaces

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.GS.FNCO

    ''' <summary>
    ''' Flattened view of FNCO records together with their ICON and RIBBONPARENTFUNC values. Each
    ''' view column maps onto one column of one of those tables. The nested table classes hold the
    ''' data; FNCORowView exposes the flattened fields.
    ''' </summary>
    Public Class FNCOView

        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a new FNCOTable for the document, so each view created this way gets its own
        ''' table and child tables.
        ''' </summary>
        Public Sub New(document As FNCODocument)
            ' The FNCOTable constructor runs to completion first. It builds the five child tables
            ' and the five PKEY-to-REFPKEY relations, and only then does the chained constructor
            ' hand the finished table to the base view.
            Me.New(New FNCOTable(document))
        End Sub

        ''' <summary>
        ''' Both FNCOTable.CreateView and the document constructor above end here. The view name
        ''' "FNCO" passed on is the same string the FNCOTable constructors give their table, and the
        ''' same key CreateColumns uses to fetch that table from _tables.
        ''' </summary>
        Public Sub New(mt As FNCOTable)
            MyBase.New("FNCO", mt)
        End Sub

        ''' <summary>
        ''' Scopes the view to a parent row view and relation; both are passed to the base type
        ''' unchanged.
        ''' </summary>
        Public Sub New(parentRow As FNCORowView, relation As ModelRelation)
            ' No FNCOTable is built on this path, unlike the first two constructors. CreateColumns
            ' still expects tables named "FNCO", "ICON" and "RIBBONPARENTFUNC" in _tables, with
            ' the types it casts to.
            MyBase.New("FNCO", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the constructor above, but takes a table row as parent.
        ''' </summary>
        Public Sub New(parentRow As FNCOTable.FNCORow, relation As ModelRelation)
            ' Taking the typed table row means a caller holding only an FNCORow does not need an
            ' FNCORowView to scope a view. The view name passed is again "FNCO".
            MyBase.New("FNCO", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Source tables are fetched from _tables by name. The names must match those given to the
        ''' table constructors. The DirectCasts throw InvalidCastException if a table of another
        ''' type is stored under one of these names.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The view columns below are built from this table's column fields, the same instances
            ' the FNCORow properties pass to Get and Set. So a view column and the matching
            ' FNCORow property address one source column.
            Dim inner As FNCOTable = DirectCast(Me._tables.Value("FNCO"), FNCOTable)
            ' ICONTable registers nine columns. Six of them are mapped below, while PKEY, REFPKEY
            ' and IDX stay out of the view.
            Dim inner1 As ICONTable = DirectCast(Me._tables.Value("ICON"), ICONTable)
            ' RIBBONPARENTFUNCTable registers eight columns. Five are mapped below, again leaving
            ' out PKEY, REFPKEY and IDX.
            Dim inner2 As RIBBONPARENTFUNCTable = DirectCast(Me._tables.Value("RIBBONPARENTFUNC"), RIBBONPARENTFUNCTable)

            ' Each view column name is prefixed with its table name. ICON and RIBBONPARENTFUNC
            ' both have VALUE, VALUEDB, VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM, so without
            ' the prefix the names would clash. The author, last-editor and sub-item tables are
            ' not mapped into this view; they are reachable only through FNCORow.
            Me._FNCO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FNCO_BEZEICHNUNG", inner.BEZEICHNUNGColumn)
            ' The FNCO columns are added in alphabetical order of their view names, not in
            ' FNCOTable.AddColumns order, so positions differ. For example, PKEY is at zero-based
            ' position 0 in the table but at 13 here, after BEZEICHNUNG through PARAMS.
            Me.Columns.Add(Me._FNCO_BEZEICHNUNGColumn)
            ' On every view column in this method the two type arguments of ModelColumn are equal,
            ' and each matches the type argument of the source column it wraps.
            Me._FNCO_BUTTONTYPEColumn = New ModelColumn(Of Integer, Integer)("FNCO_BUTTONTYPE", inner.BUTTONTYPEColumn)
            Me.Columns.Add(Me._FNCO_BUTTONTYPEColumn)
            Me._FNCO_CALLFUNCTIONColumn = New ModelColumn(Of String, String)("FNCO_CALLFUNCTION", inner.CALLFUNCTIONColumn)
            Me.Columns.Add(Me._FNCO_CALLFUNCTIONColumn)
            Me._FNCO_DESCRIPTIONColumn = New ModelColumn(Of String, String)("FNCO_DESCRIPTION", inner.DESCRIPTIONColumn)
            Me.Columns.Add(Me._FNCO_DESCRIPTIONColumn)
            ' The type arguments follow the source column type: Double for the icon source, icon
            ' index and EA mode columns, Integer for the flag-like columns, String for text.
            Me._FNCO_EAMODESENABLEDColumn = New ModelColumn(Of Double, Double)("FNCO_EAMODESENABLED", inner.EAMODESENABLEDColumn)
            Me.Columns.Add(Me._FNCO_EAMODESENABLEDColumn)
            Me._FNCO_EAMODESVISIBLEColumn = New ModelColumn(Of Double, Double)("FNCO_EAMODESVISIBLE", inner.EAMODESVISIBLEColumn)
            Me.Columns.Add(Me._FNCO_EAMODESVISIBLEColumn)
            Me._FNCO_ICONINDEXColumn = New ModelColumn(Of Double, Double)("FNCO_ICONINDEX", inner.ICONINDEXColumn)
            Me.Columns.Add(Me._FNCO_ICONINDEXColumn)
            Me._FNCO_ICONSOURCEColumn = New ModelColumn(Of Double, Double)("FNCO_ICONSOURCE", inner.ICONSOURCEColumn)
            Me.Columns.Add(Me._FNCO_ICONSOURCEColumn)
            Me._FNCO_ISCONTAINERColumn = New ModelColumn(Of Integer, Integer)("FNCO_ISCONTAINER", inner.ISCONTAINERColumn)
            Me.Columns.Add(Me._FNCO_ISCONTAINERColumn)
            Me._FNCO_ISMULTICONTAINERColumn = New ModelColumn(Of Integer, Integer)("FNCO_ISMULTICONTAINER", inner.ISMULTICONTAINERColumn)
            Me.Columns.Add(Me._FNCO_ISMULTICONTAINERColumn)
            Me._FNCO_LARGEICONColumn = New ModelColumn(Of Integer, Integer)("FNCO_LARGEICON", inner.LARGEICONColumn)
            Me.Columns.Add(Me._FNCO_LARGEICONColumn)
            Me._FNCO_OPENCONTAINERFUNCTIONColumn = New ModelColumn(Of String, String)("FNCO_OPENCONTAINERFUNCTION", inner.OPENCONTAINERFUNCTIONColumn)
            Me.Columns.Add(Me._FNCO_OPENCONTAINERFUNCTIONColumn)
            Me._FNCO_PARAMSColumn = New ModelColumn(Of String, String)("FNCO_PARAMS", inner.PARAMSColumn)
            Me.Columns.Add(Me._FNCO_PARAMSColumn)
            ' FNCO_PKEY is the only view column whose source column has IsPKey set, because the
            ' key columns of ICON and RIBBONPARENTFUNC are not mapped.
            Me._FNCO_PKEYColumn = New ModelColumn(Of String, String)("FNCO_PKEY", inner.PKEYColumn)
            Me.Columns.Add(Me._FNCO_PKEYColumn)
            Me._FNCO_SHORTCUTColumn = New ModelColumn(Of String, String)("FNCO_SHORTCUT", inner.SHORTCUTColumn)
            Me.Columns.Add(Me._FNCO_SHORTCUTColumn)
            Me._FNCO_SHOWCAPTIONColumn = New ModelColumn(Of Integer, Integer)("FNCO_SHOWCAPTION", inner.SHOWCAPTIONColumn)
            Me.Columns.Add(Me._FNCO_SHOWCAPTIONColumn)
            Me._FNCO_SMALLICONColumn = New ModelColumn(Of Integer, Integer)("FNCO_SMALLICON", inner.SMALLICONColumn)
            Me.Columns.Add(Me._FNCO_SMALLICONColumn)
            ' TOOLTIP is the last FNCO column. Eighteen FNCO columns are added in all, one for
            ' each column FNCOTable.AddColumns registers, so none of the record's own columns is
            ' missing from the view.
            Me._FNCO_TOOLTIPColumn = New ModelColumn(Of String, String)("FNCO_TOOLTIP", inner.TOOLTIPColumn)
            Me.Columns.Add(Me._FNCO_TOOLTIPColumn)
            ' Only the ICON table has a VALUE1 column, so there is no RIBBONPARENTFUNC
            ' counterpart.
            Me._ICON_VALUEColumn = New ModelColumn(Of String, String)("ICON_VALUE", inner1.VALUEColumn)
            ' ICON_VALUE wraps the column that FNCORow.ICON_DESC returns and that the FNCORow.ICON
            ' setter fills with the raw value.
            Me.Columns.Add(Me._ICON_VALUEColumn)
            ' ICON_VALUE1 comes right after ICON_VALUE because "VALUE1" sorts before "VALUEDB",
            ' the digit 1 preceding the letter D.
            Me._ICON_VALUE1Column = New ModelColumn(Of String, String)("ICON_VALUE1", inner1.VALUE1Column)
            Me.Columns.Add(Me._ICON_VALUE1Column)
            ' ICON_VALUEDB wraps the column FNCORow.ICON reads, compares against and writes.
            Me._ICON_VALUEDBColumn = New ModelColumn(Of String, String)("ICON_VALUEDB", inner1.VALUEDBColumn)
            Me.Columns.Add(Me._ICON_VALUEDBColumn)
            Me._ICON_VALUEFICColumn = New ModelColumn(Of String, String)("ICON_VALUEFIC", inner1.VALUEFICColumn)
            Me.Columns.Add(Me._ICON_VALUEFICColumn)
            Me._ICON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ICON_VALUEINFOCONDPARAM", inner1.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._ICON_VALUEINFOCONDPARAMColumn)
            Me._ICON_VALUEQMODEColumn = New ModelColumn(Of String, String)("ICON_VALUEQMODE", inner1.VALUEQMODEColumn)
            Me.Columns.Add(Me._ICON_VALUEQMODEColumn)
            ' The five RIBBONPARENTFUNC columns come after all six ICON columns, so this method
            ' adds 18 + 6 + 5 = 29 view columns.
            Me._RIBBONPARENTFUNC_VALUEColumn = New ModelColumn(Of String, String)("RIBBONPARENTFUNC_VALUE", inner2.VALUEColumn)
            Me.Columns.Add(Me._RIBBONPARENTFUNC_VALUEColumn)
            ' RIBBONPARENTFUNC_VALUEDB wraps the column FNCORow.RIBBONPARENTFUNC reads, compares
            ' against and writes.
            Me._RIBBONPARENTFUNC_VALUEDBColumn = New ModelColumn(Of String, String)("RIBBONPARENTFUNC_VALUEDB", inner2.VALUEDBColumn)
            Me.Columns.Add(Me._RIBBONPARENTFUNC_VALUEDBColumn)
            Me._RIBBONPARENTFUNC_VALUEFICColumn = New ModelColumn(Of String, String)("RIBBONPARENTFUNC_VALUEFIC", inner2.VALUEFICColumn)
            Me.Columns.Add(Me._RIBBONPARENTFUNC_VALUEFICColumn)
            Me._RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RIBBONPARENTFUNC_VALUEINFOCONDPARAM", inner2.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn)
            Me._RIBBONPARENTFUNC_VALUEQMODEColumn = New ModelColumn(Of String, String)("RIBBONPARENTFUNC_VALUEQMODE", inner2.VALUEQMODEColumn)
            Me.Columns.Add(Me._RIBBONPARENTFUNC_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Each view column is held in a Protected field that, within this class, only
        ''' CreateColumns assigns. Until CreateColumns has run, the field and the ReadOnly property
        ''' over it hold Nothing.
        ''' </summary>
        Protected _FNCO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FNCORowView reads these properties on every get and set rather than keeping its own
        ''' copy. So the column a row view uses is whatever the field holds at that moment.
        ''' </summary>
        Public ReadOnly Property FNCO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_BEZEICHNUNGColumn
            End Get
        End Property

        Protected _FNCO_BUTTONTYPEColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_BUTTONTYPEColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_BUTTONTYPEColumn
            End Get
        End Property

        Protected _FNCO_CALLFUNCTIONColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_CALLFUNCTIONColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_CALLFUNCTIONColumn
            End Get
        End Property

        Protected _FNCO_DESCRIPTIONColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_DESCRIPTIONColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_DESCRIPTIONColumn
            End Get
        End Property

        ''' <summary>
        ''' This field and the next three are the Double view columns. Their FNCORowView properties
        ''' are Double as well, so values pass between view and table without conversion.
        ''' </summary>
        Protected _FNCO_EAMODESENABLEDColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property FNCO_EAMODESENABLEDColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._FNCO_EAMODESENABLEDColumn
            End Get
        End Property

        Protected _FNCO_EAMODESVISIBLEColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property FNCO_EAMODESVISIBLEColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._FNCO_EAMODESVISIBLEColumn
            End Get
        End Property

        Protected _FNCO_ICONINDEXColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property FNCO_ICONINDEXColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._FNCO_ICONINDEXColumn
            End Get
        End Property

        Protected _FNCO_ICONSOURCEColumn As ModelColumn(Of Double, Double)
        Public ReadOnly Property FNCO_ICONSOURCEColumn As ModelColumn(Of Double, Double)
            Get
                Return Me._FNCO_ICONSOURCEColumn
            End Get
        End Property

        ''' <summary>
        ''' ISCONTAINER, ISMULTICONTAINER, LARGEICON, SHOWCAPTION, SMALLICON and BUTTONTYPE are the
        ''' Integer view columns, each over an Integer source column with default 0.
        ''' </summary>
        Protected _FNCO_ISCONTAINERColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_ISCONTAINERColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_ISCONTAINERColumn
            End Get
        End Property

        Protected _FNCO_ISMULTICONTAINERColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_ISMULTICONTAINERColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_ISMULTICONTAINERColumn
            End Get
        End Property

        Protected _FNCO_LARGEICONColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_LARGEICONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_LARGEICONColumn
            End Get
        End Property

        Protected _FNCO_OPENCONTAINERFUNCTIONColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_OPENCONTAINERFUNCTIONColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_OPENCONTAINERFUNCTIONColumn
            End Get
        End Property

        Protected _FNCO_PARAMSColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_PARAMSColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_PARAMSColumn
            End Get
        End Property

        ''' <summary>
        ''' FNCORowView.FNCO_PKEY writes through this column, so a key edit made via the view lands
        ''' in FNCOTable.PKEYColumn, the column every child lookup in FNCORow reads.
        ''' </summary>
        Protected _FNCO_PKEYColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_PKEYColumn
            End Get
        End Property

        Protected _FNCO_SHORTCUTColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_SHORTCUTColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_SHORTCUTColumn
            End Get
        End Property

        Protected _FNCO_SHOWCAPTIONColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_SHOWCAPTIONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_SHOWCAPTIONColumn
            End Get
        End Property

        Protected _FNCO_SMALLICONColumn As ModelColumn(Of Integer, Integer)
        Public ReadOnly Property FNCO_SMALLICONColumn As ModelColumn(Of Integer, Integer)
            Get
                Return Me._FNCO_SMALLICONColumn
            End Get
        End Property

        Protected _FNCO_TOOLTIPColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FNCO_TOOLTIPColumn As ModelColumn(Of String, String)
            Get
                Return Me._FNCO_TOOLTIPColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps ICONTable.VALUEColumn, the text FNCORow.ICON_DESC returns. FNCORowView shows it
        ''' under the caption "ICON_DESC".
        ''' </summary>
        Protected _ICON_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps ICONTable.VALUE1Column, the only source column in this file given a "ColFunction"
        ''' extended property.
        ''' </summary>
        Protected _ICON_VALUE1Column As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUE1Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps ICONTable.VALUEDBColumn, which FNCORowView captions "ICON" because FNCORow.ICON
        ''' reads and writes it.
        ''' </summary>
        Protected _ICON_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUEDBColumn
            End Get
        End Property

        Protected _ICON_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUEFICColumn
            End Get
        End Property

        Protected _ICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _ICON_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property ICON_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._ICON_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The RIBBONPARENTFUNC fields mirror the ICON ones, except that there is no VALUE1 field,
        ''' because the source table has no such column.
        ''' </summary>
        Protected _RIBBONPARENTFUNC_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RIBBONPARENTFUNC_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._RIBBONPARENTFUNC_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps RIBBONPARENTFUNCTable.VALUEDBColumn, which FNCORowView captions
        ''' "RIBBONPARENTFUNC".
        ''' </summary>
        Protected _RIBBONPARENTFUNC_VALUEDBColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RIBBONPARENTFUNC_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._RIBBONPARENTFUNC_VALUEDBColumn
            End Get
        End Property

        Protected _RIBBONPARENTFUNC_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RIBBONPARENTFUNC_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._RIBBONPARENTFUNC_VALUEFICColumn
            End Get
        End Property

        Protected _RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _RIBBONPARENTFUNC_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property RIBBONPARENTFUNC_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._RIBBONPARENTFUNC_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row in an FNCORowView. CType throws if the inner row is not an FNCORow.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' A new wrapper is built on each call, with Me as the first argument. Rows of types
            ' derived from FNCORow also pass the CType.
            Return New FNCORowView(Me, CType(innerRow, FNCOTable.FNCORow))
        End Function

        ''' <summary>
        ''' Reports the same type NewRow builds, so changing the row view class means changing both
        ''' members together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FNCORowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the function records. PKEY is the primary key, and the REFPKEY of all five child
        ''' tables refers to it.
        ''' </summary>
        Public Class FNCOTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Clone uses this constructor. It adds the columns, but by itself creates no child
            ''' tables and no relations.
            ''' </summary>
            Protected Sub New()
                ' Takes no document, and the base gets only the table name. Like the public
                ' constructor, it adds the columns before InitClass runs.
                MyBase.New("FNCO")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The document goes to the base together with the table name "FNCO". The steps below
            ''' then run in a fixed order: columns, child tables, relations, InitClass.
            ''' </summary>
            Public Sub New(document As FNCODocument)
                MyBase.New("FNCO", document)
                AddColumns()
                CreateChildTables()
                ' Me.Column finds each child table by name, so CreateChildTables has to run before
                ' these calls. Each relation links PKEY here to REFPKEY in one child table.
                Me.CreateRelation("FNCO_SUBITEMSIDBER", Me.Columns.Column("PKEY"), Me.Column("SUBITEMSIDBER", "REFPKEY"), True)
                ' All five relations start at the same PKEY column of this table and pass True as
                ' their last argument.
                Me.CreateRelation("FNCO_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("FNCO_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                ' FNCO_ICON and FNCO_RIBBONPARENTFUNC link the two child tables whose columns
                ' FNCOView.CreateColumns maps into the flattened view.
                Me.CreateRelation("FNCO_ICON", Me.Columns.Column("PKEY"), Me.Column("ICON", "REFPKEY"), True)
                Me.CreateRelation("FNCO_RIBBONPARENTFUNC", Me.Columns.Column("PKEY"), Me.Column("RIBBONPARENTFUNC", "REFPKEY"), True)
                ' InitClass runs last in both constructors, after all columns exist, and on this
                ' path also after the child tables and relations.
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' A clone is built on the Protected constructor, so it starts without child tables
                ' or relations. Anything else the clone gets comes from InitClone in the base
                ' type.
                Return MyBase.InitClone(New FNCOTable)
            End Function

            ''' <summary>
            ''' Adds the column fields declared below. FNCORow's properties read and write through
            ''' these same field instances.
            ''' </summary>
            Protected Sub AddColumns()
                ' This is the table's column order, with PKEY first. FNCOView.CreateColumns uses a
                ' different, alphabetical order for its view columns.
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(BEZEICHNUNGColumn)
                Me.Columns.Add(TOOLTIPColumn)
                Me.Columns.Add(DESCRIPTIONColumn)
                Me.Columns.Add(CALLFUNCTIONColumn)
                Me.Columns.Add(PARAMSColumn)
                Me.Columns.Add(ICONSOURCEColumn)
                Me.Columns.Add(ICONINDEXColumn)
                Me.Columns.Add(SHORTCUTColumn)
                Me.Columns.Add(EAMODESENABLEDColumn)
                Me.Columns.Add(EAMODESVISIBLEColumn)
                Me.Columns.Add(SMALLICONColumn)
                Me.Columns.Add(LARGEICONColumn)
                Me.Columns.Add(SHOWCAPTIONColumn)
                Me.Columns.Add(ISCONTAINERColumn)
                Me.Columns.Add(ISMULTICONTAINERColumn)
                Me.Columns.Add(OPENCONTAINERFUNCTIONColumn)
                Me.Columns.Add(BUTTONTYPEColumn)
            End Sub

            ''' <summary>
            ''' The tables are built with Me as parent and not kept in fields. The constructor's
            ''' CreateRelation calls then find them by name. A derived table that overrides this
            ''' must still provide all five names those calls expect.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' The sub-item table type is nested in SUBITEMSIDBERView, while the other four
                ' child table types are nested in FNCOView. None of the five locals is read again
                ' after construction.
                Dim inner00001 As New SUBITEMSIDBERView.SUBITEMSIDBERTable(Me)
                ' Each child table gets its name inside its own constructor. USERDATAENIDBER is
                ' the name the FNCO_USERDATAENIDBER relation and FNCORow.USERDATAENIDBER_Row look
                ' up.
                Dim inner00002 As New USERDATAENIDBERTable(Me)
                Dim inner00003 As New USERDATZUIDBERTable(Me)
                ' The ICON and RIBBONPARENTFUNC tables made here are the ones whose columns
                ' FNCOView.CreateColumns fetches by those names.
                Dim inner00004 As New ICONTable(Me)
                Dim inner00005 As New RIBBONPARENTFUNCTable(Me)
            End Sub

            ''' <summary>
            ''' parentRelation and parentRow are not used; the returned view always covers this
            ''' whole table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The view is built through the FNCOView constructor that takes a table, so no
                ' further FNCOTable or child tables are created. The returned view wraps Me.
                Return New FNCOView(Me)
            End Function

            ''' <summary>
            ''' A new record gets initialPrimaryKeyValue as its key, not the RowIdentifier the child
            ''' tables use.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes through PrimaryKeyColumn, a base member, rather than the PKEYColumn field
                ' declared below.
                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Only creates and initializes the row. In this file, adding a row to a table is a
                ' separate AddRow call, as the child accessors in FNCORow show.
                Return InitRow(New FNCORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Must name the type NewRow builds, FNCORow.
                    Return GetType(FNCORow)
                End Get
            End Property

            ''' <summary>
            ''' This record table reports the data kind; its four child tables report value.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.data
                End Get
            End Property

            ''' <summary>
            ''' Only PKEY is flagged as key. Text columns default to Nothing and numeric ones to 0.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Column fields are ReadOnly instance fields, so each FNCOTable, a clone included,
            ''' gets its own ModelColumn objects. AddColumns registers the ones of the current
            ''' instance.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly TOOLTIPColumn As New ModelColumn(Of String)("TOOLTIP", Nothing)
            Public ReadOnly DESCRIPTIONColumn As New ModelColumn(Of String)("DESCRIPTION", Nothing)
            Public ReadOnly CALLFUNCTIONColumn As New ModelColumn(Of String)("CALLFUNCTION", Nothing)
            Public ReadOnly PARAMSColumn As New ModelColumn(Of String)("PARAMS", Nothing)
            ''' <summary>
            ''' ICONSOURCE, ICONINDEX and the two EAMODES columns are Double with default 0.0R; the
            ''' R suffix makes the literal a Double.
            ''' </summary>
            Public ReadOnly ICONSOURCEColumn As New ModelColumn(Of Double)("ICONSOURCE", 0.0R)
            Public ReadOnly ICONINDEXColumn As New ModelColumn(Of Double)("ICONINDEX", 0.0R)
            Public ReadOnly SHORTCUTColumn As New ModelColumn(Of String)("SHORTCUT", Nothing)
            Public ReadOnly EAMODESENABLEDColumn As New ModelColumn(Of Double)("EAMODESENABLED", 0.0R)
            Public ReadOnly EAMODESVISIBLEColumn As New ModelColumn(Of Double)("EAMODESVISIBLE", 0.0R)
            ''' <summary>
            ''' The five Integer columns here and BUTTONTYPE below all default to 0.
            ''' </summary>
            Public ReadOnly SMALLICONColumn As New ModelColumn(Of Integer)("SMALLICON", 0)
            Public ReadOnly LARGEICONColumn As New ModelColumn(Of Integer)("LARGEICON", 0)
            Public ReadOnly SHOWCAPTIONColumn As New ModelColumn(Of Integer)("SHOWCAPTION", 0)
            Public ReadOnly ISCONTAINERColumn As New ModelColumn(Of Integer)("ISCONTAINER", 0)
            Public ReadOnly ISMULTICONTAINERColumn As New ModelColumn(Of Integer)("ISMULTICONTAINER", 0)
            Public ReadOnly OPENCONTAINERFUNCTIONColumn As New ModelColumn(Of String)("OPENCONTAINERFUNCTION", Nothing)
            Public ReadOnly BUTTONTYPEColumn As New ModelColumn(Of Integer)("BUTTONTYPE", 0)

            ''' <summary>
            ''' Typed access to one FNCO record and to its child rows. Every property casts
            ''' _container with DirectCast, so the row throws InvalidCastException if its container
            ''' is not an FNCOTable.
            ''' </summary>
            Public Class FNCORow

                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every property below casts _container back to FNCOTable, so this row is meant to
                ''' be built by FNCOTable.NewRow, which passes Me.
                ''' </summary>
                Public Sub New(table As FNCOTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' The accessors below copy this value into REFPKEY when they create a child row,
                ''' and look children up by it. A child row keeps the key value it had when it was
                ''' created.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Every child accessor reads this value for its index lookup and copies it
                        ' into REFPKEY. While PKEY is still Nothing, they query and link with
                        ' Nothing.
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The plain column properties from here to BUTTONTYPE share one pattern: cast
                ''' _container to FNCOTable, then Get or Set through the matching column field. Only
                ''' the type argument changes with the column.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).BEZEICHNUNGColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property TOOLTIP As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).TOOLTIPColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).TOOLTIPColumn, value)
                    End Set
                End Property
                Public Property DESCRIPTION As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).DESCRIPTIONColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).DESCRIPTIONColumn, value)
                    End Set
                End Property
                Public Property CALLFUNCTION As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).CALLFUNCTIONColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).CALLFUNCTIONColumn, value)
                    End Set
                End Property
                Public Property PARAMS As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).PARAMSColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).PARAMSColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' ICONSOURCE and ICONINDEX are Double like their columns, so Get(Of Double) and
                ''' the Double setter match the type the column was declared with.
                ''' </summary>
                Public Property ICONSOURCE As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(Me._container, FNCOTable).ICONSOURCEColumn)
                    End Get

                    Set(value As Double)
                        Me.Set(DirectCast(Me._container, FNCOTable).ICONSOURCEColumn, value)
                    End Set
                End Property
                Public Property ICONINDEX As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(Me._container, FNCOTable).ICONINDEXColumn)
                    End Get

                    Set(value As Double)
                        Me.Set(DirectCast(Me._container, FNCOTable).ICONINDEXColumn, value)
                    End Set
                End Property
                Public Property SHORTCUT As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).SHORTCUTColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).SHORTCUTColumn, value)
                    End Set
                End Property
                Public Property EAMODESENABLED As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(Me._container, FNCOTable).EAMODESENABLEDColumn)
                    End Get

                    Set(value As Double)
                        Me.Set(DirectCast(Me._container, FNCOTable).EAMODESENABLEDColumn, value)
                    End Set
                End Property
                Public Property EAMODESVISIBLE As Double
                    Get
                        Return Me.Get(Of Double)(DirectCast(Me._container, FNCOTable).EAMODESVISIBLEColumn)
                    End Get

                    Set(value As Double)
                        Me.Set(DirectCast(Me._container, FNCOTable).EAMODESVISIBLEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' SMALLICON, LARGEICON, SHOWCAPTION, ISCONTAINER, ISMULTICONTAINER and BUTTONTYPE
                ''' are Integer properties over Integer columns declared with default 0.
                ''' </summary>
                Public Property SMALLICON As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).SMALLICONColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).SMALLICONColumn, value)
                    End Set
                End Property
                Public Property LARGEICON As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).LARGEICONColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).LARGEICONColumn, value)
                    End Set
                End Property
                Public Property SHOWCAPTION As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).SHOWCAPTIONColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).SHOWCAPTIONColumn, value)
                    End Set
                End Property
                Public Property ISCONTAINER As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).ISCONTAINERColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).ISCONTAINERColumn, value)
                    End Set
                End Property
                Public Property ISMULTICONTAINER As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).ISMULTICONTAINERColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).ISMULTICONTAINERColumn, value)
                    End Set
                End Property
                Public Property OPENCONTAINERFUNCTION As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FNCOTable).OPENCONTAINERFUNCTIONColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, FNCOTable).OPENCONTAINERFUNCTIONColumn, value)
                    End Set
                End Property
                Public Property BUTTONTYPE As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOTable).BUTTONTYPEColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, FNCOTable).BUTTONTYPEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Looks up this record's sub-item rows by position, in the order the REFPKEY index
                ''' returns them. With ensureRow False, an index at or past the count gives Nothing.
                ''' With ensureRow True, missing positions are filled so the requested one exists.
                ''' Since this is a default property, an Integer argument resolves here and a String
                ''' argument resolves to the id overload below.
                ''' </summary>
                Default Public ReadOnly Property SUBITEMSIDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow
                    Get
                        ' The child table is looked up by the same name CreateChildTables gave it.
                        ' The DirectCast throws InvalidCastException if a table of another type is
                        ' registered under that name.
                        Dim innerTable As SUBITEMSIDBERView.SUBITEMSIDBERTable = DirectCast(Me.GetSafeChildTableProperties("SUBITEMSIDBER"), SUBITEMSIDBERView.SUBITEMSIDBERTable)
                        ' rowIndex is a position in this collection, not an IDX value. The two
                        ' agree only while the IDX values run 0, 1, 2 and so on in the order the
                        ' index returns the rows.
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' For example, with three rows, rowIndex 2 returns the third row. rowIndex
                        ' 3 returns Nothing unless ensureRow is True.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                        ElseIf ensureRow Then
                            Dim result As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow

                            ' Each pass adds one row and sets its IDX to the count before the add,
                            ' so new rows get consecutive IDX values after the existing ones. For
                            ' example, with one existing row and rowIndex 3, rows with IDX 1, 2
                            ' and 3 are added and the last one is returned. The exit test reads
                            ' rows.Count again after each AddRow, so the loop ends only if each
                            ' added row shows up in rows.
                            Do
                                ' A fresh row is made on each pass, so after the loop result
                                ' refers to the last row added.
                                result = DirectCast(innerTable.NewRow(), SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                                ' The new row's key is a fresh GUID in the "N" form: 32 hex
                                ' digits, no hyphens. It replaces the key InitRow put into the
                                ' row.
                                result.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY ties the row to this record. The index lookups above
                                ' query on it, so a row without it would not be found again here.
                                result.REFPKEY = Me.PKEY
                                result.IDX = rows.Count
                                innerTable.AddRow(result)
                            Loop Until rows.Count > rowIndex

                            ' Only the last row is returned. The gap rows before it keep just the
                            ' PKEY, REFPKEY and IDX values set in the loop.
                            Return result
                        Else
                            ' With ensureRow False this getter never adds rows, so reads built on
                            ' it leave the sub-item table unchanged.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Looks up sub-items by id. Rows are matched on both REFPKEY and IDDB. skipRows
                ''' picks the zero-based n-th match when the same id occurs more than once.
                ''' </summary>
                Default Public ReadOnly Property SUBITEMSIDBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow
                    Get
                        ' Same name lookup and DirectCast as the positional overload, so the same
                        ' InvalidCastException applies if another table type sits under
                        ' "SUBITEMSIDBER".
                        Dim innerTable As SUBITEMSIDBERView.SUBITEMSIDBERTable = DirectCast(Me.GetSafeChildTableProperties("SUBITEMSIDBER"), SUBITEMSIDBERView.SUBITEMSIDBERTable)
                        ' The key values are passed in the same order as the index columns: the
                        ' record key first, then the id.
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn, innerTable.IDDBColumn).Rows(Me.PKEY, id)

                        ' For example, with two rows for id "B", skipRows 1 returns the second.
                        ' skipRows 2 returns Nothing unless ensureRow is True.
                        If rows.Count > skipRows Then
                            Return DirectCast(rows(skipRows), SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                        ElseIf ensureRow Then
                            Dim result As SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow

                            ' All gap rows get the same IDDB. Their IDX counts only rows with this
                            ' id, not all sub-items of the record. For example, with no row for id
                            ' "A" yet and skipRows 2, three rows are added with IDDB "A" and IDX
                            ' 0, 1 and 2, and the last one is returned.
                            Do
                                ' As in the positional overload, each pass builds a new row and
                                ' gives it a fresh GUID key in place of the one InitRow set.
                                result = DirectCast(innerTable.NewRow(), SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                                result.PKEY = Guid.NewGuid.ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = rows.Count
                                ' IDDB is set before AddRow, so every added row carries the id and
                                ' can count toward rows, which holds only rows matching both
                                ' REFPKEY and IDDB.
                                result.IDDB = id
                                innerTable.AddRow(result)
                            Loop Until rows.Count > skipRows

                            Return result
                        Else
                            ' With ensureRow False a missing id reads as Nothing, and the sub-item
                            ' table is left as it was.
                            Return Nothing
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Returns all sub-item rows of this record, without filtering. Reading never
                ''' creates rows, unlike the ensureRow paths above.
                ''' </summary>
                Public ReadOnly Property SUBITEMSIDBER_Rows As IEnumerable(Of SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                    Get
                        ' Same single-column REFPKEY index as the positional overload of
                        ' SUBITEMSIDBER_Row. So the rows come in the order whose positions that
                        ' overload counts.
                        Dim innerTable As SUBITEMSIDBERView.SUBITEMSIDBERTable = DirectCast(Me.GetSafeChildTableProperties("SUBITEMSIDBER"), SUBITEMSIDBERView.SUBITEMSIDBERTable)
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' AsEnumerable(Of ...) gives the index rows typed as sub-item rows for
                        ' iteration.
                        Return rows.AsEnumerable(Of SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Returns only the rows whose IDDB equals id. Like the unfiltered form, it never
                ''' creates rows.
                ''' </summary>
                Public ReadOnly Property SUBITEMSIDBER_Rows(id As String) As IEnumerable(Of SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)
                    Get
                        Dim innerTable As SUBITEMSIDBERView.SUBITEMSIDBERTable = DirectCast(Me.GetSafeChildTableProperties("SUBITEMSIDBER"), SUBITEMSIDBERView.SUBITEMSIDBERTable)
                        ' Same two-column index as the id overload of SUBITEMSIDBER_Row, so these
                        ' are the rows its skipRows counts through.
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn, innerTable.IDDBColumn).Rows(Me.PKEY, id)

                        Return rows.AsEnumerable(Of SUBITEMSIDBERView.SUBITEMSIDBERTable.SUBITEMSIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' The getter uses ?. and gives Nothing when no row exists at index. The setter
                ''' creates missing rows first, so setting index 5 on an empty list adds six rows
                ''' and writes IDDB only on the last.
                ''' </summary>
                Public Property SUBITEMSId(index As Integer) As String
                    Get
                        ' An Integer argument picks the positional overload of the default
                        ' property, with ensureRow left at False.
                        Return Me.SUBITEMSIDBER_Row(index)?.IDDB
                    End Get
                    Set(value As String)
                        ' With ensureRow True the indexer does not return Nothing here, so the
                        ' IDDB assignment always has a row to write to.
                        Me.SUBITEMSIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Gives the VALUEDB of the skipRows-th row with this id. Reading a missing entry
                ''' returns Nothing. Writing one creates it, plus any earlier rows with the same id.
                ''' </summary>
                Public Property SUBITEMSEl(id As String, Optional skipRows As Integer = 0) As String
                    Get
                        ' skipRows is passed by name because the second parameter of the id
                        ' overload is ensureRow. Passing it by position would bind the number to
                        ' ensureRow instead.
                        Return Me.SUBITEMSIDBER_Row(id, skipRows:=skipRows)?.VALUEDB
                    End Get
                    Set(value As String)
                        ' Here ensureRow and skipRows are passed by position, in parameter order,
                        ' so True really is ensureRow.
                        Me.SUBITEMSIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Positional form of SUBITEMSEl. It addresses the same rows as SUBITEMSId, so
                ''' SUBITEMSEl(0) and SUBITEMSId(0) read and write one row.
                ''' </summary>
                Public Property SUBITEMSEl(index As Integer) As String
                    Get
                        ' Goes through the positional overload, so with no row at index the ?.
                        ' yields Nothing and nothing is created.
                        Return Me.SUBITEMSIDBER_Row(index)?.VALUEDB
                    End Get
                    Set(value As String)
                        Me.SUBITEMSIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Holds the single last-editor row. Unlike the sub-item accessors, this getter
                ''' always returns a row: if none exists it adds one. So just reading LastModifiedBy
                ''' or LastModifiedBy_DESC can add a row to the child table. If several rows share
                ''' this REFPKEY, only the first one found is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' The lookup by name and the index query run on every read; the row keeps
                        ' no reference to the child row it found.
                        Dim innerTable As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        ' Which row counts as first depends on the order in which the REFPKEY
                        ' index returns rows.
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' Nothing exists yet for this record, so the row is created with a
                            ' GUID key and linked through REFPKEY before it is returned.
                            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(innerTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' Both keys are set before AddRow, so the row already carries this
                            ' record's REFPKEY when the table receives it.
                            innerTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB holds the stored value. VALUE holds the text LastModifiedBy_DESC reads
                ''' back.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' On a record without an editor row, this read first adds one. It then
                        ' returns that row's VALUEDB, which is Nothing by the column default.
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates USERDATAENIDBER_Row once, so the comparison and both
                        ' writes go to one row, even when that call had to create it.
                        With Me.USERDATAENIDBER_Row
                            ' Both columns are written only when the comparison reports a change.
                            ' Assigning the current value again leaves VALUE as it was, even if
                            ' VALUE has since been given other text.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE gets the same raw string, so LastModifiedBy_DESC shows the
                                ' stored value until something else writes VALUE.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' VALUE is Nothing on a freshly added row. After a change through
                        ' LastModifiedBy, it holds the same string as VALUEDB.
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Follows the same pattern as USERDATAENIDBER_Row, for the author: reading adds a
                ''' row when none exists, and only the first match is used.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same steps as USERDATAENIDBER_Row, against the table registered as
                        ' "USERDATZUIDBER" and its REFPKEY index.
                        Dim innerTable As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' A missing author row is created with a GUID key and with REFPKEY set
                            ' to this record, before it is added and returned.
                            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(innerTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            innerTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Works like LastModifiedBy, but on the USERDATZUIDBER row, and Author_DESC reads
                ''' its VALUE.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Reading Author on a record without an author row adds one and returns
                        ' its VALUEDB, which is Nothing by default.
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With Me.USERDATZUIDBER_Row
                            ' As for LastModifiedBy, VALUEDB and VALUE are written together, and
                            ' only when the comparison reports a difference.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Gives the VALUE column, which the Author setter fills with the same raw
                        ' string as VALUEDB.
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Holds the icon row, created on first read like the other single-value rows. Only
                ''' the first row for this record is used.
                ''' </summary>
                Public ReadOnly Property ICON_Row As ICONTable.ICONRow
                    Get
                        ' Lookup by the name "ICON", the table CreateChildTables creates and the
                        ' FNCO_ICON relation targets.
                        Dim innerTable As ICONTable = DirectCast(Me.GetSafeChildTableProperties("ICON"), ICONTable)
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), ICONTable.ICONRow)
                        Else
                            ' A new icon row gets a GUID key and this record's PKEY as REFPKEY.
                            ' VALUE1 and the other value columns keep their default Nothing.
                            Dim result As ICONTable.ICONRow = DirectCast(innerTable.NewRow(), ICONTable.ICONRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            innerTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns VALUEDB, and ICON_DESC returns VALUE. Reading either one can
                ''' add an ICON row.
                ''' </summary>
                Public Property ICON As String
                    Get
                        ' Returns VALUEDB, the column FNCORowView shows under the caption "ICON".
                        Return Me.ICON_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With Me.ICON_Row
                            ' For example, if VALUEDB holds "A" and the comparison reports "A" as
                            ' equal, setting "A" writes nothing and VALUE1 stays. Setting "B"
                            ' writes "B" to VALUEDB and VALUE and clears VALUE1.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' VALUE1 belongs to the previous icon value, so it is cleared
                                ' whenever the icon changes. Assigning an unchanged value keeps
                                ' VALUE1.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property ICON_DESC As String
                    Get
                        ' VALUE is the column FNCORowView shows as "ICON_DESC".
                        Return Me.ICON_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Holds the parent-function row, created on first read and used as the first match
                ''' only.
                ''' </summary>
                Public ReadOnly Property RIBBONPARENTFUNC_Row As RIBBONPARENTFUNCTable.RIBBONPARENTFUNCRow
                    Get
                        ' Lookup by the name "RIBBONPARENTFUNC", the table the
                        ' FNCO_RIBBONPARENTFUNC relation targets.
                        Dim innerTable As RIBBONPARENTFUNCTable = DirectCast(Me.GetSafeChildTableProperties("RIBBONPARENTFUNC"), RIBBONPARENTFUNCTable)
                        Dim rows As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(Me.PKEY)

                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), RIBBONPARENTFUNCTable.RIBBONPARENTFUNCRow)
                        Else
                            ' Created with a GUID key and this record's REFPKEY, like the other
                            ' single-value rows, then added before it is returned.
                            Dim result As RIBBONPARENTFUNCTable.RIBBONPARENTFUNCRow = DirectCast(innerTable.NewRow(), RIBBONPARENTFUNCTable.RIBBONPARENTFUNCRow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            innerTable.AddRow(result)
                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Works like ICON, but nothing is cleared besides VALUEDB and VALUE, because this
                ''' table has no VALUE1 column.
                ''' </summary>
                Public Property RIBBONPARENTFUNC As String
                    Get
                        ' Returns VALUEDB, which FNCORowView shows under the caption
                        ' "RIBBONPARENTFUNC".
                        Return Me.RIBBONPARENTFUNC_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With Me.RIBBONPARENTFUNC_Row
                            ' A changed value overwrites VALUEDB and VALUE together, so the _DESC
                            ' text follows the raw value until something else writes VALUE.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property RIBBONPARENTFUNC_DESC As String
                    Get
                        ' VALUE is what FNCORowView shows as "RIBBONPARENTFUNC_DESC".
                        Return Me.RIBBONPARENTFUNC_Row.VALUE
                    End Get
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Child table read by FNCORow.LastModifiedBy. FNCORow uses only the first row per REFPKEY
        ''' and only its VALUEDB and VALUE columns.
        ''' </summary>
        Public Class USERDATAENIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone in this file. It passes just the table name, with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' CreateChildTables passes the FNCOTable under construction here, so this table is
            ''' created with that table as its parent.
            ''' </summary>
            Public Sub New(parentTable As FNCOTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clones start from the parameterless constructor, so a clone has its columns but
                ' no parent table from a constructor; InitClone supplies the rest.
                Return MyBase.InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Thirteen columns in a fixed order: PKEY, REFPKEY, IDX, five ID columns, then five
            ''' VALUE columns ending with VALUEDB.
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
            ''' A child row starts with RowIdentifier as its key. The FNCORow accessors overwrite it
            ''' with a GUID right after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Creates the typed row and gives it RowIdentifier as its key through InitRow,
                ' before any caller sets keys.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.value
                End Get
            End Property

            ''' <summary>
            ''' Only PKEY is flagged IsPKey. REFPKEY is an ordinary column whose values the
            ''' FNCO_USERDATAENIDBER relation pairs with FNCOTable.PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' IDX defaults to 0. FNCORow never sets IDX on this table, since it works with only
            ''' one row per record.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed access to one editor row. Each property casts _container to
            ''' USERDATAENIDBERTable and goes through the matching column field.
            ''' </summary>
            Public Class USERDATAENIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY holds the PKEY of the owning FNCO record. FNCORow.USERDATAENIDBER_Row
                ''' sets it once, when it creates the row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what FNCORow.LastModifiedBy_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what FNCORow.LastModifiedBy returns and compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table read by FNCORow.Author, with the same layout and first-row-only use as
        ''' USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone. It passes only the table name "USERDATZUIDBER".
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from CreateChildTables with the FNCOTable being built as parent.
            ''' </summary>
            Public Sub New(parentTable As FNCOTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Same thirteen columns in the same order as USERDATAENIDBERTable.AddColumns.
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
            ''' Works like USERDATAENIDBERTable.InitRow: the accessors in FNCORow overwrite this key
            ''' with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' PKEY starts as RowIdentifier until the accessor overwrites it.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.value
                End Get
            End Property

            ''' <summary>
            ''' PKEY is the key. REFPKEY links to FNCOTable.PKEY through the FNCO_USERDATZUIDBER
            ''' relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed author row with the same properties as USERDATAENIDBERRow, cast against
            ''' USERDATZUIDBERTable instead.
            ''' </summary>
            Public Class USERDATZUIDBERRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Set once by FNCORow.USERDATZUIDBER_Row, to the PKEY the record had at that
                ''' moment.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what FNCORow.Author_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what FNCORow.Author returns and compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Icon child table. It is the only child table here with a VALUE1 column, which
        ''' FNCORow.ICON clears on change.
        ''' </summary>
        Public Class ICONTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone. It passes only the table name "ICON".
            ''' </summary>
            Protected Sub New()
                MyBase.New("ICON")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from CreateChildTables with the FNCOTable being built as parent.
            ''' </summary>
            Public Sub New(parentTable As FNCOTable)
                MyBase.New("ICON", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ICONTable)
            End Function

            ''' <summary>
            ''' Nine columns: the eight shared with RIBBONPARENTFUNCTable, in the same order, then
            ''' VALUE1.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
                ' VALUE1 is added last, so it takes the highest column position in this table.
                Me.Columns.Add(VALUE1Column)
                ' In this file, the "ColFunction" entry is set only on VALUE1, and only after the
                ' column has been added.
                VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            End Sub

            ''' <summary>
            ''' The initial RowIdentifier key is replaced with a GUID when FNCORow.ICON_Row creates
            ''' the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ICONRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ICONRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.value
                End Get
            End Property

            ''' <summary>
            ''' PKEY is the key. REFPKEY links to FNCOTable.PKEY through the FNCO_ICON relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 defaults to Nothing like the other text columns, and FNCORow.ICON sets it
            ''' back to Nothing on every change of the icon value.
            ''' </summary>
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Typed icon row. Each property casts _container to ICONTable.
            ''' </summary>
            Public Class ICONRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ICONTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, ICONTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, ICONTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the text FNCORow.ICON_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is compared and written by FNCORow.ICON.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Within this file, FNCORow only ever writes Nothing here. Other values arrive
                ''' through this setter or through FNCORowView.ICON_VALUE1.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ICONTable).VALUE1Column)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, ICONTable).VALUE1Column, value)
                    End Set
                End Property
            End Class
        End Class

        ''' <summary>
        ''' Parent-function child table. Its columns match ICONTable's except that it has no VALUE1.
        ''' </summary>
        Public Class RIBBONPARENTFUNCTable

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Used by Clone. It passes only the table name "RIBBONPARENTFUNC".
            ''' </summary>
            Protected Sub New()
                MyBase.New("RIBBONPARENTFUNC")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from CreateChildTables with the FNCOTable being built as parent.
            ''' </summary>
            Public Sub New(parentTable As FNCOTable)
                MyBase.New("RIBBONPARENTFUNC", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New RIBBONPARENTFUNCTable)
            End Function

            ''' <summary>
            ''' Eight columns, in the same order as the first eight of ICONTable.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The initial RowIdentifier key is replaced with a GUID when
            ''' FNCORow.RIBBONPARENTFUNC_Row creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New RIBBONPARENTFUNCRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(RIBBONPARENTFUNCRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.value
                End Get
            End Property

            ''' <summary>
            ''' PKEY is the key. REFPKEY links to FNCOTable.PKEY through the FNCO_RIBBONPARENTFUNC
            ''' relation.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Typed parent-function row. Each property casts _container to RIBBONPARENTFUNCTable.
            ''' </summary>
            Public Class RIBBONPARENTFUNCRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As RIBBONPARENTFUNCTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, RIBBONPARENTFUNCTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is the text FNCORow.RIBBONPARENTFUNC_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is compared and written by FNCORow.RIBBONPARENTFUNC.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        Me.Set(DirectCast(Me._container, RIBBONPARENTFUNCTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Flattened row of FNCOView. DisplayName supplies each property's caption. Every property
        ''' casts _container to FNCOView, so an instance only works inside an FNCOView.
        ''' </summary>
        Public Class FNCORowView
            Inherits ModelRowView

            ''' <summary>
            ''' Get(Of String) and Set(Of String) take the view column, which CreateColumns built
            ''' over FNCOTable.BEZEICHNUNGColumn. The DisplayName drops the "FNCO_" prefix of the
            ''' property name.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")> Public Property FNCO_BEZEICHNUNG As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' For every FNCO property the DisplayName caption equals the source column name in
            ''' FNCOTable.
            ''' </summary>
            <DisplayName("BUTTONTYPE")> Public Property FNCO_BUTTONTYPE As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_BUTTONTYPEColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_BUTTONTYPEColumn, value)
                End Set
            End Property
            <DisplayName("CALLFUNCTION")> Public Property FNCO_CALLFUNCTION As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_CALLFUNCTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_CALLFUNCTIONColumn, value)
                End Set
            End Property
            <DisplayName("DESCRIPTION")> Public Property FNCO_DESCRIPTION As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_DESCRIPTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_DESCRIPTIONColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' EAMODESENABLED is Double in the view, as in FNCOTable, so the explicit Set(Of
            ''' Double) matches the column type.
            ''' </summary>
            <DisplayName("EAMODESENABLED")> Public Property FNCO_EAMODESENABLED As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, FNCOView).FNCO_EAMODESENABLEDColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, FNCOView).FNCO_EAMODESENABLEDColumn, value)
                End Set
            End Property
            <DisplayName("EAMODESVISIBLE")> Public Property FNCO_EAMODESVISIBLE As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, FNCOView).FNCO_EAMODESVISIBLEColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, FNCOView).FNCO_EAMODESVISIBLEColumn, value)
                End Set
            End Property
            <DisplayName("ICONINDEX")> Public Property FNCO_ICONINDEX As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, FNCOView).FNCO_ICONINDEXColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, FNCOView).FNCO_ICONINDEXColumn, value)
                End Set
            End Property
            <DisplayName("ICONSOURCE")> Public Property FNCO_ICONSOURCE As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, FNCOView).FNCO_ICONSOURCEColumn)
                End Get
                Set(value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, FNCOView).FNCO_ICONSOURCEColumn, value)
                End Set
            End Property
            <DisplayName("ISCONTAINER")> Public Property FNCO_ISCONTAINER As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_ISCONTAINERColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_ISCONTAINERColumn, value)
                End Set
            End Property
            <DisplayName("ISMULTICONTAINER")> Public Property FNCO_ISMULTICONTAINER As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_ISMULTICONTAINERColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_ISMULTICONTAINERColumn, value)
                End Set
            End Property
            <DisplayName("LARGEICON")> Public Property FNCO_LARGEICON As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_LARGEICONColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_LARGEICONColumn, value)
                End Set
            End Property
            <DisplayName("OPENCONTAINERFUNCTION")> Public Property FNCO_OPENCONTAINERFUNCTION As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_OPENCONTAINERFUNCTIONColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_OPENCONTAINERFUNCTIONColumn, value)
                End Set
            End Property
            <DisplayName("PARAMS")> Public Property FNCO_PARAMS As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_PARAMSColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_PARAMSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The key can be written through the view too. Child rows refer to it through the
            ''' REFPKEY value they got when they were created.
            ''' </summary>
            <DisplayName("PKEY")> Public Property FNCO_PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_PKEYColumn, value)
                End Set
            End Property
            <DisplayName("SHORTCUT")> Public Property FNCO_SHORTCUT As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_SHORTCUTColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_SHORTCUTColumn, value)
                End Set
            End Property
            <DisplayName("SHOWCAPTION")> Public Property FNCO_SHOWCAPTION As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_SHOWCAPTIONColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_SHOWCAPTIONColumn, value)
                End Set
            End Property
            <DisplayName("SMALLICON")> Public Property FNCO_SMALLICON As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_SMALLICONColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, FNCOView).FNCO_SMALLICONColumn, value)
                End Set
            End Property
            <DisplayName("TOOLTIP")> Public Property FNCO_TOOLTIP As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).FNCO_TOOLTIPColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).FNCO_TOOLTIPColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The captions follow FNCORow's naming. FNCORow.ICON reads VALUEDB and ICON_DESC reads
            ''' VALUE, so here VALUEDB is shown as "ICON" and VALUE as "ICON_DESC".
            ''' </summary>
            <DisplayName("ICON_DESC")> Public Property ICON_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writing here sets VALUE alone. VALUEDB, which FNCORow.ICON reads, keeps its
                    ' content.
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This column exists only for the icon. FNCORow.ICON clears it whenever the icon value
            ''' changes.
            ''' </summary>
            <DisplayName("ICON_VALUE1")> Public Property ICON_VALUE1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUE1Column)
                End Get
                Set(value As String)
                    ' A value written here stays until a change through the FNCORow.ICON setter
                    ' sets it back to Nothing.
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "ICON"; this is the column FNCORow.ICON reads and writes.
            ''' </summary>
            <DisplayName("ICON")> Public Property ICON_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Writing here sets VALUEDB alone. VALUE is not copied and VALUE1 is not
                    ' cleared, unlike the FNCORow.ICON setter.
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ICON_VALUEFIC, ICON_VALUEINFOCONDPARAM and ICON_VALUEQMODE are captioned with their
            ''' view names, since FNCORow has no named accessor for these columns.
            ''' </summary>
            <DisplayName("ICON_VALUEFIC")> Public Property ICON_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("ICON_VALUEINFOCONDPARAM")> Public Property ICON_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <DisplayName("ICON_VALUEQMODE")> Public Property ICON_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).ICON_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Same captioning as for the icon: VALUE is shown as the _DESC text and VALUEDB
            ''' (below) as "RIBBONPARENTFUNC".
            ''' </summary>
            <DisplayName("RIBBONPARENTFUNC_DESC")> Public Property RIBBONPARENTFUNC_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEColumn)
                End Get
                Set(value As String)
                    ' Writes VALUE only, so RIBBONPARENTFUNC_VALUEDB keeps its content.
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "RIBBONPARENTFUNC"; this is the column FNCORow.RIBBONPARENTFUNC reads and
            ''' writes.
            ''' </summary>
            <DisplayName("RIBBONPARENTFUNC")> Public Property RIBBONPARENTFUNC_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEDBColumn)
                End Get
                Set(value As String)
                    ' Sets VALUEDB alone. VALUE is not copied as the FNCORow.RIBBONPARENTFUNC
                    ' setter does.
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEDBColumn, value)
                End Set
            End Property
            <DisplayName("RIBBONPARENTFUNC_VALUEFIC")> Public Property RIBBONPARENTFUNC_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEFICColumn, value)
                End Set
            End Property
            <DisplayName("RIBBONPARENTFUNC_VALUEINFOCONDPARAM")> Public Property RIBBONPARENTFUNC_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The last property corresponds to the last view column CreateColumns adds.
            ''' </summary>
            <DisplayName("RIBBONPARENTFUNC_VALUEQMODE")> Public Property RIBBONPARENTFUNC_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(Me._container, FNCOView).RIBBONPARENTFUNC_VALUEQMODEColumn, value)
                End Set
            End Property
        End Class
    End Class
End Namespace
