' Typed data model for IDSF records and the child data attached to them. IDSFView is a flat view
' whose columns mirror IDSF's own columns plus the values of its DOCTYPE child, and IDSFRowView
' exposes those view columns as display-named properties. IDSFTable defines the IDSF columns; its
' document constructor also creates twelve child tables and relates each child's REFPKEY to
' IDSF.PKEY. IDSFRow reaches child rows through an index on REFPKEY and can create missing ones
' with GUID keys on request. The three child tables nested in IDSFView hold DOCTYPE and the two
' user records, each read through its first row per parent.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Extension.Collections.Generic

Imports PatConstants

#Region "Views"
Namespace BaseTypes.P6.IDSF
Partial Public Class IDSFView
    Inherits ObroFen.Data.Specialized.ModelView

    ' Column Vars
    Protected _IDSF_ATTENTIONDATEColumn As ModelColumn(Of Date, Date)
    ''' <summary>
    ''' These fields hold the view's columns. In this class they are assigned only in CreateColumns,
    ''' so each field, and the getter that returns it, stays Nothing until that override has run.
    ''' Each field pairs a view-level name, prefixed with its source table name, with one column of
    ''' IDSFTable or DOCTYPETable.
    ''' </summary>
    Protected _IDSF_BEMERKColumn As ModelColumn(Of String, String)
    Protected _IDSF_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _IDSF_DATUMÄN1Column As ModelColumn(Of Date, Date)
    Protected _IDSF_DATUMÄN2Column As ModelColumn(Of Date, Date)
    Protected _IDSF_DATUMÄN3Column As ModelColumn(Of Date, Date)
    Protected _IDSF_DATUMZUColumn As ModelColumn(Of Date, Date)
    Protected _IDSF_DOCDATEColumn As ModelColumn(Of Date, Date)
    Protected _IDSF_FILINGDATEColumn As ModelColumn(Of Date, Date)
    Protected _IDSF_INCLTRANSLATIONColumn As ModelColumn(Of Integer, Integer)
    Protected _IDSF_ISLITERATURColumn As ModelColumn(Of Integer, Integer)
    Protected _IDSF_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
    Protected _IDSF_ISPATSCHRIFTColumn As ModelColumn(Of Integer, Integer)
    Protected _IDSF_NUMMERColumn As ModelColumn(Of String, String)
    Protected _IDSF_PKEYColumn As ModelColumn(Of String, String)
    Protected _IDSF_PRIODATEColumn As ModelColumn(Of Date, Date)
    Protected _IDSF_PUBLICATIONDATEColumn As ModelColumn(Of Date, Date)
    Protected _IDSF_USERÄN1Column As ModelColumn(Of String, String)
    Protected _IDSF_USERÄN2Column As ModelColumn(Of String, String)
    Protected _IDSF_USERÄN3Column As ModelColumn(Of String, String)
    Protected _IDSF_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The DOCTYPE_ columns come from the DOCTYPE child table, not from IDSF. CreateColumns binds
    ''' them to DOCTYPETable columns, which lets a view row carry the child's values next to the
    ''' IDSF ones.
    ''' </summary>
    Protected _DOCTYPE_VALUEColumn As ModelColumn(Of String, String)
    Protected _DOCTYPE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DOCTYPE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DOCTYPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DOCTYPE_VALUEQMODEColumn As ModelColumn(Of String, String)

    ' Columns
    ''' <summary>Columns  "IDSF_ATTENTIONDATE"  IDSF.ATTENTIONDATE      
    ''' Remarks :  bis notwendig(ATTENTIONDATE = DATUMÄN1 - ATTSTARTOFFSET in tage) </summary>
    Public ReadOnly Property IDSF_ATTENTIONDATEColumn() As ModelColumn(Of Date, Date)
        Get
            ' Every column property here only hands out a field built in CreateColumns.
            ' IDSFRowView reads and writes each value by passing the matching property to its
            ' row's Get and Set, so renaming or retyping one of these breaks the row view property
            ' that uses it.
            Return _IDSF_ATTENTIONDATEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_BEMERK"  IDSF.BEMERK      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_BEMERKColumn() As ModelColumn(Of String, String)
        Get
            Return _IDSF_BEMERKColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_BEZEICHNUNG"  IDSF.BEZEICHNUNG      
    ''' Remarks :  Ausgabe bei Druck und Anzeige - wird bei Verfahrensaufruf gefüllt(VerfahrensText) </summary>
    Public ReadOnly Property IDSF_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _IDSF_BEZEICHNUNGColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_DATUMÄN1"  IDSF.DATUMÄN1      
    ''' Remarks :  letztes Änderungsdatum() </summary>
    Public ReadOnly Property IDSF_DATUMÄN1Column() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_DATUMÄN1Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_DATUMÄN2"  IDSF.DATUMÄN2      
    ''' Remarks :  vorletztes Änderungsdatum() </summary>
    Public ReadOnly Property IDSF_DATUMÄN2Column() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_DATUMÄN2Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_DATUMÄN3"  IDSF.DATUMÄN3      
    ''' Remarks :  vor Vorvorletztem Änderungsdatum() </summary>
    Public ReadOnly Property IDSF_DATUMÄN3Column() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_DATUMZU"  IDSF.DATUMZU      
    ''' Remarks :  Anlagedatum() </summary>
    Public ReadOnly Property IDSF_DATUMZUColumn() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_DATUMZUColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_DOCDATE"  IDSF.DOCDATE      
    ''' Remarks :  Druckdatum() </summary>
    Public ReadOnly Property IDSF_DOCDATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_DOCDATEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_FILINGDATE"  IDSF.FILINGDATE      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_FILINGDATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_FILINGDATEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_INCLTRANSLATION"  IDSF.INCLTRANSLATION      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_INCLTRANSLATIONColumn() As ModelColumn(Of Integer, Integer)
        Get
            ' The Integer view columns pair with the Integer columns of IDSFTable. Every view
            ' column in this class uses the same type for both type arguments of ModelColumn, so
            ' no conversion happens between the view and the source.
            Return _IDSF_INCLTRANSLATIONColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_ISLITERATUR"  IDSF.ISLITERATUR      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_ISLITERATURColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _IDSF_ISLITERATURColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_ISMUSTERMASKE"  IDSF.ISMUSTERMASKE      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_ISMUSTERMASKEColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _IDSF_ISMUSTERMASKEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_ISPATSCHRIFT"  IDSF.ISPATSCHRIFT      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_ISPATSCHRIFTColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return _IDSF_ISPATSCHRIFTColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_NUMMER"  IDSF.NUMMER      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_NUMMERColumn() As ModelColumn(Of String, String)
        Get
            Return _IDSF_NUMMERColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_PKEY"  IDSF.PKEY      
    ''' Remarks :  PRIMARY Key IDSF(VERFAHRENSKEY) </summary>
    Public ReadOnly Property IDSF_PKEYColumn() As ModelColumn(Of String, String)
        Get
            ' Bound to IDSFTable.PKEYColumn, the only IDSF column flagged IsPKey. The relations
            ' built in IDSFTable match each child's REFPKEY against this value.
            Return _IDSF_PKEYColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_PRIODATE"  IDSF.PRIODATE      
    ''' Remarks :  Prioritätsdatum() </summary>
    Public ReadOnly Property IDSF_PRIODATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_PRIODATEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_PUBLICATIONDATE"  IDSF.PUBLICATIONDATE      
    ''' Remarks :  </summary>
    Public ReadOnly Property IDSF_PUBLICATIONDATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _IDSF_PUBLICATIONDATEColumn
        End Get
    End Property
    ''' <summary>Column  "IDSF_USERÄN1"  IDSF.USERÄN1      
    ''' Remarks :  letzter Bearbeiter() </summary>
    Public ReadOnly Property IDSF_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return _IDSF_USERÄN1Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_USERÄN2"  IDSF.USERÄN2      
    ''' Remarks :  vorletzer Bearbeiter() </summary>
    Public ReadOnly Property IDSF_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return _IDSF_USERÄN2Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_USERÄN3"  IDSF.USERÄN3      
    ''' Remarks :  vor-vorletzer Bearbeiter() </summary>
    Public ReadOnly Property IDSF_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return _IDSF_USERÄN3Column
        End Get
    End Property
    ''' <summary>Column  "IDSF_USERZU"  IDSF.USERZU      
    ''' Remarks :  Erstbearbeiter() </summary>
    Public ReadOnly Property IDSF_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return _IDSF_USERZUColumn
        End Get
    End Property
    ''' <summary>Column  "DOCTYPE_VALUE"  DOCTYPE.VALUE      
    ''' Remarks :  Bezeichnung(/50) </summary>
    Public ReadOnly Property DOCTYPE_VALUEColumn() As ModelColumn(Of String, String)
        Get
            ' IDSFRowView shows this column under the display name DOCTYPE_DESC. That name lines
            ' up with IDSFRow.DOCTYPE_DESC, which also returns the DOCTYPE row's VALUE.
            Return _DOCTYPE_VALUEColumn
        End Get
    End Property
    ''' <summary>Column  "DOCTYPE_VALUEDB"  DOCTYPE.VALUEDB      
    ''' Remarks :  DB-Wert(To 6s für Patinfo 2 Ziffern für Typ, 3 Dateityp, 1 Blattart(flat-mono-A4).) </summary>
    Public ReadOnly Property DOCTYPE_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            ' IDSFRowView shows this column under the display name DOCTYPE. That name matches
            ' IDSFRow.DOCTYPE, which reads and compares the same VALUEDB column.
            Return _DOCTYPE_VALUEDBColumn
        End Get
    End Property
    ''' <summary>Column  "DOCTYPE_VALUEFIC"  DOCTYPE.VALUEFIC      
    ''' Remarks :  FIC-Wert(4 Zeichen = Typ, Dateityp, blattart) </summary>
    Public ReadOnly Property DOCTYPE_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _DOCTYPE_VALUEFICColumn
        End Get
    End Property
    ''' <summary>Column  "DOCTYPE_VALUEINFOCONDPARAM"  DOCTYPE.VALUEINFOCONDPARAM      
    ''' Remarks :  InfoCond Parameter() </summary>
    Public ReadOnly Property DOCTYPE_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _DOCTYPE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>Column  "DOCTYPE_VALUEQMODE"  DOCTYPE.VALUEQMODE      
    ''' Remarks :  Querymode(erot, wite) </summary>
    Public ReadOnly Property DOCTYPE_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _DOCTYPE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Builds the view from a document by wrapping the document in a new IDSFTable. That table
    ''' constructor is the one that creates all twelve child tables and their relations, so this
    ''' path yields a fully linked table.
    ''' </summary>
    Public Sub New(ByVal document As IDSFDocument)
        MyClass.New(New IDSFTable(document))
    End Sub
    ''' <summary>
    ''' Wraps an existing IDSF table under the view name IDSF. The table keeps whatever children and
    ''' relations it was built with. A table made by Clone gets none of them from the protected
    ''' IDSFTable constructor.
    ''' </summary>
    Public Sub New(ByVal mt As IDSFTable)
        MyBase.New("IDSF", mt)
    End Sub
    ''' <summary>
    ''' Builds the view as a child of an IDSF row view through the given relation. The base class
    ''' receives the parent row and the relation, and the same view name IDSF is passed as in the
    ''' other constructors.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ModelRelation)
        MyBase.New("IDSF", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the previous constructor, but it starts from a plain IDSFRow instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ModelRelation)
        MyBase.New("IDSF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Binds each view column to its source column: the IDSF_ columns to IDSFTable and the DOCTYPE_
    ''' columns to DOCTYPETable. Each column is added to Columns right after it is created. The
    ''' lookups need tables stored in _tables under the keys IDSF and DOCTYPE. Each entry is
    ''' converted to the typed table on assignment, so an entry of another type fails there with a
    ''' cast error.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Init Tables
        Dim _IDSF As IDSFView.IDSFTable = _tables("IDSF")
        Dim _DOCTYPE As DOCTYPETable = _tables("DOCTYPE")

        ' Init Columns
        _IDSF_ATTENTIONDATEColumn = New ModelColumn(Of Date, Date)("IDSF_ATTENTIONDATE", _
                                               _IDSF.ATTENTIONDATEColumn)
        ' View columns are added in alphabetical order of their source column, with the DOCTYPE
        ' group last and also alphabetical. This is not the order used in IDSFTable.AddColumns, so
        ' positions in the two Columns collections differ.
        Columns.Add(_IDSF_ATTENTIONDATEColumn)

        _IDSF_BEMERKColumn = New ModelColumn(Of String, String)("IDSF_BEMERK", _
                                               _IDSF.BEMERKColumn)
        Columns.Add(_IDSF_BEMERKColumn)

        _IDSF_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("IDSF_BEZEICHNUNG", _
                                               _IDSF.BEZEICHNUNGColumn)
        Columns.Add(_IDSF_BEZEICHNUNGColumn)

        _IDSF_DATUMÄN1Column = New ModelColumn(Of Date, Date)("IDSF_DATUMÄN1", _
                                               _IDSF.DATUMÄN1Column)
        Columns.Add(_IDSF_DATUMÄN1Column)

        _IDSF_DATUMÄN2Column = New ModelColumn(Of Date, Date)("IDSF_DATUMÄN2", _
                                               _IDSF.DATUMÄN2Column)
        Columns.Add(_IDSF_DATUMÄN2Column)

        _IDSF_DATUMÄN3Column = New ModelColumn(Of Date, Date)("IDSF_DATUMÄN3", _
                                               _IDSF.DATUMÄN3Column)
        Columns.Add(_IDSF_DATUMÄN3Column)

        _IDSF_DATUMZUColumn = New ModelColumn(Of Date, Date)("IDSF_DATUMZU", _
                                               _IDSF.DATUMZUColumn)
        Columns.Add(_IDSF_DATUMZUColumn)

        _IDSF_DOCDATEColumn = New ModelColumn(Of Date, Date)("IDSF_DOCDATE", _
                                               _IDSF.DOCDATEColumn)
        Columns.Add(_IDSF_DOCDATEColumn)

        _IDSF_FILINGDATEColumn = New ModelColumn(Of Date, Date)("IDSF_FILINGDATE", _
                                               _IDSF.FILINGDATEColumn)
        Columns.Add(_IDSF_FILINGDATEColumn)

        _IDSF_INCLTRANSLATIONColumn = New ModelColumn(Of Integer, Integer)("IDSF_INCLTRANSLATION", _
                                               _IDSF.INCLTRANSLATIONColumn)
        Columns.Add(_IDSF_INCLTRANSLATIONColumn)

        _IDSF_ISLITERATURColumn = New ModelColumn(Of Integer, Integer)("IDSF_ISLITERATUR", _
                                               _IDSF.ISLITERATURColumn)
        Columns.Add(_IDSF_ISLITERATURColumn)

        _IDSF_ISMUSTERMASKEColumn = New ModelColumn(Of Integer, Integer)("IDSF_ISMUSTERMASKE", _
                                               _IDSF.ISMUSTERMASKEColumn)
        Columns.Add(_IDSF_ISMUSTERMASKEColumn)

        _IDSF_ISPATSCHRIFTColumn = New ModelColumn(Of Integer, Integer)("IDSF_ISPATSCHRIFT", _
                                               _IDSF.ISPATSCHRIFTColumn)
        Columns.Add(_IDSF_ISPATSCHRIFTColumn)

        _IDSF_NUMMERColumn = New ModelColumn(Of String, String)("IDSF_NUMMER", _
                                               _IDSF.NUMMERColumn)
        Columns.Add(_IDSF_NUMMERColumn)

        _IDSF_PKEYColumn = New ModelColumn(Of String, String)("IDSF_PKEY", _
                                               _IDSF.PKEYColumn)
        Columns.Add(_IDSF_PKEYColumn)

        _IDSF_PRIODATEColumn = New ModelColumn(Of Date, Date)("IDSF_PRIODATE", _
                                               _IDSF.PRIODATEColumn)
        Columns.Add(_IDSF_PRIODATEColumn)

        _IDSF_PUBLICATIONDATEColumn = New ModelColumn(Of Date, Date)("IDSF_PUBLICATIONDATE", _
                                               _IDSF.PUBLICATIONDATEColumn)
        Columns.Add(_IDSF_PUBLICATIONDATEColumn)

        _IDSF_USERÄN1Column = New ModelColumn(Of String, String)("IDSF_USERÄN1", _
                                               _IDSF.USERÄN1Column)
        Columns.Add(_IDSF_USERÄN1Column)

        _IDSF_USERÄN2Column = New ModelColumn(Of String, String)("IDSF_USERÄN2", _
                                               _IDSF.USERÄN2Column)
        Columns.Add(_IDSF_USERÄN2Column)

        _IDSF_USERÄN3Column = New ModelColumn(Of String, String)("IDSF_USERÄN3", _
                                               _IDSF.USERÄN3Column)
        Columns.Add(_IDSF_USERÄN3Column)

        _IDSF_USERZUColumn = New ModelColumn(Of String, String)("IDSF_USERZU", _
                                               _IDSF.USERZUColumn)
        Columns.Add(_IDSF_USERZUColumn)

        ' From here the source is the DOCTYPE table. Of its columns, VALUEDB and VALUE are the
        ' pair that IDSFRow's DOCTYPE setter writes together.
        _DOCTYPE_VALUEColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUE", _
                                               _DOCTYPE.VALUEColumn)
        Columns.Add(_DOCTYPE_VALUEColumn)

        _DOCTYPE_VALUEDBColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEDB", _
                                               _DOCTYPE.VALUEDBColumn)
        Columns.Add(_DOCTYPE_VALUEDBColumn)

        _DOCTYPE_VALUEFICColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEFIC", _
                                               _DOCTYPE.VALUEFICColumn)
        Columns.Add(_DOCTYPE_VALUEFICColumn)

        _DOCTYPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEINFOCONDPARAM", _
                                               _DOCTYPE.VALUEINFOCONDPARAMColumn)
        Columns.Add(_DOCTYPE_VALUEINFOCONDPARAMColumn)

        _DOCTYPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("DOCTYPE_VALUEQMODE", _
                                               _DOCTYPE.VALUEQMODEColumn)
        Columns.Add(_DOCTYPE_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' Wraps the inner row in an IDSFRowView, whose properties read through this view's columns.
    ''' RowType below reports the same class, so the two must be changed together.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New IDSFView.IDSFRowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(IDSFView.IDSFRowView)
        End Get
    End Property

    ' Table IDSF
    Public Class IDSFTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ' Column Vars
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' These fields are public and read-only, each assigned once in whichever constructor runs.
        ''' IDSFRow's properties reach them by casting the row's container to IDSFTable, so the
        ''' accessors only work on rows owned by this table type.
        ''' </summary>
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly NUMMERColumn As ModelColumn(Of String)
        Public ReadOnly ISPATSCHRIFTColumn As ModelColumn(Of Integer)
        Public ReadOnly ISLITERATURColumn As ModelColumn(Of Integer)
        Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Integer)
        Public ReadOnly BEMERKColumn As ModelColumn(Of String)
        Public ReadOnly DOCDATEColumn As ModelColumn(Of Date)
        Public ReadOnly ATTENTIONDATEColumn As ModelColumn(Of Date)
        Public ReadOnly PRIODATEColumn As ModelColumn(Of Date)
        Public ReadOnly FILINGDATEColumn As ModelColumn(Of Date)
        Public ReadOnly PUBLICATIONDATEColumn As ModelColumn(Of Date)
        Public ReadOnly INCLTRANSLATIONColumn As ModelColumn(Of Integer)

        ' columns Init
        Protected Sub New()
            ' This is the constructor Clone uses. It creates and adds the same 21 columns as the
            ' document constructor, but it creates no child tables and no relations, and it passes
            ' no document to the base.
            MyBase.New("IDSF")
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
            ' String columns get Nothing as second argument, Date columns get Date.MinValue and
            ' Integer columns get 0. The document constructor repeats this list, so a column
            ' change here must be copied there as well.
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            NUMMERColumn = New ModelColumn(Of String)("NUMMER", Nothing)
            ISPATSCHRIFTColumn = New ModelColumn(Of Integer)("ISPATSCHRIFT", 0)
            ISLITERATURColumn = New ModelColumn(Of Integer)("ISLITERATUR", 0)
            ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
            BEMERKColumn = New ModelColumn(Of String)("BEMERK", Nothing)
            DOCDATEColumn = New ModelColumn(Of Date)("DOCDATE", Date.MinValue)
            ATTENTIONDATEColumn = New ModelColumn(Of Date)("ATTENTIONDATE", Date.MinValue)
            PRIODATEColumn = New ModelColumn(Of Date)("PRIODATE", Date.MinValue)
            FILINGDATEColumn = New ModelColumn(Of Date)("FILINGDATE", Date.MinValue)
            PUBLICATIONDATEColumn = New ModelColumn(Of Date)("PUBLICATIONDATE", Date.MinValue)
            INCLTRANSLATIONColumn = New ModelColumn(Of Integer)("INCLTRANSLATION", 0)
            ' Columns are added before InitClass is called, the same order the document
            ' constructor keeps. Calling InitClass earlier would run it while Columns is still
            ' empty.
            AddColumns()
            InitClass()
        End Sub


        ''' <summary>
        ''' Full constructor, which runs in this order: columns, then child tables, then relations,
        ''' then InitClass. The relations look up each child's REFPKEY column by table name, so
        ''' CreateChildTables has to run before them.
        ''' </summary>
        Public Sub New(ByVal document As IDSFDocument)
            MyBase.New("IDSF", document)
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            NUMMERColumn = New ModelColumn(Of String)("NUMMER", Nothing)
            ISPATSCHRIFTColumn = New ModelColumn(Of Integer)("ISPATSCHRIFT", 0)
            ISLITERATURColumn = New ModelColumn(Of Integer)("ISLITERATUR", 0)
            ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0)
            BEMERKColumn = New ModelColumn(Of String)("BEMERK", Nothing)
            DOCDATEColumn = New ModelColumn(Of Date)("DOCDATE", Date.MinValue)
            ATTENTIONDATEColumn = New ModelColumn(Of Date)("ATTENTIONDATE", Date.MinValue)
            PRIODATEColumn = New ModelColumn(Of Date)("PRIODATE", Date.MinValue)
            FILINGDATEColumn = New ModelColumn(Of Date)("FILINGDATE", Date.MinValue)
            PUBLICATIONDATEColumn = New ModelColumn(Of Date)("PUBLICATIONDATE", Date.MinValue)
            INCLTRANSLATIONColumn = New ModelColumn(Of Integer)("INCLTRANSLATION", 0)

            ' AddColumns must come before the relations because each CreateRelation call reads
            ' Columns("PKEY") from this table's column list.
            AddColumns()

            ' create Child Tables
            CreateChildTables()

            ' create Relations
            CreateRelation("IDSF_BV_GERVBER", Columns("PKEY"), Column("BV_GERVBER", "REFPKEY"), True)
            ' Every relation pairs this table's PKEY with a child's REFPKEY and is named IDSF_
            ' followed by the child table name. The child accessors in IDSFRow query an index on
            ' that same REFPKEY column with the parent's PKEY.
            CreateRelation("IDSF_BV_UZBER", Columns("PKEY"), Column("BV_UZBER", "REFPKEY"), True)
            CreateRelation("IDSF_BV_VUZBER", Columns("PKEY"), Column("BV_VUZBER", "REFPKEY"), True)
            CreateRelation("IDSF_FEGRU", Columns("PKEY"), Column("FEGRU", "REFPKEY"), True)
            CreateRelation("IDSF_S01TEXTIDBER", Columns("PKEY"), Column("S01TEXTIDBER", "REFPKEY"), True)
            CreateRelation("IDSF_UZZUOBER", Columns("PKEY"), Column("UZZUOBER", "REFPKEY"), True)
            CreateRelation("IDSF_VERWIDBER", Columns("PKEY"), Column("VERWIDBER", "REFPKEY"), True)
            CreateRelation("IDSF_VUZTERBER", Columns("PKEY"), Column("VUZTERBER", "REFPKEY"), True)
            CreateRelation("IDSF_VUZZUOBER", Columns("PKEY"), Column("VUZZUOBER", "REFPKEY"), True)
            ' DOCTYPE and the two user tables are related the same way as the list children.
            ' IDSFRow, however, only ever reads the first related row of each.
            CreateRelation("IDSF_DOCTYPE", Columns("PKEY"), Column("DOCTYPE", "REFPKEY"), True)
            CreateRelation("IDSF_USERDATAENIDBER", Columns("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("IDSF_USERDATZUIDBER", Columns("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

            ' InitClass runs last, once columns, child tables and relations all exist.
            InitClass()
        End Sub
        ''' <summary>
        ''' Clones start from the protected constructor, so the new instance gets this table's
        ''' columns but none of the child tables or relations of the document constructor. Anything
        ''' further is left to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New IDSFTable)
        End Function

        ' add Columns
        Protected Sub AddColumns()
            ' The order here fixes positions in this table's Columns collection: PKEY first, then
            ' the DATUM and USER columns in pairs, then the remaining columns.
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
            Columns.Add(NUMMERColumn)
            Columns.Add(ISPATSCHRIFTColumn)
            Columns.Add(ISLITERATURColumn)
            Columns.Add(ISMUSTERMASKEColumn)
            Columns.Add(BEMERKColumn)
            Columns.Add(DOCDATEColumn)
            Columns.Add(ATTENTIONDATEColumn)
            Columns.Add(PRIODATEColumn)
            Columns.Add(FILINGDATEColumn)
            Columns.Add(PUBLICATIONDATEColumn)
            Columns.Add(INCLTRANSLATIONColumn)
        End Sub
        ' Relations
        Protected Overridable Sub CreateChildTables()
            ' Tables
            Dim dt_BV_GERVBER As New BV_GERVBERView.BV_GERVBERTable(Me)  ' BV_GERVBER
            ' Each child table is constructed with this table as its parent and is held only in a
            ' local. The relations created afterwards find the tables by name. The method is
            ' Overridable, but the constructor's relation calls still name all twelve tables.
            Dim dt_BV_UZBER As New BV_UZBERView.BV_UZBERTable(Me)  ' BV_UZBER
            Dim dt_BV_VUZBER As New BV_VUZBERView.BV_VUZBERTable(Me)  ' BV_VUZBER
            Dim dt_FEGRU As New FEGRUView.FEGRUTable(Me)  ' FEGRU
            Dim dt_S01TEXTIDBER As New S01TEXTIDBERView.S01TEXTIDBERTable(Me)  ' S01TEXTIDBER
            Dim dt_UZZUOBER As New UZZUOBERView.UZZUOBERTable(Me)  ' UZZUOBER
            Dim dt_VERWIDBER As New VERWIDBERView.VERWIDBERTable(Me)  ' VERWIDBER
            Dim dt_VUZTERBER As New VUZTERBERView.VUZTERBERTable(Me)  ' VUZTERBER
            Dim dt_VUZZUOBER As New VUZZUOBERView.VUZZUOBERTable(Me)  ' VUZZUOBER
            ' The last three tables are the ones declared inside IDSFView; the other nine come
            ' from their own view classes.
            Dim dt_DOCTYPE As New IDSFView.DOCTYPETable(Me)  ' DOCTYPE
            Dim dt_USERDATAENIDBER As New IDSFView.USERDATAENIDBERTable(Me)  ' USERDATAENIDBER
            Dim dt_USERDATZUIDBER As New IDSFView.USERDATZUIDBERTable(Me)  ' USERDATZUIDBER

        End Sub
        ' create View
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                             ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Returns a new IDSFView built over this table through IDSFView's table constructor.
            Return New IDSFView(Me)
        End Function

        ' init Row
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New IDSF rows get the inherited initialPrimaryKeyValue as their key. The three
            ' nested child tables use each row's RowIdentifier instead.
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ' create new Row
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the typed IDSFRow and passes it through InitRow, so the caller receives a
            ' row with its key already set. The row is not added to the table here.
            Return InitRow(New IDSFView.IDSFTable.IDSFRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(IDSFView.IDSFTable.IDSFRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' This table reports kind None, while the three nested child tables report Draft.
                Return enumTableKind.None
            End Get
        End Property

        ' Row IDSF
        Public Class IDSFRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Rows must be created with an IDSFTable, since every property below casts the
            ''' container back to that type.
            ''' </summary>
            Public Sub New(ByVal table As IDSFView.IDSFTable)
                MyBase.New(table)
            End Sub

            ' columns Access
            Public Property PKEY() As String
                Get
                    ' Each typed property reads and writes through the inherited Get and Set with
                    ' the matching column of the owning table. Every child accessor filters on
                    ' PKEY. If PKEY changes after children exist, lookups use the new value and no
                    ' longer find children that still hold the old value in REFPKEY.
                    Return [Get](DirectCast(_container, IDSFTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).PKEYColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' DATUMÄN1 to DATUMÄN3 and USERÄN1 to USERÄN3 are separate plain columns; nothing in
            ''' this class moves values from one to the next.
            ''' </summary>
            Public Property DATUMÄN1() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).DATUMÄN1Column, value)
                End Set
            End Property
            Public Property USERÄN1() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).USERÄN1Column, value)
                End Set
            End Property
            Public Property DATUMÄN2() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).DATUMÄN2Column, value)
                End Set
            End Property
            Public Property USERÄN2() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).USERÄN2Column, value)
                End Set
            End Property
            Public Property DATUMÄN3() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).DATUMÄN3Column, value)
                End Set
            End Property
            Public Property USERÄN3() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).USERÄN3Column, value)
                End Set
            End Property
            Public Property DATUMZU() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).DATUMZUColumn, value)
                End Set
            End Property
            Public Property USERZU() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).USERZUColumn, value)
                End Set
            End Property
            Public Property BEZEICHNUNG() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).BEZEICHNUNGColumn, value)
                End Set
            End Property
            Public Property NUMMER() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).NUMMERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).NUMMERColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' ISPATSCHRIFT, ISLITERATUR, ISMUSTERMASKE and INCLTRANSLATION are Integer columns
            ''' created with 0 as second argument, not Boolean columns, so callers get and set
            ''' numbers.
            ''' </summary>
            Public Property ISPATSCHRIFT() As Integer
                Get
                    Return [Get](DirectCast(_container, IDSFTable).ISPATSCHRIFTColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, IDSFTable).ISPATSCHRIFTColumn, value)
                End Set
            End Property
            Public Property ISLITERATUR() As Integer
                Get
                    Return [Get](DirectCast(_container, IDSFTable).ISLITERATURColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, IDSFTable).ISLITERATURColumn, value)
                End Set
            End Property
            Public Property ISMUSTERMASKE() As Integer
                Get
                    Return [Get](DirectCast(_container, IDSFTable).ISMUSTERMASKEColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, IDSFTable).ISMUSTERMASKEColumn, value)
                End Set
            End Property
            Public Property BEMERK() As String
                Get
                    Return [Get](DirectCast(_container, IDSFTable).BEMERKColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, IDSFTable).BEMERKColumn, value)
                End Set
            End Property
            Public Property DOCDATE() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).DOCDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).DOCDATEColumn, value)
                End Set
            End Property
            Public Property ATTENTIONDATE() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).ATTENTIONDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).ATTENTIONDATEColumn, value)
                End Set
            End Property
            Public Property PRIODATE() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).PRIODATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).PRIODATEColumn, value)
                End Set
            End Property
            Public Property FILINGDATE() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).FILINGDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).FILINGDATEColumn, value)
                End Set
            End Property
            Public Property PUBLICATIONDATE() As Date
                Get
                    Return [Get](DirectCast(_container, IDSFTable).PUBLICATIONDATEColumn)
                End Get
                Set(ByVal value As Date)
                    [Set](DirectCast(_container, IDSFTable).PUBLICATIONDATEColumn, value)
                End Set
            End Property
            Public Property INCLTRANSLATION() As Integer
                Get
                    Return [Get](DirectCast(_container, IDSFTable).INCLTRANSLATIONColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, IDSFTable).INCLTRANSLATIONColumn, value)
                End Set
            End Property
            ' child Relations
            Default Public ReadOnly Property BV_GERVBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow
                Get
                    ' This is IDSFRow's Default property, so row(i) and Me(i) both mean this
                    ' accessor. It fetches the BV_GERVBER child table and, from that table's
                    ' REFPKEY index, the rows whose REFPKEY equals this row's PKEY.
                    Dim childTable As BV_GERVBERView.BV_GERVBERTable = GetSafeChildTableProperties("BV_GERVBER")
                    ' rowIndex is a position in this filtered result, not an IDX value.
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    ' A position inside the result returns the existing row. Beyond the result,
                    ' rows are created only when ensureRow is True; otherwise the accessor returns
                    ' Nothing.
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow
                        ' Each pass appends one child with a new 32-digit GUID key, this row's
                        ' PKEY as REFPKEY, and IDX equal to the current count. The loop stops once
                        ' the count passes rowIndex, so it relies on the index result growing as
                        ' AddRow adds rows. Example: with one existing row and rowIndex 2, it adds
                        ' rows with IDX 1 and 2 and returns the second one.
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related BV_GERVBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations BV_GERVBER</value>
            ''' <returns>Return an Enumerator for all BV_GERVBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property BV_GERVBER_Rows() As IEnumerable(Of BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow)
                Get
                    ' Lists every child row for this PKEY from the same REFPKEY index, typed
                    ' through AsEnumerable. Unlike the indexed accessor, it never creates rows.
                    Dim childTable As BV_GERVBERView.BV_GERVBERTable = GetSafeChildTableProperties("BV_GERVBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow)
                End Get
            End Property
            Public Property GERVEl(ByVal index As Integer) As String
                Get
                    ' Me(index) resolves to the default BV_GERVBER_Row with ensureRow False, so
                    ' reading a missing position gives Nothing and adds nothing.
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERV
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' Writing goes through Me(index, True). Setting position 3 on a parent with no
                    ' children first creates four child rows, IDX 0 to 3, and stores the value
                    ' only in the last one. The other three hold just their keys and IDX.
                    Me(index, True).GERV = value
                End Set
            End Property
            Public Property GERVLDEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERVLD
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' GERVLD and the other BV_GERVBER element properties follow the same rule:
                    ' read without creating, write with creating. Each is bound to one column of
                    ' the child row.
                    Me(index, True).GERVLD = value
                End Set
            End Property
            Public Property GERVINSTANZEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERVINSTANZ
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    Me(index, True).GERVINSTANZ = value
                End Set
            End Property
            Public Property GERARTEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERART
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    Me(index, True).GERART = value
                End Set
            End Property
            Public Property GERVGERICHTEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERVGERICHT
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' As with the other element properties, a set on a high index fills every
                    ' lower missing position with an otherwise empty child row before GERVGERICHT
                    ' is assigned.
                    Me(index, True).GERVGERICHT = value
                End Set
            End Property
            Public Property GERVKATEGORIEEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_GERVBERView.BV_GERVBERTable.BV_GERVBERRow = Me(index)
                    If r IsNot Nothing Then
                        Return r.GERVKATEGORIE
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    Me(index, True).GERVKATEGORIE = value
                End Set
            End Property
            Public ReadOnly Property BV_UZBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_UZBERView.BV_UZBERTable.BV_UZBERRow
                Get
                    ' Same lookup and create-on-demand logic as BV_GERVBER_Row, applied to
                    ' BV_UZBER children. This one is not the default property, so callers must
                    ' name it.
                    Dim childTable As BV_UZBERView.BV_UZBERTable = GetSafeChildTableProperties("BV_UZBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related BV_UZBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations BV_UZBER</value>
            ''' <returns>Return an Enumerator for all BV_UZBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property BV_UZBER_Rows() As IEnumerable(Of BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
                Get
                    Dim childTable As BV_UZBERView.BV_UZBERTable = GetSafeChildTableProperties("BV_UZBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_UZBERView.BV_UZBERTable.BV_UZBERRow)
                End Get
            End Property
            Public Property UZEl(ByVal index As Integer) As String
                Get
                    ' Unlike the BV_GERVBER element properties, these call BV_UZBER_Row by name,
                    ' because Me(index) would return a BV_GERVBER row instead.
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZ
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' Setting creates any missing BV_UZBER rows up to index before UZ is assigned
                    ' on the row at that position.
                    BV_UZBER_Row(index, True).UZ = value
                End Set
            End Property
            Public Property UZLDEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZLD
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_UZBER_Row(index, True).UZLD = value
                End Set
            End Property
            Public Property UZPKUEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZPKU
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_UZBER_Row(index, True).UZPKU = value
                End Set
            End Property
            Public Property UZARTEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZART
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_UZBER_Row(index, True).UZART = value
                End Set
            End Property
            Public Property UZDATVOMEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZDATVOM
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_UZBER_Row(index, True).UZDATVOM = value
                End Set
            End Property
            Public Property UZBEMERKEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_UZBERView.BV_UZBERTable.BV_UZBERRow = BV_UZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.UZBEMERK
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_UZBER_Row(index, True).UZBEMERK = value
                End Set
            End Property
            Public ReadOnly Property BV_VUZBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow
                Get
                    ' BV_VUZBER children use the same positional lookup. The element properties
                    ' below read without creating and write with ensureRow True.
                    Dim childTable As BV_VUZBERView.BV_VUZBERTable = GetSafeChildTableProperties("BV_VUZBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related BV_VUZBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations BV_VUZBER</value>
            ''' <returns>Return an Enumerator for all BV_VUZBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property BV_VUZBER_Rows() As IEnumerable(Of BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow)
                Get
                    Dim childTable As BV_VUZBERView.BV_VUZBERTable = GetSafeChildTableProperties("BV_VUZBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow)
                End Get
            End Property
            Public Property VUZEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZ
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' A write to any VUZ element may add several child rows, because positions
                    ' below index that do not exist yet are filled first.
                    BV_VUZBER_Row(index, True).VUZ = value
                End Set
            End Property
            Public Property VUZLDEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZLD
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZLD = value
                End Set
            End Property
            Public Property VUZFEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZF
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZF = value
                End Set
            End Property
            Public Property VUZUEBEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZUEB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZUEB = value
                End Set
            End Property
            Public Property VUZUEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZU
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZU = value
                End Set
            End Property
            Public Property VUZSUBEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZSUB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZSUB = value
                End Set
            End Property
            Public Property VUZSUBMUEl(ByVal index As Integer) As String
                Get
                    Dim r As BV_VUZBERView.BV_VUZBERTable.BV_VUZBERRow = BV_VUZBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VUZSUBMU
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    BV_VUZBER_Row(index, True).VUZSUBMU = value
                End Set
            End Property
            Public ReadOnly Property FEGRU_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
                Get
                    ' FEGRU children have positional and enumerable access only; no element
                    ' properties here wrap single FEGRU columns.
                    Dim childTable As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As FEGRUView.FEGRUTable.FEGRURow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related FEGRU Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations FEGRU</value>
            ''' <returns>Return an Enumerator for all FEGRU Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property FEGRU_Rows() As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                Get
                    Dim childTable As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
                End Get
            End Property
            Public ReadOnly Property S01TEXTIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow
                Get
                    ' Positional access over all S01TEXTIDBER children of this row, whatever their
                    ' IDDB. Rows created here get no IDDB assignment.
                    Dim childTable As S01TEXTIDBERView.S01TEXTIDBERTable = GetSafeChildTableProperties("S01TEXTIDBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            Public ReadOnly Property S01TEXTIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow
                Get
                    ' Looks up by id through a second index keyed on REFPKEY and IDDB together.
                    ' skipRows picks the n-th row among those with this id, so skipRows 0 gives
                    ' the first.
                    Dim childTable As S01TEXTIDBERView.S01TEXTIDBERTable = GetSafeChildTableProperties("S01TEXTIDBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id)
                    ' If fewer than skipRows + 1 rows carry this id and ensureRow is True, rows
                    ' with IDDB set to id are added until one exists at position skipRows.
                    If rows.Count > skipRows Then
                        Return rows(skipRows)
                    ElseIf ensureRow Then
                        Dim r As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            ' Here IDX is the number of rows already carrying this id, not the
                            ' number of all children. Example: a parent with three children, one
                            ' of them with this id, gives the new row IDX 1 when skipRows is 1,
                            ' whereas the positional accessor would use 3.
                            r.IDX = rows.Count
                            ' The loop counts rows matching both PKEY and id, so each new row must
                            ' receive IDDB = id; otherwise the count would not grow and the loop
                            ' would not end.
                            r.IDDB = id
                            childTable.AddRow(r)
                        Loop While rows.Count <= skipRows
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related S01TEXTIDBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations S01TEXTIDBER</value>
            ''' <returns>Return an Enumerator for all S01TEXTIDBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property S01TEXTIDBER_Rows() As IEnumerable(Of S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow)
                Get
                    Dim childTable As S01TEXTIDBERView.S01TEXTIDBERTable = GetSafeChildTableProperties("S01TEXTIDBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' gets all Related S01TEXTIDBER Rows by IDDB
            ''' </summary>
            ''' <value>Enumerator of all current Relations S01TEXTIDBER</value>
            ''' <returns>Return an Enumerator for all S01TEXTIDBER Rows with IDDB</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property S01TEXTIDBER_Rows(ByVal id As String) As IEnumerable(Of S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow)
                Get
                    Dim childTable As S01TEXTIDBERView.S01TEXTIDBERTable = GetSafeChildTableProperties("S01TEXTIDBER")
                    ' Enumerates only the children whose IDDB equals id, read from the two-column
                    ' index; it creates nothing.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow)
                End Get
            End Property
            Public Property S01TEXTId(ByVal index As Integer) As String
                Get
                    ' S01TEXTId reads and writes IDDB by position. Setting it at a new position
                    ' goes through the positional accessor, which does not set IDDB on the filler
                    ' rows it adds.
                    Dim r As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow = S01TEXTIDBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.IDDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    S01TEXTIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            Public Property S01TEXTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' The empty middle argument leaves ensureRow at False, so reading an id that
                    ' has no row gives Nothing without adding one.
                    Dim r As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow = S01TEXTIDBER_Row(id, , skipRows)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    ' Writing by id creates the row with this IDDB if needed and stores the value
                    ' in VALUEDB. An Integer argument selects the overload below instead, which
                    ' writes the same column by position.
                    S01TEXTIDBER_Row(id, True, skipRows).VALUEDB = value

                End Set
            End Property
            Public Property S01TEXTEl(ByVal index As Integer) As String
                Get
                    ' Chosen when the argument is an Integer: returns VALUEDB of the child at that
                    ' position, whatever its IDDB.
                    Dim r As S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow = S01TEXTIDBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    S01TEXTIDBER_Row(index, True).VALUEDB = value

                End Set
            End Property
            Public ReadOnly Property UZZUOBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As UZZUOBERView.UZZUOBERTable.UZZUOBERRow
                Get
                    ' UZZUOBER children: positional lookup and create-on-demand as for the other
                    ' list relations, keyed by this row's PKEY.
                    Dim childTable As UZZUOBERView.UZZUOBERTable = GetSafeChildTableProperties("UZZUOBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As UZZUOBERView.UZZUOBERTable.UZZUOBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related UZZUOBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations UZZUOBER</value>
            ''' <returns>Return an Enumerator for all UZZUOBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property UZZUOBER_Rows() As IEnumerable(Of UZZUOBERView.UZZUOBERTable.UZZUOBERRow)
                Get
                    Dim childTable As UZZUOBERView.UZZUOBERTable = GetSafeChildTableProperties("UZZUOBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of UZZUOBERView.UZZUOBERTable.UZZUOBERRow)
                End Get
            End Property
            Public Property UZZUOEl(ByVal index As Integer) As String
                Get
                    ' UZZUOEl exposes only VALUEDB of each UZZUOBER row. Reading never adds rows;
                    ' writing may add several.
                    Dim r As UZZUOBERView.UZZUOBERTable.UZZUOBERRow = UZZUOBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    UZZUOBER_Row(index, True).VALUEDB = value
                End Set
            End Property
            Public ReadOnly Property VERWIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VERWIDBERView.VERWIDBERTable.VERWIDBERRow
                Get
                    ' VERWIDBER mirrors the S01TEXTIDBER accessors: positional access here and
                    ' access by IDDB in the overload below.
                    Dim childTable As VERWIDBERView.VERWIDBERTable = GetSafeChildTableProperties("VERWIDBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As VERWIDBERView.VERWIDBERTable.VERWIDBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            Public ReadOnly Property VERWIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As VERWIDBERView.VERWIDBERTable.VERWIDBERRow
                Get
                    Dim childTable As VERWIDBERView.VERWIDBERTable = GetSafeChildTableProperties("VERWIDBER")
                    ' Same two-column lookup as S01TEXTIDBER_Row by id: rows matching both PKEY
                    ' and IDDB, with skipRows choosing among them.
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id)
                    If rows.Count > skipRows Then
                        Return rows(skipRows)
                    ElseIf ensureRow Then
                        Dim r As VERWIDBERView.VERWIDBERTable.VERWIDBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            ' As with S01TEXTIDBER, IDX here counts only the rows that already
                            ' hold this IDDB for this parent.
                            r.IDX = rows.Count
                            r.IDDB = id
                            childTable.AddRow(r)
                        Loop While rows.Count <= skipRows
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related VERWIDBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations VERWIDBER</value>
            ''' <returns>Return an Enumerator for all VERWIDBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property VERWIDBER_Rows() As IEnumerable(Of VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                Get
                    Dim childTable As VERWIDBERView.VERWIDBERTable = GetSafeChildTableProperties("VERWIDBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' gets all Related VERWIDBER Rows by IDDB
            ''' </summary>
            ''' <value>Enumerator of all current Relations VERWIDBER</value>
            ''' <returns>Return an Enumerator for all VERWIDBER Rows with IDDB</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property VERWIDBER_Rows(ByVal id As String) As IEnumerable(Of VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                Get
                    Dim childTable As VERWIDBERView.VERWIDBERTable = GetSafeChildTableProperties("VERWIDBER")
                    ' Yields only the VERWIDBER children with this IDDB, read from the REFPKEY and
                    ' IDDB index, without creating any.
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn).Rows(PKEY, id).AsEnumerable(Of VERWIDBERView.VERWIDBERTable.VERWIDBERRow)
                End Get
            End Property
            Public Property VERWId(ByVal index As Integer) As String
                Get
                    Dim r As VERWIDBERView.VERWIDBERTable.VERWIDBERRow = VERWIDBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.IDDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    VERWIDBER_Row(index, True).IDDB = value
                End Set
            End Property
            Public Property VERWEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                Get
                    ' Reads without creating: returns Nothing when this id has fewer than skipRows
                    ' + 1 rows.
                    Dim r As VERWIDBERView.VERWIDBERTable.VERWIDBERRow = VERWIDBER_Row(id, , skipRows)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    ' Writing with skipRows 2 for an id that has no rows yet adds three rows with
                    ' that id, IDX 0 to 2, and stores the value in the third.
                    VERWIDBER_Row(id, True, skipRows).VALUEDB = value

                End Set
            End Property
            Public Property VERWEl(ByVal index As Integer) As String
                Get
                    ' Positional counterpart of VERWEl(id): returns VALUEDB of the child at index,
                    ' whatever its IDDB.
                    Dim r As VERWIDBERView.VERWIDBERTable.VERWIDBERRow = VERWIDBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If

                End Get
                Set(ByVal value As String)
                    VERWIDBER_Row(index, True).VALUEDB = value

                End Set
            End Property
            Public ReadOnly Property VUZTERBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VUZTERBERView.VUZTERBERTable.VUZTERBERRow
                Get
                    ' VUZTERBER children with positional access only; VUZTEREl below wraps their
                    ' VALUEDB.
                    Dim childTable As VUZTERBERView.VUZTERBERTable = GetSafeChildTableProperties("VUZTERBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As VUZTERBERView.VUZTERBERTable.VUZTERBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related VUZTERBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations VUZTERBER</value>
            ''' <returns>Return an Enumerator for all VUZTERBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property VUZTERBER_Rows() As IEnumerable(Of VUZTERBERView.VUZTERBERTable.VUZTERBERRow)
                Get
                    Dim childTable As VUZTERBERView.VUZTERBERTable = GetSafeChildTableProperties("VUZTERBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VUZTERBERView.VUZTERBERTable.VUZTERBERRow)
                End Get
            End Property
            Public Property VUZTEREl(ByVal index As Integer) As String
                Get
                    Dim r As VUZTERBERView.VUZTERBERTable.VUZTERBERRow = VUZTERBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' The setter creates missing positions first, like every write that passes
                    ' ensureRow True.
                    VUZTERBER_Row(index, True).VALUEDB = value
                End Set
            End Property
            Public ReadOnly Property VUZZUOBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow
                Get
                    ' VUZZUOBER children, handled exactly like VUZTERBER: positional lookup, with
                    ' creation only on request.
                    Dim childTable As VUZZUOBERView.VUZZUOBERTable = GetSafeChildTableProperties("VUZZUOBER")
                    Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                    If rows.Count > rowIndex Then
                        Return rows(rowIndex)
                    ElseIf ensureRow Then
                        Dim r As VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow
                        Do
                            r = childTable.NewRow()
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            r.IDX = rows.Count
                            childTable.AddRow(r)
                        Loop While rows.Count <= rowIndex
                        Return r
                    End If
                    Return Nothing
                End Get
            End Property
            ''' <summary>
            ''' gets all Related VUZZUOBER Rows
            ''' </summary>
            ''' <value>Enumerator of all current Relations VUZZUOBER</value>
            ''' <returns>Return an Enumerator for all VUZZUOBER Rows</returns>
            ''' <remarks></remarks>
            Public ReadOnly Property VUZZUOBER_Rows() As IEnumerable(Of VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow)
                Get
                    Dim childTable As VUZZUOBERView.VUZZUOBERTable = GetSafeChildTableProperties("VUZZUOBER")
                    Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow)
                End Get
            End Property
            Public Property VUZZUOEl(ByVal index As Integer) As String
                Get
                    Dim r As VUZZUOBERView.VUZZUOBERTable.VUZZUOBERRow = VUZZUOBER_Row(index)
                    If r IsNot Nothing Then
                        Return r.VALUEDB
                    Else
                        Return Nothing
                    End If
                End Get
                Set(ByVal value As String)
                    ' A write fills any missing lower positions with new rows before storing
                    ' VALUEDB at index.
                    VUZZUOBER_Row(index, True).VALUEDB = value
                End Set
            End Property
            ''' <summary>
            ''' Gets the first DOCTYPE Row related to this Row. 
            ''' The Relations DOCTYPE should have only one Row related to a ParentRow, 
            ''' so direct access is made availabe with this Property.
            ''' </summary>
            ''' <value>The 1st DOCTYPE Row</value>
            ''' <returns>Return the Row just added or the first Row found</returns>
            ''' <remarks>If no Row is related, then a new Row linked to this ParentRow is created and returned</remarks>
            Public ReadOnly Property DOCTYPE_Row() As IDSFView.DOCTYPETable.DOCTYPERow
                Get
                    ' Unlike the list accessors, this getter always yields a row. When none is
                    ' related, it creates, adds and returns one, so even reading DOCTYPE or
                    ' DOCTYPE_DESC adds a child row to a parent that had none.
                    Dim t As IDSFView.DOCTYPETable = GetSafeChildTableProperties("DOCTYPE")
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    ' Count is used as a condition, so any nonzero count means found. When several
                    ' rows are related, only the first is used here.
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim r As IDSFView.DOCTYPETable.DOCTYPERow = t.NewRow()
                        ' The new row gets a fresh GUID key in place of whatever PKEY NewRow gave
                        ' it, and REFPKEY ties it to this row. IDX is not set.
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                        Return r
                    End If
                End Get
            End Property
            ''' <summary>
            ''' gets or sets Values related to relation DOCTYPE
            ''' </summary>
            ''' <value>Property value of the related row DOCTYPE</value>
            ''' <returns>Returns Property value of the related row DOCTYPE</returns>
            ''' <remarks>Column used for Get: <see cref="DOCTYPETable.VALUEDB">DOCTYPETable.VALUEDB</see></remarks>
            Public Property DOCTYPE() As String
                Get
                    ' Reads VALUEDB of the single DOCTYPE row, creating that row first if needed.
                    Return [DOCTYPE_Row].VALUEDB
                End Get
                Set(ByVal value As String)
                    With [DOCTYPE_Row]
                        ' Both columns are written, with the same value, only when the comparer
                        ' reports a difference. Every real change therefore also overwrites VALUE
                        ' with the raw value. An equal value leaves the row untouched.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>gets or sets Values related to relation DOCTYPE</summary>
            ''' <value>Property value of the related row DOCTYPE</value>
            ''' <returns>Returns Property value of the related row DOCTYPE</returns>
            ''' <remarks>Column used for Get: <see cref="DOCTYPETable.VALUE">DOCTYPETable.VALUE</see></remarks>
            Public ReadOnly Property DOCTYPE_DESC() As String
                Get
                    ' Returns VALUE, which holds the same string as VALUEDB after a set through
                    ' DOCTYPE, unless VALUE is written elsewhere afterwards.
                    Return [DOCTYPE_Row].VALUE
                End Get
            End Property
            ''' <summary>
            ''' Gets the first USERDATAENIDBER Row related to this Row. 
            ''' The Relations USERDATAENIDBER should have only one Row related to a ParentRow, 
            ''' so direct access is made availabe with this Property.
            ''' </summary>
            ''' <value>The 1st USERDATAENIDBER Row</value>
            ''' <returns>Return the Row just added or the first Row found</returns>
            ''' <remarks>If no Row is related, then a new Row linked to this ParentRow is created and returned</remarks>
            Public ReadOnly Property USERDATAENIDBER_Row() As IDSFView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' Same single-row pattern as DOCTYPE_Row, applied to USERDATAENIDBER: a plain
                    ' read adds a child row if none exists.
                    Dim t As IDSFView.USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim r As IDSFView.USERDATAENIDBERTable.USERDATAENIDBERRow = t.NewRow()
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                        Return r
                    End If
                End Get
            End Property
            ''' <summary>
            ''' gets or sets Values related to relation USERDATAENIDBER
            ''' </summary>
            ''' <value>Property value of the related row USERDATAENIDBER</value>
            ''' <returns>Returns Property value of the related row USERDATAENIDBER</returns>
            ''' <remarks>Column used for Get: <see cref="USERDATAENIDBERTable.VALUEDB">USERDATAENIDBERTable.VALUEDB</see></remarks>
            Public Property LastModifiedBy() As String
                Get
                    ' LastModifiedBy maps to VALUEDB of the USERDATAENIDBER row. The setter below
                    ' writes VALUEDB and VALUE together, and only when the value differs.
                    Return [USERDATAENIDBER_Row].VALUEDB
                End Get
                Set(ByVal value As String)
                    With [USERDATAENIDBER_Row]
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>gets or sets Values related to relation USERDATAENIDBER</summary>
            ''' <value>Property value of the related row USERDATAENIDBER</value>
            ''' <returns>Returns Property value of the related row USERDATAENIDBER</returns>
            ''' <remarks>Column used for Get: <see cref="USERDATAENIDBERTable.VALUE">USERDATAENIDBERTable.VALUE</see></remarks>
            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    ' Returns VALUE of the same row. After a set through LastModifiedBy, it holds
                    ' the same string as VALUEDB.
                    Return [USERDATAENIDBER_Row].VALUE
                End Get
            End Property
            ''' <summary>
            ''' Gets the first USERDATZUIDBER Row related to this Row. 
            ''' The Relations USERDATZUIDBER should have only one Row related to a ParentRow, 
            ''' so direct access is made availabe with this Property.
            ''' </summary>
            ''' <value>The 1st USERDATZUIDBER Row</value>
            ''' <returns>Return the Row just added or the first Row found</returns>
            ''' <remarks>If no Row is related, then a new Row linked to this ParentRow is created and returned</remarks>
            Public ReadOnly Property USERDATZUIDBER_Row() As IDSFView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' Author uses the USERDATZUIDBER table the same way LastModifiedBy uses
                    ' USERDATAENIDBER; only the table differs.
                    Dim t As IDSFView.USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
                    Dim rows = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
                    If rows.Count Then
                        Return rows(0)
                    Else
                        Dim r As IDSFView.USERDATZUIDBERTable.USERDATZUIDBERRow = t.NewRow()
                        r.PKEY = Guid.NewGuid.ToString("N")
                        r.REFPKEY = PKEY
                        t.AddRow(r)
                        Return r
                    End If
                End Get
            End Property
            ''' <summary>
            ''' gets or sets Values related to relation USERDATZUIDBER
            ''' </summary>
            ''' <value>Property value of the related row USERDATZUIDBER</value>
            ''' <returns>Returns Property value of the related row USERDATZUIDBER</returns>
            ''' <remarks>Column used for Get: <see cref="USERDATZUIDBERTable.VALUEDB">USERDATZUIDBERTable.VALUEDB</see></remarks>
            Public Property Author() As String
                Get
                    Return [USERDATZUIDBER_Row].VALUEDB
                End Get
                Set(ByVal value As String)
                    With [USERDATZUIDBER_Row]
                        ' Skips both writes when the comparer finds the new value equal to the
                        ' stored VALUEDB, so an unchanged Author never touches the row.
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>gets or sets Values related to relation USERDATZUIDBER</summary>
            ''' <value>Property value of the related row USERDATZUIDBER</value>
            ''' <returns>Returns Property value of the related row USERDATZUIDBER</returns>
            ''' <remarks>Column used for Get: <see cref="USERDATZUIDBERTable.VALUE">USERDATZUIDBERTable.VALUE</see></remarks>
            Public ReadOnly Property Author_DESC() As String
                Get
                    ' Like the other _DESC properties, reading this may create the USERDATZUIDBER
                    ' row first.
                    Return [USERDATZUIDBER_Row].VALUE
                End Get
            End Property

        End Class

    End Class

    ' Table DOCTYPE
    Public Class DOCTYPETable
        Inherits ObroFen.Data.Specialized.ModelTable


        ' Column Vars
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Besides its own PKEY, each DOCTYPE row carries REFPKEY and IDX. REFPKEY is the owning
        ''' IDSF row's PKEY, which the relation and the REFPKEY index match on. IDSFRow.DOCTYPE_Row
        ''' leaves IDX unset.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ' columns Init
        Protected Sub New()
            ' Used by Clone only: the same columns, with no parent table passed to the base.
            MyBase.New("DOCTYPE")
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub
        ' special Constructor if embeded cause of :
        '   Primary Key of owner
        Public Sub New(ByVal parentTable As IDSFTable)
            ' Constructed by IDSFTable.CreateChildTables with the IDSF table as parent. Its column
            ' list equals the protected constructor's, so the two must be kept in step.
            MyBase.New("DOCTYPE", parentTable)
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' Builds the clone's empty table through the protected constructor before passing it to
        ''' InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New DOCTYPETable)
        End Function

        ' add Columns
        Protected Sub AddColumns()
            ' The order sets column positions: keys and IDX first, then the value columns, with
            ' VALUEDB last.
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub
        ' init Row
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each new DOCTYPE row starts with its RowIdentifier as primary key. DOCTYPE_Row then
            ' assigns a GUID to PKEY before adding the row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' create new Row
        Public Overrides Function NewRow() As ModelRowBase
            ' Creates the typed row and applies InitRow. Adding it to the table is left to the
            ' caller, as DOCTYPE_Row does with AddRow.
            Return InitRow(New DOCTYPETable.DOCTYPERow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(DOCTYPETable.DOCTYPERow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Draft kind, shared with the two user tables; IDSFTable itself reports None.
                Return enumTableKind.Draft
            End Get
        End Property

        ' Row DOCTYPE
        Public Class DOCTYPERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row must belong to a DOCTYPETable, since each property casts its container to
            ''' that type.
            ''' </summary>
            Public Sub New(ByVal table As DOCTYPETable)
                MyBase.New(table)
            End Sub

            ' columns Access
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, DOCTYPETable).IDXColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    ' VALUE backs IDSFRow.DOCTYPE_DESC and the view's DOCTYPE_VALUE column. The
                    ' IDSFRow.DOCTYPE setter writes it together with VALUEDB.
                    Return [Get](DirectCast(_container, DOCTYPETable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, DOCTYPETable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB() As String
                Get
                    ' VALUEDB is the column IDSFRow.DOCTYPE reads and compares, and IDSFView binds
                    ' it as DOCTYPE_VALUEDB.
                    Return [Get](DirectCast(_container, DOCTYPETable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, DOCTYPETable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ' Table USERDATAENIDBER
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ' Column Vars
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Thirteen columns: the key pair and IDX, then an ID group and a VALUE group, each with
        ''' FIC, QMODE, INFOCONDPARAM and DB variants. Besides PKEY and REFPKEY, IDSFRow uses only
        ''' VALUEDB and VALUE of these rows.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ' columns Init
        Protected Sub New()
            ' Clone path: the same thirteen columns, with no parent table.
            MyBase.New("USERDATAENIDBER")
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub
        ' special Constructor if embeded cause of :
        '   Primary Key of owner
        Public Sub New(ByVal parentTable As IDSFTable)
            ' Created by IDSFTable.CreateChildTables with the IDSF table as parent. Keep its
            ' column list equal to the protected constructor's.
            MyBase.New("USERDATAENIDBER", parentTable)
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the protected constructor and is then handed to InitClone.
            Return InitClone(New USERDATAENIDBERTable)
        End Function

        ' add Columns
        Protected Sub AddColumns()
            ' Column positions follow this order: the key pair and IDX, the five ID columns, then
            ' the five VALUE columns.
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
        ' init Row
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New rows start keyed by RowIdentifier. USERDATAENIDBER_Row then assigns a GUID to
            ' PKEY and sets REFPKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' create new Row
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERTable.USERDATAENIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Draft kind, the same as DOCTYPE and USERDATZUIDBER.
                Return enumTableKind.Draft
            End Get
        End Property

        ' Row USERDATAENIDBER
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Rows must be owned by a USERDATAENIDBERTable, since every property casts the
            ''' container to that type.
            ''' </summary>
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            ' columns Access
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDSFRow does not set IDDB for this table; its accessors write only the VALUE side
            ''' and the keys.
            ''' </summary>
            Public Property IDDB() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB holds what IDSFRow.LastModifiedBy returns and compares against before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ' Table USERDATZUIDBER
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ' Column Vars
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Same thirteen-column layout as USERDATAENIDBERTable. IDSFRow reads this table through
        ''' Author and Author_DESC.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ' columns Init
        Protected Sub New()
            ' Clone path: the same columns, with no parent table.
            MyBase.New("USERDATZUIDBER")
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub
        ' special Constructor if embeded cause of :
        '   Primary Key of owner
        Public Sub New(ByVal parentTable As IDSFTable)
            ' Created by IDSFTable.CreateChildTables with the IDSF table as parent. Its column
            ' list must match the protected constructor's.
            MyBase.New("USERDATZUIDBER", parentTable)
            ' primary Key
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' other Columns
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            IDColumn = New ModelColumn(Of String)("ID", Nothing)
            IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the protected constructor before InitClone is applied.
            Return InitClone(New USERDATZUIDBERTable)
        End Function

        ' add Columns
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
        ' init Row
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New rows start keyed by RowIdentifier. USERDATZUIDBER_Row then assigns a GUID PKEY
            ' and the parent's REFPKEY.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' create new Row
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERTable.USERDATZUIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Draft kind, like the other two nested child tables.
                Return enumTableKind.Draft
            End Get
        End Property

        ' Row USERDATZUIDBER
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Rows must be owned by a USERDATZUIDBERTable, since each property casts the container
            ''' to that type.
            ''' </summary>
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            ' columns Access
            Public Property PKEY() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property
            Public Property IDFIC() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property
            Public Property IDQMODE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' IDSFRow leaves IDDB of this table unset; only the keys, VALUEDB and VALUE are
            ''' written there.
            ''' </summary>
            Public Property IDDB() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what IDSFRow.Author returns and compares against before writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property
        End Class

    End Class

    ' View IDSFRowView
    Partial Public Class IDSFRowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' Each property reads and writes through the view column of the same name, casting the
        ''' container to IDSFView, so this row view only works inside an IDSFView. DisplayName drops
        ''' the IDSF_ prefix, so data binding shows the bare table column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ATTENTIONDATE")> _
        Public Property IDSF_ATTENTIONDATE() As Date
            Get
                ' These Get and Set calls go through IDSFView's column properties, which return
                ' Nothing until CreateColumns has run.
                Return [Get](DirectCast(_container, IDSFView).IDSF_ATTENTIONDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_ATTENTIONDATEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEMERK")> _
        Public Property IDSF_BEMERK() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_BEMERKColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_BEMERKColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
        Public Property IDSF_BEZEICHNUNG() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DATUMÄN1")> _
        Public Property IDSF_DATUMÄN1() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_DATUMÄN1Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_DATUMÄN1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DATUMÄN2")> _
        Public Property IDSF_DATUMÄN2() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_DATUMÄN2Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_DATUMÄN2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DATUMÄN3")> _
        Public Property IDSF_DATUMÄN3() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_DATUMÄN3Column)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_DATUMÄN3Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DATUMZU")> _
        Public Property IDSF_DATUMZU() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_DATUMZUColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_DATUMZUColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOCDATE")> _
        Public Property IDSF_DOCDATE() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_DOCDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_DOCDATEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("FILINGDATE")> _
        Public Property IDSF_FILINGDATE() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_FILINGDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_FILINGDATEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("INCLTRANSLATION")> _
        Public Property IDSF_INCLTRANSLATION() As Integer
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_INCLTRANSLATIONColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, IDSFView).IDSF_INCLTRANSLATIONColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ISLITERATUR")> _
        Public Property IDSF_ISLITERATUR() As Integer
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_ISLITERATURColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, IDSFView).IDSF_ISLITERATURColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ISMUSTERMASKE")> _
        Public Property IDSF_ISMUSTERMASKE() As Integer
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_ISMUSTERMASKEColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, IDSFView).IDSF_ISMUSTERMASKEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ISPATSCHRIFT")> _
        Public Property IDSF_ISPATSCHRIFT() As Integer
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_ISPATSCHRIFTColumn)
            End Get
            Set(ByVal value As Integer)
                [Set](DirectCast(_container, IDSFView).IDSF_ISPATSCHRIFTColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("NUMMER")> _
        Public Property IDSF_NUMMER() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_NUMMERColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_NUMMERColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Displayed as PKEY. It is the view column bound to the IDSF key, the value that child
        ''' rows store in REFPKEY.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")> _
        Public Property IDSF_PKEY() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_PKEYColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_PKEYColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("PRIODATE")> _
        Public Property IDSF_PRIODATE() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_PRIODATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_PRIODATEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("PUBLICATIONDATE")> _
        Public Property IDSF_PUBLICATIONDATE() As Date
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_PUBLICATIONDATEColumn)
            End Get
            Set(ByVal value As Date)
                [Set](DirectCast(_container, IDSFView).IDSF_PUBLICATIONDATEColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USERÄN1")> _
        Public Property IDSF_USERÄN1() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_USERÄN1Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_USERÄN1Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USERÄN2")> _
        Public Property IDSF_USERÄN2() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_USERÄN2Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_USERÄN2Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USERÄN3")> _
        Public Property IDSF_USERÄN3() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_USERÄN3Column)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_USERÄN3Column, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("USERZU")> _
        Public Property IDSF_USERZU() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).IDSF_USERZUColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).IDSF_USERZUColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The display names swap here: DOCTYPE_VALUE is shown as DOCTYPE_DESC, and DOCTYPE_VALUEDB
        ''' as DOCTYPE. This matches IDSFRow's DOCTYPE_DESC and DOCTYPE, which read VALUE and
        ''' VALUEDB respectively.
        ''' </summary>
        <System.ComponentModel.DisplayName("DOCTYPE_DESC")> _
        Public Property DOCTYPE_VALUE() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).DOCTYPE_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).DOCTYPE_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' This setter passes only the VALUEDB view column to Set. IDSFRow.DOCTYPE, by contrast,
        ''' writes VALUE as well.
        ''' </summary>
        <System.ComponentModel.DisplayName("DOCTYPE")> _
        Public Property DOCTYPE_VALUEDB() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).DOCTYPE_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).DOCTYPE_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The remaining DOCTYPE columns keep their own view names as display names.
        ''' </summary>
        <System.ComponentModel.DisplayName("DOCTYPE_VALUEFIC")> _
        Public Property DOCTYPE_VALUEFIC() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).DOCTYPE_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).DOCTYPE_VALUEFICColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOCTYPE_VALUEINFOCONDPARAM")> _
        Public Property DOCTYPE_VALUEINFOCONDPARAM() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).DOCTYPE_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).DOCTYPE_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("DOCTYPE_VALUEQMODE")> _
        Public Property DOCTYPE_VALUEQMODE() As String
            Get
                Return [Get](DirectCast(_container, IDSFView).DOCTYPE_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, IDSFView).DOCTYPE_VALUEQMODEColumn, value)
            End Set
        End Property

    End Class


End Class
End Namespace
#End Region
