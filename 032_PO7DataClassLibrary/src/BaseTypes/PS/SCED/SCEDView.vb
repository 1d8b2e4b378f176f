' Defines a typed model view over the "SCED" master table, along with the table itself, its typed
' row, two child tables and a row view. SCEDTable creates eleven columns. Its document constructor
' then adds two child tables, linked to it through their REFPKEY columns, and calls InitClass
' last. SCEDView maps each table column to a view column prefixed "SCED_" and wraps every table
' row in a SCEDRowView. SCEDRow exposes Author and LastModifiedBy. Each finds, or creates on first
' access, one child row whose REFPKEY equals its PKEY, and reads or writes that row's VALUEDB and
' VALUE.
Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.SCED
    Partial Public Class SCEDView
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Public Class Instance Constructors "
        ''' <summary>
        ''' Builds a new SCEDTable for the document and hands it to the table constructor. Every
        ''' view made this way therefore owns a separate table instance, with its own child tables
        ''' and relations created by the SCEDTable document constructor.
        ''' </summary>
        Public Sub New(ByVal document As SCEDDocument)
            Me.New(New SCEDTable(document))
        End Sub
        ''' <summary>
        ''' The name "SCED" passed here is the same key CreateColumns uses to read the source table
        ''' back from _tables. If either string changes, the other must change with it, or the
        ''' lookup in CreateColumns no longer finds this table.
        ''' </summary>
        Public Sub New(ByVal mt As SCEDTable)
            MyBase.New("SCED", mt)
        End Sub
        ''' <summary>
        ''' Creates the view as a dependent view under a parent row view and a relation. This
        ''' differs from the table constructor above, which makes a top-level view.
        ''' </summary>
        Public Sub New(ByVal parentRow As SCEDRowView, ByVal relation As ModelRelation)
            MyBase.New("SCED", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the previous constructor, but the parent is a raw SCEDRow rather than its row
        ''' view.
        ''' </summary>
        Public Sub New(ByVal parentRow As SCEDTable.SCEDRow, ByVal relation As ModelRelation)
            MyBase.New("SCED", parentRow, relation)
        End Sub
#End Region

#Region " Protected Overrides Implementation "
        ''' <summary>
        ''' Wraps each of the eleven table columns in a view column whose name is the table column
        ''' name prefixed with "SCED_". The default passed as the last argument matches the default
        ''' the table gives that column: 0 for the Integer columns, Date.MinValue for the Date
        ''' columns, and Nothing for the String columns. The view adds its columns alphabetically,
        ''' while SCEDTable.AddColumns adds them in its own order starting with PKEY. Do not assume
        ''' the two column collections share positions.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry stored under "SCED" is not a
            ' SCEDTable. Every column field set below depends on this cast succeeding.
            Dim orgTable As SCEDView.SCEDTable = DirectCast(Me._tables.Value("SCED"), SCEDView.SCEDTable)
            ' Each view column keeps a reference to its table column (orgTable.ACTIVEColumn here).
            ' That reference ties SCED_ACTIVE in the row view to ACTIVE in the table row.
            Me._SCED_ACTIVEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("SCED_ACTIVE", orgTable.ACTIVEColumn, Nothing, 0)
            Me.Columns.Add(Me._SCED_ACTIVEColumn)
            Me._SCED_APPTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("SCED_APPTYPE", orgTable.APPTYPEColumn, Nothing, 0)
            Me.Columns.Add(Me._SCED_APPTYPEColumn)
            Me._SCED_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_BEZEICHNUNG", orgTable.BEZEICHNUNGColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_BEZEICHNUNGColumn)
            Me._SCED_CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_CONTEXT", orgTable.CONTEXTColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_CONTEXTColumn)
            ' Date.MinValue is the default for both time columns in the view and in the table, so
            ' an unset start or end time reads as Date.MinValue rather than Nothing.
            Me._SCED_ENDTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SCED_ENDTIME", orgTable.ENDTIMEColumn, Nothing, Date.MinValue)
            Me.Columns.Add(Me._SCED_ENDTIMEColumn)
            Me._SCED_METHODColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_METHOD", orgTable.METHODColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_METHODColumn)
            Me._SCED_PARAMSColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_PARAMS", orgTable.PARAMSColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_PARAMSColumn)
            ' The view's key column wraps the table column flagged IsPKey in the SCEDTable
            ' constructors.
            Me._SCED_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_PKEY", orgTable.PKEYColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_PKEYColumn)
            Me._SCED_RECURRENCEINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_RECURRENCEINFO", orgTable.RECURRENCEINFOColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_RECURRENCEINFOColumn)
            Me._SCED_REMARKColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SCED_REMARK", orgTable.REMARKColumn, Nothing, Nothing)
            Me.Columns.Add(Me._SCED_REMARKColumn)
            Me._SCED_STARTTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("SCED_STARTTIME", orgTable.STARTTIMEColumn, Nothing, Date.MinValue)
            Me.Columns.Add(Me._SCED_STARTTIMEColumn)
        End Sub


        ''' <summary>
        ''' Each backing field below is assigned only in CreateColumns. Until that runs, its
        ''' property returns Nothing, so code reading these properties needs the view's columns to
        ''' have been created first.
        ''' </summary>
        Protected _SCED_ACTIVEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Typed access to the view column, used by SCEDRowView to get and set ACTIVE without
        ''' looking columns up by name.
        ''' </summary>
        Public ReadOnly Property SCED_ACTIVEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._SCED_ACTIVEColumn
            End Get
        End Property
        Protected _SCED_APPTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Public ReadOnly Property SCED_APPTYPEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._SCED_APPTYPEColumn
            End Get
        End Property
        Protected _SCED_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_BEZEICHNUNGColumn
            End Get
        End Property
        Protected _SCED_CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_CONTEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_CONTEXTColumn
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the end-time view column; its default, like the start time's, is
        ''' Date.MinValue.
        ''' </summary>
        Protected _SCED_ENDTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Public ReadOnly Property SCED_ENDTIMEColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._SCED_ENDTIMEColumn
            End Get
        End Property
        Protected _SCED_METHODColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_METHODColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_METHODColumn
            End Get
        End Property
        Protected _SCED_PARAMSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_PARAMSColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_PARAMSColumn
            End Get
        End Property
        ''' <summary>
        ''' Backing field for the view column over the table's primary key. The getter and setter in
        ''' SCEDRowView go through it.
        ''' </summary>
        Protected _SCED_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_PKEYColumn
            End Get
        End Property
        Protected _SCED_RECURRENCEINFOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_RECURRENCEINFOColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_RECURRENCEINFOColumn
            End Get
        End Property
        Protected _SCED_REMARKColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property SCED_REMARKColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._SCED_REMARKColumn
            End Get
        End Property
        Protected _SCED_STARTTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Public ReadOnly Property SCED_STARTTIMEColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._SCED_STARTTIMEColumn
            End Get
        End Property

        ''' <summary>
        ''' Called with a row of the underlying table and returns the view-level wrapper around it.
        ''' The DirectCast requires innerRow to be a SCEDRow and throws InvalidCastException for any
        ''' other row type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New SCEDRowView(Me, DirectCast(innerRow, SCEDView.SCEDTable.SCEDRow))
        End Function
        ''' <summary>
        ''' Reports SCEDRowView, the same type NewRow creates, so both members describe one row
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(SCEDRowView)
            End Get
        End Property
#End Region
        ''' <summary>
        ''' SCEDTable is the master table behind SCEDView. Its columns are ReadOnly fields filled in
        ''' the constructors, and its nested SCEDRow gives typed access to them. Only the document
        ''' constructor creates the two child tables and relations; the parameterless one used by
        ''' Clone does not.
        ''' </summary>
        Public Class SCEDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Public Columns "
            ''' <summary>
            ''' These fields are assigned once in each constructor and read by SCEDRow and by
            ''' SCEDView.CreateColumns. PKEY is the column marked IsPKey, and the child tables'
            ''' REFPKEY columns are related to it.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REMARKColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Integer columns default to 0 in both constructors; String columns default to
            ''' Nothing.
            ''' </summary>
            Public ReadOnly ACTIVEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly CONTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly METHODColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly PARAMSColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly STARTTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly RECURRENCEINFOColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly APPTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly ENDTIMEColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
#End Region

#Region " Protected Class Instance Constructors "

            ''' <summary>
            ''' Parameterless constructor reached only through Clone. It builds the same eleven
            ''' columns but passes no document, creates no child tables and defines no relations. A
            ''' table made here has no "USERDATAENIDBER" or "USERDATZUIDBER" children unless
            ''' InitClone supplies them.
            ''' </summary>
            Protected Sub New()
                MyBase.New("SCED")
                ' IsPKey marks PKEY as this table's key column; the relations in the document
                ' constructor start from it by name.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.REMARKColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REMARK", Nothing)
                Me.ACTIVEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ACTIVE", 0)
                Me.CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CONTEXT", Nothing)
                Me.METHODColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("METHOD", Nothing)
                Me.PARAMSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARAMS", Nothing)
                Me.STARTTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STARTTIME", Date.MinValue)
                Me.RECURRENCEINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RECURRENCEINFO", Nothing)
                Me.APPTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("APPTYPE", 0)
                Me.ENDTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ENDTIME", Date.MinValue)
                ' AddColumns reads the column fields assigned above. It must run after all of them
                ' are set, or Nothing would be added for any field still unassigned. InitClass
                ' stays last, after the column set is complete.
                Me.AddColumns()
                Me.InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor used when the view is built from a document. Order matters here.
            ''' The columns are created and added first. Then the child tables are created, and then
            ''' the relations, which look up "PKEY" in this table and "REFPKEY" in each child by
            ''' name. InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal document As SCEDDocument)
                MyBase.New("SCED", document)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
                Me.REMARKColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REMARK", Nothing)
                Me.ACTIVEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ACTIVE", 0)
                Me.CONTEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CONTEXT", Nothing)
                Me.METHODColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("METHOD", Nothing)
                Me.PARAMSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARAMS", Nothing)
                Me.STARTTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("STARTTIME", Date.MinValue)
                Me.RECURRENCEINFOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RECURRENCEINFO", Nothing)
                Me.APPTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("APPTYPE", 0)
                Me.ENDTIMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ENDTIME", Date.MinValue)
                ' Columns must be in Me.Columns before the relations below, because CreateRelation
                ' receives PKEY through Me.Columns.Column("PKEY") rather than through the field.
                Me.AddColumns()
                ' The child tables must exist before the next two lines, which locate their
                ' REFPKEY columns by the table names "USERDATAENIDBER" and "USERDATZUIDBER".
                Me.CreateChildTables()
                ' Relates this table's PKEY to the REFPKEY column of the USERDATAENIDBER child
                ' under the name "SCED_USERDATAENIDBER". SCEDRow.USERDATAENIDBER_Row relies on the
                ' same pairing when it searches the child's REFPKEY index for the row's PKEY.
                Me.CreateRelation("SCED_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' Same pairing for the USERDATZUIDBER child, which backs SCEDRow.Author and
                ' Author_DESC.
                Me.CreateRelation("SCED_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
                Me.InitClass()
            End Sub

#End Region

#Region " Overrides "

            ''' <summary>
            ''' The clone starts from the parameterless constructor, so it gets the eleven columns
            ''' but none of the child tables or relations that constructor leaves out. Everything
            ''' else is left to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SCEDView.SCEDTable)
            End Function

#End Region

#Region " Protected Methods "

            ''' <summary>
            ''' Adds the column fields in a fixed order beginning with PKEY. This order sets the
            ''' table's column positions and differs from the alphabetical order in
            ''' SCEDView.CreateColumns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.REMARKColumn)
                Me.Columns.Add(Me.ACTIVEColumn)
                Me.Columns.Add(Me.CONTEXTColumn)
                Me.Columns.Add(Me.METHODColumn)
                Me.Columns.Add(Me.PARAMSColumn)
                Me.Columns.Add(Me.STARTTIMEColumn)
                Me.Columns.Add(Me.RECURRENCEINFOColumn)
                Me.Columns.Add(Me.APPTYPEColumn)
                Me.Columns.Add(Me.ENDTIMEColumn)
            End Sub

            ''' <summary>
            ''' Creates both child tables, each constructed with this table as its parent. The
            ''' instances go into locals that are never used again; this table later reaches them
            ''' only by name. Because the method is Overridable, an override that skips either table
            ''' breaks the CreateRelation calls in the document constructor and the child-row
            ''' properties of SCEDRow.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim sCED_USERDATAENIDBERTable As SCEDView.USERDATAENIDBERTable = New SCEDView.USERDATAENIDBERTable(Me)
                Dim sCED_USERDATZUIDBERTable As SCEDView.USERDATZUIDBERTable = New SCEDView.USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both parentRelation and parentRow and always returns a top-level SCEDView
            ''' over this table. No parent-row view is created even when a parent is supplied.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New SCEDView(Me)
            End Function
            ''' <summary>
            ''' Sets the new row's key to initialPrimaryKeyValue, unlike the child tables, which use
            ''' the row's own RowIdentifier. Code creating SCED rows must set PKEY itself if it
            ''' needs a distinct key before the row is stored.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function

#End Region

#Region " Public Member Functions "

            ''' <summary>
            ''' Creates a SCEDRow for this table and passes it through InitRow, which only sets the
            ''' key. The row is not added to the table here; callers add it themselves, as the
            ''' child-row properties do with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New SCEDView.SCEDTable.SCEDRow(Me))
            End Function

            ''' <summary>
            ''' Matches the type NewRow creates.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SCEDView.SCEDTable.SCEDRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the master table; the two child tables report ChildTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MasterTable
                End Get
            End Property

