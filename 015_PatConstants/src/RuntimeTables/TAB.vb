Namespace RuntimeTables
''' <summary>
''' The String and Char forms of each prefix must stay equal: csPreColAdmin and csPreColAdminChar
''' ("¤"), and csPreColConstraint and csPreColConstraintChar ("¶"). Several names here are the admin
''' prefix joined to another name. For example, csPreColAdmin &amp; csColPKey gives "¤PKEY", which
''' is csColNewPKey.
''' </summary>
Public Class TabAll

    ''' <summary>
    ''' Liefert den ColName von der ID_Column von Run-Time Tabellen <BR/>
    ''' TableSource: TAB_AllTables
    ''' </summary>
    Public Const csColId As String = "ID"

    ''' <summary>
    ''' ID. Is Unique.
    ''' </summary>
    Public Const csColIdx As String = "IDX"

    ''' <summary>
    ''' Verweist auf die korrespondierende Spalte und ROW in originRowIdentifier
    ''' </summary>
    Public Const csColRefIdx As String = "REFIDX"

    ''' <summary>
    ''' ID. Is Unique.
    ''' </summary>
    Public Const csColPKey As String = "PKEY"

    ''' <summary>
    ''' Die ist die Bezeichnung. eines Datensatzes
    ''' </summary>
    Public Const csColDescription As String = "BEZEICHNUNG"

    ''' <summary>
    ''' (nicht) LIMITED, reserved for ein Limit 
    ''' </summary>
    Public Const csColLimited As String = "LIMITED"
    Public Const csColLimitedFieldBer As String = "LIMITEDFIELDBER"

    ''' <summary>
    ''' Name der Tabelle
    ''' </summary>
    Public Const csColTableName As String = "TABLENAME"

    '' Prefix for hidden Columns
    ''' <summary>
    ''' Adminprefix
    ''' </summary>
    Public Const csPreColAdmin As String = "¤"

    ''' <summary>
    ''' Adminprefix
    ''' </summary>
    Public Const csPreColAdminChar As Char = "¤"c

    ''' <summary>
    ''' User-ID
    ''' </summary>
    Public Const csColUserID As String = "USERID"

    ''' <summary>
    ''' Temporär Tabellen und Spalten müssen mit dem Prefix definiert werden.
    ''' </summary>
    Public Const csRunTimeColPrefix As String = "RT_"
    ''' <summary>
    ''' Starts with (zoomed commentar)
    ''' </summary>
    Public Const csPreColConstraint As String = "¶"

    ''' <summary>
    ''' Starts with (zoomed commentar)
    ''' </summary>
    Public Const csPreColConstraintChar As Char = "¶"c

    Public Const csColChangedCols As String = "CHANGEDCOLS"
    ''' <summary>
    ''' Verweis auf die IDX von der Originaldaten aus der Verteilungstabelle.
    ''' </summary>
    Public Const csColOrgIdx As String = "ORGIDX"

    ''' <summary>
    ''' RefPKey
    ''' </summary>
    Public Const csColRefPKey As String = "REFPKEY"

    ''' <summary>
    ''' Apdx
    ''' </summary>
    Public Const csColRefPKeyMain As String = "REFPKEYMAIN"

    ''' <summary>
    ''' Pattern
    ''' </summary>
    Public Const csColPattern As String = "PATTERN"

    ''' <summary>
    ''' Bei Copy-Kopie von SYNC Tabellen relevant. Definiert ob der Datensatz kopiert werden soll.
    ''' </summary>
    Public Const csColCopyMode As String = "COPYMODE"

    ''' <summary>
    ''' Die Einschränkung wird für bestimmte Attribute von Objekten hergestellt, um zu bestimmen, ob das Objekt für die 
    ''' authentifizierenden und nicht authentifizierenden Clients und für FIC- oder OPM-Domänen sichtbar ist. Kann flexibel für menschliche Sprache 
    ''' Wörter hinzufügen, um das Attribut einzuschränken.
    ''' 
    ''' 0 oder NULL – sichtbar für alle authentifizierenden und nicht authentifizierenden Clients.
    ''' 1 – Zone 1 (Authenifizierter)
    ''' 2 – Zone 2 (nicht authenifizierende)
    ''' Common – Gemeinsame Metadaten (FIC und OPM) Visible.
    ''' Fic – Metadaten nur sichtbar für FIC.
    ''' OPM – Metadaten nur sichtbar für OPM.
    ''' </summary>
    Public Const csColDomainRestriction As String = "DOMAINRESTRICTION"

    ''' <summary>
    ''' Bestimmung der erlaubten Gruppen und Benutzer zum
    ''' Ausführen der Funktion (Gruppenbereich)
    ''' </summary>
    Public Const csColFeGruBer As String = "FEGRUBER"

    ''' <summary>
    ''' Generierter RefPKey. Diese PKey wohl werden bei einem MERGE an die originaldaten gewiesen.
    ''' </summary>
    Public Const csColNewPKey As String = "¤PKEY"

    ''' <summary>
    ''' Addition ColName for generierte PrimaryKeys
    ''' </summary>
    Public Const csColNewPKeyInitialized As String = "¤PKEYInitialized"

    ''' <summary>
    ''' ¤ParentRowIdentifier
    ''' </summary>
    Public Const csParentRowIdentifierColumn As String = "¤ParentRowIdentifier"

    ''' <summary>
    ''' ¤RowIdentifier
    ''' </summary>
    Public Const csRowIdentifierColumn As String = "¤RowIdentifier"

    '' ***********************************************************
    ''' <summary>
    ''' ¤RowIndex
    ''' </summary>
    Public Const csRowIndexColumn As String = "¤RowIndex"
    '' ***********************************************************

    ' Unsichtbare Spalte indem LIMITED Spalte gesetzt werden kann.
    ''' <summary>
    ''' Selected for UI selection (Alerts, groups etc)
    ''' </summary>
    Public Const csSelected As String = "SELECTED"
    Public Const csColUserDatZu As String = "USERDATZUIDBER"
    Public Const csColUserDatAen As String = "USERDATAENIDBER"

End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabResourceDocument
        ''' <summary>
        ''' The ¤ prefix is the admin prefix of TabAll.csPreColAdmin. The per-row value lives in
        ''' this column, while the table-wide fallback is the "IsMajor" extended property read
        ''' below.
        ''' </summary>
        Public Const csColCheckInAsMajorVersion As String = "¤CheckInAsMajorVersion"
        ''' <summary>
        ''' Reads whether the row is to be checked in as a major version. A Boolean stored in the
        ''' row's own cell wins. Otherwise, unless ignoreDefault is set, the table's "IsMajor"
        ''' extended property decides, and in every other case the result is False. Reading never
        ''' adds the column; only the setter does.
        ''' </summary>
        Public Shared Property CheckInAsMajorVersion(row As DataRow, Optional ignoreDefault As Boolean = False) As Boolean
            Get
                Dim result As Boolean
                Dim dtDoc As DataTable = row.Table
                Dim col As DataColumn = dtDoc.Columns(csColCheckInAsMajorVersion)
                ' A missing column and a DBNull cell both leave a non-Boolean value here, so both
                ' fall through to the table-level default.
                Dim value As Object = If(col Is Nothing, Nothing, row(col))
                ' Only a boxed Boolean in the cell counts. A String such as "True" in a column
                ' created elsewhere with another type is not parsed, unlike the extended property
                ' below.
                If TypeOf value Is Boolean Then
                    result = CBool(value)
                ElseIf Not ignoreDefault _
                       AndAlso dtDoc.ExtendedProperties.ContainsKey("IsMajor") Then
                    ' ExtendedProperties is a Hashtable with case-sensitive string keys, so the
                    ' writer must use exactly "IsMajor".
                    value = dtDoc.ExtendedProperties("IsMajor")
                    If TypeOf value Is Boolean OrElse value Is Nothing Then
                        ' CBool(Nothing) is False, so a key that is present but holds Nothing
                        ' reads as not major.
                        result = CBool(value)
                    Else
                        Dim parsed As Boolean
                        ' Any other type goes through its text. "True" or "false" in any letter
                        ' case parses, while anything Boolean.TryParse rejects, such as "1" or
                        ' "yes", reads as False.
                        result = If(Not Boolean.TryParse(value.ToString(), parsed), False, parsed)
                    End If
                End If
                Return result
            End Get
            Set
                ' The first write adds a Boolean column to the whole table. Every other row then
                ' holds DBNull and keeps reading the table default until it is set itself.
                Dim col As DataColumn = CheckInAsMajorVersionColumn(row.Table)
                ' Storing False also counts as a value. From then on the getter no longer consults
                ' "IsMajor" for this row.
                row(col) = value
            End Set
        End Property
        ''' <summary>
        ''' Despite being ReadOnly, this changes the table's schema by adding the column when it is
        ''' missing. Code that only wants to read should look the column up by name instead.
        ''' </summary>
        Public Shared ReadOnly Property CheckInAsMajorVersionColumn(dt As DataTable) As DataColumn
            Get
                ' The two-operand If evaluates Add only when the lookup returns Nothing. An
                ' existing column, whatever its type, is returned unchanged and never added twice.
                Return If(dt.Columns(csColCheckInAsMajorVersion), dt.Columns.Add(csColCheckInAsMajorVersion, GetType(Boolean)))
            End Get
        End Property
        ''' <summary>
        ''' This is the per-row check-in comment. The table-wide fallback is the "Comment" extended
        ''' property.
        ''' </summary>
        Public Const csColCheckinComment As String = "¤Comment"
        ''' <summary>
        ''' Returns the row's own string if there is one. Otherwise, unless ignoreDefault is set, it
        ''' returns the table's "Comment" extended property. A non-String value in either place
        ''' gives Nothing. A stored string, even a zero-length one, is returned without falling
        ''' back.
        ''' </summary>
        Public Shared Property CheckinComment(row As DataRow, Optional ignoreDefault As Boolean = False) As String
            Get
                Dim dtDoc As DataTable = row.Table
                Dim col As DataColumn = dtDoc.Columns(csColCheckinComment)
                Dim value As Object = If(col Is Nothing, Nothing, row(col))
                ' With ignoreDefault set, a missing column or a DBNull cell goes straight to
                ' Nothing.
                If Not TypeOf value Is String AndAlso Not ignoreDefault Then
                    value = If(dtDoc.ExtendedProperties.ContainsKey("Comment"), dtDoc.ExtendedProperties("Comment"), Nothing)
                End If
                ' This check also filters the fallback: a non-String extended property yields
                ' Nothing rather than its text, unlike "IsMajor", which is parsed.
                Return If(TypeOf value Is String, DirectCast(value, String), Nothing)
            End Get
            Set
                ' Columns.Add(name) without a type creates a String column, added to the whole
                ' table on first write.
                Dim col As DataColumn = CheckinCommentColumn(row.Table)
                row(col) = value
            End Set
        End Property
        Public Shared ReadOnly Property CheckinCommentColumn(dt As DataTable) As DataColumn
            Get
                Return If(dt.Columns(csColCheckinComment), dt.Columns.Add(csColCheckinComment))
            End Get
        End Property
        ''' <summary>
        ''' The per-row private working copy number, stored as Integer. The getter reports 0 when
        ''' nothing usable is stored.
        ''' </summary>
        Public Const csColPrivateWorkingCopy As String = "¤PWC"
        ''' <summary>
        ''' Unlike the two properties above, there is no table-level default and no ignoreDefault
        ''' switch.
        ''' </summary>
        Public Shared Property PrivateWorkingCopy(row As DataRow) As Integer
            Get
                Dim col As DataColumn = row.Table.Columns(csColPrivateWorkingCopy)
                Dim pwc As Object = If(col Is Nothing, Nothing, row(col))
                ' Only a boxed Integer counts. DBNull, a missing column, or a column created
                ' elsewhere as Long or String all read as 0, so a stored 0 cannot be told apart
                ' from an unset value.
                Return If(TypeOf pwc Is Integer, DirectCast(pwc, Integer), 0)
            End Get
            Set
                ' The first write adds an Integer column to the table, and the other rows then
                ' read 0.
                Dim col As DataColumn = PrivateWorkingCopyColumn(row.Table)
                row(col) = value
            End Set
        End Property ' PrivateWorkingCopy
        Public Shared ReadOnly Property PrivateWorkingCopyColumn(dt As DataTable) As DataColumn
            Get
                ' An existing column of another type is returned unchanged. The getter then
                ' reports 0 for whatever it holds.
                Return If(dt.Columns(csColPrivateWorkingCopy), dt.Columns.Add(csColPrivateWorkingCopy, GetType(Integer)))
            End Get
        End Property ' PrivateWorkingCopy
    End Class
