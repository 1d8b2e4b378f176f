Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_PRIOAZBERView.BV_PRIOAZBERTable
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.BV_SENIOAZBERView.BV_SENIOAZBERTable

Namespace BaseTypes.PW.AKTE

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class P5AKTETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Partial Public Class P5AKTERow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Every accessor casts _container to P5AKTETable and reads or writes the column of
                ''' the same name. A row whose container is another table type therefore throws
                ''' InvalidCastException on the first property access. In each property the getter
                ''' and the setter use the same type argument. The integer width differs from column
                ''' to column (Int16, Int32, Int64), so a new accessor has to match its column.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' If _container is Nothing, DirectCast yields Nothing and reading
                        ' PKEYColumn from it throws NullReferenceException, so these accessors
                        ' need a row that already has a container. The child indexers and both
                        ' Rows properties read PKEY through this getter, so on such a row they
                        ' fail here as well.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' The setter writes only this column. Child rows keep the REFPKEY that was
                        ' copied when they were created, so after a change the indexers look up
                        ' the group for the new value. If no child carries that value, the next
                        ' write through an ...El setter creates rows from IDX 0 upward under the
                        ' new key.
                        [Set](Of String)(DirectCast(_container, P5AKTETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The property is declared As DateTime, a value type, so the getter hands back a
                ''' DateTime value and never a null reference. Assigning Nothing to this property in
                ''' VB passes DateTime.MinValue to [Set].
                ''' </summary>
                Public Property DATUMÄN1 As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN1Column)
                    End Get
                    Set(value As DateTime)
                        ' Writing this date leaves USERÄN1 as it was. Each of the DATUMÄN/USERÄN
                        ' pairs, and DATUMZU with USERZU, is written by separate setters that
                        ' these accessors do not keep in step.
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        ' Nothing is passed on to [Set] as it is. This accessor neither trims nor
                        ' checks the text.
                        [Set](Of String)(DirectCast(_container, P5AKTETable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As DateTime
                    Get
                        ' DATUMÄN1, DATUMÄN2 and DATUMÄN3 are distinct columns, each with its own
                        ' accessor, so setting DATUMÄN2 does not shift or copy a value into the
                        ' other two.
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN2Column)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN3Column)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMZUColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).USERZUColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).USERZUColumn, value)
                    End Set
                End Property

                Public Property UNIFLD As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).UNIFLDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).UNIFLDColumn, value)
                    End Set
                End Property

                Public Property NAMEAGAN As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).NAMEAGANColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).NAMEAGANColumn, value)
                    End Set
                End Property

                Public Property STATUSAKTDAT As DateTime
                    Get
                        ' The getter keeps no copy of its own and goes to the column through [Get]
                        ' on each read, so a value written through the table is seen here on the
                        ' next access.
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSAKTDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSAKTDATColumn, value)
                    End Set
                End Property

                Public Property STATUSTXDAT As DateTime
                    Get
                        ' STATUSTXDAT, STATUSTXUSID and STATUSTXINFO are three separate columns,
                        ' and writing any one of them leaves the other two as they were.
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSTXDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSTXDATColumn, value)
                    End Set
                End Property

                Public Property AUFTRDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).AUFTRDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).AUFTRDATColumn, value)
                    End Set
                End Property

                Public Property DATVJ As String
                    Get
                        ' DATVJ is typed String, not DateTime, so it is stored and returned as
                        ' text and takes no part in the DateTime conversions that apply to the
                        ' date accessors.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).DATVJColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).DATVJColumn, value)
                    End Set
                End Property

                Public Property STANDORT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).STANDORTColumn)
                    End Get
                    Set(value As String)
                        ' STANDORT and LAGORT each have a separate date column, STANDORTDAT and
                        ' LAGORTDAT. Setting the text does not set its date.
                        [Set](Of String)(DirectCast(_container, P5AKTETable).STANDORTColumn, value)
                    End Set
                End Property

                Public Property LAGORT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).LAGORTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).LAGORTColumn, value)
                    End Set
                End Property

                Public Property LAGORTDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).LAGORTDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).LAGORTDATColumn, value)
                    End Set
                End Property

                Public Property ERGDAT1ID As String
                    Get
                        ' ERGDAT1ID and ERGDAT2ID are plain String columns. The row does not
                        ' resolve them to other rows in the way the BV_ indexers resolve children
                        ' through REFPKEY.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ERGDAT1IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ERGDAT1IDColumn, value)
                    End Set
                End Property

                Public Property ERGDAT2ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ERGDAT2IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ERGDAT2IDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The child-row indexers below never assign this count, so adding priority rows
                ''' through them leaves it unchanged.
                ''' </summary>
                Public Property PRIOANZ As Int64
                    Get
                        ' Example: PRIOAZEl(2) = "x" on a file with no priority children leaves
                        ' three children in BV_PRIOAZBER_Rows, while this column still returns
                        ' whatever it held before.
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).PRIOANZColumn)
                    End Get
                    Set(value As Int64)
                        ' Writing a count here does not add or remove priority rows. Those rows
                        ' are added through BV_PRIOAZBER_Row with ensureRow True, which does not
                        ' touch this column.
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).PRIOANZColumn, value)
                    End Set
                End Property

                Public Property PRIOANZMAN As Int16
                    Get
                        ' PRIOANZMAN is Int16 while PRIOANZ is Int64, so copying PRIOANZ into it
                        ' needs CShort. That conversion throws OverflowException for any value
                        ' above 32767 or below -32768.
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).PRIOANZMANColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).PRIOANZMANColumn, value)
                    End Set
                End Property

                Public Property AKFAMSL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMSLColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMSLColumn, value)
                    End Set
                End Property

                Public Property AKFAMLEV As Int64
                    Get
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMLEVColumn)
                    End Get
                    Set(value As Int64)
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMLEVColumn, value)
                    End Set
                End Property

                Public Property AKFAMVG11 As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMVG11Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMVG11Column, value)
                    End Set
                End Property

                Public Property AKFAMPOSANF As Int64
                    Get
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMPOSANFColumn)
                    End Get
                    Set(value As Int64)
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMPOSANFColumn, value)
                    End Set
                End Property

                Public Property KLASSMRLEIT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).KLASSMRLEITColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).KLASSMRLEITColumn, value)
                    End Set
                End Property

                Public Property THESAUREN As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).THESAURENColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).THESAURENColumn, value)
                    End Set
                End Property

                Public Property ZUOBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ZUOBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ZUOBERColumn, value)
                    End Set
                End Property

                Public Property BETEILNMAN As Int16
                    Get
                        ' BETEILNMAN is Int16, like PRIOANZMAN, SENIOANZMAN and ANTFAKMAN. A wider
                        ' integer passed to the setter must be narrowed first, and values outside
                        ' -32768 to 32767 fail in that conversion.
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).BETEILNMANColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).BETEILNMANColumn, value)
                    End Set
                End Property

                Public Property ANSICHTC01 As Int64
                    Get
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).ANSICHTC01Column)
                    End Get
                    Set(value As Int64)
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).ANSICHTC01Column, value)
                    End Set
                End Property

                Public Property STANDORTDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).STANDORTDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).STANDORTDATColumn, value)
                    End Set
                End Property

                Public Property ALTESUZ As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ALTESUZColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ALTESUZColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The child-row indexers below never assign this count, so adding seniority rows
                ''' through them leaves it unchanged.
                ''' </summary>
                Public Property SENIOANZ As Int64
                    Get
                        ' As with PRIOANZ, the stored count and the number of children can differ.
                        ' Example: SENIOAZEl(0) = "x" on a file with no seniority children adds
                        ' one child, and this getter still returns the earlier value.
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).SENIOANZColumn)
                    End Get
                    Set(value As Int64)
                        ' Setting this count creates no seniority rows. BV_SENIOAZBER_Rows still
                        ' lists only the rows whose REFPKEY equals PKEY.
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).SENIOANZColumn, value)
                    End Set
                End Property

                Public Property SENIOANZMAN As Int16
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).SENIOANZMANColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).SENIOANZMANColumn, value)
                    End Set
                End Property

                Public Property C01VIELZWID As String
                    Get
                        ' C01VIELZWID and C01VIELZWEL are separate String columns, and neither
                        ' accessor derives one from the other.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).C01VIELZWIDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).C01VIELZWIDColumn, value)
                    End Set
                End Property

                Public Property C01VIELZWEL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).C01VIELZWELColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).C01VIELZWELColumn, value)
                    End Set
                End Property

                Public Property AKFAMGRU As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMGRUColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMGRUColumn, value)
                    End Set
                End Property

                Public Property AKFAMREL As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMRELColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMRELColumn, value)
                    End Set
                End Property

                Public Property HAKTE As Int16
                    Get
                        ' HAKTE and UAKTE are Int16 columns that are set independently. These
                        ' accessors neither relate one to the other nor limit them beyond the
                        ' Int16 range.
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).HAKTEColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).HAKTEColumn, value)
                    End Set
                End Property

                Public Property UAKTE As Int16
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).UAKTEColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).UAKTEColumn, value)
                    End Set
                End Property

                Public Property AKFAMSLUEBW As String
                    Get
                        ' AKFAMSLUEBW is a String column of its own beside AKFAMSL, and writing
                        ' one leaves the other unchanged.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMSLUEBWColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMSLUEBWColumn, value)
                    End Set
                End Property

                Public Property AKFAMPOSANFUEBW As Int64
                    Get
                        ' AKFAMPOSANF and AKFAMPOSANFUEBW are both Int64, so a value can be copied
                        ' between them without conversion. Neither accessor performs that copy.
                        Return [Get](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMPOSANFUEBWColumn)
                    End Get
                    Set(value As Int64)
                        [Set](Of Int64)(DirectCast(_container, P5AKTETable).AKFAMPOSANFUEBWColumn, value)
                    End Set
                End Property

                Public Property HERKUNFT As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).HERKUNFTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).HERKUNFTColumn, value)
                    End Set
                End Property

                Public Property MASKBEZ As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).MASKBEZColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).MASKBEZColumn, value)
                    End Set
                End Property

                Public Property STATUSSACHDAT As DateTime
                    Get
                        ' A DateTime value type like the other ...DAT columns, so reading it gives
                        ' a value even for a row on which it was never set, whatever [Get]
                        ' supplies for that case.
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSSACHDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).STATUSSACHDATColumn, value)
                    End Set
                End Property

                Public Property UZBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).UZBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).UZBERColumn, value)
                    End Set
                End Property

                Public Property GJBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).GJBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).GJBERColumn, value)
                    End Set
                End Property

                Public Property WICHTUNGBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).WICHTUNGBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).WICHTUNGBERColumn, value)
                    End Set
                End Property

                Public Property ALTPKEY As String
                    Get
                        ' ALTPKEY is separate from PKEY. The child lookups and the REFPKEY of new
                        ' child rows use PKEY only, so changing ALTPKEY has no effect on which
                        ' children this row finds.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ALTPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ALTPKEYColumn, value)
                    End Set
                End Property

                Public Property ALTPKEYDAT As DateTime
                    Get
                        Return [Get](Of DateTime)(DirectCast(_container, P5AKTETable).ALTPKEYDATColumn)
                    End Get
                    Set(value As DateTime)
                        [Set](Of DateTime)(DirectCast(_container, P5AKTETable).ALTPKEYDATColumn, value)
                    End Set
                End Property

                Public Property STATUSTXUSID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).STATUSTXUSIDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).STATUSTXUSIDColumn, value)
                    End Set
                End Property

                Public Property STATUSTXINFO As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).STATUSTXINFOColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).STATUSTXINFOColumn, value)
                    End Set
                End Property

                Public Property BENDATUMBER As String
                    Get
                        ' This column is String-typed, so unlike the DateTime columns it can be
                        ' given Nothing directly without VB substituting a default value.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).BENDATUMBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).BENDATUMBERColumn, value)
                    End Set
                End Property

                Public Property AKTY As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKTYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKTYColumn, value)
                    End Set
                End Property

                Public Property PRIOAZISUZ As Int16
                    Get
                        ' This Int16 column lives on the file row. It is separate from the PRIOAZ
                        ' values stored on the priority child rows and read through PRIOAZEl.
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).PRIOAZISUZColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).PRIOAZISUZColumn, value)
                    End Set
                End Property

                Public Property ANSICHTC07 As Int32
                    Get
                        ' ANSICHTC07 is Int32 whereas ANSICHTC01 is Int64, so assigning ANSICHTC01
                        ' to it needs CInt. CInt throws OverflowException for values above
                        ' 2147483647.
                        Return [Get](Of Int32)(DirectCast(_container, P5AKTETable).ANSICHTC07Column)
                    End Get
                    Set(value As Int32)
                        [Set](Of Int32)(DirectCast(_container, P5AKTETable).ANSICHTC07Column, value)
                    End Set
                End Property

                Public Property SENIOSTBER As String
                    Get
                        ' A String column of the file row. The seniority child rows reached
                        ' through the default property are neither read nor written by it.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).SENIOSTBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).SENIOSTBERColumn, value)
                    End Set
                End Property

                Public Property ERFVIELZW3BER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ERFVIELZW3BERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ERFVIELZW3BERColumn, value)
                    End Set
                End Property

                Public Property ERFVIELZW3ID As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ERFVIELZW3IDColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ERFVIELZW3IDColumn, value)
                    End Set
                End Property

                Public Property ANTEILBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).ANTEILBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).ANTEILBERColumn, value)
                    End Set
                End Property

                Public Property ANTFAKMAN As Int16
                    Get
                        Return [Get](Of Int16)(DirectCast(_container, P5AKTETable).ANTFAKMANColumn)
                    End Get
                    Set(value As Int16)
                        [Set](Of Int16)(DirectCast(_container, P5AKTETable).ANTFAKMANColumn, value)
                    End Set
                End Property

                Public Property PRIOTEILBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).PRIOTEILBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).PRIOTEILBERColumn, value)
                    End Set
                End Property

                Public Property PRIOBLGVRHBER As String
                    Get
                        ' PRIOTEILBER and PRIOBLGVRHBER sit on this row, not on the priority child
                        ' rows, and writing them leaves BV_PRIOAZBER_Rows unchanged.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).PRIOBLGVRHBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).PRIOBLGVRHBERColumn, value)
                    End Set
                End Property

                Public Property AKFAMPARENT As String
                    Get
                        ' A plain String column. Unlike REFPKEY on the child rows, no index lookup
                        ' in this code uses it.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable).AKFAMPARENTColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable).AKFAMPARENTColumn, value)
                    End Set
                End Property

                Public Property _VERWEIIDBER As String
                    Get
                        ' The leading underscore is part of the property name and is matched by
                        ' the column accessor _VERWEIIDBERColumn, so a renamed column has to keep
                        ' the two names in step.
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable)._VERWEIIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable)._VERWEIIDBERColumn, value)
                    End Set
                End Property

                Public Property _ADRSIDBER As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, P5AKTETable)._ADRSIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, P5AKTETable)._ADRSIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' This is the default property, so Me(index, ...) inside the SENIO*El accessors
                ''' and row(index) from callers both resolve to the seniority children. A class can
                ''' have only one default property, so the priority children have to be reached
                ''' through BV_PRIOAZBER_Row by name.
                ''' </summary>
                Public Default ReadOnly Property BV_SENIOAZBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow
                    Get
                        ' DirectCast does not convert. It throws InvalidCastException if the child
                        ' table registered under "BV_SENIOAZBER" is of another type.
                        Dim BV_SENIOAZBERTable As BV_SENIOAZBERView.BV_SENIOAZBERTable = DirectCast(GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
                        ' The children of this file are the rows whose REFPKEY equals PKEY. The
                        ' collection is fetched once, and its Count is checked again after each
                        ' AddRow below.
                        Dim rowIndexer As ModelRowCollection = BV_SENIOAZBERTable.IndexContainer.GetIndex(BV_SENIOAZBERTable.REFPKEYColumn).Rows(PKEY)
                        ' An existing row is returned as is whenever rowIndex is below the number
                        ' of children, and ensureRow has no effect in that case.
                        If (rowIndexer.Count > rowIndex) Then
                            ' The collection is typed as ModelRowCollection, so the row type is
                            ' checked here at run time. Example: with three children and rowIndex
                            ' 2, Count 3 > 2 holds and the third row in the collection's order is
                            ' returned.
                            Return DirectCast(rowIndexer(rowIndex), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                        End If
                        ' This point is reached when rowIndex is at or beyond Count, for example
                        ' rowIndex 2 with two children. ensureRow decides between growing the
                        ' child set and returning Nothing.
                        If ensureRow Then
                            ' Nothing is only the start value. The loop below assigns the variable
                            ' on its first pass, before the Return reads it.
                            Dim newRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow = Nothing
                            ' Do...Loop While runs the body at least once. That is correct here,
                            ' because this point is reached only when Count <= rowIndex, so at
                            ' least one row is missing.
                            Do
                                ' The row is cast to the seniority row type straight away, so
                                ' PKEY, REFPKEY and IDX can be set through its typed accessors
                                ' before AddRow puts it in the table.
                                newRow = DirectCast(BV_SENIOAZBERTable.NewRow(), BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                                ' Format "N" gives 32 hex digits without hyphens. Each child gets
                                ' its own key, independent of its position.
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                ' The child is tied to this file by copying the current PKEY, and
                                ' the lookup above searches by the same value. PKEY must therefore
                                ' be set before any child is created and must still match when
                                ' children are read back.
                                newRow.REFPKEY = PKEY
                                ' IDX takes the count before the row is added, so new rows
                                ' continue the numbering of the existing ones. A row at position n
                                ' carries IDX n as long as the existing children are numbered from
                                ' 0 without gaps.
                                newRow.IDX = rowIndexer.Count
                                ' Each pass adds exactly one row, so the loop runs rowIndex -
                                ' Count + 1 times. Example: with Count 2 and rowIndex 4, the
                                ' passes add IDX 2, 3 and 4, and the loop stops when Count reaches
                                ' 5.
                                BV_SENIOAZBERTable.AddRow(newRow)
                            Loop While (rowIndexer.Count <= rowIndex)
                            ' This is the last row added, the one at position rowIndex. The rows
                            ' added before it only fill the gap and have nothing set but PKEY,
                            ' REFPKEY and IDX.
                            Return newRow
                        End If
                        ' Without ensureRow, a position past the last child yields Nothing and
                        ' nothing is created.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Lists the children without creating any and yields nothing when the file has
                ''' none. It uses the same REFPKEY index as the indexer, so the positions agree with
                ''' BV_SENIOAZBER_Row.
                ''' </summary>
                Public ReadOnly Property BV_SENIOAZBER_Rows As IEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)
                    Get
                        ' The child table is fetched by name each time this property is read, not
                        ' kept in a field of the row.
                        Dim BV_SENIOAZBERTable As BV_SENIOAZBERView.BV_SENIOAZBERTable = DirectCast(GetSafeChildTableProperties("BV_SENIOAZBER"), BV_SENIOAZBERView.BV_SENIOAZBERTable)
                        ' AsEnumerable gives the rows typed as BV_SENIOAZBERRow in the index's
                        ' order, the same order the default property uses for positions. Nothing
                        ' here sorts by IDX.
                        Return BV_SENIOAZBERTable.IndexContainer.GetIndex(BV_SENIOAZBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Me(index, False) goes through the default property, so reading never adds child
                ''' rows. Nothing stands both for a missing row and for a row whose SENIOAZ is
                ''' Nothing.
                ''' </summary>
                Public Property SENIOAZEl(ByVal index As Integer) As String
                    Get
                        ' Example: with two children, SENIOAZEl(1) returns the second child's
                        ' SENIOAZ and SENIOAZEl(5) returns Nothing.
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOAZ
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing at an index beyond the current children creates every missing
                        ' row up to that index. Example: on a file with one child, SENIOAZEl(3) =
                        ' "x" adds the rows with IDX 1, 2 and 3 and sets SENIOAZ only on IDX 3.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        ' Only SENIOAZ is written. The other seniority fields of a newly created
                        ' row keep whatever NewRow gave them.
                        BV_SENIOAZBERRow.SENIOAZ = value
                    End Set
                End Property

                ''' <summary>
                ''' Same rules as SENIOAZEl: the getter never creates rows, and the setter fills
                ''' every position up to index before writing SENIODT.
                ''' </summary>
                Public Property SENIODTEl(ByVal index As Integer) As String
                    Get
                        ' Each getter call repeats the child-table and index lookups, so reading
                        ' several fields for one index does that work once per field. Holding the
                        ' row from Me(index) does it once.
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIODT
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' With index 0 on a file that has no seniority children, one row with IDX
                        ' 0 is created and receives SENIODT.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIODT = value
                    End Set
                End Property

                ''' <summary>
                ''' Writing SENIOLD at a far index also leaves empty seniority rows in between,
                ''' which later count in BV_SENIOAZBER_Rows.
                ''' </summary>
                Public Property SENIOLDEl(ByVal index As Integer) As String
                    Get
                        ' Example: for a file with three children, SENIOLDEl(2) reads the third
                        ' row and SENIOLDEl(3) returns Nothing.
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOLD
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' When a child already exists at this position, for example SENIOLDEl(0)
                        ' with two children, the first child in collection order is changed and no
                        ' row is added.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIOLD = value
                    End Set
                End Property

                ''' <summary>
                ''' Reading an index past the last child returns Nothing rather than throwing.
                ''' </summary>
                Public Property SENIOTEILEl(ByVal index As Integer) As String
                    Get
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOTEIL
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' A row created by this call gets PKEY, REFPKEY, IDX and SENIOTEIL. Its
                        ' other fields are filled only by writing the other ...El setters at the
                        ' same index.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIOTEIL = value
                    End Set
                End Property

                ''' <summary>
                ''' The setter never returns Nothing for its row, because ensureRow is True, so the
                ''' assignment below always has a target.
                ''' </summary>
                Public Property SENIOAUSWOEl(ByVal index As Integer) As String
                    Get
                        ' Like every getter here, it passes False explicitly, although False is
                        ' also the declared default of ensureRow.
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOAUSWO
                        Return Nothing
                    End Get
                    Set(value As String)
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        ' A later SENIOAUSWOEl(index) read returns the row at the same position,
                        ' so it sees this value as long as PKEY and the order of the child
                        ' collection stay the same.
                        BV_SENIOAZBERRow.SENIOAUSWO = value
                    End Set
                End Property

                ''' <summary>
                ''' Several ...El properties written at the same index share one child row. Only the
                ''' first write to an index beyond the last child creates rows.
                ''' </summary>
                Public Property SENIOANMDTEl(ByVal index As Integer) As String
                    Get
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOANMDT
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Example: after SENIOAZEl(1) = "a" on a file with no children,
                        ' SENIOANMDTEl(1) = "b" finds the row created by the first write and adds
                        ' nothing.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIOANMDT = value
                    End Set
                End Property

                ''' <summary>
                ''' The getter reads through the same default property as the others, so it follows
                ''' the same positions as BV_SENIOAZBER_Rows.
                ''' </summary>
                Public Property SENIOANMAZEl(ByVal index As Integer) As String
                    Get
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOANMAZ
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The default property is called with ensureRow True, so the setter throws
                        ' only if the table lookup or a cast fails, not because a row is missing.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIOANMAZ = value
                    End Set
                End Property

                ''' <summary>
                ''' As with the other seniority fields, a value written here is stored on the child
                ''' row, not on the file row.
                ''' </summary>
                Public Property SENIOPRIDTEl(ByVal index As Integer) As String
                    Get
                        Dim BV_SENIOAZBERRow = Me(index, False)
                        If BV_SENIOAZBERRow IsNot Nothing Then Return BV_SENIOAZBERRow.SENIOPRIDT
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The value lands on the child row at position index, whose IDX equals
                        ' index only while the existing children are numbered 0, 1, 2 and so on
                        ' without gaps.
                        Dim BV_SENIOAZBERRow = Me(index, True)
                        BV_SENIOAZBERRow.SENIOPRIDT = value
                    End Set
                End Property

                ''' <summary>
                ''' Same lookup and fill-up logic as BV_SENIOAZBER_Row, applied to the priority
                ''' child table. It is not the default property, so callers must name it.
                ''' </summary>
                Public ReadOnly Property BV_PRIOAZBER_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow
                    Get
                        ' This uses the same name-based lookup as the seniority side, under
                        ' "BV_PRIOAZBER". A child table of another type registered there throws
                        ' InvalidCastException here.
                        Dim BV_PRIOAZBERTable As BV_PRIOAZBERView.BV_PRIOAZBERTable = DirectCast(GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
                        ' Priority children are found by REFPKEY equal to this file's PKEY,
                        ' exactly as the seniority children are.
                        Dim rowIndexer As ModelRowCollection = BV_PRIOAZBERTable.IndexContainer.GetIndex(BV_PRIOAZBERTable.REFPKEYColumn).Rows(PKEY)
                        ' Example: with two priority children, rowIndex 0 and 1 return existing
                        ' rows, and rowIndex 2 falls through to the ensureRow branch.
                        If (rowIndexer.Count > rowIndex) Then
                            ' The row is cast from ModelRow to BV_PRIOAZBERRow. A row of another
                            ' type in this index group would throw InvalidCastException here.
                            Return DirectCast(rowIndexer(rowIndex), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                        End If
                        ' ensureRow defaults to False, so a plain BV_PRIOAZBER_Row(i) call without
                        ' the second argument does not add rows.
                        If ensureRow Then
                            ' Nothing is only the start value. The loop body assigns the variable
                            ' before the Return below reads it.
                            Dim newRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow = Nothing
                            ' Each pass creates, keys and adds one priority row, and the loop
                            ' stops as soon as Count exceeds rowIndex.
                            Do
                                ' The new row comes from the priority table and is cast to its row
                                ' type before any field is set.
                                newRow = DirectCast(BV_PRIOAZBERTable.NewRow(), BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                                ' A fresh Guid is drawn for each row, so the filler rows and the
                                ' target row created in one call each get their own PKEY.
                                newRow.PKEY = Guid.NewGuid.ToString("N")
                                ' REFPKEY is set before AddRow, so the row enters the table
                                ' already carrying the value that the REFPKEY index groups on, the
                                ' same group rowIndexer was taken from.
                                newRow.REFPKEY = PKEY
                                ' New priority rows continue the numbering from the count before
                                ' they are added. Example: with no children and rowIndex 1, rows
                                ' with IDX 0 and 1 are created and the one with IDX 1 is returned.
                                newRow.IDX = rowIndexer.Count
                                ' After AddRow, the loop condition reads Count again. Example:
                                ' with three existing children and rowIndex 4, the passes add IDX
                                ' 3 and 4, and the loop ends at Count 5.
                                BV_PRIOAZBERTable.AddRow(newRow)
                            Loop While (rowIndexer.Count <= rowIndex)
                            ' Only the row at position rowIndex is returned. Filler rows created
                            ' in the same call are reached later through their own positions or
                            ' through BV_PRIOAZBER_Rows.
                            Return newRow
                        End If
                        ' This is reached with ensureRow False and rowIndex at or beyond Count.
                        ' The ...El getters turn this Nothing into a Nothing value.
                        Return Nothing
                    End Get
                End Property

                ''' <summary>
                ''' Never creates rows and yields nothing when the file has no priority children.
                ''' </summary>
                Public ReadOnly Property BV_PRIOAZBER_Rows As IEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)
                    Get
                        ' The child table is fetched by name on each read, as in the seniority
                        ' list.
                        Dim BV_PRIOAZBERTable As BV_PRIOAZBERView.BV_PRIOAZBERTable = DirectCast(GetSafeChildTableProperties("BV_PRIOAZBER"), BV_PRIOAZBERView.BV_PRIOAZBERTable)
                        ' Positions in this sequence match BV_PRIOAZBER_Row(i), because both take
                        ' the PKEY group from the same REFPKEY index.
                        Return BV_PRIOAZBERTable.IndexContainer.GetIndex(BV_PRIOAZBERTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Called by name, because Me(index, ...) would resolve to the seniority table
                ''' instead.
                ''' </summary>
                Public Property PRIOAZEl(ByVal index As Integer) As String
                    Get
                        ' Example: with one priority child, PRIOAZEl(0) returns its PRIOAZ and
                        ' PRIOAZEl(1) returns Nothing without adding a row.
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, False)
                        If BV_PRIOAZBERRow IsNot Nothing Then Return BV_PRIOAZBERRow.PRIOAZ
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' The setter creates missing priority rows up to index. PRIOAZEl(2) = "x"
                        ' on a file without children adds three rows and sets PRIOAZ only on the
                        ' last.
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, True)
                        ' Only PRIOAZ is assigned. PRIODT and PRIOLD of the same row are set
                        ' through their own ...El setters at the same index.
                        BV_PRIOAZBERRow.PRIOAZ = value
                    End Set
                End Property

                ''' <summary>
                ''' The getter never creates rows. The setter fills every position up to index
                ''' before writing PRIODT.
                ''' </summary>
                Public Property PRIODTEl(ByVal index As Integer) As String
                    Get
                        ' An absent row and a row whose PRIODT is Nothing both give Nothing here,
                        ' so the result alone does not tell the two cases apart.
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, False)
                        If BV_PRIOAZBERRow IsNot Nothing Then Return BV_PRIOAZBERRow.PRIODT
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Example: PRIODTEl(0) = v on a file with two priority children overwrites
                        ' PRIODT on the first child and adds nothing.
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, True)
                        BV_PRIOAZBERRow.PRIODT = value
                    End Set
                End Property

                ''' <summary>
                ''' Reading past the last priority child returns Nothing, and writing there adds the
                ''' missing rows first.
                ''' </summary>
                Public Property PRIOLDEl(ByVal index As Integer) As String
                    Get
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, False)
                        If BV_PRIOAZBERRow IsNot Nothing Then Return BV_PRIOAZBERRow.PRIOLD
                        Return Nothing
                    End Get
                    Set(value As String)
                        ' Writing at the index just past the last child adds exactly one row.
                        ' Example: with two children, PRIOLDEl(2) creates the row with IDX 2 and
                        ' writes PRIOLD on it.
                        Dim BV_PRIOAZBERRow = Me.BV_PRIOAZBER_Row(index, True)
                        BV_PRIOAZBERRow.PRIOLD = value
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
