Imports System.ComponentModel
Imports System.Data.SqlClient
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports ObroFen.FilterExpressions.SQL
Imports ObroFen.Data.ModelRowCollectionFunctions
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data.Specialized.ModelTableCollectionFunctions
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.BIBLIMP
Partial Public Class BIBLIMPOView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Defines a typed data model in which BIBLIMPOTable holds 32 setting columns keyed by PKEY and
    ''' owns twelve child tables linked to it through their REFPKEY columns. BIBLIMPOView flattens
    ''' the BIBLIMPO settings, plus five value columns from each of the BIBLPATTERN, FAMLQERY and
    ''' UPDATEQERY children, into one row shape that BIBLIMPORowView exposes as typed, labelled
    ''' properties. When a document builds the table, its constructor must add the columns, then
    ''' create the child tables, then the relations that pair PKEY with REFPKEY, and only then call
    ''' InitClass. The view finds those tables by name in _tables when CreateColumns runs.
    ''' BIBLIMPORow reaches its children through the REFPKEY index: the single-value accessors add a
    ''' missing child when they are read, and the list accessors add rows only when asked to.
    ''' </summary>
    Protected _BIBLIMPO_B02SETPERSONColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' Each view-column field in this class is assigned only inside CreateColumns. Until that
    ''' override has run, the matching read-only property further down returns Nothing, and any
    ''' BIBLIMPORowView getter that uses it has no column to read through.
    ''' </summary>
    Protected _BIBLIMPO_B05SETGROUPSColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_B06SETCASCColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_B07SETREFERENCESColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The string view columns are declared Of String, String and the integer ones Of Integer,
    ''' Integer. In each case both type arguments equal the single type argument of the source
    ''' column in BIBLIMPOTable, so no conversion takes place between the table and the view.
    ''' </summary>
    Protected _BIBLIMPO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_DESCCOLColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_FAMCOUNTRIESColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_FILENAMEColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_FSTIMAGEColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_FSTPDFPAGEColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_FULLIMPORTColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_GENERALSEPColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_GENERALSEPSIGNColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_GENERALSOURCEColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_IMPORTFAMColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_IMPORTTYPEColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_INSERTNEWDATAColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_LOGPATHColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_OPS2QERYColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_OPSSEARCHColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_PDFFULLTEXTColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' The parent key is carried into the view as an ordinary named column, BIBLIMPO_PKEY. Lists
    ''' bound to the view can therefore show and edit the same value that child rows store in
    ''' REFPKEY and that every child accessor on BIBLIMPORow uses as its lookup key.
    ''' </summary>
    Protected _BIBLIMPO_PKEYColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_REFRESHDATAColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_REGEXColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_SEEDCOLColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_SEEDTYPEColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_SETCMBColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_SETTXTColumn As ModelColumn(Of Integer, Integer)
    Protected _BIBLIMPO_UPDATEFROMColumn As ModelColumn(Of String, String)
    Protected _BIBLIMPO_UPDATETOColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The fifteen fields from here down take their source columns from BIBLPATTERNTable,
    ''' FAMLQERYTable and UPDATEQERYTable, five string columns from each. None of them maps PKEY,
    ''' REFPKEY or IDX of a child, so the view gives no way to see which child row supplied a value.
    ''' </summary>
    Protected _BIBLPATTERN_VALUEColumn As ModelColumn(Of String, String)
    Protected _BIBLPATTERN_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BIBLPATTERN_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BIBLPATTERN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BIBLPATTERN_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The FAMLQERY block repeats the five-column set of the pattern block above, VALUE, VALUEDB,
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, in the same alphabetical order and with the
    ''' same String, String typing.
    ''' </summary>
    Protected _FAMLQERY_VALUEColumn As ModelColumn(Of String, String)
    Protected _FAMLQERY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FAMLQERY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FAMLQERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FAMLQERY_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The UPDATEQERY block closes the field list. Its VALUE and VALUEDB columns are the pair that
    ''' BIBLIMPORow.UPDATEQERY writes together, while the row view writes each of them on its own.
    ''' </summary>
    Protected _UPDATEQERY_VALUEColumn As ModelColumn(Of String, String)
    Protected _UPDATEQERY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _UPDATEQERY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UPDATEQERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UPDATEQERY_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Every call builds a fresh BIBLIMPOTable for the document, including its child tables and
    ''' relations.
    ''' </summary>
    Public Sub New(ByVal document As BIBLIMPDocument)
        ' The table is created here and handed straight to the table overload, so both public
        ' entry points end in the same base call. The document itself is not kept by this view;
        ' only the new table built from it is passed on.
        MyClass.New(New BIBLIMPOTable(document))
    End Sub
    ''' <summary>
    ''' The table is passed on under the name "BIBLIMPO", which CreateColumns uses to find it in
    ''' _tables.
    ''' </summary>
    Public Sub New(ByVal mt As BIBLIMPOTable)
        ' The DirectCast only widens BIBLIMPOTable to the base ModelTable type so that the base
        ' constructor taking a table is chosen. It cannot throw, because BIBLIMPOTable inherits
        ' ObroFen.Data.Specialized.ModelTable.
        MyBase.New("BIBLIMPO", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' This is for a view of BIBLIMPO rows reached from a parent view row through relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPORowView, ByVal relation As ModelRelation)
        ' The name, parent row and relation go to the base constructor unchanged. This overload
        ' adds nothing of its own, and the view's columns still come from CreateColumns with the
        ' same name, "BIBLIMPO".
        MyBase.New("BIBLIMPO", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This does the same as the constructor above, but starting from a table row instead of a view
    ''' row.
    ''' </summary>
    Public Sub New(ByVal parentRow As BIBLIMPOTable.BIBLIMPORow, ByVal relation As ModelRelation)
        ' Apart from the type of the parent row, this call passes exactly what the view-row
        ' overload passes, including the literal name "BIBLIMPO" that CreateColumns relies on.
        MyBase.New("BIBLIMPO", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This builds the flattened columns: every BIBLIMPO setting except ASSELETTERADD and
    ''' ASSEPERSONADD, plus VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE of the
    ''' pattern, family query and update query children. Each view column is named table_column, for
    ''' example BIBLPATTERN_VALUEDB, and they are added in alphabetical order. VALUE1, the
    ''' BIBLIMPOST tables and the creator and last editor rows get no column here.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' The four tables are fetched from _tables by name. DirectCast throws InvalidCastException
        ' if a name maps to a table of another type.
        Dim BIBLIMPOTable As BIBLIMPOTable = DirectCast(_tables.Value("BIBLIMPO"), BIBLIMPOTable)
        ' BIBLPATTERN, FAMLQERY and UPDATEQERY are three of the twelve child tables that the
        ' document constructor of BIBLIMPOTable creates. The other nine are never fetched here, so
        ' nothing in this method depends on them being present.
        Dim BIBLPATTERNTable As BIBLPATTERNTable = DirectCast(_tables.Value("BIBLPATTERN"), BIBLPATTERNTable)
        ' Holding each table in a typed local lets the calls below choose source columns by field
        ' rather than by name string. Renaming a column field in a child table then breaks
        ' compilation here instead of surfacing at run time.
        Dim FAMLQERYTable As FAMLQERYTable = DirectCast(_tables.Value("FAMLQERY"), FAMLQERYTable)
        ' All four names must already be registered in _tables when this override runs, under
        ' exactly the strings that the table constructors pass to MyBase.New: "BIBLIMPO",
        ' "BIBLPATTERN", "FAMLQERY" and "UPDATEQERY".
        Dim UPDATEQERYTable As UPDATEQERYTable = DirectCast(_tables.Value("UPDATEQERY"), UPDATEQERYTable)
        ' The last argument matches the source column's default: 0 for integers, Nothing for
        ' strings, and -1 only for REGEX.
        _BIBLIMPO_B02SETPERSONColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_B02SETPERSON", BIBLIMPOTable.B02SETPERSONColumn, Nothing, 0)
        ' In every call in this method, the first argument is the view column name, the second is
        ' the source column field, and the third is Nothing. Columns.Add places each column at the
        ' next position, so the order of these calls becomes the column order of the view.
        Me.Columns.Add(_BIBLIMPO_B02SETPERSONColumn)
        _BIBLIMPO_B05SETGROUPSColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_B05SETGROUPS", BIBLIMPOTable.B05SETGROUPSColumn, Nothing, 0)
        ' As for every integer column except REGEX, the default passed here is 0, which is the
        ' same default that BIBLIMPOTable gives B05SETGROUPS in both of its constructors.
        Me.Columns.Add(_BIBLIMPO_B05SETGROUPSColumn)
        _BIBLIMPO_B06SETCASCColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_B06SETCASC", BIBLIMPOTable.B06SETCASCColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_B06SETCASCColumn)
        _BIBLIMPO_B07SETREFERENCESColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_B07SETREFERENCES", BIBLIMPOTable.B07SETREFERENCESColumn, Nothing, 0)
        ' B07SETREFERENCES takes the fourth slot in the view, but it is the twenty-eighth column
        ' added in BIBLIMPOTable.AddColumns. Because view positions and table positions do not
        ' line up, columns should be matched by name or field, never by index.
        Me.Columns.Add(_BIBLIMPO_B07SETREFERENCESColumn)
        _BIBLIMPO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("BIBLIMPO_BEZEICHNUNG", BIBLIMPOTable.BEZEICHNUNGColumn, Nothing, Nothing)
        ' BEZEICHNUNG is the first string column in the view. From here on, BIBLIMPORowView reads
        ' the string columns with Get(Of String) and writes them with Set(Of String), instead of
        ' the Integer versions.
        Me.Columns.Add(_BIBLIMPO_BEZEICHNUNGColumn)
        _BIBLIMPO_DESCCOLColumn = New ModelColumn(Of String, String)("BIBLIMPO_DESCCOL", BIBLIMPOTable.DESCCOLColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_DESCCOLColumn)
        _BIBLIMPO_FAMCOUNTRIESColumn = New ModelColumn(Of String, String)("BIBLIMPO_FAMCOUNTRIES", BIBLIMPOTable.FAMCOUNTRIESColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_FAMCOUNTRIESColumn)
        _BIBLIMPO_FILENAMEColumn = New ModelColumn(Of String, String)("BIBLIMPO_FILENAME", BIBLIMPOTable.FILENAMEColumn, Nothing, Nothing)
        ' FILENAME, like each string setting here, is added with Nothing as its default, the same
        ' default its source column carries in BIBLIMPOTable.
        Me.Columns.Add(_BIBLIMPO_FILENAMEColumn)
        _BIBLIMPO_FSTIMAGEColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_FSTIMAGE", BIBLIMPOTable.FSTIMAGEColumn, Nothing, 0)
        ' FSTIMAGE sorts before FSTPDFPAGE by name, which is why the image column comes first
        ' here. The table adds them the other way round, with FSTPDFPAGE as its fifteenth column
        ' and FSTIMAGE as its sixteenth.
        Me.Columns.Add(_BIBLIMPO_FSTIMAGEColumn)
        _BIBLIMPO_FSTPDFPAGEColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_FSTPDFPAGE", BIBLIMPOTable.FSTPDFPAGEColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_FSTPDFPAGEColumn)
        _BIBLIMPO_FULLIMPORTColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_FULLIMPORT", BIBLIMPOTable.FULLIMPORTColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_FULLIMPORTColumn)
        _BIBLIMPO_GENERALSEPColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_GENERALSEP", BIBLIMPOTable.GENERALSEPColumn, Nothing, 0)
        ' GENERALSEP, GENERALSEPSIGN and GENERALSOURCE are adjacent here in alphabetical order. In
        ' the table they are also adjacent, but in the order GENERALSOURCE, GENERALSEP,
        ' GENERALSEPSIGN.
        Me.Columns.Add(_BIBLIMPO_GENERALSEPColumn)
        _BIBLIMPO_GENERALSEPSIGNColumn = New ModelColumn(Of String, String)("BIBLIMPO_GENERALSEPSIGN", BIBLIMPOTable.GENERALSEPSIGNColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_GENERALSEPSIGNColumn)
        _BIBLIMPO_GENERALSOURCEColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_GENERALSOURCE", BIBLIMPOTable.GENERALSOURCEColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_GENERALSOURCEColumn)
        _BIBLIMPO_IMPORTFAMColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_IMPORTFAM", BIBLIMPOTable.IMPORTFAMColumn, Nothing, 0)
        ' IMPORTFAM comes before IMPORTTYPE by name. In the table, IMPORTTYPE is the third column
        ' and IMPORTFAM the twenty-ninth.
        Me.Columns.Add(_BIBLIMPO_IMPORTFAMColumn)
        _BIBLIMPO_IMPORTTYPEColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_IMPORTTYPE", BIBLIMPOTable.IMPORTTYPEColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_IMPORTTYPEColumn)
        _BIBLIMPO_INSERTNEWDATAColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_INSERTNEWDATA", BIBLIMPOTable.INSERTNEWDATAColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_INSERTNEWDATAColumn)
        _BIBLIMPO_LOGPATHColumn = New ModelColumn(Of String, String)("BIBLIMPO_LOGPATH", BIBLIMPOTable.LOGPATHColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_LOGPATHColumn)
        _BIBLIMPO_OPS2QERYColumn = New ModelColumn(Of String, String)("BIBLIMPO_OPS2QERY", BIBLIMPOTable.OPS2QERYColumn, Nothing, Nothing)
        ' OPS2QERY is a string setting stored on the BIBLIMPO row itself. It is a different column
        ' from the UPDATEQERY and FAMLQERY values, which live in child tables and reach the view
        ' through the blocks further down. By character order, OPS2QERY sorts before OPSSEARCH.
        Me.Columns.Add(_BIBLIMPO_OPS2QERYColumn)
        _BIBLIMPO_OPSSEARCHColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_OPSSEARCH", BIBLIMPOTable.OPSSEARCHColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_OPSSEARCHColumn)
        _BIBLIMPO_PDFFULLTEXTColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_PDFFULLTEXT", BIBLIMPOTable.PDFFULLTEXTColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_PDFFULLTEXTColumn)
        _BIBLIMPO_PKEYColumn = New ModelColumn(Of String, String)("BIBLIMPO_PKEY", BIBLIMPOTable.PKEYColumn, Nothing, Nothing)
        ' PKEY lands in its alphabetical place as the twenty-second view column, while in the
        ' table it is the first column added and the only one marked IsPKey.
        Me.Columns.Add(_BIBLIMPO_PKEYColumn)
        _BIBLIMPO_REFRESHDATAColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_REFRESHDATA", BIBLIMPOTable.REFRESHDATAColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_REFRESHDATAColumn)
        ' The -1 here mirrors REGEXColumn in BIBLIMPOTable.
        _BIBLIMPO_REGEXColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_REGEX", BIBLIMPOTable.REGEXColumn, Nothing, -1)
        Me.Columns.Add(_BIBLIMPO_REGEXColumn)
        _BIBLIMPO_SEEDCOLColumn = New ModelColumn(Of String, String)("BIBLIMPO_SEEDCOL", BIBLIMPOTable.SEEDCOLColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_SEEDCOLColumn)
        _BIBLIMPO_SEEDTYPEColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_SEEDTYPE", BIBLIMPOTable.SEEDTYPEColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_SEEDTYPEColumn)
        _BIBLIMPO_SETCMBColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_SETCMB", BIBLIMPOTable.SETCMBColumn, Nothing, 0)
        ' SETCMB sorts before SETTXT here, the reverse of their order in the table, where SETTXT
        ' is the twenty-fourth column and SETCMB the twenty-fifth.
        Me.Columns.Add(_BIBLIMPO_SETCMBColumn)
        _BIBLIMPO_SETTXTColumn = New ModelColumn(Of Integer, Integer)("BIBLIMPO_SETTXT", BIBLIMPOTable.SETTXTColumn, Nothing, 0)
        Me.Columns.Add(_BIBLIMPO_SETTXTColumn)
        _BIBLIMPO_UPDATEFROMColumn = New ModelColumn(Of String, String)("BIBLIMPO_UPDATEFROM", BIBLIMPOTable.UPDATEFROMColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLIMPO_UPDATEFROMColumn)
        _BIBLIMPO_UPDATETOColumn = New ModelColumn(Of String, String)("BIBLIMPO_UPDATETO", BIBLIMPOTable.UPDATETOColumn, Nothing, Nothing)
        ' UPDATETO is the last of the thirty BIBLIMPO columns in the view. The thirty-first view
        ' column is the first child column, BIBLPATTERN_VALUE.
        Me.Columns.Add(_BIBLIMPO_UPDATETOColumn)
        ' From here on, the columns come from child tables. Each child contributes one value per
        ' BIBLIMPO row, matching the single-row accessors on BIBLIMPORow.
        _BIBLPATTERN_VALUEColumn = New ModelColumn(Of String, String)("BIBLPATTERN_VALUE", BIBLPATTERNTable.VALUEColumn, Nothing, Nothing)
        ' This view column maps to BIBLPATTERNTable.VALUEColumn, the same column that
        ' BIBLIMPORow.BIBLPATTERN_DESC reads through BIBLPATTERN_Row.
        Me.Columns.Add(_BIBLPATTERN_VALUEColumn)
        _BIBLPATTERN_VALUEDBColumn = New ModelColumn(Of String, String)("BIBLPATTERN_VALUEDB", BIBLPATTERNTable.VALUEDBColumn, Nothing, Nothing)
        ' VALUEDB is the column that BIBLIMPORow.BIBLPATTERN returns, and it is also the column
        ' that setter compares a new value against before writing anything.
        Me.Columns.Add(_BIBLPATTERN_VALUEDBColumn)
        _BIBLPATTERN_VALUEFICColumn = New ModelColumn(Of String, String)("BIBLPATTERN_VALUEFIC", BIBLPATTERNTable.VALUEFICColumn, Nothing, Nothing)
        ' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE have no shortcut property on BIBLIMPORow.
        ' Apart from these view columns, they are reached only through BIBLPATTERN_Row and the
        ' typed properties of BIBLPATTERNRow.
        Me.Columns.Add(_BIBLPATTERN_VALUEFICColumn)
        _BIBLPATTERN_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BIBLPATTERN_VALUEINFOCONDPARAM", BIBLPATTERNTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLPATTERN_VALUEINFOCONDPARAMColumn)
        _BIBLPATTERN_VALUEQMODEColumn = New ModelColumn(Of String, String)("BIBLPATTERN_VALUEQMODE", BIBLPATTERNTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_BIBLPATTERN_VALUEQMODEColumn)
        _FAMLQERY_VALUEColumn = New ModelColumn(Of String, String)("FAMLQERY_VALUE", FAMLQERYTable.VALUEColumn, Nothing, Nothing)
        ' The FAMLQERY block mirrors the pattern block with FAMLQERYTable as its source. VALUE
        ' here is what BIBLIMPORow.FAMLQERY_DESC returns, and the next column, VALUEDB, is what
        ' BIBLIMPORow.FAMLQERY returns.
        Me.Columns.Add(_FAMLQERY_VALUEColumn)
        _FAMLQERY_VALUEDBColumn = New ModelColumn(Of String, String)("FAMLQERY_VALUEDB", FAMLQERYTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_FAMLQERY_VALUEDBColumn)
        _FAMLQERY_VALUEFICColumn = New ModelColumn(Of String, String)("FAMLQERY_VALUEFIC", FAMLQERYTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_FAMLQERY_VALUEFICColumn)
        _FAMLQERY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FAMLQERY_VALUEINFOCONDPARAM", FAMLQERYTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_FAMLQERY_VALUEINFOCONDPARAMColumn)
        _FAMLQERY_VALUEQMODEColumn = New ModelColumn(Of String, String)("FAMLQERY_VALUEQMODE", FAMLQERYTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_FAMLQERY_VALUEQMODEColumn)
        _UPDATEQERY_VALUEColumn = New ModelColumn(Of String, String)("UPDATEQERY_VALUE", UPDATEQERYTable.VALUEColumn, Nothing, Nothing)
        ' The UPDATEQERY columns are the last five in the view. VALUE here is the column
        ' BIBLIMPORow.UPDATEQERY_DESC reads, and VALUEDB is the one UPDATEQERY reads.
        Me.Columns.Add(_UPDATEQERY_VALUEColumn)
        _UPDATEQERY_VALUEDBColumn = New ModelColumn(Of String, String)("UPDATEQERY_VALUEDB", UPDATEQERYTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_UPDATEQERY_VALUEDBColumn)
        _UPDATEQERY_VALUEFICColumn = New ModelColumn(Of String, String)("UPDATEQERY_VALUEFIC", UPDATEQERYTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_UPDATEQERY_VALUEFICColumn)
        _UPDATEQERY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UPDATEQERY_VALUEINFOCONDPARAM", UPDATEQERYTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_UPDATEQERY_VALUEINFOCONDPARAMColumn)
        _UPDATEQERY_VALUEQMODEColumn = New ModelColumn(Of String, String)("UPDATEQERY_VALUEQMODE", UPDATEQERYTable.VALUEQMODEColumn, Nothing, Nothing)
        ' With this add, the view holds 45 columns: thirty from BIBLIMPO, then five each from
        ' BIBLPATTERN, FAMLQERY and UPDATEQERY. BIBLIMPORowView has one property for each of them.
        Me.Columns.Add(_UPDATEQERY_VALUEQMODEColumn)
    End Sub
    ''' <summary>
    ''' These read-only properties hand out the fields that CreateColumns filled. BIBLIMPORowView
    ''' passes them to Get and Set, so they must be filled before any row view reads or writes a
    ''' value.
    ''' </summary>
    Public ReadOnly Property BIBLIMPO_B02SETPERSONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_B02SETPERSONColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_B05SETGROUPSColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_B05SETGROUPSColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_B06SETCASCColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_B06SETCASCColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_B07SETREFERENCESColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_B07SETREFERENCESColumn
        End Get
    End Property
    ''' <summary>
    ''' BIBLIMPO_BEZEICHNUNGColumn is the first string-typed column property; its ModelColumn(Of
    ''' String, String) type matches the Get(Of String) call in the row view.
    ''' </summary>
    Public ReadOnly Property BIBLIMPO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_DESCCOLColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_DESCCOLColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_FAMCOUNTRIESColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_FAMCOUNTRIESColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_FILENAMEColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_FILENAMEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_FSTIMAGEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_FSTIMAGEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_FSTPDFPAGEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_FSTPDFPAGEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_FULLIMPORTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_FULLIMPORTColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_GENERALSEPColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_GENERALSEPColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_GENERALSEPSIGNColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_GENERALSEPSIGNColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_GENERALSOURCEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_GENERALSOURCEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_IMPORTFAMColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_IMPORTFAMColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_IMPORTTYPEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_IMPORTTYPEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_INSERTNEWDATAColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_INSERTNEWDATAColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_LOGPATHColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_LOGPATHColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_OPS2QERYColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_OPS2QERYColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_OPSSEARCHColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_OPSSEARCHColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_PDFFULLTEXTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_PDFFULLTEXTColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_PKEYColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_REFRESHDATAColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_REFRESHDATAColumn
        End Get
    End Property
    ''' <summary>
    ''' This returns the view column created with default -1, which BIBLIMPORowView.BIBLIMPO_REGEX
    ''' reads through.
    ''' </summary>
    Public ReadOnly Property BIBLIMPO_REGEXColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_REGEXColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_SEEDCOLColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_SEEDCOLColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_SEEDTYPEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_SEEDTYPEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_SETCMBColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_SETCMBColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_SETTXTColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _BIBLIMPO_SETTXTColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_UPDATEFROMColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_UPDATEFROMColumn
        End Get
    End Property
    Public ReadOnly Property BIBLIMPO_UPDATETOColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLIMPO_UPDATETOColumn
        End Get
    End Property
    ''' <summary>
    ''' The child-column properties return the fields that CreateColumns built from BIBLPATTERN,
    ''' FAMLQERY and UPDATEQERY. Each is used by exactly one BIBLIMPORowView property of the same
    ''' name.
    ''' </summary>
    Public ReadOnly Property BIBLPATTERN_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLPATTERN_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLPATTERN_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLPATTERN_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property BIBLPATTERN_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLPATTERN_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property BIBLPATTERN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLPATTERN_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property BIBLPATTERN_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BIBLPATTERN_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The FAMLQERY column properties follow the same pattern as the BIBLPATTERN ones, and each
    ''' returns Nothing until CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property FAMLQERY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMLQERY_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FAMLQERY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FAMLQERY_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property FAMLQERY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FAMLQERY_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FAMLQERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FAMLQERY_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FAMLQERY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FAMLQERY_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The UPDATEQERY column properties are the last five. Like the others, they only return the
    ''' field and never build a column on demand.
    ''' </summary>
    Public ReadOnly Property UPDATEQERY_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _UPDATEQERY_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property UPDATEQERY_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _UPDATEQERY_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property UPDATEQERY_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _UPDATEQERY_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property UPDATEQERY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _UPDATEQERY_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' This is the last of the 45 column properties, matching the last view column added in
    ''' CreateColumns.
    ''' </summary>
    Public ReadOnly Property UPDATEQERY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _UPDATEQERY_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The inner row has to be a BIBLIMPORow; any other row type makes DirectCast throw
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Me is passed as the first argument, so the row view is built with this view. Its getters
        ' later cast _container to BIBLIMPOView, and the inner BIBLIMPORow supplies the row that
        ' the flattened columns belong to.
        Return New BIBLIMPORowView(Me, DirectCast(innerRow, BIBLIMPOTable.BIBLIMPORow))
    End Function
    ''' <summary>
    ''' This names the view row class, while BIBLIMPOTable.RowType names BIBLIMPORow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BIBLIMPORowView)
        End Get
    End Property
    ''' <summary>
    ''' This table holds BIBLIMPO rows with 32 columns. Only the public constructor, which takes a
    ''' document, also creates the twelve child tables and the relations that pair PKEY with their
    ''' REFPKEY. The protected constructor builds the columns alone, and Clone uses it.
    ''' </summary>
    Public Class BIBLIMPOTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' Each column field is Public ReadOnly, so row classes and the view can read it, but only
        ''' the two constructors can assign it. Both constructors assign all 32, with identical
        ''' names and defaults.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly IMPORTTYPEColumn As ModelColumn(Of Integer)
        Public ReadOnly SEEDCOLColumn As ModelColumn(Of String)
        Public ReadOnly DESCCOLColumn As ModelColumn(Of String)
        ''' <summary>
        ''' REGEX is declared among the first settings, as the sixth column. Its -1 default is set
        ''' in both constructors.
        ''' </summary>
        Public ReadOnly REGEXColumn As ModelColumn(Of Integer)
        Public ReadOnly SEEDTYPEColumn As ModelColumn(Of Integer)
        Public ReadOnly B02SETPERSONColumn As ModelColumn(Of Integer)
        Public ReadOnly B05SETGROUPSColumn As ModelColumn(Of Integer)
        Public ReadOnly B06SETCASCColumn As ModelColumn(Of Integer)
        Public ReadOnly INSERTNEWDATAColumn As ModelColumn(Of Integer)
        Public ReadOnly REFRESHDATAColumn As ModelColumn(Of Integer)
        Public ReadOnly OPSSEARCHColumn As ModelColumn(Of Integer)
        Public ReadOnly PDFFULLTEXTColumn As ModelColumn(Of Integer)
        Public ReadOnly FSTPDFPAGEColumn As ModelColumn(Of Integer)
        Public ReadOnly FSTIMAGEColumn As ModelColumn(Of Integer)
        Public ReadOnly FULLIMPORTColumn As ModelColumn(Of Integer)
        Public ReadOnly FILENAMEColumn As ModelColumn(Of String)
        Public ReadOnly GENERALSOURCEColumn As ModelColumn(Of Integer)
        Public ReadOnly GENERALSEPColumn As ModelColumn(Of Integer)
        Public ReadOnly GENERALSEPSIGNColumn As ModelColumn(Of String)
        Public ReadOnly UPDATEFROMColumn As ModelColumn(Of String)
        Public ReadOnly UPDATETOColumn As ModelColumn(Of String)
        Public ReadOnly SETTXTColumn As ModelColumn(Of Integer)
        Public ReadOnly SETCMBColumn As ModelColumn(Of Integer)
        Public ReadOnly OPS2QERYColumn As ModelColumn(Of String)
        Public ReadOnly LOGPATHColumn As ModelColumn(Of String)
        Public ReadOnly B07SETREFERENCESColumn As ModelColumn(Of Integer)
        Public ReadOnly IMPORTFAMColumn As ModelColumn(Of Integer)
        Public ReadOnly FAMCOUNTRIESColumn As ModelColumn(Of String)
        ''' <summary>
        ''' ASSELETTERADD and ASSEPERSONADD are the last two fields. They are added last in
        ''' AddColumns as well, making them the thirty-first and thirty-second table columns.
        ''' </summary>
        Public ReadOnly ASSELETTERADDColumn As ModelColumn(Of Integer)
        Public ReadOnly ASSEPERSONADDColumn As ModelColumn(Of Integer)
        ''' <summary>
        ''' Clone is the only caller shown. Unlike the document constructor, it takes no document
        ''' and builds no child tables or relations. A table made this way has only its own 32
        ''' columns when it reaches InitClone.
        ''' </summary>
        Protected Sub New()
            ' Passing only the name selects the base constructor without a document, so the table
            ' is built without being tied to one. This makes it usable as the target that Clone
            ' hands to InitClone.
            MyBase.New("BIBLIMPO")
            ' PKEY is the only column marked IsPKey. InitRow fills it through PrimaryKeyColumn.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' Each column gets its name and default here, in the same form as in the document
            ' constructor. Because InitClone receives a table built this way, a difference between
            ' the two constructors would show up as a difference between a table and its clone.
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            ' Integer settings default to 0, exactly as in the document constructor. REGEX, set a
            ' few statements below, is the only exception.
            IMPORTTYPEColumn = New ModelColumn(Of Integer)("IMPORTTYPE", 0)
            SEEDCOLColumn = New ModelColumn(Of String)("SEEDCOL", Nothing)
            DESCCOLColumn = New ModelColumn(Of String)("DESCCOL", Nothing)
            ' REGEX is the one integer column whose default is -1 instead of 0. The view column
            ' BIBLIMPO_REGEX uses the same -1, so keep the two equal.
            REGEXColumn = New ModelColumn(Of Integer)("REGEX", -1)
            SEEDTYPEColumn = New ModelColumn(Of Integer)("SEEDTYPE", 0)
            B02SETPERSONColumn = New ModelColumn(Of Integer)("B02SETPERSON", 0)
            B05SETGROUPSColumn = New ModelColumn(Of Integer)("B05SETGROUPS", 0)
            B06SETCASCColumn = New ModelColumn(Of Integer)("B06SETCASC", 0)
            INSERTNEWDATAColumn = New ModelColumn(Of Integer)("INSERTNEWDATA", 0)
            REFRESHDATAColumn = New ModelColumn(Of Integer)("REFRESHDATA", 0)
            OPSSEARCHColumn = New ModelColumn(Of Integer)("OPSSEARCH", 0)
            PDFFULLTEXTColumn = New ModelColumn(Of Integer)("PDFFULLTEXT", 0)
            FSTPDFPAGEColumn = New ModelColumn(Of Integer)("FSTPDFPAGE", 0)
            FSTIMAGEColumn = New ModelColumn(Of Integer)("FSTIMAGE", 0)
            FULLIMPORTColumn = New ModelColumn(Of Integer)("FULLIMPORT", 0)
            ' FILENAME is a string column with a Nothing default, in the same position as in the
            ' document constructor, between FULLIMPORT and GENERALSOURCE.
            FILENAMEColumn = New ModelColumn(Of String)("FILENAME", Nothing)
            GENERALSOURCEColumn = New ModelColumn(Of Integer)("GENERALSOURCE", 0)
            GENERALSEPColumn = New ModelColumn(Of Integer)("GENERALSEP", 0)
            GENERALSEPSIGNColumn = New ModelColumn(Of String)("GENERALSEPSIGN", Nothing)
            UPDATEFROMColumn = New ModelColumn(Of String)("UPDATEFROM", Nothing)
            UPDATETOColumn = New ModelColumn(Of String)("UPDATETO", Nothing)
            SETTXTColumn = New ModelColumn(Of Integer)("SETTXT", 0)
            SETCMBColumn = New ModelColumn(Of Integer)("SETCMB", 0)
            OPS2QERYColumn = New ModelColumn(Of String)("OPS2QERY", Nothing)
            LOGPATHColumn = New ModelColumn(Of String)("LOGPATH", Nothing)
            B07SETREFERENCESColumn = New ModelColumn(Of Integer)("B07SETREFERENCES", 0)
            IMPORTFAMColumn = New ModelColumn(Of Integer)("IMPORTFAM", 0)
            FAMCOUNTRIESColumn = New ModelColumn(Of String)("FAMCOUNTRIES", Nothing)
            ' ASSELETTERADD and ASSEPERSONADD have no column in BIBLIMPOView. Lists and editors
            ' built on the view cannot show or edit them; only BIBLIMPORow reaches them.
            ASSELETTERADDColumn = New ModelColumn(Of Integer)("ASSELETTERADD", 0)
            ASSEPERSONADDColumn = New ModelColumn(Of Integer)("ASSEPERSONADD", 0)
            ' AddColumns holds the single list of Columns.Add calls, so both constructors get the
            ' same column order as long as only that method is edited.
            AddColumns()
            ' With no child tables or relations to wait for, InitClass follows straight after
            ' AddColumns in this constructor.
            InitClass()
        End Sub
        ''' <summary>
        ''' This is the constructor used for a document. It builds the columns, the twelve child
        ''' tables and their relations to PKEY.
        ''' </summary>
        Public Sub New(ByVal document As BIBLIMPDocument)
            ' The document goes to the base constructor together with the name "BIBLIMPO". That is
            ' the same name BIBLIMPOView passes, and it is the prefix of every relation name
            ' created below.
            MyBase.New("BIBLIMPO", document)
            ' The 32 assignments that follow repeat those of the protected constructor, with the
            ' same names and defaults. A change to a name or a default has to be made in both
            ' constructors so that Clone keeps producing a matching table.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            IMPORTTYPEColumn = New ModelColumn(Of Integer)("IMPORTTYPE", 0)
            SEEDCOLColumn = New ModelColumn(Of String)("SEEDCOL", Nothing)
            DESCCOLColumn = New ModelColumn(Of String)("DESCCOL", Nothing)
            ' REGEX gets -1 here too. Tables built for a document and tables built by Clone
            ' therefore agree on that default.
            REGEXColumn = New ModelColumn(Of Integer)("REGEX", -1)
            SEEDTYPEColumn = New ModelColumn(Of Integer)("SEEDTYPE", 0)
            B02SETPERSONColumn = New ModelColumn(Of Integer)("B02SETPERSON", 0)
            B05SETGROUPSColumn = New ModelColumn(Of Integer)("B05SETGROUPS", 0)
            B06SETCASCColumn = New ModelColumn(Of Integer)("B06SETCASC", 0)
            INSERTNEWDATAColumn = New ModelColumn(Of Integer)("INSERTNEWDATA", 0)
            REFRESHDATAColumn = New ModelColumn(Of Integer)("REFRESHDATA", 0)
            OPSSEARCHColumn = New ModelColumn(Of Integer)("OPSSEARCH", 0)
            PDFFULLTEXTColumn = New ModelColumn(Of Integer)("PDFFULLTEXT", 0)
            FSTPDFPAGEColumn = New ModelColumn(Of Integer)("FSTPDFPAGE", 0)
            FSTIMAGEColumn = New ModelColumn(Of Integer)("FSTIMAGE", 0)
            FULLIMPORTColumn = New ModelColumn(Of Integer)("FULLIMPORT", 0)
            FILENAMEColumn = New ModelColumn(Of String)("FILENAME", Nothing)
            GENERALSOURCEColumn = New ModelColumn(Of Integer)("GENERALSOURCE", 0)
            GENERALSEPColumn = New ModelColumn(Of Integer)("GENERALSEP", 0)
            GENERALSEPSIGNColumn = New ModelColumn(Of String)("GENERALSEPSIGN", Nothing)
            UPDATEFROMColumn = New ModelColumn(Of String)("UPDATEFROM", Nothing)
            UPDATETOColumn = New ModelColumn(Of String)("UPDATETO", Nothing)
            SETTXTColumn = New ModelColumn(Of Integer)("SETTXT", 0)
            SETCMBColumn = New ModelColumn(Of Integer)("SETCMB", 0)
            OPS2QERYColumn = New ModelColumn(Of String)("OPS2QERY", Nothing)
            LOGPATHColumn = New ModelColumn(Of String)("LOGPATH", Nothing)
            B07SETREFERENCESColumn = New ModelColumn(Of Integer)("B07SETREFERENCES", 0)
            IMPORTFAMColumn = New ModelColumn(Of Integer)("IMPORTFAM", 0)
            FAMCOUNTRIESColumn = New ModelColumn(Of String)("FAMCOUNTRIES", Nothing)
            ASSELETTERADDColumn = New ModelColumn(Of Integer)("ASSELETTERADD", 0)
            ASSEPERSONADDColumn = New ModelColumn(Of Integer)("ASSEPERSONADD", 0)
            ' AddColumns has to run before CreateRelation reads Columns.Column("PKEY").
            AddColumns()
            ' CreateChildTables is Overridable, so a subclass can change which child tables are
            ' created. Each CreateRelation call below still looks up its child by a fixed name,
            ' however, and needs a table registered under that name with a REFPKEY column.
            CreateChildTables()
            ' The relations are created only after CreateChildTables, because each one looks up
            ' the child table's REFPKEY column by table name, and those tables are built there.
            ' Each relation pairs this table's PKEY with REFPKEY in one of the twelve child
            ' tables. The names used here must match the names the child tables pass to
            ' MyBase.New.
            CreateRelation("BIBLIMPO_BIBLIMPOST05", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST05", "REFPKEY"), True)
            ' Every relation is named BIBLIMPO_ followed by the child table name, and all twelve
            ' calls pass True as the last argument. The relations are created in the same order as
            ' the child tables in CreateChildTables.
            CreateRelation("BIBLIMPO_BIBLIMPOST01", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST01", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_BIBLIMPOST06", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST06", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_BIBLIMPOST02", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST02", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_BIBLIMPOST07", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST07", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_BIBLIMPOST03", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST03", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_BIBLIMPOST04", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST04", "REFPKEY"), True)
            ' USERDATZUIDBER and USERDATAENIDBER are related in the same way as the list children,
            ' even though BIBLIMPORow treats each of them as holding a single row per BIBLIMPO
            ' row.
            CreateRelation("BIBLIMPO_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            ' BIBLPATTERN, UPDATEQERY and FAMLQERY are the three children whose columns
            ' BIBLIMPOView flattens. Their relations are the last three created.
            CreateRelation("BIBLIMPO_BIBLPATTERN", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLPATTERN", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_UPDATEQERY", MyBase.Columns.Column("PKEY"), MyBase.Column("UPDATEQERY", "REFPKEY"), True)
            CreateRelation("BIBLIMPO_FAMLQERY", MyBase.Columns.Column("PKEY"), MyBase.Column("FAMLQERY", "REFPKEY"), True)
            ' InitClass runs last, once columns, child tables and relations are all in place.
            InitClass()
        End Sub
        ''' <summary>
        ''' The copy starts from the protected constructor, and InitClone is given that bare table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The bare table given to InitClone has the same 32 columns, names, defaults and
            ' column order as this one, because both constructors share AddColumns.
            Return Me.InitClone(New BIBLIMPOTable())
        End Function
        ''' <summary>
        ''' The order of the Add calls sets the column order of the table. It differs from the
        ''' alphabetical order used in BIBLIMPOView.CreateColumns.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is added first, which makes it column 0 of the table. It is also the only
            ' column whose creation sets IsPKey, and InitRow reaches it through PrimaryKeyColumn.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(BEZEICHNUNGColumn)
            ' IMPORTTYPE is the third table column but only the sixteenth view column, because the
            ' view sorts its columns by name.
            Me.Columns.Add(IMPORTTYPEColumn)
            Me.Columns.Add(SEEDCOLColumn)
            Me.Columns.Add(DESCCOLColumn)
            Me.Columns.Add(REGEXColumn)
            Me.Columns.Add(SEEDTYPEColumn)
            Me.Columns.Add(B02SETPERSONColumn)
            Me.Columns.Add(B05SETGROUPSColumn)
            Me.Columns.Add(B06SETCASCColumn)
            Me.Columns.Add(INSERTNEWDATAColumn)
            Me.Columns.Add(REFRESHDATAColumn)
            Me.Columns.Add(OPSSEARCHColumn)
            Me.Columns.Add(PDFFULLTEXTColumn)
            Me.Columns.Add(FSTPDFPAGEColumn)
            Me.Columns.Add(FSTIMAGEColumn)
            Me.Columns.Add(FULLIMPORTColumn)
            Me.Columns.Add(FILENAMEColumn)
            Me.Columns.Add(GENERALSOURCEColumn)
            Me.Columns.Add(GENERALSEPColumn)
            Me.Columns.Add(GENERALSEPSIGNColumn)
            Me.Columns.Add(UPDATEFROMColumn)
            Me.Columns.Add(UPDATETOColumn)
            Me.Columns.Add(SETTXTColumn)
            Me.Columns.Add(SETCMBColumn)
            Me.Columns.Add(OPS2QERYColumn)
            Me.Columns.Add(LOGPATHColumn)
            Me.Columns.Add(B07SETREFERENCESColumn)
            Me.Columns.Add(IMPORTFAMColumn)
            Me.Columns.Add(FAMCOUNTRIESColumn)
            ' ASSELETTERADD and ASSEPERSONADD are added last. BIBLIMPORow is the only type in this
            ' file with properties that read or write them.
            Me.Columns.Add(ASSELETTERADDColumn)
            Me.Columns.Add(ASSEPERSONADDColumn)
        End Sub
        ''' <summary>
        ''' Each child table is constructed with Me as its parent table. The locals are not kept;
        ''' the tables are found again by name, in CreateRelation and in GetSafeChildTableProperties
        ''' on BIBLIMPORow.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The tables are created in the same order as the relations built after this method
            ' returns: BIBLIMPOST05, 01, 06, 02, 07, 03, 04, then the two user tables, then
            ' BIBLPATTERN, UPDATEQERY and FAMLQERY.
            Dim BIBLIMPOST05Table As BIBLIMPOST05View.BIBLIMPOST05Table = New BIBLIMPOST05View.BIBLIMPOST05Table(Me)
            Dim BIBLIMPOST01Table As BIBLIMPOST01View.BIBLIMPOST01Table = New BIBLIMPOST01View.BIBLIMPOST01Table(Me)
            Dim BIBLIMPOST06Table As BIBLIMPOST06View.BIBLIMPOST06Table = New BIBLIMPOST06View.BIBLIMPOST06Table(Me)
            Dim BIBLIMPOST02Table As BIBLIMPOST02View.BIBLIMPOST02Table = New BIBLIMPOST02View.BIBLIMPOST02Table(Me)
            Dim BIBLIMPOST07Table As BIBLIMPOST07View.BIBLIMPOST07Table = New BIBLIMPOST07View.BIBLIMPOST07Table(Me)
            Dim BIBLIMPOST03Table As BIBLIMPOST03View.BIBLIMPOST03Table = New BIBLIMPOST03View.BIBLIMPOST03Table(Me)
            Dim BIBLIMPOST04Table As BIBLIMPOST04View.BIBLIMPOST04Table = New BIBLIMPOST04View.BIBLIMPOST04Table(Me)
            ' The USERDATZUIDBER and USERDATAENIDBER table types are nested in BIBLIMPOView, like
            ' BIBLPATTERN, UPDATEQERY and FAMLQERY, while the seven BIBLIMPOST tables come from
            ' their own view classes.
            Dim USERDATZUIDBERTable As BIBLIMPOView.USERDATZUIDBERTable = New BIBLIMPOView.USERDATZUIDBERTable(Me)
            Dim USERDATAENIDBERTable As BIBLIMPOView.USERDATAENIDBERTable = New BIBLIMPOView.USERDATAENIDBERTable(Me)
            ' The pattern table is built with Me as its parent table and passes the name
            ' "BIBLPATTERN", which CreateRelation and BIBLPATTERN_Row use to find it.
            Dim BIBLPATTERNTable As BIBLPATTERNTable = New BIBLPATTERNTable(Me)
            Dim UPDATEQERYTable As UPDATEQERYTable = New UPDATEQERYTable(Me)
            Dim FAMLQERYTable As FAMLQERYTable = New FAMLQERYTable(Me)
        End Sub
        ''' <summary>
        ''' This always returns a view over this whole table; parentRelation and parentRow are not
        ''' used.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New BIBLIMPOView(Me)
        End Function
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' A new BIBLIMPO row starts with the key held in initialPrimaryKeyValue, while the
            ' child tables in this file start from RowIdentifier. Child rows created through
            ' BIBLIMPORow copy PKEY into REFPKEY when they are created.
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow only builds and initialises a BIBLIMPORow; it does not add it to the table.
            ' The child accessors below show the same split, calling AddRow themselves after
            ' NewRow.
            Return InitRow(New BIBLIMPORow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLIMPORow)
            End Get
        End Property
        ''' <summary>
        ''' This is the only table here that returns ClassPrimary; the five child tables in this
        ''' file return ClassChild.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassPrimary
            End Get
        End Property
        ''' <summary>
        ''' This row class gives typed access to one BIBLIMPO row. Every member casts _container to
        ''' BIBLIMPOTable, so the row works only inside that table type. Members for child tables
        ''' reach them by table name.
        ''' </summary>
        Public Class BIBLIMPORow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The row is tied to the BIBLIMPOTable passed here, and every property below casts
            ''' _container back to that type to find its column field.
            ''' </summary>
            Public Sub New(ByVal table As BIBLIMPOTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    ' The getter returns the key that every child accessor on this row uses for
                    ' its REFPKEY lookup. A child counts as belonging to this row only while its
                    ' REFPKEY equals this value.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' Setting PKEY changes which child rows the accessors below find: children
                    ' that still hold the old value in REFPKEY no longer match, and the
                    ' single-value accessors would add new children on their next read.
                    Me.Set(DirectCast(_container, BIBLIMPOTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property BEZEICHNUNG As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).BEZEICHNUNGColumn, Value)
                End Set
            End Property
            Public Property IMPORTTYPE As Integer
                Get
                    ' IMPORTTYPE is an Integer column with default 0, so a row that has not been
                    ' given a value reads 0 here.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).IMPORTTYPEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).IMPORTTYPEColumn, Value)
                End Set
            End Property
            Public Property SEEDCOL As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).SEEDCOLColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).SEEDCOLColumn, Value)
                End Set
            End Property
            Public Property DESCCOL As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).DESCCOLColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).DESCCOLColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' A new row reads -1 here until it is set, not 0 as the other integer settings do.
            ''' </summary>
            Public Property REGEX As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).REGEXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).REGEXColumn, Value)
                End Set
            End Property
            Public Property SEEDTYPE As Integer
                Get
                    ' SEEDTYPE goes through the same cast-and-Get path as the other settings; an
                    ' Integer column with default 0.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).SEEDTYPEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).SEEDTYPEColumn, Value)
                End Set
            End Property
            Public Property B02SETPERSON As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).B02SETPERSONColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).B02SETPERSONColumn, Value)
                End Set
            End Property
            Public Property B05SETGROUPS As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).B05SETGROUPSColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).B05SETGROUPSColumn, Value)
                End Set
            End Property
            Public Property B06SETCASC As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).B06SETCASCColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).B06SETCASCColumn, Value)
                End Set
            End Property
            Public Property INSERTNEWDATA As Integer
                Get
                    ' INSERTNEWDATA is read through the table's column field, not through the
                    ' view, so it is available even when no BIBLIMPOView exists for the table.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).INSERTNEWDATAColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).INSERTNEWDATAColumn, Value)
                End Set
            End Property
            Public Property REFRESHDATA As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).REFRESHDATAColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).REFRESHDATAColumn, Value)
                End Set
            End Property
            Public Property OPSSEARCH As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).OPSSEARCHColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).OPSSEARCHColumn, Value)
                End Set
            End Property
            Public Property PDFFULLTEXT As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).PDFFULLTEXTColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).PDFFULLTEXTColumn, Value)
                End Set
            End Property
            Public Property FSTPDFPAGE As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).FSTPDFPAGEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).FSTPDFPAGEColumn, Value)
                End Set
            End Property
            Public Property FSTIMAGE As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).FSTIMAGEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).FSTIMAGEColumn, Value)
                End Set
            End Property
            Public Property FULLIMPORT As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).FULLIMPORTColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).FULLIMPORTColumn, Value)
                End Set
            End Property
            Public Property FILENAME As String
                Get
                    ' FILENAME is a string setting; before it is set, it reads the column default,
                    ' Nothing.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).FILENAMEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).FILENAMEColumn, Value)
                End Set
            End Property
            Public Property GENERALSOURCE As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).GENERALSOURCEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).GENERALSOURCEColumn, Value)
                End Set
            End Property
            Public Property GENERALSEP As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).GENERALSEPColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).GENERALSEPColumn, Value)
                End Set
            End Property
            Public Property GENERALSEPSIGN As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).GENERALSEPSIGNColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).GENERALSEPSIGNColumn, Value)
                End Set
            End Property
            Public Property UPDATEFROM As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).UPDATEFROMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).UPDATEFROMColumn, Value)
                End Set
            End Property
            Public Property UPDATETO As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).UPDATETOColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).UPDATETOColumn, Value)
                End Set
            End Property
            Public Property SETTXT As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).SETTXTColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).SETTXTColumn, Value)
                End Set
            End Property
            Public Property SETCMB As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).SETCMBColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).SETCMBColumn, Value)
                End Set
            End Property
            Public Property OPS2QERY As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).OPS2QERYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).OPS2QERYColumn, Value)
                End Set
            End Property
            Public Property LOGPATH As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).LOGPATHColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).LOGPATHColumn, Value)
                End Set
            End Property
            Public Property B07SETREFERENCES As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).B07SETREFERENCESColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).B07SETREFERENCESColumn, Value)
                End Set
            End Property
            Public Property IMPORTFAM As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).IMPORTFAMColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).IMPORTFAMColumn, Value)
                End Set
            End Property
            Public Property FAMCOUNTRIES As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).FAMCOUNTRIESColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).FAMCOUNTRIESColumn, Value)
                End Set
            End Property
            Public Property ASSELETTERADD As Integer
                Get
                    ' ASSELETTERADD is read through the ASSELETTERADDColumn field of the container
                    ' table. Like the other integer settings apart from REGEX, it reads 0 until it
                    ' is set.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).ASSELETTERADDColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).ASSELETTERADDColumn, Value)
                End Set
            End Property
            Public Property ASSEPERSONADD As Integer
                Get
                    ' ASSEPERSONADD follows the same path; these two properties are the only typed
                    ' accessors for the last two table columns.
                    Return Me.Get(DirectCast(_container, BIBLIMPOTable).ASSEPERSONADDColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLIMPOTable).ASSEPERSONADDColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Returns the BIBLIMPOST05 child at position rowIndex among the rows whose REFPKEY
            ''' equals this row's PKEY. Because this is the Default property, row(i) and row(i,
            ''' True) reach it without naming it. With ensureRow False, a position past the end
            ''' gives Nothing. With ensureRow True, the getter appends rows until the position
            ''' exists, so reading it can add rows to the child table.
            ''' </summary>
            Default Public ReadOnly Property BIBLIMPOST05_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row
                Get
                    ' The child table is found by the literal name "BIBLIMPOST05", the same name
                    ' its relation uses. The DirectCast throws InvalidCastException if that name
                    ' maps to a table of another type.
                    Dim BIBLIMPOST05Table As BIBLIMPOST05View.BIBLIMPOST05Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST05"), BIBLIMPOST05View.BIBLIMPOST05Table)
                    ' Children are found through the index on REFPKEY using the current PKEY. A
                    ' child belongs to this row only while its REFPKEY holds that value.
                    Dim rows As ModelRowCollection = BIBLIMPOST05Table.IndexContainer.GetIndex(BIBLIMPOST05Table.REFPKEYColumn).Rows(Me.PKEY)
                    ' result is assigned on each of the three branches below, so the Return at the
                    ' end always hands back either an existing row, the last row added, or
                    ' Nothing.
                    Dim result As BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row
                    ' A position below rows.Count returns the existing row, and ensureRow has no
                    ' effect.
                    If rows.Count > rowIndex Then
                        ' For example, with three matching children and rowIndex 2, the third
                        ' child is returned and nothing is added. A negative rowIndex also passes
                        ' the test above and goes straight to rows(rowIndex).
                        result = DirectCast(rows(rowIndex), BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row)
                    ElseIf ensureRow Then
                        ' Each pass sets the new row's IDX to the count before the add, so IDX
                        ' continues on from the rows already there. For example, with two rows
                        ' present and rowIndex 4, the loop adds rows with IDX 2, 3 and 4 and
                        ' returns the last one. The exit test rereads rows.Count after every
                        ' AddRow, so the loop ends only when rows reflects the rows just added.
                        Do
                            ' Each pass asks the child table for a fresh row. NewRow only builds
                            ' it; the row joins the table, and so the REFPKEY lookup, at the
                            ' AddRow call below.
                            result = DirectCast(BIBLIMPOST05Table.NewRow(), BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row)
                            ' The "N" format gives the Guid as 32 hex digits with no hyphens.
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' The link to this row is set before AddRow, so the added row already
                            ' matches the REFPKEY lookup that the loop test rereads.
                            result.REFPKEY = PKEY
                            ' rows.Count is read before AddRow, so the first row added to an empty
                            ' set gets IDX 0.
                            result.IDX = rows.Count
                            ' AddRow is what makes rows.Count grow. For example, with no children
                            ' and rowIndex 0, one pass adds a row with IDX 0, the test 1 <= 0
                            ' fails, and that row is returned.
                            BIBLIMPOST05Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' Without ensureRow, a missing position is not treated as an error. For
                        ' example, one child and rowIndex 3 give Nothing, so callers that do not
                        ' pass True need to check the result.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' This enumerates the same REFPKEY match as BIBLIMPOST05_Row but never creates a row.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST05_Rows As IEnumerable(Of BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row)
                Get
                    ' The table is looked up by the same name as in BIBLIMPOST05_Row, and the same
                    ' cast rules apply.
                    Dim BIBLIMPOST05Table As BIBLIMPOST05View.BIBLIMPOST05Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST05"), BIBLIMPOST05View.BIBLIMPOST05Table)
                    ' The sequence comes from the same REFPKEY lookup on the current PKEY. It
                    ' neither calls NewRow nor AddRow, so enumerating it leaves the child table as
                    ' it is.
                    Return BIBLIMPOST05Table.IndexContainer.GetIndex(BIBLIMPOST05Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST05View.BIBLIMPOST05Table.BIBLIMPOST05Row)()
                End Get
            End Property
            ''' <summary>
            ''' This repeats the BIBLIMPOST05_Row logic for BIBLIMPOST01. Because only
            ''' BIBLIMPOST05_Row is the Default property, callers must name this one, as in
            ''' row.BIBLIMPOST01_Row(i, True).
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row
                Get
                    ' The name "BIBLIMPOST01" must match the name that BIBLIMPOST01Table gives its
                    ' base constructor, as it does for the relation BIBLIMPO_BIBLIMPOST01.
                    Dim BIBLIMPOST01Table As BIBLIMPOST01View.BIBLIMPOST01Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST01"), BIBLIMPOST01View.BIBLIMPOST01Table)
                    ' The lookup uses this row's current PKEY, so PKEY must hold its final value
                    ' before children are read or created; the rows created below store that value
                    ' in REFPKEY.
                    Dim rows As ModelRowCollection = BIBLIMPOST01Table.IndexContainer.GetIndex(BIBLIMPOST01Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row
                    ' An index inside the current count returns the existing child, whatever
                    ' ensureRow says.
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST01Table.NewRow(), BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX follows the count before each add. With no children and rowIndex
                            ' 2, the loop adds rows with IDX 0, 1 and 2 and returns the one with
                            ' IDX 2.
                            result.IDX = rows.Count
                            BIBLIMPOST01Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        ' With ensureRow False and no child at rowIndex, Nothing is returned and
                        ' the BIBLIMPOST01 table is left unchanged.
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Reading this sequence never adds rows to BIBLIMPOST01. To create rows, call
            ''' BIBLIMPOST01_Row with ensureRow True.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST01_Rows As IEnumerable(Of BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row)
                Get
                    Dim BIBLIMPOST01Table As BIBLIMPOST01View.BIBLIMPOST01Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST01"), BIBLIMPOST01View.BIBLIMPOST01Table)
                    Return BIBLIMPOST01Table.IndexContainer.GetIndex(BIBLIMPOST01Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST01View.BIBLIMPOST01Table.BIBLIMPOST01Row)()
                End Get
            End Property
            ''' <summary>
            ''' This is the same find-or-extend logic again, for the BIBLIMPOST06 child, reached
            ''' only through its name.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST06_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row
                Get
                    Dim BIBLIMPOST06Table As BIBLIMPOST06View.BIBLIMPOST06Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST06"), BIBLIMPOST06View.BIBLIMPOST06Table)
                    Dim rows As ModelRowCollection = BIBLIMPOST06Table.IndexContainer.GetIndex(BIBLIMPOST06Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST06Table.NewRow(), BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            ' REFPKEY receives this BIBLIMPO row's PKEY, the pair of columns that
                            ' the relation BIBLIMPO_BIBLIMPOST06 links.
                            result.REFPKEY = PKEY
                            ' For example, with one existing child and rowIndex 1, a single row
                            ' with IDX 1 is added and returned.
                            result.IDX = rows.Count
                            BIBLIMPOST06Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            Public ReadOnly Property BIBLIMPOST06_Rows As IEnumerable(Of BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row)
                Get
                    Dim BIBLIMPOST06Table As BIBLIMPOST06View.BIBLIMPOST06Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST06"), BIBLIMPOST06View.BIBLIMPOST06Table)
                    Return BIBLIMPOST06Table.IndexContainer.GetIndex(BIBLIMPOST06Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row)()
                End Get
            End Property
            ''' <summary>
            ''' This is the BIBLIMPOST02 version. As with the others, ensureRow defaults to False,
            ''' so a plain read never creates rows.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST02_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row
                Get
                    Dim BIBLIMPOST02Table As BIBLIMPOST02View.BIBLIMPOST02Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST02"), BIBLIMPOST02View.BIBLIMPOST02Table)
                    Dim rows As ModelRowCollection = BIBLIMPOST02Table.IndexContainer.GetIndex(BIBLIMPOST02Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST02Table.NewRow(), BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' Because IDX is taken from rows.Count, a child deleted from the
                            ' middle leaves a gap, and later rows added here continue from the new
                            ' count rather than from the highest IDX.
                            result.IDX = rows.Count
                            BIBLIMPOST02Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            Public ReadOnly Property BIBLIMPOST02_Rows As IEnumerable(Of BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row)
                Get
                    Dim BIBLIMPOST02Table As BIBLIMPOST02View.BIBLIMPOST02Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST02"), BIBLIMPOST02View.BIBLIMPOST02Table)
                    Return BIBLIMPOST02Table.IndexContainer.GetIndex(BIBLIMPOST02Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST02View.BIBLIMPOST02Table.BIBLIMPOST02Row)()
                End Get
            End Property
            ''' <summary>
            ''' This is the BIBLIMPOST07 version of the same accessor; the name "BIBLIMPOST07" must
            ''' match its table and relation.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST07_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row
                Get
                    Dim BIBLIMPOST07Table As BIBLIMPOST07View.BIBLIMPOST07Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST07"), BIBLIMPOST07View.BIBLIMPOST07Table)
                    Dim rows As ModelRowCollection = BIBLIMPOST07Table.IndexContainer.GetIndex(BIBLIMPOST07Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST07Table.NewRow(), BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' With two existing children and rowIndex 2, one row with IDX 2 is
                            ' added here before the loop test ends the loop.
                            result.IDX = rows.Count
                            BIBLIMPOST07Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            Public ReadOnly Property BIBLIMPOST07_Rows As IEnumerable(Of BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row)
                Get
                    Dim BIBLIMPOST07Table As BIBLIMPOST07View.BIBLIMPOST07Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST07"), BIBLIMPOST07View.BIBLIMPOST07Table)
                    Return BIBLIMPOST07Table.IndexContainer.GetIndex(BIBLIMPOST07Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST07View.BIBLIMPOST07Table.BIBLIMPOST07Row)()
                End Get
            End Property
            ''' <summary>
            ''' This is the BIBLIMPOST03 version. The returned row is typed as BIBLIMPOST03Row, and
            ''' the DirectCast on the existing-row branch relies on the table holding only that row
            ''' type.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST03_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row
                Get
                    Dim BIBLIMPOST03Table As BIBLIMPOST03View.BIBLIMPOST03Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST03"), BIBLIMPOST03View.BIBLIMPOST03Table)
                    Dim rows As ModelRowCollection = BIBLIMPOST03Table.IndexContainer.GetIndex(BIBLIMPOST03Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST03Table.NewRow(), BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' IDX and REFPKEY are both set before AddRow, so the added row is
                            ' complete when the index picks it up.
                            result.IDX = rows.Count
                            BIBLIMPOST03Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            Public ReadOnly Property BIBLIMPOST03_Rows As IEnumerable(Of BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row)
                Get
                    Dim BIBLIMPOST03Table As BIBLIMPOST03View.BIBLIMPOST03Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST03"), BIBLIMPOST03View.BIBLIMPOST03Table)
                    Return BIBLIMPOST03Table.IndexContainer.GetIndex(BIBLIMPOST03Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row)()
                End Get
            End Property
            ''' <summary>
            ''' This is the BIBLIMPOST04 version, the last of the seven list children reached this
            ''' way.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST04_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row
                Get
                    Dim BIBLIMPOST04Table As BIBLIMPOST04View.BIBLIMPOST04Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST04"), BIBLIMPOST04View.BIBLIMPOST04Table)
                    Dim rows As ModelRowCollection = BIBLIMPOST04Table.IndexContainer.GetIndex(BIBLIMPOST04Table.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row
                    If rows.Count > rowIndex Then
                        result = DirectCast(rows(rowIndex), BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row)
                    ElseIf ensureRow Then
                        Do
                            result = DirectCast(BIBLIMPOST04Table.NewRow(), BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' For example, with rowIndex 0 and an empty set, the first and only
                            ' pass sets IDX 0 and adds the row.
                            result.IDX = rows.Count
                            BIBLIMPOST04Table.AddRow(result)
                        Loop While rows.Count <= rowIndex
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Like the other _Rows properties, this only reads the REFPKEY match for the current
            ''' PKEY and adds nothing.
            ''' </summary>
            Public ReadOnly Property BIBLIMPOST04_Rows As IEnumerable(Of BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row)
                Get
                    Dim BIBLIMPOST04Table As BIBLIMPOST04View.BIBLIMPOST04Table = DirectCast(MyBase.GetSafeChildTableProperties("BIBLIMPOST04"), BIBLIMPOST04View.BIBLIMPOST04Table)
                    Return BIBLIMPOST04Table.IndexContainer.GetIndex(BIBLIMPOST04Table.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BIBLIMPOST04View.BIBLIMPOST04Table.BIBLIMPOST04Row)()
                End Get
            End Property
            ''' <summary>
            ''' USERDATZUIDBER is handled as one row per BIBLIMPO row. Reading this property creates
            ''' and adds that row when none exists, so even reading Author or Author_DESC changes
            ''' the child table. When several rows match, only the first is used. A row created here
            ''' keeps IDX at its column default of 0.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As BIBLIMPOView.USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    ' USERDATZUIDBER is fetched by the same name that its table passes to
                    ' MyBase.New and that the relation BIBLIMPO_USERDATZUIDBER uses.
                    Dim USERDATZUIDBERTable As BIBLIMPOView.USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), BIBLIMPOView.USERDATZUIDBERTable)
                    ' This yields each USERDATZUIDBER row whose REFPKEY equals this row's PKEY.
                    ' The getter adds a row only when this set is empty, so on its own it keeps
                    ' the set to a single row.
                    Dim rows As ModelRowCollection = USERDATZUIDBERTable.IndexContainer.GetIndex(USERDATZUIDBERTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    ' When there are duplicates, the first row in index order wins; the rest are
                    ' never read or written through this property.
                    If rows.Count <> 0 Then
                        ' rows(0) is returned as it is. Its IDX is not checked, and no other
                        ' matching row is looked at.
                        result = DirectCast(rows(0), BIBLIMPOView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        ' NewRow already gives the row a key from RowIdentifier, and the next line
                        ' replaces it with a Guid string.
                        result = DirectCast(USERDATZUIDBERTable.NewRow(), BIBLIMPOView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY has to be set before AddRow so the new row is found by the next
                        ' lookup on this PKEY, instead of a second row being created.
                        result.REFPKEY = Me.PKEY
                        ' After AddRow, the next read with the same PKEY takes the branch above
                        ' and returns this same row.
                        USERDATZUIDBERTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' Author reads VALUEDB and Author_DESC reads VALUE, both on the USERDATZUIDBER row
            ''' that the getter may create.
            ''' </summary>
            Public Property Author As String
                Get
                    ' Reading Author goes through USERDATZUIDBER_Row. On a row without that child,
                    ' the first read adds one and returns its VALUEDB, which still holds the
                    ' column default, Nothing.
                    Return Me.USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With block evaluates USERDATZUIDBER_Row once, so the comparison and both
                    ' writes act on the same child row, even when that row was added by this very
                    ' call.
                    With Me.USERDATZUIDBER_Row
                        ' Setting the text it already holds leaves the child row untouched.
                        ' Compare.String decides what counts as equal.
                        If Not Compare.String(.VALUEDB, value) Then
                            ' For example, with VALUEDB "a", setting "b" writes "b" to VALUEDB and
                            ' then to VALUE; setting "b" a second time writes nothing.
                            .VALUEDB = value
                            ' VALUE is given the same text, so Author_DESC equals Author after any
                            ' change made here. The two can only differ if VALUE is written some
                            ' other way, for example through the BIBLPATTERN_VALUE style columns
                            ' of BIBLIMPORowView.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This also creates the USERDATZUIDBER row on first read.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    ' This reads VALUE of the same child that Author uses; after any change made
                    ' through the Author setter, the two match.
                    Return Me.USERDATZUIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' Works like USERDATZUIDBER_Row but for the USERDATAENIDBER child behind
            ''' LastModifiedBy. It has the same create-on-read behaviour and also uses only the
            ''' first match.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As BIBLIMPOView.USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    ' USERDATAENIDBER is found by name in the same way as the Author child, but
                    ' through its own table, so Author and LastModifiedBy never share a child row.
                    Dim USERDATAENIDBERTable As BIBLIMPOView.USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), BIBLIMPOView.USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = USERDATAENIDBERTable.IndexContainer.GetIndex(USERDATAENIDBERTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    ' An existing row always wins over creating a new one. Any matches beyond the
                    ' first are left untouched.
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), BIBLIMPOView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        result = DirectCast(USERDATAENIDBERTable.NewRow(), BIBLIMPOView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' REFPKEY links the new row to this BIBLIMPO row before AddRow, which
                        ' keeps a second read from adding another row.
                        result.REFPKEY = Me.PKEY
                        USERDATAENIDBERTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' LastModifiedBy reads VALUEDB and LastModifiedBy_DESC reads VALUE of the
            ''' USERDATAENIDBER row. The setter writes both together, as Author does.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    ' As with Author, the first read on a row without a USERDATAENIDBER child adds
                    ' one before VALUEDB is returned.
                    Return Me.USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    ' USERDATAENIDBER_Row is evaluated once, for the comparison and for both
                    ' writes.
                    With Me.USERDATAENIDBER_Row
                        ' An equal value according to Compare.String writes nothing.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            ' VALUE is written right after VALUEDB, so after a change
                            ' LastModifiedBy_DESC returns the same text as LastModifiedBy.
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This also creates the USERDATAENIDBER row on first read.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    ' This reads VALUE of the child that LastModifiedBy uses, and the getter may
                    ' add that child.
                    Return Me.USERDATAENIDBER_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' This is the single BIBLPATTERN child of this row. As with the other single-row
            ''' children, a missing row is created and added by the getter, and only the first match
            ''' counts.
            ''' </summary>
            Public ReadOnly Property BIBLPATTERN_Row As BIBLIMPOView.BIBLPATTERNTable.BIBLPATTERNRow
                Get
                    ' The name "BIBLPATTERN" here matches the name BIBLPATTERNTable passes to
                    ' MyBase.New and the relation BIBLIMPO_BIBLPATTERN.
                    Dim BIBLPATTERNTable As BIBLIMPOView.BIBLPATTERNTable = DirectCast(MyBase.GetSafeChildTableProperties("BIBLPATTERN"), BIBLIMPOView.BIBLPATTERNTable)
                    Dim rows As ModelRowCollection = BIBLPATTERNTable.IndexContainer.GetIndex(BIBLPATTERNTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOView.BIBLPATTERNTable.BIBLPATTERNRow
                    ' Only the first REFPKEY match is used. Its VALUE1, VALUEFIC and other columns
                    ' are read from that one row alone.
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), BIBLIMPOView.BIBLPATTERNTable.BIBLPATTERNRow)
                    Else
                        result = DirectCast(BIBLPATTERNTable.NewRow(), BIBLIMPOView.BIBLPATTERNTable.BIBLPATTERNRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ' A pattern row added here starts with VALUE, VALUEDB and VALUE1 at their
                        ' Nothing defaults and IDX at 0.
                        BIBLPATTERNTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' BIBLPATTERN reads VALUEDB and BIBLPATTERN_DESC reads VALUE.
            ''' </summary>
            Public Property BIBLPATTERN As String
                Get
                    ' The getter may add the pattern row, exactly as BIBLPATTERN_Row does, before
                    ' it returns VALUEDB.
                    Return Me.BIBLPATTERN_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The pattern row is resolved once and then used for the comparison and for
                    ' all three writes.
                    With Me.BIBLPATTERN_Row
                        ' Setting the current pattern again keeps VALUE1 as it is. Only an actual
                        ' change reaches the lines below.
                        If Not Compare.String(.VALUEDB, value) Then
                            ' For example, with VALUEDB "p1" and VALUE1 "v", setting "p2" writes
                            ' "p2" to VALUEDB and VALUE and sets VALUE1 to Nothing, whereas
                            ' setting "p1" would have left all three unchanged.
                            .VALUEDB = value
                            .VALUE = value
                            ' Only the pattern child has VALUE1. Every change of pattern made
                            ' through this setter clears it, and the other single-row setters have
                            ' no such step.
                            .VALUE1 = Nothing
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This reads VALUE, which the BIBLPATTERN setter keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property BIBLPATTERN_DESC As String
                Get
                    ' The getter returns VALUE, which can differ from BIBLPATTERN only when
                    ' something other than the BIBLPATTERN setter has written one of the two
                    ' columns.
                    Return Me.BIBLPATTERN_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' This is the single UPDATEQERY child, created by the getter when missing. UPDATEQERY
            ''' and UPDATEQERY_DESC both go through it.
            ''' </summary>
            Public ReadOnly Property UPDATEQERY_Row As BIBLIMPOView.UPDATEQERYTable.UPDATEQERYRow
                Get
                    ' UPDATEQERY_Row follows the same find-or-add steps as BIBLPATTERN_Row, keyed
                    ' by the name "UPDATEQERY".
                    Dim UPDATEQERYTable As BIBLIMPOView.UPDATEQERYTable = DirectCast(MyBase.GetSafeChildTableProperties("UPDATEQERY"), BIBLIMPOView.UPDATEQERYTable)
                    Dim rows As ModelRowCollection = UPDATEQERYTable.IndexContainer.GetIndex(UPDATEQERYTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOView.UPDATEQERYTable.UPDATEQERYRow
                    ' Any existing match is returned; only an empty set leads to a new row.
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), BIBLIMPOView.UPDATEQERYTable.UPDATEQERYRow)
                    Else
                        result = DirectCast(UPDATEQERYTable.NewRow(), BIBLIMPOView.UPDATEQERYTable.UPDATEQERYRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ' The new row is added with its Guid key and this row's PKEY in REFPKEY,
                        ' so later reads find it and add nothing more.
                        UPDATEQERYTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' UPDATEQERY returns VALUEDB of the single UPDATEQERY child and adds that child on the
            ''' first read.
            ''' </summary>
            Public Property UPDATEQERY As String
                Get
                    Return Me.UPDATEQERY_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The With target is fetched once, so a child added by this call is the same
                    ' row that the comparison and the writes use.
                    With Me.UPDATEQERY_Row
                        ' An equal value writes nothing. A new value goes to both VALUEDB and
                        ' VALUE, so UPDATEQERY_DESC follows it.
                        If Not Compare.String(.VALUEDB, value) Then
                            ' For example, with VALUEDB "a", setting "q" gives VALUEDB "q" and
                            ' VALUE "q", and UPDATEQERY_DESC then returns "q".
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This reads VALUE of the UPDATEQERY row, and the getter may create that row.
            ''' </summary>
            Public ReadOnly Property UPDATEQERY_DESC As String
                Get
                    ' UPDATEQERY_DESC returns the VALUE column that the view shows under the
                    ' display name UPDATEQERY_DESC.
                    Return Me.UPDATEQERY_Row.VALUE
                End Get
            End Property
            ''' <summary>
            ''' This is the single FAMLQERY child, created by the getter when missing. FAMLQERY and
            ''' FAMLQERY_DESC both go through it.
            ''' </summary>
            Public ReadOnly Property FAMLQERY_Row As BIBLIMPOView.FAMLQERYTable.FAMLQERYRow
                Get
                    ' FAMLQERY_Row uses the name "FAMLQERY", the same name FAMLQERYTable passes to
                    ' MyBase.New.
                    Dim FAMLQERYTable As BIBLIMPOView.FAMLQERYTable = DirectCast(MyBase.GetSafeChildTableProperties("FAMLQERY"), BIBLIMPOView.FAMLQERYTable)
                    Dim rows As ModelRowCollection = FAMLQERYTable.IndexContainer.GetIndex(FAMLQERYTable.REFPKEYColumn).Rows(Me.PKEY)
                    Dim result As BIBLIMPOView.FAMLQERYTable.FAMLQERYRow
                    ' As in the other single-value accessors, the first match wins and any others
                    ' are ignored.
                    If rows.Count <> 0 Then
                        result = DirectCast(rows(0), BIBLIMPOView.FAMLQERYTable.FAMLQERYRow)
                    Else
                        result = DirectCast(FAMLQERYTable.NewRow(), BIBLIMPOView.FAMLQERYTable.FAMLQERYRow)
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ' The added row has a Guid PKEY, this row's PKEY in REFPKEY, and IDX left
                        ' at 0.
                        FAMLQERYTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property
            ''' <summary>
            ''' FAMLQERY returns VALUEDB of the single FAMLQERY child and adds that child on the
            ''' first read.
            ''' </summary>
            Public Property FAMLQERY As String
                Get
                    Return Me.FAMLQERY_Row.VALUEDB
                End Get
                Set(value As String)
                    ' The child is resolved once for the comparison and both writes, as in the
                    ' UPDATEQERY setter.
                    With Me.FAMLQERY_Row
                        ' An equal value writes nothing. A new value goes to both VALUEDB and
                        ' VALUE, so FAMLQERY_DESC follows it.
                        If Not Compare.String(.VALUEDB, value) Then
                            ' For example, with VALUEDB "f1", setting "f2" writes "f2" to VALUEDB
                            ' and VALUE; FAMLQERY has no VALUE1, so nothing else is cleared.
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            ''' <summary>
            ''' This reads VALUE of the FAMLQERY row, and the getter may create that row.
            ''' </summary>
            Public ReadOnly Property FAMLQERY_DESC As String
                Get
                    ' FAMLQERY_DESC returns the VALUE column, which after a change made through
                    ' the setter equals FAMLQERY.
                    Return Me.FAMLQERY_Row.VALUE
                End Get
            End Property
        End Class
    End Class
    ''' <summary>
    ''' This holds the pattern child of a BIBLIMPO row. BIBLIMPORow.BIBLPATTERN reads VALUEDB,
    ''' BIBLPATTERN_DESC reads VALUE, and VALUE1 is cleared by that setter on every change.
    ''' </summary>
    Public Class BIBLPATTERNTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' PKEY is this child row's own key, and REFPKEY holds the PKEY of the BIBLIMPO row it
        ''' belongs to. The relation BIBLIMPO_BIBLPATTERN pairs the two.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX defaults to 0. No code in this file writes IDX on a pattern row, so a row added by
        ''' BIBLPATTERN_Row keeps 0.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' VALUE1 is the ninth column. Of the pattern columns, it is the only one besides PKEY,
        ''' REFPKEY and IDX that has no column in BIBLIMPOView.
        ''' </summary>
        Public ReadOnly VALUE1Column As ModelColumn(Of String)
        ''' <summary>
        ''' Clone is the only caller shown, and it passes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLPATTERN")
            ' The names and defaults below must stay equal to those in the public constructor, so
            ' that a clone has the same layout as the original.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            ' AddColumns runs before InitClass here, as in every table constructor in this file.
            InitClass()
        End Sub
        ''' <summary>
        ''' This is called from BIBLIMPOTable.CreateChildTables with the owning table. The name
        ''' "BIBLPATTERN" must stay as it is, because the relation and the row accessor look the
        ''' table up by it.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOTable)
            MyBase.New("BIBLPATTERN", parentTable)
            ' The column definitions repeat those of the protected constructor, with PKEY as the
            ' only IsPKey column.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a pattern table with all nine columns already added.
            Return Me.InitClone(New BIBLPATTERNTable())
        End Function
        Protected Sub AddColumns()
            ' The order is PKEY, then REFPKEY and IDX, then the value columns, with VALUE1 last.
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
            Me.Columns.Add(VALUE1Column)
        End Sub
        ''' <summary>
        ''' A new child row first gets RowIdentifier as its key. The accessors on BIBLIMPORow
        ''' replace it with a Guid string before AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            ' The returned row is not yet in the table; BIBLPATTERN_Row gives it a Guid key and
            ' REFPKEY before calling AddRow.
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow builds a typed BIBLPATTERNRow, so the DirectCast in BIBLPATTERN_Row always
            ' receives the expected type.
            Return InitRow(New BIBLPATTERNRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLPATTERNRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassChild
            End Get
        End Property
        ''' <summary>
        ''' BIBLPATTERNRow is the typed row for this table. Each of its properties casts _container
        ''' to BIBLPATTERNTable to find its column field.
        ''' </summary>
        Public Class BIBLPATTERNRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BIBLPATTERNTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' Setting REFPKEY moves the row to another BIBLIMPO row, as far as the REFPKEY
                    ' lookups in BIBLIMPORow are concerned.
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUE is what BIBLPATTERN_DESC returns, and it is the column that the view
                    ' shows under that display name.
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUEDB is the column that the BIBLPATTERN setter compares against before it
                    ' writes.
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUEDBColumn, Value)
                End Set
            End Property
            Public Property VALUE1 As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLPATTERNTable).VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    ' Writing VALUE1 directly touches neither VALUEDB nor VALUE. Only the
                    ' BIBLPATTERN setter ties VALUE1 to a change of pattern.
                    Me.Set(DirectCast(_container, BIBLPATTERNTable).VALUE1Column, Value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' This holds the family query child. It has the same layout as BIBLPATTERNTable but no VALUE1,
    ''' so the FAMLQERY setter writes only VALUEDB and VALUE.
    ''' </summary>
    Public Class FAMLQERYTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The layout is PKEY, REFPKEY and IDX followed by five string value columns. FAMLQERYTable
        ''' and UPDATEQERYTable declare exactly the same eight fields.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Clone is the only caller shown for this constructor; it passes just the name and no
        ''' parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FAMLQERY")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            ' InitClass follows AddColumns, as in the public constructor.
            InitClass()
        End Sub
        ''' <summary>
        ''' This is called from BIBLIMPOTable.CreateChildTables. "FAMLQERY" is the name the relation
        ''' and FAMLQERY_Row look it up by.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOTable)
            MyBase.New("FAMLQERY", parentTable)
            ' The definitions match the protected constructor, so a cloned family query table has
            ' the same eight columns.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' InitClone receives a FAMLQERYTable with all eight columns already in place.
            Return Me.InitClone(New FAMLQERYTable())
        End Function
        Protected Sub AddColumns()
            ' The column order is the same as in UPDATEQERYTable's AddColumns.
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
        ''' As in BIBLPATTERNTable, the RowIdentifier key is replaced by a Guid when the row is
        ''' created through FAMLQERY_Row.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow returns a FAMLQERYRow that is not yet added; FAMLQERY_Row adds it after
            ' setting PKEY and REFPKEY.
            Return InitRow(New FAMLQERYRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FAMLQERYRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassChild
            End Get
        End Property
        ''' <summary>
        ''' FAMLQERYRow mirrors BIBLPATTERNRow but has no VALUE1. Each of its casts assumes a
        ''' FAMLQERYTable container.
        ''' </summary>
        Public Class FAMLQERYRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FAMLQERYTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMLQERYTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' A row whose REFPKEY no longer equals its parent's PKEY is no longer found by
                    ' FAMLQERY_Row.
                    Me.Set(DirectCast(_container, FAMLQERYTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, FAMLQERYTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUE is the column FAMLQERY_DESC returns and the view shows as
                    ' FAMLQERY_DESC.
                    Me.Set(DirectCast(_container, FAMLQERYTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMLQERYTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMLQERYTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMLQERYTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, FAMLQERYTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUEDB is the column that the FAMLQERY setter compares a new value against.
                    Me.Set(DirectCast(_container, FAMLQERYTable).VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' This holds the update query child, with the same columns as FAMLQERYTable. UPDATEQERY writes
    ''' VALUEDB and VALUE together.
    ''' </summary>
    Public Class UPDATEQERYTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The eight fields match FAMLQERYTable one for one, with PKEY as the key and REFPKEY as
        ''' the link to BIBLIMPO.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
        ''' <summary>
        ''' Clone is the only caller shown for this constructor; it passes just the name
        ''' "UPDATEQERY".
        ''' </summary>
        Protected Sub New()
            MyBase.New("UPDATEQERY")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            ' AddColumns runs before InitClass, so InitClass sees all eight columns.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' This is called from BIBLIMPOTable.CreateChildTables. "UPDATEQERY" is the name the
        ''' relation and UPDATEQERY_Row look it up by.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOTable)
            MyBase.New("UPDATEQERY", parentTable)
            ' The definitions repeat those of the protected constructor; a change to one must be
            ' made in both.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The copy target passed to InitClone is a bare UPDATEQERYTable with the same eight
            ' columns.
            Return Me.InitClone(New UPDATEQERYTable())
        End Function
        Protected Sub AddColumns()
            ' PKEY, REFPKEY and IDX come first, followed by the five value columns in the same
            ' order as in the other child tables.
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
        ''' As in the other child tables, RowIdentifier is only the starting key until
        ''' UPDATEQERY_Row assigns a Guid.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            ' The RowIdentifier key lasts only until UPDATEQERY_Row replaces it with a Guid
            ' string.
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow builds a typed UPDATEQERYRow without adding it to the table.
            Return InitRow(New UPDATEQERYRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(UPDATEQERYRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassChild
            End Get
        End Property
        ''' <summary>
        ''' UPDATEQERYRow has the same properties as FAMLQERYRow, and each cast assumes an
        ''' UPDATEQERYTable container.
        ''' </summary>
        Public Class UPDATEQERYRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As UPDATEQERYTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, UPDATEQERYTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' REFPKEY decides which BIBLIMPO row this child is found under through
                    ' UPDATEQERY_Row.
                    Me.Set(DirectCast(_container, UPDATEQERYTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, UPDATEQERYTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUE is what UPDATEQERY_DESC returns.
                    Me.Set(DirectCast(_container, UPDATEQERYTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, UPDATEQERYTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, UPDATEQERYTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, UPDATEQERYTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, UPDATEQERYTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUEDB is what UPDATEQERY returns and what its setter compares against.
                    Me.Set(DirectCast(_container, UPDATEQERYTable).VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' This holds the Author child. Author and Author_DESC write and read only VALUEDB and VALUE;
    ''' the ID columns are never set by the members shown.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' This table has 13 columns: PKEY, REFPKEY and IDX, then five columns prefixed with ID and
        ''' five prefixed with VALUE, the two groups sharing the suffixes FIC, QMODE, INFOCONDPARAM
        ''' and DB.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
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
        ''' <summary>
        ''' Clone is the only caller shown for this constructor; only the name "USERDATZUIDBER" is
        ''' passed to the base.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ' AddColumns adds all 13 columns before InitClass runs.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' This is called from BIBLIMPOTable.CreateChildTables. "USERDATZUIDBER" is the name used
        ''' by the relation and by USERDATZUIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            ' These 13 definitions match the protected constructor, including IsPKey on PKEY only.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ' InitClone receives a bare USERDATZUIDBERTable with the same 13 columns.
            Return Me.InitClone(New USERDATZUIDBERTable())
        End Function
        Protected Sub AddColumns()
            ' The ID columns come before the VALUE columns, and VALUEDB is the last column.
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
        ''' The key starts as RowIdentifier; USERDATZUIDBER_Row overwrites it with a Guid string
        ''' before AddRow.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow builds a typed USERDATZUIDBERRow but leaves adding it to the caller.
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassChild
            End Get
        End Property
        ''' <summary>
        ''' USERDATZUIDBERRow gives typed access to all 13 columns; each property casts _container
        ''' to USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' Changing REFPKEY detaches the row from its BIBLIMPO row as far as
                    ' USERDATZUIDBER_Row is concerned, and that getter would add a new row on its
                    ' next read.
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUE is the column that Author_DESC returns.
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUEDB is the column that Author returns and compares against in its
                    ' setter.
                    Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
    ''' <summary>
    ''' This holds the LastModifiedBy child, with the same columns as USERDATZUIDBERTable. Only
    ''' VALUEDB and VALUE are written through BIBLIMPORow.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable
        ''' <summary>
        ''' The fields match USERDATZUIDBERTable exactly; only the table name differs.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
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
        ''' <summary>
        ''' Clone is the only caller shown for this constructor; it passes just the name
        ''' "USERDATAENIDBER".
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ' AddColumns runs before InitClass, so all 13 columns exist when InitClass runs.
            AddColumns()
            InitClass()
        End Sub
        ''' <summary>
        ''' This is called from BIBLIMPOTable.CreateChildTables. "USERDATAENIDBER" is the name used
        ''' by the relation and by USERDATAENIDBER_Row.
        ''' </summary>
        Public Sub New(ByVal parentTable As BIBLIMPOTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            ' The definitions repeat the protected constructor's, in the same order and with the
            ' same defaults.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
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
            ' InitClone receives a bare USERDATAENIDBERTable with all 13 columns.
            Return Me.InitClone(New USERDATAENIDBERTable())
        End Function
        Protected Sub AddColumns()
            ' The column order is the same as in USERDATZUIDBERTable.AddColumns.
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
        ''' As in the other child tables, RowIdentifier is only the starting key until
        ''' USERDATAENIDBER_Row assigns a Guid.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            ' NewRow builds a typed USERDATAENIDBERRow without adding it.
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ClassChild
            End Get
        End Property
        ''' <summary>
        ''' USERDATAENIDBERRow exposes the 13 columns; each cast assumes a USERDATAENIDBERTable
        ''' container.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    ' REFPKEY decides which BIBLIMPO row LastModifiedBy finds this child under.
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX As Integer
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
                End Set
            End Property
            Public Property ID As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
                End Set
            End Property
            Public Property IDFIC As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
                End Set
            End Property
            Public Property IDQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
                End Set
            End Property
            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property IDDB As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
                End Set
            End Property
            Public Property VALUE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUE is the column that LastModifiedBy_DESC returns.
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    ' VALUEDB is the column that LastModifiedBy returns and compares against in
                    ' its setter.
                    Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
                End Set
            End Property
        End Class
    End Class
    Partial Public Class BIBLIMPORowView
        Inherits ModelRowView
        ''' <summary>
        ''' Each property here reads and writes through the matching BIBLIMPOView column. The
        ''' DisplayName is the column name without its BIBLIMPO_ prefix.
        ''' </summary>
        <DisplayName("B02SETPERSON")>
        Public Property BIBLIMPO_B02SETPERSON As Integer
            Get
                ' The getter casts _container to BIBLIMPOView and reads through that view's
                ' column. The DirectCast throws InvalidCastException if the row view sits in a
                ' view of another type.
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B02SETPERSONColumn)
            End Get
            Set
                ' value is the implicit parameter that Visual Basic supplies to a Set accessor
                ' declared without a parameter list.
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B02SETPERSONColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' DisplayName from System.ComponentModel gives property grids and bound lists the label
        ''' B05SETGROUPS in place of the property name.
        ''' </summary>
        <DisplayName("B05SETGROUPS")>
        Public Property BIBLIMPO_B05SETGROUPS As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B05SETGROUPSColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B05SETGROUPSColumn, value)
            End Set
        End Property
        <DisplayName("B06SETCASC")>
        Public Property BIBLIMPO_B06SETCASC As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B06SETCASCColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B06SETCASCColumn, value)
            End Set
        End Property
        <DisplayName("B07SETREFERENCES")>
        Public Property BIBLIMPO_B07SETREFERENCES As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B07SETREFERENCESColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_B07SETREFERENCESColumn, value)
            End Set
        End Property
        <DisplayName("BEZEICHNUNG")>
        Public Property BIBLIMPO_BEZEICHNUNG As String
            Get
                ' BEZEICHNUNG is read with Get(Of String), which matches the ModelColumn(Of
                ' String, String) type of its view column.
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_BEZEICHNUNGColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <DisplayName("DESCCOL")>
        Public Property BIBLIMPO_DESCCOL As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_DESCCOLColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_DESCCOLColumn, value)
            End Set
        End Property
        <DisplayName("FAMCOUNTRIES")>
        Public Property BIBLIMPO_FAMCOUNTRIES As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FAMCOUNTRIESColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FAMCOUNTRIESColumn, value)
            End Set
        End Property
        <DisplayName("FILENAME")>
        Public Property BIBLIMPO_FILENAME As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FILENAMEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FILENAMEColumn, value)
            End Set
        End Property
        <DisplayName("FSTIMAGE")>
        Public Property BIBLIMPO_FSTIMAGE As Integer
            Get
                ' FSTIMAGE reads 0 on a new row, the default of both the table column and the view
                ' column.
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FSTIMAGEColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FSTIMAGEColumn, value)
            End Set
        End Property
        <DisplayName("FSTPDFPAGE")>
        Public Property BIBLIMPO_FSTPDFPAGE As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FSTPDFPAGEColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FSTPDFPAGEColumn, value)
            End Set
        End Property
        <DisplayName("FULLIMPORT")>
        Public Property BIBLIMPO_FULLIMPORT As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FULLIMPORTColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_FULLIMPORTColumn, value)
            End Set
        End Property
        <DisplayName("GENERALSEP")>
        Public Property BIBLIMPO_GENERALSEP As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSEPColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSEPColumn, value)
            End Set
        End Property
        <DisplayName("GENERALSEPSIGN")>
        Public Property BIBLIMPO_GENERALSEPSIGN As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSEPSIGNColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSEPSIGNColumn, value)
            End Set
        End Property
        <DisplayName("GENERALSOURCE")>
        Public Property BIBLIMPO_GENERALSOURCE As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSOURCEColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_GENERALSOURCEColumn, value)
            End Set
        End Property
        <DisplayName("IMPORTFAM")>
        Public Property BIBLIMPO_IMPORTFAM As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_IMPORTFAMColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_IMPORTFAMColumn, value)
            End Set
        End Property
        <DisplayName("IMPORTTYPE")>
        Public Property BIBLIMPO_IMPORTTYPE As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_IMPORTTYPEColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_IMPORTTYPEColumn, value)
            End Set
        End Property
        <DisplayName("INSERTNEWDATA")>
        Public Property BIBLIMPO_INSERTNEWDATA As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_INSERTNEWDATAColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_INSERTNEWDATAColumn, value)
            End Set
        End Property
        <DisplayName("LOGPATH")>
        Public Property BIBLIMPO_LOGPATH As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_LOGPATHColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_LOGPATHColumn, value)
            End Set
        End Property
        <DisplayName("OPS2QERY")>
        Public Property BIBLIMPO_OPS2QERY As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_OPS2QERYColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_OPS2QERYColumn, value)
            End Set
        End Property
        <DisplayName("OPSSEARCH")>
        Public Property BIBLIMPO_OPSSEARCH As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_OPSSEARCHColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_OPSSEARCHColumn, value)
            End Set
        End Property
        <DisplayName("PDFFULLTEXT")>
        Public Property BIBLIMPO_PDFFULLTEXT As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_PDFFULLTEXTColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_PDFFULLTEXTColumn, value)
            End Set
        End Property
        <DisplayName("PKEY")>
        Public Property BIBLIMPO_PKEY As String
            Get
                ' Changing BIBLIMPO_PKEY through the view writes the key that BIBLIMPORow uses for
                ' every child lookup.
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_PKEYColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_PKEYColumn, value)
            End Set
        End Property
        <DisplayName("REFRESHDATA")>
        Public Property BIBLIMPO_REFRESHDATA As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_REFRESHDATAColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_REFRESHDATAColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' A new row shows -1 here, the REGEX default, while the other integer settings show 0.
        ''' </summary>
        <DisplayName("REGEX")>
        Public Property BIBLIMPO_REGEX As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_REGEXColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_REGEXColumn, value)
            End Set
        End Property
        <DisplayName("SEEDCOL")>
        Public Property BIBLIMPO_SEEDCOL As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SEEDCOLColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SEEDCOLColumn, value)
            End Set
        End Property
        <DisplayName("SEEDTYPE")>
        Public Property BIBLIMPO_SEEDTYPE As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SEEDTYPEColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SEEDTYPEColumn, value)
            End Set
        End Property
        <DisplayName("SETCMB")>
        Public Property BIBLIMPO_SETCMB As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SETCMBColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SETCMBColumn, value)
            End Set
        End Property
        <DisplayName("SETTXT")>
        Public Property BIBLIMPO_SETTXT As Integer
            Get
                Return Me.Get(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SETTXTColumn)
            End Get
            Set
                Me.Set(Of Integer)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_SETTXTColumn, value)
            End Set
        End Property
        <DisplayName("UPDATEFROM")>
        Public Property BIBLIMPO_UPDATEFROM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_UPDATEFROMColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_UPDATEFROMColumn, value)
            End Set
        End Property
        <DisplayName("UPDATETO")>
        Public Property BIBLIMPO_UPDATETO As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_UPDATETOColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLIMPO_UPDATETOColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The DisplayName puts VALUE under BIBLPATTERN_DESC and VALUEDB under BIBLPATTERN,
        ''' matching the names on BIBLIMPORow. A write here changes this one column only. Unlike
        ''' BIBLIMPORow.BIBLPATTERN, it neither copies to the other column nor clears VALUE1.
        ''' </summary>
        <DisplayName("BIBLPATTERN_DESC")>
        Public Property BIBLPATTERN_VALUE As String
            Get
                ' The getter reads the pattern VALUE through the flattened view column, not
                ' through BIBLIMPORow.BIBLPATTERN_Row.
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Writing the pattern here leaves BIBLPATTERN_VALUE and VALUE1 as they were.
        ''' </summary>
        <DisplayName("BIBLPATTERN")>
        Public Property BIBLPATTERN_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEDBColumn)
            End Get
            Set
                ' For example, setting BIBLPATTERN_VALUEDB to "p2" over "p1" leaves
                ' BIBLPATTERN_VALUE at "p1", while BIBLIMPORow.BIBLPATTERN = "p2" would set both
                ' and clear VALUE1.
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' For the remaining child columns, the display name is the property name itself; only
        ''' VALUE and VALUEDB get the shorter _DESC and plain names.
        ''' </summary>
        <DisplayName("BIBLPATTERN_VALUEFIC")>
        Public Property BIBLPATTERN_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEFICColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("BIBLPATTERN_VALUEINFOCONDPARAM")>
        Public Property BIBLPATTERN_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("BIBLPATTERN_VALUEQMODE")>
        Public Property BIBLPATTERN_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEQMODEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).BIBLPATTERN_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE is shown as FAMLQERY_DESC and VALUEDB as FAMLQERY, the same names as on
        ''' BIBLIMPORow. A write here does not update the other column.
        ''' </summary>
        <DisplayName("FAMLQERY_DESC")>
        Public Property FAMLQERY_VALUE As String
            Get
                ' The getter reads FAMLQERY VALUE through the view column;
                ' BIBLIMPORow.FAMLQERY_DESC reads the same column through FAMLQERY_Row.
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("FAMLQERY")>
        Public Property FAMLQERY_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEDBColumn)
            End Get
            Set
                ' For example, setting FAMLQERY_VALUEDB to "f2" leaves FAMLQERY_VALUE as it was,
                ' while the FAMLQERY setter on BIBLIMPORow would write both.
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("FAMLQERY_VALUEFIC")>
        Public Property FAMLQERY_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEFICColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("FAMLQERY_VALUEINFOCONDPARAM")>
        Public Property FAMLQERY_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("FAMLQERY_VALUEQMODE")>
        Public Property FAMLQERY_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEQMODEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).FAMLQERY_VALUEQMODEColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' VALUE is shown as UPDATEQERY_DESC and VALUEDB as UPDATEQERY, the same names as on
        ''' BIBLIMPORow. A write here does not update the other column.
        ''' </summary>
        <DisplayName("UPDATEQERY_DESC")>
        Public Property UPDATEQERY_VALUE As String
            Get
                ' The getter reads UPDATEQERY VALUE through the view column, the same column
                ' UPDATEQERY_DESC returns on BIBLIMPORow.
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("UPDATEQERY")>
        Public Property UPDATEQERY_VALUEDB As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEDBColumn)
            End Get
            Set
                ' Setting UPDATEQERY_VALUEDB here writes only VALUEDB; UPDATEQERY_VALUE keeps its
                ' previous text.
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEDBColumn, value)
            End Set
        End Property
        <DisplayName("UPDATEQERY_VALUEFIC")>
        Public Property UPDATEQERY_VALUEFIC As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEFICColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("UPDATEQERY_VALUEINFOCONDPARAM")>
        Public Property UPDATEQERY_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("UPDATEQERY_VALUEQMODE")>
        Public Property UPDATEQERY_VALUEQMODE As String
            Get
                Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEQMODEColumn)
            End Get
            Set
                ' This is the last of the 45 row view properties, one for each BIBLIMPOView
                ' column.
                Me.Set(Of String)(DirectCast(_container, BIBLIMPOView).UPDATEQERY_VALUEQMODEColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