End Namespace
Namespace RuntimeTables
    Partial Public Class TabExternalRes
        Public Const csColContentWriteable As String = "¤ContentWriteable"
        ''' <summary>
        ''' This is not the same column as TabResourceDocument.csColPrivateWorkingCopy ("¤PWC"); a
        ''' lookup with one name never finds the other.
        ''' </summary>
        Public Const csColIsPrivateWorkingCopy As String = "¤IsPWC"
    End Class
End Namespace

Namespace RuntimeTables
    ''' <summary>
    ''' Feed back table of password changes
    ''' </summary>
    Partial Public Class TabChangePassword

        ''' <summary>
        ''' ColName for the first password entered by the user 
        ''' </summary>
        Public Const csColPassword1 As String = "PASSWORD1"

        ''' <summary>
        ''' ColName for the user id
        ''' </summary>
        Public Const csColUSERID As String = "USERID"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabTargetInfo
        Public Const csColFirm As String = "FIRM"

        Public Const csColContext As String = "CONTEXT"

    End Class
End Namespace


Namespace RuntimeTables
    Partial Public Class TabDocParams
        Public Const csOpenInNewTab As String = "OPENINNEWTAB"

        Public Const csDocumentIdentifier As String = "DOCUMENTIDENTIFIER"

        Public Const csListDocIdentifier As String = "LISTDOCIDENTIFIER"

        Public Const csSourceDocumentIdentifier As String = "SOURCEDOCUMENTIDENTIFIER"

        Public Const csCallBackPanel As String = "CALLBACKPANEL"

        Public Const csReuseDocPnl As String = "REUSEDOCPNL"

        ''' <summary>
        ''' From here on the values are camel case rather than upper case. Any case-sensitive
        ''' comparison has to use them exactly as written.
        ''' </summary>
        Public Const csMaintainInEditMode As String = "maintainInEditMode"

        Public Const csTargetViewHandle As String = "targetViewHandle"

        Public Const csOriginTargetContext As String = "OriginTargetContext"

        Public Const csReplaceData As String = "ReplaceData"

        Public Const csLoginRequest As String = "LoginRequest"

        Public Const csDocInfo As String = "DOCINFO"

        Public Const csPreventClosePanel As String = "preventClosePanel"

        Public Const csIsReconnecting As String = "isReconnecting"

        Public Const csLastAction As String = "lastAction"

        Public Const csLastDocMode As String = "lastDocMode"

        Public Const csInsertIndex As String = "insertIndex"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabDocInfo
        ''' <summary>
        ''' Same values as TabTargetInfo.csColFirm and csColContext, but not TabDocuments', which
        ''' uses COLFIRM and COLCONTEXT.
        ''' </summary>
        Public Const csColFirm As String = "FIRM"

        Public Const csColContext As String = "CONTEXT"

        Public Const csColRefPKey As String = "REFPKEY"

        Public Const csColViewGrpIdx As String = "VIEWGRPIDX"

        ''' <summary>
        ''' TransactionID
        ''' </summary>
        Public Const cscolTransactionID As String = "TRANSID"

        ''' <summary>
        ''' DocInfoType
        ''' </summary>
        Public Const cscolDocInfoType As String = "DOCINFOTYPE"

    End Class
End Namespace


Namespace RuntimeTables
    Partial Public Class TabMULInfo

        ''' <summary>
        ''' Vorlagetabelle for MasterUniqueList
        ''' </summary>
        Public Class ST01

            ''' <summary>
            ''' Schema
            ''' </summary>
            Public Const csColScheme As String = "SCHEMA"

            ''' <summary>
            ''' TabelName
            ''' </summary>
            Public Const csColTableName As String = "TABLENAME"

            ''' <summary>
            ''' Name of View
            ''' </summary>
            Public Const csColViewName As String = "VIEWNAME"

            ''' <summary>
            ''' Sprache
            ''' </summary>
            Public Const csColSprSl As String = "SPRSL"

            ''' <summary>
            ''' ID von der MasterUniqueList (MUL)
            ''' </summary>
            Public Const csColMULId As String = "MULID"

            ''' <summary>
            ''' Script for MasterUniqueList. Voralge for The Script from ST01
            ''' </summary>
            Public Const csColScript As String = "SCRIPT"

            ''' <summary>
            ''' Vorlagetabelle für die Details von MULs
            ''' </summary>
            Public Class d

                ''' <summary>
                ''' colName
                ''' </summary>
                Public Const csColName As String = "COLNAME"

                ''' <summary>
                ''' IdxMUL 
                ''' </summary>
                Public Const csColIdxMUL As String = "IDXMUL"

            End Class

        End Class

    End Class

End Namespace

Namespace RuntimeTables
    ''' <summary>
    '''  Reference about the Menu.
    ''' </summary>
    Partial Public Class TabMenu

        Public Const csColHRef As String = "HREF"

    End Class

