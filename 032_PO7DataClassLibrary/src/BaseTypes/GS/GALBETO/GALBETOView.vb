Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.GS.GALBETO

    Partial Public Class GALBETOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each field pairs a column of this flat view with a source column of the GALBETO or
        ''' NEROWITH table. CreateColumns is the only code here that assigns them. The ReadOnly
        ''' properties further down hand them out to GALBETORowView and to any other caller.
        ''' </summary>
        Protected _GALBETO_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_BEZEICHNUNGPLURALColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' CLASS keeps a plain field name here because the view prefixes it as GALBETO_CLASS. Only
        ''' GALBETORow needs the bracketed [CLASS] form.
        ''' </summary>
        Protected _GALBETO_CLASSColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Five fields are typed Integer, Integer: CONTEXTTYPE, FIFULLLIST, HUMANREADABLEKEY,
        ''' KNDNOTNERO and PO5TAB. Their source columns in GALBETOTable are Integer too, so changing
        ''' one of these types means changing the field, the property, the CreateColumns call, the
        ''' table column and both row classes together.
        ''' </summary>
        Protected _GALBETO_CONTEXTTYPEColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _GALBETO_DBTABLENAMEColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_DOMAINColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_FIFULLLISTColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _GALBETO_HUMANREADABLEKEYColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _GALBETO_KNDNOTNEROColumn As Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' PKEY is exposed in the view like any other column, so GALBETORowView can read and
        ''' overwrite the master key through it.
        ''' </summary>
        Protected _GALBETO_PKEYColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_PO5TABColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _GALBETO_REFCONTEXTColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_SERVERPACKAGEColumn As Generic.ModelColumn(Of String, String)
        Protected _GALBETO_TABLENAMEColumn As Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The seven NEROWITH_ fields draw on the NEROWITH child table, not on GALBETO.
        ''' CreateColumns takes their source columns from the NEROWITHTable it finds under that
        ''' name.
        ''' </summary>
        Protected _NEROWITH_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUE1Column As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUE2Column As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _NEROWITH_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a fresh GALBETOTable, with its child tables and relations, each time it is called.
        ''' </summary>
        Public Sub New(ByVal document As GALBETODocument)
            ' The table is created inline and passed straight to the table overload, so the new
            ' view is the only holder of it in this code. Two views built from the same document
            ' therefore get two separate GALBETOTable instances, each with its own child tables
            ' and relations.
            Me.New(New GALBETOView.GALBETOTable(document))

        End Sub
        ''' <summary>
        ''' CreateColumns later casts _tables.Value("GALBETO") and _tables.Value("NEROWITH") to the
        ''' nested table types. Whatever mt brings into the base must therefore make both names
        ''' resolve to tables of those classes.
        ''' </summary>
        Public Sub New(ByVal mt As GALBETOView.GALBETOTable)
            MyBase.New("GALBETO", mt)

        End Sub

        ''' <summary>
        ''' View over the GALBETO rows reached from parentRow through relation. The next overload
        ''' differs only in taking a raw row instead of a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As GALBETORowView, relation As ModelRelation)
            MyBase.New("GALBETO", parentRow, relation)

        End Sub
        ''' <summary>
        ''' Same base call as the row-view overload above. All four constructors end up passing
        ''' "GALBETO" as the view name, the first one through the table overload.
        ''' </summary>
        Public Sub New(ByVal parentRow As GALBETOView.GALBETOTable.GALBETORow, relation As ModelRelation)
            MyBase.New("GALBETO", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Builds the flat columns of the view: one per GALBETO column plus the value columns of the
        ''' NEROWITH child. They are added in alphabetical order, not in the table's order. Both
        ''' "GALBETO" and "NEROWITH" must resolve to tables of these types. Otherwise the cast, or the
        ''' first access to a column of that table, throws.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Both tables are fetched and cast before the first column is built. A wrong type
            ' under either name therefore throws before Columns has changed at all, instead of
            ' leaving a half-filled view.
            Dim GALBETOTable As GALBETOView.GALBETOTable = CType(_tables.Value("GALBETO"), GALBETOView.GALBETOTable)
            Dim NEROWITHTable As GALBETOView.NEROWITHTable = CType(_tables.Value("NEROWITH"), GALBETOView.NEROWITHTable)

            ' Every view column is built from its view name and its source column, and the third
            ' argument is Nothing in every call here. Adding a column takes a field, a pair of
            ' lines here, a ReadOnly property below and a property on GALBETORowView.
            _GALBETO_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("GALBETO_BEZEICHNUNG", GALBETOTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_BEZEICHNUNGColumn)
            _GALBETO_BEZEICHNUNGPLURALColumn = New Generic.ModelColumn(Of String, String)("GALBETO_BEZEICHNUNGPLURAL", GALBETOTable.BEZEICHNUNGPLURALColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_BEZEICHNUNGPLURALColumn)
            _GALBETO_CLASSColumn = New Generic.ModelColumn(Of String, String)("GALBETO_CLASS", GALBETOTable.CLASSColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_CLASSColumn)
            ' Integer columns pass 0 as the last argument, where string columns pass Nothing.
            _GALBETO_CONTEXTTYPEColumn = New Generic.ModelColumn(Of Integer, Integer)("GALBETO_CONTEXTTYPE", GALBETOTable.CONTEXTTYPEColumn, Nothing, 0)
            Me.Columns.Add(_GALBETO_CONTEXTTYPEColumn)
            _GALBETO_DBTABLENAMEColumn = New Generic.ModelColumn(Of String, String)("GALBETO_DBTABLENAME", GALBETOTable.DBTABLENAMEColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_DBTABLENAMEColumn)
            _GALBETO_DOMAINColumn = New Generic.ModelColumn(Of String, String)("GALBETO_DOMAIN", GALBETOTable.DOMAINColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_DOMAINColumn)
            _GALBETO_FIFULLLISTColumn = New Generic.ModelColumn(Of Integer, Integer)("GALBETO_FIFULLLIST", GALBETOTable.FIFULLLISTColumn, Nothing, 0)
            Me.Columns.Add(_GALBETO_FIFULLLISTColumn)
            _GALBETO_HUMANREADABLEKEYColumn = New Generic.ModelColumn(Of Integer, Integer)("GALBETO_HUMANREADABLEKEY", GALBETOTable.HUMANREADABLEKEYColumn, Nothing, 0)
            Me.Columns.Add(_GALBETO_HUMANREADABLEKEYColumn)
            _GALBETO_KNDNOTNEROColumn = New Generic.ModelColumn(Of Integer, Integer)("GALBETO_KNDNOTNERO", GALBETOTable.KNDNOTNEROColumn, Nothing, 0)
            Me.Columns.Add(_GALBETO_KNDNOTNEROColumn)
            ' GALBETO_PKEY maps to PKEYColumn, the one GALBETOTable column created with IsPKey =
            ' True.
            _GALBETO_PKEYColumn = New Generic.ModelColumn(Of String, String)("GALBETO_PKEY", GALBETOTable.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_PKEYColumn)
            ' PO5TAB comes after PKEY here because this list is sorted by view name, while
            ' AddColumns puts PO5TAB fifth in the table.
            _GALBETO_PO5TABColumn = New Generic.ModelColumn(Of Integer, Integer)("GALBETO_PO5TAB", GALBETOTable.PO5TABColumn, Nothing, 0)
            Me.Columns.Add(_GALBETO_PO5TABColumn)
            _GALBETO_REFCONTEXTColumn = New Generic.ModelColumn(Of String, String)("GALBETO_REFCONTEXT", GALBETOTable.REFCONTEXTColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_REFCONTEXTColumn)
            _GALBETO_SERVERPACKAGEColumn = New Generic.ModelColumn(Of String, String)("GALBETO_SERVERPACKAGE", GALBETOTable.SERVERPACKAGEColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_SERVERPACKAGEColumn)
            ' TABLENAME is the last GALBETO column in this list. DBTABLENAME is a separate column
            ' that sorted earlier, and writing one never affects the other.
            _GALBETO_TABLENAMEColumn = New Generic.ModelColumn(Of String, String)("GALBETO_TABLENAME", GALBETOTable.TABLENAMEColumn, Nothing, Nothing)
            Me.Columns.Add(_GALBETO_TABLENAMEColumn)
            ' Only the value columns of NEROWITH are exposed, not PKEY, REFPKEY or IDX. The GALBETO_
            ' and NEROWITH_ prefixes keep names from the two tables apart.
            _NEROWITH_VALUEColumn = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUE", NEROWITHTable.VALUEColumn, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUEColumn)
            _NEROWITH_VALUE1Column = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUE1", NEROWITHTable.VALUE1Column, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUE1Column)
            _NEROWITH_VALUE2Column = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUE2", NEROWITHTable.VALUE2Column, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUE2Column)
            ' NEROWITH_VALUEDB follows VALUE2 because the NEROWITH names are sorted as well. That
            ' is not the order NEROWITHTable.AddColumns uses, where VALUEDB comes before VALUE1
            ' and VALUE2.
            _NEROWITH_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUEDB", NEROWITHTable.VALUEDBColumn, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUEDBColumn)
            _NEROWITH_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUEFIC", NEROWITHTable.VALUEFICColumn, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUEFICColumn)
            _NEROWITH_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUEINFOCONDPARAM", NEROWITHTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Me.Columns.Add(_NEROWITH_VALUEINFOCONDPARAMColumn)
            _NEROWITH_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("NEROWITH_VALUEQMODE", NEROWITHTable.VALUEQMODEColumn, Nothing, Nothing)
            ' This is the last column. No column from CNTXST01, SPECCLASSIDBER, USERDATAENIDBER or
            ' USERDATZUIDBER is added, so those children are reachable only through GALBETORow,
            ' not through this flat view.
            Me.Columns.Add(_NEROWITH_VALUEQMODEColumn)
        End Sub

        ''' <summary>
        ''' Returns Nothing until CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property GALBETO_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' Every accessor in this block is ReadOnly, so callers can use the column object but
        ''' cannot replace it. Only CreateColumns assigns the backing fields.
        ''' </summary>
        Public ReadOnly Property GALBETO_BEZEICHNUNGPLURALColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_BEZEICHNUNGPLURALColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_CLASSColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_CLASSColumn
            End Get
        End Property
        ''' <summary>
        ''' Typed Integer, Integer like its field. GALBETORowView.GALBETO_CONTEXTTYPE reads and
        ''' writes Integer values through this column.
        ''' </summary>
        Public ReadOnly Property GALBETO_CONTEXTTYPEColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _GALBETO_CONTEXTTYPEColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_DBTABLENAMEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_DBTABLENAMEColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_DOMAINColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_DOMAINColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_FIFULLLISTColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _GALBETO_FIFULLLISTColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_HUMANREADABLEKEYColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _GALBETO_HUMANREADABLEKEYColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_KNDNOTNEROColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _GALBETO_KNDNOTNEROColumn
            End Get
        End Property
        ''' <summary>
        ''' GALBETORowView.GALBETO_PKEY goes through this column, so a write there changes the value
        ''' the view maps onto PKEYColumn of the master table.
        ''' </summary>
        Public ReadOnly Property GALBETO_PKEYColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_PO5TABColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _GALBETO_PO5TABColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_REFCONTEXTColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_REFCONTEXTColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_SERVERPACKAGEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_SERVERPACKAGEColumn
            End Get
        End Property
        Public ReadOnly Property GALBETO_TABLENAMEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _GALBETO_TABLENAMEColumn
            End Get
        End Property
        ''' <summary>
        ''' This and the six accessors after it return columns whose source is the NEROWITH child
        ''' table, not the master.
        ''' </summary>
        Public ReadOnly Property NEROWITH_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property NEROWITH_VALUE1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property NEROWITH_VALUE2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUE2Column
            End Get
        End Property
        ''' <summary>
        ''' This returns the column that GALBETORowView.NEROWITH_VALUEDB reads and writes under the
        ''' display name "NEROWITH".
        ''' </summary>
        Public ReadOnly Property NEROWITH_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property NEROWITH_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property NEROWITH_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' This is the last accessor, and its field is the last one CreateColumns assigns.
        ''' </summary>
        Public ReadOnly Property NEROWITH_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _NEROWITH_VALUEQMODEColumn
            End Get
        End Property

#Region " Databound interface "
        ''' <summary>
        ''' The base passes in the raw row. A row that is not a GALBETORow makes CType throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' Me is passed along with the raw row. The GALBETORowView properties cast their
            ' _container back to GALBETOView, so this is the view they expect to sit in.
            Return New GALBETOView.GALBETORowView(Me, CType(innerRow, GALBETOView.GALBETOTable.GALBETORow))

        End Function
        ''' <summary>
        ''' RowType names the same class NewRow builds. If one of the two changes, the other must
        ''' follow, or code that relies on RowType sees a different class from the row views it
        ''' actually gets.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(GALBETOView.GALBETORowView)

            End Get
        End Property

#End Region ' Databound interface

#Region " GALBETOTable "
        ''' <summary>
        ''' Master table of context records. The document constructor adds five child tables, each
        ''' linked from PKEY to its REFPKEY, and GALBETORow exposes them.
        ''' </summary>
        Public Class GALBETOTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' PKEY is the only column created with IsPKey = True in either constructor.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGPLURALColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFCONTEXTColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' PO5TAB, CONTEXTTYPE, FIFULLLIST, HUMANREADABLEKEY and KNDNOTNERO are the Integer
            ''' columns; the other nine hold strings.
            ''' </summary>
            Public ReadOnly PO5TABColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly SERVERPACKAGEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly CLASSColumn As Generic.ModelColumn(Of String)
            Public ReadOnly TABLENAMEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly DOMAINColumn As Generic.ModelColumn(Of String)
            Public ReadOnly CONTEXTTYPEColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly FIFULLLISTColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly HUMANREADABLEKEYColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly DBTABLENAMEColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' KNDNOTNERO is the fourteenth and last field. The fourteen appear in the same order
            ''' in both constructors and in AddColumns.
            ''' </summary>
            Public ReadOnly KNDNOTNEROColumn As Generic.ModelColumn(Of Integer)


            ''' <summary>
            ''' This constructor builds columns only, with no child tables and no relations. Clone
            ''' uses it. The column fields are ReadOnly, so Visual Basic lets them be assigned only
            ''' in a constructor. That is why both constructors repeat the same list, and a new
            ''' column has to be added to both constructors and to AddColumns.
            ''' </summary>
            Protected Sub New()
                ' Only the table name goes to the base here, with no document, unlike the public
                ' constructor.
                MyBase.New("GALBETO")


                ' Each constructor creates fresh column objects, so a table made by Clone never
                ' shares column instances with the table it was cloned from.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                BEZEICHNUNGPLURALColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNGPLURAL")
                REFCONTEXTColumn = New Generic.ModelColumn(Of String)("REFCONTEXT")
                PO5TABColumn = New Generic.ModelColumn(Of Integer)("PO5TAB")
                SERVERPACKAGEColumn = New Generic.ModelColumn(Of String)("SERVERPACKAGE")
                CLASSColumn = New Generic.ModelColumn(Of String)("CLASS")
                TABLENAMEColumn = New Generic.ModelColumn(Of String)("TABLENAME")
                DOMAINColumn = New Generic.ModelColumn(Of String)("DOMAIN")
                CONTEXTTYPEColumn = New Generic.ModelColumn(Of Integer)("CONTEXTTYPE")
                FIFULLLISTColumn = New Generic.ModelColumn(Of Integer)("FIFULLLIST")
                HUMANREADABLEKEYColumn = New Generic.ModelColumn(Of Integer)("HUMANREADABLEKEY")
                DBTABLENAMEColumn = New Generic.ModelColumn(Of String)("DBTABLENAME")
                KNDNOTNEROColumn = New Generic.ModelColumn(Of Integer)("KNDNOTNERO")

                ' AddColumns must run after the assignments above, because it adds the fields, and
                ' any field not yet assigned would still be Nothing.
                Me.AddColumns()
                ' InitClass is the last step in both constructors. Here it runs after the columns
                ' exist; in the public constructor it also runs after the child tables and
                ' relations exist.
                Me.InitClass()
            End Sub

            Public Sub New(document As GALBETODocument)
                ' The document goes to the base. GALBETOView calls this constructor when it is
                ' built from a document.
                MyBase.New("GALBETO", document)


                ' These are the same fourteen assignments as in the protected constructor, and the
                ' two lists must stay identical.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                BEZEICHNUNGPLURALColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNGPLURAL")
                REFCONTEXTColumn = New Generic.ModelColumn(Of String)("REFCONTEXT")
                PO5TABColumn = New Generic.ModelColumn(Of Integer)("PO5TAB")
                SERVERPACKAGEColumn = New Generic.ModelColumn(Of String)("SERVERPACKAGE")
                CLASSColumn = New Generic.ModelColumn(Of String)("CLASS")
                TABLENAMEColumn = New Generic.ModelColumn(Of String)("TABLENAME")
                DOMAINColumn = New Generic.ModelColumn(Of String)("DOMAIN")
                CONTEXTTYPEColumn = New Generic.ModelColumn(Of Integer)("CONTEXTTYPE")
                FIFULLLISTColumn = New Generic.ModelColumn(Of Integer)("FIFULLLIST")
                HUMANREADABLEKEYColumn = New Generic.ModelColumn(Of Integer)("HUMANREADABLEKEY")
                DBTABLENAMEColumn = New Generic.ModelColumn(Of String)("DBTABLENAME")
                KNDNOTNEROColumn = New Generic.ModelColumn(Of Integer)("KNDNOTNERO")

                ' The columns must be registered before the relation calls below, which find the
                ' key with Me.Columns("PKEY").
                Me.AddColumns()
                ' The child tables must exist before the CreateRelation calls below, because
                ' Me("CNTXST01", "REFPKEY") and the others find them by name.
                Me.CreateChildTables()


                ' Each relation ties this table's PKEY to a child's REFPKEY. The row accessors on
                ' GALBETORow use the same pair for their index lookups.
                Me.CreateRelation("GALBETO_CNTXST01", Me.Columns("PKEY"), Me("CNTXST01", "REFPKEY"), True)
                ' Each relation name joins the parent and child table names with an underscore.
                ' The last argument is True in all five calls.
                Me.CreateRelation("GALBETO_SPECCLASSIDBER", Me.Columns("PKEY"), Me("SPECCLASSIDBER", "REFPKEY"), True)
                Me.CreateRelation("GALBETO_USERDATAENIDBER", Me.Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("GALBETO_USERDATZUIDBER", Me.Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
                ' The child names used here must equal the names the child tables pass to their
                ' base. NEROWITHTable, for example, passes "NEROWITH" in its parent-table
                ' constructor.
                Me.CreateRelation("GALBETO_NEROWITH", Me.Columns("PKEY"), Me("NEROWITH", "REFPKEY"), True)
                ' InitClass runs only once all five relations exist.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the parameterless constructor, so it starts with columns only
            ''' and none of the child tables or relations.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                ' A table with child tables and relations comes only from the document
                ' constructor. Code that needs the full structure must not rely on Clone.
                Return MyBase.InitClone(New GALBETOView.GALBETOTable())
            End Function

            ''' <summary>
            ''' This order is the table's column order. CreateColumns lists the same columns
            ''' alphabetically for the view.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY is added first here. In the view it sits in the middle instead, because
                ' CreateColumns sorts by name.
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.BEZEICHNUNGColumn)
                Columns.Add(Me.BEZEICHNUNGPLURALColumn)
                Columns.Add(Me.REFCONTEXTColumn)
                Columns.Add(Me.PO5TABColumn)
                Columns.Add(Me.SERVERPACKAGEColumn)
                Columns.Add(Me.CLASSColumn)
                Columns.Add(Me.TABLENAMEColumn)
                Columns.Add(Me.DOMAINColumn)
                Columns.Add(Me.CONTEXTTYPEColumn)
                Columns.Add(Me.FIFULLLISTColumn)
                Columns.Add(Me.HUMANREADABLEKEYColumn)
                Columns.Add(Me.DBTABLENAMEColumn)
                ' KNDNOTNERO is added last, which matches the field declarations.
                Columns.Add(Me.KNDNOTNEROColumn)
            End Sub

            ''' <summary>
            ''' The locals are never read. Each table is handed Me and later found by name through
            ''' GetSafeChildTableProperties and Me(name, column), so the constructor argument is the
            ''' only link to this table.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' CNTXST01Table and SPECCLASSIDBERTable are nested in other view classes, while
                ' the other three are nested in GALBETOView. An override must still create all
                ' five names, because the constructor relates to each of them right after this
                ' call.
                Dim CNTXST01Table As New CNTXST01View.CNTXST01Table(Me)
                ' This method is Overridable and is called from a constructor. An override
                ' therefore runs before the body of any derived constructor and cannot rely on
                ' fields that derived constructor sets.
                Dim SPECCLASSIDBERTable As New SPECCLASSIDBERView.SPECCLASSIDBERTable(Me)
                Dim USERDATAENIDBERTable As New GALBETOView.USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBERTable As New GALBETOView.USERDATZUIDBERTable(Me)
                ' NEROWITHTable needs no GALBETOView prefix because it is nested in the same class
                ' as this table.
                Dim NEROWITHTable As New NEROWITHTable(Me)
            End Sub


            ''' <summary>
            ''' Both arguments are ignored. The view is always built over this whole table through
            ''' the GALBETOTable constructor, without parentRow or parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New GALBETOView(Me)

            End Function


            ''' <summary>
            ''' A new master row starts with initialPrimaryKeyValue from the base class. The child
            ''' tables here use the row's RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                ' The same instance comes back, so NewRow hands over the GALBETORow it built with
                ' its key column already written.
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow builds and initializes a row but does not add it. The child accessors
                ' below follow the pattern NewRow, fill the keys, then AddRow, so a row enters its
                ' table's indexes with its keys already set.
                Return InitRow(New GALBETOView.GALBETOTable.GALBETORow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This is the row class NewRow constructs.
                    Return GetType(GALBETOView.GALBETOTable.GALBETORow)

                End Get
            End Property

            ''' <summary>
            ''' This table reports Master; the three nested child tables report Documents.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Master

                End Get
            End Property

            ''' <summary>
            ''' Typed access to one GALBETO row. Every property casts _container to GALBETOTable, so a
            ''' GALBETORow only works inside a GALBETOTable.
            ''' </summary>
            Public Class GALBETORow
                Inherits Data.ModelRow

                ''' <summary>
                ''' Only a GALBETOTable is accepted, which matches the cast that every property
                ''' makes on _container.
                ''' </summary>
                Public Sub New(ByVal table As GALBETOView.GALBETOTable)
                    MyBase.New(table)

                End Sub


                ''' <summary>
                ''' The child accessors below look up children by this value and copy it into
                ''' REFPKEY when they create a row. Nothing in this class updates the REFPKEY of
                ''' existing children when PKEY changes.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' Each getter and setter resolves its column through the table on every
                        ' call, so the row keeps no column references of its own.
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' BEZEICHNUNG appears in the flat view as GALBETO_BEZEICHNUNG.
                ''' </summary>
                Public Property BEZEICHNUNG As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).BEZEICHNUNGColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).BEZEICHNUNGColumn, Value)
                    End Set
                End Property
                Public Property BEZEICHNUNGPLURAL As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).BEZEICHNUNGPLURALColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).BEZEICHNUNGPLURALColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' REFCONTEXT is a plain string column. No relation or index in this file uses it;
                ''' the relations join PKEY to the children's REFPKEY only.
                ''' </summary>
                Public Property REFCONTEXT As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).REFCONTEXTColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).REFCONTEXTColumn, Value)
                    End Set
                End Property
                Public Property PO5TAB As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).PO5TABColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).PO5TABColumn, Value)
                    End Set
                End Property
                Public Property SERVERPACKAGE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).SERVERPACKAGEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).SERVERPACKAGEColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' CLASS is bracketed because Class is a Visual Basic keyword.
                ''' </summary>
                Public Property [CLASS] As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).CLASSColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).CLASSColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' TABLENAME and DBTABLENAME are separate columns, and setting one leaves the other
                ''' unchanged.
                ''' </summary>
                Public Property TABLENAME As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).TABLENAMEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).TABLENAMEColumn, Value)
                    End Set
                End Property
                Public Property DOMAIN As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).DOMAINColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).DOMAINColumn, Value)
                    End Set
                End Property
                Public Property CONTEXTTYPE As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).CONTEXTTYPEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).CONTEXTTYPEColumn, Value)
                    End Set
                End Property
                Public Property FIFULLLIST As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).FIFULLLISTColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).FIFULLLISTColumn, Value)
                    End Set
                End Property
                Public Property HUMANREADABLEKEY As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).HUMANREADABLEKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).HUMANREADABLEKEYColumn, Value)
                    End Set
                End Property
                Public Property DBTABLENAME As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).DBTABLENAMEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).DBTABLENAMEColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' This is the last property backed by a column of this row. The properties after
                ''' it reach rows in the child tables instead.
                ''' </summary>
                Public Property KNDNOTNERO As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.GALBETOTable).KNDNOTNEROColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.GALBETOTable).KNDNOTNEROColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child at position rowIndex among the CNTXST01 rows whose REFPKEY
                ''' equals this record's PKEY. With ensureRow False, a missing position yields
                ''' Nothing. With ensureRow True, rows are appended until the position exists, so
                ''' one read can add several rows.
                ''' </summary>
                Public ReadOnly Property CNTXST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As CNTXST01View.CNTXST01Table.CNTXST01Row
                    Get
                        ' The type argument must match the class CreateChildTables used for that
                        ' name, here CNTXST01View.CNTXST01Table. The string must match the name
                        ' that table gave its base.
                        Dim table = GetSafeChildTableProperties(Of CNTXST01View.CNTXST01Table)("CNTXST01")
                        Dim result As CNTXST01View.CNTXST01Table.CNTXST01Row
                        ' This rows collection is fetched once, before the loop. The Do loop ends
                        ' only because table.AddRow makes each new row appear in this same
                        ' collection. A snapshot copy would keep rows.Count fixed, and the loop
                        ' would never stop.
                        Dim rows = table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY)
                        ' A negative rowIndex also takes this branch, because Count is never below
                        ' zero, and goes straight into rows(rowIndex).
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), CNTXST01View.CNTXST01Table.CNTXST01Row)
                        ElseIf ensureRow Then
                            ' Example: with no rows yet and rowIndex = 2, this adds three rows
                            ' with IDX 0, 1 and 2 and returns the last one. The body runs at least
                            ' once, which fits because this branch is reached only when rows.Count
                            ' <= rowIndex.
                            Do
                                result = CType(table.NewRow, CNTXST01View.CNTXST01Table.CNTXST01Row)
                                ' The GUID in "N" format (32 hex digits, no hyphens) replaces
                                ' whatever key NewRow put there.
                                result.PKEY = System.Guid.NewGuid().ToString("N")
                                ' REFPKEY is the column the index groups on. Setting it before
                                ' AddRow is what puts the new row into the group that rows holds,
                                ' and the loop condition depends on that.
                                result.REFPKEY = Me.PKEY
                                ' IDX takes the count before AddRow, so the third child appended
                                ' gets IDX 2. It records the position at creation, and nothing
                                ' here renumbers rows later.
                                result.IDX = rows.Count
                                table.AddRow(result)

                            Loop While rows.Count <= rowIndex
                        Else
                            ' With ensureRow False nothing is created, so callers must be ready
                            ' for Nothing.
                            result = Nothing
                        End If
                        ' An existing row is returned by its position in rows. Its IDX is not
                        ' compared with rowIndex, so the two can differ for rows that were added
                        ' by other code.
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' Never creates rows. It yields nothing when this record has no CNTXST01 children.
                ''' </summary>
                Public ReadOnly Property CNTXST01_Rows As IEnumerable(Of CNTXST01View.CNTXST01Table.CNTXST01Row)
                    Get
                        ' This uses the same REFPKEY index as CNTXST01_Row. The sequence therefore
                        ' follows the order that rowIndex counts in, and it is empty when this
                        ' record has no children.
                        Dim table = GetSafeChildTableProperties(Of CNTXST01View.CNTXST01Table)("CNTXST01")
                        Return table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of CNTXST01View.CNTXST01Table.CNTXST01Row)

                    End Get
                End Property


                ''' <summary>
                ''' This overload counts every SPECCLASSIDBER child of this record, whatever its
                ''' IDDB, because it uses the single-column REFPKEY index. Positions here can differ
                ''' from positions in the id overload.
                ''' </summary>
                Public ReadOnly Property SPECCLASSIDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow
                    Get
                        ' As for CNTXST01, the type argument must match the class
                        ' CreateChildTables created under this name.
                        Dim table = GetSafeChildTableProperties(Of SPECCLASSIDBERView.SPECCLASSIDBERTable)("SPECCLASSIDBER")
                        Dim result As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow
                        Dim rows = table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY)
                        ' Same padding as CNTXST01_Row. Rows added by this overload get no IDDB.
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                result = CType(table.NewRow, SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                                result.PKEY = System.Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                result.IDX = rows.Count
                                table.AddRow(result)

                            Loop While rows.Count <= rowIndex
                        Else
                            result = Nothing
                        End If
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' Example: a record has two rows for id "A" and skipRows = 3, so the loop runs. It
                ''' adds a row with IDX 2 and then one with IDX 3, stops because four rows now
                ''' match, and returns the one with IDX 3.
                ''' </summary>
                Public ReadOnly Property SPECCLASSIDBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow
                    Get
                        Dim table = GetSafeChildTableProperties(Of SPECCLASSIDBERView.SPECCLASSIDBERTable)("SPECCLASSIDBER")
                        Dim result As SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow
                        ' The lookup uses a two-column index on REFPKEY and IDDB, so only this
                        ' record's rows carrying exactly this id are counted. skipRows picks the
                        ' nth such row when an id occurs more than once; 0 takes the first.
                        Dim rows = table.IndexContainer.GetIndex(list:={table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id)
                        ' As in the rowIndex overload, a negative skipRows always passes this test
                        ' and goes to rows(skipRows).
                        If rows.Count > skipRows Then
                            result = CType(rows(skipRows), SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                        ElseIf ensureRow Then
                            Do
                                result = CType(table.NewRow, SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                                result.PKEY = System.Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX here counts only rows with the same id. It is a position
                                ' within that id, not among all SPECCLASSIDBER children of this
                                ' record. A row made here can share an IDX with one made by the
                                ' rowIndex overload.
                                result.IDX = rows.Count
                                ' IDDB is set before AddRow so the new row falls into the group
                                ' that rows holds for this id. The loop condition depends on that
                                ' group growing.
                                result.IDDB = id
                                table.AddRow(result)

                            Loop While rows.Count <= skipRows
                        Else
                            result = Nothing
                        End If
                        ' Unlike rows padded by the rowIndex overload, every row created here
                        ' carries IDDB = id, so later id lookups find it again.
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' All SPECCLASSIDBER children of this record, whatever their id. Never creates
                ''' rows.
                ''' </summary>
                Public ReadOnly Property SPECCLASSIDBER_Rows As IEnumerable(Of SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                    Get
                        Dim table = GetSafeChildTableProperties(Of SPECCLASSIDBERView.SPECCLASSIDBERTable)("SPECCLASSIDBER")
                        ' The one-column index is used, so rows with any IDDB are returned,
                        ' including rows that were padded without one.
                        Return table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)

                    End Get
                End Property
                ''' <summary>
                ''' Only the children whose IDDB equals id, through the two-column index. Never
                ''' creates rows.
                ''' </summary>
                Public ReadOnly Property SPECCLASSIDBER_Rows(ByVal id As String) As IEnumerable(Of SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)
                    Get
                        Dim table = GetSafeChildTableProperties(Of SPECCLASSIDBERView.SPECCLASSIDBERTable)("SPECCLASSIDBER")
                        ' A record with no rows for this id yields an empty sequence, and nothing
                        ' is created.
                        Return table.IndexContainer.GetIndex(list:={table.REFPKEYColumn, table.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of SPECCLASSIDBERView.SPECCLASSIDBERTable.SPECCLASSIDBERRow)

                    End Get
                End Property
                ''' <summary>
                ''' Index-based access to IDDB of the nth child. Reading never creates rows and
                ''' yields Nothing past the end. Writing first creates rows up to index. The
                ''' id-based overloads select rows by IDDB, so changing it here changes which id the
                ''' row answers to.
                ''' </summary>
                Public Property SPECCLASSId(ByVal index As Integer) As String
                    Get
                        ' The ?. operator yields Nothing both when the row is missing and when its
                        ' IDDB is Nothing, so the caller cannot tell the two cases apart.
                        Return SPECCLASSIDBER_Row(index, False)?.IDDB

                    End Get
                    Set
                        ' Example: with no children and index 1, the setter adds rows with IDX 0
                        ' and 1 and writes Value into IDDB of the second row. The first row keeps
                        ' no IDDB.
                        SPECCLASSIDBER_Row(index, True).IDDB = Value

                    End Set
                End Property
                ''' <summary>
                ''' Reads or writes VALUEDB of the skipRows-th child carrying this id. The getter
                ''' returns Nothing when there is no such row. The setter creates the row first,
                ''' even when Value is Nothing, so assigning Nothing still leaves a row behind.
                ''' </summary>
                Public Property SPECCLASSEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
                    Get
                        ' A getter has no Value parameter, so the local named value stands for the
                        ' row found, not for the property value.
                        Dim value = SPECCLASSIDBER_Row(id, False, skipRows)
                        If (value IsNot Nothing) Then
                            Return value.VALUEDB
                        Else
                            Return Nothing
                        End If

                    End Get
                    Set
                        ' Example: with no rows for id "A" and skipRows = 1, this creates two rows
                        ' with IDDB "A" and IDX 0 and 1. It then writes Value into VALUEDB of the
                        ' second row.
                        SPECCLASSIDBER_Row(id, True, skipRows).VALUEDB = Value

                    End Set
                End Property
                ''' <summary>
                ''' Same as the id overload but by position. The setter pads with new rows up to
                ''' index, and those rows have no IDDB.
                ''' </summary>
                Public Property SPECCLASSEl(ByVal index As Integer) As String
                    Get
                        ' Positions here count all children, so this can read a row that has IDDB
                        ' set. The id overload can reach the same row.
                        Dim value = SPECCLASSIDBER_Row(index, False)
                        If (value IsNot Nothing) Then
                            Return value.VALUEDB
                        Else
                            Return Nothing
                        End If

                    End Get
                    Set
                        ' Example: one child exists and index is 2. Two rows are added with IDX 1
                        ' and 2, and only the last one gets Value in VALUEDB.
                        SPECCLASSIDBER_Row(index, True).VALUEDB = Value

                    End Set
                End Property
                ''' <summary>
                ''' Unlike the indexed accessors, this getter always returns a row. When this record
                ''' has no USERDATAENIDBER row yet, it creates one on the spot. Just reading
                ''' LastModifiedBy or LastModifiedBy_DESC therefore adds a row. When several rows
                ''' match, only the first is used, and IDX is left at its default.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim table = GetSafeChildTableProperties(Of USERDATAENIDBERTable)("USERDATAENIDBER")
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' The index lookup goes by the current PKEY. If this record's PKEY changes
                        ' after the child exists, the child is no longer found here and the next
                        ' read creates another one.
                        Dim rows = table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY)
                        ' Only rows(0) is ever used, so extra matching rows are ignored.
                        If rows.Count > 0 Then
                            result = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' The new row starts with the key InitRow gives it, and the GUID line
                            ' below replaces that key. IDX, IDDB and the VALUE columns stay as
                            ' NewRow left them.
                            result = CType(table.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            ' After AddRow, later calls find this row as rows(0). Repeated reads
                            ' therefore create at most one child, as long as PKEY stays the same.
                            table.AddRow(result)

                        End If
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' VALUEDB holds the value, and VALUE is what LastModifiedBy_DESC returns. Both
                ''' come from the USERDATAENIDBER child, which is created on first access.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        ' Reading creates the child when it is missing, so even a read-only pass
                        ' over many records can grow the USERDATAENIDBER table.
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim childRow = Me.USERDATAENIDBER_Row
                        ' A value is written only when Common.CommonFunctions.Compare.String
                        ' treats it as different. VALUE is then overwritten with the raw value as
                        ' well, replacing any description held there. An equal value leaves both
                        ' columns untouched.
                        If (Not Common.CommonFunctions.Compare.String(childRow.VALUEDB, Value)) Then
                            childRow.VALUEDB = Value
                            childRow.VALUE = Value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' This also creates the child when none exists. It returns VALUE, which the
                ''' LastModifiedBy setter overwrites with the raw value on every change.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create as USERDATAENIDBER_Row, run against the USERDATZUIDBER
                ''' table and its REFPKEY index.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim table = GetSafeChildTableProperties(Of USERDATZUIDBERTable)("USERDATZUIDBER")
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                        Dim rows = table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > 0 Then
                            result = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' Only PKEY and REFPKEY are set before AddRow, so IDX keeps its
                            ' default.
                            result = CType(table.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            table.AddRow(result)

                        End If
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' Same pattern as LastModifiedBy, backed by the USERDATZUIDBER child. Reading it
                ''' creates that child when none exists.
                ''' </summary>
                Public Property Author As String
                    Get
                        ' Reading Author for a record with no such child adds one, just as
                        ' LastModifiedBy does for its own table.
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set
                        Dim childRow = Me.USERDATZUIDBER_Row
                        ' This uses the same comparison as LastModifiedBy, so setting an unchanged
                        ' value writes nothing.
                        If (Not Common.CommonFunctions.Compare.String(childRow.VALUEDB, Value)) Then
                            childRow.VALUEDB = Value
                            childRow.VALUE = Value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' This returns VALUE. VALUE can differ from Author when it was written through
                ''' USERDATZUIDBER_Row directly and not through the Author setter.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same create-on-read behaviour as USERDATAENIDBER_Row, so reading NEROWITH or
                ''' NEROWITH_DESC adds a row when none exists.
                ''' </summary>
                Public ReadOnly Property NEROWITH_Row As NEROWITHTable.NEROWITHRow
                    Get
                        Dim table = GetSafeChildTableProperties(Of NEROWITHTable)("NEROWITH")
                        Dim result As NEROWITHTable.NEROWITHRow
                        ' Only the REFPKEY index is consulted, and IDX plays no part in which
                        ' NEROWITH row is chosen.
                        Dim rows = table.IndexContainer.GetIndex(list:=table.REFPKEYColumn).Rows(PKEY)
                        If rows.Count > 0 Then
                            result = CType(rows(0), NEROWITHTable.NEROWITHRow)
                        Else
                            result = CType(table.NewRow, NEROWITHTable.NEROWITHRow)
                            result.PKEY = System.Guid.NewGuid().ToString("N")
                            result.REFPKEY = Me.PKEY
                            table.AddRow(result)

                        End If
                        Return result

                    End Get
                End Property
                ''' <summary>
                ''' VALUEDB is the value and VALUE the description returned by NEROWITH_DESC.
                ''' </summary>
                Public Property NEROWITH As String
                    Get
                        ' Reading creates the child when it is missing, like LastModifiedBy and
                        ' Author.
                        Return Me.NEROWITH_Row.VALUEDB
                    End Get
                    Set
                        Dim childRow = Me.NEROWITH_Row
                        ' This uses the same comparison as the other setters, so setting an
                        ' unchanged value keeps VALUE, VALUE1 and VALUE2 as they are.
                        If (Not Common.CommonFunctions.Compare.String(childRow.VALUEDB, Value)) Then
                            childRow.VALUEDB = Value
                            childRow.VALUE = Value
                            ' A changed value also clears VALUE1 and VALUE2. These are the columns
                            ' NEROWITHTable.AddColumns tags "GALBETO" and "QMODE". Nothing here fills
                            ' them again.
                            childRow.VALUE1 = Nothing
                            childRow.VALUE2 = Nothing
                        End If
                    End Set
                End Property
                Public ReadOnly Property NEROWITH_DESC As String
                    Get
                        ' This returns VALUE, which the NEROWITH setter sets to the raw value on
                        ' every change.
                        Return Me.NEROWITH_Row.VALUE
                    End Get
                End Property
            End Class
        End Class 'GALBETOTable
#End Region ' GALBETOTable

#Region " USERDATAENIDBERTable "
        ''' <summary>
        ''' Child table read through GALBETORow.USERDATAENIDBER_Row and LastModifiedBy. It has the same
        ''' column layout as USERDATZUIDBERTable.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' ID and VALUE each come with FIC, QMODE, INFOCONDPARAM and DB variants. Through
            ''' GALBETORow, only VALUE and VALUEDB are written.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning GALBETO row. GALBETORow finds children through
            ''' an index on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' USERDATAENIDBER_Row never sets IDX, so rows created there keep its default.
            ''' </summary>
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' Nothing in this file reads or writes ID, IDFIC, IDQMODE, IDINFOCONDPARAM or IDDB of
            ''' this table.
            ''' </summary>
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Columns only, for Clone. The ReadOnly fields force the column list to be repeated in
            ''' both constructors.
            ''' </summary>
            Protected Sub New()
                ' Only the name goes to the base here, while the public constructor also passes
                ' the parent table.
                MyBase.New("USERDATAENIDBER")


                ' These are the same thirteen column fields as in the public constructor, in the
                ' same order.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(parentTable As GALBETOView.GALBETOTable)
                ' The parent table is passed to the base. GALBETOTable.CreateChildTables builds
                ' this table this way with Me as the parent.
                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                ' The columns go in before InitClass, the same order GALBETOTable uses.
                Me.AddColumns()

                Me.InitClass()
            End Sub


            ''' <summary>
            ''' The copy comes from the protected constructor, so it is built without a parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New GALBETOView.USERDATAENIDBERTable())
            End Function

            ''' <summary>
            ''' The columns are added in the order of the field declarations, and that order is the
            ''' table's column order.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.IDColumn)
                Columns.Add(Me.IDFICColumn)
                Columns.Add(Me.IDQMODEColumn)
                Columns.Add(Me.IDINFOCONDPARAMColumn)
                Columns.Add(Me.IDDBColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' The key starts as the row's RowIdentifier. USERDATAENIDBER_Row replaces it with a
            ''' GUID string before it adds the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' NewRow only builds and initializes the row. Adding it is left to the caller, as
            ''' GALBETORow does.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New GALBETOView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            ''' <summary>
            ''' This is the row class NewRow constructs.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GALBETOView.USERDATAENIDBERTable.USERDATAENIDBERRow)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Documents

                End Get
            End Property

            ''' <summary>
            ''' Typed access to one USERDATAENIDBER row. Every property casts _container to
            ''' USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As GALBETOView.USERDATAENIDBERTable)
                    MyBase.New(table)

                End Sub


                ''' <summary>
                ''' PKEY of the child, which is a GUID string when the row was created through
                ''' GALBETORow.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' The master's accessors match this against their own PKEY. A row whose REFPKEY no
                ''' longer matches is no longer found by that master.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what LastModifiedBy_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what LastModifiedBy returns and what its setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class 'USERDATAENIDBERTable
#End Region ' USERDATAENIDBERTable

#Region " USERDATZUIDBERTable "
        ''' <summary>
        ''' Child table read through GALBETORow.USERDATZUIDBER_Row and Author. It has the same column
        ''' layout as USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' The field list matches USERDATAENIDBERTable column for column. The two tables differ
            ''' only in name and in which GALBETORow accessors use them.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Columns only, for Clone. The ReadOnly fields force the column list to be repeated in
            ''' both constructors.
            ''' </summary>
            Protected Sub New()
                ' Name-only base call, which gives the columns-only form that Clone uses.
                MyBase.New("USERDATZUIDBER")


                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(parentTable As GALBETOView.GALBETOTable)
                ' GALBETOTable.CreateChildTables creates this table with itself as parentTable.
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                IDColumn = New Generic.ModelColumn(Of String)("ID")
                IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New Generic.ModelColumn(Of String)("IDDB")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")

                ' The columns are registered before InitClass, as in the other constructor.
                Me.AddColumns()

                Me.InitClass()
            End Sub


            Public Overrides Function Clone() As Data.ModelTable
                ' The copy has no parent table because it comes from the protected constructor.
                Return MyBase.InitClone(New GALBETOView.USERDATZUIDBERTable())
            End Function

            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.IDColumn)
                Columns.Add(Me.IDFICColumn)
                Columns.Add(Me.IDQMODEColumn)
                Columns.Add(Me.IDINFOCONDPARAMColumn)
                Columns.Add(Me.IDDBColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                ' The RowIdentifier key lasts only until USERDATZUIDBER_Row assigns a GUID string.
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow builds and initializes the row without adding it.
                Return InitRow(New GALBETOView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(GALBETOView.USERDATZUIDBERTable.USERDATZUIDBERRow)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Documents

                End Get
            End Property

            ''' <summary>
            ''' Typed access to one USERDATZUIDBER row. Every property casts _container to
            ''' USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As GALBETOView.USERDATZUIDBERTable)
                    MyBase.New(table)

                End Sub


                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY links the row to the master's PKEY, and Author uses the first row where
                ''' they match.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE backs Author_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB backs Author and is what its setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
            End Class
        End Class 'USERDATZUIDBERTable
#End Region ' USERDATZUIDBERTable

#Region " NEROWITHTable "
        ''' <summary>
        ''' Child table behind GALBETORow.NEROWITH. Unlike the other two it has no ID columns, and it
        ''' adds VALUE1 and VALUE2.
        ''' </summary>
        Public Class NEROWITHTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' Ten column fields in all. PKEY, REFPKEY and IDX play the same roles as in the other
            ''' child tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUE1 and VALUE2 are the only columns of this table that get a ColFunction entry.
            ''' They are also the ones GALBETORow.NEROWITH clears.
            ''' </summary>
            Public ReadOnly VALUE1Column As Generic.ModelColumn(Of String)
            Public ReadOnly VALUE2Column As Generic.ModelColumn(Of String)


            ''' <summary>
            ''' Columns only, for Clone. The ReadOnly fields force the column list to be repeated in
            ''' both constructors.
            ''' </summary>
            Protected Sub New()
                ' Name-only base call, which gives the columns-only form that Clone uses.
                MyBase.New("NEROWITH")


                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(parentTable As GALBETOView.GALBETOTable)
                ' Passes the parent table. CreateChildTables calls this constructor with the
                ' master table.
                MyBase.New("NEROWITH", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
                VALUE1Column = New Generic.ModelColumn(Of String)("VALUE1")
                VALUE2Column = New Generic.ModelColumn(Of String)("VALUE2")

                ' AddColumns also sets the ColFunction tags, so the tags already exist when
                ' InitClass runs.
                Me.AddColumns()

                Me.InitClass()
            End Sub


            Public Overrides Function Clone() As Data.ModelTable
                Return MyBase.InitClone(New GALBETOView.NEROWITHTable())
            End Function

            ''' <summary>
            ''' Same order as the field declarations, with VALUE1 and VALUE2 last.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(Me.PKEYColumn)
                Columns.Add(Me.REFPKEYColumn)
                Columns.Add(Me.IDXColumn)
                Columns.Add(Me.VALUEColumn)
                Columns.Add(Me.VALUEFICColumn)
                Columns.Add(Me.VALUEQMODEColumn)
                Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Columns.Add(Me.VALUEDBColumn)
                Columns.Add(Me.VALUE1Column)
                ' Each tag is set right after its column is added. Both constructors and Clone go
                ' through AddColumns, so every NEROWITHTable carries the tags. These two columns
                ' are the ones the NEROWITH setter on GALBETORow clears.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(Me.VALUE2Column)
                ' The tag is set after the column is in Columns, just as VALUE1 is above.
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' Child keys start as the row's RowIdentifier. The accessors on GALBETORow overwrite this
            ''' with a GUID string right after NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' NewRow builds and initializes the row. NEROWITH_Row then sets PKEY and REFPKEY
                ' before it calls AddRow.
                Return InitRow(New GALBETOView.NEROWITHTable.NEROWITHRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' This is the row class NewRow constructs.
                    Return GetType(GALBETOView.NEROWITHTable.NEROWITHRow)

                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Documents

                End Get
            End Property

            ''' <summary>
            ''' Typed access to one NEROWITH row. Every property casts _container to NEROWITHTable.
            ''' </summary>
            Public Class NEROWITHRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As GALBETOView.NEROWITHTable)
                    MyBase.New(table)

                End Sub


                Public Property PKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).PKEYColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY is matched against the master's PKEY, and NEROWITH_Row uses the first
                ''' match.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).IDXColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is returned by GALBETORow.NEROWITH_DESC and is shown as "NEROWITH_DESC" in
                ''' GALBETORowView.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUEColumn, Value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value GALBETORow.NEROWITH reads and compares.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUEDBColumn, Value)
                    End Set
                End Property
                ''' <summary>
                ''' AddColumns tags this column "GALBETO", and GALBETORow.NEROWITH sets it to
                ''' Nothing whenever its value changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUE1Column)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUE1Column, Value)
                    End Set
                End Property
                ''' <summary>
                ''' AddColumns tags this column "QMODE", and the same NEROWITH setter clears it.
                ''' </summary>
                Public Property VALUE2 As String
                    Get
                        Return Me.Get(CType(_container, GALBETOView.NEROWITHTable).VALUE2Column)
                    End Get
                    Set
                        Me.Set(CType(_container, GALBETOView.NEROWITHTable).VALUE2Column, Value)
                    End Set
                End Property
            End Class
        End Class 'NEROWITHTable
#End Region ' NEROWITHTable


        Partial Public Class GALBETORowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName sets the header that System.ComponentModel-based grids show, here the
            ''' bare column name without the GALBETO_ prefix. Each property casts _container to
            ''' GALBETOView, so a GALBETORowView only works inside a GALBETOView.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property GALBETO_BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_BEZEICHNUNGColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_BEZEICHNUNGColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Each DisplayName in this group drops the GALBETO_ prefix, so the headers match the
            ''' column names of GALBETOTable.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNGPLURAL")>
            Public Property GALBETO_BEZEICHNUNGPLURAL As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_BEZEICHNUNGPLURALColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_BEZEICHNUNGPLURALColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("CLASS")>
            Public Property GALBETO_CLASS As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_CLASSColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_CLASSColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("CONTEXTTYPE")>
            Public Property GALBETO_CONTEXTTYPE As Integer
                Get
                    ' This is Integer-valued like its view column, which CreateColumns built with
                    ' 0 as the last argument.
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_CONTEXTTYPEColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_CONTEXTTYPEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DBTABLENAME")>
            Public Property GALBETO_DBTABLENAME As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_DBTABLENAMEColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_DBTABLENAMEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("DOMAIN")>
            Public Property GALBETO_DOMAIN As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_DOMAINColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_DOMAINColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("FIFULLLIST")>
            Public Property GALBETO_FIFULLLIST As Integer
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_FIFULLLISTColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_FIFULLLISTColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("HUMANREADABLEKEY")>
            Public Property GALBETO_HUMANREADABLEKEY As Integer
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_HUMANREADABLEKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_HUMANREADABLEKEYColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("KNDNOTNERO")>
            Public Property GALBETO_KNDNOTNERO As Integer
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_KNDNOTNEROColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_KNDNOTNEROColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PKEY")>
            Public Property GALBETO_PKEY As String
                Get
                    ' The master key can be written here. Nothing in this setter touches the
                    ' REFPKEY of any child row.
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_PKEYColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_PKEYColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PO5TAB")>
            Public Property GALBETO_PO5TAB As Integer
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_PO5TABColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_PO5TABColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("REFCONTEXT")>
            Public Property GALBETO_REFCONTEXT As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_REFCONTEXTColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_REFCONTEXTColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("SERVERPACKAGE")>
            Public Property GALBETO_SERVERPACKAGE As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_SERVERPACKAGEColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_SERVERPACKAGEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("TABLENAME")>
            Public Property GALBETO_TABLENAME As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).GALBETO_TABLENAMEColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).GALBETO_TABLENAMEColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' The display names of this property and NEROWITH_VALUEDB do not follow the property
            ''' names. VALUE shows as "NEROWITH_DESC" and VALUEDB as "NEROWITH", matching
            ''' GALBETORow.NEROWITH_DESC and GALBETORow.NEROWITH.
            ''' </summary>
            <System.ComponentModel.DisplayName("NEROWITH_DESC")>
            Public Property NEROWITH_VALUE As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUEColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEROWITH_VALUE1")>
            Public Property NEROWITH_VALUE1 As String
                Get
                    ' VALUE1 is the column tagged "GALBETO". GALBETORow.NEROWITH clears it on a
                    ' change, but writing NEROWITH_VALUEDB through this row view does not.
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUE1Column)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUE1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEROWITH_VALUE2")>
            Public Property NEROWITH_VALUE2 As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUE2Column)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUE2Column, Value)
                End Set
            End Property
            ''' <summary>
            ''' Shown as "NEROWITH" because VALUEDB is what GALBETORow.NEROWITH reads and writes.
            ''' </summary>
            <System.ComponentModel.DisplayName("NEROWITH")>
            Public Property NEROWITH_VALUEDB As String
                Get
                    ' This setter writes VALUEDB only. Unlike GALBETORow.NEROWITH, it does not
                    ' compare values, copy into VALUE or clear VALUE1 and VALUE2.
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUEDBColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUEDBColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEROWITH_VALUEFIC")>
            Public Property NEROWITH_VALUEFIC As String
                Get
                    ' The remaining NEROWITH_ properties keep their own names as display names.
                    ' Only VALUE and VALUEDB are shown under different names.
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUEFICColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUEFICColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEROWITH_VALUEINFOCONDPARAM")>
            Public Property NEROWITH_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("NEROWITH_VALUEQMODE")>
            Public Property NEROWITH_VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, GALBETOView).NEROWITH_VALUEQMODEColumn)
                End Get
                Set
                    ' This is the last property, and its column is the last one CreateColumns
                    ' adds.
                    Me.Set(CType(_container, GALBETOView).NEROWITH_VALUEQMODEColumn, Value)
                End Set
            End Property

        End Class 'GALBETORowView

    End Class

End Namespace
