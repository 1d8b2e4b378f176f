' Presents rows of the APDFST01 table as a view that also carries columns of its LFLDPKEY child
' table, exposed as typed properties on APDFST01RowView. APDFST01Table builds its columns, then
' the LFLDPKEY child table, then a relation from its PKEY to the child's REFPKEY, and picks the
' view constructor that fits the parent row it is given. The view's CreateColumns looks both
' tables up by name and binds one view column to each source column it exposes. APDFST01Row
' reaches its child through LFLDPKEY_Row, which creates and adds the child row on first access.
' Its LFLDPKEY setter keeps VALUEDB, VALUE and VALUE1 to VALUE8 in step.
Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.APDF

    Partial Public Class APDFST01View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column definitions"
        ''' <summary>
        ''' View column for the APDFST01 table's own LFLDPARAMS. It and the LFLDPKEY fields below
        ''' stay Nothing until CreateColumns assigns them.
        ''' </summary>
        Protected _APDFST01_LFLDPARAMSColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Fields from here down bind LFLDPKEY child columns. Each view column name is the source
        ''' table name, an underscore and the source column name, as built in CreateColumns. This
        ''' one is bound to the child's VALUE, which APDFST01Row.LFLDPKEY_DESC also returns.
        ''' </summary>
        Protected _LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to VALUEDB, the column APDFST01Row.LFLDPKEY reads and compares against. The row
        ''' view shows it under the display name LFLDPKEY.
        ''' </summary>
        Protected _LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 to VALUE8 are the columns APDFST01Row.LFLDPKEY clears to Nothing whenever VALUEDB
        ''' changes through that setter.
        ''' </summary>
        Protected _LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE4Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
        Protected _LFLDPKEY_VALUE8Column As ModelColumn(Of String, String)

#End Region 'Column definitions


#Region "Constructors"


        'for model usage
        Public Sub New(ByVal mt As APDFST01Table)
            ' Builds the view over the table with no parent row; APDFST01Table.CreateView takes
            ' this path when parentRow is Nothing. Every constructor passes the same view name,
            ' whatever the parent kind.
            MyBase.New("APDF_APDFST01", mt)
        End Sub

        'for model usage
        Public Sub New(ByVal parentRow As APDFView.APDFRowView, ByVal relation As ModelRelation)
            ' The four parent-row constructors differ only in the parent's static type, and each
            ' passes the row and relation on to the base class unchanged. CreateView picks among
            ' them by the runtime type of the row it receives.
            MyBase.New("APDF_APDFST01", parentRow, relation)
        End Sub

        'for model usage
        Public Sub New(ByVal parentRow As APDFView.APDFTable.APDFRow, ByVal relation As ModelRelation)
            ' Used when the parent is a plain APDFView.APDFTable.APDFRow rather than its row view.
            MyBase.New("APDF_APDFST01", parentRow, relation)
        End Sub

        'for model usage
        Public Sub New(ByVal parentRow As APDFST01RowView, ByVal relation As ModelRelation)
            ' Lets a view of this type sit under a row view of the same type.
            MyBase.New("APDF_APDFST01", parentRow, relation)
        End Sub

        'for model usage
        Public Sub New(ByVal parentRow As APDFST01Table.APDFST01Row, ByVal relation As ModelRelation)
            ' Same as above, for a raw APDFST01Row parent.
            MyBase.New("APDF_APDFST01", parentRow, relation)
        End Sub


#End Region 'Constructors

#Region "Initialization"

        ''' <summary>
        ''' Reads from _tables, so tables named APDFST01 and LFLDPKEY must already be registered
        ''' there when this override runs.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' DirectCast throws InvalidCastException if the entry under a key is some other table
            ' type. The key strings must therefore stay in step with the names APDFST01Table and
            ' LFLDPKEYTable pass to their base constructors.
            Dim MT_APDFST01 As APDFST01Table = DirectCast(_tables.Value("APDFST01"), APDFST01Table)
            ' The LFLDPKEY table supplies thirteen of the fourteen view columns; only LFLDPARAMS
            ' comes from APDFST01.
            Dim MT_LFLDPKEY As LFLDPKEYTable = DirectCast(_tables.Value("LFLDPKEY"), LFLDPKEYTable)

            ' Each view column pairs a view-level name with the source column object from the
            ' typed table. Renaming a table column field therefore fails at compile time here
            ' rather than at run time.
            Me._APDFST01_LFLDPARAMSColumn = New ModelColumn(Of String, String)( _
                            "APDFST01_LFLDPARAMS", _
                            MT_APDFST01.LFLDPARAMSColumn)

            ' The field backs the typed property below, and Columns.Add registers the same object
            ' with the view. Columns receives the fourteen columns in the order of these Add
            ' calls.
            Me.Columns.Add(Me._APDFST01_LFLDPARAMSColumn)

            ' Each LFLDPKEY column is bound the same way. For example, VALUEFICColumn becomes the
            ' view column LFLDPKEY_VALUEFIC.
            Me._LFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE", _
                            MT_LFLDPKEY.VALUEColumn)

            Me.Columns.Add(Me._LFLDPKEY_VALUEColumn)

            Me._LFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUEFIC", _
                            MT_LFLDPKEY.VALUEFICColumn)

            Me.Columns.Add(Me._LFLDPKEY_VALUEFICColumn)

            Me._LFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUEQMODE", _
                            MT_LFLDPKEY.VALUEQMODEColumn)

            Me.Columns.Add(Me._LFLDPKEY_VALUEQMODEColumn)

            Me._LFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUEINFOCONDPARAM", _
                            MT_LFLDPKEY.VALUEINFOCONDPARAMColumn)

            Me.Columns.Add(Me._LFLDPKEY_VALUEINFOCONDPARAMColumn)

            ' Bound as LFLDPKEY_VALUEDB. APDFST01RowView gives it the display name LFLDPKEY, the
            ' same name as the APDFST01Row property that writes VALUEDB.
            Me._LFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUEDB", _
                            MT_LFLDPKEY.VALUEDBColumn)

            Me.Columns.Add(Me._LFLDPKEY_VALUEDBColumn)

            ' VALUE1 through VALUE8 are bound in numeric order. The ColFunction tags that
            ' LFLDPKEYTable.AddColumns sets are stored on the source column objects, not on these
            ' view columns.
            Me._LFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE1", _
                            MT_LFLDPKEY.VALUE1Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE1Column)

            Me._LFLDPKEY_VALUE2Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE2", _
                            MT_LFLDPKEY.VALUE2Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE2Column)

            Me._LFLDPKEY_VALUE3Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE3", _
                            MT_LFLDPKEY.VALUE3Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE3Column)

            Me._LFLDPKEY_VALUE4Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE4", _
                            MT_LFLDPKEY.VALUE4Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE4Column)

            Me._LFLDPKEY_VALUE5Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE5", _
                            MT_LFLDPKEY.VALUE5Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE5Column)

            Me._LFLDPKEY_VALUE6Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE6", _
                            MT_LFLDPKEY.VALUE6Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE6Column)

            Me._LFLDPKEY_VALUE7Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE7", _
                            MT_LFLDPKEY.VALUE7Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE7Column)

            ' Last column added; its source, VALUE8, is the one VALUE column that gets no
            ' ColFunction tag.
            Me._LFLDPKEY_VALUE8Column = New ModelColumn(Of String, String)( _
                           "LFLDPKEY_VALUE8", _
                            MT_LFLDPKEY.VALUE8Column)

            Me.Columns.Add(Me._LFLDPKEY_VALUE8Column)

        End Sub

