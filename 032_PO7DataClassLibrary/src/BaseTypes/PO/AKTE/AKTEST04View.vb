' Exposes file-reference records kept under a parent record as one flattened model view, with one
' text value taken from a linked child table. AKTEST04Table holds the stored columns and, when
' built under an AKTETable, creates the FILEREFTYPETable child and a relation from its own PKEY to
' the child's REFPKEY. AKTEST04View joins both tables into one column set, which is read and
' written through AKTEST04RowView. AKTEST04Row reaches the child directly through FILEREFTYPE_Row
' and creates the child row on first access if none exists. Writing a changed code through
' AKTEST04Row.FILEREFTYPE stores it in VALUEDB and VALUE and blanks VALUE1 to VALUE5, the columns
' the child table tags with ColFunction markers.
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections

Namespace BaseTypes.PO.AKTE

    ''' <summary>
    ''' CreateColumns looks up two tables by name to build the view's columns. Every row the view
    ''' hands out is an AKTEST04RowView, whose properties reach those columns through this class's
    ''' typed fields.
    ''' </summary>
    Public Class AKTEST04View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Zugriff oberste Ebene"

        ''' <summary>
        ''' Each of these fields is assigned only in CreateColumns and stays Nothing until that
        ''' runs, so the public properties below return Nothing before then. The first two wrap
        ''' columns of AKTEST04Table and the other ten wrap columns of FILEREFTYPETable.
        ''' </summary>
        Protected _AKTEST04_FILEREFERENCEColumn As ModelColumn(Of String, String)
        Protected _AKTEST04_FILEREFDATEColumn As ModelColumn(Of Date, Date)
        Protected _FILEREFTYPE_VALUEColumn As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUE1Column As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUE2Column As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUE3Column As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUE4Column As ModelColumn(Of String, String)
        Protected _FILEREFTYPE_VALUE5Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view directly over a table, with no parent row. CreateView uses this overload
        ''' when parentRow is Nothing. Every constructor here passes the same view name,
        ''' AKTE_AKTEST04, to the base.
        ''' </summary>
        Public Sub New(mt As AKTEST04Table)
            MyBase.New("AKTE_AKTEST04", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of parentRow, so CreateView
        ''' can pass each cast row to its matching constructor. Each one forwards the row and the
        ''' relation unchanged.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST04", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateView picks this overload when the parent row is itself an AKTEST04RowView.
        ''' </summary>
        Public Sub New(parentRow As AKTEST04RowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST04", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEST04Table.AKTEST04Row, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST04", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the flattened column list from two entries the base keeps in _tables, under the
        ''' names AKTEST04 and FILEREFTYPE. Both entries must be present when this runs, and each
        ''' must be of the table class its typed local declares, or the assignment fails.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            Dim AKTEST04Table As AKTEST04Table = Me._tables("AKTEST04")
            Dim FILEREFTYPETable As FILEREFTYPETable = Me._tables("FILEREFTYPE")


            'AKTEST04_FILEREFERENCEColumn
            Me._AKTEST04_FILEREFERENCEColumn = New ModelColumn(Of String, String)("AKTEST04_FILEREFERENCE", AKTEST04Table.FILEREFERENCEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' Columns are added in field declaration order, AKTEST04 columns first and then the
            ' FILEREFTYPE ones. Each column object is held both in its typed field and in Columns.
            Me.Columns.Add(Me._AKTEST04_FILEREFERENCEColumn)

            'AKTEST04_FILEREFDATEColumn
            Me._AKTEST04_FILEREFDATEColumn = New ModelColumn(Of Date, Date)("AKTEST04_FILEREFDATE", AKTEST04Table.FILEREFDATEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._AKTEST04_FILEREFDATEColumn)

            'FILEREFTYPE_VALUEColumn
            Me._FILEREFTYPE_VALUEColumn = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE", FILEREFTYPETable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' From here on every column wraps a column of FILEREFTYPETable. That is the child
            ' built by AKTEST04Table.CreateChildTables, which the parent-table constructor links
            ' to AKTEST04 through PKEY and REFPKEY.
            Me.Columns.Add(Me._FILEREFTYPE_VALUEColumn)

            'FILEREFTYPE_VALUEFICColumn
            Me._FILEREFTYPE_VALUEFICColumn = New ModelColumn(Of String, String)("FILEREFTYPE_VALUEFIC", FILEREFTYPETable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUEFICColumn)

            'FILEREFTYPE_VALUEQMODEColumn
            Me._FILEREFTYPE_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILEREFTYPE_VALUEQMODE", FILEREFTYPETable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUEQMODEColumn)

            'FILEREFTYPE_VALUEINFOCONDPARAMColumn
            Me._FILEREFTYPE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILEREFTYPE_VALUEINFOCONDPARAM", FILEREFTYPETable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUEINFOCONDPARAMColumn)

            'FILEREFTYPE_VALUEDBColumn
            Me._FILEREFTYPE_VALUEDBColumn = New ModelColumn(Of String, String)("FILEREFTYPE_VALUEDB", FILEREFTYPETable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
            ' AKTEST04Row.FILEREFTYPE reads and writes the code held in VALUEDB.
            ' AKTEST04Row.FILEREFTYPE_DESC returns the text in VALUE. AKTEST04RowView captions
            ' these two columns FILEREFTYPE and FILEREFTYPE_DESC to match.
            Me.Columns.Add(Me._FILEREFTYPE_VALUEDBColumn)

            'FILEREFTYPE_VALUE1Column
            Me._FILEREFTYPE_VALUE1Column = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE1", FILEREFTYPETable.VALUE1Column, Nothing, Nothing, New ModelColumnFilter() {})
            ' VALUE1 to VALUE5 carry the ColFunction tags set in FILEREFTYPETable.AddColumns. They
            ' are cleared together whenever AKTEST04Row.FILEREFTYPE stores a different code.
            Me.Columns.Add(Me._FILEREFTYPE_VALUE1Column)

            'FILEREFTYPE_VALUE2Column
            Me._FILEREFTYPE_VALUE2Column = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE2", FILEREFTYPETable.VALUE2Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUE2Column)

            'FILEREFTYPE_VALUE3Column
            Me._FILEREFTYPE_VALUE3Column = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE3", FILEREFTYPETable.VALUE3Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUE3Column)

            'FILEREFTYPE_VALUE4Column
            Me._FILEREFTYPE_VALUE4Column = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE4", FILEREFTYPETable.VALUE4Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUE4Column)

            'FILEREFTYPE_VALUE5Column
            Me._FILEREFTYPE_VALUE5Column = New ModelColumn(Of String, String)("FILEREFTYPE_VALUE5", FILEREFTYPETable.VALUE5Column, Nothing, Nothing, New ModelColumnFilter() {})
            Me.Columns.Add(Me._FILEREFTYPE_VALUE5Column)

        End Sub

        ''' <summary>
        ''' Read-only accessors for the column fields. AKTEST04RowView casts its container to
        ''' AKTEST04View and resolves its columns through these properties, so renaming one here
        ''' means updating the row view as well.
        ''' </summary>
        Public ReadOnly Property AKTEST04_FILEREFERENCEColumn As ModelColumn(Of String, String)
            Get
                Return Me._AKTEST04_FILEREFERENCEColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST04_FILEREFDATEColumn As ModelColumn(Of Date, Date)
            Get
                Return Me._AKTEST04_FILEREFDATEColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property FILEREFTYPE_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return Me._FILEREFTYPE_VALUE5Column
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner row the base supplies in an AKTEST04RowView tied to this view. RowType
        ''' below names the same class, and the two must stay in step.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST04RowView(Me, innerRow)
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST04RowView)
            End Get
        End Property
#End Region 'Zugriff oberste Ebene

        ''' <summary>
        ''' Stored table behind the view, reported as a Stammdatentabelle. The parent-table
        ''' constructor builds the full structure, including the child table and the relation. The
        ''' parameterless constructor, reached through Clone, builds the eight columns only.
        ''' </summary>
        Public Class AKTEST04Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Konstruktoren"
            ''' <summary>
            ''' Columns are public read-only fields set once in a constructor, so AKTEST04Row can
            ''' reach them without a name lookup. PKEY is the only column flagged IsPKey, and
            ''' InitRow fills it for each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly FILEREFERENCEColumn As ModelColumn(Of String)
            Public ReadOnly FILEREFDATEColumn As ModelColumn(Of Date)

            ''' <summary>
            ''' Being protected, this constructor is reached through Clone. Unlike the parent-table
            ''' constructor it creates no FILEREFTYPE child table and no relation, so anything a
            ''' copy holds beyond these eight columns has to come from InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST04")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
                ' The second constructor argument is typed to match its column: Nothing for the
                ' text columns, 0 for IDX and Date.MinValue for FILEREFDATE.
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.FILEREFERENCEColumn = New ModelColumn(Of String)("FILEREFERENCE", Nothing, New ModelColumnFilter() {})
                Me.FILEREFDATEColumn = New ModelColumn(Of Date)("FILEREFDATE", Date.MinValue, New ModelColumnFilter() {})

                ' AddColumns must run after the field assignments above. It adds the fields to
                ' Columns and would add Nothing references if it ran earlier.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under an AKTETable parent, and the order of steps is required.
            ''' Columns come first so that Columns("PKEY") resolves. The child table comes next so
            ''' that Me("FILEREFTYPE", "REFPKEY") finds it. The relation follows, and InitClass runs
            ''' last.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST04", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.FILEREFERENCEColumn = New ModelColumn(Of String)("FILEREFERENCE", Nothing, New ModelColumnFilter() {})
                Me.FILEREFDATEColumn = New ModelColumn(Of Date)("FILEREFDATE", Date.MinValue, New ModelColumnFilter() {})

                Me.AddColumns()
                Me.CreateChildTables()

                'CreateRelation
                Me.CreateRelation("AKTEST04_FILEREFTYPE", Me.Columns("PKEY"), Me("FILEREFTYPE", "REFPKEY"), True)
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy built on the protected constructor and finished by InitClone. The
            ''' copy's own constructor never calls CreateChildTables or CreateRelation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New AKTEST04Table())
            End Function

#End Region 'Konstruktoren

#Region "Spaltendefinitionen"
            Protected Sub AddColumns()
                'PKEYColumn
                Me.Columns.Add(Me.PKEYColumn)
                'USERDATZUIDBERColumn
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                'USERDATAENIDBERColumn
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                'REFPKEYColumn
                Me.Columns.Add(Me.REFPKEYColumn)
                'REFPKEYMAINColumn
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                'IDXColumn
                Me.Columns.Add(Me.IDXColumn)
                'FILEREFERENCEColumn
                Me.Columns.Add(Me.FILEREFERENCEColumn)
                'FILEREFDATEColumn
                Me.Columns.Add(Me.FILEREFDATEColumn)
            End Sub 'AddColumns

            ''' <summary>
            ''' Creates the FILEREFTYPE child by passing this table to its constructor as parent.
            ''' Later code finds the child only by the name FILEREFTYPE, through Me(...) in the
            ''' constructor's relation and through GetSafeChildTableProperties in AKTEST04Row. An
            ''' override must still provide a table by that name with a REFPKEY column.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim result As FILEREFTYPETable = New FILEREFTYPETable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a root
            ''' view over this table, and each of the four known row types goes to its typed
            ''' overload. Any other type falls back to the base implementation. For example, an
            ''' AKTEST04Row parent yields New AKTEST04View(row, parentRelation).
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST04View(Me)
                Else
                    If TypeOf parentRow Is AKTEView.AKTERowView Then
                        Return New AKTEST04View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                    ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                        Return New AKTEST04View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                    ElseIf TypeOf parentRow Is AKTEST04RowView Then
                        Return New AKTEST04View(CType(parentRow, AKTEST04RowView), parentRelation)
                    ElseIf TypeOf parentRow Is AKTEST04Row Then
                        Return New AKTEST04View(CType(parentRow, AKTEST04Row), parentRelation)
                    Else
                        Return MyBase.CreateView(parentRelation, parentRow)
                    End If
                End If
            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so every row created through
            ''' NewRow has a PKEY before any caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Ergebniszeile zurückgeben
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Nothing here adds the row to the table. FILEREFTYPE_Row shows the pattern of calling
            ''' AddRow after NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New AKTEST04Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST04Row)
                End Get
            End Property

            ''' <summary>
            ''' The parent table reports Stammdatentabelle, while its FILEREFTYPE child reports
            ''' Referenztabelle.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Stammdatentabelle
                End Get
            End Property
#End Region 'Spaltendefinitionen

            ''' <summary>
            ''' Typed row of AKTEST04Table. Each scalar property casts the owning container to
            ''' AKTEST04Table and reads or writes through the matching column field. A row held by
            ''' any other table type therefore raises InvalidCastException on first property access.
            ''' </summary>
            Public Class AKTEST04Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTEST04Table)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                ''' <summary>
                ''' PKEY is also the key that FILEREFTYPE_Row looks up in the child's REFPKEY index.
                ''' If PKEY changes after a child exists, the old child no longer matches, and the
                ''' next access creates a new one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' USERDATZUIDBER and USERDATAENIDBER are plain text columns with no logic beyond
                ''' the typed get and set.
                ''' </summary>
                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' REFPKEY and REFPKEYMAIN are only stored and returned here. The relation built in
                ''' the table constructor uses the child's REFPKEY, not these columns.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, AKTEST04Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, AKTEST04Table).IDXColumn, value)
                    End Set
                End Property

                Public Property FILEREFERENCE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, AKTEST04Table).FILEREFERENCEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, AKTEST04Table).FILEREFERENCEColumn, value)
                    End Set
                End Property

                Public Property FILEREFDATE As Date
                    Get
                        Return Me.Get(Of Date)(CType(Me._container, AKTEST04Table).FILEREFDATEColumn)
                    End Get
                    Set(value As Date)
                        Me.Set(Of Date)(CType(Me._container, AKTEST04Table).FILEREFDATEColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the FILEREFTYPE child row whose REFPKEY equals this row's PKEY, found
                ''' through a REFPKEY index from the child table's IndexContainer. Reading the
                ''' property has a side effect. When nothing matches, it creates a child with a new
                ''' key, links it back and adds it to the child table, so later reads find that same
                ''' row. When several children share the key, the first row in the index result is
                ''' returned.
                ''' </summary>
                Public ReadOnly Property FILEREFTYPE_Row As FILEREFTYPETable.FILEREFTYPERow
                    Get
                        Dim result As FILEREFTYPETable.FILEREFTYPERow
                        ' The child table is fetched by name, so it has to have been created by
                        ' CreateChildTables on this row's table.
                        Dim table As FILEREFTYPETable = Me.GetSafeChildTableProperties("FILEREFTYPE")
                        ' Example: with PKEY "k1", the index entry for "k1" yields the matching
                        ' child rows. An empty collection means no child exists yet.
                        Dim Rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn})(Me.PKEY)
                        If Rows.Count <> 0 Then
                            result = CType(Rows(0), FILEREFTYPETable.FILEREFTYPERow)
                        Else
                            ' NewRow seeds PKEY with the RowIdentifier through InitRow. The next
                            ' line replaces that value with a fresh GUID in the N format, 32 hex
                            ' digits without hyphens.
                            result = CType(table.NewRow, FILEREFTYPETable.FILEREFTYPERow)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY is set before AddRow, so the new row already carries the
                            ' link to this row's PKEY when it enters the child table.
                            result.REFPKEY = Me.PKEY
                            table.AddRow(result)
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB, creating the child row first through
                ''' FILEREFTYPE_Row if needed. The setter writes only when
                ''' CommonFunctions.Compare.String reports the stored and new codes as different. It
                ''' then stores the code in both VALUEDB and VALUE and sets VALUE1 to VALUE5 to
                ''' Nothing. Example: stored "A", set "B" gives VALUEDB "B", VALUE "B" and five
                ''' Nothing values. Setting "A" on stored "A" changes nothing, so VALUE1 to VALUE5
                ''' keep their contents.
                ''' </summary>
                Public Property FILEREFTYPE As String
                    Get
                        Return Me.FILEREFTYPE_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The child is fetched once into a local so that all writes below go to
                        ' the same row without repeating the index lookup.
                        Dim row = Me.FILEREFTYPE_Row
                        If Not CommonFunctions.Compare.String(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            ' VALUE receives the raw code as well, so FILEREFTYPE_DESC returns the
                            ' code itself until other code writes a different VALUE.
                            row.VALUE = value
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                            row.VALUE3 = Nothing
                            row.VALUE4 = Nothing
                            row.VALUE5 = Nothing
                        End If
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE of the child row. Like every path through FILEREFTYPE_Row, it can
                ''' add a child row when none exists, in which case it returns VALUE of that freshly
                ''' created row.
                ''' </summary>
                Public ReadOnly Property FILEREFTYPE_DESC As String
                    Get
                        Return Me.FILEREFTYPE_Row.VALUE
                    End Get
                End Property

