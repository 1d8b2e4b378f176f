' Defines the typed data model for FILTCTRL records: a base table with five columns, two child
' tables of identical thirteen-column shape, and a view that exposes the base columns again under
' FILTCTRL_-prefixed names. Building the view from a document creates the base table. That table
' in turn creates both child tables and relates its PKEY to each child's REFPKEY. Each base row
' reaches one child row per child table through USERDATAENIDBER_Row and USERDATZUIDBER_Row, which
' add a child row on first read if none matches. LastModifiedBy and Author store their text in
' those child rows' VALUEDB and VALUE columns. Row views wrap table rows and read and write
' through the view's column objects.
Namespace BaseTypes.PS.FILTCTRL
    '''<summary>
    '''Class for view on FILTCTRL
    '''</summary>
    Public Class FILTCTRLView
        Inherits ObroFen.Data.Specialized.ModelView

        #Region "generated code"
        '''<summary>
        '''Class for tableview element of table FILTCTRL
        '''</summary>
        Public Class FILTCTRLTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "column definitions"
            '''<summary>
            '''Modelcolumn for FILTCTRL
            '''</summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '''<summary>
            '''Modelcolumn for FILTCTRL
            '''</summary>
            Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            '''<summary>
            '''Modelcolumn for FILTCTRL
            '''</summary>
            Public ReadOnly XAMLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("XAML", Nothing)
            '''<summary>
            '''Modelcolumn for FILTCTRL
            '''</summary>
            Public ReadOnly COPYMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE", 0)
            '''<summary>
            '''Modelcolumn for FILTCTRL
            '''</summary>
            Public ReadOnly DOMAINRESTRICTIONColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
            #End Region

            #Region "constructors"
            '''<summary>
            '''Constructor with no parameters.Used as inner methods are not accessible otherwise 
            '''</summary>
            Protected Sub New()
                ' Bare construction path: only the table name goes to the base, with no document,
                ' so no child tables or relations are created. Clone uses this constructor to get
                ' a fresh instance of the same type for InitClone.
                MyBase.New("FILTCTRL")
                ' Columns are added before InitClass is called, the same order the document
                ' constructor and both child table constructors keep.
                AddColumns()
                InitClass()
            End Sub

            '''<summary>
            '''Constructor with connected document.Used for outer instanciation
            '''</summary>
            Public Sub New(ByVal document As FILTCTRLDocument)
                ' Document-bound construction path used by FILTCTRLView.New(document): the table
                ' is tied to the document, then gets its columns, its two child tables and the
                ' relations to them, and only then runs InitClass.
                MyBase.New("FILTCTRL", document)
                AddColumns()
                ' The child tables have to exist before the CreateRelation calls below, because
                ' those calls reach each child's REFPKEY column by table name through Me(table,
                ' column).
                CreateChildTables()
                'no linked tables

                'used collections
                CreateRelation("FILTCTRL_USERDATAENIDBER", Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
                ' Same link for the USERDATZUIDBER child table, matching the key pair used by
                ' FILTCTRLRow.USERDATZUIDBER_Row.
                CreateRelation("FILTCTRL_USERDATZUIDBER", Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
                ' InitClass runs last, after columns, child tables and relations are all in place.
                InitClass()
            End Sub

            '''<summary>
            '''Clone function
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The instance handed to InitClone comes from the parameterless constructor, so at
                ' that point it has the five columns but no child tables or relations.
                Return InitClone(New FILTCTRLTable())
            End Function

            '''<summary>
            '''Add columns if we have some
            '''</summary>
            Protected Sub AddColumns()
                ' Sets the column order of this table: PKEY, BEZEICHNUNG, XAML, COPYMODE,
                ' DOMAINRESTRICTION. Each column is a ReadOnly field, so the same objects are used
                ' by the row properties and by FILTCTRLView.CreateColumns.
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(XAMLColumn)
                Columns.Add(COPYMODEColumn)
                Columns.Add(DOMAINRESTRICTIONColumn)
            End Sub

            '''<summary>
            '''Create the child tables.
            '''</summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives this table as its parent. The references are not kept
                ' in fields here, and later code finds the tables by name, so the names the child
                ' constructors pass to their base must equal "USERDATAENIDBER" and
                ' "USERDATZUIDBER" as used by CreateRelation and the row properties.
                Dim USERDATAENIDBER As New FILTCTRLView.USERDATAENIDBERTable(Me)
                ' Second child table, reached later the same way under the name "USERDATZUIDBER".
                Dim USERDATZUIDBER As New FILTCTRLView.USERDATZUIDBERTable(Me)
            End Sub
            #End Region

            #Region "properties"
            '''<summary>
            '''Create corresponding table view (dirty trick but likely ..... makes live easier)
            '''</summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Returns a new FILTCTRLView over this table through the view's table constructor;
                ' that view's CreateColumns maps this table's column fields to FILTCTRL_-prefixed
                ' view columns.
                Return New FILTCTRLView(Me)
            End Function
            #End Region

            #Region "additional functions"
            ''' <summary>
            ''' Every new FILTCTRL row gets its primary key from initialPrimaryKeyValue, a
            ''' base-class member, before the caller sees it; the two child tables use each row's
            ''' own RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

            '''<summary>
            '''Create a new row
            '''</summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Builds the typed row bound to this table and passes it through InitRow, so rows
                ' from NewRow carry the initial key value, while a FILTCTRLRow created directly
                ' with New skips that step.
                Return InitRow(New FILTCTRLRow(Me))
            End Function

            '''<summary>
            '''Type of row
            '''</summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports FILTCTRLRow, the same class NewRow creates.
                    Return GetType(FILTCTRLRow)
                End Get
            End Property

            '''<summary>
            '''Kind of table
            '''</summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Marks FILTCTRL as a basetype table, while both child tables report internal.
                    Return PatConstants.enumTableKind.basetype
                End Get
            End Property
            #End Region

            #Region "Row definition"

            '''<summary>
            '''definition of class FILTCTRL Row
            '''</summary>
            Public Class FILTCTRLRow
                Inherits ObroFen.Data.ModelRow

                #Region "constructors"
                ''' <summary>
                ''' Every property below casts _container to FILTCTRLTable to reach the typed column
                ''' fields, and this constructor only accepts that table type.
                ''' </summary>
                Public Sub New(ByVal table As FILTCTRLTable)
                    MyBase.new(table)
                End Sub
                #End Region

                #Region "properties"
                Public Property PKEY As String
                    Get
                        ' MyBase.Get and MyBase.Set take the column object itself, not a column
                        ' name, so each property depends on the table's ReadOnly column fields.
                        Return MyBase.Get(DirectCast(_container, FILTCTRLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' USERDATAENIDBER_Row and USERDATZUIDBER_Row match child rows on the
                        ' current PKEY. If PKEY changes after those child rows exist, they are no
                        ' longer found, and the next read adds new ones under the new key.
                        MyBase.Set(DirectCast(_container, FILTCTRLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        ' BEZEICHNUNG, XAML and PKEY were declared with a default of Nothing,
                        ' unlike the Integer columns whose default is 0.
                        Return MyBase.Get(DirectCast(_container, FILTCTRLTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, FILTCTRLTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property XAML As String
                    Get
                        Return MyBase.Get(DirectCast(_container, FILTCTRLTable).XAMLColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, FILTCTRLTable).XAMLColumn, value)
                    End Set
                End Property

                Public Property COPYMODE As Integer
                    Get
                        ' COPYMODE and DOMAINRESTRICTION are Integer columns declared with default
                        ' 0.
                        Return MyBase.Get(DirectCast(_container, FILTCTRLTable).COPYMODEColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, FILTCTRLTable).COPYMODEColumn, value)
                    End Set
                End Property

                Public Property DOMAINRESTRICTION As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, FILTCTRLTable).DOMAINRESTRICTIONColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, FILTCTRLTable).DOMAINRESTRICTIONColumn, value)
                    End Set
                End Property

                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Gets the USERDATAENIDBER child table by name for this row and casts it;
                        ' DirectCast throws InvalidCastException if the object returned is not a
                        ' USERDATAENIDBERTable.
                        Dim c = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        ' Looks up child rows through the index on the child's REFPKEY column,
                        ' keyed by this row's PKEY as it stands at the moment of the read.
                        Dim rc As ObroFen.Data.Collections.ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
                        ' Found case: when one or more child rows match, the first in the
                        ' collection is returned and any others are ignored. For example, PKEY "A"
                        ' with two children whose REFPKEY is "A" returns rc(0).
                        If rc.Count <> 0 Then
                            Return DirectCast(rc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            ' Not-found case: this getter changes data. Merely reading
                            ' LastModifiedBy or LastModifiedBy_DESC on a row without a child adds
                            ' one to the child table. NewRow also runs the child table's InitRow,
                            ' which first sets the key to RowIdentifier.
                            Dim r As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(c.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The key set by InitRow is replaced with a fresh GUID in "N" format:
                            ' 32 hexadecimal digits without hyphens or braces.
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' REFPKEY ties the new row to this one. It is the value the index
                            ' lookup above searches, so the next read finds this row instead of
                            ' adding another.
                            r.REFPKEY = Me.PKEY
                            ' The row is added to the child table before it is returned, so the
                            ' caller gets a row that is already part of that table.
                            c.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

                Public Property LastModifiedBy As String
                    Get
                        ' Reads VALUEDB of the USERDATAENIDBER child row, creating that row first
                        ' if none matches this PKEY.
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' USERDATAENIDBER_Row is evaluated once for the With block, so the lookup
                        ' or creation runs a single time. The child row is created even when the
                        ' value turns out to be unchanged.
                        With USERDATAENIDBER_Row
                            ' The stored VALUEDB and the new value go through
                            ' CommonFunctions.Compare.String; only a False result leads to a
                            ' write, so assigning the value already stored changes nothing.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                ' VALUEDB and VALUE are written together, so after this setter
                                ' they hold the same string. For example, setting "x" over VALUEDB
                                ' "y" sets both to "x". They can still differ if either column is
                                ' written on the child row directly.
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        ' Returns VALUE rather than VALUEDB from the same child row.
                        ' LastModifiedBy writes both, so the two agree unless the child row's
                        ' columns were set another way.
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        ' Same pattern as USERDATAENIDBER_Row, against the USERDATZUIDBER child
                        ' table: look up rows whose REFPKEY equals this row's PKEY, return the
                        ' first match, or else add a new row.
                        Dim c = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rc As ObroFen.Data.Collections.ModelRowCollection = c.IndexContainer.GetIndex(c.REFPKEYColumn).Rows(Me.PKEY)
                        If rc.Count <> 0 Then
                            Return DirectCast(rc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            ' Reading USERDATZUIDBER_Row, Author or Author_DESC adds this child
                            ' row when none matches.
                            Dim r As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(c.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' Replaces the RowIdentifier key from InitRow with a 32-digit,
                            ' hyphen-free GUID string.
                            r.PKEY = Guid.NewGuid().ToString("N")
                            ' Sets the value the REFPKEY index lookup above searches on, so later
                            ' reads return this row.
                            r.REFPKEY = Me.PKEY
                            c.AddRow(r)
                            Return r
                        End If
                    End Get
                End Property

                Public Property Author As String
                    Get
                        ' Author mirrors LastModifiedBy but is stored in the USERDATZUIDBER child
                        ' row's VALUEDB.
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With USERDATZUIDBER_Row
                            ' Same compare-then-write rule as LastModifiedBy: an equal value
                            ' leaves VALUEDB and VALUE untouched, and a different one sets both.
                            If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property Author_DESC As String
                    Get
                        ' Display side of Author, read from VALUE of the same child row.
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

                #End Region

                #Region "additional functions"

                #End Region
            End Class
            #End Region
        End Class

        '''<summary>
        '''Class for tableview element of  table USERDATAENIDBER
        '''</summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "column definitions"
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATAENIDBER
            '''</summary>
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            #End Region

            #Region "constructors"

            '''<summary>
            '''Constructor with no parameters.Used as inner methods are not accessible otherwise 
            '''</summary>
            Protected Sub New()
                ' Table-name-only construction with no parent table, used by Clone.
                MyBase.New("USERDATAENIDBER")
                AddColumns()
                InitClass()
            End Sub

            '''<summary>
            '''Constructor with linked ParentTable.Used for inner instanciation
            '''</summary>
            Public Sub New(ByVal parentTable As FILTCTRLTable)
                ' Constructed by FILTCTRLTable.CreateChildTables with the parent table. The name
                ' "USERDATAENIDBER" given to the base is the one FILTCTRLTable and its rows use to
                ' find this table.
                MyBase.New("USERDATAENIDBER", parentTable)
                AddColumns()
                ' Unlike FILTCTRLTable, this table creates no child tables or relations of its
                ' own; InitClass follows AddColumns directly.
                InitClass()
                'no linked tables

                'used collections

            End Sub
            '''<summary>
            '''Clone function
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The instance given to InitClone is built without a parent table.
                Return InitClone(New USERDATAENIDBERTable())
            End Function

            '''<summary>
            '''Add columns if we have some
            '''</summary>
            Protected Sub AddColumns()
                ' Thirteen columns in fixed order, with PKEY and REFPKEY first. REFPKEY is the
                ' column used by the parent relation and by the index lookup in FILTCTRLRow.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub
            #End Region
            #Region "additional functions"
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Child rows take their own RowIdentifier as primary key, unlike FILTCTRL rows,
                ' which take initialPrimaryKeyValue. FILTCTRLRow overwrites this key with a GUID
                ' string when it creates a child row itself.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''<summary>
            '''Create a new row
            '''</summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                ' Every row from NewRow passes through InitRow, so its PKEY is set before the
                ' caller gets it.
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            '''<summary>
            '''Type of row
            '''</summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            '''<summary>
            '''Kind of table
            '''</summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reported as internal, the kind shared by both child tables; FILTCTRLTable
                    ' reports basetype.
                    Return PatConstants.enumTableKind.internal
                End Get
            End Property
            #End Region

            #Region "Row definition"

            '''<summary>
            '''definition of class USERDATAENIDBER Row
            '''</summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                #Region "constructors"
                ''' <summary>
                ''' Each property below casts _container to USERDATAENIDBERTable, and this
                ''' constructor only accepts that table type.
                ''' </summary>
                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
                #End Region

                #Region "properties"
                Public Property PKEY As String
                    Get
                        ' PKEY is this child row's own key, separate from REFPKEY below.
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' REFPKEY holds the PKEY of the owning FILTCTRL row and is what
                        ' FILTCTRLRow.USERDATAENIDBER_Row matches on.
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' IDX is the only Integer column here, declared with default 0; the other
                        ' twelve are strings with default Nothing.
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE is what FILTCTRLRow.LastModifiedBy_DESC returns.
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' VALUEDB is what FILTCTRLRow.LastModifiedBy reads, and what its setter
                        ' compares against before writing.
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                #End Region

                #Region "additional functions"

                #End Region
            End Class
            #End Region
        End Class

        '''<summary>
        '''Class for tableview element of  table USERDATZUIDBER
        '''</summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            #Region "column definitions"
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            '''<summary>
            '''Modelcolumn for USERDATZUIDBER
            '''</summary>
            Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            #End Region

            #Region "constructors"

            '''<summary>
            '''Constructor with no parameters.Used as inner methods are not accessible otherwise 
            '''</summary>
            Protected Sub New()
                ' Table-name-only construction with no parent table, used by Clone.
                MyBase.New("USERDATZUIDBER")
                AddColumns()
                InitClass()
            End Sub

            '''<summary>
            '''Constructor with linked ParentTable.Used for inner instanciation
            '''</summary>
            Public Sub New(ByVal parentTable As FILTCTRLTable)
                ' Built by FILTCTRLTable.CreateChildTables. The base name must equal the
                ' "USERDATZUIDBER" string used by the relation and by USERDATZUIDBER_Row, since
                ' both find this table by that name.
                MyBase.New("USERDATZUIDBER", parentTable)
                AddColumns()
                InitClass()
                'no linked tables

                'used collections

            End Sub
            '''<summary>
            '''Clone function
            '''</summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Clone starts from a parentless instance, as in USERDATAENIDBERTable.
                Return InitClone(New USERDATZUIDBERTable())
            End Function

            '''<summary>
            '''Add columns if we have some
            '''</summary>
            Protected Sub AddColumns()
                ' Same thirteen columns in the same order as USERDATAENIDBERTable.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub
            #End Region
            #Region "additional functions"
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Same RowIdentifier key rule as USERDATAENIDBERTable; FILTCTRLRow replaces the
                ' key with a GUID string for child rows it creates.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            '''<summary>
            '''Create a new row
            '''</summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            '''<summary>
            '''Type of row
            '''</summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            '''<summary>
            '''Kind of table
            '''</summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Also internal, like USERDATAENIDBERTable.
                    Return PatConstants.enumTableKind.internal
                End Get
            End Property

            #End Region

            #Region "Row definition"

            '''<summary>
            '''definition of class USERDATZUIDBER Row
            '''</summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                #Region "constructors"
                '''<summary>
                '''Constructor for Row
                '''</summary>
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    ' The table passed here is the one each property below reaches by casting
                    ' _container to USERDATZUIDBERTable.
                    MyBase.new(table)
                End Sub
                #End Region

                #Region "Properties"
                '''<summary>
                '''Primary key
                '''</summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                '''<summary>
                '''PKEY of real table
                '''</summary>
                Public Property REFPKEY As String
                    Get
                        ' Matched against FILTCTRLRow's PKEY by USERDATZUIDBER_Row; Author writes
                        ' go to VALUEDB and VALUE of the matching row.
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Read by Author, and compared against the new value before any write.
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
                #End Region

                #Region "additional functions"

                #End Region

            End Class
            #End Region

        End Class

        #End Region

        #Region "generated code"
        #Region "generated Row class"

        Partial Public Class FILTCTRLRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' DisplayName gives the bare column name, without the property's FILTCTRL_ prefix, to
            ''' code that reads System.ComponentModel attributes.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property FILTCTRL_BEZEICHNUNG As String
                Get
                    ' Row view properties cast _container to FILTCTRLView and go through the view
                    ' column that CreateColumns bound to the base table's BEZEICHNUNGColumn.
                    Return MyBase.Get(DirectCast(_container, FILTCTRLView).FILTCTRL_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, FILTCTRLView).FILTCTRL_BEZEICHNUNGColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COPYMODE")>
            Public Property FILTCTRL_COPYMODE As Integer
                Get
                    ' Integer view column, built in CreateColumns with Nothing and 0 as extra
                    ' arguments.
                    Return MyBase.Get(DirectCast(_container, FILTCTRLView).FILTCTRL_COPYMODEColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, FILTCTRLView).FILTCTRL_COPYMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
            Public Property FILTCTRL_DOMAINRESTRICTION As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, FILTCTRLView).FILTCTRL_DOMAINRESTRICTIONColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, FILTCTRLView).FILTCTRL_DOMAINRESTRICTIONColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PKEY")>
            Public Property FILTCTRL_PKEY As String
                Get
                    ' Key property of the view. Properties here run alphabetically, not in the
                    ' base table's column order.
                    Return MyBase.Get(DirectCast(_container, FILTCTRLView).FILTCTRL_PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, FILTCTRLView).FILTCTRL_PKEYColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("XAML")>
            Public Property FILTCTRL_XAML As String
                Get
                    Return MyBase.Get(DirectCast(_container, FILTCTRLView).FILTCTRL_XAMLColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, FILTCTRLView).FILTCTRL_XAMLColumn, value)
                End Set
            End Property
        End Class

        #End Region

        #Region "column definitions"
        ''' <summary>
        ''' Backing fields stay Nothing until CreateColumns runs; the ReadOnly properties below
        ''' return them as they are.
        ''' </summary>
        Protected _FILTCTRL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _FILTCTRL_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _FILTCTRL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FILTCTRL_XAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Exposed read-only so FILTCTRLRowView can reach the column objects through its cast
        ''' _container.
        ''' </summary>
        Public ReadOnly Property FILTCTRL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILTCTRL_COPYMODEColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _FILTCTRL_DOMAINRESTRICTIONColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property FILTCTRL_XAMLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FILTCTRL_XAMLColumn
            End Get
        End Property
        #End Region

        #Region "constructors"
        ''' <summary>
        ''' Wraps an existing FILTCTRLTable under the view name "FILTCTRL". The document constructor
        ''' delegates here; the two parent-row constructors pass a parent row and relation to the
        ''' base instead.
        ''' </summary>
        Sub New(ByVal mt As FILTCTRLTable)
            MyBase.New("FILTCTRL", mt)
        End Sub

        ''' <summary>
        ''' Nested view under a parent row view and relation.
        ''' </summary>
        Sub New(ByVal parentRow As FILTCTRLRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("FILTCTRL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Nested view under a table row and relation, for callers that hold a FILTCTRLRow rather
        ''' than a row view.
        ''' </summary>
        Sub New(ByVal parentRow As FILTCTRLTable.FILTCTRLRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("FILTCTRL", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Building from a document creates a full FILTCTRLTable, with child tables and relations,
        ''' and then wraps it through the table constructor above.
        ''' </summary>
        Sub New(ByVal document As FILTCTRLDocument)
            Me.new(New FILTCTRLTable(document))
        End Sub
        #End Region

        #Region "CreateColumns"
        ''' <summary>
        ''' Creates one view column per base column, each named with the FILTCTRL_ prefix and linked
        ''' to the base table's column object, and registers it on the view in alphabetical order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The base table is fetched from _tables under "FILTCTRL", the same name every
            ' constructor passes to the base; DirectCast throws if that entry is not a
            ' FILTCTRLTable.
            Dim FILTCTRLBaseTable As FILTCTRLTable = DirectCast(_tables.Value("FILTCTRL"), FILTCTRLTable)

            ' String columns use the two-argument form: view column name and source column.
            _FILTCTRL_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_BEZEICHNUNG", FILTCTRLBaseTable.BEZEICHNUNGColumn)
            Columns.Add(_FILTCTRL_BEZEICHNUNGColumn)
            ' Integer columns take two more arguments, Nothing and 0; the 0 is the same default
            ' the source COPYMODE column was declared with.
            _FILTCTRL_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILTCTRL_COPYMODE", FILTCTRLBaseTable.COPYMODEColumn, Nothing, 0)
            Columns.Add(_FILTCTRL_COPYMODEColumn)
            _FILTCTRL_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("FILTCTRL_DOMAINRESTRICTION", FILTCTRLBaseTable.DOMAINRESTRICTIONColumn, Nothing, 0)
            Columns.Add(_FILTCTRL_DOMAINRESTRICTIONColumn)
            ' PKEY is mapped like any other string column, linked to the base table's PKEYColumn.
            _FILTCTRL_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_PKEY", FILTCTRLBaseTable.PKEYColumn)
            Columns.Add(_FILTCTRL_PKEYColumn)
            _FILTCTRL_XAMLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FILTCTRL_XAML", FILTCTRLBaseTable.XAMLColumn)
            Columns.Add(_FILTCTRL_XAMLColumn)
        End Sub
        #End Region

        #Region "NewRow"
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            ' Wraps a table row in a FILTCTRLRowView owned by this view; innerRow must be a
            ' FILTCTRLTable.FILTCTRLRow, or DirectCast throws InvalidCastException.
            Return New FILTCTRLRowView(Me, DirectCast(innerRow, FILTCTRLTable.FILTCTRLRow))
        End Function
        #End Region

        #Region "RowType definition"
        '''<summary>
        '''Type of Rowview
        '''</summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Matches the FILTCTRLRowView class that NewRow returns.
                Return GetType(FILTCTRLRowView)
            End Get
        End Property
        #End Region

        #End Region

    End Class

End Namespace 'PO7DataClassLibrary.BaseTypes.PS.FILTCTRL