End Namespace
Namespace RuntimeTables
    Partial Public Class TabIcon

        ''' <summary>
        ''' (Small icon)
        ''' </summary>
        Public Const csColIcon16 As String = "ICON16"
        Public Const csColIcon32 As String = "ICON32"
        Public Const csColIcon48 As String = "ICON48"

        ''' <summary>
        ''' Auswahlkategorie für das Icon. Z.B.: For visuelle Darstellung in listen bei Functionen etc.
        ''' Old Data
        ''' </summary>
        Public Const csColKategorie As String = "KATEGORIE"

        ''' <summary>
        ''' Enthält die Information ob der Datensatz für ein Client gesperrt ist.
        ''' </summary>
        Public Const csColIsStatic As String = "ISSTATIC"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabGalbeto
        Public Const csColDescriptionPlural As String = "BEZEICHNUNGPLURAL"

        ''' <summary>
        ''' RefContext
        ''' </summary>
        Public Const csColRefContext As String = "REFCONTEXT"

        ''' <summary>
        ''' Klassification of Context. Ein Context kann zum 1 oder öfter zugeordnet werden.
        ''' (e.g. FIBU/KER). Can NOT be NULL
        ''' </summary>
        Public Const csColContextType As String = "CONTEXTTYPE"

        Public Const csColHumanReadableKey As String = "HUMANREADABLEKEY"

        ''' <summary>
        ''' The hardcoded Tablename associated to this Context
        ''' </summary>
        Public Const csColDBTableName As String = "DBTABLENAME"

        ''' <summary>
        ''' Tablename from TabAllTables
        ''' </summary>
        Public Const csColTableName As String = "TABLENAME"

        ''' <summary>
        '''   FiC oder OPM Domain
        ''' </summary>
        Public Const csColDomain As String = "DOMAIN"

    End Class
End Namespace

Namespace RuntimeTables
    ''' <summary>
    ''' Verweis zu den Gespeicherten Menus (User festgelegt)
    ''' </summary>
    Partial Public Class TabUserMenu
        Public Const csColMenu As String = "MENU"
        ''' <summary>
        ''' Wird obsolete
        ''' </summary>
        Public Const csColFavoriten As String = "FAVORITEN"
    End Class
End Namespace

