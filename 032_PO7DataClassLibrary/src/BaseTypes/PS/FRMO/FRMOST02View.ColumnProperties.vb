' Describes the FRMOST02 table and the view over it, and exposes read-only column objects on that
' view. The nested table's constructor builds the table's column objects in a fixed order: it
' creates every column, then calls AddColumns, then InitClass. The view publishes typed column
' properties. A few carry the FRMOST02_ prefix and the rest are grouped under prefixes such as
' ADRS_, KOMU_ and RELAFAML_. Each getter only reads a private field. The view also adds load
' handling for two tables it looks up by string key in Tables, and it wraps each table row in a
' FRMOST02RowView, the same type that RowType reports.
Namespace BaseTypes.PS.FRMO


    Partial Public Class FRMOST02View
        Inherits Global.ObroFen.Data.Specialized.ModelView

        Partial Public Class FRMOST02Table
            Inherits Global.ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The constructor is Protected, so only code inside FRMOST02Table or a type derived
            ''' from it can create the table. It runs strictly in order: it passes the name to the
            ''' base, assigns all nine column fields, sets the key flag, and only then calls
            ''' AddColumns and InitClass. Each column is built with a name string and a default
            ''' value.
            ''' </summary>
            Protected Sub New()
                ' The base receives the table name "FRMOST02" before any column object exists, so
                ' nothing the base constructor does can see these columns yet.
                MyBase.New("FRMOST02")
                ' PKEY is a String column whose default is Nothing. That default means a new row
                ' has no key value until one is assigned.
                Me.PKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing)
                ' PKEY is the only column in this constructor marked IsPKey. The flag is set on
                ' the object before AddColumns runs, so the column already carries it when it is
                ' added. A column added as key later would have to be flagged the same way before
                ' AddColumns.
                Me.PKEYColumn.IsPKey = True
                ' The four String columns created here and below all use Nothing as their default,
                ' like PKEY, so an unset value is Nothing rather than an empty string.
                Me.USERDATZUIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                Me.USERDATAENIDBERColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                Me.REFPKEYColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Me.REFPKEYMAINColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                ' The three Integer columns (IDX, AKTE_SHOWLASTPROCESSSTATECOUNT, KOMU_SENDMAIL)
                ' are given 0 as an explicit default. A value type cannot hold Nothing, so an
                ' unset value in these columns reads as 0 and cannot be told apart from a stored
                ' 0.
                Me.IDXColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Me.AKTE_SHOWLASTPROCESSSTATECOUNTColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("AKTE_SHOWLASTPROCESSSTATECOUNT", 0)
                ' KOMU_SENDMAIL is an Integer column with default 0, not a Boolean. Any code that
                ' reads it as a flag has to compare against numbers.
                Me.KOMU_SENDMAILColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of Integer)("KOMU_SENDMAIL", 0)
                ' ANWENDUNGSART is the last column created and, like the other String columns,
                ' defaults to Nothing.
                Me.ANWENDUNGSARTColumn = New Global.ObroFen.Data.Generic.ModelColumn(Of String)("ANWENDUNGSART", Nothing)
                ' AddColumns is called only after all nine column fields hold objects. Moving this
                ' call above any of the assignments would run it while that field is still
                ' unassigned.
                Me.AddColumns()
                ' InitClass is the final step and runs after AddColumns. Any setup placed here
                ' therefore sees every column already created and added.
                Me.InitClass()
            End Sub

        End Class

        ''' <summary>
        ''' The view-level columns use the two-parameter ModelColumn(Of Integer, Integer), while the
        ''' table constructor uses the one-parameter ModelColumn(Of Integer). Changing the type of
        ''' one side does not change the other. This getter returns the private field exactly as it
        ''' is at the time of the call and never creates or replaces it.
        ''' </summary>
        Public ReadOnly Property FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn
            End Get
        End Property

        ''' <summary>
        ''' This is a String/String view column for the FRMOST02 ANWENDUNGSART value. Like every
        ''' getter here, it is read-only and has no setter, so callers cannot swap the column
        ''' object.
        ''' </summary>
        Public ReadOnly Property FRMOST02_ANWENDUNGSARTColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FRMOST02_ANWENDUNGSARTColumn
            End Get
        End Property

        ''' <summary>
        ''' This column is typed Integer/Integer, matching the table column KOMU_SENDMAIL, which is
        ''' Integer with default 0.
        ''' </summary>
        Public ReadOnly Property FRMOST02_KOMU_SENDMAILColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._FRMOST02_KOMU_SENDMAILColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS_CHKIDINTERNCOM_VALUE group has 28 properties: the unnumbered VALUE, VALUE1 to
        ''' VALUE23, and the four suffixed forms DB, FIC, INFOCONDPARAM and QMODE. All are
        ''' String/String.
        ''' </summary>
        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The properties are ordered as strings, not numbers, so VALUE10 to VALUE19 come right
        ''' after VALUE1 and before VALUE2. Code that finds a column by its position in this file
        ''' would get VALUE10, not VALUE2, as the third entry.
        ''' </summary>
        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE10Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE10Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE11Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE11Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE12Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE12Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE13Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE13Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE14Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE14Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE15Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE15Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE16Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE16Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE17Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE17Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE18Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE18Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE19Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE19Column
            End Get
        End Property

        ''' <summary>
        ''' VALUE2 only appears here, after VALUE19, because of the string ordering described above.
        ''' VALUE20 to VALUE23 follow it, then VALUE3 to VALUE9.
        ''' </summary>
        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE20Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE20Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE21Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE21Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE22Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE22Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE23Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE23Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE6Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE7Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE8Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE8Column
            End Get
        End Property

        ''' <summary>
        ''' VALUE9 is the last numbered property of this group. The suffixed DB, FIC, INFOCONDPARAM
        ''' and QMODE forms follow, and each returns its own field.
        ''' </summary>
        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUE9Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUE9Column
            End Get
        End Property

        ''' <summary>
        ''' The DB, FIC, INFOCONDPARAM and QMODE suffixes appear on every VALUE group in this view
        ''' and on the RELAFAML_DEFAULTIDBER_ID group. They come in the same order each time.
        ''' </summary>
        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_CHKIDINTERNCOM_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_CHKIDINTERNCOM_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS_COPYTORELA_VALUE group has 13 properties: VALUE, VALUE1 to VALUE8, and the four
        ''' suffixed forms. With at most eight numbered members, numeric and string order match
        ''' here.
        ''' </summary>
        Public ReadOnly Property ADRS_COPYTORELA_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE6Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE7Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUE8Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUE8Column
            End Get
        End Property

        ''' <summary>
        ''' The suffixed forms for ADRS_COPYTORELA follow the same pattern as every other group.
        ''' Each is a separate field, so changing one does not affect the unnumbered VALUE column.
        ''' </summary>
        Public ReadOnly Property ADRS_COPYTORELA_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_COPYTORELA_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_COPYTORELA_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS_EMAIL_VALUE group has only five properties, the unnumbered VALUE and the four
        ''' suffixed forms, and no numbered members.
        ''' </summary>
        Public ReadOnly Property ADRS_EMAIL_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_EMAIL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_EMAIL_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_EMAIL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_EMAIL_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_EMAIL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_EMAIL_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_EMAIL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_EMAIL_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_EMAIL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS_GROUPRELA_VALUE group has the same shape as ADRS_COPYTORELA: VALUE, VALUE1 to
        ''' VALUE8, then DB, FIC, INFOCONDPARAM and QMODE, 13 properties in all.
        ''' </summary>
        Public ReadOnly Property ADRS_GROUPRELA_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE6Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE7Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUE8Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUE8Column
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_GROUPRELA_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_GROUPRELA_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS_LOGINIDSBER_VALUE group has five properties with no numbered members. Its
        ''' prefix equals the table key "ADRS_LOGINIDSBER" that AddLoadedHandler looks up in Tables.
        ''' </summary>
        Public ReadOnly Property ADRS_LOGINIDSBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_LOGINIDSBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_LOGINIDSBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_LOGINIDSBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_LOGINIDSBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_LOGINIDSBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_LOGINIDSBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_LOGINIDSBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The KOMU_CHKIDLINK_VALUE group has the same 28-property shape as ADRS_CHKIDINTERNCOM:
        ''' VALUE, VALUE1 to VALUE23, then the four suffixed forms. It uses the same string
        ''' ordering, so VALUE10 follows VALUE1.
        ''' </summary>
        Public ReadOnly Property KOMU_CHKIDLINK_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE10Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE10Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE11Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE11Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE12Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE12Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE13Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE13Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE14Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE14Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE15Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE15Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE16Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE16Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE17Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE17Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE18Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE18Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE19Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE19Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' VALUE20 to VALUE23 sit between VALUE2 and VALUE3 because of the string ordering. The
        ''' highest number in this group is 23, the same as in ADRS_CHKIDINTERNCOM.
        ''' </summary>
        Public ReadOnly Property KOMU_CHKIDLINK_VALUE20Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE20Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE21Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE21Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE22Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE22Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE23Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE23Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE4Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE5Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE6Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE7Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE8Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE8Column
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUE9Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUE9Column
            End Get
        End Property

        ''' <summary>
        ''' These suffixed forms close the KOMU_CHKIDLINK group. The next prefix,
        ''' RELAFAML_DEFAULTIDBER, is split into an ID group and a VALUE group.
        ''' </summary>
        Public ReadOnly Property KOMU_CHKIDLINK_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KOMU_CHKIDLINK_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOMU_CHKIDLINK_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The RELAFAML_DEFAULTIDBER_ID group has seven properties: ID, ID1, ID2 and the four
        ''' suffixed forms. It is the only group here whose base name ends in _ID rather than
        ''' _VALUE.
        ''' </summary>
        Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_ID1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_ID1Column
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_ID2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_ID2Column
            End Get
        End Property

        ''' <summary>
        ''' The suffixed forms are appended directly to ID, giving IDDB, IDFIC, IDINFOCONDPARAM and
        ''' IDQMODE, with no separator.
        ''' </summary>
        Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_IDDBColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_IDQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_IDQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The RELAFAML_DEFAULTIDBER_VALUE group has eight properties: VALUE, VALUE1 to VALUE3, and
        ''' the four suffixed forms. Its prefix matches the table key "RELAFAML_DEFAULTIDBER" used
        ''' in AddLoadedHandler.
        ''' </summary>
        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE1Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE2Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUE3Column As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' QMODE is the last property of the final column group. The members below handle load
        ''' wiring and row creation instead of exposing columns.
        ''' </summary>
        Public ReadOnly Property RELAFAML_DEFAULTIDBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RELAFAML_DEFAULTIDBER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Extends the base load wiring with two linked tables. The calls below use the shared
        ''' AddLoadedHandler of ObroFen.Data.ModelView. That is a different type from
        ''' the Specialized.ModelView this class inherits, so they do not recurse into this
        ''' override.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As Global.ObroFen.Interfaces.ILoadable)
            ' The base wiring runs first, so the view's own load handling is in place before the
            ' two extra tables are registered. Removing this call would leave only the two extra
            ' tables wired.
            MyBase.AddLoadedHandler(loadable)
            ' The table is found by the exact string key "ADRS_LOGINIDSBER", so the key must match
            ' the name in Tables character for character. CType throws InvalidCastException if
            ' Tables is not a PeerToPeerDictionary(Of String, ModelTable) or the found table does
            ' not implement ILoadable. Among the column prefixes shown, only this one and
            ' RELAFAML_DEFAULTIDBER get load handling in this override.
            Global.ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(CType(Me.Tables, Global.ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable)).Value("ADRS_LOGINIDSBER"), Global.ObroFen.Interfaces.ILoadable))
            ' This line follows the same lookup-and-cast pattern with the key
            ' "RELAFAML_DEFAULTIDBER". It runs after the ADRS_LOGINIDSBER registration, so both
            ' tables get Me as the view whenever the override runs.
            Global.ObroFen.Data.ModelView.AddLoadedHandler(Me, CType(CType(Me.Tables, Global.ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, Global.ObroFen.Data.ModelTable)).Value("RELAFAML_DEFAULTIDBER"), Global.ObroFen.Interfaces.ILoadable))
        End Sub

        ''' <summary>
        ''' The override wraps each row coming from the table in a row view bound to this view. The
        ''' narrowing CType to FRMOST02Row throws InvalidCastException for any other ModelRowBase
        ''' type. A Nothing innerRow passes through the cast as Nothing.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Me is passed first, so each row view is tied to the view that created it. A new
            ' wrapper is built on every call, so two calls for the same inner row return two
            ' different objects.
            Return New Global.PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST02View.FRMOST02RowView(Me, CType(innerRow, Global.PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST02View.FRMOST02Table.FRMOST02Row))
        End Function

        ''' <summary>
        ''' The reported type must stay the same as the one NewRow constructs. If one is changed
        ''' without the other, the type a caller is told about would differ from the rows it
        ''' actually receives.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' The fully qualified GetType names the same nested FRMOST02RowView that NewRow
                ' instantiates, so both refer to one type.
                Return GetType(Global.PO7DataClassLibrary.BaseTypes.PS.FRMO.FRMOST02View.FRMOST02RowView)
            End Get
        End Property

    End Class


End Namespace
