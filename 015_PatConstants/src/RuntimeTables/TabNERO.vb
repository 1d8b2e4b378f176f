' Collects the column names of a runtime table and its nested groups as string constants, on three
' levels: the outer class, ST01 with its own nested m and ST02 classes, and a second ST02 directly
' under the outer class. The two ST02 classes are different types with different members, so a
' reference must give its full path, TabNERO.ST02 or TabNERO.ST01.ST02. Like every Public Const,
' each value is compiled into the calling code, so callers must be rebuilt when one changes.
Namespace RuntimeTables

    Public Class TabNERO

#Region "Const Table Columns"

        Public Const csColRefDate As String = "REFDATE"
        ''' <summary>
        ''' DOMAIN here, and TABLENAME in ST01, have the same text as the matching TabNGEN
        ''' constants.
        ''' </summary>
        Public Const csColDomain As String = "DOMAIN"
        Public Const csColTestFirm As String = "TESTFIRM"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColNeroType As String = "NEROTYPE"
        Public Const csColPreCheckContext As String = "PRECHECKCONTEXT"
        Public Const csColSQLCommand As String = "SQLCOMMAND"
        Public Const csColMessageText As String = "MESSAGETEXT"
        Public Const csColNeroUsed As String = "NEROUSED"
        Public Const csColLocked As String = "LOCKED"
        Public Const csColUsername As String = "USERNAME"
        Public Const csColStation As String = "STATION"
        Public Const csColTabs2delete As String = "TABS2DELETE"
        Public Const csColDBTableName As String = "DBTABLENAME"

#End Region

        ''' <summary>
        ''' ST01 holds its own columns plus two deeper groups, m and ST02. From code inside ST01,
        ''' those names resolve to the nested classes before any outer ones.
        ''' </summary>
        Public Class ST01

#Region "Const Table Columns"

            Public Const csColTablename As String = "TABLENAME"
            Public Const csColTableChangeType As String = "TABLECHANGETYPE"
            Public Const csColParentTable As String = "PARENTTABLE"
            Public Const csColChangeDesc As String = "CHANGEDESC"
            Public Const csColIdxMulDelBer As String = "IDXMULDELBER"

#End Region

            ''' <summary>
            ''' Holds the per-column names of the ST01 group. A few member names do not spell out
            ''' their value, so trace a column by its string.
            ''' </summary>
            Public Class m

#Region "Const Columns"

                Public Const csColColumnName As String = "COLUMNNAME"
                Public Const csColOldColumnName As String = "OLDCOLUMNNAME"
                Public Const csColColumnDataType As String = "COLUMNDATATYPE"
                Public Const csColColumnSize As String = "COLUMNSIZE"
                Public Const csColIsBer As String = "ISBER"
                Public Const csColIDLength As String = "IDLENGTH"
                Public Const csColColumnDesc As String = "COLUMNDESC"
                Public Const csColIsPrimaryKey As String = "ISPRIMARYKEY"
                Public Const csColCreateIndex As String = "CREATEINDEX"
                Public Const csColIsMul As String = "ISMUL"
                ''' <summary>
                ''' The OLD variants repeat their plain partners COLUMNDATATYPE and COLUMNSIZE with
                ''' OLD in front. A new column in this pattern needs both spellings.
                ''' </summary>
                Public Const csColOldColumnDataType As String = "OLDCOLUMNDATATYPE"
                Public Const csColOldColumnSize As String = "OLDCOLUMNSIZE"
                Public Const csColColumnChangetype As String = "COLUMNCHANGETYPE"
                Public Const csColSetCommand As String = "SETCOMMAND"
                Public Const csColErrorModeIfEmpty As String = "ERRORMODEIFEMPTY"
                Public Const csColErrorModeIfNotEmpty As String = "ERRORMODEIFNOTEMPTY"
                Public Const csColDatabaseDataType As String = "DATABASEDATATYPE"
                Public Const csColDatabaseDataLength As String = "DATABASEDATALENGTH"
                Public Const csColIsUnique As String = "ISUNIQUE"
                Public Const csColOldSetCommand As String = "SETCOMMAND"
                ''' <summary>
                ''' Several entries come in ID and VALUE pairs: IDFI and VALUEFI, IDLISTVALUES and
                ''' VALUELISTVALUES, IDQMODE and VALUEQMODE, IDINFOCONDPARAM and VALUEINFOCONDPARAM.
                ''' Keep a pair's spellings in step when adding one.
                ''' </summary>
                Public Const csColIDFI As String = "IDFI"
                Public Const csColVALUEFI As String = "VALUEFI"
                Public Const csColIDXMul As String = "IDXMUL"
                Public Const csColIDListValues As String = "IDLISTVALUES"
                Public Const csColValueListValues As String = "VALUELISTVALUES"
                Public Const csColIDQMode As String = "IDQMODE"
                Public Const csColValueQMode As String = "VALUEQMODE"
                Public Const csColIDInfoCondParam As String = "IDINFOCONDPARAM"
                Public Const csColValueInfoCondParam As String = "VALUEINFOCONDPARAM"
                Public Const csColValueIndFICol As String = "VALUEINDFICOL"
                ''' <summary>
                ''' The stored value is VALUEINDFICNTXCOLFUNC, which does not contain the word in
                ''' the member name. A lookup by text must use the value.
                ''' </summary>
                Public Const csColValueIndFIGalbetoColFunc As String = "VALUEINDFICNTXCOLFUNC"
                Public Const csColValueINDFIQModeColFunc As String = "VALUEINDFIQMODECOLFUNC"
                Public Const csColContentIdBer As String = "CONTENTIDBER"
                Public Const csColValueINDFIICParamColFunc As String = "VALUEINDFIICPARAMCOLFUNC"
                Public Const csColInternalRelation As String = "INTERNALRELATION"
#End Region

            End Class


            ''' <summary>
            ''' This ST02 sits inside ST01 and is a different class from TabNERO.ST02 below. Inside
            ''' ST01, an unqualified ST02 resolves to this nested one.
            ''' </summary>
            Public Class ST02

#Region "Const Table Columns"

                Public Const csUmseFunc As String = "UMSEFUNC"
                ''' <summary>
                ''' The member name is csStarTime, but the value is the full STARTTIME, the same
                ''' text used by TabFrst, TabScheduling and TabStatusLog.
                ''' </summary>
                Public Const csStarTime As String = "STARTTIME"

#End Region

            End Class

        End Class


        ''' <summary>
        ''' This is the outer-level ST02. Its BEZEICHNUNG value also appears in TabSKTO and TabTala.
        ''' </summary>
        Public Class ST02

#Region "Const Table Columns"

            Public Const csSQLCMD As String = "SQLCMD"
            Public Const csBezeichnung As String = "BEZEICHNUNG"
            Public Const csISGSS As String = "ISGSS"
            Public Const csWasRunning As String = "WASRUNNING"

#End Region

        End Class

    End Class
End Namespace
