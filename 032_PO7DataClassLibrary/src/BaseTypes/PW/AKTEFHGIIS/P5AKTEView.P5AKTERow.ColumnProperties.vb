' Typed row accessors for a P5AKTE data view: each scalar property on P5AKTERow maps to one column
' object exposed by the enclosing P5AKTETable and forwards reads and writes to the base ModelRow's
' generic Get and Set. The row reaches its table through the inherited _container field, so every
' accessor casts that field to P5AKTETable and works only while the row sits in such a table. Two
' child tables, BV_SENIOAZBER and BV_PRIOAZBER, are reached through an index on their REFPKEY
' column, keyed by this row's current PKEY. The per-index El wrappers read child rows without
' creating any, and write by first creating as many child rows as needed to reach the requested
' position.
Namespace BaseTypes.PW.AKTEFHGIIS
    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow
                ''' <summary>
                ''' Child rows in BV_SENIOAZBER and BV_PRIOAZBER are found by matching their REFPKEY
                ''' to the value read here at lookup time. If PKEY changes after children exist,
                ''' later lookups from this row stop finding them unless their REFPKEY is changed to
                ''' match.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The cast runs on every access. If _container holds another table type,
                        ' CType throws InvalidCastException. If it is Nothing, the cast yields
                        ' Nothing and reading PKEYColumn throws NullReferenceException, so a row
                        ' detached from its table cannot use these accessors.
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' No checks are made at this level; Nothing or an empty string is handed
                        ' to Set unchanged, together with the table's column object rather than a
                        ' column name.
                        Me.Set(CType(_container, P5AKTETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property type is the non-nullable Date, so callers cannot pass "no value"
                ''' through it. What comes back for an unset cell is whatever Get(Of Date) returns
                ''' for that column.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).DATUMÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' USERÄN1 is a column separate from DATUMÄN1; writing either one leaves the other
                ''' untouched here, so code that keeps a date and a user in step must set both.
                ''' </summary>
                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).USERÄN1Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' The numbered 2 and 3 Date/String pairs repeat the pattern of pair 1: separate
                ''' columns with no shared logic, and nothing here orders or copies values between
                ''' the numbered pairs.
                ''' </summary>
                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).USERÄN2Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' Like the other Date accessors, this passes the Date straight to Set, so any
                ''' time-of-day part is stored or dropped as the column decides, not here.
                ''' </summary>
                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).USERÄN3Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATUMZU and USERZU are another independent Date/String pair; setting one does
                ''' not stamp the other.
                ''' </summary>
                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A plain String pass-through; the accessor does no trimming, length check or
                ''' conversion.
                ''' </summary>
                Public Property UNIFLD As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).UNIFLDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).UNIFLDColumn, value)
                    End Set
                End Property

                Public Property NAMEAGAN As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).NAMEAGANColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).NAMEAGANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' STATUSAKTDAT is one of several status Date columns (with STATUSTXDAT and
                ''' STATUSSACHDAT), each read and written on its own without cross-checks.
                ''' </summary>
                Public Property STATUSAKTDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).STATUSAKTDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).STATUSAKTDATColumn, value)
                    End Set
                End Property

                Public Property STATUSTXDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).STATUSTXDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).STATUSTXDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AUFTRDAT follows the same Date pattern; no range or ordering against the other
                ''' dates is enforced in this accessor.
                ''' </summary>
                Public Property AUFTRDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).AUFTRDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).AUFTRDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' DATVJ is declared as String, not Date, so unlike the Date accessors it returns
                ''' whatever text is stored and no date parsing happens here.
                ''' </summary>
                Public Property DATVJ As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).DATVJColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).DATVJColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' STANDORT holds text, while STANDORTDAT further down is a separate Date column;
                ''' changing one does not refresh the other.
                ''' </summary>
                Public Property STANDORT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).STANDORTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).STANDORTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' LAGORT and LAGORTDAT form another text/Date pair kept in separate columns.
                ''' </summary>
                Public Property LAGORT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).LAGORTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).LAGORTColumn, value)
                    End Set
                End Property

                Public Property LAGORTDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).LAGORTDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).LAGORTDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ERGDAT1ID and ERGDAT2ID are String columns; they are not used to look up any
                ''' child table in this code.
                ''' </summary>
                Public Property ERGDAT1ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ERGDAT1IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ERGDAT1IDColumn, value)
                    End Set
                End Property

                Public Property ERGDAT2ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ERGDAT2IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ERGDAT2IDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Long is 64-bit, so this column accepts values beyond the Integer range without
                ''' conversion at the caller.
                ''' </summary>
                Public Property PRIOANZ As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).PRIOANZColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).PRIOANZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short holds only -32768 to 32767; a caller assigning from Integer or Long must
                ''' narrow the value, and CShort throws OverflowException when it is out of range.
                ''' </summary>
                Public Property PRIOANZMAN As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).PRIOANZMANColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).PRIOANZMANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The AKFAM-prefixed String and Long accessors that follow are independent
                ''' columns; none of them is checked against another here.
                ''' </summary>
                Public Property AKFAMSL As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMSLColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMSLColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Long column read through Get(Of Long); the table's AKFAMLEVColumn must be
                ''' compatible with that type for the read to succeed.
                ''' </summary>
                Public Property AKFAMLEV As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).AKFAMLEVColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).AKFAMLEVColumn, value)
                    End Set
                End Property

                Public Property AKFAMVG11 As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMVG11Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMVG11Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' AKFAMPOSANF and AKFAMPOSANFUEBW are both Long but separate columns; this code
                ''' never copies one into the other.
                ''' </summary>
                Public Property AKFAMPOSANF As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).AKFAMPOSANFColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).AKFAMPOSANFColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String pass-through accessors follow, each bound to its own column field on
                ''' P5AKTETable.
                ''' </summary>
                Public Property KLASSMRLEIT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).KLASSMRLEITColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).KLASSMRLEITColumn, value)
                    End Set
                End Property

                Public Property THESAUREN As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).THESAURENColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).THESAURENColumn, value)
                    End Set
                End Property

                Public Property ZUOBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ZUOBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ZUOBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Another Short column, with the same 16-bit range limits as PRIOANZMAN.
                ''' </summary>
                Public Property BETEILNMAN As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).BETEILNMANColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).BETEILNMANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ANSICHTC01 is Long while ANSICHTC07 further down is Integer, so copying from C01
                ''' to C07 needs a narrowing conversion that can overflow.
                ''' </summary>
                Public Property ANSICHTC01 As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).ANSICHTC01Column)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).ANSICHTC01Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' STANDORTDAT is the Date column that sits beside the STANDORT text column.
                ''' </summary>
                Public Property STANDORTDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).STANDORTDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).STANDORTDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' String pass-through with no conversion.
                ''' </summary>
                Public Property ALTESUZ As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ALTESUZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ALTESUZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' SENIOANZ is a scalar column on this row. Nothing here keeps it equal to the
                ''' number of BV_SENIOAZBER child rows, so code relying on that must update it
                ''' itself.
                ''' </summary>
                Public Property SENIOANZ As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).SENIOANZColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).SENIOANZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short counterpart kept as its own column; values above 32767 cannot be stored
                ''' through this property.
                ''' </summary>
                Public Property SENIOANZMAN As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).SENIOANZMANColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).SENIOANZMANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' C01VIELZWID and C01VIELZWEL are two separate String columns, read and written
                ''' independently.
                ''' </summary>
                Public Property C01VIELZWID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).C01VIELZWIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).C01VIELZWIDColumn, value)
                    End Set
                End Property

                Public Property C01VIELZWEL As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).C01VIELZWELColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).C01VIELZWELColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AKFAMGRU and AKFAMREL, like AKFAMPARENT later, are plain String columns; no
                ''' parent/child lookup is made from them here.
                ''' </summary>
                Public Property AKFAMGRU As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMGRUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMGRUColumn, value)
                    End Set
                End Property

                Public Property AKFAMREL As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMRELColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMRELColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' HAKTE and UAKTE are both Short columns and are not checked against each other.
                ''' </summary>
                Public Property HAKTE As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).HAKTEColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).HAKTEColumn, value)
                    End Set
                End Property

                Public Property UAKTE As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).UAKTEColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).UAKTEColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The UEBW-suffixed String and Long accessors are separate from their AKFAMSL and
                ''' AKFAMPOSANF counterparts; neither is derived from the other here.
                ''' </summary>
                Public Property AKFAMSLUEBW As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMSLUEBWColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMSLUEBWColumn, value)
                    End Set
                End Property

                Public Property AKFAMPOSANFUEBW As Long
                    Get
                        Return Me.Get(Of Long)(CType(_container, P5AKTETable).AKFAMPOSANFUEBWColumn)
                    End Get
                    Set(value As Long)
                        Me.Set(CType(_container, P5AKTETable).AKFAMPOSANFUEBWColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' HERKUNFT and MASKBEZ are plain String columns.
                ''' </summary>
                Public Property HERKUNFT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).HERKUNFTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).HERKUNFTColumn, value)
                    End Set
                End Property

                Public Property MASKBEZ As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).MASKBEZColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).MASKBEZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Third status Date column, independent of STATUSAKTDAT and STATUSTXDAT.
                ''' </summary>
                Public Property STATUSSACHDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).STATUSSACHDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).STATUSSACHDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Although these names end in BER, UZBER, GJBER and WICHTUNGBER are plain String
                ''' columns. Only BV_SENIOAZBER and BV_PRIOAZBER are backed by child tables in this
                ''' class.
                ''' </summary>
                Public Property UZBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).UZBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).UZBERColumn, value)
                    End Set
                End Property

                Public Property GJBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).GJBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).GJBERColumn, value)
                    End Set
                End Property

                Public Property WICHTUNGBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).WICHTUNGBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).WICHTUNGBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ALTPKEY is an ordinary column; child-table lookups use PKEY only, so ALTPKEY has
                ''' no effect on which child rows are found.
                ''' </summary>
                Public Property ALTPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ALTPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ALTPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date column stored next to ALTPKEY; setting ALTPKEY does not set it.
                ''' </summary>
                Public Property ALTPKEYDAT As Date
                    Get
                        Return Me.Get(Of Date)(CType(_container, P5AKTETable).ALTPKEYDATColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, P5AKTETable).ALTPKEYDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' STATUSTXUSID and STATUSTXINFO are String columns separate from the STATUSTXDAT
                ''' Date column.
                ''' </summary>
                Public Property STATUSTXUSID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).STATUSTXUSIDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).STATUSTXUSIDColumn, value)
                    End Set
                End Property

                Public Property STATUSTXINFO As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).STATUSTXINFOColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).STATUSTXINFOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Despite the name, BENDATUMBER is a String column, not a child table or a Date.
                ''' </summary>
                Public Property BENDATUMBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).BENDATUMBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).BENDATUMBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' AKTY is read and written as text, with no check against a list of allowed values
                ''' here.
                ''' </summary>
                Public Property AKTY As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKTYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKTYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short column; the same 16-bit bounds apply as for the other Short accessors.
                ''' </summary>
                Public Property PRIOAZISUZ As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).PRIOAZISUZColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).PRIOAZISUZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ANSICHTC07 is Integer, 32-bit, unlike ANSICHTC01 which is Long.
                ''' </summary>
                Public Property ANSICHTC07 As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, P5AKTETable).ANSICHTC07Column)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, P5AKTETable).ANSICHTC07Column, value)
                    End Set
                End Property

                ''' <summary>
                ''' SENIOSTBER is a plain String column; it is not tied to the BV_SENIOAZBER child
                ''' rows by this code.
                ''' </summary>
                Public Property SENIOSTBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).SENIOSTBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).SENIOSTBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ERFVIELZW3BER and ERFVIELZW3ID are two separate String columns.
                ''' </summary>
                Public Property ERFVIELZW3BER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ERFVIELZW3BERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ERFVIELZW3BERColumn, value)
                    End Set
                End Property

                Public Property ERFVIELZW3ID As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ERFVIELZW3IDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ERFVIELZW3IDColumn, value)
                    End Set
                End Property

                Public Property ANTEILBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).ANTEILBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).ANTEILBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' ANTFAKMAN is a Short column, stored separately from the ANTEILBER text column
                ''' above.
                ''' </summary>
                Public Property ANTFAKMAN As Short
                    Get
                        Return Me.Get(Of Short)(CType(_container, P5AKTETable).ANTFAKMANColumn)
                    End Get
                    Set(value As Short)
                        Me.Set(CType(_container, P5AKTETable).ANTFAKMANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PRIOTEILBER and PRIOBLGVRHBER are String columns, not the BV_PRIOAZBER child
                ''' table.
                ''' </summary>
                Public Property PRIOTEILBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).PRIOTEILBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).PRIOTEILBERColumn, value)
                    End Set
                End Property

                Public Property PRIOBLGVRHBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).PRIOBLGVRHBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).PRIOBLGVRHBERColumn, value)
                    End Set
                End Property

                Public Property AKFAMPARENT As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable).AKFAMPARENTColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable).AKFAMPARENTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VB accepts identifiers that start with an underscore followed by letters; the
                ''' matching column field on the table keeps the same leading underscore.
                ''' </summary>
                Public Property _VERWEIIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable)._VERWEIIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable)._VERWEIIDBERColumn, value)
                    End Set
                End Property

                Public Property _ADRSIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(_container, P5AKTETable)._ADRSIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, P5AKTETable)._ADRSIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the class's Default property, so row(i) and row(i, True) resolve here. A
                ''' VB class can have only one default property name, so the BV_PRIOAZBER accessor
                ''' must be called by name. Example with one existing child and rowIndex 3: the
                ''' count is 1, so with ensureRow True three rows are created with IDX 1, 2 and 3,
                ''' and the one with IDX 3 is returned.
                ''' </summary>
                Default Public ReadOnly Property BV_SENIOAZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow
                    Get
                        ' This variable is assigned only inside the loop. Do...Loop While runs its
                        ' body at least once, so it always holds a row by the time it is returned.
                        Dim newRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow
                        ' The child table is looked up by the string "BV_SENIOAZBER", which must
                        ' match the name it is registered under; the result is then cast to the
                        ' typed table.
                        Dim table = CType(MyBase.GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
                        ' The With expression is evaluated once, so every .Count and .Item below
                        ' refers to the same collection: the child rows whose REFPKEY equals this
                        ' row's PKEY at this moment.
                        With table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                            ' Index within range: the existing row at that position in the index's
                            ' collection is returned and nothing is created.
                            If .Count > rowIndex Then Return CType(.Item(rowIndex), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                            ' When ensureRow is False, an out-of-range index gives Nothing, which
                            ' the El getters turn into a Nothing result.
                            If ensureRow = True Then
                                Do
                                    newRow = CType(table.NewRow(), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                                    ' Format "N" yields 32 hex digits with no hyphens, giving each
                                    ' created child a fresh key.
                                    newRow.PKEY = System.Guid.NewGuid.ToString("N")
                                    ' Setting REFPKEY to the parent's PKEY is what makes the new
                                    ' row appear in the same index lookup on later calls.
                                    newRow.REFPKEY = PKEY
                                    ' IDX takes the child count before this row is added, so new
                                    ' rows continue numbering from the existing count: with two
                                    ' existing children, the first new row gets IDX 2.
                                    newRow.IDX = .Count
                                    ' The loop stops only because the looked-up collection's Count
                                    ' grows as AddRow adds each row whose REFPKEY matches.
                                    table.AddRow(newRow)
                                Loop While .Count <= rowIndex
                                ' After the loop the count is rowIndex + 1, and the last row
                                ' created is the one at position rowIndex.
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Returns every child row linked to this row's current PKEY, typed as
                ''' BV_SENIOAZBERRow, without creating any.
                ''' </summary>
                Public ReadOnly Property BV_SENIOAZBER_Rows As IEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                    Get
                        Dim table = CType(MyBase.GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
                        Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' The SENIO-prefixed El properties all address the same child row at a given
                ''' index, so writing SENIOAZEl(2) and then SENIODTEl(2) fills two fields of one row
                ''' rather than creating a second one.
                ''' </summary>
                Public Property SENIOAZEl(index As Integer) As String
                    Get
                        ' The getter uses the default ensureRow of False, so reading an index past
                        ' the end never adds rows.
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOAZ
                        ' A missing child row and a child row whose SENIOAZ is Nothing look the
                        ' same to the caller.
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing can create padding rows: with no children, setting index 2 adds
                        ' three rows, and the first two are left with only PKEY, REFPKEY and IDX
                        ' set.
                        Me.BV_SENIOAZBER_Row(index, True).SENIOAZ = value
                    End Set
                End Property


                ''' <summary>
                ''' Same read-without-create and write-with-padding behaviour as SENIOAZEl, applied
                ''' to the SENIODT field of the child row.
                ''' </summary>
                Public Property SENIODTEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIODT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIODT = value
                    End Set
                End Property


                ''' <summary>
                ''' Reads return Nothing for an index with no child row; writes create rows up to
                ''' that index before setting SENIOLD.
                ''' </summary>
                Public Property SENIOLDEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOLD
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOLD = value
                    End Set
                End Property


                ''' <summary>
                ''' Shares the child row at each index with the other SENIO El properties, so
                ''' padding rows created by any of them can be filled here later.
                ''' </summary>
                Public Property SENIOTEILEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOTEIL
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOTEIL = value
                    End Set
                End Property


                ''' <summary>
                ''' Same pattern for SENIOAUSWO; the index is a position in the lookup result, not a
                ''' key.
                ''' </summary>
                Public Property SENIOAUSWOEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOAUSWO
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOAUSWO = value
                    End Set
                End Property


                ''' <summary>
                ''' Same pattern for SENIOANMDT, read through BV_SENIOAZBER_Row.
                ''' </summary>
                Public Property SENIOANMDTEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOANMDT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOANMDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Same pattern for SENIOANMAZ; setting a value at a high index may add several
                ''' rows at once.
                ''' </summary>
                Public Property SENIOANMAZEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOANMAZ
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOANMAZ = value
                    End Set
                End Property


                ''' <summary>
                ''' Last SENIO El accessor; it follows the same lookup and creation rules as the
                ''' others.
                ''' </summary>
                Public Property SENIOPRIDTEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_SENIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.SENIOPRIDT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_SENIOAZBER_Row(index, True).SENIOPRIDT = value
                    End Set
                End Property


                ''' <summary>
                ''' Same lookup-or-create logic as BV_SENIOAZBER_Row, but against the BV_PRIOAZBER
                ''' child table. It is not the default property, so callers must name it.
                ''' </summary>
                Public ReadOnly Property BV_PRIOAZBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow
                    Get
                        Dim newRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow
                        Dim table = CType(MyBase.GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
                        ' The collection holds only the BV_PRIOAZBER rows whose REFPKEY equals
                        ' this row's current PKEY.
                        With table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
                            ' Index within range: the existing row is returned unchanged.
                            If .Count > rowIndex Then Return CType(.Item(rowIndex), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                            If ensureRow = True Then
                                ' The body runs at least once, so the returned row is always
                                ' assigned.
                                Do
                                    newRow = CType(table.NewRow(), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                                    newRow.PKEY = System.Guid.NewGuid.ToString("N")
                                    newRow.REFPKEY = PKEY
                                    ' New rows number on from the current child count, as in the
                                    ' BV_SENIOAZBER accessor.
                                    newRow.IDX = .Count
                                    table.AddRow(newRow)
                                Loop While .Count <= rowIndex
                                ' Returns the last created row, which sits at position rowIndex.
                                Return newRow
                            Else
                                Return Nothing
                            End If
                        End With
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates every BV_PRIOAZBER child linked to this row's PKEY, without creating
                ''' any.
                ''' </summary>
                Public ReadOnly Property BV_PRIOAZBER_Rows As IEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                    Get
                        Dim table = CType(MyBase.GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
                        Return table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' PRIOAZEl, PRIODTEl and PRIOLDEl share one BV_PRIOAZBER child row per index.
                ''' Reading never creates rows; writing pads the child list up to the index first.
                ''' </summary>
                Public Property PRIOAZEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_PRIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.PRIOAZ
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_PRIOAZBER_Row(index, True).PRIOAZ = value
                    End Set
                End Property


                ''' <summary>
                ''' Same pattern for PRIODT on the BV_PRIOAZBER child at the given index.
                ''' </summary>
                Public Property PRIODTEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_PRIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.PRIODT
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_PRIOAZBER_Row(index, True).PRIODT = value
                    End Set
                End Property


                ''' <summary>
                ''' Same pattern for PRIOLD. Rows created here only get PKEY, REFPKEY and IDX
                ''' besides this field.
                ''' </summary>
                Public Property PRIOLDEl(index As Integer) As String
                    Get
                        Dim row = (Me.BV_PRIOAZBER_Row(index))
                        If row IsNot Nothing Then Return row.PRIOLD
                        Return Nothing
                    End Get
                    Set(value As String)
                        Me.BV_PRIOAZBER_Row(index, True).PRIOLD = value
                    End Set
                End Property


            End Class
        End Class
    End Class
End Namespace