#End Region


            ''' <summary>
            ''' Typed row of SCEDTable. Each property casts _container to SCEDTable to reach the
            ''' column field, so a SCEDRow must belong to a SCEDTable, or the DirectCast throws.
            ''' Author and LastModifiedBy are not stored in this table; they live in single child
            ''' rows keyed by this row's PKEY.
            ''' </summary>
            Public Class SCEDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SCEDTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the value the child-row properties look for in each child's REFPKEY. The
                ''' setter changes only this column. A child row created earlier keeps the old
                ''' REFPKEY, so later child lookups no longer find it and create a new one; keep
                ''' PKEY stable once Author or LastModifiedBy has been used.
                ''' </summary>
                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Overloads Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).BEZEICHNUNGColumn, Value)
                    End Set
                End Property

                Public Overloads Property REMARK() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).REMARKColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).REMARKColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column with default 0, read and written through the generic Get and Set
                ''' of the base row.
                ''' </summary>
                Public Overloads Property ACTIVE() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).ACTIVEColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, SCEDView.SCEDTable).ACTIVEColumn, Value)
                    End Set
                End Property

                Public Overloads Property CONTEXT() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).CONTEXTColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).CONTEXTColumn, Value)
                    End Set
                End Property

                Public Overloads Property METHOD() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).METHODColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).METHODColumn, Value)
                    End Set
                End Property

                Public Overloads Property PARAMS() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).PARAMSColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).PARAMSColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to Date.MinValue, so an unset start time reads as that value.
                ''' </summary>
                Public Overloads Property STARTTIME() As Date
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).STARTTIMEColumn)
                    End Get
                    Set(ByVal Value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, SCEDView.SCEDTable).STARTTIMEColumn, Value)
                    End Set
                End Property

                Public Overloads Property RECURRENCEINFO() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).RECURRENCEINFOColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.SCEDTable).RECURRENCEINFOColumn, Value)
                    End Set
                End Property

                Public Overloads Property APPTYPE() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).APPTYPEColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, SCEDView.SCEDTable).APPTYPEColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Defaults to Date.MinValue like STARTTIME. The code here does not check that
                ''' ENDTIME comes after STARTTIME.
                ''' </summary>
                Public Overloads Property ENDTIME() As Date
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.SCEDTable).ENDTIMEColumn)
                    End Get
                    Set(ByVal Value As Date)
                        Me.Set(Of Date)(DirectCast(Me._container, SCEDView.SCEDTable).ENDTIMEColumn, Value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the USERDATAENIDBER child row for this row and creates it on first use,
                ''' so reading this property can add a row. It searches the child's REFPKEY index
                ''' for this row's PKEY and returns the first match. With no match, it makes a new
                ''' child row, gives it a fresh key, points its REFPKEY at this row and adds it. For
                ''' example, a row with PKEY "A1" and no child row gets a new child whose REFPKEY is
                ''' "A1". If several child rows share the same REFPKEY, only the first is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        ' Looks the child table up by its name "USERDATAENIDBER". The DirectCast
                        ' needs the returned table to be a USERDATAENIDBERTable.
                        Dim child As SCEDView.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), SCEDView.USERDATAENIDBERTable)
                        ' Uses an index over the single REFPKEY column and selects the rows whose
                        ' REFPKEY equals this row's PKEY.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(Me.PKEY)
                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            Dim newrow As SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(child.NewRow, SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The "N" format gives 32 hexadecimal digits without hyphens. This
                            ' replaces the key that USERDATAENIDBERTable.InitRow had set from
                            ' RowIdentifier during child.NewRow.
                            newrow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' The link back to this row. It must equal PKEY for the index lookup
                            ' above to find this child row again.
                            newrow.REFPKEY = Me.PKEY
                            child.AddRow(newrow)
                            Return newrow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Stored in the USERDATAENIDBER child row; reading it can create that row. The
                ''' getter returns VALUEDB. The setter writes value to both VALUEDB and VALUE, but
                ''' only when Compare.String reports that VALUEDB differs from value. An unchanged
                ''' value leaves both columns untouched.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATAENIDBER_Row
                            ' Both columns are set together, so right after a change VALUE and
                            ' VALUEDB hold the same string.
                            If (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE instead of VALUEDB. After the LastModifiedBy setter runs, both
                ''' return the same text. They differ only if VALUE is changed some other way, for
                ''' example directly on the child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same get-or-create lookup as USERDATAENIDBER_Row, against the USERDATZUIDBER
                ''' child table. The first read for a PKEY with no child row adds a new row with a
                ''' GUID key and REFPKEY equal to PKEY.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim child As SCEDView.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), SCEDView.USERDATZUIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {child.REFPKEYColumn}).Rows(Me.PKEY)
                        If (rows.Count <> 0) Then
                            Return DirectCast(rows(0), SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            Dim newrow As SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(child.NewRow, SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' New key in "N" format, 32 hexadecimal digits without hyphens. It
                            ' overwrites the RowIdentifier key set by USERDATZUIDBERTable.InitRow.
                            newrow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Ties the new child row to this row, so the REFPKEY index lookup
                            ' finds it on later reads.
                            newrow.REFPKEY = Me.PKEY
                            child.AddRow(newrow)
                            Return newrow
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Works like LastModifiedBy but through the USERDATZUIDBER child row. The getter
                ''' returns VALUEDB, which can create the child row. The setter copies value into
                ''' VALUEDB and VALUE only when Compare.String reports a difference from the current
                ''' VALUEDB.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With Me.USERDATZUIDBER_Row
                            If (ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE column. It matches Author after the setter runs,
                ''' unless VALUE was changed elsewhere.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Child table of SCEDTable, holding the row behind SCEDRow.LastModifiedBy. Its thirteen
        ''' columns are a PKEY key, a REFPKEY that holds the master row's PKEY, an Integer IDX, and
        ''' a set of String ID and VALUE columns. Of these, SCEDRow uses only PKEY, REFPKEY, VALUE
        ''' and VALUEDB. USERDATZUIDBERTable repeats this structure, so changes here usually have to
        ''' be repeated there.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Public Columns "

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Holds the PKEY of the owning SCED row. SCEDTable's relation and SCEDRow's index
            ''' lookup both use this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Protected Class Instance Constructors "

            ''' <summary>
            ''' Used only by Clone. It builds the columns but passes no parent table to the base
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                ' PKEY is flagged as the key column. InitRow fills it from RowIdentifier, and
                ' SCEDRow then replaces it with a GUID when it creates the row.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' AddColumns must follow the field assignments above so that no unassigned field
                ' is added; InitClass comes after the columns are in place.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from SCEDTable.CreateChildTables with the master table as parent. It builds
            ''' the same thirteen columns as the parameterless constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As SCEDView.SCEDTable)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region " Overrides "

            ''' <summary>
            ''' Builds the clone from the parameterless constructor, so the new instance has no
            ''' parent table of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SCEDView.USERDATAENIDBERTable)
            End Function

#End Region

#Region " Protected Methods "

            ''' <summary>
            ''' Adds the thirteen column fields in declaration order. This order determines the
            ''' table's column positions.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)

                Me.Columns.Add(Me.IDColumn)

                Me.Columns.Add(Me.IDFICColumn)

                Me.Columns.Add(Me.IDQMODEColumn)

                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)

                Me.Columns.Add(Me.IDDBColumn)

                Me.Columns.Add(Me.VALUEColumn)

                Me.Columns.Add(Me.VALUEFICColumn)

                Me.Columns.Add(Me.VALUEQMODEColumn)

                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)

                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Sets the key to the row's RowIdentifier, so a new child row has a key before any
            ''' caller sets one. SCEDRow's child-row properties overwrite it with a GUID right after
            ''' NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region " Public Member Functions "

            ''' <summary>
            ''' Creates and initialises the row without adding it. SCEDRow calls AddRow itself after
            ''' setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SCEDView.USERDATAENIDBERTable.USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a child table of the SCED master table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table type
            ''' to reach its column field, so the row must belong to a USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the PKEY of the owning SCED row, because SCEDRow.USERDATAENIDBER_Row
                ''' finds this row by that value.
                ''' </summary>
                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column with default 0; nothing in this file sets it.
                ''' </summary>
                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Overloads Property ID() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by SCEDRow.LastModifiedBy_DESC; set together with VALUEDB by the
                ''' LastModifiedBy setter.
                ''' </summary>
                Public Overloads Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by SCEDRow.LastModifiedBy and compared with the incoming value before any
                ''' write.
                ''' </summary>
                Public Overloads Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATAENIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class


        End Class

        ''' <summary>
        ''' Second child table of SCEDTable, holding the row behind SCEDRow.Author. Its columns,
        ''' constructors, InitRow and row class mirror USERDATAENIDBERTable line for line, so the
        ''' two have to be kept in step.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Public Columns "

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Holds the PKEY of the owning SCED row; SCEDRow.USERDATZUIDBER_Row searches an index
            ''' over this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#End Region

#Region " Protected Class Instance Constructors "

            ''' <summary>
            ''' Parameterless constructor used by Clone; no parent table is passed.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from SCEDTable.CreateChildTables with the master table as parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As SCEDView.SCEDTable)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)

                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)

                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)

                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)

                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)

                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)

                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)

                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)

                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

                ' The column fields must all be assigned before AddColumns adds them; InitClass
                ' follows.
                Me.AddColumns()
                Me.InitClass()
            End Sub

#End Region

#Region " Overrides "

            ''' <summary>
            ''' Creates the clone through the parameterless constructor and lets InitClone complete
            ''' it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New SCEDView.USERDATZUIDBERTable)
            End Function