#End Region 'Initialization

#Region "Properties"

        ''' <summary>
        ''' Typed accessors return the fields set in CreateColumns and are Nothing before it runs.
        ''' APDFST01RowView casts its container to this class and reads them to choose the column
        ''' for each Get and Set.
        ''' </summary>
        Public ReadOnly Property APDFST01_LFLDPARAMSColumn() As ModelColumn(Of String, String)
            Get
                Return Me._APDFST01_LFLDPARAMSColumn
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' The column the LFLDPKEY_VALUEDB row-view property reads and writes.
        ''' </summary>
        Public ReadOnly Property LFLDPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE6Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE7Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE7Column
            End Get
        End Property

        Public ReadOnly Property LFLDPKEY_VALUE8Column() As ModelColumn(Of String, String)
            Get
                Return Me._LFLDPKEY_VALUE8Column
            End Get
        End Property

#End Region 'Properties


        ''' <summary>
        ''' Wraps each inner row in an APDFST01RowView. The DirectCast requires the inner row to be
        ''' an APDFST01Row, which holds for rows from APDFST01Table.NewRow; any other row type
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New APDFST01RowView(Me, DirectCast(innerRow, APDFST01Table.APDFST01Row))
        End Function


        ''' <summary>
        ''' Names the wrapper type NewRow produces, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(APDFST01RowView)
            End Get
        End Property

#Region "Table APDFST01"
        ''' <summary>
        ''' Source table for the view's own rows. It owns the LFLDPKEY child table and the relation
        ''' from its PKEY to the child's REFPKEY.
        ''' </summary>
        Public Class APDFST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"

            ''' <summary>
            ''' Every column is a ReadOnly field created once per table instance. AddColumns
            ''' therefore registers the same objects that the typed row properties read through.
            ''' PKEY is the column flagged IsPKey.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)

            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)

            ''' <summary>
            ''' IDX is the only Integer column, and it is given 0 where the string columns are given
            ''' Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) _
                = New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly LFLDPARAMSColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("LFLDPARAMS", Nothing)


