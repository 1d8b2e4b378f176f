' Gives the AKTE row typed read and write access to its own columns and to the rows of its AKTEST
' child tables. Each scalar property casts the row's _container to AKTETable, takes the matching
' column object from it and passes that to the generic Get or Set inherited from ModelRow, so
' columns are resolved through the container on every access. Child access looks up a child table
' by name, then queries that table's REFPKEY index with this row's PKEY to get this row's
' children. The positional _Row accessors can append keyed child rows until a requested position
' exists, while the _Rows accessors only read.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        Partial Public Class AKTERow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' DATUMÄN1 and USERÄN1 are stored in separate columns, as are the two numbered pairs
            ''' after them. Setting the date leaves the user text untouched, and the other way
            ''' round, so code that records both must set each one.
            ''' </summary>
            Public Property DATUMÄN1 As Date
                Get
                    ' DirectCast throws InvalidCastException when _container is not an AKTETable.
                    ' The column object is fetched from the container on every read instead of
                    ' being kept in the row, and every scalar accessor below repeats this lookup.
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN1Column)
                End Get
                Set(ByVal Value As Date)
                    ' The setter uses the same column object as the getter, so the next read of
                    ' DATUMÄN1 goes through the column written here. The Date type argument must
                    ' change together with the property type.
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' Text passes straight through Get and Set. Nothing in this accessor trims, validates
            ''' or supplies a default, and the same holds for every String property in this class.
            ''' </summary>
            Public Property USERÄN1 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).USERÄN1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).USERÄN1Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' This second date and user pair is built exactly like the first. No code here orders
            ''' the three date columns or checks that a later numbered date follows an earlier one.
            ''' </summary>
            Public Property DATUMÄN2 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN2Column)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN2Column, Value)
                End Set
            End Property

            Public Property USERÄN2 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).USERÄN2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).USERÄN2Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' The third pair is the last of the numbered set. Each accessor names its column
            ''' property on AKTETable directly, so a further pair would need new columns there as
            ''' well as accessors here.
            ''' </summary>
            Public Property DATUMÄN3 As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN3Column)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).DATUMÄN3Column, Value)
                End Set
            End Property

            Public Property USERÄN3 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).USERÄN3Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).USERÄN3Column, Value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMZU and USERZU form another date and text pair in the same pattern, independent
            ''' of the numbered pairs above.
            ''' </summary>
            Public Property DATUMZU As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).DATUMZUColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).DATUMZUColumn, Value)
                End Set
            End Property

            Public Property USERZU As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).USERZUColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).USERZUColumn, Value)
                End Set
            End Property

            Public Property UNIFLD As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).UNIFLDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).UNIFLDColumn, Value)
                End Set
            End Property

            Public Property NAMEAGAN As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).NAMEAGANColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).NAMEAGANColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' STATUSAKTDAT, STATUSTXDAT and the later STATUSSACHDAT are separate Date columns with
            ''' separate accessors. Writing one never touches another.
            ''' </summary>
            Public Property STATUSAKTDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).STATUSAKTDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).STATUSAKTDATColumn, Value)
                End Set
            End Property

            Public Property STATUSTXDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).STATUSTXDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).STATUSTXDATColumn, Value)
                End Set
            End Property

            Public Property AUFTRDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).AUFTRDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).AUFTRDATColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Unlike the Date accessors around it, DATVJ is read and written as a String, with no
            ''' date conversion in either direction.
            ''' </summary>
            Public Property DATVJ As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).DATVJColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).DATVJColumn, Value)
                End Set
            End Property

            Public Property LAGORTDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).LAGORTDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).LAGORTDATColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' PRIOANZ is a Double while PRIOANZMAN below is an Integer. Each accessor's type
            ''' argument matches its own property type, so changing a property's type means changing
            ''' both the Get and the Set type argument with it.
            ''' </summary>
            Public Property PRIOANZ As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).PRIOANZColumn)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).PRIOANZColumn, Value)
                End Set
            End Property

            Public Property PRIOANZMAN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).PRIOANZMANColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).PRIOANZMANColumn, Value)
                End Set
            End Property

            Public Property AKFAMSL As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMSLColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMSLColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMLEV and AKFAMPOSANF are Doubles, while the other AKFAM accessors in this
            ''' stretch are Strings. The property type alone decides which type argument Get and Set
            ''' receive.
            ''' </summary>
            Public Property AKFAMLEV As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).AKFAMLEVColumn)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).AKFAMLEVColumn, Value)
                End Set
            End Property

            Public Property AKFAMVG11 As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMVG11Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMVG11Column, Value)
                End Set
            End Property

            Public Property AKFAMPOSANF As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).AKFAMPOSANFColumn)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).AKFAMPOSANFColumn, Value)
                End Set
            End Property

            Public Property KLASSMRLEIT As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).KLASSMRLEITColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).KLASSMRLEITColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' BETEILNMAN is an Integer column. No range check happens here, so any Integer value
            ''' reaches Set unchanged.
            ''' </summary>
            Public Property BETEILNMAN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).BETEILNMANColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).BETEILNMANColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ANSICHTC01 is a Double, whereas ANSICHTC07 further down is an Integer, so the
            ''' numbered names do not imply a shared type.
            ''' </summary>
            Public Property ANSICHTC01 As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).ANSICHTC01Column)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).ANSICHTC01Column, Value)
                End Set
            End Property

            Public Property STANDORTDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).STANDORTDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).STANDORTDATColumn, Value)
                End Set
            End Property

            Public Property ALTESUZ As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).ALTESUZColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).ALTESUZColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' SENIOANZ and SENIOANZMAN follow the same shape as the PRIOANZ pair: a Double next to
            ''' an Integer, each stored in its own column.
            ''' </summary>
            Public Property SENIOANZ As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).SENIOANZColumn)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).SENIOANZColumn, Value)
                End Set
            End Property

            Public Property SENIOANZMAN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).SENIOANZMANColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).SENIOANZMANColumn, Value)
                End Set
            End Property

            Public Property AKFAMGRU As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMGRUColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMGRUColumn, Value)
                End Set
            End Property

            Public Property AKFAMREL As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMRELColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMRELColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' HAKTE and UAKTE are plain Integer columns. These accessors do not relate them to
            ''' each other or to PKEY.
            ''' </summary>
            Public Property HAKTE As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).HAKTEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).HAKTEColumn, Value)
                End Set
            End Property

            Public Property UAKTE As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).UAKTEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).UAKTEColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' AKFAMSLUEBW and AKFAMPOSANFUEBW have the same types as AKFAMSL and AKFAMPOSANF,
            ''' String and Double, but they are separate columns. Writing one leaves its counterpart
            ''' unchanged.
            ''' </summary>
            Public Property AKFAMSLUEBW As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMSLUEBWColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMSLUEBWColumn, Value)
                End Set
            End Property

            Public Property AKFAMPOSANFUEBW As Double
                Get
                    Return Me.Get(Of Double)(DirectCast(Me._container, AKTETable).AKFAMPOSANFUEBWColumn)
                End Get
                Set(ByVal Value As Double)
                    Me.Set(Of Double)(DirectCast(Me._container, AKTETable).AKFAMPOSANFUEBWColumn, Value)
                End Set
            End Property

            Public Property HERKUNFT As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).HERKUNFTColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).HERKUNFTColumn, Value)
                End Set
            End Property

            Public Property MASKBEZ As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).MASKBEZColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).MASKBEZColumn, Value)
                End Set
            End Property

            Public Property STATUSSACHDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).STATUSSACHDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).STATUSSACHDATColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' ALTPKEY and ALTPKEYDAT are independent, so setting the key does not stamp the date
            ''' column.
            ''' </summary>
            Public Property ALTPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).ALTPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).ALTPKEYColumn, Value)
                End Set
            End Property

            Public Property ALTPKEYDAT As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, AKTETable).ALTPKEYDATColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, AKTETable).ALTPKEYDATColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' All four _LEGACY accessors are Strings, HISTDTBER_LEGACY included, so values there
            ''' stay text with no conversion.
            ''' </summary>
            Public Property HISTIDBER_LEGACY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).HISTIDBER_LEGACYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).HISTIDBER_LEGACYColumn, Value)
                End Set
            End Property

            Public Property HISTDTBER_LEGACY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).HISTDTBER_LEGACYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).HISTDTBER_LEGACYColumn, Value)
                End Set
            End Property

            Public Property HISTUSIDBER_LEGACY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).HISTUSIDBER_LEGACYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).HISTUSIDBER_LEGACYColumn, Value)
                End Set
            End Property

            Public Property HISTINFOBER_LEGACY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).HISTINFOBER_LEGACYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).HISTINFOBER_LEGACYColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' STATUSTXUSID and STATUSTXINFO are Strings stored apart from STATUSTXDAT. None of
            ''' these three accessors sets the others.
            ''' </summary>
            Public Property STATUSTXUSID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).STATUSTXUSIDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).STATUSTXUSIDColumn, Value)
                End Set
            End Property

            Public Property STATUSTXINFO As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).STATUSTXINFOColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).STATUSTXINFOColumn, Value)
                End Set
            End Property

            Public Property AKTY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKTYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKTYColumn, Value)
                End Set
            End Property

            Public Property ANSICHTC07 As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).ANSICHTC07Column)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).ANSICHTC07Column, Value)
                End Set
            End Property

            Public Property ANTFAKMAN As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, AKTETable).ANTFAKMANColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, AKTETable).ANTFAKMANColumn, Value)
                End Set
            End Property

            Public Property AKFAMPARENT As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).AKFAMPARENTColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).AKFAMPARENTColumn, Value)
                End Set
            End Property

            Public Property PDVSID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).PDVSIDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).PDVSIDColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' IMAGE hands the caller's Byte array reference to Set and returns whatever Get
            ''' yields. The accessor itself makes no copy, so any copying is left to the inherited
            ''' Get and Set.
            ''' </summary>
            Public Property IMAGE As Byte()
                Get
                    Return Me.Get(Of Byte())(DirectCast(Me._container, AKTETable).IMAGEColumn)
                End Get
                Set(ByVal Value As Byte())
                    Me.Set(Of Byte())(DirectCast(Me._container, AKTETable).IMAGEColumn, Value)
                End Set
            End Property

            Public Property RT_TAXMEMO As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, AKTETable).RT_TAXMEMOColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, AKTETable).RT_TAXMEMOColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns the child at position rowIndex among the
            ''' AKTEST01 rows whose REFPKEY equals this row's PKEY. With ensureRow True, missing
            ''' positions up to rowIndex are created. Otherwise an out-of-range position gives
            ''' Nothing.
            ''' </summary>
            Public ReadOnly Property AKTEST01_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST01View.AKTEST01Table.AKTEST01Row
                Get
                    Dim res As AKTEST01View.AKTEST01Table.AKTEST01Row
                    ' The literal "AKTEST01" selects the child table, and DirectCast throws if the
                    ' returned object is not an AKTEST01Table. The name and the cast target must
                    ' therefore change together.
                    Dim ct As AKTEST01View.AKTEST01Table = DirectCast(GetSafeChildTableProperties("AKTEST01"), AKTEST01View.AKTEST01Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' GetIndex on REFPKEY, queried with a one-element key array holding this row's
                    ' PKEY, yields the children of this row. When Count exceeds rowIndex the
                    ' position already exists, so ensureRow has no effect and nothing is created.
                    If (rowCollection.Count > rowIndex) Then
                        ' Positions are zero-based, so rowIndex 0 is the first child in the
                        ' collection's order. CType turns the generic ModelRow into the typed
                        ' child row.
                        res = CType(rowCollection(rowIndex), AKTEST01View.AKTEST01Table.AKTEST01Row)
                        Return res
                    Else
                        ' With ensureRow True, even a read of this property changes the child
                        ' table, because missing rows are added to it.
                        If ensureRow Then
                            ' Worked example: with one existing child and rowIndex 2, the first
                            ' pass adds a row with IDX 1 and Count becomes 2. That is still not
                            ' above 2, so a second pass adds IDX 2, Count becomes 3 and the loop
                            ' stops. The exit test rereads rowCollection.Count on each pass, so it
                            ' depends on the collection taken from the index growing as AddRow
                            ' inserts rows.
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST01View.AKTEST01Table.AKTEST01Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                ' REFPKEY is set to this row's PKEY before AddRow so the new row
                                ' lands in the same index bucket that rowCollection represents.
                                res.REFPKEY = Me.PKEY
                                ' IDX takes the count before the row is added, which is the
                                ' zero-based position the new row will hold. For example, an empty
                                ' bucket gives IDX 0.
                                res.IDX = rowCollection.Count
                                ' AddRow comes after PKEY, REFPKEY and IDX are set, so the row
                                ' enters the table with its key values already in place.
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        ' When rows were created, res is the last one added, and its IDX equals
                        ' rowIndex. Any earlier positions filled on the way carry only the keys
                        ' and IDX set in the loop.
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads the same REFPKEY index bucket as AKTEST01_Row but never adds child rows, so it
            ''' walks the existing children of this row only.
            ''' </summary>
            Public ReadOnly Property AKTEST01_Rows As IEnumerable(Of AKTEST01View.AKTEST01Table.AKTEST01Row)
                Get
                    Dim ct As AKTEST01View.AKTEST01Table = DirectCast(GetSafeChildTableProperties("AKTEST01"), AKTEST01View.AKTEST01Table)
                    ' The index is queried when the getter runs, but the typed range variable
                    ' casts each element lazily. An element of another type would therefore fail
                    ' only when enumeration reaches it.
                    Return (From r As AKTEST01View.AKTEST01Table.AKTEST01Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' Uses the same lookup-or-create scheme as AKTEST01_Row, applied to the AKTEST02
            ''' table. Each child table has its own REFPKEY index, so positions here are counted
            ''' independently of the other child tables.
            ''' </summary>
            Public ReadOnly Property AKTEST02_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST02View.AKTEST02Table.AKTEST02Row
                Get
                    Dim res As AKTEST02View.AKTEST02Table.AKTEST02Row
                    ' The child table is fetched anew on every call rather than held by the row,
                    ' so each access repeats the name lookup and the index query.
                    Dim ct As AKTEST02View.AKTEST02Table = DirectCast(GetSafeChildTableProperties("AKTEST02"), AKTEST02View.AKTEST02Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' A rowIndex equal to Count is the boundary case: it is out of range, so with
                    ' ensureRow True it triggers exactly one new row.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST02View.AKTEST02Table.AKTEST02Row)
                        Return res
                    Else
                        ' Without ensureRow the branch below returns Nothing and leaves the child
                        ' table as it was.
                        If ensureRow Then
                            ' Each pass builds one row from the child table's NewRow and keys it
                            ' with Guid.NewGuid formatted "N", which gives 32 hex digits without
                            ' hyphens.
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST02View.AKTEST02Table.AKTEST02Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                ' Pointing REFPKEY at this row is what makes the created row count
                                ' in rowCollection at the next loop test.
                                res.REFPKEY = Me.PKEY
                                ' Example: an empty bucket with rowIndex 0 gives a single pass, a
                                ' row with IDX 0, and a final Count of 1.
                                res.IDX = rowCollection.Count
                                ' Each created row is added separately, so when several positions
                                ' are missing they are added one at a time in IDX order.
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        ' res is assigned on every path before this Return, either to the last
                        ' created row or to Nothing.
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Returns the AKTEST02 children of this row as typed rows without creating any.
            ''' </summary>
            Public ReadOnly Property AKTEST02_Rows As IEnumerable(Of AKTEST02View.AKTEST02Table.AKTEST02Row)
                Get
                    Dim ct As AKTEST02View.AKTEST02Table = DirectCast(GetSafeChildTableProperties("AKTEST02"), AKTEST02View.AKTEST02Table)
                    ' The key array holds only PKEY, so children are matched on that single value.
                    Return (From r As AKTEST02View.AKTEST02Table.AKTEST02Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST03_Row repeats the scheme against the AKTEST03 table. The table name passed to
            ''' GetSafeChildTableProperties and the row type in the casts must name the same table.
            ''' </summary>
            Public ReadOnly Property AKTEST03_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST03View.AKTEST03Table.AKTEST03Row
                Get
                    Dim res As AKTEST03View.AKTEST03Table.AKTEST03Row
                    ' ct also supplies NewRow and AddRow below, so created rows go into this same
                    ' table instance.
                    Dim ct As AKTEST03View.AKTEST03Table = DirectCast(GetSafeChildTableProperties("AKTEST03"), AKTEST03View.AKTEST03Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' Only the count is compared, so a bucket with more children than rowIndex
                    ' returns an existing row even when ensureRow is True.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST03View.AKTEST03Table.AKTEST03Row)
                        Return res
                    Else
                        If ensureRow Then
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST03View.AKTEST03Table.AKTEST03Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                res.REFPKEY = Me.PKEY
                                ' IDX records the position at creation time only, and nothing here
                                ' renumbers rows later.
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        ' The returned row is the same object that was passed to AddRow, so
                        ' changes made to it apply to the stored child.
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Read-only counterpart for AKTEST03 that returns the children in the order of the
            ''' index bucket.
            ''' </summary>
            Public ReadOnly Property AKTEST03_Rows As IEnumerable(Of AKTEST03View.AKTEST03Table.AKTEST03Row)
                Get
                    Dim ct As AKTEST03View.AKTEST03Table = DirectCast(GetSafeChildTableProperties("AKTEST03"), AKTEST03View.AKTEST03Table)
                    ' As with the other _Rows accessors, only the cast is deferred. The child
                    ' table and the index bucket are fixed when the getter runs.
                    Return (From r As AKTEST03View.AKTEST03Table.AKTEST03Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST04_Row follows the same steps against the AKTEST04 table, including appending
            ''' rows when ensureRow is True.
            ''' </summary>
            Public ReadOnly Property AKTEST04_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST04View.AKTEST04Table.AKTEST04Row
                Get
                    Dim res As AKTEST04View.AKTEST04Table.AKTEST04Row
                    Dim ct As AKTEST04View.AKTEST04Table = DirectCast(GetSafeChildTableProperties("AKTEST04"), AKTEST04View.AKTEST04Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' Example: with three children and rowIndex 1, Count 3 exceeds 1, so the
                    ' second child comes back unchanged.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST04View.AKTEST04Table.AKTEST04Row)
                        Return res
                    Else
                        If ensureRow Then
                            ' Do ... Loop While runs its body before testing, so at least one row
                            ' is added whenever this branch runs with ensureRow True. The branch
                            ' is reached only when rowIndex is at or above Count.
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST04View.AKTEST04Table.AKTEST04Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                res.REFPKEY = Me.PKEY
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Enumerates the AKTEST04 children of this row. An IEnumerable offers no index, so
            ''' positional access goes through AKTEST04_Row.
            ''' </summary>
            Public ReadOnly Property AKTEST04_Rows As IEnumerable(Of AKTEST04View.AKTEST04Table.AKTEST04Row)
                Get
                    Dim ct As AKTEST04View.AKTEST04Table = DirectCast(GetSafeChildTableProperties("AKTEST04"), AKTEST04View.AKTEST04Table)
                    Return (From r As AKTEST04View.AKTEST04Table.AKTEST04Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST05_Row applies the same lookup-or-create steps to the AKTEST05 table.
            ''' </summary>
            Public ReadOnly Property AKTEST05_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST05View.AKTEST05Table.AKTEST05Row
                Get
                    Dim res As AKTEST05View.AKTEST05Table.AKTEST05Row
                    Dim ct As AKTEST05View.AKTEST05Table = DirectCast(GetSafeChildTableProperties("AKTEST05"), AKTEST05View.AKTEST05Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' rowIndex is compared against this row's children only, not the whole
                    ' AKTEST05 table, because the collection comes from the REFPKEY bucket.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST05View.AKTEST05Table.AKTEST05Row)
                        Return res
                    Else
                        If ensureRow Then
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST05View.AKTEST05Table.AKTEST05Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                ' Without this assignment the created row would not belong to this
                                ' parent's bucket, and the loop test would not see it.
                                res.REFPKEY = Me.PKEY
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of the AKTEST05 children of this row. It never adds rows,
            ''' whatever their count.
            ''' </summary>
            Public ReadOnly Property AKTEST05_Rows As IEnumerable(Of AKTEST05View.AKTEST05Table.AKTEST05Row)
                Get
                    Dim ct As AKTEST05View.AKTEST05Table = DirectCast(GetSafeChildTableProperties("AKTEST05"), AKTEST05View.AKTEST05Table)
                    Return (From r As AKTEST05View.AKTEST05Table.AKTEST05Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST06_Row applies the same scheme to the AKTEST06 table, with positions counted
            ''' only among this row's AKTEST06 children.
            ''' </summary>
            Public ReadOnly Property AKTEST06_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST06View.AKTEST06Table.AKTEST06Row
                Get
                    Dim res As AKTEST06View.AKTEST06Table.AKTEST06Row
                    Dim ct As AKTEST06View.AKTEST06Table = DirectCast(GetSafeChildTableProperties("AKTEST06"), AKTEST06View.AKTEST06Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST06View.AKTEST06Table.AKTEST06Row)
                        Return res
                    Else
                        If ensureRow Then
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST06View.AKTEST06Table.AKTEST06Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                res.REFPKEY = Me.PKEY
                                ' Example: two children and rowIndex 4 with ensureRow True add
                                ' rows with IDX 2, 3 and 4, and the getter returns the one with
                                ' IDX 4.
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of the AKTEST06 children, drawn from the same index bucket
            ''' that AKTEST06_Row uses.
            ''' </summary>
            Public ReadOnly Property AKTEST06_Rows As IEnumerable(Of AKTEST06View.AKTEST06Table.AKTEST06Row)
                Get
                    Dim ct As AKTEST06View.AKTEST06Table = DirectCast(GetSafeChildTableProperties("AKTEST06"), AKTEST06View.AKTEST06Table)
                    Return (From r As AKTEST06View.AKTEST06Table.AKTEST06Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST07_Row applies the same scheme to the AKTEST07 table.
            ''' </summary>
            Public ReadOnly Property AKTEST07_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST07View.AKTEST07Table.AKTEST07Row
                Get
                    Dim res As AKTEST07View.AKTEST07Table.AKTEST07Row
                    Dim ct As AKTEST07View.AKTEST07Table = DirectCast(GetSafeChildTableProperties("AKTEST07"), AKTEST07View.AKTEST07Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' An existing position is returned as is, and none of its columns are touched
                    ' by this getter.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST07View.AKTEST07Table.AKTEST07Row)
                        Return res
                    Else
                        If ensureRow Then
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST07View.AKTEST07Table.AKTEST07Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                res.REFPKEY = Me.PKEY
                                ' IDX and the two keys are the only columns the loop fills. Every
                                ' other column of a created row keeps whatever NewRow gave it.
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        Return res
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Read-only enumeration of the AKTEST07 children. Like the other _Rows accessors, it
            ''' resolves the child table by name on each call.
            ''' </summary>
            Public ReadOnly Property AKTEST07_Rows As IEnumerable(Of AKTEST07View.AKTEST07Table.AKTEST07Row)
                Get
                    Dim ct As AKTEST07View.AKTEST07Table = DirectCast(GetSafeChildTableProperties("AKTEST07"), AKTEST07View.AKTEST07Table)
                    Return (From r As AKTEST07View.AKTEST07Table.AKTEST07Row In (ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY}))).AsEnumerable()
                End Get
            End Property

            ''' <summary>
            ''' AKTEST08_Row is the last positional accessor and works like the rest, against the
            ''' AKTEST08 table.
            ''' </summary>
            Public ReadOnly Property AKTEST08_Row(
                    ByVal rowIndex As Integer,
                    Optional ByVal ensureRow As Boolean = False) As AKTEST08View.AKTEST08Table.AKTEST08Row
                Get
                    Dim res As AKTEST08View.AKTEST08Table.AKTEST08Row
                    Dim ct As AKTEST08View.AKTEST08Table = DirectCast(GetSafeChildTableProperties("AKTEST08"), AKTEST08View.AKTEST08Table)

                    ' Only to have a sorted list of matching rows
                    ' To be used when number of rows get large.
                    Dim rowCollection As ModelRowCollection = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(New Object() {Me.PKEY})
                    ' The bucket is taken once before the test, and the loop below reuses that
                    ' same collection when it checks how many rows now exist.
                    If (rowCollection.Count > rowIndex) Then
                        res = CType(rowCollection(rowIndex), AKTEST08View.AKTEST08Table.AKTEST08Row)
                        Return res
                    Else
                        If ensureRow Then
                            Do
                                ' Ensure requested row exists, by adding needed number of rows.
                                res = CType(ct.NewRow(), AKTEST08View.AKTEST08Table.AKTEST08Row)
                                ' assign unique Id
                                res.PKEY = System.Guid.NewGuid().ToString("N")
                                res.REFPKEY = Me.PKEY
                                res.IDX = rowCollection.Count
                                ct.AddRow(res)
                            Loop While rowCollection.Count <= rowIndex
                        Else
                            res = Nothing
                        End If
                        ' A caller passing ensureRow True always gets a row back here, because the
                        ' loop exits only after the requested position has been filled.
                        Return res
                    End If
                End Get
            End Property

        End Class

    End Class

End Class
End Namespace
