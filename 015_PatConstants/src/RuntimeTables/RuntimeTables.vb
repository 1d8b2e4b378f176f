Namespace RuntimeTables

    ''' <summary>
    ''' Every value in this file is a Public Const. Visual Basic copies the string into each
    ''' assembly that references it when that assembly is compiled. After changing a value, rebuild
    ''' every project that uses it, or that project keeps the old spelling.
    ''' </summary>
    Public Class TabPort

        ''' <summary>
        ''' This is the same string as TabPofo.csPofoRemarks. The two constants are independent, so
        ''' renaming the column means editing both.
        ''' </summary>
        Public Const csPofoRemarks As String = "POFOREMARKS"
        ''' <summary>
        ''' TabPort keeps TIMESTAMP at its top level, while TabPofo keeps it one level down in ST01.
        ''' A path written for one class does not resolve in the other.
        ''' </summary>
        Public Const csTimestamp As String = "TIMESTAMP"
        Public Const csID As String = "ID"

        ''' <summary>
        ''' TabPofo.ST01.Clusters holds the same nine column values as this class. Keep the two in
        ''' step whenever a column is added, removed or renamed.
        ''' </summary>
        Public Class ST01
            Public Const csClst As String = "CLST"
            Public Const csClstRemarks As String = "CLSTREMARKS"
            Public Const csColor As String = "COLOR"
            Public Const csTargetColor As String = "TARGETCOLOR"
            Public Const csSizeFactor As String = "SIZEFACTOR"
            Public Const csVisible As String = "VISIBLE"
            Public Const csTargetVisible As String = "TARGETVISIBLE"
            Public Const csBaseVisible As String = "BASEVISIBLE"
            Public Const csBaseColor As String = "BASECOLOR"

        End Class

        ''' <summary>
        ''' TabPofo.ST01.ST02 has the same three values but is nested one level deeper. Code cannot
        ''' switch between the two by changing only the outer class name.
        ''' </summary>
        Public Class ST02
            Public Const csControlName As String = "CONTROLNAME"
            Public Const csTitle As String = "TITLE"
            Public Const csType As String = "TYPE"

        End Class
    End Class

    Public Class TabPofo
        Public Const csPofoRemarks As String = "POFOREMARKS"
        ''' <summary>
        ''' The member name carries a Pofo prefix, but the column is plain INSTITUT. SQL text and
        ''' lookups see only the value, so search by value when looking for usages.
        ''' </summary>
        Public Const csPofoInstitut As String = "INSTITUT"

        Public Class ST01
            Public Const csTimestamp As String = "TIMESTAMP"

            Public Class Clusters
                Public Const csClst As String = "CLST"
                Public Const csClstRemarks As String = "CLSTREMARKS"
                Public Const csColor As String = "COLOR"
                Public Const csTargetColor As String = "TARGETCOLOR"
                Public Const csSizeFactor As String = "SIZEFACTOR"
                Public Const csVisible As String = "VISIBLE"
                Public Const csTargetVisible As String = "TARGETVISIBLE"
                Public Const csBaseVisible As String = "BASEVISIBLE"
                Public Const csBaseColor As String = "BASECOLOR"

            End Class

            Public Class ST02
                Public Const csControlName As String = "CONTROLNAME"
                Public Const csTitle As String = "TITLE"
                Public Const csType As String = "TYPE"

            End Class
        End Class

    End Class

    Public Class TabContent
        Public Const csImage As String = "IMAGE"
        Public Const csTextAlign As String = "TEXTALIGN"
        Public Const csImageAlign As String = "IMAGEALIGN"
    End Class

    Public Class TabCurrentUser
        Public Const csUser As String = "USER"
        Public Const csAdrsId As String = "ADRSID"
        Public Const csFirm As String = "FIRM"
        Public Const csIP As String = "IP"
        Public Const csTime As String = "TIME"
    End Class

    Public Class TabRela
        ''' <summary>
        ''' The trailing comments only repeat the value. The string value is what reaches the
        ''' database, so it alone has to match the schema.
        ''' </summary>
        Public Const csColRelation As String = "RELATION" ' Column 'RELATION'
        Public Const csColBackward As String = "BACKWARD" ' Column 'BACKWARD'
        Public Const csColEqual As String = "EQUAL" ' Column 'EQUAL'
        Public Const csColLeftContext As String = "LEFTCONTEXT" ' Column 'LEFTCONTEXT'
        Public Const csColLeftPkey As String = "LEFTPKEY" ' Column 'LEFTPKEY'
        Public Const csColRightContext As String = "RIGHTCONTEXT" ' Column 'RIGHTCONTEXT'
        Public Const csColRightPkey As String = "RIGHTPKEY" ' Column 'RIGHTPKEY'
    End Class

    Public Class TabPaIn
        Public Const csColContext As String = "CONTEXT" ' Column 'CONTEXT'
        Public Const csColPatternPKey As String = "PATTERNPKEY" ' Column 'PATTERNPKEY'

        ''' <summary>
        ''' This class is spelled St01, while TabPtMg and other classes use ST01. Visual Basic
        ''' treats the two spellings as one name, so a new member cannot tell them apart by case.
        ''' </summary>
        Public Class St01
            Public Const csColTargetTableName As String = "TARGETTABLENAME" ' Column 'TARGETTABLENAME'
            Public Const csColTargetColumnName As String = "TARGETCOLUMNNAME" ' Column 'TARGETCOLUMNNAME'
            Public Const csColInstruction As String = "INSTRUCTION" ' Column 'INSTRUCTION'
        End Class

    End Class

    Public Class TabPtMg
        Public Const csColCaseRef As String = "CASEREF" ' Column 'CASEREF'
        Public Const csColTitleInvention As String = "TITLEINVENTION" ' Column 'TITLEINVENTION'
        Public Const csColTitleApplication As String = "TITLEAPPLICATION" ' Column 'TITLEAPPLICATION'
        ''' <summary>
        ''' TabDmImport.csColImportArea has the same IMPORTAREA value as a separate constant.
        ''' Changing one leaves the other unchanged.
        ''' </summary>
        Public Const csColImportArea As String = "IMPORTAREA"

        Public Class ST01
            Public Const csColStatusVid As String = "STATUSVID" ' Column 'STATUSVID'
            Public Const csColStatusValue As String = "STATUSVALUE" ' Column 'STATUSVALUE'
        End Class

        Public Class ST02
            Public Const csColAdrsFunction As String = "ADRSFUNCTION" ' Column 'ADRSFUNCTION'
            ''' <summary>
            ''' ADRSID is also declared in TabCurrentUser and TabAkte. Each class resolves to the
            ''' same column name only while all three strings stay identical.
            ''' </summary>
            Public Const csColAdrsId As String = "ADRSID" ' Column 'ADRSID'
            Public Const csColPM01 As String = "PM01" ' Column 'PM01'
        End Class

        Public Class ST03
            Public Const csColActionPattern As String = "ACTIONPATTERN" ' Column 'ST03.ACTIONPATTERN'
            Public Const csColActionIdx As String = "ACTIONIDX" 'column 'ST03.ACTIONIDX'
            Public Const csColDone As String = "DONE" 'column 'ST03.DONE'
            Public Const csColReferee As String = "REFEREE" 'column 'ST03.REFEREE'
            Public Const csColRefereeAdrsFunction As String = "REFEREEADRSFUNCTION" 'column 'ST03.REFEREEADRSFUNCTION'
        End Class

        Public Class ST05
            Public Const csColCountry As String = "COUNTRY" ' Column 'COUNTRY'
            Public Const csColSign As String = "SIGN" ' column 'SIGN'
            Public Const csColFirstApplication As String = "FIRSTAPPLICATION" ' 'column FirstApplication'
        End Class

    End Class

    Public Class TabPtMgPrRt
        Public Const csColCaseRef As String = "CASEREF" ' Columns 'CASEREF'
        Public Const csColProcess As String = "PROCESS" ' Columns 'PROCESS'
        Public Const csColStartDate As String = "STARTDATE" ' Columns 'STARTDATE'
        Public Const csColEndDate As String = "ENDDATE" ' Columns 'ENDDATE'
        Public Const csColSpan As String = "SPAN" ' Columns 'SPAN'
        Public Const csColIgnorePrt As String = "IGNOREPRT" ' Columns 'IGNOREPRT'

        ''' <summary>
        ''' Unlike every other value here, this one starts with the ¤ character and is written in
        ''' mixed case. Any code that compares against it must use exactly these characters,
        ''' including that sign.
        ''' </summary>
        Public Const csColMissingRow As String = "¤MissingRow" ' Columns '¤MissingRow'
    End Class

    Public Class TabPtVl
        Public Const csColCaseRef As String = "CASEREF" ' Column 'CASEREF'
        Public Const csColValueDate As String = "VALUEDATE" ' Column 'VALUEDATE'
        Public Const csColStatusVid As String = "STATUSVID" ' Column 'STATUSVID'
        Public Const csColPtmgId As String = "PTMGID" ' Column 'PTMGID'

        ''' <summary>
        ''' Answers sits under St01, not directly under TabPtVl. Its full path is
        ''' TabPtVl.St01.Answers.
        ''' </summary>
        Public Class St01

            Public Class Answers
                Public Const csColMinState As String = "MINSTATE" 'Column 'MINSTATE'
                Public Const csColAnswerValue As String = "ANSWERVALUE" 'Column 'ANSWERVALUE'
            End Class

        End Class

        Public Class St02
            Public Const csColSignerAdrsFunction As String = "SIGNERADRSFUNCTION" 'Column 'SIGNERADRSFUNCTION'
            Public Const csColSignerAdrsId As String = "SIGNERADRSID" 'Column 'SIGNERADRSID'
            Public Const csColSigndate As String = "SIGNDATE" 'Column 'SIGNDATE'
            Public Const csColSigned As String = "SIGNED" 'Column 'SIGNED'
        End Class

    End Class

    Public Class TabM002
        Public Const csColProcessLevel As String = "PROCESSLEVEL"
    End Class

    Public Class TabFrmO
        Public Const csColStdCnstProfile As String = "STDCNSTPROFILE" ' Column 'STDCNSTPROFILE'
        Public Const csColStdFnctProfile As String = "STDFNCTPROFILE" ' Column 'STDFNCTPROFILE'
        ''' <summary>
        ''' The member name says what the column is for, but the column itself is the short PWRI.
        ''' Only the value appears in queries.
        ''' </summary>
        Public Const csColPasswordRuleExpression As String = "PWRI" ' Column 'PWRI'
        Public Const csColDefaultLanDocument As String = "DEFAULTLANDOCUMENT" ' Column 'DEFAULTLANDOCUMENT'

        Public Class St01
        End Class

        Public Class St02
            Public Const csColAdrsEmail As String = "ADRS_EMAIL" ' Column 'ADRS_EMAIL'
            ''' <summary>
            ''' Most values in St02 carry a prefix such as ADRS_, KOMU_, AKTE_ or RELAFAML_ that the
            ''' member names write in a different way. Match on the string when tracing a column
            ''' into SQL.
            ''' </summary>
            Public Const csColAdrsCheckIdInternCommunication As String = "ADRS_CHKIDINTERNCOM" ' Column 'ADRS_CHKIDINTERNCOM'
            Public Const csColKomuCheckIdLink As String = "KOMU_CHKIDLINK" ' Column 'KOMU_CHKIDLINK'
            Public Const csColAkteShowLastProcessStateCount As String = "AKTE_SHOWLASTPROCESSSTATECOUNT" ' Column 'AKTE_SHOWLASTPROCESSSTATECOUNT'
            Public Const csColRelaFamlDefaultIdBer As String = "RELAFAML_DEFAULTIDBER" ' Column 'RELAFAML_DEFAULTIDBER'
            Public Const csColKomuSendMail As String = "KOMU_SENDMAIL" ' Column 'KOMU_SENDMAIL'
            Public Const csColAdrsGroupRela As String = "ADRS_GROUPRELA" ' Column 'ADRS_GROUPRELA'

            ''' <summary>
            ''' This class is St02.St01, a different class from TabFrmO.St01 and TabFrmO.St03.St01.
            ''' Each nested St01 is reached only through its own parent.
            ''' </summary>
            Public Class St01
                Public Const csColRelationsId As String = "RELATIONSID" ' Column 'RELATIONSID'
            End Class

        End Class

        Public Class St03
            Public Const csColCheckIdFirm As String = "CHECKIDFIRM" ' Column 'CHECKIDFIRM'
            Public Const csColCheckIdBusinessUnit As String = "CHECKIDBUSINESSUNIT" ' Column 'CHECKIDBUSINESSUNIT'
            Public Const csColCheckIdArea As String = "CHECKIDAREA" ' Column 'CHECKIDAREA'
            Public Const csColDcSignInform As String = "DCSIGNINFORM" ' Column 'DCSIGNINFORM'
            Public Const csColDcSignKomuPattern As String = "DCSIGNKOMUPATTERN" ' Column 'DCSIGNKOMUPATTERN'
            Public Const csColDcSignTargetDate As String = "DCSIGNTARGETDATE" ' Column 'DCSIGNTARGETDATE'

            ''' <summary>
            ''' The three columns here are only reachable as TabFrmO.St03.St01. Their trailing
            ''' comments name that full path.
            ''' </summary>
            Public Class St01
                Public Const csColBaseAdrsFunction As String = "BASEADRSFUNCTION" ' Column 'FRMO.ST03.BASEADRSFUNCTION'
                Public Const csColAddAdrsRelation As String = "ADDADRSRELATION" ' Column 'FRMO.ST03.ADDADRSRELATION'
                Public Const csColAddAdrsFunction As String = "ADDADRSFUNCTION" ' Column 'FRMO.ST03.ADDADRSFUNCTION'

            End Class
        End Class

        ''' <summary>
        ''' Several members here are named for user ids, passwords and keys. This file holds only
        ''' the column names, never the values stored in those columns.
        ''' </summary>
        Public Class St04
            Public Const csColPDFDownload As String = "PDFDOWNLOAD" ' Column 'PDFDOWNLOAD'
            Public Const csColPatBaseUserId As String = "PATBASEUSERID" ' Column 'PATBASEUSERID'
            Public Const csColPatBasePassword As String = "PATBASEPASSWORD" ' Column 'PATBASEPASSWORD'
            Public Const csColOPS3ConsumerKey As String = "OPS3USERCONSUMERKEY" ' Column 'OPS3USERCONSUMERKEY'
            Public Const csColOPS3ConsumerSecretKey As String = "OPS3USERCONSUMERSECRETKEY" ' Column 'OPS3USERCONSUMERSECRETKEY'
            ''' <summary>
            ''' Only the value is used, so the misspelling in the trailing comment has no effect.
            ''' </summary>
            Public Const csColOPSDateFormat As String = "OPSDATEFORMAT" ' Columm 'OPSDATEFORMAT'
            Public Const csColOctimineUserName As String = "OCTIMINEUSERNAME" ' Column 'OCTIMINEUSERNAME'
            Public Const csColOctiminePassword As String = "OCTIMINEPASSWORD" ' Column 'OCTIMINEPASSWORD'

            Public Class St01
                Public Const csColBiblDownload As String = "BIBLDOWNLOAD" ' Column 'BIBLDOWNLOAD'
                Public Const csColOrderIdx As String = "ORDERIDX" ' Column 'ORDERIDX'
            End Class

            Public Class St02
                Public Const csColFulltextDownload As String = "FULLTEXTDOWNLOAD" ' Column 'FULLTEXTDOWNLOAD'
                Public Const csColFulltextOrder As String = "FULLTEXTORDER" ' column 'FULLTEXTORDER'
            End Class

        End Class

    End Class

    ''' <summary>
    ''' Most values repeat the member name with a DM prefix that the member drops. For example,
    ''' csColCreateMissing maps to DMCREATEMISSING.
    ''' </summary>
    Public Class TabDmImport
        Public Const csColCreateMissing As String = "DMCREATEMISSING" ' Column 'DMCREATEMISSING'
        Public Const csColCreateMissingInvention As String = "DMCREATEMISSINGINVENTION" ' Column 'DMCREATEMISSINGINVENTION'
        Public Const csColUpdateExisting As String = "DMUPDATEEXISTING" ' Column 'DMUPDATEEXISTING'
        Public Const csColCreatePattern As String = "DMCREATEPATTERN" ' Column 'DMCREATEPATTERN'
        Public Const csColCreatePatternInvention As String = "DMCREATEPATTERNINVENTION" ' Column 'DMCREATEPATTERNINVENTION'
        Public Const csColMainPersonPattern As String = "DMMAINPERSONPATTERN" ' Column 'DMMAINPERSONPATTERN'
        Public Const csColEmployeePattern As String = "DMEMPLOYEEPATTERN" ' Column 'DMEMPLOYEEPATTERN'
        Public Const csColAreaPattern As String = "DMAREAPATTERN" ' Column 'DMAREAPATTERN'
        Public Const csColDepartmentPattern As String = "DMDEPARTMENTPATTERN" ' Column 'DMDEPARTMENTPATTERN'
        ''' <summary>
        ''' Here the member says CreatePersons but the value is DMADDPERSONS. The two words differ,
        ''' so a search for the member's wording will not find the column.
        ''' </summary>
        Public Const csColCreatePersons As String = "DMADDPERSONS" ' Column 'DMADDPERSONS'
        Public Const csColSetLRA As String = "DMSETLRA" ' Column 'DMSETLRA'
        Public Const csColSetST1 As String = "DMSETST1" ' Column 'DMSETST1'
        ''' <summary>
        ''' ST1MODE has no DM prefix, unlike the csColSetST1 value DMSETST1 just above. Do not add
        ''' one when writing SQL by hand.
        ''' </summary>
        Public Const csColST1Mode As String = "ST1MODE" ' Column 'ST1MODE'
        Public Const csColSetST2 As String = "DMSETST2" ' Column 'DMSETST2'
        Public Const csColSetDM07 As String = "DMSETDM07" ' Column 'DMSETDM07'
        Public Const csColUpdatePersons As String = "DMUPDATEPERSONS" ' Column 'DMUPDATEPERSONS'
        Public Const csColUpdateActions As String = "DMUPDATEACTIONS" ' Column 'DMUPDATEACTIONS'
        Public Const csColUpdateFamily As String = "DMUPDATEFAMILY" ' Column 'DMUPDATEFAMILY'
        Public Const csColUpdateMuFu As String = "DMUPDATEMUFU" ' Column 'DMUPDATEMUFU'
        Public Const csColUpdateAddress As String = "DMUPDATEADDRESS" ' Column 'DMUPDATEADDRESS'
        ''' <summary>
        ''' Only the value is used, so the misspelling in the trailing comment has no effect.
        ''' </summary>
        Public Const csColDepartmentRelation As String = "DMDEPARTMENTRELATION" ' Columm 'DMDEPARTMENTRELATION'
        Public Const csColImportArea As String = "IMPORTAREA" ' Column 'IMPORTAREA'

        ''' <summary>
        ''' TARGETDATE, TARGETADRSFUNCTION and ACTION also appear in TabDmKbResult as separate
        ''' constants. Renaming such a column means editing each declaration.
        ''' </summary>
        Public Class St01
            Public Const csColMethod As String = "METHOD" ' Column 'METHOD'
            Public Const csColOldId As String = "OLDID" ' Column 'OLDID'
            Public Const csColAction As String = "ACTION" ' Column 'ACTION'
            Public Const csColTargetDate As String = "TARGETDATE" ' Column 'TARGETDATE'
            Public Const csColTargetAdrsFunction As String = "TARGETADRSFUNCTION" ' Column 'TARGETADRSFUNCTION'
            Public Const csColTargetAdrs As String = "TARGETADRS" ' Column 'TARGETADRS'
        End Class

    End Class

    ''' <summary>
    ''' TabDmKb.ST01, TabPiKb.ST01 and TabKnowledgeBase.ConditionTable list the same six condition
    ''' columns. TabKBCF.ST02 lists them too and adds the params and mode columns. A change to a
    ''' shared column name has to be copied to each class.
    ''' </summary>
    Public Class TabDmKb
        Public Const csColAutoUtilization As String = "AUTOUTILIZATION" 'Column 'AUTOUTILIZATION'

        Public Class ST01
            Public Const csColConditionId As String = "CONDITIONID" 'Column 'CONDITIONID'
            Public Const csColOperand1 As String = "OPERAND1" 'Column 'OPERAND1'
            Public Const csColOperator As String = "OPERATOR" 'Column 'OPERATOR'
            Public Const csColOperand2 As String = "OPERAND2" 'Column 'OPERAND2'
            Public Const csColOperand2Desc As String = "OPERAND2DESC" 'Column 'OPERAND2DESC'
            Public Const csColOperand2IsValue As String = "OPERAND2ISVALUE" 'Column 'OPERAND2ISVALUE'
        End Class

        ''' <summary>
        ''' ST02 differs here from TabPiKb.ST02. Both share BOOLOP and CONSEQUENCETYPE, but this
        ''' class adds the two target-date columns, while the other adds the four KOMU columns.
        ''' </summary>
        Public Class ST02
            Public Const csColBoolOp As String = "BOOLOP" 'Column 'BOOLOP'
            Public Const csColConsequenceType As String = "CONSEQUENCETYPE" 'Column 'CONSEQUENCETYPE'
            Public Const csColTargetDateBase As String = "TARGETDATEBASE" 'Column 'TARGETDATEBASE'
            Public Const csColReleaseTargetDateBase As String = "RELEASETARGETDATEBASE" 'Column 'RELEASETARGETDATEBASE'
        End Class
    End Class

    Public Class TabPiKb
        Public Const csColAutoUtilization As String = "AUTOUTILIZATION" 'Column 'AUTOUTILIZATION'

        Public Class ST01
            Public Const csColConditionId As String = "CONDITIONID" 'Column 'CONDITIONID'
            Public Const csColOperand1 As String = "OPERAND1" 'Column 'OPERAND1'
            Public Const csColOperator As String = "OPERATOR" 'Column 'OPERATOR'
            Public Const csColOperand2 As String = "OPERAND2" 'Column 'OPERAND2'
            Public Const csColOperand2Desc As String = "OPERAND2DESC" 'Column 'OPERAND2DESC'
            Public Const csColOperand2IsValue As String = "OPERAND2ISVALUE" 'Column 'OPERAND2ISVALUE'
        End Class

        Public Class ST02
            Public Const csColBoolOp As String = "BOOLOP" 'Column 'BOOLOP'
            Public Const csColConsequenceType As String = "CONSEQUENCETYPE" 'Column 'CONSEQUENCETYPE'
            Public Const csColKomuPattern As String = "KOMUPATTERN" 'Column 'KOMUPATTERN'
            Public Const csColKomuAdrsId As String = "KOMUADRSID" 'Column 'KOMUADRSID'
            Public Const csColKomuTargetDate As String = "KOMUTARGETDATE" 'Column 'KOMUTARGETDATE'
            Public Const csColKomuType As String = "KOMUTYPE" 'Column 'KOMUTYPE'
        End Class
    End Class

    ''' <summary>
    ''' csColTargetAdrsFnct and csColReleaseAdrsFnct shorten the member name only. Their values
    ''' spell out TARGETADRSFUNCTION and RELEASETARGETADRSFUNCTION in full.
    ''' </summary>
    Public Class TabDmKbResult
        Public Const csColSelected As String = "SELECTED" ' Column 'SELECTED'
        Public Const csColAction As String = "ACTION" 'Column 'ACTION'
        Public Const csColTargetPKey As String = "TARGETPKEY" ' Column 'TARGETPKEY'
        ''' <summary>
        ''' AKFAMSL is declared again in TabAkte.csColAkFamSl. The two constants have to stay equal
        ''' wherever rows from both places are joined or copied by column name.
        ''' </summary>
        Public Const csColAkFamSl As String = "AKFAMSL" ' Column 'AKFAMSL'
        Public Const csColTargetAdrsFnct As String = "TARGETADRSFUNCTION" ' Column 'TARGETADRSFUNCTION'
        Public Const csColTargetDate As String = "TARGETDATE" ' Column 'TARGETDATE'
        Public Const csColReleaseAdrsFnct As String = "RELEASETARGETADRSFUNCTION" ' Column 'RELEASETARGETADRSFUNCTION'
        Public Const csColReleaseDate As String = "RELEASETARGETDATE" ' Column 'RELEASETARGETDATE'
        Public Const csColActionPattern As String = "ACTIONPATTERN" 'Column 'ACTIONPATTERN'
    End Class

    ''' <summary>
    ''' The member names here are English while the column values are German words. For example,
    ''' csColCountry is LAND and csColDueDate is FAELLIGKEIT. Build queries from the constant, not
    ''' by translating the member name.
    ''' </summary>
    Public Class TabKBCF
        Public Const csColCountry As String = "LAND" 'Column 'LAND'
        Public Const csColProcessState As String = "VERFAHREN" 'Column 'VERFAHREN'
        Public Const csColDueDate As String = "FAELLIGKEIT" 'Column 'FAELLIGKEIT'
        Public Const csColGeneralCondition As String = "HAUPTBEDINGUNG" 'Column 'HAUPTBEDINGUNG'

        Public Class ST01
            Public Const csColSubject As String = "GEGENSTAND" 'Column 'GEGENSTAND'
            Public Const csColCondition As String = "BEDINGUNG" 'Column 'BEDINGUNG'
            Public Const csColFactor As String = "FAKTOR" 'Column 'FAKTOR'
            Public Const csColAmount As String = "BETRAG" 'Column 'BETRAG'
            ''' <summary>
            ''' csColCurrency maps to the three-letter column WSL. The value does not follow from
            ''' the member name.
            ''' </summary>
            Public Const csColCurrency As String = "WSL" 'Column 'WSL'
        End Class

        ''' <summary>
        ''' This condition table spells its id member csColConditionID, while the other
        ''' knowledge-base classes use csColConditionId. Visual Basic treats the two as the same
        ''' identifier, but they are still separate declarations.
        ''' </summary>
        Public Class ST02
            Public Const csColConditionID As String = "CONDITIONID" 'Column 'CONDITIONID'
            Public Const csColOperand1 As String = "OPERAND1" 'Column 'OPERAND1'
            Public Const csColOperand2 As String = "OPERAND2" 'Column 'OPERAND2'
            Public Const csColOperator As String = "OPERATOR" 'Column 'OPERATOR'
            Public Const csColOperand2Desc As String = "OPERAND2DESC" 'Column 'OPERAND2DESC'
            Public Const csColOperand2IsValue As String = "OPERAND2ISVALUE" 'Column 'OPERAND2ISVALUE'
            ''' <summary>
            ''' The three extra columns here mark this condition table apart from the plain
            ''' condition tables in TabDmKb, TabPiKb and TabKnowledgeBase.
            ''' </summary>
            Public Const csColOperand1Params As String = "OPERAND1PARAMS" 'Column 'OPERAND1PARAMS'
            Public Const csColOperand2Params As String = "OPERAND2PARAMS" 'Column 'OPERAND2PARAMS'
            Public Const csColOperand1Mode As String = "OPERAND1MODE" 'Column 'OPERAND1MODE'

            Public Class ST01
                ''' <summary>
                ''' The member is named csColOperandIn, but the value is OPERAND2IN. Code that reads
                ''' the column gets OPERAND2IN.
                ''' </summary>
                Public Const csColOperandIn As String = "OPERAND2IN"
            End Class

            ''' <summary>
            ''' TTKF is nested under ST02, so its full path is TabKBCF.ST02.TTKF.
            ''' </summary>
            Public Class TTKF
                Public Const csColParamKey As String = "PARAMKEY" 'Column 'PARAMKEY'
                Public Const csColParamValue As String = "PARAMVALUE" 'Column 'PARAMVALUE'
                Public Const csColParamValueReadonly As String = "PARAMVALUEREADONLY" 'Column 'PARAMVALUEREADONLY'

            End Class

        End Class

        Public Class ST03
            Public Const csColVarname As String = "VARNAME"
            Public Const csColLFLD As String = "LFLD"
            Public Const csColLFLDParams As String = "LFLDPARAMS"
            Public Const csColLFLDType As String = "LFLDTYPE"

        End Class

    End Class

    Public Class TabKnowledgeBase
        Public Const csColAutoUtilization As String = "AUTOUTILIZATION" 'Column 'AUTOUTILIZATION'

        Public Class ConditionTable
            Public Const csColConditionId As String = "CONDITIONID" 'Column 'CONDITIONID'
            Public Const csColOperand1 As String = "OPERAND1" 'Column 'OPERAND1'
            Public Const csColOperator As String = "OPERATOR" 'Column 'OPERATOR'
            Public Const csColOperand2 As String = "OPERAND2" 'Column 'OPERAND2'
            Public Const csColOperand2Desc As String = "OPERAND2DESC" 'Column 'OPERAND2DESC'
            Public Const csColOperand2IsValue As String = "OPERAND2ISVALUE" 'Column 'OPERAND2ISVALUE'
        End Class

        Public Class ConsequenceTable
            Public Const csColBoolOp As String = "BOOLOP" 'Column 'BOOLOP'
            Public Const csColConsequenceType As String = "CONSEQUENCETYPE" 'Column 'CONSEQUENCETYPE'
            Public Const csColMessage As String = "MESSAGE" 'Column 'MESSAGE'
        End Class
    End Class

    Public Class TabKnowledgeBaseResult
        ''' <summary>
        ''' AUTOUTILIZATION appears in four classes as independent constants, and all four must
        ''' carry the same string to name the same column.
        ''' </summary>
        Public Const csColAutoUtilization As String = "AUTOUTILIZATION" ' Column 'AUTOUTILIZATION'
        Public Const csColConsequenceType As String = "CONSEQUENCETYPE" 'Column 'CONSEQUENCETYPE'
        Public Const csColRule As String = "RULE" 'Column 'RULE'
    End Class

    Public Class TabAbfr
        Public Const csColFltFldBer As String = "FLTFLDBER" 'Column 'FLTFLDBER'
        Public Const csColSortBer As String = "SORTBER" 'Column 'SORTBER'
        Public Const csColSortOptBer As String = "SORTOPTBER" ' Column 'SORTOPTBER'
    End Class

    ''' <summary>
    ''' Visual Basic identifiers ignore case. Members such as csCOLNameAgANId therefore already
    ''' occupy any name that differs from them only in case, and a new csColNameAgAnId would fail to
    ''' compile.
    ''' </summary>
    Public Class TabAkte
        Public Const csColPattern As String = "PATTERN" ' Column 'PATTERN'
        Public Const csColLandSl As String = "LANDSL" ' Column 'LANDSL'

        Public Const csColStatusTx As String = "STATUSTX" ' Column 'STATUSTX'
        Public Const csColStatusTxDat As String = "STATUSTXDAT" ' Column 'STATUSTXDAT'
        Public Const csColStatusTxInfo As String = "STATUSTXINFO" 'Column 'STATUSTXINFO'
        Public Const csColStatusTxUsId As String = "STATUSTXUSID" 'Column 'STATUSTXUSID'
        Public Const csColStatusAkt As String = "STATUSAKT" ' Column 'STATUSAKT'
        Public Const csColStatusAktDat As String = "STATUSAKTDAT" ' Column 'STATUSAKTDAT'
        Public Const csColStatusSach As String = "STATUSSACH" ' Column 'STATUSSACH'
        Public Const csColStatusSachDat As String = "STATUSSACHDAT" ' Column 'STATUSSACHDAT'
        Public Const csColHerkunft As String = "HERKUNFT" ' Column 'HERKUNFT'
        Public Const csColLagOrt As String = "LAGORT" ' Column 'LAGORT'
        Public Const csColLagOrtDat As String = "LAGORTDAT" ' Column 'LAGORTDAT'
        Public Const csColStandort As String = "STANDORT" ' Column 'STANDORT'
        Public Const csColStandortDat As String = "STANDORTDAT" ' Column 'STANDORTDAT'
        ''' <summary>
        ''' csColNameAgAnManuell, csCOLNameAgANId and csCOLNameAgAN are three distinct columns even
        ''' though the member names share a stem.
        ''' </summary>
        Public Const csColNameAgAnManuell As String = "NAMEAGANMANUELL" ' Column 'NAMEAGANMANUELL'
        Public Const csCOLNameAgANId As String = "NAMEAGANID" 'Column 'NAMEAGANID'
        Public Const csCOLNameAgAN As String = "NAMEAGAN" 'Column 'NAMEAGAN'
        Public Const csColVgArt As String = "VGART" ' Column 'VGART'
        Public Const csColAdrsId As String = "ADRSID" ' Column 'ADRSID'
        Public Const csColPersFnct As String = "PERSFNCT" ' Column 'PERSFNCT'
        Public Const csColPrioManuell As String = "PRIOMANUELL" ' Column 'PRIOMANUELL'
        Public Const csColAnzahlPrio As String = "ANZAHLPRIO" ' Column 'ANZAHLPRIO'
        Public Const csColSenioManuell As String = "SENIOMANUELL" ' Column 'SENIOMANUELL'
        Public Const csColAnzahlSenio As String = "ANZAHLSENIO" ' Column 'ANZAHLSENIO'
        Public Const csColUzBer As String = "UZBER" ' Column 'UZBER'
        Public Const csColGJBer As String = "GJBER" ' Column 'GJBER'
        Public Const csColWichtungBer As String = "WICHTUNGBER" ' Column 'WICHTUNGBER'

        Public Const csColAdrsIdBer As String = "ADRSIDBER" ' Column 'ADRSIDBER'
        Public Const csColBenLndBer As String = "BENLNDBER" ' Column 'BENLNDBER'
        Public Const csColBenAbkommBer As String = "BENABKOMMBER" ' Column 'BENABKOMMBER'
        Public Const csColBenStatBer As String = "BENSTATBER" ' Column 'BENSTATBER'
        Public Const csColBemBer As String = "BEMBER" ' Column 'BEMBER'
        Public Const csColBenDatumBer As String = "BENDATUMBER" ' Column 'BENDATUMBER'
        ''' <summary>
        ''' Every reference to this member raises an Obsolete compiler warning.
        ''' TabRgKo.csColUIDBEABER holds the same UIDBEABER value without the attribute, so
        ''' references through TabRgKo raise none.
        ''' </summary>
        <Obsolete("DEV (23.07.2020): Akte.UIDBEABER existiert nicht mehr, nutzt stattdessen Infos aus AKTEST04.")>
        Public Const csColUidBeaBer As String = "UIDBEABER" ' Column 'UIDBEABER'
        Public Const csColVielZwIdBer As String = "VIELZWIDBER" ' Column 'VIELZWIDBER'
        ''' <summary>
        ''' ERFVIELZW1ID to ERFVIELZW3ID are numbered columns. ST13 below has a separate run,
        ''' ERFVIELZW1 to ERFVIELZW5, without the ID suffix.
        ''' </summary>
        Public Const csColErfVielZw1Id As String = "ERFVIELZW1ID" ' Column 'ERFVIELZW1ID'
        Public Const csColErfVielZw2Id As String = "ERFVIELZW2ID" ' Column 'ERFVIELZW2ID'
        Public Const csColErfVielZw3Id As String = "ERFVIELZW3ID" ' Column 'ERFVIELZW3ID'
        Public Const csColAntfakMan As String = "ANTFAKMAN" ' Column 'ANTFAKMAN'
        Public Const csColBeteilNMan As String = "BETEILNMAN" ' Column 'BETEILNMAN'
        Public Const csColC01VielZwId As String = "C01VIELZWID" ' Column 'C01VIELZWID'
        Public Const csColC01VielZwEl As String = "C01VIELZWEL" ' Column 'C01VIELZWEL'
        Public Const csColPrioAnz As String = "PRIOANZ" ' Column 'PRIOANZ'
        Public Const csColPrioAnzMan As String = "PRIOANZMAN" ' Column 'PRIOANZMAN'
        Public Const csColSenioAnz As String = "SENIOANZ" ' Column 'SENIOANZ'
        Public Const csColSenioAnzMan As String = "SENIOANZMAN" ' Column 'SENIOANZMAN'
        Public Const csColAdrsKrzNameIdsBer As String = "ADRSKRZNAMEIDSBER" ' Column 'ADRSKRZNAMEIDSBER'
        Public Const csColAkFamSl As String = "AKFAMSL" ' Column 'AKFAMSL'
        Public Const csColVerweiIdBer As String = "VERWEIIDBER" ' Column 'VERWEIIDBER'
        Public Const csColVerweiBemIdBer As String = "VERWEIBEMIDBER" ' Column 'VERWEIBEMIDBER'
        Public Const csColVerweiIPCIdBer As String = "VERWEIIPCIDBER" ' Column 'VERWEIIPCIDBER'

        Public Class ST05
            ''' <summary>
            ''' IDX is declared here and again in ST04 as separate constants.
            ''' </summary>
            Public Const csColIdx As String = "IDX" 'Column 'IDX'
            Public Const csColHistDt As String = "HISTDT" 'Column 'HISTDT'
            Public Const csColHistId As String = "HISTID" 'Column 'HISTID'
            Public Const csColHistUsId As String = "HISTUSID" 'Column 'HISTUSID'
            Public Const csColHistInfo As String = "HISTINFO" 'Column 'HISTINFO'
        End Class

        Public Class ST02
            Public Const csColStateId As String = "STATEID" 'Column 'STATEID'
            Public Const csColStateDate As String = "STATEDATE" 'Column 'STATEDATE'
            Public Const csColInfoText As String = "INFOTEXT" 'Column 'INFOTEXT'
            ''' <summary>
            ''' ST02 has its own ID constant. It is reached as TabAkte.ST02.csColId and is
            ''' independent of TabPort.csID.
            ''' </summary>
            Public Const csColId As String = "ID" 'Column 'ID'
        End Class

        Public Class ST04
            ''' <summary>
            ''' The member names here describe a purpose, while the column values are K067ID and
            ''' K421ID. Only the values match the schema.
            ''' </summary>
            Public Const csColBeaID As String = "K067ID"
            Public Const csColBeaFunctionID As String = "K421ID" 'Column 'K421ID'
            Public Const csColIdx As String = "IDX" 'Column 'IDX'

        End Class

        Public Class ST08
            Public Const csColAnmeldenummer As String = "ANMELDENUMMER" 'Column 'ANMELDENUMMER'
            ''' <summary>
            ''' ST08 keeps the LANDSL value of TabAkte.csColLandSl.
            ''' </summary>
            Public Const csColLandSl As String = "LANDSL" 'Column 'LANDSL'
        End Class

        Public Class ST09
            Public Const csColAnzahlKlassen As String = "ANZAHLKLASSEN" 'Column 'ANZAHLKLASSEN'
            Public Const csColAnzahlManuell As String = "ANZAHLMANUELL" 'Column 'ANZAHLMANUELL'
            Public Const csColKlasse As String = "KLASSE" 'Column 'KLASSE'
            ''' <summary>
            ''' This member has the same name, csColLandSl, as in TabAkte and ST08, but its value is
            ''' LANDID. The qualifying class decides which column a reference names.
            ''' </summary>
            Public Const csColLandSl As String = "LANDID" 'Column 'LANDID'
        End Class

        Public Class ST11
            Public Const csColSenLand As String = "SENLAND" 'Column 'SENLAND'
        End Class

        Public Class ST13 ' Erfindungen des aktuellen Falles
            ''' <summary>
            ''' The member names here are the upper-case column names with the csCol prefix.
            ''' Renaming a column therefore also implies renaming the member to keep that pattern.
            ''' </summary>
            Public Const csColERFID As String = "ERFID"
            Public Const csColBETEIL As String = "BETEIL"
            Public Const csColANTFAK1 As String = "ANTFAK1"
            Public Const csColANTFAK2 As String = "ANTFAK2"
            Public Const csColANTFAK3 As String = "ANTFAK3"
            Public Const csColANTEIL As String = "ANTEIL"
            Public Const csColERFVIELZW1 As String = "ERFVIELZW1"
            Public Const csColERFVIELZW2 As String = "ERFVIELZW2"
            Public Const csColERFVIELZW3 As String = "ERFVIELZW3"
            Public Const csColERFVIELZW4 As String = "ERFVIELZW4"
            Public Const csColERFVIELZW5 As String = "ERFVIELZW5"
        End Class
    End Class

    Public Class TabTaba
        ''' <summary>
        ''' Member names in TabTaba follow the column names character for character after the csCol
        ''' prefix.
        ''' </summary>
        Public Const csColFABASMANBER As String = "FABASMANBER" ' Column 'FABASMANBER'
        Public Const csColFABASSTGBER As String = "FABASSTGBER" ' Column 'FABASSTGBER'
        Public Const csColFABASDATBER As String = "FABASDATBER" ' Column 'FABASDATBER'
        Public Const csColLZBASMANBER As String = "LZBASMANBER" ' Column 'LZBASMANBER'
        Public Const csColLZBASSTGBER As String = "LZBASSTGBER" ' Column 'LZBASSTGBER'
        Public Const csColLZBASDATBER As String = "LZBASDATBER" ' Column 'LZBASDATBER'
        Public Const csColLZENDMANBER As String = "LZENDMANBER" ' Column 'LZENDMANBER'
        Public Const csColLZZTDIFBER As String = "LZZTDIFBER" ' Column 'LZZTDIFBER'
        Public Const csColLZZTEINBER As String = "LZZTEINBER" ' Column 'LZZTEINBER'
        Public Const csColLZENDEBER As String = "LZENDEBER" ' Column 'LZENDEBER'
        Public Const csColZHLUEBERBER As String = "ZHLUEBERBER" ' Column 'ZHLUEBERBER'
        ''' <summary>
        ''' TAXMEMO is the only value in TabTaba without the BER ending that the other eleven share.
        ''' </summary>
        Public Const csColTAXMEMO As String = "TAXMEMO" ' Column 'TAXMEMO'

    End Class

    ''' <summary>
    ''' Both identifiers and values in this class contain the letter Ä. The source file must be kept
    ''' in an encoding that preserves it. Otherwise the constants compile to different strings and
    ''' no longer match the columns.
    ''' </summary>
    Public Class TabRgKo 'RGKO
        ''' <summary>
        ''' PKEY is declared only here in this file. The other classes reference key columns through
        ''' names such as LEFTPKEY, RIGHTPKEY, PATTERNPKEY and TARGETPKEY.
        ''' </summary>
        Public Const csColPKEY As String = "PKEY" ' Column 'PKEY'  offenlegen
        Public Const csColDATUMÄN1 As String = "DATUMÄN1" ' Column 'DATUMÄN1'  offenlegen
        Public Const csColUSERÄN1 As String = "USERÄN1" ' Column 'USERÄN1'  offenlegen
        Public Const csColDATUMÄN2 As String = "DATUMÄN2" ' Column 'DATUMÄN2'  offenlegen
        Public Const csColUSERÄN2 As String = "USERÄN2" ' Column 'USERÄN2'  offenlegen
        Public Const csColDATUMÄN3 As String = "DATUMÄN3" ' Column 'DATUMÄN3'  offenlegen
        Public Const csColUSERÄN3 As String = "USERÄN3" ' Column 'USERÄN3'  offenlegen
        ''' <summary>
        ''' DATUMZU and USERZU are declared alongside the three numbered DATUMÄN and USERÄN pairs as
        ''' separate columns.
        ''' </summary>
        Public Const csColDATUMZU As String = "DATUMZU" ' Column 'DATUMZU'  offenlegen
        Public Const csColUSERZU As String = "USERZU" ' Column 'USERZU'  offenlegen
        Public Const csColFAKTNR As String = "FAKTNR" ' Column 'FAKTNR'  offenlegen
        Public Const csColTAXKY As String = "TAXKY" ' Column 'TAXKY'  offenlegen
        Public Const csColKRZNAME As String = "KRZNAME" ' Column 'KRZNAME'  offenlegen in MDPTRGPA andere Funktion
        Public Const csColSTATUS As String = "STATUS" ' Column 'STATUS'  offenlegen in MDPTRGPA Status-TX 85
        Public Const csColSTATUSDAT As String = "STATUSDAT" ' Column 'STATUSDAT'  offenlegen in MDPTRGPA Status-TX 85
        Public Const csColADRSNR As String = "ADRSNR" ' Column 'ADRSNR'  offenlegen
        Public Const csColADRSAP As String = "ADRSAP" ' Column 'ADRSAP'  offenlegen
        Public Const csColADRSSZ As String = "ADRSSZ" ' Column 'ADRSSZ'  offenlegen
        Public Const csColANTEIL As String = "ANTEIL" ' Column 'ANTEIL'  offenlegen
        ''' <summary>
        ''' This UIDBEABER constant carries no Obsolete attribute, unlike TabAkte.csColUidBeaBer, so
        ''' using it raises no compiler warning.
        ''' </summary>
        Public Const csColUIDBEABER As String = "UIDBEABER" ' Column 'UIDBEABER'  offenlegen
        Public Const csColSPRSL As String = "SPRSL" ' Column 'SPRSL'  offenlegen
        Public Const csColRGDATUM As String = "RGDATUM" ' Column 'RGDATUM'  offenlegen
        Public Const csColBUPER As String = "BUPER" ' Column 'BUPER'  offenlegen
        Public Const csColBUTYP As String = "BUTYP" ' Column 'BUTYP'  offenlegen
        Public Const csColBEZDATSEG As String = "BEZDATSEG" ' Column 'BEZDATSEG'  offenlegen
        Public Const csColUZ As String = "UZ" ' Column 'UZ'  offenlegen
        ''' <summary>
        ''' VGART is also declared as TabAkte.csColVgArt. The two must stay equal wherever rows of
        ''' both are mapped by column name.
        ''' </summary>
        Public Const csColVGART As String = "VGART" ' Column 'VGART'  offenlegen
        Public Const csColZIELLANDSL As String = "ZIELLANDSL" ' Column 'ZIELLANDSL'  offenlegen
        Public Const csColEMPFLANDSL As String = "EMPFLANDSL" ' Column 'EMPFLANDSL'  offenlegen
        Public Const csColMWSTSL As String = "MWSTSL" ' Column 'MWSTSL'  offenlegen
        Public Const csColMWSTPZ As String = "MWSTPZ" ' Column 'MWSTPZ'  offenlegen in MDPTRGPA-Bemerkung geschrieben
        Public Const csColAUFBREGSL As String = "AUFBREGSL" ' Column 'AUFBREGSL'  offenlegen in MDPTRGPA-Bemerkung geschrieben
        Public Const csColRGTYP As String = "RGTYP" ' Column 'RGTYP'  offenlegen
        Public Const csColNETTOSTPFL As String = "NETTOSTPFL" ' Column 'NETTOSTPFL'  offenlegen
        Public Const csColNETTOSTFREI As String = "NETTOSTFREI" ' Column 'NETTOSTFREI'  offenlegen
        Public Const csColMWSTBETRAG As String = "MWSTBETRAG" ' Column 'MWSTBETRAG'  offenlegen
        Public Const csColRGBETRAG As String = "RGBETRAG" ' Column 'RGBETRAG'  offenlegen
        Public Const csColVORAUSZHLBTR As String = "VORAUSZHLBTR" ' Column 'VORAUSZHLBTR'  offenlegen
        ''' <summary>
        ''' Each OP-prefixed amount column pairs with the unprefixed column above it. For example,
        ''' OPRGBETRAG pairs with RGBETRAG, and OPWÄHRSL pairs with RGWÄHRSL.
        ''' </summary>
        Public Const csColOPNETTOSTPFL As String = "OPNETTOSTPFL" ' Column 'OPNETTOSTPFL'  offenlegen
        Public Const csColOPNETTOSTFREI As String = "OPNETTOSTFREI" ' Column 'OPNETTOSTFREI'  offenlegen
        Public Const csColOPMWSTBETRAG As String = "OPMWSTBETRAG" ' Column 'OPMWSTBETRAG'  offenlegen
        Public Const csColOPRGBETRAG As String = "OPRGBETRAG" ' Column 'OPRGBETRAG'  offenlegen
        Public Const csColOPVORAUSZHLBTR As String = "OPVORAUSZHLBTR" ' Column 'OPVORAUSZHLBTR'  offenlegen
        ''' <summary>
        ''' RGWÄHRSL and OPWÄHRSL contain Ä in both the member name and the value.
        ''' </summary>
        Public Const csColRGWÄHRSL As String = "RGWÄHRSL" ' Column 'RGWÄHRSL'  offenlegen
        Public Const csColOPWÄHRSL As String = "OPWÄHRSL" ' Column 'OPWÄHRSL'  offenlegen
        Public Const csColRGKURSNACHEURO As String = "RGKURSNACHEURO" ' Column 'RGKURSNACHEURO'  offenlegen
        Public Const csColRGKURSVONEURO As String = "RGKURSVONEURO" ' Column 'RGKURSVONEURO'  offenlegen
        ''' <summary>
        ''' The FAKTOR columns sit next to the KURS columns of the same currency direction. In the
        ''' EXT group below, the member names shorten FAKTOR to FAKT while the values keep FAKT.
        ''' </summary>
        Public Const csColRGFAKTORNACHEURO As String = "RGFAKTORNACHEURO" ' Column 'RGFAKTORNACHEURO'  offenlegen
        Public Const csColRGFAKTORVONEURO As String = "RGFAKTORVONEURO" ' Column 'RGFAKTORVONEURO'  offenlegen
        Public Const csColZHLFLLDAT As String = "ZHLFLLDAT" ' Column 'ZHLFLLDAT'  offenlegen
        Public Const csColSTORNIERT As String = "STORNIERT" ' Column 'STORNIERT'  offenlegen
        Public Const csColSTORNO As String = "STORNO" ' Column 'STORNO'  offenlegen
        Public Const csColBEZFAKTNR As String = "BEZFAKTNR" ' Column 'BEZFAKTNR'  offenlegen
        Public Const csColLZTPOSNR As String = "LZTPOSNR" ' Column 'LZTPOSNR'  offenlegen
        Public Const csColRGPOSANZ As String = "RGPOSANZ" ' Column 'RGPOSANZ'  offenlegen
        Public Const csColSEKTIONBER As String = "SEKTIONBER" ' Column 'SEKTIONBER'  offenlegen
        Public Const csColOPERSTELLEN As String = "OPERSTELLEN" ' Column 'OPERSTELLEN'  offenlegen
        Public Const csColOPERSTELLT As String = "OPERSTELLT" ' Column 'OPERSTELLT'  offenlegen
        Public Const csColOPKY As String = "OPKY" ' Column 'OPKY'  offenlegen
        ''' <summary>
        ''' STANDORT is also declared as TabAkte.csColStandort. Each class keeps its own constant.
        ''' </summary>
        Public Const csColSTANDORT As String = "STANDORT" ' Column 'STANDORT'  offenlegen in MDPTRGPA - Andere Funktion
        Public Const csColSUBSTART As String = "SUBSTART" ' Column 'SUBSTART'  offenlegen
        Public Const csColSUBSTTEIL As String = "SUBSTTEIL" ' Column 'SUBSTTEIL'  offenlegen
        Public Const csColISTTAX As String = "ISTTAX" ' Column 'ISTTAX'  offenlegen
        ''' <summary>
        ''' The EXT-prefixed columns mirror RGBETRAG, RGWÄHRSL and the four rate and factor columns
        ''' of the main invoice amounts.
        ''' </summary>
        Public Const csColEXTRGBETRAG As String = "EXTRGBETRAG" ' Column 'EXTRGBETRAG'  offenlegen*
        Public Const csColEXTRGWÄHRSL As String = "EXTRGWÄHRSL" ' Column 'EXTRGWÄHRSL'  offenlegen*
        Public Const csColEXTRGKURSNACHEURO As String = "EXTRGKURSNACHEURO" ' Column 'EXTRGKURSNACHEURO'  offenlegen*
        Public Const csColEXTRGKURSVONEURO As String = "EXTRGKURSVONEURO" ' Column 'EXTRGKURSVONEURO'  offenlegen*
        ''' <summary>
        ''' EXTRGFAKTNACHEURO shortens FAKTOR to FAKT, whereas RGFAKTORNACHEURO above does not.
        ''' Copying a name from one group to the other does not produce a valid column.
        ''' </summary>
        Public Const csColEXTRGFAKTNACHEURO As String = "EXTRGFAKTNACHEURO" ' Column 'EXTRGFAKTNACHEURO' offenlegen *
        Public Const csColEXTRGFAKTVONEURO As String = "EXTRGFAKTVONEURO" ' Column 'EXTRGFAKTVONEURO'  offenlegen*
        Public Const csColMITRABATT As String = "MITRABATT" ' Column 'MITRABATT'  offenlegen per 17.11.20
        Public Const csColSRECNR As String = "SRECNR" ' Column 'SRECNR'  offenlegen per 18.11.20
        Public Const csColISTZTABR As String = "ISTZTABR" ' Column 'ISTZTABR'  offenlegen per 18.11.20
        Public Const csColZTABRFRMBR As String = "ZTABRFRMBR" ' Column 'ZTABRFRMBR'  offenlegen per 18.11.20
        ''' <summary>
        ''' ZTABRVON and ZTABRBIS belong with ISTZTABR, ZTABRFRMBR and ZTABRMAN, which all share the
        ''' ZTABR stem.
        ''' </summary>
        Public Const csColZTABRVON As String = "ZTABRVON" ' Column 'ZTABRVON'  offenlegen per 18.11.20
        Public Const csColZTABRBIS As String = "ZTABRBIS" ' Column 'ZTABRBIS'  offenlegen per 18.11.20
        Public Const csColISTUEBW As String = "ISTUEBW" ' Column 'ISTUEBW'  offenlegen per 18.11.20
        Public Const csColVARFLDIDBER As String = "VARFLDIDBER" ' Column 'VARFLDIDBER'  offenlegen per 18.11.20
        ''' <summary>
        ''' VORAUSZHLDAT and VORAUSZHLMWSTSL extend the VORAUSZHLBTR and OPVORAUSZHLBTR columns
        ''' declared above.
        ''' </summary>
        Public Const csColVORAUSZHLDAT As String = "VORAUSZHLDAT" ' Column 'VORAUSZHLDAT'  offenlegen per 17.11.20
        Public Const csColISTKNDCDRG As String = "ISTKNDCDRG" ' Column 'ISTKNDCDRG'  offenlegen per 17.11.20
        Public Const csColBERSL As String = "BERSL" ' Column 'BERSL'  offenlegen per 18.11.20
        Public Const csColGUTGESCHRIEBEN As String = "GUTGESCHRIEBEN" ' Column 'GUTGESCHRIEBEN'  offenlegen per 17.11.20
        Public Const csColVORAUSZHLMWSTSL As String = "VORAUSZHLMWSTSL" ' Column 'VORAUSZHLMWSTSL'  offenlegen per 17.11.20
        Public Const csColMAXPREISST As String = "MAXPREISST" ' Column 'MAXPREISST'  offenlegen per 17.11.20
        Public Const csColZTABRMAN As String = "ZTABRMAN" ' Column 'ZTABRMAN'  offenlegen per 17.11.20
        Public Const csColMANVERRECHNET As String = "MANVERRECHNET" ' Column 'MANVERRECHNET'  offenlegen per 17.11.20

    End Class


End Namespace
