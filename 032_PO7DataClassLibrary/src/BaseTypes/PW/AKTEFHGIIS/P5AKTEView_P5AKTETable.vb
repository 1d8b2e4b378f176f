Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>P5AKTE</summary>
    Partial Public Class P5AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Because the constructor is Protected, outside callers cannot create the table directly.
        ''' Only this class and types derived from it can.
        ''' </summary>
        Protected Sub New()
            ' "P5AKTE" is the table name passed to the base class, and it matches the summary name
            ' above.
            MyBase.New("P5AKTE")
            ' PKEY is the only column with IsPKey set. It is also the only one built with the
            ' two-argument constructor, whose second argument is Nothing here.
            Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {
                .IsPKey = True
            }
            ' Each name string equals its field name without the "Column" suffix. The compiler
            ' cannot check these strings, so a misspelling only shows up when the name is used.
            Me.DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("DATUMÄN1")
            ' USERÄN1 is a String column paired with the DateTime column DATUMÄN1 above it, and
            ' the pairs numbered 2 and 3 keep the same DateTime-then-String layout. The name
            ' strings contain the character Ä, so any lookup by name must use that exact
            ' character.
            Me.USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
            Me.DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("DATUMÄN2")
            Me.USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
            Me.DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("DATUMÄN3")
            Me.USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
            ' DATUMZU and USERZU keep the same DateTime and String split as the numbered pairs,
            ' but they have no number suffix.
            Me.DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("DATUMZU")
            Me.USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
            Me.UNIFLDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UNIFLD")
            Me.NAMEAGANColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("NAMEAGAN")
            Me.STATUSAKTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("STATUSAKTDAT")
            Me.STATUSTXDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("STATUSTXDAT")
            Me.AUFTRDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("AUFTRDAT")
            ' DATVJ is typed String even though its name contains DAT, so its values are read and
            ' written as text, not as DateTime.
            Me.DATVJColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DATVJ")
            Me.STANDORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORT")
            Me.LAGORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LAGORT")
            Me.LAGORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("LAGORTDAT")
            Me.ERGDAT1IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERGDAT1ID")
            Me.ERGDAT2IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERGDAT2ID")
            ' PRIOANZ is a Long, while PRIOANZMAN on the next line is a Short. Copying a value
            ' from the first into the second needs a range check: 40000, for example, exceeds the
            ' Short maximum of 32767, so CShort(40000) throws an OverflowException.
            Me.PRIOANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("PRIOANZ")
            Me.PRIOANZMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("PRIOANZMAN")
            Me.AKFAMSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSL")
            Me.AKFAMLEVColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMLEV")
            Me.AKFAMVG11Column = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMVG11")
            Me.AKFAMPOSANFColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMPOSANF")
            Me.KLASSMRLEITColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KLASSMRLEIT")
            Me.THESAURENColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("THESAUREN")
            Me.ZUOBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ZUOBER")
            ' Each column whose name ends in MAN is typed Short: PRIOANZMAN, BETEILNMAN,
            ' SENIOANZMAN and ANTFAKMAN.
            Me.BETEILNMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("BETEILNMAN")
            ' ANSICHTC01 is a Long, whereas ANSICHTC07 further down is an Integer. Code that
            ' handles both columns the same way must therefore convert between the two types.
            Me.ANSICHTC01Column = New ObroFen.Data.Generic.ModelColumn(Of Long)("ANSICHTC01")
            Me.STANDORTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("STANDORTDAT")
            Me.ALTESUZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ALTESUZ")
            ' SENIOANZ and SENIOANZMAN repeat the Long-then-Short pairing of PRIOANZ and
            ' PRIOANZMAN, so the same overflow limit applies when copying between them.
            Me.SENIOANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("SENIOANZ")
            Me.SENIOANZMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("SENIOANZMAN")
            Me.C01VIELZWIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("C01VIELZWID")
            Me.C01VIELZWELColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("C01VIELZWEL")
            Me.AKFAMGRUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMGRU")
            Me.AKFAMRELColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMREL")
            ' HAKTE and UAKTE are Short columns, so each can hold only values from -32768 to
            ' 32767.
            Me.HAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("HAKTE")
            Me.UAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("UAKTE")
            ' Each UEBW column has the same type as the column it extends: AKFAMSLUEBW is a String
            ' like AKFAMSL, and AKFAMPOSANFUEBW is a Long like AKFAMPOSANF.
            Me.AKFAMSLUEBWColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMSLUEBW")
            Me.AKFAMPOSANFUEBWColumn = New ObroFen.Data.Generic.ModelColumn(Of Long)("AKFAMPOSANFUEBW")
            Me.HERKUNFTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HERKUNFT")
            Me.MASKBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MASKBEZ")
            Me.STATUSSACHDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("STATUSSACHDAT")
            Me.UZBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UZBER")
            Me.GJBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GJBER")
            Me.WICHTUNGBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WICHTUNGBER")
            ' ALTPKEY has the same String type as PKEY. However, it uses the one-argument
            ' constructor and does not set IsPKey, so it does not become part of the key.
            Me.ALTPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ALTPKEY")
            Me.ALTPKEYDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Global.System.DateTime)("ALTPKEYDAT")
            Me.STATUSTXUSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXUSID")
            Me.STATUSTXINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STATUSTXINFO")
            ' BENDATUMBER is typed String despite DATUM in its name, so no DateTime conversion
            ' happens for this column.
            Me.BENDATUMBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BENDATUMBER")
            Me.AKTYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKTY")
            Me.PRIOAZISUZColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("PRIOAZISUZ")
            ' ANSICHTC07 is the only Integer column in the table. Every other whole-number column
            ' is either a Long or a Short.
            Me.ANSICHTC07Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTC07")
            Me.SENIOSTBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SENIOSTBER")
            Me.ERFVIELZW3BERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERFVIELZW3BER")
            Me.ERFVIELZW3IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERFVIELZW3ID")
            Me.ANTEILBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ANTEILBER")
            Me.ANTFAKMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("ANTFAKMAN")
            Me.PRIOTEILBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PRIOTEILBER")
            Me.PRIOBLGVRHBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PRIOBLGVRHBER")
            Me.AKFAMPARENTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKFAMPARENT")
            ' The leading underscore appears in both the field name and the column name string.
            ' Removing it from either one would break the name-equals-field rule used throughout
            ' this constructor.
            Me._VERWEIIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("_VERWEIIDBER")
            Me._ADRSIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("_ADRSIDBER")
            ' AddColumns and InitClass run only after every column field has been assigned, so
            ' anything they read through those fields is already created rather than Nothing.
            ' Moving either call above the assignments would expose fields that are still Nothing.
            Me.AddColumns()
            ' InitClass runs last, after AddColumns has finished, so it sees whatever state
            ' AddColumns leaves behind. Swapping the two calls would change what InitClass finds.
            Me.InitClass()
        End Sub
    End Class
End Class
End Namespace