Namespace RuntimeTables
    ''' <summary>
    ''' HRefs for Visual Studio 2008 Help library (Betriebsdaten)
    ''' </summary>
    Partial Public Class TabMNPRST01
        Public Const csColCaption As String = "CAPTION"
        Public Const csColContext As String = "CONTEXT"
        Public Const csColGUID As String = "GUID"
        Public Const csColIsBarItem As String = "ISBARITEM"
        Public Const csColParentGUID As String = "PARENTGUID"
        ''' <summary>
        ''' The value is spelled QERYPKEY, as in TabQery, TabUserFilt, TabCnst.ST01 and TabCnstInfo.
        ''' A corrected spelling would name a different column.
        ''' </summary>
        Public Const csColQeryPKey As String = "QERYPKEY"
        Public Const csColListPKey As String = "LISTPKEY"
        Public Const csColFilterFilter As String = "FILTERFILTER"
        Public Const csColListFilter As String = "LISTFILTER"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabQery
        Public Const csColContext As String = "CONTEXT"
        ''' <summary>
        '''  Die ListPreserve GUID
        ''' </summary>
        Public Const csColListBild As String = "LISTBILD"
        Public Const csColPreDefinedValues As String = "PREDEFINEDVALUES"

        ''' <summary>
        '''  Additional HARDCODED conditions
        ''' </summary>
        Public Const csColPreCondition As String = "PRECONDITION"
        ''' <summary>
        ''' The column is ALLOWLISTDEF, while TabFilter.ExtendedProperties.csAllowListDefinition is
        ''' "ald". The two strings are not interchangeable.
        ''' </summary>
        Public Const csColAllowListDefinition As String = "ALLOWLISTDEF"
        Public Const csColQMODE As String = "QMODE"

        Public Const csColBrowsable As String = "BROWSABLE"

        ''' <summary>
        ''' The column names are upper case (BOOLOP, FIXBOOLOP), while the TabFilter extended
        ''' property keys are "BoolOp" and "FixBoolOp". A case-sensitive key lookup with one
        ''' spelling misses the other.
        ''' </summary>
        Public Const csColBoolOp As String = "BOOLOP"
        Public Const csColFixBoolOp As String = "FIXBOOLOP"
        Public Const csColUserId As String = "USERID"

        Public Class ST01
            Public Const csColGuid As String = "GUID"
            Public Const csColParentGuid As String = "PARENTGUID"
            Public Const csColst01PreDefinedValues As String = "ST01PREDEFINEDVALUES"
            Public Const csColFilter As String = "FILT"
        End Class

        Public Class ST02
            Public Const csColCaption As String = "CAPTION"
            Public Const csColFunction As String = "FUNCTION"
            Public Const csColHidden As String = "HIDDEN"
            Public Const csColOrderIndex As String = "ORDERIDX"
            Public Const csColOrderDirection As String = "ORDERDIRECTION"
            Public Const csColLfldPKey As String = "LFLDPKEY"
            Public Const csColLfldParams As String = "LFLDPARAMS"

        End Class

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabQuery
        Public Const csColFirm As String = "FIRM"
        Public Const csColMethod As String = "METHOD"
        Public Const csColContext As String = "CONTEXT"
        ''' <summary>
        '''  Die ListPreserve ID
        ''' </summary>
        Public Const csColTransactionId As String = "TRANSACTIONID"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabClientInfo

        Public Const csColValue As String = "VALUE"
        Public Const csColName As String = "NAME"

        Public Const csCultureInfo As String = "cultureInfo"
        Public Const csLAN As String = "LAN"
        Public Const csWorkStation As String = "Workstation"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabMessages
        Public Const csColMsg As String = "MSG"
        Public Const csColType As String = "TYPE"

        Public Const csColTargetPnl As String = "TARGETPNL"
        Public Const csColTargetName As String = "TARGETNAME"
        Public Const csColExceptionInfo As String = "EXCEPTIONINFO"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabDocuments
        ''' <summary>
        '''   Firm
        ''' </summary>
        Public Const csColFirm As String = "COLFIRM"
        ''' <summary>
        '''   Context
        ''' </summary>
        Public Const csColContext As String = "COLCONTEXT"
        ''' <summary>
        '''   DocumentIndex
        ''' </summary>
        Public Const csColDocIdx As String = "COLDOCIDX"
        ''' <summary>
        '''   DocumentMode
        ''' </summary>
        Public Const csColDocMode As String = "COLDOCMODE"
        ''' <summary>
        '''   DocumentCloseEvents
        ''' </summary>
        Public Const csColDocCloseEvents As String = "COLDOCCLOSEEVENTS"
        ''' <summary>
        '''   MainTableName
        ''' </summary>
        Public Const csColMainTableName As String = "COLMAINTABLENAME"
        ''' <summary>
        '''   TransactionID
        ''' </summary>
        Public Const csColTransactionId As String = "COLTRANSACTIONID"

        ''' <summary>
        ''' Like every TabDocuments name, this carries a COL prefix. TabDocuments.csColFirm is
        ''' "COLFIRM", not the "FIRM" used by TabDocInfo and TabTargetInfo.
        ''' </summary>
        Public Const csColCaptionColumn As String = "COLCAPTIONCOLUMN"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabDocumentContents
        ''' <summary>
        '''   Document Index
        ''' </summary>
        Public Const csColDocIdx As String = "COLDOCIDX"
        ''' <summary>
        '''   Document Content
        ''' </summary>
        Public Const colDocContent As String = "COLDOCCONTENT"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabTargets
        ''' <summary>
        '''   Document Index
        ''' </summary>
        Public Const csColDocIdx As String = "COLDOCIDX"
        ''' <summary>
        '''   TargetUsage
        ''' </summary>
        Public Const csColTargetUsage As String = "COLTARGETUSAGE"
        ''' <summary>
        '''   Name
        ''' </summary>
        Public Const csColName As String = "COLNAME"
        ''' <summary>
        '''   Version
        ''' </summary>
        Public Const csColVersion As String = "COLVERSION"
        ''' <summary>
        '''   Is the target Optional?
        ''' </summary>
        Public Const csColOptional As String = "COLOPTIONAL"
        ''' <summary>
        '''   Related Table Names
        ''' </summary>
        Public Const csColTableNames As String = "COLTABLENAMES"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class _ForeignTab
        Public Const csColPKey As String = "PKEY"
        Public Const csColRefPKey As String = "REFPKEY"
        Public Const csColId As String = "ID"
        ''' <summary>
        ''' Each ID variant has a VALUE counterpart with the same suffix: IDDB with VALUEDB, IDFIC
        ''' with VALUEFIC, IDQMODE with VALUEQMODE, and IDINFOCONDPARAM with VALUEINFOCONDPARAM.
        ''' </summary>
        Public Const csColIdDB As String = "IDDB"
        Public Const csColIdFIC As String = "IDFIC"
        Public Const csColIdQMode As String = "IDQMODE"
        Public Const csColValue As String = "VALUE"
        Public Const csColValueDB As String = "VALUEDB"
        Public Const csColValueFIC As String = "VALUEFIC"
        Public Const csColValueQMode As String = "VALUEQMODE"
        Public Const csColIdInfoCondParam As String = "IDINFOCONDPARAM"
        Public Const csColValueInfoCondParam As String = "VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Part of _FIITtypen
        ''' </summary>
        Public Const cscolValueIndFICol As String = "VALUEINDFICCOL"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabDlls
        Public Const csColClientDll As String = "CLIENTDLL"
        Public Const csColClientDllVersion As String = "CLIENTDLLVERSION"
    End Class
End Namespace


Namespace RuntimeTables
    Partial Public Class TabQueryPnl

        Public Const csColFilter As String = "FILTER"

        ''' <summary>
        ''' Templatefilename zur Neuerzeugung des QueryPnl Documentes
        ''' </summary>
        Public Const csColTemplateFileName As String = "TEMPLATEFILENAME"

        Public Const csColContext As String = "CONTEXT"

        ''' <summary>
        ''' ColName für die Symboldatei
        ''' </summary>
        Public Const csColSymbolName As String = "SYMBOLNAME"

        ''' <summary>
        ''' Versionsnummer des Vorlage (.pan-Datei).
        ''' </summary>
        Public Const csColVersion As String = "VERSION"

        ''' <summary>
        ''' The value is CAPTIONIDBER, not CAPTION, so matching on the CAPTION name used by other
        ''' classes will not find this column. The same holds for csColEvent below, which is
        ''' EVENTIDBER.
        ''' </summary>
        Public Const csColCaption As String = "CAPTIONIDBER"

        Public Const csColSubQueryContext As String = "SUBQUERYCONTEXT"
        Public Const csColEvent As String = "EVENTIDBER"

    End Class
End Namespace

Namespace RuntimeTables
    ''' <summary>
    ''' Details in TabFilter
    ''' </summary>
    Partial Public Class TabFilterItems

        Public Const csColContext As String = "CONTEXT"

        Public Const csColFilter As String = "FILTER"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabTemplates
        ''' <summary>
        '''   Filename from Template
        ''' </summary>
        Public Const csColTemplateFileName As String = "TEMPLATEFILENAME"

        ''' <summary>
        '''   Context von den Vorlagedateien 
        ''' </summary>
        Public Const csColContext As String = "CONTEXT"
        ''' <summary>
        '''   RelPath von der Vorlagedatei
        ''' </summary>
        Public Const csColRelPath As String = "RELPATH"
        ''' <summary>
        '''   Symbolname für Namensgebung. 
        ''' </summary>
        Public Const csColSymbolName As String = "SYMBOLNAME"
        ''' <summary>
        '''   Versionsnummer des Vorlage (.pan-Datei).
        ''' </summary>
        Public Const csColVersion As String = "VERSION"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabFilter

        ''' <summary>
        ''' Identifizierung zu der Tabelle TabFilterItems
        ''' </summary>
        Public Const csColFilter As String = "FILTER"

        ''' <summary>
        ''' Symbolname von den Verschiedenen Bäumen
        ''' </summary>
        Public Const csColSymbolName As String = "SYMBOLNAME"

        ''' <summary>
        ''' Serialized XMLNode für die Ausweitung der XML-Files für die 
        ''' Overall-Values (jede Fnktion hat seine eigenen Daten)
        ''' </summary>
        Public Const csColValuesXmlNode As String = "VALUESXMLNODE"

        ''' <summary>
        ''' These are keys into a DataTable's ExtendedProperties. That collection is a Hashtable
        ''' with case-sensitive string keys, so "OrderBy" and "orderby" are different entries. Most
        ''' values are mixed case, such as "countOnly", "params" and "ald", and must be used exactly
        ''' as written.
        ''' </summary>
        Public Class ExtendedProperties
            ''' <summary>
            ''' Alternative list table for special multiple execution order drop down list.
            ''' </summary>
            Public Const csAlternativeListTable As String = "AlternativeListTable"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csBoolOp As String = "BoolOp"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csContext As String = "Context"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csFixBoolOp As String = "FixBoolOp"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csListKey As String = "ListKey"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csQueryKey As String = "QueryKey"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csQueryDescription As String = "QueryDescription"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csListDefinition As String = "ListDef"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csOrderByClause As String = "OrderBy"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csFirm As String = "Firm"

            ''' <summary>
            ''' Corresponding Extended Property of table TabFilter
            ''' </summary>
            Public Const csParameters As String = "params"

            ''' <summary>
            ''' Extended Property NewListKey
            '''  - Value returned with the result.
            ''' </summary>
            Public Const csNewListKey As String = "NewListKey"

            ''' <summary>
            ''' Allow ListDefinition
            ''' Bitmask with values [False = 1; True = 2]
            ''' </summary>
            Public Const csAllowListDefinition As String = "ald"

            Public Const csCountOnly As String = "countOnly"

            ''' <summary>
            ''' Include LFLD Definition in Query Preserve
            ''' </summary>
            ''' <remarks>Do NOT change name! Used in persistant data (TQRY)</remarks>
            Public Const csIncludeLFLD As String = "IncludeLFLD"

            ''' <summary>
            ''' Include Database execute time in Query Preserve
            ''' </summary>
            Public Const csIncludeDbExecuteTime As String = "IncludeDbQueryExecuteTime"

        End Class

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabTaskList

        Public Const csColType As String = "TYPE"

        Public Const csColObjectName As String = "OBJECTNAME"

        Public Const csColObjectIndex As String = "OBJECTINDEX"
        Public Const csColDescription As String = "DESCRIPTION"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabUserFilt
        ''' <summary>
        ''' Same QERYPKEY spelling as the other classes; keep it unchanged.
        ''' </summary>
        Public Const csColQeryPKey As String = "QERYPKEY"
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabFeedBack
        Public Class ST01
            Public Const csType As String = "TYPE"
            Public Const csDescription As String = "DESCRIPTION"
            ''' <summary>
            ''' This is plain ROWIDENTIFIER, without the ¤ prefix of TabAll.csRowIdentifierColumn,
            ''' so the two name different columns.
            ''' </summary>
            Public Const csRowIdentifier As String = "ROWIDENTIFIER"
            Public Const csColumnName As String = "COLUMNNAME"

            ''' <summary>
            ''' ExpectedOriginalValue
            ''' </summary>
            Public Const csExpectedOriginalValue As String = "EXPECTEDORIGINALVALUE"

            ''' <summary>
            ''' MULId 
            ''' </summary>
            Public Const csMULId As String = "MULID"

        End Class
    End Class
End Namespace


Namespace RuntimeTables
    Partial Public Class TabFileRequest
        Public Const csColContext As String = "CONTEXT"
        Public Const csColFileType As String = "FILETYPE"
        ''' <summary>
        ''' For specific file types such as File/@Genericstore,
        ''' holds the stringified file subtype (name of GenericStore).
        ''' </summary>
        Public Const csColFileSubType As String = "FILESUBTYPE"
        Public Const csColFileName As String = "FILENAME"
        Public Const csColSubDir As String = "SUBDIR"
        ''' <summary>
        ''' used for export; contains the file URI (=path+name) that the client requests
        ''' </summary>
        Public Const csColFileURI As String = "FILEURI"
        Public Const csColIsZipped As String = "ISZIPPED"
        Public Const csColGetOrgFile As String = "GETORGFILE"

        ''' <summary>
        ''' GUID (converts via [New GUID(value)] to .net GUID)
        ''' </summary>
        Public Const csColGUID As String = "GUID"

        Public Const csColMaxChunkSizeKB As String = "MAXCHUNKSIZEKB"

        Public Const csColFileExistsHandling As String = "FILEEXISTSHANDLING"

        Public Const csColSynchronous As String = "SYNCHRONOUS"

    End Class

End Namespace

Namespace RuntimeTables
    Partial Public Class TabExtResRequest

        Public Const csColStorage As String = "STORAGE"
        Public Const csColLan As String = "LAN"
        Public Const csColContainer As String = "CONTAINER"
        Public Const csColResourceName As String = "RESOURCENAME"
        Public Const csColStartParamBer As String = "STARTPARAMBER"
        Public Const csColFileURI As String = "FILEURI"

        ''' <summary>
        ''' ISZIPPED, FILEEXISTSHANDLING, SYNCHRONOUS, FILEURI, GUID and MAXCHUNKSIZEKB have the
        ''' same values as in TabFileRequest.
        ''' </summary>
        Public Const csColIsZipped As String = "ISZIPPED"
        Public Const csColFileExistsHandling As String = "FILEEXISTSHANDLING"
        Public Const csColSynchronous As String = "SYNCHRONOUS"

        ''' <summary>GUID (converts via [New GUID(value)] to .net GUID)</summary>
        Public Const csColGUID As String = "GUID"

        Public Const csColMaxChunkSizeKB As String = "MAXCHUNKSIZEKB"

    End Class