#End Region 'Column definitions

#Region "Constructors"

            ''' <summary>
            ''' Bare constructor used by Clone. It adds the columns and runs InitClass, but takes no
            ''' parent and creates neither the LFLDPKEY child table nor the relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("APDFST01")
                Me.AddColumns()

                ' InitClass runs last in both constructors, after the columns exist.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Order matters here. Columns come first so that PKEY can be looked up for the
            ''' relation, then the child tables so that the LFLDPKEY table exists when the relation
            ''' looks up its REFPKEY column by table name, and the relation comes before InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFView.APDFTable)
                MyBase.New("APDFST01", parentTable)

                Me.AddColumns()

                Me.CreateChildTables()

                ' Links this table's PKEY to LFLDPKEY.REFPKEY under the name APDFST01_LFLDPKEY.
                ' LFLDPKEY_Row matches rows on the same pair of columns through the REFPKEY index.
                Me.CreateRelation("APDFST01_LFLDPKEY" _
                                        , Me.Columns.Column("PKEY") _
                                        , Me.Column("LFLDPKEY", "REFPKEY") _
                                        , True)

                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region "Initialization"

            ''' <summary>
            ''' Creates the copy through the parameterless constructor and hands it to the inherited
            ''' InitClone. The new instance starts without the child table and relation that the
            ''' public constructor adds.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New APDFST01Table())
            End Function

            ''' <summary>
            ''' Registers the ReadOnly column fields with Columns. Both constructors call it before
            ''' anything that looks columns up by name.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.LFLDPARAMSColumn)

            End Sub

            ''' <summary>
            ''' Builds the LFLDPKEY table with this table as its parentTable argument. Because this
            ''' Overridable method is called from the constructor, an override in a derived class
            ''' runs before that class's own constructor body has run.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                ' Add child tables
                Dim MT_LFLDPKEY As LFLDPKEYTable = New LFLDPKEYTable(Me)

            End Sub


#End Region 'Initialization

