Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG

  Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Class P5AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable

      Partial Class P5AKTERow
        Inherits ObroFen.Data.ModelRow

#Region "Column Properties"

        ''' <summary>
        ''' Typed accessors for the columns of the owning P5AKTETable. Every accessor casts
        ''' _container with CType, so a row whose container is not a P5AKTETable throws
        ''' InvalidCastException on first access.
        ''' </summary>
        Public Property PKEY As String
          Get
            ' PKEY is also the key that child rows reference through REFPKEY in the child
            ' accessors below.
            Return [Get](Of String)(CType(_container, P5AKTETable).PKEYColumn)
          End Get
          Set(value As String)
            ' Changing PKEY detaches existing child rows from the child accessors, because those
            ' rows still carry the old value in REFPKEY.
            [Set](CType(_container, P5AKTETable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMÄN1 is typed System.DateTime, which is a value type, so the getter can never return
        ''' Nothing. If a caller assigns Nothing to it in Visual Basic, the setter receives
        ''' DateTime.MinValue instead.
        ''' </summary>
        Public Property DATUMÄN1 As System.DateTime
          Get
            ' The generic argument of [Get] matches the declared property type. If a column's
            ' property type changes, this argument and the setter's parameter type have to change
            ' with it, so that the getter and setter exchange the same type with the column.
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).DATUMÄN1Column)
          End Get
          Set(value As System.DateTime)
            ' The setter writes only this column. Setting DATUMÄN1 leaves USERÄN1 as it was, so
            ' the caller has to assign both members of each numbered date and string pair.
            [Set](CType(_container, P5AKTETable).DATUMÄN1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' USERÄN1 is one of the three String columns USERÄN1 to USERÄN3. Each is declared next to
        ''' the DateTime column with the same suffix, but the accessors keep no link between the two
        ''' members of a pair.
        ''' </summary>
        Public Property USERÄN1 As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).USERÄN1Column)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).USERÄN1Column, value)
          End Set
        End Property

        ''' <summary>
        ''' This is the second numbered DateTime column, with the same value-type rule as DATUMÄN1:
        ''' Nothing cannot be stored or read through this property as a distinct value.
        ''' </summary>
        Public Property DATUMÄN2 As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).DATUMÄN2Column)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).DATUMÄN2Column, value)
          End Set
        End Property

        ''' <summary>
        ''' USERÄN2 pairs with DATUMÄN2 by suffix only; writing one does not touch the other.
        ''' </summary>
        Public Property USERÄN2 As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).USERÄN2Column)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).USERÄN2Column, value)
          End Set
        End Property

        ''' <summary>
        ''' The numbered series ends here at 3. A further pair would need its own column members in
        ''' P5AKTETable and its own accessors shaped like these, because every accessor refers to a
        ''' named Column member of the table.
        ''' </summary>
        Public Property DATUMÄN3 As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).DATUMÄN3Column)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).DATUMÄN3Column, value)
          End Set
        End Property

        Public Property USERÄN3 As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).USERÄN3Column)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).USERÄN3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' DATUMZU and USERZU form another date and string pair outside the numbered series. Their
        ''' two setters are just as independent of each other.
        ''' </summary>
        Public Property DATUMZU As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).DATUMZUColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).DATUMZUColumn, value)
          End Set
        End Property

        Public Property USERZU As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).USERZUColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).USERZUColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' UNIFLD passes a String straight through to UNIFLDColumn. Any length or format rule for
        ''' the value has to come from the caller or the column, because the accessor adds none.
        ''' </summary>
        Public Property UNIFLD As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).UNIFLDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).UNIFLDColumn, value)
          End Set
        End Property

        Public Property NAMEAGAN As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).NAMEAGANColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).NAMEAGANColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' STATUSAKTDAT, STATUSTXDAT and STATUSSACHDAT are separate DateTime columns. STATUSTXDAT
        ''' shares its prefix with the String columns STATUSTXUSID and STATUSTXINFO further down,
        ''' and none of these setters updates the others.
        ''' </summary>
        Public Property STATUSAKTDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).STATUSAKTDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).STATUSAKTDATColumn, value)
          End Set
        End Property

        Public Property STATUSTXDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).STATUSTXDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).STATUSTXDATColumn, value)
          End Set
        End Property

        Public Property AUFTRDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).AUFTRDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).AUFTRDATColumn, value)
          End Set
        End Property

        Public Property DATVJ As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).DATVJColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).DATVJColumn, value)
          End Set
        End Property

        Public Property STANDORT As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).STANDORTColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).STANDORTColumn, value)
          End Set
        End Property

        Public Property LAGORT As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).LAGORTColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).LAGORTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' LAGORTDAT sits next to LAGORT, as STANDORTDAT goes with STANDORT. Setting the String
        ''' value does not stamp the date column; each one is written only by its own setter.
        ''' </summary>
        Public Property LAGORTDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).LAGORTDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).LAGORTDATColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ERGDAT1ID and ERGDAT2ID are plain String values. No other row is looked up here, so
        ''' nothing at this level checks that an ID refers to an existing record.
        ''' </summary>
        Public Property ERGDAT1ID As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ERGDAT1IDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ERGDAT1IDColumn, value)
          End Set
        End Property

        Public Property ERGDAT2ID As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ERGDAT2IDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ERGDAT2IDColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PRIOANZ is a Long column, while PRIOANZMAN is a Short. The priority child accessors
        ''' below never read or write PRIOANZ, so adding BV_PRIOAZBER rows through them leaves this
        ''' value unchanged.
        ''' </summary>
        Public Property PRIOANZ As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).PRIOANZColumn)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).PRIOANZColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Short only covers -32768 to 32767, so a wider value held by the caller must be narrowed
        ''' before it can be assigned here. The same holds for the other Short columns of this row.
        ''' </summary>
        Public Property PRIOANZMAN As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).PRIOANZMANColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).PRIOANZMANColumn, value)
          End Set
        End Property

        Public Property AKFAMSL As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMSLColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMSLColumn, value)
          End Set
        End Property

        Public Property AKFAMLEV As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).AKFAMLEVColumn)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).AKFAMLEVColumn, value)
          End Set
        End Property

        Public Property AKFAMVG11 As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMVG11Column)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMVG11Column, value)
          End Set
        End Property

        ''' <summary>
        ''' AKFAMPOSANF and AKFAMPOSANFUEBW are both Long, just as AKFAMSL and AKFAMSLUEBW are both
        ''' String. Each column of these two pairs has its own setter, and none of them copies into
        ''' the other.
        ''' </summary>
        Public Property AKFAMPOSANF As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).AKFAMPOSANFColumn)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).AKFAMPOSANFColumn, value)
          End Set
        End Property

        Public Property KLASSMRLEIT As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).KLASSMRLEITColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).KLASSMRLEITColumn, value)
          End Set
        End Property

        Public Property THESAUREN As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).THESAURENColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).THESAURENColumn, value)
          End Set
        End Property

        Public Property ZUOBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ZUOBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ZUOBERColumn, value)
          End Set
        End Property

        Public Property BETEILNMAN As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).BETEILNMANColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).BETEILNMANColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ANSICHTC01 is Long, but ANSICHTC07 further down is Integer. Moving a value from the
        ''' first to the second is a narrowing conversion; moving it the other way is widening.
        ''' </summary>
        Public Property ANSICHTC01 As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).ANSICHTC01Column)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).ANSICHTC01Column, value)
          End Set
        End Property

        Public Property STANDORTDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).STANDORTDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).STANDORTDATColumn, value)
          End Set
        End Property

        Public Property ALTESUZ As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ALTESUZColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ALTESUZColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' SENIOANZ is Long and SENIOANZMAN is Short. As with PRIOANZ, the seniority child
        ''' accessors below never update SENIOANZ; they only read or add BV_SENIOAZBER rows.
        ''' </summary>
        Public Property SENIOANZ As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).SENIOANZColumn)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).SENIOANZColumn, value)
          End Set
        End Property

        Public Property SENIOANZMAN As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).SENIOANZMANColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).SENIOANZMANColumn, value)
          End Set
        End Property

        Public Property C01VIELZWID As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).C01VIELZWIDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).C01VIELZWIDColumn, value)
          End Set
        End Property

        Public Property C01VIELZWEL As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).C01VIELZWELColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).C01VIELZWELColumn, value)
          End Set
        End Property

        Public Property AKFAMGRU As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMGRUColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMGRUColumn, value)
          End Set
        End Property

        Public Property AKFAMREL As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMRELColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMRELColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' HAKTE and UAKTE are Short columns, read and written without any range check in the
        ''' accessor.
        ''' </summary>
        Public Property HAKTE As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).HAKTEColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).HAKTEColumn, value)
          End Set
        End Property

        Public Property UAKTE As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).UAKTEColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).UAKTEColumn, value)
          End Set
        End Property

        Public Property AKFAMSLUEBW As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMSLUEBWColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMSLUEBWColumn, value)
          End Set
        End Property

        Public Property AKFAMPOSANFUEBW As Long
          Get
            Return [Get](Of Long)(CType(_container, P5AKTETable).AKFAMPOSANFUEBWColumn)
          End Get
          Set(value As Long)
            [Set](CType(_container, P5AKTETable).AKFAMPOSANFUEBWColumn, value)
          End Set
        End Property

        Public Property HERKUNFT As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).HERKUNFTColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).HERKUNFTColumn, value)
          End Set
        End Property

        Public Property MASKBEZ As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).MASKBEZColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).MASKBEZColumn, value)
          End Set
        End Property

        Public Property STATUSSACHDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).STATUSSACHDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).STATUSSACHDATColumn, value)
          End Set
        End Property

        Public Property UZBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).UZBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).UZBERColumn, value)
          End Set
        End Property

        Public Property GJBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).GJBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).GJBERColumn, value)
          End Set
        End Property

        Public Property WICHTUNGBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).WICHTUNGBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).WICHTUNGBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ALTPKEY is a separate column from PKEY. The child accessors match REFPKEY only against
        ''' PKEY, so child rows are never found through ALTPKEY here.
        ''' </summary>
        Public Property ALTPKEY As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ALTPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ALTPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Setting ALTPKEY does not set ALTPKEYDAT; the caller assigns each of them on its own.
        ''' </summary>
        Public Property ALTPKEYDAT As System.DateTime
          Get
            Return [Get](Of System.DateTime)(CType(_container, P5AKTETable).ALTPKEYDATColumn)
          End Get
          Set(value As System.DateTime)
            [Set](CType(_container, P5AKTETable).ALTPKEYDATColumn, value)
          End Set
        End Property

        Public Property STATUSTXUSID As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).STATUSTXUSIDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).STATUSTXUSIDColumn, value)
          End Set
        End Property

        Public Property STATUSTXINFO As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).STATUSTXINFOColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).STATUSTXINFOColumn, value)
          End Set
        End Property

        Public Property BENDATUMBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).BENDATUMBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).BENDATUMBERColumn, value)
          End Set
        End Property

        Public Property AKTY As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKTYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKTYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PRIOAZISUZ is a Short column of this row. It is distinct from PRIOAZEl, which reads the
        ''' PRIOAZ column of priority child rows, not a column of this row.
        ''' </summary>
        Public Property PRIOAZISUZ As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).PRIOAZISUZColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).PRIOAZISUZColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' ANSICHTC07 is a 32-bit Integer, unlike the Long columns above. Reading it into a Long
        ''' widens, and assigning a Long to it narrows.
        ''' </summary>
        Public Property ANSICHTC07 As Integer
          Get
            Return [Get](Of Integer)(CType(_container, P5AKTETable).ANSICHTC07Column)
          End Get
          Set(value As Integer)
            [Set](CType(_container, P5AKTETable).ANSICHTC07Column, value)
          End Set
        End Property

        Public Property SENIOSTBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).SENIOSTBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).SENIOSTBERColumn, value)
          End Set
        End Property

        Public Property ERFVIELZW3BER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ERFVIELZW3BERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ERFVIELZW3BERColumn, value)
          End Set
        End Property

        Public Property ERFVIELZW3ID As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ERFVIELZW3IDColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ERFVIELZW3IDColumn, value)
          End Set
        End Property

        Public Property ANTEILBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).ANTEILBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).ANTEILBERColumn, value)
          End Set
        End Property

        Public Property ANTFAKMAN As Short
          Get
            Return [Get](Of Short)(CType(_container, P5AKTETable).ANTFAKMANColumn)
          End Get
          Set(value As Short)
            [Set](CType(_container, P5AKTETable).ANTFAKMANColumn, value)
          End Set
        End Property

        Public Property PRIOTEILBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).PRIOTEILBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).PRIOTEILBERColumn, value)
          End Set
        End Property

        Public Property PRIOBLGVRHBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).PRIOBLGVRHBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).PRIOBLGVRHBERColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' AKFAMPARENT only holds a String. Unlike the child accessors, it does not resolve any row
        ''' from that value.
        ''' </summary>
        Public Property AKFAMPARENT As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable).AKFAMPARENTColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable).AKFAMPARENTColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The leading underscore is part of both the property name and the table member it uses.
        ''' Renaming _VERWEIIDBERColumn on the table needs the same rename here, and the same
        ''' applies to _ADRSIDBER below.
        ''' </summary>
        Public Property _VERWEIIDBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable)._VERWEIIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable)._VERWEIIDBERColumn, value)
          End Set
        End Property

        Public Property _ADRSIDBER As String
          Get
            Return [Get](Of String)(CType(_container, P5AKTETable)._ADRSIDBERColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, P5AKTETable)._ADRSIDBERColumn, value)
          End Set
        End Property

