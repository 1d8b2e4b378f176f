' Holds the column names of one runtime table as public string constants, so code that reads or
' writes its rows can name a column by member instead of retyping the literal. The outer class
' lists the main columns, and the nested ST01 class adds two more. Const members are implicitly
' Shared, so they are reached through the class name with no instance. Each value is compiled into
' every caller, so a changed value only takes effect in assemblies rebuilt against this one.
Namespace RuntimeTables

    ''' <summary>
    ''' Every value here is upper case. Keep that spelling when adding a column, because a lookup
    ''' that compares names case-sensitively would otherwise miss it.
    ''' </summary>
    Public Class TabAdrs

#Region "Const Table Columns"

        Public Const csColAnsVor As String = "ANSVOR"
        Public Const csColAnsVorBer As String = "ANSVORBER"
        Public Const csColPerBez As String = "PERBEZ"

        Public Const csColLiefAdr As String = "LIEFADR"
        ''' <summary>
        ''' Some member names shorten their value. Here csColLiefStr holds LIEFSTRASSE, so a column
        ''' traced by its text should be searched by value, not by member name.
        ''' </summary>
        Public Const csColLiefStr As String = "LIEFSTRASSE"
        Public Const csColLiefPlz As String = "LIEFPLZ"
        Public Const csColLiefOrt As String = "LIEFORT"

        Public Const csColPostAdr As String = "POSTADR"
        Public Const csColPostArtIdBer As String = "POSTARTIDBER"
        Public Const csColPostfach As String = "POSTFACH"
        Public Const csColPostPlz As String = "POSTPLZ"
        Public Const csColPostOrt As String = "POSTORT"

        ''' <summary>
        ''' SPRSL, LANDSL and PERSART carry no BER ending. The ending is part of the string only
        ''' where it is written, so a name must be copied whole.
        ''' </summary>
        Public Const csColLanguage As String = "SPRSL"
        Public Const csColLandSl As String = "LANDSL"
        Public Const csColPersArt As String = "PERSART"

        ''' <summary>
        ''' The value begins with ALTER while the member name says Old. Code matching this column
        ''' must use the value.
        ''' </summary>
        Public Const csColOldPKey As String = "ALTERPKEY"

        Public Const csColAnspGrKrzNameBer As String = "ANSPGRKRZNAMEBER"
        Public Const csColAnspGrLfdNrBer As String = "ANSPGRLFDNRBER"
        Public Const csColAnspGrMitglBer As String = "ANSPGRMITGLBER"
        Public Const csColAnspGrAnsAufbBer As String = "ANSPGRANSAUFBBER"

        ''' <summary>
        ''' The P22 and P23 prefixes belong to the stored strings themselves. A caller has to
        ''' include them and cannot add them as a separate qualifier.
        ''' </summary>
        Public Const csColP22AdrsBer As String = "P22ADRSBER"
        Public Const csColP22AnsVorBer As String = "P22ANSVORBER"
        Public Const csColKrzName As String = "KRZNAME"

        Public Const csColSatzTyp As String = "SATZTYP"
        Public Const csColGeschlecht As String = "GESCHLECHT"
        Public Const csColNumerus As String = "NUMERUS"

        ''' <summary>
        ''' CMERKIDBER, BMERKIDBER and BDMERKDTIDBER are also declared in TabTala with identical
        ''' text, so a column found in both classes is spelled the same in each.
        ''' </summary>
        Public Const csColCMerkIdBer As String = "CMERKIDBER"
        Public Const csColBMerkIdBer As String = "BMERKIDBER"
        Public Const csColBDMerkIdBer As String = "BDMERKIDBER"
        Public Const csColBDMerkDtIdBer As String = "BDMERKDTIDBER"

        ''' <summary>
        ''' The five numbered VIELZWMULTIEL entries differ only in the digit before BER.
        ''' csColVielZwMultiElBer further down has the same stem with no digit and is equal to none
        ''' of them.
        ''' </summary>
        Public Const csColVielZwIdBer As String = "VIELZWIDBER"
        Public Const csColVielZwMultiIdBer As String = "VIELZWMULTIIDBER"
        Public Const csColVielZwMultiEl1Ber As String = "VIELZWMULTIEL1BER"
        Public Const csColVielZwMultiEl2Ber As String = "VIELZWMULTIEL2BER"
        Public Const csColVielZwMultiEl3Ber As String = "VIELZWMULTIEL3BER"
        Public Const csColVielZwMultiEl4Ber As String = "VIELZWMULTIEL4BER"
        Public Const csColVielZwMultiEl5Ber As String = "VIELZWMULTIEL5BER"

        Public Const csColZuwName As String = "ZUWNAME"
        Public Const csColZuwTitel As String = "ZUWTITEL"
        Public Const csColZuwVorname As String = "ZUWVORNAME"
        Public Const csColBula As String = "BULA"
        Public Const csColOrt As String = "ORT"
        Public Const csColPLZ As String = "PLZ"
        Public Const csColPLZPostfach As String = "PLZPOSTFACH"
        Public Const csColZuwBLand As String = "ZUWBLAND"
        Public Const csColStrasse As String = "STRASSE"

        Public Const csColBAnrede As String = "BANREDE"
        Public Const csColBAbrede As String = "BABREDE"
        Public Const csColP23BAnredeBer As String = "P23BANREDEBER"
        Public Const csColP23UidBer As String = "P23UIDBER"
        Public Const csColP23BAbredeBer As String = "P23BABREDEBER"

        Public Const csColBetrGrBer As String = "BETRGRBER"
        Public Const csColAnzGrBer As String = "ANZGRBER"
        Public Const csColKreVolGrAnz As String = "KREVOLGRANZ"
        Public Const csColKALandBer As String = "KALANDBER"
        Public Const csColArtKennzAnzIdBer As String = "ARTKENNZANZIDBER"
        Public Const csColArtKennzAnzUAkteIdBer As String = "ARTKENNZANZUAKTEIDBER"
        Public Const csColAktionBer As String = "AKTIONBER"
        Public Const csColVerbandBer As String = "VERBANDBER"
        Public Const csColVollmIdBer As String = "VOLLMIDBER"
        Public Const csColAnmNrIdBer As String = "ANMNRIDBER"
        ''' <summary>
        ''' VARFLDIDBER has the same text as TabTala.csColVARFLDIDBER.
        ''' </summary>
        Public Const csColVarFldIdBer As String = "VARFLDIDBER"
        Public Const csColSektionBer As String = "SEKTIONBER"
        Public Const csColKreSektionBer As String = "KRESEKTIONBER"
        ''' <summary>
        ''' The first HOCDGR column has no digit while the following ones run from 2 to 5. Code that
        ''' builds these names from a counter has to treat the first one separately.
        ''' </summary>
        Public Const csColHoCdGrBer As String = "HOCDGRBER"
        Public Const csColHoCdGr2Ber As String = "HOCDGR2BER"
        Public Const csColHoCdGr3Ber As String = "HOCDGR3BER"
        Public Const csColHoCdGr4Ber As String = "HOCDGR4BER"
        Public Const csColHoCdGr5Ber As String = "HOCDGR5BER"
        Public Const csColHoCdBezVgrBer As String = "HOCDBEZVGRBER"
        Public Const csColVgArtGr05Ber As String = "VGARTGR05BER"
        Public Const csColDTABankBER As String = "DTABANKBER"
        Public Const csColVielZwMultiElBer As String = "VIELZWMULTIELBER"
        Public Const csColGruppeIdBer As String = "GRUPPEIDBER"
        Public Const csColUIdBeaBer As String = "UIDBEABER"
        Public Const csColManDatBer As String = "MANDATBER"
        Public Const csColManStBer As String = "MANSTBER"

#End Region

        ''' <summary>
        ''' Nested class with its own constant scope. Its members are reached as
        ''' TabAdrs.ST01.csColComboBoxDef and are not visible unqualified from the outer class.
        ''' TabCOMU.ST04 holds the same two strings under capitalised member names.
        ''' </summary>
        Public Class ST01

#Region "Const Columns"

            Public Const csColComboBoxDef As String = "COMBOBOXDEF"
            Public Const csColComboboxValue As String = "COMBOBOXVALUE"

#End Region

        End Class

    End Class

End Namespace