#End Region 'Properties

            End Class

        End Class

#Region "FILEREFTYPE"

        ''' <summary>
        ''' Child table reported as a Referenztabelle, holding rows that link to AKTEST04 rows
        ''' through REFPKEY. It creates no children or relations of its own, and both constructors
        ''' build the same thirteen columns.
        ''' </summary>
        Public Class FILEREFTYPETable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Konstruktoren"
            ''' <summary>
            ''' AKTEST04Row.FILEREFTYPE and FILEREFTYPE_DESC work with VALUE and VALUEDB. VALUE1 to
            ''' VALUE5 get ColFunction tags in AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)
            Public ReadOnly VALUE3Column As ModelColumn(Of String)
            Public ReadOnly VALUE4Column As ModelColumn(Of String)
            Public ReadOnly VALUE5Column As ModelColumn(Of String)

            ''' <summary>
            ''' Protected and reached through Clone. It differs from the other constructor only in
            ''' having no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FILEREFTYPE")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
                Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
                Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from AKTEST04Table.CreateChildTables with the owning table as parent. The
            ''' name FILEREFTYPE passed here is the one AKTEST04Table uses to look the child up.
            ''' </summary>
            Public Sub New(parentTable As AKTEST04Table)
                MyBase.New("FILEREFTYPE", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
                Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing, New ModelColumnFilter() {})
                Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing, New ModelColumnFilter() {})
                Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing, New ModelColumnFilter() {})
                Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing, New ModelColumnFilter() {})
                Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing, New ModelColumnFilter() {})

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Returns a copy built on the protected constructor and finished by InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New FILEREFTYPETable())
            End Function

#End Region 'Konstruktoren

#Region "Spaltendefinitionen"
            ''' <summary>
            ''' Adds the thirteen columns and tags VALUE1 to VALUE5 in ExtendedProperties under the
            ''' key ColFunction. The five tags are REFCAP, DATCAP, TOOLTIP, WITHREF and WITHDATE, in
            ''' that order.
            ''' </summary>
            Protected Sub AddColumns()
                'PKEYColumn
                Me.Columns.Add(Me.PKEYColumn)
                'REFPKEYColumn
                Me.Columns.Add(Me.REFPKEYColumn)
                'IDXColumn
                Me.Columns.Add(Me.IDXColumn)
                'VALUEColumn
                Me.Columns.Add(Me.VALUEColumn)
                'VALUEFICColumn
                Me.Columns.Add(Me.VALUEFICColumn)
                'VALUEQMODEColumn
                Me.Columns.Add(Me.VALUEQMODEColumn)
                'VALUEINFOCONDPARAMColumn
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                'VALUEDBColumn
                Me.Columns.Add(Me.VALUEDBColumn)
                'VALUE1Column
                Me.Columns.Add(Me.VALUE1Column)
                ' Each tag is set right after its column is added, on the same column object, so
                ' the tag is visible through both the field and Columns.
                VALUE1Column.ExtendedProperties("ColFunction") = "REFCAP"
                'VALUE2Column
                Me.Columns.Add(Me.VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "DATCAP"
                'VALUE3Column
                Me.Columns.Add(Me.VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "TOOLTIP"
                'VALUE4Column
                Me.Columns.Add(Me.VALUE4Column)
                VALUE4Column.ExtendedProperties("ColFunction") = "WITHREF"
                'VALUE5Column
                Me.Columns.Add(Me.VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "WITHDATE"

            End Sub 'AddColumns

            ''' <summary>
            ''' Seeds PKEY with the RowIdentifier, like the parent table's InitRow. For rows created
            ''' in FILEREFTYPE_Row, the GUID assigned there replaces this value.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                'Ergebniszeile zurückgeben        
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns an initialised row without adding it to the table. FILEREFTYPE_Row calls
            ''' AddRow itself.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New FILEREFTYPERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FILEREFTYPERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Referenztabelle
                End Get
            End Property
#End Region 'Spaltendefinitionen

            ''' <summary>
            ''' Typed row of FILEREFTYPETable. Each property casts the container to
            ''' FILEREFTYPETable, so the row has to belong to that table type.
            ''' </summary>
            Public Class FILEREFTYPERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FILEREFTYPETable)
                    MyBase.New(table)
                End Sub

#Region "Properties"

                Public Property PKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Holds the PKEY of the owning AKTEST04 row, and the parent's FILEREFTYPE_Row
                ''' lookup matches on this column. Changing REFPKEY moves the row out of its current
                ''' parent's lookup.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(Me._container, FILEREFTYPETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.Set(Of Integer)(CType(Me._container, FILEREFTYPETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Stores the code written by AKTEST04Row.FILEREFTYPE. Writing VALUEDB here
                ''' directly skips the update of VALUE and the clearing of VALUE1 to VALUE5 that the
                ''' parent's setter performs.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUEDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE1 to VALUE5 carry the ColFunction tags from AddColumns. They are set to
                ''' Nothing whenever AKTEST04Row.FILEREFTYPE stores a different code.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUE3Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUE4Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, FILEREFTYPETable).VALUE5Column)
                    End Get
                    Set(value As String)
                        Me.Set(Of String)(CType(Me._container, FILEREFTYPETable).VALUE5Column, value)
                    End Set
                End Property


#End Region 'Properties

            End Class


        End Class

#End Region 'FILEREFTYPE




        Partial Public Class AKTEST04RowView
            Inherits ObroFen.Data.ModelRowView

#Region "Zugriff oberste Ebene"

            ''' <summary>
            ''' Row view over AKTEST04View. Each property casts its container to AKTEST04View and
            ''' reads or writes through the matching view column, so the container has to be that
            ''' view type. The DisplayName attributes supply captions to anything that reads
            ''' System.ComponentModel metadata.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILEREFERENCE")>
            Public Property AKTEST04_FILEREFERENCE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).AKTEST04_FILEREFERENCEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).AKTEST04_FILEREFERENCEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFDATE")>
            Public Property AKTEST04_FILEREFDATE As Date
                Get
                    Return Me.Get(Of Date)(CType(Me._container, AKTEST04View).AKTEST04_FILEREFDATEColumn)
                End Get
                Set(value As Date)
                    Me.Set(Of Date)(CType(Me._container, AKTEST04View).AKTEST04_FILEREFDATEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned FILEREFTYPE_DESC, matching AKTEST04Row.FILEREFTYPE_DESC, which reads the
            ''' same VALUE column of the child.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILEREFTYPE_DESC")>
            Public Property FILEREFTYPE_VALUE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUEFIC")>
            Public Property FILEREFTYPE_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUEQMODE")>
            Public Property FILEREFTYPE_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUEINFOCONDPARAM")>
            Public Property FILEREFTYPE_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Captioned FILEREFTYPE, the name of the AKTEST04Row property over the same VALUEDB
            ''' column. This setter does not call that property, whose setter also rewrites VALUE
            ''' and clears VALUE1 to VALUE5.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILEREFTYPE")>
            Public Property FILEREFTYPE_VALUEDB As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The remaining FILEREFTYPE properties use their own names as captions. Their values
            ''' are blanked whenever AKTEST04Row.FILEREFTYPE stores a different code.
            ''' </summary>
            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUE1")>
            Public Property FILEREFTYPE_VALUE1 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE1Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUE2")>
            Public Property FILEREFTYPE_VALUE2 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE2Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE2Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUE3")>
            Public Property FILEREFTYPE_VALUE3 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE3Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE3Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUE4")>
            Public Property FILEREFTYPE_VALUE4 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE4Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE4Column, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FILEREFTYPE_VALUE5")>
            Public Property FILEREFTYPE_VALUE5 As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE5Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, AKTEST04View).FILEREFTYPE_VALUE5Column, value)
                End Set
            End Property


#End Region 'Zugriff oberste Ebene

        End Class


    End Class


End Namespace