#End Region

#Region "Childtable accessors"

        ''' <summary>
        ''' Returns the seniority child row at position rowIndex among the rows whose REFPKEY equals
        ''' this row's PKEY. This is the Default property, so row(i) on a P5AKTERow means this
        ''' seniority accessor, never the priority one. With ensureRow False it never creates
        ''' anything and returns Nothing when the position does not exist yet.
        ''' </summary>
        Default Public ReadOnly Property BV_SENIOAZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow
          Get
            ' The child table is fetched by the literal name "BV_SENIOAZBER" on every call and
            ' then cast. If that name yields a table of another type, CType throws
            ' InvalidCastException. Nothing is cached between calls, so every indexed access
            ' repeats both the lookup and the index fetch.
            Dim childTable As BV_SENIOAZBERView.BV_SENIOAZBERTable = CType(GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
            ' Child rows are found through the REFPKEY index using the current PKEY. If PKEY is
            ' changed after children exist, the children keep the old REFPKEY and this lookup no
            ' longer finds them.
            Dim parentIndex As ModelRowCollection = CType(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' Position is the place in the index collection, not the IDX value. The two agree only
            ' while rows are added through this accessor in order.
            If parentIndex.Count > rowIndex Then
              ' This cast assumes that every row filed under this REFPKEY in the child table's
              ' index is a BV_SENIOAZBERRow.
              Return CType(parentIndex(rowIndex), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
            End If
            ' Control reaches this point when the position is missing. For a row with no children,
            ' Count is 0, so any rowIndex of 0 or more ends up here.
            If ensureRow Then
              ' newR starts as Nothing, but the Do body runs once before the While test is
              ' checked. The test above has already shown that at least one row is needed, so this
              ' branch never returns Nothing.
              Dim newR As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = Nothing
              ' Appends rows until the requested position exists. For example, with 2 existing
              ' rows and rowIndex 4, rows with IDX 2, 3 and 4 are created and the one with IDX 4
              ' is returned. The loop depends on AddRow making the new row appear in parentIndex;
              ' if Count did not grow, it would not end.
              Do
                ' NewRow only builds a detached row. Until AddRow runs below, the row is neither
                ' in the table nor counted by parentIndex.
                newR = CType(childTable.NewRow(), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                ' Format "N" gives 32 hex digits without hyphens. A fresh key per created row
                ' keeps the filler rows distinct from each other.
                newR.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY must be set before AddRow so the row lands in this parent's group of the
                ' REFPKEY index and is counted by parentIndex.
                newR.REFPKEY = PKEY
                ' IDX is read before AddRow, so each new row gets the count of rows already
                ' present, which is its own position: 0 for the first child, 1 for the second.
                newR.IDX = parentIndex.Count
                ' The While test reads Count again from the same parentIndex object that was
                ' fetched before the loop; the index is not fetched anew on each pass.
                CType(childTable, ObroFen.Data.ModelTable).AddRow(newR)
              Loop While parentIndex.Count <= rowIndex
              ' After the loop, newR is the last row created, which sits at rowIndex. The gap rows
              ' created before it have only PKEY, REFPKEY and IDX set.
              Return newR
            Else
              ' When ensureRow is False, a missing position yields Nothing, and the El getters
              ' below pass that on as their own result.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' All seniority child rows of this file, taken from the REFPKEY index by the current PKEY,
        ''' with no rows created.
        ''' </summary>
        Public ReadOnly Property BV_SENIOAZBER_Rows() As IEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
          Get
            ' This uses the same name lookup and cast as the indexed accessor, so the result shows
            ' the REFPKEY index as it stands at the time of the call.
            Dim childTable As BV_SENIOAZBERView.BV_SENIOAZBERTable = CType(GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
            Dim parentIndex As ModelRowCollection = CType(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' The items come from the same collection that BV_SENIOAZBER_Row indexes into. If no
            ' rows are added in between, the nth item here is BV_SENIOAZBER_Row(n). A row with no
            ' children gives an empty sequence.
            Return parentIndex.AsEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' The El properties show one column of every seniority child row as an indexed list. Index
        ''' i in SENIOAZEl, SENIODTEl, SENIOLDEl and the others always refers to the same child row,
        ''' so SENIOAZEl(0) and SENIODTEl(0) read or write two columns of one row.
        ''' </summary>
        Public Property SENIOAZEl(index As Integer) As String
          Get
            ' Reading an index past the existing entries returns Nothing instead of creating a
            ' row.
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            ' A Nothing result cannot tell a missing entry apart from an existing entry whose
            ' SENIOAZ holds Nothing. Counting the items in BV_SENIOAZBER_Rows gives the real
            ' number of entries.
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOAZ
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Writing always goes through ensureRow True, so setting index 3 on a file with one
            ' entry also creates empty entries at 1 and 2. Reading never creates rows.
            BV_SENIOAZBER_Row(index, True).SENIOAZ = value
          End Set
        End Property

        ''' <summary>
        ''' This works exactly like SENIOAZEl, with SENIODT as the column. For example, setting
        ''' SENIODTEl(2) on a row with no children creates three child rows, with IDX 0, 1 and 2,
        ''' and writes SENIODT only into the last one.
        ''' </summary>
        Public Property SENIODTEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIODT
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Like the other setters here, this creates missing seniority entries up to index.
            BV_SENIOAZBER_Row(index, True).SENIODT = value
          End Set
        End Property

        ''' <summary>
        ''' When the index already exists, the setter only assigns SENIOLD; no row is added and none
        ''' is moved.
        ''' </summary>
        Public Property SENIOLDEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOLD
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOLD = value
          End Set
        End Property

        ''' <summary>
        ''' The getter never changes the child table, so reading SENIOTEILEl at any index leaves the
        ''' count of seniority rows as it was.
        ''' </summary>
        Public Property SENIOTEILEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOTEIL
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOTEIL = value
          End Set
        End Property

        ''' <summary>
        ''' Filler rows created by any seniority setter have no SENIOAUSWO assigned, so SENIOAUSWOEl
        ''' on such a row returns whatever a new row holds for that column.
        ''' </summary>
        Public Property SENIOAUSWOEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOAUSWO
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOAUSWO = value
          End Set
        End Property

        ''' <summary>
        ''' SENIOANMDTEl and SENIOANMAZEl address two columns of the same child row at each index.
        ''' </summary>
        Public Property SENIOANMDTEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOANMDT
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOANMDT = value
          End Set
        End Property

        Public Property SENIOANMAZEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOANMAZ
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOANMAZ = value
          End Set
        End Property

        ''' <summary>
        ''' This is the last seniority element accessor. A new column in the seniority child table
        ''' can only be reached by index once it has its own El property shaped like these.
        ''' </summary>
        Public Property SENIOPRIDTEl(index As Integer) As String
          Get
            Dim columnRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = BV_SENIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.SENIOPRIDT
            End If
            Return Nothing
          End Get
          Set(value As String)
            BV_SENIOAZBER_Row(index, True).SENIOPRIDT = value
          End Set
        End Property

        ''' <summary>
        ''' Same rules as the seniority accessor, for the priority child table: lookup by REFPKEY
        ''' equal to PKEY, and with ensureRow True, missing positions are filled up to rowIndex.
        ''' This one is not the Default property, so it must be called by name.
        ''' </summary>
        Public ReadOnly Property BV_PRIOAZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow
          Get
            ' This lookup uses the table name "BV_PRIOAZBER" and casts to its table type. If the
            ' table has another type, the cast fails with InvalidCastException, as in the
            ' seniority lookup.
            Dim childTable As BV_PRIOAZBERView.BV_PRIOAZBERTable = CType(GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
            ' Lookup uses the current PKEY; children written under an earlier PKEY are not found.
            Dim parentIndex As ModelRowCollection = CType(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' rowIndex is compared only with the count of priority children. The seniority list
            ' has no bearing on it, so the two child lists of one row can have different lengths.
            If parentIndex.Count > rowIndex Then
              Return CType(parentIndex(rowIndex), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
            End If
            If ensureRow Then
              ' The Do body runs before the test, and a row is known to be missing here, so newR
              ' is always assigned before it is returned.
              Dim newR As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow = Nothing
              ' Appends until the position exists. For example, with 0 existing rows and rowIndex
              ' 1, rows with IDX 0 and 1 are created. The loop ends only if AddRow makes the new
              ' row appear in parentIndex.
              Do
                newR = CType(childTable.NewRow(), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                ' Each created priority row gets its own GUID key, which does not depend on the
                ' parent's PKEY.
                newR.PKEY = System.Guid.NewGuid.ToString("N")
                ' REFPKEY links the new row to the current PKEY, so later lookups find the row
                ' only while PKEY keeps this value.
                newR.REFPKEY = PKEY
                ' IDX is taken before AddRow, so it equals the new row's position.
                newR.IDX = parentIndex.Count
                ' Count in the While test is read from the same parentIndex object that was
                ' fetched before the loop.
                CType(childTable, ObroFen.Data.ModelTable).AddRow(newR)
              Loop While parentIndex.Count <= rowIndex
              ' This is the row at rowIndex; any rows before it that were created in the loop are
              ' empty apart from keys and IDX.
              Return newR
            Else
              ' When ensureRow is False, a missing priority position gives Nothing, and no row is
              ' added.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' All priority child rows of this file for the current PKEY, without creating any.
        ''' </summary>
        Public ReadOnly Property BV_PRIOAZBER_Rows() As IEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
          Get
            Dim childTable As BV_PRIOAZBERView.BV_PRIOAZBERTable = CType(GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
            Dim parentIndex As ModelRowCollection = CType(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
            ' The order is the same one BV_PRIOAZBER_Row indexes into, so with no additions in
            ' between, the nth item equals BV_PRIOAZBER_Row(n). A row with no priority children
            ' gives an empty sequence.
            Return parentIndex.AsEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' PRIOAZEl, PRIODTEl and PRIOLDEl give index-aligned access to three columns of the
        ''' priority child rows, in the same way the seniority El properties do for their table.
        ''' </summary>
        Public Property PRIOAZEl(index As Integer) As String
          Get
            ' A missing entry reads as Nothing; the getter never adds rows.
            Dim columnRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow = BV_PRIOAZBER_Row(index)
            ' Nothing here can mean a missing entry or an entry whose PRIOAZ holds Nothing.
            ' BV_PRIOAZBER_Rows tells the two apart.
            If columnRow IsNot Nothing Then
              Return columnRow.PRIOAZ
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Setting a value past the existing entries creates every missing entry up to index
            ' before assigning.
            BV_PRIOAZBER_Row(index, True).PRIOAZ = value
          End Set
        End Property

        ''' <summary>
        ''' For example, with one priority child, setting PRIODTEl(1) adds a row with IDX 1 and
        ''' writes PRIODT into it. PRIOAZ and PRIOLD of that new row stay unassigned.
        ''' </summary>
        Public Property PRIODTEl(index As Integer) As String
          Get
            Dim columnRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow = BV_PRIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.PRIODT
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Creates missing priority entries up to index before assigning.
            BV_PRIOAZBER_Row(index, True).PRIODT = value
          End Set
        End Property

        ''' <summary>
        ''' Reading PRIOLDEl(5) when only two priority children exist returns Nothing and leaves the
        ''' count at two.
        ''' </summary>
        Public Property PRIOLDEl(index As Integer) As String
          Get
            Dim columnRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow = BV_PRIOAZBER_Row(index)
            If columnRow IsNot Nothing Then
              Return columnRow.PRIOLD
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Like the other priority setters, this one fills any missing positions up to index
            ' before it writes PRIOLD into the row at that position.
            BV_PRIOAZBER_Row(index, True).PRIOLD = value
          End Set
        End Property

#End Region

      End Class

    End Class

  End Class

End Namespace