End Namespace
Namespace RuntimeTables
    Public Class TabContentStreamInfo

        Public Const csColChunkOffset As String = "CHUNKOFFSET"
        Public Const csColChunkPosition As String = "CHUNKPOSITION"
        Public Const csColCompressed As String = "COMPRESSED"
        Public Const csColCreatedBy As String = "CREATEDBY"
        Public Const csColCreationDate As String = "CREATIONDATE"
        Public Const csColLastModificationDate As String = "LASTMODIFICATIONDATE"
        Public Const csColLastModifiedBy As String = "LASTMODIFIEDBY"
        Public Const csColMimeType As String = "MIMETYPE"
        Public Const csColName As String = "NAME"
        Public Const csColObjectId As String = "OBJECTID"
        Public Const csColObjectTypeId As String = "OBJECTTYPEID"
        Public Const csColStreamLength As String = "STREAMLENGTH"
        Public Const csColTransferTicket As String = "TRANSFERTICKET"
        Public Const csColIsVersionSeriesId As String = "ISVERSIONSERIESID"
    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabFileUpload

        ''' <summary>GUID (converts via [New GUID(value)] to .net GUID)</summary>
        Public Const csColGUID As String = "GUID"

        Public Const csColChunkNr As String = "CHUNKNR"
        Public Const csColFileName As String = "FILENAME"
        Public Const csColOffset As String = "OFFSET"
        Public Const csColChunk As String = "CHUNK"
        Public Const csColHash As String = "HASH"
    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabAppendix
        Public Const csColContext As String = "CONTEXT"
        Public Const csColSubContext As String = "SUBCONTEXT"

        Public Const csColRefPKey As String = "REFPKEY"

        Public Const csColFileName As String = "FILENAME"
        Public Const csColactionOnShow As String = "ACTIONONSHOW"
        Public Const csColContextDesc As String = "CONTEXTDESC"
        Public Const csColDatum As String = "DATUM"
        Public Const csColText As String = "TEXT"
        Public Const csColIcon As String = "ICON"
        Public Const csColTargetFilter As String = "TARGETFILTER"
        ''' <summary>
        ''' Named csColList, this holds LISTFILTER, the same string as TabMNPRST01.csColListFilter.
        ''' </summary>
        Public Const csColList As String = "LISTFILTER"
        Public Const csColParentFunction As String = "PARENTFUNCTION"

        ''' <summary>
        ''' Attachment document type: Image, Xml, etc.
        ''' </summary>
        Public Const csColAPDFTYPE As String = "APDFTYP"
        Public Const csColLoadType As String = "LOADTYPE"

        ''' <summary>
        ''' Caption - Header for Appendix grid
        ''' </summary>
        Public Const csColCaption As String = "CAPTION"

        Public Const csColAPDXContext As String = "APDXCONTEXT"

        Public Const csColCOREFUNCTION As String = "COREFUNCTION"

        Public Const csColPrio As String = "PRIO"

        ''' <summary>
        ''' WPF-Image
        ''' </summary>
        Public Const csColLargeIcon As String = "LARGEICON"
    End Class

End Namespace


Namespace RuntimeTables
    ''' ----------------------------------------------------------------------------------------------
    ''' Class 	 : TabListing
    ''' Remarks  : Contains a result list from functions.
    ''' 
    ''' Can be accesed through the Temp Database.
    ''' Performance improvement.
    ''' 
    ''' ----------------------------------------------------------------------------------------------
    Public Class TabListing
        ''' <summary>
        ''' ID
        ''' </summary>
        Public Const csColID As String = "ID"

        ''' <summary>
        ''' DESC
        ''' </summary>
        Public Const csColDesc As String = "DESC"
    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabListInfo
        ''' <summary>
        ''' Rowcount
        ''' </summary>
        Public Const csColRowCount As String = "ROWCOUNT"

        ''' <summary>
        ''' index from rows to stream
        ''' </summary>
        Public Const csColStartRow As String = "STARTROW"

        ''' <summary>
        ''' index by pkey
        ''' </summary>
        Public Const csColColIndexPKey As String = "COLIDXPKEY"

        ''' <summary>
        ''' for On Selection Function for a list 
        ''' </summary>
        Public Const csColOnSelectionFunction As String = "ONSELECTIONFUNCTION"

        ''' <summary>
        ''' ListPKey
        ''' </summary>
        Public Const csColListPKey As String = "LISTPKEY"

        Public Const csColQuickView As String = "QUICKVIEW"
        ''' <summary>
        ''' LISTDEF differs from the TabFilter extended property key "ListDef" in case only.
        ''' </summary>
        Public Const csColListDefinition As String = "LISTDEF"

    End Class

End Namespace
Namespace RuntimeTables
    Partial Public Class TabList

        Public Const csColContext As String = "CONTEXT"
        Public Const csColTableSelectors As String = "TABLESELECTORS"
        Public Const csColPreCondition As String = "PRECONDITION"
        Public Const csColHideFunctionGroup2 As String = "HIDEFUNCTIONGROUP2"

        ''' <summary>
        ''' If column contains value (not null) show a custom prediined Appendix function.
        ''' </summary>
        Public Const csColShowAppendix As String = "SHOWAPPENDIX"
        Public Const csFileViewerWidth As String = "FILEVIEWERWIDTH"
        Public Const csColBrowsable As String = "BROWSABLE"

        Public Class ST01
            Public Const csColCaption As String = "CAPTION"

            Public Const csColHeaderCaption As String = "HEADERCAPTION"

            ''' <summary>
            ''' Column with (translateable) column with
            ''' </summary>
            Public Const csColWidth As String = "COLWIDTH"
            Public Const csColLFLDParams As String = "LFLDPARAMS"
            Public Const csColLFLDPKey As String = "LFLDPKEY"

            ''' <summary>
            ''' Column function
            ''' </summary>
            Public Const csColFunction As String = "FUNCTION"

            ''' <summary>
            ''' Column
            ''' </summary>
            Public Const csColOrderIdx As String = "ORDERIDX"
        End Class
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabQUVI
        Public Const csColListID As String = "LISTID"

        Public Class ST01
            Public Const csColCondition As String = "CONDITION"
            Public Const csColDescription As String = "DESCRIPTION"
            Public Const csColXAMLCode As String = "XAMLCODE"
        End Class

        Public Class ST02
            Public Const csColCoreFunc As String = "COREFUNC"
        End Class
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabCnst
        Public Const csColContext As String = "CONTEXT"

        ''' <summary>
        '''   Analog to pErm
        ''' </summary>
        Public Const csColAuthorizationMode As String = "AUTHORIZATIONMODE"

        Public Class ST01
            ''' <summary>
            ''' This carries an ST01 prefix, so it differs from the BEZEICHNUNG used by TabAll and
            ''' TabFuncCore. Likewise, ST01's csColAuthorizationMode is ST01AUTHORIZATIONMODE, not
            ''' the outer AUTHORIZATIONMODE.
            ''' </summary>
            Public Const csColBezeichnung As String = "ST01BEZEICHNUNG"

            ''' <summary>
            ''' Exlusion per Function for calculated columns : WorkflowPermission
            ''' </summary>
            Public Const csColInclProfileBer As String = "INCLPROFILEBER"
            ''' <summary>
            '''  UserProfileBer.RpBerDaten.SplitInvers.BitMask()
            ''' </summary>
            Public Const csColExclProfileBer As String = "EXCLPROFILEBER"
            Public Const csColFlgAdd As String = "FLGADD"
            ''' <summary>
            ''' The constant is named csColFlgDel, but its value is FLGDELETE.
            ''' </summary>
            Public Const csColFlgDel As String = "FLGDELETE"
            Public Const csColFlgEdit As String = "FLGEDIT"
            Public Const csColFlgShow As String = "FLGSHOW"

            ''' <summary>
            ''' Ein zeiger info crud-resprektive addr-resprektive
            ''' </summary>
            Public Const csColFlgFieldInfo As String = "FLGFIELDINFO"
            Public Const csColQeryPKey As String = "QERYPKEY"
            Public Const csColInversLogic As String = "INVERSLOGIC"
            ''' <summary>
            ''' Filtertabelle for bedingte Selektierung.
            ''' </summary>
            Public Const csColDtName As String = "DTNAME"
            Public Const csColDtSelect As String = "DTSELECT"
            Public Const csColNewDataDtName As String = "NEWDATADTNAME"
            Public Const csColNewDataDtSelect As String = "NEWDATADTSELECT"
            Public Const csColErrorText As String = "ERRORTEXT"
            ''' <summary>
            '''   Analog to pErm
            ''' </summary>
            Public Const csColAuthorizationMode As String = "ST01AUTHORIZATIONMODE"

            Public Class f
                Public Const csColCnstObject As String = "CNSTOBJECT"

            End Class
        End Class
    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabCnstInfo

        Public Const csColRefIdentifier As String = "REFIDENTIFIER"

        Public Const csColColumnName As String = "COLUMNNAME"

        Public Const csColConstraint As String = "CONSTRAINT"
        ''' <summary>
        ''' The values here are NEWDTNAME and NEWDTSELECT, while TabCnst.ST01 uses NEWDATADTNAME and
        ''' NEWDATADTSELECT. The strings differ.
        ''' </summary>
        Public Const csColNewDtName As String = "NEWDTNAME"
        Public Const csColNewDtSelect As String = "NEWDTSELECT"

        Public Const csColErrorText As String = "ERRORTEXT"

        Public Const csColDependOnNewData As String = "DEPENDONNEWDATA"

        Public Const csColQeryPKey As String = "QERYPKEY"

        Public Const csColTableName As String = "TABLENAME"

    End Class
End Namespace
Namespace RuntimeTables
    Partial Public Class TabMCHO

        Public Const csColMaxAnswers As String = "MAXANSWERS"

        Public Const csColMinAnswers As String = "MINANSWERS"

        Public Class St01
            Public Const csColAnswerText As String = "ANSWERTEXT"
        End Class
    End Class
End Namespace


Namespace RuntimeTables
    Partial Public Class TabINVR

        Public Class ST02

            ''' <summary>
            ''' Persid
            ''' </summary>
            Public Const csColPersID As String = "PERSID"

            ''' <summary>
            ''' SachID
            ''' </summary>
            Public Const csColName As String = "NAME"
        End Class

        Public Class ST03
            Public Const csColIDVZ As String = "IDVZ"
            Public Const csColValStr As String = "VALSTR"
        End Class

        Public Class ST04
            Public Const csColIDMCHO As String = "IDMCHO"
            ''' <summary>
            ''' The constant name is spelled Anwer, but the value is ANSWERIDBER.
            ''' </summary>
            Public Const csColAnwerIdBer As String = "ANSWERIDBER"
        End Class

    End Class