#Region "Methods"

            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. With no parent you
            ''' get a view over this table; any unmatched type falls through to the base
            ''' implementation. Example: an APDFView.APDFRowView parent with relation R gives New
            ''' APDFST01View(thatRowView, R).
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New APDFST01View(Me)

                ElseIf TypeOf parentRow Is APDFView.APDFRowView Then
                    Return New APDFST01View(DirectCast(parentRow, APDFView.APDFRowView), parentRelation)

                ElseIf TypeOf parentRow Is APDFView.APDFTable.APDFRow Then
                    Return New APDFST01View(DirectCast(parentRow, APDFView.APDFTable.APDFRow), parentRelation)

                ElseIf TypeOf parentRow Is APDFST01RowView Then
                    Return New APDFST01View(DirectCast(parentRow, APDFST01RowView), parentRelation)

                ElseIf TypeOf parentRow Is APDFST01Table.APDFST01Row Then
                    Return New APDFST01View(DirectCast(parentRow, APDFST01Table.APDFST01Row), parentRelation)

                End If

                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' tested above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key column with the row's RowIdentifier, so a freshly made row has
            ''' a key before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Builds the row and seeds its key; nothing here calls AddRow. LFLDPKEY_Row shows the
            ''' caller adding a row explicitly after NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New APDFST01Row(Me))
            End Function

            ''' <summary>
            ''' Must name the class that NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(APDFST01Table.APDFST01Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Standard, whereas LFLDPKEYTable reports Ganglioni.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Standard
                End Get
            End Property
#End Region 'Methods

#Region "MasterRow"
            ''' <summary>
            ''' Typed row over APDFST01Table. Every property casts _container to APDFST01Table to
            ''' reach its column, so the row must belong to a table of that type or the cast throws.
            ''' </summary>
            Public Class APDFST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As APDFST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Reads and writes go through the row's Get and Set with the typed column object
                ''' rather than a column name string.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Writes straight through the column, with none of the checks or side
                        ' effects the LFLDPKEY property below adds.
                        Me.Set(DirectCast(_container, APDFST01Table).PKEYColumn, value)

                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, APDFST01Table).USERDATZUIDBERColumn, value)

                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, APDFST01Table).USERDATAENIDBERColumn, value)

                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, APDFST01Table).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, APDFST01Table).REFPKEYMAINColumn, value)

                    End Set
                End Property


                ''' <summary>
                ''' Integer access through IDXColumn, the one column of this table that is not a
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, APDFST01Table).IDXColumn, value)

                    End Set
                End Property

                Public Property LFLDPARAMS() As String
                    Get
                        Return Me.Get(DirectCast(_container, APDFST01Table).LFLDPARAMSColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, APDFST01Table).LFLDPARAMSColumn, value)

                    End Set
                End Property


                ' LFLDPKEY

                Public ReadOnly Property LFLDPKEY_Row() As LFLDPKEYTable.LFLDPKEYRow

                    Get
                        ' Get-or-create: finds the child whose REFPKEY equals this row's PKEY
                        ' through the LFLDPKEY table's REFPKEY index. Simply reading this property
                        ' can therefore add a row to that table.
                        Dim MT_LFLDPKEY As LFLDPKEYTable = DirectCast(Me.GetSafeChildTableProperties("LFLDPKEY"), LFLDPKEYTable)
                        ' Rows(Me.PKEY) yields every child keyed to this row; when several match,
                        ' only the first is returned.
                        Dim selected As ModelRowCollection = MT_LFLDPKEY.IndexContainer.GetIndex(MT_LFLDPKEY.REFPKEYColumn).Rows(Me.PKEY)

                        ' Example: with PKEY "A1" and one child whose REFPKEY is "A1", that child
                        ' is returned. With no match, the code below makes one.
                        If selected.Count <> 0 Then
                            ' The cast relies on the LFLDPKEY table holding LFLDPKEYRow instances,
                            ' which its NewRow produces.
                            Return DirectCast(selected(0), LFLDPKEYTable.LFLDPKEYRow)
                        End If

                        ' NewRow seeds PKEY with the RowIdentifier through InitRow; the next line
                        ' replaces that key.
                        Dim result As LFLDPKEYTable.LFLDPKEYRow = DirectCast(MT_LFLDPKEY.NewRow(), LFLDPKEYTable.LFLDPKEYRow)
                        ' Format "N" gives 32 hexadecimal digits with no hyphens, so each new
                        ' child gets a fresh key independent of RowIdentifier.
                        result.PKEY = Guid.NewGuid.ToString("N")
                        ' REFPKEY ties the new child to this row and is the value the lookup above
                        ' matches on.
                        result.REFPKEY = Me.PKEY

                        ' Add row to collection
                        MT_LFLDPKEY.AddRow(result)
                        ' The row is returned only after AddRow, so LFLDPKEY and LFLDPKEY_DESC
                        ' work on a row that has been added to the table.
                        Return result

                    End Get

                End Property

                ''' <summary>
                ''' Reads and writes the child's VALUEDB through LFLDPKEY_Row, so the first access
                ''' through either accessor creates the child row if none exists.
                ''' </summary>
                Public Property LFLDPKEY As String

                    Get
                        Return Me.LFLDPKEY_Row.VALUEDB

                    End Get

                    Set(value As String)
                        ' Exits without writing when CommonFunctions.Compare.String reports the
                        ' stored VALUEDB and the new value as equal. Assigning the current value
                        ' therefore leaves VALUE and VALUE1 to VALUE8 untouched.
                        Dim MT_LFLDPKEY As LFLDPKEYTable.LFLDPKEYRow = Me.LFLDPKEY_Row
                        If CommonFunctions.Compare.String(MT_LFLDPKEY.VALUEDB, value) Then Exit Property

                        ' A real change sets VALUEDB and VALUE to the same value and clears VALUE1
                        ' to VALUE8. Example: VALUEDB "X" set to "Y" gives VALUEDB "Y", VALUE "Y"
                        ' and VALUE1 to VALUE8 Nothing; setting "Y" again changes nothing.
                        MT_LFLDPKEY.VALUEDB = value
                        MT_LFLDPKEY.VALUE = value
                        MT_LFLDPKEY.VALUE1 = Nothing
                        MT_LFLDPKEY.VALUE2 = Nothing
                        MT_LFLDPKEY.VALUE3 = Nothing
                        MT_LFLDPKEY.VALUE4 = Nothing
                        MT_LFLDPKEY.VALUE5 = Nothing
                        MT_LFLDPKEY.VALUE6 = Nothing
                        MT_LFLDPKEY.VALUE7 = Nothing
                        MT_LFLDPKEY.VALUE8 = Nothing

                    End Set

                End Property

                ''' <summary>
                ''' Returns the child's VALUE, which the LFLDPKEY setter copies from the new
                ''' VALUEDB; a later write to VALUE alone makes the two differ. Like LFLDPKEY,
                ''' reading it can create the child row.
                ''' </summary>
                Public ReadOnly Property LFLDPKEY_DESC As String

                    Get
                        Return Me.LFLDPKEY_Row.VALUE

                    End Get

                End Property

            End Class

#End Region 'MasterRow

        End Class

#End Region 'Table APDFST01

#Region "Table LFLDPKEY"
        ''' <summary>
        ''' Child table whose rows point at APDFST01 rows through REFPKEY. It builds no child tables
        ''' or relations of its own.
        ''' </summary>
        Public Class LFLDPKEYTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"

            ''' <summary>
            ''' PKEY is the flagged key. REFPKEY holds the owning APDFST01 row's PKEY, as
            ''' LFLDPKEY_Row sets it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) _
                = New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) _
                = New ModelColumn(Of String)("VALUEDB", Nothing)

            Public ReadOnly VALUE1Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE1", Nothing)

            Public ReadOnly VALUE2Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE2", Nothing)

            Public ReadOnly VALUE3Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE3", Nothing)

            Public ReadOnly VALUE4Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE4", Nothing)

            Public ReadOnly VALUE5Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE5", Nothing)

            Public ReadOnly VALUE6Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE6", Nothing)

            Public ReadOnly VALUE7Column As ModelColumn(Of String) _
               = New ModelColumn(Of String)("VALUE7", Nothing)

            Public ReadOnly VALUE8Column As ModelColumn(Of String) _
              = New ModelColumn(Of String)("VALUE8", Nothing)

