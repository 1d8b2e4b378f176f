' Defines the VGAR table for the ObroFen model layer: typed columns with PKEY as the primary key,
' and a nested row class whose properties read and write those columns. When built for a document,
' the table also gets thirty child tables, each linked back to it through the child's REFPKEY
' column. The public constructor runs in a fixed order: assign every column field, register the
' columns through AddColumns, construct the child tables, create one relation per child, then call
' InitClass. The protected parameterless constructor skips the children and relations, and it is
' the one Clone uses to get a bare instance for InitClone. New rows come from NewRow, which wraps
' a VGARRow and gives it the base class's initial primary key value through InitRow.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.VGAR

    Partial Public Class VGARView
        Inherits ObroFen.Data.Specialized.ModelView


        Partial Public Class VGARTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so only a constructor can set them, and both
            ''' constructors assign every one before AddColumns registers it. PKEY is the parent
            ''' column for each relation the public constructor creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' DATUMÄN1 through USERZU form four Date/String pairs. The row class exposes each
            ''' column as a property of the same name and type, so changing a column's type here
            ''' means changing its row property too.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
            Public ReadOnly RABATTGRUColumn As ModelColumn(Of String)
            Public ReadOnly TEXTERMColumn As ModelColumn(Of String)
            Public ReadOnly SORTGRUColumn As ModelColumn(Of String)
            Public ReadOnly ANSCHLTXVWColumn As ModelColumn(Of String)
            Public ReadOnly UZPRÄFIXColumn As ModelColumn(Of String)
            ''' <summary>
            ''' These are the first Integer columns; the row properties for them return Integer.
            ''' Declaration order here matches the order AddColumns registers them in.
            ''' </summary>
            Public ReadOnly AKTSTBLATTDLGColumn As ModelColumn(Of Integer)
            Public ReadOnly PAVISBLATTDLGColumn As ModelColumn(Of Integer)
            Public ReadOnly FOBRDLGColumn As ModelColumn(Of Integer)
            Public ReadOnly UZSUFFIXColumn As ModelColumn(Of String)
            Public ReadOnly SSTVERKNColumn As ModelColumn(Of String)
            Public ReadOnly UZSUFFIXLDColumn As ModelColumn(Of String)
            Public ReadOnly VERPROBUNGAJColumn As ModelColumn(Of Integer)
            Public ReadOnly SSTWENNNURDATUMColumn As ModelColumn(Of Integer)
            Public ReadOnly AKTYOPTVARTColumn As ModelColumn(Of Integer)

            ''' <summary>
            ''' Builds a table with the same columns but no document, child tables or relations.
            ''' Clone relies on this constructor, so anything it must carry over has to be set up
            ''' here or in InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("VGAR")

                ' Only PKEY gets the extra Nothing argument and IsPKey = True, which marks it as
                ' the table's key column. InitRow reaches it through PrimaryKeyColumn, and the
                ' relations name it as "PKEY".
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.RABATTGRUColumn = New ModelColumn(Of String)("RABATTGRU")
                Me.TEXTERMColumn = New ModelColumn(Of String)("TEXTERM")
                Me.SORTGRUColumn = New ModelColumn(Of String)("SORTGRU")
                Me.ANSCHLTXVWColumn = New ModelColumn(Of String)("ANSCHLTXVW")
                Me.UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX")
                Me.AKTSTBLATTDLGColumn = New ModelColumn(Of Integer)("AKTSTBLATTDLG")
                Me.PAVISBLATTDLGColumn = New ModelColumn(Of Integer)("PAVISBLATTDLG")
                Me.FOBRDLGColumn = New ModelColumn(Of Integer)("FOBRDLG")
                Me.UZSUFFIXColumn = New ModelColumn(Of String)("UZSUFFIX")
                Me.SSTVERKNColumn = New ModelColumn(Of String)("SSTVERKN")
                Me.UZSUFFIXLDColumn = New ModelColumn(Of String)("UZSUFFIXLD")
                Me.VERPROBUNGAJColumn = New ModelColumn(Of Integer)("VERPROBUNGAJ")
                Me.SSTWENNNURDATUMColumn = New ModelColumn(Of Integer)("SSTWENNNURDATUM")
                Me.AKTYOPTVARTColumn = New ModelColumn(Of Integer)("AKTYOPTVART")
                ' Must follow every assignment above: a field still unassigned at this point would
                ' be added to Columns as Nothing.
                AddColumns()
                ' InitClass runs last, so it sees the full column set. In this constructor there
                ' are no child tables or relations for it to see.
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor used for a real table inside a VGARDocument. It adds children and
            ''' relations on top of the column setup shared with the protected constructor.
            ''' </summary>
            Public Sub New(document As VGARDocument)
                ' The table name "VGAR" passed here matches the prefix of every relation name
                ' created below.
                MyBase.New("VGAR", document)

                ' This column list repeats the protected constructor's list one for one. A column
                ' added or retyped in one list must change in the other as well, or clones and
                ' document tables will differ.
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ModelColumn(Of String)("USERZU")
                Me.BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
                Me.RABATTGRUColumn = New ModelColumn(Of String)("RABATTGRU")
                Me.TEXTERMColumn = New ModelColumn(Of String)("TEXTERM")
                Me.SORTGRUColumn = New ModelColumn(Of String)("SORTGRU")
                Me.ANSCHLTXVWColumn = New ModelColumn(Of String)("ANSCHLTXVW")
                Me.UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX")
                Me.AKTSTBLATTDLGColumn = New ModelColumn(Of Integer)("AKTSTBLATTDLG")
                Me.PAVISBLATTDLGColumn = New ModelColumn(Of Integer)("PAVISBLATTDLG")
                Me.FOBRDLGColumn = New ModelColumn(Of Integer)("FOBRDLG")
                Me.UZSUFFIXColumn = New ModelColumn(Of String)("UZSUFFIX")
                Me.SSTVERKNColumn = New ModelColumn(Of String)("SSTVERKN")
                Me.UZSUFFIXLDColumn = New ModelColumn(Of String)("UZSUFFIXLD")
                Me.VERPROBUNGAJColumn = New ModelColumn(Of Integer)("VERPROBUNGAJ")
                Me.SSTWENNNURDATUMColumn = New ModelColumn(Of Integer)("SSTWENNNURDATUM")
                Me.AKTYOPTVARTColumn = New ModelColumn(Of Integer)("AKTYOPTVART")
                ' Columns are registered before CreateChildTables, so PKEY already exists in
                ' Columns when the relations below look it up by name.
                AddColumns()
                ' The child tables are built before any CreateRelation call, because each relation
                ' looks up its child's REFPKEY column by table name.
                CreateChildTables()

                ' Each relation follows one pattern: name "VGAR_" plus the child table name,
                ' parent column PKEY on this table, child column REFPKEY on that table, and True.
                ' For example, this line links VGAR.PKEY to FSSPEZIBER.REFPKEY under the name
                ' "VGAR_FSSPEZIBER". The thirty child names here match the thirty tables in
                ' CreateChildTables.
                MyBase.CreateRelation("VGAR_FSSPEZIBER", MyBase.Columns.Column("PKEY"), MyBase.Column("FSSPEZIBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_SACHSTABER", MyBase.Columns.Column("PKEY"), MyBase.Column("SACHSTABER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_SSTIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SSTIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_VGENUSBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VGENUSBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_VIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_VSTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VSTBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_VTXTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VTXTBER", "REFPKEY"), True)
                ' From here on, the children are table classes nested in VGARView. The seven above
                ' come from their own views.
                MyBase.CreateRelation("VGAR_AKTSTBLATT", MyBase.Columns.Column("PKEY"), MyBase.Column("AKTSTBLATT", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_AKTYGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("AKTYGRU", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_ANSCHLPRG", MyBase.Columns.Column("PKEY"), MyBase.Column("ANSCHLPRG", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_ANSCHLUAKT", MyBase.Columns.Column("PKEY"), MyBase.Column("ANSCHLUAKT", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_AUSLFAKT", MyBase.Columns.Column("PKEY"), MyBase.Column("AUSLFAKT", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_AUSWGR", MyBase.Columns.Column("PKEY"), MyBase.Column("AUSWGR", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_BETERM", MyBase.Columns.Column("PKEY"), MyBase.Column("BETERM", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_DATEVKOSTST", MyBase.Columns.Column("PKEY"), MyBase.Column("DATEVKOSTST", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_DENNEVGART", MyBase.Columns.Column("PKEY"), MyBase.Column("DENNEVGART", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_FOBR", MyBase.Columns.Column("PKEY"), MyBase.Column("FOBR", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_GRAFIKPRALGO", MyBase.Columns.Column("PKEY"), MyBase.Column("GRAFIKPRALGO", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_LANDSL", MyBase.Columns.Column("PKEY"), MyBase.Column("LANDSL", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_PAERZGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("PAERZGRU", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_PAVISBLATT", MyBase.Columns.Column("PKEY"), MyBase.Column("PAVISBLATT", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_PAVISVGART", MyBase.Columns.Column("PKEY"), MyBase.Column("PAVISVGART", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_PRÜFALGO", MyBase.Columns.Column("PKEY"), MyBase.Column("PRÜFALGO", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_REZIGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("REZIGRU", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_STAASWGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("STAASWGRU", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_TAXERM", MyBase.Columns.Column("PKEY"), MyBase.Column("TAXERM", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_UAKTGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("UAKTGRU", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_ÜBERGKLA", MyBase.Columns.Column("PKEY"), MyBase.Column("ÜBERGKLA", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("VGAR_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                ' Called only after all thirty relations exist, as in the protected constructor
                ' where it follows AddColumns.
                InitClass()
            End Sub

            ''' <summary>
            ''' Uses the protected constructor, so the new instance starts with columns but no
            ''' document, child tables or relations. What InitClone copies onto it is decided in the
            ''' base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New VGARTable())
            End Function

            ''' <summary>
            ''' Adds the column fields in a fixed order, which becomes the order of Columns. Both
            ''' constructors call it once, after assigning every field, so each column is added
            ''' exactly once per table.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY goes in first, ahead of the four change and creation Date/String pairs.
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
                Columns.Add(RABATTGRUColumn)
                Columns.Add(TEXTERMColumn)
                Columns.Add(SORTGRUColumn)
                Columns.Add(ANSCHLTXVWColumn)
                Columns.Add(UZPRÄFIXColumn)
                Columns.Add(AKTSTBLATTDLGColumn)
                Columns.Add(PAVISBLATTDLGColumn)
                Columns.Add(FOBRDLGColumn)
                Columns.Add(UZSUFFIXColumn)
                Columns.Add(SSTVERKNColumn)
                Columns.Add(UZSUFFIXLDColumn)
                Columns.Add(VERPROBUNGAJColumn)
                Columns.Add(SSTWENNNURDATUMColumn)
                Columns.Add(AKTYOPTVARTColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can supply a different set of children. The relation
            ''' calls in the public constructor still look up all thirty names listed here, so an
            ''' override that leaves one out would give CreateRelation no table of that name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child is constructed with this table as its argument. That is the only
                ' hand-off shown here; the local variable itself is not read again.
                Dim dummy_FSSPEZIBER As New FSSPEZIBERView.FSSPEZIBERTable(Me)
                Dim dummy_SACHSTABER As New SACHSTABERView.SACHSTABERTable(Me)
                Dim dummy_SSTIDBER As New SSTIDBERView.SSTIDBERTable(Me)
                Dim dummy_VGENUSBER As New VGENUSBERView.VGENUSBERTable(Me)
                Dim dummy_VIDBER As New VIDBERView.VIDBERTable(Me)
                Dim dummy_VSTBER As New VSTBERView.VSTBERTable(Me)
                Dim dummy_VTXTBER As New VTXTBERView.VTXTBERTable(Me)
                ' From this line down, the child table types are nested in VGARView, the same
                ' class that contains this table.
                Dim dummy_AKTSTBLATT As New VGARView.AKTSTBLATTTable(Me)
                Dim dummy_AKTYGRU As New VGARView.AKTYGRUTable(Me)
                Dim dummy_ANSCHLPRG As New VGARView.ANSCHLPRGTable(Me)
                Dim dummy_ANSCHLUAKT As New VGARView.ANSCHLUAKTTable(Me)
                Dim dummy_AUSLFAKT As New VGARView.AUSLFAKTTable(Me)
                Dim dummy_AUSWGR As New VGARView.AUSWGRTable(Me)
                Dim dummy_BETERM As New VGARView.BETERMTable(Me)
                Dim dummy_DATEVKOSTST As New VGARView.DATEVKOSTSTTable(Me)
                Dim dummy_DENNEVGART As New VGARView.DENNEVGARTTable(Me)
                Dim dummy_FOBR As New VGARView.FOBRTable(Me)
                Dim dummy_GRAFIKPRALGO As New VGARView.GRAFIKPRALGOTable(Me)
                Dim dummy_LANDSL As New VGARView.LANDSLTable(Me)
                Dim dummy_PAERZGRU As New VGARView.PAERZGRUTable(Me)
                Dim dummy_PAVISBLATT As New VGARView.PAVISBLATTTable(Me)
                Dim dummy_PAVISVGART As New VGARView.PAVISVGARTTable(Me)
                Dim dummy_PRÜFALGO As New VGARView.PRÜFALGOTable(Me)
                Dim dummy_REZIGRU As New VGARView.REZIGRUTable(Me)
                Dim dummy_STAASWGRU As New VGARView.STAASWGRUTable(Me)
                Dim dummy_TAXERM As New VGARView.TAXERMTable(Me)
                Dim dummy_UAKTGRU As New VGARView.UAKTGRUTable(Me)
                Dim dummy_ÜBERGKLA As New VGARView.ÜBERGKLATable(Me)
                Dim dummy_USERDATAENIDBER As New VGARView.USERDATAENIDBERTable(Me)
                Dim dummy_USERDATZUIDBER As New VGARView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Returns a new VGARView built over this table.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New VGARView(Me)
            End Function

            ''' <summary>
            ''' Gives a freshly made row its starting key before anyone sees it. NewRow passes each
            ''' new VGARRow through here, and the same row object is returned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Writes the shared constant initialPrimaryKeyValue from ModelTable into PKEY,
                ' found through PrimaryKeyColumn. Every new row therefore starts with the same key
                ' value until a real one is set.
                result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Builds the row against this table, so its property accessors can reach the column
            ''' fields, and then applies InitRow. A caller always receives a VGARRow, typed as
            ''' ModelRowBase.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New VGARRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow constructs, which is VGARRow.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(VGARRow)
                End Get
            End Property

            ''' <summary>
            ''' Identifies this table as the VGAR entry of enumTableKind from PatConstants.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.VGAR
                End Get
            End Property

            Partial Public Class VGARRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to the VGARTable that NewRow passes in. The base ModelRow keeps
                ''' that table, and every property below reads it back from _container.
                ''' </summary>
                Public Sub New(table As VGARTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Every property follows the same pattern: cast _container to VGARTable, pick the
                ''' matching column field, and hand it to the base Get or Set. The property's type
                ''' matches the column's generic type, String for PKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' CType throws an InvalidCastException if _container is not a VGARTable.
                        ' Nothing in this class holds its own copy of the value; it lives wherever
                        ' Get reads it.
                        Return Me.Get(CType(_container, VGARTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Writes through the base Set with the typed PKEY column. After InitRow,
                        ' this is how a row's key moves away from the initial value.
                        Me.Set(CType(_container, VGARTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' A Date property over a Date column; a Date in VB is a value type, so the getter
                ''' returns a Date value rather than a reference.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return Me.Get(CType(_container, VGARTable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, VGARTable).DATUMÄN1Column, value)
                    End Set
                End Property

                Public Property USERÄN1 As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).USERÄN1Column, value)
                    End Set
                End Property

                Public Property DATUMÄN2 As Date
                    Get
                        Return Me.Get(CType(_container, VGARTable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, VGARTable).DATUMÄN2Column, value)
                    End Set
                End Property

                Public Property USERÄN2 As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).USERÄN2Column, value)
                    End Set
                End Property

                Public Property DATUMÄN3 As Date
                    Get
                        Return Me.Get(CType(_container, VGARTable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, VGARTable).DATUMÄN3Column, value)
                    End Set
                End Property

                Public Property USERÄN3 As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).USERÄN3Column, value)
                    End Set
                End Property

                Public Property DATUMZU As Date
                    Get
                        Return Me.Get(CType(_container, VGARTable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(CType(_container, VGARTable).DATUMZUColumn, value)
                    End Set
                End Property

                Public Property USERZU As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).USERZUColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Same String pattern as PKEY, over BEZEICHNUNGColumn.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property RABATTGRU As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).RABATTGRUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).RABATTGRUColumn, value)
                    End Set
                End Property

                Public Property TEXTERM As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).TEXTERMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).TEXTERMColumn, value)
                    End Set
                End Property

                Public Property SORTGRU As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).SORTGRUColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).SORTGRUColumn, value)
                    End Set
                End Property

                Public Property ANSCHLTXVW As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).ANSCHLTXVWColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).ANSCHLTXVWColumn, value)
                    End Set
                End Property

                Public Property UZPRÄFIX As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).UZPRÄFIXColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).UZPRÄFIXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The first Integer property. Like the other value-typed properties, its getter
                ''' returns an Integer value rather than a reference.
                ''' </summary>
                Public Property AKTSTBLATTDLG As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).AKTSTBLATTDLGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).AKTSTBLATTDLGColumn, value)
                    End Set
                End Property

                Public Property PAVISBLATTDLG As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).PAVISBLATTDLGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).PAVISBLATTDLGColumn, value)
                    End Set
                End Property

                Public Property FOBRDLG As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).FOBRDLGColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).FOBRDLGColumn, value)
                    End Set
                End Property

                Public Property UZSUFFIX As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).UZSUFFIXColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).UZSUFFIXColumn, value)
                    End Set
                End Property

                Public Property SSTVERKN As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).SSTVERKNColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).SSTVERKNColumn, value)
                    End Set
                End Property

                Public Property UZSUFFIXLD As String
                    Get
                        Return Me.Get(CType(_container, VGARTable).UZSUFFIXLDColumn)
                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, VGARTable).UZSUFFIXLDColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer property over VERPROBUNGAJColumn, declared and registered after the
                ''' UZSUFFIXLD String column.
                ''' </summary>
                Public Property VERPROBUNGAJ As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).VERPROBUNGAJColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).VERPROBUNGAJColumn, value)
                    End Set
                End Property

                Public Property SSTWENNNURDATUM As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).SSTWENNNURDATUMColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).SSTWENNNURDATUMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The last property, matching AKTYOPTVARTColumn, which is the last column declared
                ''' and the last one AddColumns registers. A new column would need a property here
                ''' following the same cast, Get and Set pattern.
                ''' </summary>
                Public Property AKTYOPTVART As Integer
                    Get
                        Return Me.Get(CType(_container, VGARTable).AKTYOPTVARTColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, VGARTable).AKTYOPTVARTColumn, value)
                    End Set
                End Property

            End Class

        End Class


    End Class

End Namespace