End Namespace

Namespace RuntimeTables
    Partial Public Class TabFunc

        Public Const csColFuncProfile As String = "FUNCPROFILE"

        Public Const csColFnBdBer As String = "FNBDBER"

        Public Const csColFnCoBer As String = "FNCOBER"

        '' Auf ber_fn verweisen und nicht gegen tabFunc.Idx protected
        Public Const csColContext As String = "CONTEXT"

    End Class

End Namespace


Namespace RuntimeTables
    Partial Public Class TabFuncCore

        Public Const csColBezeichnung As String = "BEZEICHNUNG"
        Public Const csColTooltip As String = "TOOLTIP"
        Public Const csColDescription As String = "DESCRIPTION"

        '' For Ribbon and Contextmenu (schon umbenannt - obsolete)
        Public Const csColCallFunction As String = "CALLFUNCTION"

        '' Parameters from TabFunc.... (Kommt die Tabfunc weg, muss dieser Parameter hier ergänzt werden)
        Public Const csColParams As String = "PARAMS"
        Public Const csColIcon As String = "ICON"

        Public Const csColShortCut As String = "SHORTCUT"
        Public Const csColEAModesEnabled As String = "EAMODESENABLED"

        Public Const csColEAModesVisible As String = "EAMODESVISIBLE"

        Public Const csColSubItemsIdBer As String = "SUBITEMSIDBER"

        Public Const csColRibbonParentFunc As String = "RIBBONPARENTFUNC"

        Public Const csColSmallIcon As String = "SMALLICON"
        Public Const csColLargeIcon As String = "LARGEICON"
        Public Const csColShowCaption As String = "SHOWCAPTION"
        Public Const csColIsContainer As String = "ISCONTAINER"

        '' For multicontainer with sub-function-pk as parameter 
        ''' <summary>
        ''' Is multicontainer in menu or ribbon.
        ''' </summary>
        Public Const csColIsMultiContainer As String = "ISMULTICONTAINER"
        Public Const csColOpenContainerFunction As String = "OPENCONTAINERFUNCTION"
        ' For Ribboncontextbuttons - im Kontext, hier aber Contextbuttons....
        Public Const csColButtonType As String = "BUTTONTYPE"
    End Class

End Namespace

Namespace RuntimeTables
    Partial Public Class TabFuncBand
        ''' <summary>
        '''   BarDockStyle
        ''' </summary>
        Public Const csColBarDockStyle As String = "BARDOCKSTYLE"

        ''' <summary>
        '''   Definiert den LayoutMode des Ribbons in 3 Stufen.
        ''' </summary>
        Public Const csColFixed As String = "FIXED"

        Public Const csColUseWholeRow As String = "USEWHOLEROW"

        ''' <summary>
        '''   Bandtext for Reduction
        ''' </summary>
        Public Const csColRibbonDisplaytext As String = "RIBBONDISPLAYTEXT"

        ''' <summary>
        '''   TabText for Ribboncontextbands
        ''' </summary>
        Public Const csColRibbonPageCaption As String = "RIBBONPAGECAPTION"

        ''' <summary>
        '''   MainCoreFunc (to HideContainer.....)
        ''' </summary>
        Public Const csColMainCoreFunc As String = "MAINCOREFUNC"

        Public Class ST01
            ''' <summary>
            '''   CoreFunc-Reference
            ''' </summary>
            Public Const csColCoreFunc As String = "COREFUNC"

            Public Const csColBarItemPaintStyle As String = "BARITEMPAINTSTYLE"
        End Class

    End Class

End Namespace

Namespace RuntimeTables
    Partial Public Class TabTodo

        Public Const csColPrioritaet As String = "PRIORITAET"
        Public Const csColAuftragsdatum As String = "AUFTRDAT"
        Public Const csColAktStatusUser As String = "AKTSTATUSUSER"
        Public Const csColAktStatusDat As String = "AKTSTATUSDAT"
        ''' <summary>
        ''' The constant name is spelled Stauts, but the value is AKTSTATUS.
        ''' </summary>
        Public Const csColAktStauts As String = "AKTSTATUS"
        Public Const csColAufwandUser As String = "AUFWANDUSER"
        Public Const csColAufwandDat As String = "AUFWANDDAT"

    End Class

