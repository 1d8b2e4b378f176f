' Declares the nested table type of the P5AKTE model view. A protected constructor binds the table
' to the name "P5AKTE" and then prepares it. A long list of read-only fields describes the
' columns, one typed ModelColumn per column. In each field, the generic argument (String, Date,
' Long, Short or Integer) sets the value type, and the constructor argument is the column name,
' spelled like the field name without its "Column" suffix. The constructor relies on these fields
' already existing when its body runs, so the order of its steps matters.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' creates a new table object
            ''' </summary>
            Protected Sub New()
                ' VB runs the field initializers below right after this MyBase.New call and before
                ' the following statements, so every column field is already built, and not
                ' Nothing, when AddColumns and then InitClass run. MyBase.New must stay the first
                ' statement in a VB constructor, so neither call can be moved above it.
                MyBase.New("P5AKTE")
                '+++INSERTED CODE
                AddColumns()
                '---INSERTED CODE
                InitClass()
            End Sub

            ''' <summary>
            ''' The primary key column: it is the only field in this table created with IsPKey set
            ''' to True, and it holds String values.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            ''' <summary>
            ''' Column names such as this one contain the letter Ä in both the field identifier and
            ''' the name string, so any code that looks columns up by name must keep that character
            ''' intact.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1")
            Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1")
            Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2")
            Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2")
            Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3")
            Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3")
            Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU")
            Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU")
            Public ReadOnly UNIFLDColumn As New ModelColumn(Of String)("UNIFLD")
            Public ReadOnly NAMEAGANColumn As New ModelColumn(Of String)("NAMEAGAN")
            Public ReadOnly STATUSAKTDATColumn As New ModelColumn(Of Date)("STATUSAKTDAT")
            Public ReadOnly STATUSTXDATColumn As New ModelColumn(Of Date)("STATUSTXDAT")
            Public ReadOnly AUFTRDATColumn As New ModelColumn(Of Date)("AUFTRDAT")
            Public ReadOnly DATVJColumn As New ModelColumn(Of String)("DATVJ")
            Public ReadOnly STANDORTColumn As New ModelColumn(Of String)("STANDORT")
            Public ReadOnly LAGORTColumn As New ModelColumn(Of String)("LAGORT")
            Public ReadOnly LAGORTDATColumn As New ModelColumn(Of Date)("LAGORTDAT")
            Public ReadOnly ERGDAT1IDColumn As New ModelColumn(Of String)("ERGDAT1ID")
            Public ReadOnly ERGDAT2IDColumn As New ModelColumn(Of String)("ERGDAT2ID")
            Public ReadOnly PRIOANZColumn As New ModelColumn(Of Long)("PRIOANZ")
            ''' <summary>
            ''' This column is typed Short while PRIOANZ above is Long; SENIOANZ and SENIOANZMAN
            ''' repeat that pairing. A value copied from the Long column into this one must fit the
            ''' Short range of -32768 to 32767, so 40000 would overflow.
            ''' </summary>
            Public ReadOnly PRIOANZMANColumn As New ModelColumn(Of Short)("PRIOANZMAN")
            Public ReadOnly AKFAMSLColumn As New ModelColumn(Of String)("AKFAMSL")
            Public ReadOnly AKFAMLEVColumn As New ModelColumn(Of Long)("AKFAMLEV")
            Public ReadOnly AKFAMVG11Column As New ModelColumn(Of String)("AKFAMVG11")
            Public ReadOnly AKFAMPOSANFColumn As New ModelColumn(Of Long)("AKFAMPOSANF")
            Public ReadOnly KLASSMRLEITColumn As New ModelColumn(Of String)("KLASSMRLEIT")
            Public ReadOnly THESAURENColumn As New ModelColumn(Of String)("THESAUREN")
            Public ReadOnly ZUOBERColumn As New ModelColumn(Of String)("ZUOBER")
            Public ReadOnly BETEILNMANColumn As New ModelColumn(Of Short)("BETEILNMAN")
            Public ReadOnly ANSICHTC01Column As New ModelColumn(Of Long)("ANSICHTC01")
            Public ReadOnly STANDORTDATColumn As New ModelColumn(Of Date)("STANDORTDAT")
            Public ReadOnly ALTESUZColumn As New ModelColumn(Of String)("ALTESUZ")
            Public ReadOnly SENIOANZColumn As New ModelColumn(Of Long)("SENIOANZ")
            Public ReadOnly SENIOANZMANColumn As New ModelColumn(Of Short)("SENIOANZMAN")
            Public ReadOnly C01VIELZWIDColumn As New ModelColumn(Of String)("C01VIELZWID")
            Public ReadOnly C01VIELZWELColumn As New ModelColumn(Of String)("C01VIELZWEL")
            Public ReadOnly AKFAMGRUColumn As New ModelColumn(Of String)("AKFAMGRU")
            Public ReadOnly AKFAMRELColumn As New ModelColumn(Of String)("AKFAMREL")
            ''' <summary>
            ''' HAKTE and UAKTE are both Short columns, so they take whole numbers only, within the
            ''' same Short range as the other Short fields.
            ''' </summary>
            Public ReadOnly HAKTEColumn As New ModelColumn(Of Short)("HAKTE")
            Public ReadOnly UAKTEColumn As New ModelColumn(Of Short)("UAKTE")
            Public ReadOnly AKFAMSLUEBWColumn As New ModelColumn(Of String)("AKFAMSLUEBW")
            Public ReadOnly AKFAMPOSANFUEBWColumn As New ModelColumn(Of Long)("AKFAMPOSANFUEBW")
            Public ReadOnly HERKUNFTColumn As New ModelColumn(Of String)("HERKUNFT")
            Public ReadOnly MASKBEZColumn As New ModelColumn(Of String)("MASKBEZ")
            Public ReadOnly STATUSSACHDATColumn As New ModelColumn(Of Date)("STATUSSACHDAT")
            Public ReadOnly UZBERColumn As New ModelColumn(Of String)("UZBER")
            Public ReadOnly GJBERColumn As New ModelColumn(Of String)("GJBER")
            Public ReadOnly WICHTUNGBERColumn As New ModelColumn(Of String)("WICHTUNGBER")
            Public ReadOnly ALTPKEYColumn As New ModelColumn(Of String)("ALTPKEY")
            Public ReadOnly ALTPKEYDATColumn As New ModelColumn(Of Date)("ALTPKEYDAT")
            Public ReadOnly STATUSTXUSIDColumn As New ModelColumn(Of String)("STATUSTXUSID")
            Public ReadOnly STATUSTXINFOColumn As New ModelColumn(Of String)("STATUSTXINFO")
            Public ReadOnly BENDATUMBERColumn As New ModelColumn(Of String)("BENDATUMBER")
            Public ReadOnly AKTYColumn As New ModelColumn(Of String)("AKTY")
            Public ReadOnly PRIOAZISUZColumn As New ModelColumn(Of Short)("PRIOAZISUZ")
            ''' <summary>
            ''' ANSICHTC07 is the only column typed Integer, whereas ANSICHTC01 is Long. A value
            ''' moved from ANSICHTC01 into this column must fit the 32-bit range, for example at
            ''' most 2147483647.
            ''' </summary>
            Public ReadOnly ANSICHTC07Column As New ModelColumn(Of Integer)("ANSICHTC07")
            Public ReadOnly SENIOSTBERColumn As New ModelColumn(Of String)("SENIOSTBER")
            Public ReadOnly ERFVIELZW3BERColumn As New ModelColumn(Of String)("ERFVIELZW3BER")
            Public ReadOnly ERFVIELZW3IDColumn As New ModelColumn(Of String)("ERFVIELZW3ID")
            Public ReadOnly ANTEILBERColumn As New ModelColumn(Of String)("ANTEILBER")
            Public ReadOnly ANTFAKMANColumn As New ModelColumn(Of Short)("ANTFAKMAN")
            Public ReadOnly PRIOTEILBERColumn As New ModelColumn(Of String)("PRIOTEILBER")
            Public ReadOnly PRIOBLGVRHBERColumn As New ModelColumn(Of String)("PRIOBLGVRHBER")
            Public ReadOnly AKFAMPARENTColumn As New ModelColumn(Of String)("AKFAMPARENT")
            ''' <summary>
            ''' The column name itself begins with an underscore, and the field keeps that leading
            ''' underscore, so the rule that the field name equals the column name plus "Column"
            ''' still holds for this field and the next one.
            ''' </summary>
            Public ReadOnly _VERWEIIDBERColumn As New ModelColumn(Of String)("_VERWEIIDBER")
            Public ReadOnly _ADRSIDBERColumn As New ModelColumn(Of String)("_ADRSIDBER")
        End Class

    End Class
End Namespace