#End Region 'Column definitions

#Region "Constructors"

            ''' <summary>
            ''' Used by Clone; builds the table with no parent.
            ''' </summary>
            Protected Sub New()
                MyBase.New("LFLDPKEY")
                AddColumns()  'add Columns not ad HEADER Level

                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from APDFST01Table.CreateChildTables with that table as parent. Unlike its
            ''' parent, it creates no child tables or relation.
            ''' </summary>
            Public Sub New(ByVal parentTable As APDFST01Table)
                MyBase.New("LFLDPKEY", parentTable)
                AddColumns()  'add Columns not ad HEADER Level

                Me.InitClass()
            End Sub

#End Region 'Constructors

#Region "Initialization"

            ''' <summary>
            ''' Copies through the parameterless constructor, so the clone has no parent table when
            ''' it reaches InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New LFLDPKEYTable())
            End Function

            ''' <summary>
            ''' Adds every column and tags VALUE1 to VALUE7 with a ColFunction extended property,
            ''' each right after its column is added. The tag lives on the column object itself.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "COL"
                Me.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "TABSEL"
                Me.Columns.Add(Me.VALUE4Column)
                Me.VALUE4Column.ExtendedProperties("ColFunction") = "WIDTH"
                Me.Columns.Add(Me.VALUE5Column)
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "CAPT"
                Me.Columns.Add(Me.VALUE6Column)
                Me.VALUE6Column.ExtendedProperties("ColFunction") = "DESCLFLDPKEY"
                Me.Columns.Add(Me.VALUE7Column)
                Me.VALUE7Column.ExtendedProperties("ColFunction") = "DESCLFLDTABSEL"
                ' VALUE8 is added without a ColFunction entry.
                Me.Columns.Add(Me.VALUE8Column)
            End Sub

#End Region 'Initialization

#Region "Methods"

            ''' <summary>
            ''' Same key seeding as APDFST01Table.InitRow. For rows created by LFLDPKEY_Row, the
            ''' seeded key is then replaced with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds and seeds the row without adding it; LFLDPKEY_Row calls AddRow afterwards.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New LFLDPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(LFLDPKEYTable.LFLDPKEYRow)
                End Get
            End Property


            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Ganglioni
                End Get
            End Property