End Namespace


Namespace RuntimeTables
    Partial Public Class TabFieldInfo
        ''' <summary>
        ''' Value of the selected item
        ''' </summary>
        Public Const csColValue As String = "NODEVALUE"

        ''' <summary>
        ''' Needed to identify the current view
        ''' </summary>
        Public Const csColViewHandle As String = "VIEWHANDLE"

        Public Const csColQMode As String = "QMODE"

        Public Const csColInfoCondParam As String = "INFOCONDPARAM"
        Public Const csColInfoContext As String = "INFOCONTEXT"
        ''' <summary>
        ''' ROWIDENTIFIER again without the ¤ prefix, so it differs from
        ''' TabAll.csRowIdentifierColumn.
        ''' </summary>
        Public Const csColRowIdentifier As String = "ROWIDENTIFIER"
        Public Const csColColumnName As String = "COLUMNNAME"
        Public Const csColBaseContext As String = "BASECONTEXT"
        Public Const csColBaseFirm As String = "BASEFIRM"
        Public Const csColBasePkey As String = "BASEPKEY"
        Public Const csColReadOnly As String = "READONLY"

        ''' <summary>
        ''' Object for identifier
        ''' </summary>
        Public Const csColObjectIdentifier As String = "OBJECTIDENTIFIER"
        Public Const csColFieldInfoType As String = "FIELDINFOTYPE"
        ' This column contains the custom Tag set for the request (see Analyzer)
        Public Const csColTag As String = "TAG"
        ' Contains ident selected pkeys for FieldInfo
        Public Const csColSelectedPkeys As String = "SELECTEDPKEYS"
        ''' <summary>
        ''' True Markiert eine MULTISELECT-InfoFeld
        ''' </summary>
        Public Const csColMultiSelect As String = "MULTISELECT"
        Public Const csColUnique As String = "UNIQUE"
        Public Const csColHidden As String = "HIDDEN"

        ''' <summary>
        ''' GetList explicitely
        ''' </summary>
        Public Const csColGetListDirectly As String = "GETLISTDIRECTLY"

        ''' <summary>
        ''' GetListDirectly explicitely
        ''' </summary>
        Public Const csColPkeyBezFilter As String = "PKEYBEZFILTER"

    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabModDlg
        Public Const csColCaption As String = "CAPTION"
        Public Const csColDescription As String = "DESCRIPTION"
        Public Const csColIcon As String = "ICON"
    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabModDlgFunc
        Public Const csColCoreFunction As String = "COREFUNC"
        Public Const csColDialogResult As String = "DIALOGRESULT"

        ''' <summary>
        ''' Two column names are defined above this. As a zero-based ordinal, 2 is the third column,
        ''' the first position after two leading ones.
        ''' </summary>
        Public Const ciFirstUserDefinedColumnIndex As Integer = 2

        Public Class Parameters
            ''' <summary>
            ''' DialogResult as XmlNode
            ''' </summary>
            Public Const csDialogResult As String = "DialogResult"
        End Class

    End Class

End Namespace


Namespace RuntimeTables
    Partial Public Class TabCopyIntoFirm

        Public Const csTgtFirm As String = "TGTFIRM"
        Public Const csTgtUser As String = "TGTUSER"

        Public Const csTargetUserPassword As String = "TGTUSERPASSWORD"

        ''' <summary>
        ''' Overwrite existing entries or update
        ''' </summary>
        Public Const csOverwrite As String = "OVERWRITE"

    End Class
End Namespace

Namespace RuntimeTables
    Partial Public Class TabPSSC
        Public Const csMod As String = "MOD"
        Public Const csWhereKlau As String = "WHEREKLAU"
        Public Const csUpdateBer As String = "UPDATEBER"
        Public Const csTable As String = "TABELLE"
    End Class
End Namespace

Namespace RuntimeTables
    Public Class TabPreloadScripts
        Public Const csBinaryCode As String = "BINARYCODE"
        ''' <summary>
        ''' The four columns hold the parts in System.Version order: major, minor, build and
        ''' revision.
        ''' </summary>
        Public Const csMajor As String = "VERMAJOR"
        Public Const csMinor As String = "VERMINOR"
        Public Const csBuild As String = "VERBUILD"
        Public Const csRevision As String = "VERREVISION"
    End Class
End Namespace



Namespace RuntimeTables
    Partial Public Class TabDataSetProperties
        Partial Public Class KeyValues

            Public Const csKeyDescriptorMap As String = "DM"

        End Class
    End Class
End Namespace