#End Region

#Region " Protected Methods "

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)

                Me.Columns.Add(Me.IDXColumn)

                Me.Columns.Add(Me.IDColumn)

                Me.Columns.Add(Me.IDFICColumn)

                Me.Columns.Add(Me.IDQMODEColumn)

                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)

                Me.Columns.Add(Me.IDDBColumn)

                Me.Columns.Add(Me.VALUEColumn)

                Me.Columns.Add(Me.VALUEFICColumn)

                Me.Columns.Add(Me.VALUEQMODEColumn)

                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)

                Me.Columns.Add(Me.VALUEDBColumn)

            End Sub

            ''' <summary>
            ''' Gives each new row its RowIdentifier as key. SCEDRow.USERDATZUIDBER_Row replaces it
            ''' with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

#End Region

#Region " Public Member Functions "

            ''' <summary>
            ''' Returns an initialised but unadded row; the caller adds it with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(SCEDView.USERDATZUIDBERTable.USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports ChildTable, the same as USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildTable
                End Get
            End Property

#End Region

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Properties cast _container to that table type to
            ''' reach each column, so using this row with another table type throws at the
            ''' DirectCast.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Overloads Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).PKEYColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Has to equal the owning SCED row's PKEY so that the REFPKEY index lookup in
                ''' SCEDRow finds this row.
                ''' </summary>
                Public Overloads Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDXColumn, Value)
                    End Set
                End Property

                Public Overloads Property ID() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDFICColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                Public Overloads Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).IDDBColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Returned by SCEDRow.Author_DESC and written by the Author setter together with
                ''' VALUEDB.
                ''' </summary>
                Public Overloads Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Overloads Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Read by SCEDRow.Author and compared with the new value before the setter writes
                ''' anything.
                ''' </summary>
                Public Overloads Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(Of String)(DirectCast(Me._container, SCEDView.USERDATZUIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property

            End Class


        End Class

        Partial Public Class SCEDRowView
            Inherits ObroFen.Data.ModelRowView


            ''' <summary>
            ''' Row-view properties go through the view columns built in SCEDView.CreateColumns,
            ''' casting _container to SCEDView. A SCEDRowView used with another view type throws at
            ''' the DirectCast, and one used before CreateColumns has run gets a Nothing column.
            ''' DisplayName drops the "SCED_" prefix, so components that read System.ComponentModel
            ''' display names show the table's own column name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ACTIVE")> _
            Public Overloads Property SCED_ACTIVE() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, SCEDView).SCED_ACTIVEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, SCEDView).SCED_ACTIVEColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Integer view column; its default, like ACTIVE's, is 0.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("APPTYPE")> _
            Public Overloads Property SCED_APPTYPE() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, SCEDView).SCED_APPTYPEColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, SCEDView).SCED_APPTYPEColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Overloads Property SCED_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_BEZEICHNUNGColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_BEZEICHNUNGColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("CONTEXT")> _
            Public Overloads Property SCED_CONTEXT() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_CONTEXTColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_CONTEXTColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Date view column whose default is Date.MinValue, matching the table's ENDTIME
            ''' default.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("ENDTIME")> _
            Public Overloads Property SCED_ENDTIME() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, SCEDView).SCED_ENDTIMEColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, SCEDView).SCED_ENDTIMEColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("METHOD")> _
            Public Overloads Property SCED_METHOD() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_METHODColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_METHODColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("PARAMS")> _
            Public Overloads Property SCED_PARAMS() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_PARAMSColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_PARAMSColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Reaches the key through the view's SCED_PKEY column, which wraps the table's PKEY
            ''' column. The child rows behind Author and LastModifiedBy are found by this key.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")> _
            Public Overloads Property SCED_PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_PKEYColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("RECURRENCEINFO")> _
            Public Overloads Property SCED_RECURRENCEINFO() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_RECURRENCEINFOColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_RECURRENCEINFOColumn, Value)
                End Set
            End Property
            <Global.System.ComponentModel.DisplayName("REMARK")> _
            Public Overloads Property SCED_REMARK() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, SCEDView).SCED_REMARKColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(Of String)(DirectCast(Me._container, SCEDView).SCED_REMARKColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' Date view column over STARTTIME; an unset value reads as Date.MinValue, the same as
            ''' in the table.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("STARTTIME")> _
            Public Overloads Property SCED_STARTTIME() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, SCEDView).SCED_STARTTIMEColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, SCEDView).SCED_STARTTIMEColumn, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