#End Region 'Methods

#Region "MasterRow"
            ''' <summary>
            ''' Typed row over LFLDPKEYTable. Each property casts _container to LFLDPKEYTable, so
            ''' the row must belong to a table of that type.
            ''' </summary>
            Public Class LFLDPKEYRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As LFLDPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).PKEYColumn, value)

                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).REFPKEYColumn, value)

                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' VALUE is what APDFST01Row.LFLDPKEY_DESC returns; the LFLDPKEY setter writes it
                ''' together with VALUEDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUEColumn, value)

                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUEFICColumn, value)

                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUEQMODEColumn, value)

                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what APDFST01Row.LFLDPKEY returns and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUEDBColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE8 are set to Nothing by APDFST01Row.LFLDPKEY whenever VALUEDB
                ''' changes through that setter.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE1Column, value)

                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE2Column, value)

                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE3Column, value)

                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE4Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE4Column, value)

                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE5Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE5Column, value)

                    End Set
                End Property

                Public Property VALUE6() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE6Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE6Column, value)

                    End Set
                End Property

                Public Property VALUE7() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE7Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE7Column, value)

                    End Set
                End Property

                Public Property VALUE8() As String
                    Get
                        Return Me.Get(DirectCast(_container, LFLDPKEYTable).VALUE8Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, LFLDPKEYTable).VALUE8Column, value)

                    End Set
                End Property

            End Class

#End Region 'MasterRow

        End Class

#End Region 'Table LFLDPKEY


#Region "Row APDFST01"
        Partial Public Class APDFST01RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property casts _container to APDFST01View and reads or writes through the
            ''' matching column field, so the row view must sit in an APDFST01View whose
            ''' CreateColumns has run. DisplayName supplies the name that components reading that
            ''' attribute show.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPARAMS")> _
            Public Property APDFST01_LFLDPARAMS() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).APDFST01_LFLDPARAMSColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).APDFST01_LFLDPARAMSColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as LFLDPKEY_DESC, matching the APDFST01Row property of that name, which
            ''' also returns the child's VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY_DESC")> _
            Public Property LFLDPKEY_VALUE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEFIC")> _
            Public Property LFLDPKEY_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEQMODE")> _
            Public Property LFLDPKEY_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUEINFOCONDPARAM")> _
            Public Property LFLDPKEY_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as LFLDPKEY, the name of the APDFST01Row property that reads VALUEDB. This
            ''' setter calls the view's Set, not APDFST01Row.LFLDPKEY, so the clearing of VALUE1 to
            ''' VALUE8 written there is not part of this path.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY")> _
            Public Property LFLDPKEY_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 to VALUE8 are displayed under their own view column names, unlike VALUE and
            ''' VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE1")> _
            Public Property LFLDPKEY_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE2")> _
            Public Property LFLDPKEY_VALUE2() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE3")> _
            Public Property LFLDPKEY_VALUE3() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE4")> _
            Public Property LFLDPKEY_VALUE4() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE4Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE5")> _
            Public Property LFLDPKEY_VALUE5() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE5Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE5Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE6")> _
            Public Property LFLDPKEY_VALUE6() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE6Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE6Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE7")> _
            Public Property LFLDPKEY_VALUE7() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE7Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE7Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Last of the bound child columns; its source, VALUE8, carries no ColFunction tag.
            ''' </summary>
            <System.ComponentModel.DisplayName("LFLDPKEY_VALUE8")> _
            Public Property LFLDPKEY_VALUE8() As String
                Get
                    Return Me.Get(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE8Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(Me._container, APDFST01View).LFLDPKEY_VALUE8Column, value)
                End Set
            End Property

        End Class
#End Region 'Row APDFST01


    End Class

End Namespace
