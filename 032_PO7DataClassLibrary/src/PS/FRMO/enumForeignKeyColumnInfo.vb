' Assigns each listed column name an Integer counting from zero in declaration order, with Default
' at -1 so it never collides with a column.
Namespace PS.FRMO

''' <summary>
''' Defnitions of table fields (columns) in code
''' </summary>
Public Enum enumForeignKeyColumnInfo
    [Default] = -1
    FRMO_PWRI
    FRMOST02_ADRS_CHKIDINTERNCOM
    FRMOST02_ADRS_COPYTORELA
    FRMOST02_ADRS_EMAIL
    FRMOST02_ADRS_GROUPRELA
    FRMOST02_ADRS_LOGINIDSBER
    FRMOST02_KOMU_CHKIDLINK
    FRMOST02_RELAFAML_DEFAULTIDBER
    FRMOST03_CHECKIDAREA
    FRMOST03_CHECKIDBUSINESSUNIT
    FRMOST03_CHECKIDDEPARTMENT
    FRMOST03_CHECKIDFIRM
    FRMOST03_CHECKIDSPECIALISM
    FRMOST03_DCSIGNINFORM
    FRMOST03_DCSIGNKOMUPATTERN
    ''' <summary>
    ''' Value 15, after FRMOST03_DCSIGNKOMUPATTERN at 14: values follow declaration order, not name
    ''' order.
    ''' </summary>
    FRMOST02ST01_RELATIONSID
    FRMOST03ST01_ADDADRSFUNCTION
    FRMOST03ST01_ADDADRSRELATION
    FRMOST03ST01_BASEADRSFUNCTION

End Enum

End Namespace
