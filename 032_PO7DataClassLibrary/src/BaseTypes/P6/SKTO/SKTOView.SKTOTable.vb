' Defines the SKTO model table, whose constructor builds typed column descriptors, registers them,
' attaches fifteen child tables and links each child's REFPKEY column to this table's PKEY. The
' steps in the constructor depend on their order: fields, then registration, then child tables,
' then relations, then InitClass. NewRow produces SKTORow instances that read and write values
' through the owning table's column objects. SKTORow also reaches BWAIDBER and ASLHAB child rows
' through index lookups keyed on its own PKEY. Several of those accessors add child rows on
' demand, so reading or writing them can change the child tables.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.SKTO
    Partial Public Class SKTOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class SKTOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Builds the table in a fixed sequence: column fields are created first, then
            ''' registered, then child tables are created, then relations that refer to those
            ''' children by name are declared, and InitClass runs only after all of that exists.
            ''' </summary>
            Public Sub New(ByVal document As SKTODocument)
                ' Passes "SKTO" as the table name together with the owning document.
                MyBase.New("SKTO", document)
                ' PKEY is the only column flagged IsPKey. Every column here gets an empty filter
                ' array, and each string column is given Nothing as its default value.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                ' Date columns are given Date.MinValue as their default, integer columns 0, and
                ' the single Decimal column 0D.
                DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue, New ModelColumnFilter() {})
                USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
                DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue, New ModelColumnFilter() {})
                USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
                DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue, New ModelColumnFilter() {})
                USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
                DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Date.MinValue, New ModelColumnFilter() {})
                USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
                BESTDATColumn = New ModelColumn(Of Integer)("BESTDAT", 0, New ModelColumnFilter() {})
                GELDDATColumn = New ModelColumn(Of Integer)("GELDDAT", 0, New ModelColumnFilter() {})
                UZOBLColumn = New ModelColumn(Of Integer)("UZOBL", 0, New ModelColumnFilter() {})
                PERSOBLColumn = New ModelColumn(Of Integer)("PERSOBL", 0, New ModelColumnFilter() {})
                KTOBAColumn = New ModelColumn(Of String)("KTOBA", Nothing, New ModelColumnFilter() {})
                BLZColumn = New ModelColumn(Of String)("BLZ", Nothing, New ModelColumnFilter() {})
                BANKNAMColumn = New ModelColumn(Of String)("BANKNAM", Nothing, New ModelColumnFilter() {})
                SWIFTColumn = New ModelColumn(Of String)("SWIFT", Nothing, New ModelColumnFilter() {})
                KREDITColumn = New ModelColumn(Of String)("KREDIT", Nothing, New ModelColumnFilter() {})
                BEBUBISColumn = New ModelColumn(Of Date)("BEBUBIS", Date.MinValue, New ModelColumnFilter() {})
                STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing, New ModelColumnFilter() {})
                KSTDATColumn = New ModelColumn(Of Integer)("KSTDAT", 0, New ModelColumnFilter() {})
                BERSTAColumn = New ModelColumn(Of String)("BERSTA", Nothing, New ModelColumnFilter() {})
                BEMDATColumn = New ModelColumn(Of Integer)("BEMDAT", 0, New ModelColumnFilter() {})
                BEMERKUNGColumn = New ModelColumn(Of String)("BEMERKUNG", Nothing, New ModelColumnFilter() {})
                BWADATColumn = New ModelColumn(Of Integer)("BWADAT", 0, New ModelColumnFilter() {})
                KTOBLJAHRESWColumn = New ModelColumn(Of Integer)("KTOBLJAHRESW", 0, New ModelColumnFilter() {})
                PABUDATColumn = New ModelColumn(Of Integer)("PABUDAT", 0, New ModelColumnFilter() {})
                ' PABUMANPZ is the only Decimal column in the table.
                PABUMANPZColumn = New ModelColumn(Of Decimal)("PABUMANPZ", 0D, New ModelColumnFilter() {})
                USTVAZUOColumn = New ModelColumn(Of Integer)("USTVAZUO", 0, New ModelColumnFilter() {})
                DATEVAUTOMATIKColumn = New ModelColumn(Of Integer)("DATEVAUTOMATIK", 0, New ModelColumnFilter() {})
                KSTOBLColumn = New ModelColumn(Of Integer)("KSTOBL", 0, New ModelColumnFilter() {})
                IBANColumn = New ModelColumn(Of String)("IBAN", Nothing, New ModelColumnFilter() {})
                ' Must run after every column field above is assigned, because AddColumns adds the
                ' fields as they stand; a field not yet assigned would be added as Nothing.
                AddColumns()
                ' Must come before the CreateRelation calls, which look up each child's REFPKEY
                ' column by the child table's name.
                CreateChildTables()
                ' Each relation pairs this table's PKEY, found by name in Columns, with the
                ' REFPKEY column of one named child. All fifteen calls pass True as the last
                ' argument, and each child table created in CreateChildTables gets exactly one
                ' relation.
                CreateRelation("SKTO_BWAIDBER", Columns.Column("PKEY"), Column("BWAIDBER", "REFPKEY"), True)
                CreateRelation("SKTO_ASLHAB", Columns.Column("PKEY"), Column("ASLHAB", "REFPKEY"), True)
                CreateRelation("SKTO_ASLSOL", Columns.Column("PKEY"), Column("ASLSOL", "REFPKEY"), True)
                CreateRelation("SKTO_ASLSUS", Columns.Column("PKEY"), Column("ASLSUS", "REFPKEY"), True)
                CreateRelation("SKTO_KSTNR", Columns.Column("PKEY"), Column("KSTNR", "REFPKEY"), True)
                CreateRelation("SKTO_KTKL", Columns.Column("PKEY"), Column("KTKL", "REFPKEY"), True)
                CreateRelation("SKTO_PABUHABENKTO", Columns.Column("PKEY"), Column("PABUHABENKTO", "REFPKEY"), True)
                CreateRelation("SKTO_PABUKENSH", Columns.Column("PKEY"), Column("PABUKENSH", "REFPKEY"), True)
                CreateRelation("SKTO_PABUSOLLKTO", Columns.Column("PKEY"), Column("PABUSOLLKTO", "REFPKEY"), True)
                CreateRelation("SKTO_SECZUO", Columns.Column("PKEY"), Column("SECZUO", "REFPKEY"), True)
                CreateRelation("SKTO_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("SKTO_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                CreateRelation("SKTO_UST", Columns.Column("PKEY"), Column("UST", "REFPKEY"), True)
                CreateRelation("SKTO_USTVAKENNZAHL", Columns.Column("PKEY"), Column("USTVAKENNZAHL", "REFPKEY"), True)
                CreateRelation("SKTO_WÄHRBEZ", Columns.Column("PKEY"), Column("WÄHRBEZ", "REFPKEY"), True)
                ' Runs last, so it sees the finished set of columns, child tables and relations.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones by handing a freshly constructed SKTOTable to InitClone and returning its
            ''' result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SKTOTable)
            End Function

            ''' <summary>
            ''' Adds the column fields in a fixed sequence, which becomes their sequence in Columns,
            ''' with PKEY first. It relies on the constructor having assigned every field
            ''' beforehand.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(BESTDATColumn)
                Columns.Add(GELDDATColumn)
                Columns.Add(UZOBLColumn)
                Columns.Add(PERSOBLColumn)
                Columns.Add(KTOBAColumn)
                Columns.Add(BLZColumn)
                Columns.Add(BANKNAMColumn)
                Columns.Add(SWIFTColumn)
                Columns.Add(KREDITColumn)
                Columns.Add(BEBUBISColumn)
                Columns.Add(STATUSColumn)
                Columns.Add(KSTDATColumn)
                Columns.Add(BERSTAColumn)
                Columns.Add(BEMDATColumn)
                Columns.Add(BEMERKUNGColumn)
                Columns.Add(BWADATColumn)
                Columns.Add(KTOBLJAHRESWColumn)
                Columns.Add(PABUDATColumn)
                Columns.Add(PABUMANPZColumn)
                Columns.Add(USTVAZUOColumn)
                Columns.Add(DATEVAUTOMATIKColumn)
                Columns.Add(KSTOBLColumn)
                Columns.Add(IBANColumn)
            End Sub

            ''' <summary>
            ''' Each child is constructed with Me as its parent, and the local variables are not
            ''' read again. The constructor's CreateRelation calls still expect every one of these
            ''' fifteen tables by name, so an override must keep creating them. Because the base
            ''' constructor calls this method, an override runs before any derived constructor body
            ''' and can't use fields set there.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' BWAIDBER's table type is nested in BWAIDBERView, matching the row type used by
                ' the BWAIDBER accessors on SKTORow.
                Dim childBWAIDBER As New BWAIDBERView.BWAIDBERTable(Me)
                Dim childASLHAB As New ASLHABTable(Me)
                Dim childASLSOL As New ASLSOLTable(Me)
                Dim childASLSUS As New ASLSUSTable(Me)
                Dim childKSTNR As New KSTNRTable(Me)
                Dim childKTKL As New KTKLTable(Me)
                Dim childPABUHABENKTO As New PABUHABENKTOTable(Me)
                Dim childPABUKENSH As New PABUKENSHTable(Me)
                Dim childPABUSOLLKTO As New PABUSOLLKTOTable(Me)
                Dim childSECZUO As New SECZUOTable(Me)
                ' The two USERDAT tables are qualified through SKTOView, unlike the other children
                ' here.
                Dim childUSERDATAENIDBER As New SKTOView.USERDATAENIDBERTable(Me)
                Dim childUSERDATZUIDBER As New SKTOView.USERDATZUIDBERTable(Me)
                Dim childUST As New USTTable(Me)
                Dim childUSTVAKENNZAHL As New USTVAKENNZAHLTable(Me)
                Dim childWÄHRBEZ As New WÄHRBEZTable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored, so every call returns a new SKTOView over this same
            ''' table, whatever the parent relation or row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New SKTOView(Me)
            End Function

            ''' <summary>
            ''' Stamps the shared initialPrimaryKeyValue into the primary key before the row is
            ''' returned. Child rows created later by the SKTORow accessors copy PKEY into REFPKEY,
            ''' so rows created before a real key is set are linked under this shared initial value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Every row handed out by this method is an SKTORow that has already passed through
            ''' InitRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SKTORow(Me))
            End Function

            ''' <summary>
            ''' Reports SKTORow, matching the type that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(SKTOTable.SKTORow)
                End Get
            End Property

            ''' <summary>
            ''' Always reports OtherNew for this table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.OtherNew
                End Get
            End Property

            Partial Public Class SKTORow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its SKTOTable; the typed properties below read that table back
                ''' from _container.
                ''' </summary>
                Public Sub New(ByVal table As SKTOTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each typed property follows the same pattern: it casts _container to SKTOTable,
                ''' picks the matching column field, and forwards the value to [Get] or [Set]. The
                ''' cast fails if the row belongs to any other table type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, SKTOTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Date properties such as this one use the columns created with Date.MinValue as
                ''' their default.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return [Get](CType(_container, SKTOTable).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, SKTOTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return [Get](CType(_container, SKTOTable).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return [Get](CType(_container, SKTOTable).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, SKTOTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return [Get](CType(_container, SKTOTable).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return [Get](CType(_container, SKTOTable).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, SKTOTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return [Get](CType(_container, SKTOTable).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return [Get](CType(_container, SKTOTable).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, SKTOTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return [Get](CType(_container, SKTOTable).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).USERZUColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return [Get](CType(_container, SKTOTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer properties such as this one use the columns created with 0 as their
                ''' default.
                ''' </summary>
                Public Property BESTDAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).BESTDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).BESTDATColumn, value)
                    End Set
                End Property

                Public Property GELDDAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).GELDDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).GELDDATColumn, value)
                    End Set
                End Property

                Public Property UZOBL As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).UZOBLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).UZOBLColumn, value)
                    End Set
                End Property

                Public Property PERSOBL As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).PERSOBLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).PERSOBLColumn, value)
                    End Set
                End Property

                Public Property KTOBA As String
                    Get
                        Return [Get](CType(_container, SKTOTable).KTOBAColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).KTOBAColumn, value)
                    End Set
                End Property

                Public Property BLZ As String
                    Get
                        Return [Get](CType(_container, SKTOTable).BLZColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).BLZColumn, value)
                    End Set
                End Property

                Public Property BANKNAM As String
                    Get
                        Return [Get](CType(_container, SKTOTable).BANKNAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).BANKNAMColumn, value)
                    End Set
                End Property

                Public Property SWIFT As String
                    Get
                        Return [Get](CType(_container, SKTOTable).SWIFTColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).SWIFTColumn, value)
                    End Set
                End Property

                Public Property KREDIT As String
                    Get
                        Return [Get](CType(_container, SKTOTable).KREDITColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).KREDITColumn, value)
                    End Set
                End Property

                Public Property BEBUBIS As Date
                    Get
                        Return [Get](CType(_container, SKTOTable).BEBUBISColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, SKTOTable).BEBUBISColumn, value)
                    End Set
                End Property

                Public Property STATUS As String
                    Get
                        Return [Get](CType(_container, SKTOTable).STATUSColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).STATUSColumn, value)
                    End Set
                End Property

                Public Property KSTDAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).KSTDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).KSTDATColumn, value)
                    End Set
                End Property

                Public Property BERSTA As String
                    Get
                        Return [Get](CType(_container, SKTOTable).BERSTAColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).BERSTAColumn, value)
                    End Set
                End Property

                Public Property BEMDAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).BEMDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).BEMDATColumn, value)
                    End Set
                End Property

                Public Property BEMERKUNG As String
                    Get
                        Return [Get](CType(_container, SKTOTable).BEMERKUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).BEMERKUNGColumn, value)
                    End Set
                End Property

                Public Property BWADAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).BWADATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).BWADATColumn, value)
                    End Set
                End Property

                Public Property KTOBLJAHRESW As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).KTOBLJAHRESWColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).KTOBLJAHRESWColumn, value)
                    End Set
                End Property

                Public Property PABUDAT As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).PABUDATColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).PABUDATColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The only Decimal property; its column was created with 0D as its default.
                ''' </summary>
                Public Property PABUMANPZ As Decimal
                    Get
                        Return [Get](CType(_container, SKTOTable).PABUMANPZColumn)
                    End Get
                    Set(ByVal value As Decimal)
                        [Set](CType(_container, SKTOTable).PABUMANPZColumn, value)
                    End Set
                End Property

                Public Property USTVAZUO As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).USTVAZUOColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).USTVAZUOColumn, value)
                    End Set
                End Property

                Public Property DATEVAUTOMATIK As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).DATEVAUTOMATIKColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).DATEVAUTOMATIKColumn, value)
                    End Set
                End Property

                Public Property KSTOBL As Integer
                    Get
                        Return [Get](CType(_container, SKTOTable).KSTOBLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SKTOTable).KSTOBLColumn, value)
                    End Set
                End Property

                Public Property IBAN As String
                    Get
                        Return [Get](CType(_container, SKTOTable).IBANColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SKTOTable).IBANColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row at position rowIndex among all BWAIDBER rows whose REFPKEY
                ''' equals this row's PKEY. Because it is a Default property, the row can be indexed
                ''' directly, as in row(2). If too few rows exist, it returns Nothing unless
                ''' ensureRow is True, in which case rows are appended until the position exists.
                ''' </summary>
                Default Public ReadOnly Property BWAIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BWAIDBERView.BWAIDBERTable.BWAIDBERRow
                    Get
                        Dim result As BWAIDBERView.BWAIDBERTable.BWAIDBERRow
                        ' Looks up the child table by name rather than holding a reference, so it
                        ' finds whichever BWAIDBER table is attached to this row's table.
                        Dim table = CType(GetSafeChildTableProperties("BWAIDBER"), BWAIDBERView.BWAIDBERTable)
                        ' Uses an index on REFPKEY alone, so this position counts every BWAIDBER
                        ' child of this row, whatever its IDDB.
                        Dim rows = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                        ElseIf ensureRow Then
                            ' The loop condition reads rows.Count again on each pass, so the loop
                            ' stops only once the matched rows include the newly added ones.
                            ' Example: with 2 existing children and rowIndex 4, it adds rows with
                            ' IDX 2, 3 and 4, the count reaches 5, and the row with IDX 4 is
                            ' returned.
                            Do
                                result = CType(table.NewRow(), BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                                ' Each new child gets a fresh GUID in "N" format, 32 hex digits
                                ' without hyphens, as its own key.
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX is set to the number of matches before the add, so new rows
                                ' continue the sequence 0, 1, 2 among this parent's children.
                                result.IDX = rows.Count
                                table.AddRow(result)
                            Loop While rows.Count <= rowIndex
                        Else
                            ' Without ensureRow, a missing position returns Nothing rather than
                            ' creating anything.
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Finds BWAIDBER children of this row whose IDDB equals id and returns the one
                ''' after skipping skipRows matches. With ensureRow True, it appends rows carrying
                ''' that id until enough exist. Example: with no rows for id and skipRows 1, it
                ''' creates two rows with IDX 0 and 1 and returns the second.
                ''' </summary>
                Default Public ReadOnly Property BWAIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BWAIDBERView.BWAIDBERTable.BWAIDBERRow
                    Get
                        Dim result As BWAIDBERView.BWAIDBERTable.BWAIDBERRow
                        Dim table = CType(GetSafeChildTableProperties("BWAIDBER"), BWAIDBERView.BWAIDBERTable)
                        ' Uses a two-column index on REFPKEY and IDDB, so matches and counts are
                        ' limited to rows with this exact id.
                        Dim rows = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id})
                        If rows.Count > skipRows Then
                            result = CType(rows(skipRows), BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                result = CType(table.NewRow(), BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = PKEY
                                ' IDX here counts only rows already carrying this id. It therefore
                                ' restarts at 0 for each id, unlike the position-based overload,
                                ' where IDX counts all of this parent's BWAIDBER rows.
                                result.IDX = rows.Count
                                result.IDDB = id
                                table.AddRow(result)
                            Loop While rows.Count <= skipRows
                        Else
                            result = Nothing
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates every BWAIDBER child whose REFPKEY equals this row's PKEY, using the
                ''' same index as the position-based lookup. It never creates rows.
                ''' </summary>
                Public ReadOnly Property BWAIDBER_Rows As IEnumerable(Of BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                    Get
                        Dim table = CType(GetSafeChildTableProperties("BWAIDBER"), BWAIDBERView.BWAIDBERTable)
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of BWAIDBERView.BWAIDBERTable.BWAIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Enumerates only the children carrying the given IDDB, using the same two-column
                ''' index as the id-based lookup. It never creates rows.
                ''' </summary>
                Public ReadOnly Property BWAIDBER_Rows(ByVal id As String) As IEnumerable(Of BWAIDBERView.BWAIDBERTable.BWAIDBERRow)
                    Get
                        Dim table = CType(GetSafeChildTableProperties("BWAIDBER"), BWAIDBERView.BWAIDBERTable)
                        Return table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn, table.IDDBColumn}).Rows(New Object() {PKEY, id}).AsEnumerable(Of BWAIDBERView.BWAIDBERTable.BWAIDBERRow)()
                    End Get
                End Property

                ''' <summary>
                ''' Reads or writes IDDB on the child at the given position among all of this row's
                ''' BWAIDBER children.
                ''' </summary>
                Public Property BWAId(ByVal index As Integer) As String
                    Get
                        ' The null-conditional returns Nothing when no child exists at that
                        ' position, so reading never adds rows.
                        Return BWAIDBER_Row(index)?.IDDB
                    End Get
                    Set(ByVal value As String)
                        ' Writing creates any missing children up to the index first. Changing
                        ' IDDB also changes which id-based lookups the row matches afterwards.
                        BWAIDBER_Row(index, True).IDDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Reads or writes VALUEDB on the id-matched child selected by skipRows.
                ''' </summary>
                Public Property BWAEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        ' Reads return Nothing when no such row exists, without adding anything.
                        Return BWAIDBER_Row(id, False, skipRows)?.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writes create the matching row, and any rows that skipRows requires,
                        ' before setting VALUEDB.
                        BWAIDBER_Row(id, True, skipRows).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Same as the id-based form, but selects the child by its position among all of
                ''' this row's BWAIDBER children.
                ''' </summary>
                Public Property BWAEl(ByVal index As Integer) As String
                    Get
                        Return BWAIDBER_Row(index)?.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' Writing creates any missing children up to the index before setting
                        ' VALUEDB.
                        BWAIDBER_Row(index, True).VALUEDB = value
                    End Set
                End Property

                ''' <summary>
                ''' Returns the first ASLHAB child of this row and never returns Nothing. Although
                ''' the property is read-only, reading it adds a child row when none exists yet, so
                ''' even a plain read can change the ASLHAB table.
                ''' </summary>
                Public ReadOnly Property ASLHAB_Row As ASLHABTable.ASLHABRow
                    Get
                        Dim table As ASLHABTable = CType(GetSafeChildTableProperties("ASLHAB"), ASLHABTable)
                        Dim rows = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' On this path, a new child gets a fresh "N" format GUID and is linked to
                        ' this row through REFPKEY. No IDX is set on it.
                        If rows.Count = 0 Then
                            Dim result = CType(table.NewRow(), ASLHABTable.ASLHABRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            table.AddRow(result)
                            Return result
                        Else
                            ' When several ASLHAB children exist, only the first match from the
                            ' REFPKEY index is returned.
                            Return CType(rows(0), ASLHABTable.ASLHABRow)
                        End If
                    End Get
                End Property

            End Class

        End Class
    End Class
End Namespace
