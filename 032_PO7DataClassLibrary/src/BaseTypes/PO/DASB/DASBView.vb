' Defines a typed data model for DASB records. DASBTable holds the stored columns and typed
' DASBRow accessors, and DASBView exposes the same columns under DASB_-prefixed names and hands
' out DASBRowView rows. A DASBTable built from a document creates three child tables (DASBST01 and
' the two extension tables) and relates its PKEY to each child's REFPKEY. DASBRow reaches those
' children through the REFPKEY index and creates missing child rows on demand. Its LastModifiedBy
' and Author properties keep their text in the VALUEDB and VALUE columns of the first linked row
' of each extension table.
Imports System
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data

Namespace BaseTypes.PO.DASB

    ''' <summary>
    ''' A view built either over one DASBTable or from a parent row plus a relation. Its columns
    ''' wrap the table's columns under DASB_ names, and every row it returns is a DASBRowView.
    ''' </summary>
    Public Class DASBView
        Inherits Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' Backing fields for the view columns. They are assigned only in CreateColumns, so each
        ''' accessor below returns Nothing until that method has run.
        ''' </summary>
        Protected _DASB_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
        Protected _DASB_COLUMNDEFINITIONSColumn As Generic.ModelColumn(Of String, String)
        Protected _DASB_COPYMODEColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _DASB_DASBCOLSColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _DASB_DASBROWSColumn As Generic.ModelColumn(Of Integer, Integer)
        Protected _DASB_PKEYColumn As Generic.ModelColumn(Of String, String)
        Protected _DASB_ROWDEFINITIONSColumn As Generic.ModelColumn(Of String, String)
        Protected _DASB_SHOWWIDGETTITLESColumn As Generic.ModelColumn(Of Integer, Integer)
#End Region

        ''' <summary>
        ''' Builds a fresh DASBTable for the document, which also creates its child tables and
        ''' relations, and views that table.
        ''' </summary>
        Public Sub New(document As DASBDocument)
            Me.New(New DASBTable(document))
        End Sub

        ''' <summary>
        ''' CreateColumns looks the table up in _tables under the same name, DASB, so the string
        ''' passed here and the one used there must stay equal.
        ''' </summary>
        Public Sub New(mt As DASBTable)
            MyBase.New("DASB", mt)
        End Sub

        ''' <summary>
        ''' Overload for a parent given as a view row; it forwards the same table name and the
        ''' relation to the base.
        ''' </summary>
        Public Sub New(parentRow As DASBRowView, relation As ModelRelation)
            MyBase.New("DASB", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a parent given as a table row; it is otherwise identical to the DASBRowView
        ''' overload above.
        ''' </summary>
        Public Sub New(parentRow As DASBTable.DASBRow, relation As ModelRelation)
            MyBase.New("DASB", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' DirectCast throws InvalidCastException if the entry under DASB is some other table
            ' type. If the entry is Nothing, the failure comes on the next line, when a column is
            ' read from it.
            Dim DASBTable As DASBTable = DirectCast(_tables.Value("DASB"), DASBTable)
            ' Each view column wraps the table column of the same field. The view name adds the
            ' DASB_ prefix, and DASBRowView reaches its values through these wrapped columns.
            _DASB_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("DASB_BEZEICHNUNG", DASBTable.BEZEICHNUNGColumn)
            Columns.Add(_DASB_BEZEICHNUNGColumn)
            _DASB_COLUMNDEFINITIONSColumn = New Generic.ModelColumn(Of String, String)("DASB_COLUMNDEFINITIONS", DASBTable.COLUMNDEFINITIONSColumn)
            Columns.Add(_DASB_COLUMNDEFINITIONSColumn)
            ' For the integer columns, the last two arguments are Nothing and the same number the
            ' matching table column is constructed with: 0 for COPYMODE and SHOWWIDGETTITLES, and
            ' 3 for DASBCOLS and DASBROWS. Changing a table-side number means changing it here
            ' too.
            _DASB_COPYMODEColumn = New Generic.ModelColumn(Of Integer, Integer)("DASB_COPYMODE", DASBTable.COPYMODEColumn, Nothing, 0)
            Columns.Add(_DASB_COPYMODEColumn)
            _DASB_DASBCOLSColumn = New Generic.ModelColumn(Of Integer, Integer)("DASB_DASBCOLS", DASBTable.DASBCOLSColumn, Nothing, 3)
            Columns.Add(_DASB_DASBCOLSColumn)
            _DASB_DASBROWSColumn = New Generic.ModelColumn(Of Integer, Integer)("DASB_DASBROWS", DASBTable.DASBROWSColumn, Nothing, 3)
            Columns.Add(_DASB_DASBROWSColumn)
            ' The key column is wrapped like the others. Writes to DASB_PKEY therefore concern the
            ' same key that DASBRow matches against its children's REFPKEY.
            _DASB_PKEYColumn = New Generic.ModelColumn(Of String, String)("DASB_PKEY", DASBTable.PKEYColumn)
            Columns.Add(_DASB_PKEYColumn)
            _DASB_ROWDEFINITIONSColumn = New Generic.ModelColumn(Of String, String)("DASB_ROWDEFINITIONS", DASBTable.ROWDEFINITIONSColumn)
            Columns.Add(_DASB_ROWDEFINITIONSColumn)
            _DASB_SHOWWIDGETTITLESColumn = New Generic.ModelColumn(Of Integer, Integer)("DASB_SHOWWIDGETTITLES", DASBTable.SHOWWIDGETTITLESColumn, Nothing, 0)
            Columns.Add(_DASB_SHOWWIDGETTITLESColumn)
        End Sub


#Region "Accessors"

        ''' <summary>
        ''' Read-only access to the columns built in CreateColumns. DASBRowView looks up every value
        ''' through these properties, so renaming one breaks the matching row-view property.
        ''' </summary>
        Public ReadOnly Property DASB_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DASB_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property DASB_COLUMNDEFINITIONSColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DASB_COLUMNDEFINITIONSColumn
            End Get
        End Property
        Public ReadOnly Property DASB_COPYMODEColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _DASB_COPYMODEColumn
            End Get
        End Property
        Public ReadOnly Property DASB_DASBCOLSColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _DASB_DASBCOLSColumn
            End Get
        End Property
        Public ReadOnly Property DASB_DASBROWSColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _DASB_DASBROWSColumn
            End Get
        End Property
        Public ReadOnly Property DASB_PKEYColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DASB_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property DASB_ROWDEFINITIONSColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _DASB_ROWDEFINITIONSColumn
            End Get
        End Property
        Public ReadOnly Property DASB_SHOWWIDGETTITLESColumn As Generic.ModelColumn(Of Integer, Integer)
            Get
                Return _DASB_SHOWWIDGETTITLESColumn
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Wraps each inner table row in a DASBRowView bound to this view. The cast requires the
        ''' inner row to be a DASBRow, which is the type DASBTable.NewRow produces.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New DASBRowView(Me, DirectCast(innerRow, DASBTable.DASBRow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow builds, so that code asking the view for its row
        ''' type gets the wrapper and not the inner DASBRow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DASBRowView)
            End Get
        End Property


        ''' <summary>
        ''' The stored DASB table: eight columns, with PKEY marked as the key. When built from a
        ''' document it also owns three child tables, each linked to it through that child's REFPKEY
        ''' column.
        ''' </summary>
        Public Class DASBTable
            Inherits Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Each column is assigned exactly once, in whichever constructor runs, before
            ''' AddColumns registers them all in a fixed order.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
            Public ReadOnly DASBROWSColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly DASBCOLSColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly SHOWWIDGETTITLESColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly COPYMODEColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly ROWDEFINITIONSColumn As Generic.ModelColumn(Of String)
            Public ReadOnly COLUMNDEFINITIONSColumn As Generic.ModelColumn(Of String)
#End Region

            ''' <summary>
            ''' Clone uses this constructor. It builds and registers the columns and calls
            ''' InitClass, but takes no document and creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DASB")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                ' DASBROWS and DASBCOLS are constructed with 3, and SHOWWIDGETTITLES and COPYMODE
                ' with 0. The view's CreateColumns repeats these numbers.
                DASBROWSColumn = New Generic.ModelColumn(Of Integer)("DASBROWS", 3)
                DASBCOLSColumn = New Generic.ModelColumn(Of Integer)("DASBCOLS", 3)
                SHOWWIDGETTITLESColumn = New Generic.ModelColumn(Of Integer)("SHOWWIDGETTITLES", 0)
                COPYMODEColumn = New Generic.ModelColumn(Of Integer)("COPYMODE", 0)
                ROWDEFINITIONSColumn = New Generic.ModelColumn(Of String)("ROWDEFINITIONS")
                COLUMNDEFINITIONSColumn = New Generic.ModelColumn(Of String)("COLUMNDEFINITIONS")
                ' This must follow the assignments above, because AddColumns adds the fields
                ' themselves. Calling it earlier would register Nothing in place of columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The full constructor. It builds the columns, then the child tables, then the three
            ''' relations, and calls InitClass last, after everything it might rely on exists.
            ''' </summary>
            Public Sub New(document As DASBDocument)
                MyBase.New("DASB", document)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
                DASBROWSColumn = New Generic.ModelColumn(Of Integer)("DASBROWS", 3)
                DASBCOLSColumn = New Generic.ModelColumn(Of Integer)("DASBCOLS", 3)
                SHOWWIDGETTITLESColumn = New Generic.ModelColumn(Of Integer)("SHOWWIDGETTITLES", 0)
                COPYMODEColumn = New Generic.ModelColumn(Of Integer)("COPYMODE", 0)
                ROWDEFINITIONSColumn = New Generic.ModelColumn(Of String)("ROWDEFINITIONS")
                COLUMNDEFINITIONSColumn = New Generic.ModelColumn(Of String)("COLUMNDEFINITIONS")
                AddColumns()
                ' The child tables must exist before the relations below name them by table and
                ' column.
                CreateChildTables()

                ' Each relation joins this table's PKEY to a child's REFPKEY. The DASBRow child
                ' accessors rely on the same pairing when they query a child's REFPKEY index with
                ' PKEY.
                CreateRelation("DASB_DASBST01", Columns.Column("PKEY"), Column("DASBST01", "REFPKEY"), True)
                CreateRelation("DASB_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
                CreateRelation("DASB_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor. The copy's columns come from that
            ''' constructor, and the rest is left to InitClone rather than to CreateChildTables or
            ''' CreateRelation.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New DASBTable)
            End Function

            ''' <summary>
            ''' The order of registration fixes the order of Columns. Each constructor calls this
            ''' exactly once.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(BEZEICHNUNGColumn)
                Columns.Add(DASBROWSColumn)
                Columns.Add(DASBCOLSColumn)
                Columns.Add(SHOWWIDGETTITLESColumn)
                Columns.Add(COPYMODEColumn)
                Columns.Add(ROWDEFINITIONSColumn)
                Columns.Add(COLUMNDEFINITIONSColumn)
            End Sub


            ''' <summary>
            ''' Constructs each child table with this table as its parent. DASBRow later fetches
            ''' them by name through GetSafeChildTableProperties. A derived table may override this,
            ''' but the constructor's relations still name all three children.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim DASBST01 = New DASBST01View.DASBST01Table(Me)
                Dim USERDATAENIDBER = New USERDATAENIDBERTable(Me)
                Dim USERDATZUIDBER = New USERDATZUIDBERTable(Me)
            End Sub

            ''' <summary>
            ''' Ignores both arguments and always returns a view over this entire table, never one
            ''' limited to a parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
                Return New DASBView(Me)
            End Function

            ''' <summary>
            ''' Every new DASB row starts with the shared initialPrimaryKeyValue. The two extension
            ''' tables instead start each row with its own RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = Specialized.ModelTable.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Creates the row and passes it through InitRow, but does not add it to the table.
            ''' Callers add it themselves, as the child accessors do with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DASBRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DASBRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports Base, while the two extension tables below report ExtensionTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Base
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' The typed row of DASBTable. Every property casts _container to DASBTable to find its
            ''' column, so the row must belong to a DASBTable or the cast throws.
            ''' </summary>
            Public Class DASBRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(table As DASBTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Child rows are linked by copying this value into their REFPKEY. If it changes
                ''' after children exist, lookups by the new value no longer find children that
                ''' still hold the old one.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, DASBTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property BEZEICHNUNG As String
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).BEZEICHNUNGColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, DASBTable).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Set through the typed column, which is constructed with 3, as is DASBCOLS below.
                ''' </summary>
                Public Property DASBROWS As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).DASBROWSColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, DASBTable).DASBROWSColumn, value)
                    End Set
                End Property
                Public Property DASBCOLS As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).DASBCOLSColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, DASBTable).DASBCOLSColumn, value)
                    End Set
                End Property
                Public Property SHOWWIDGETTITLES As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).SHOWWIDGETTITLESColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, DASBTable).SHOWWIDGETTITLESColumn, value)
                    End Set
                End Property
                Public Property COPYMODE As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).COPYMODEColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(DirectCast(_container, DASBTable).COPYMODEColumn, value)
                    End Set
                End Property
                Public Property ROWDEFINITIONS As String
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).ROWDEFINITIONSColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, DASBTable).ROWDEFINITIONSColumn, value)
                    End Set
                End Property
                Public Property COLUMNDEFINITIONS As String
                    Get
                        Return MyBase.Get(DirectCast(_container, DASBTable).COLUMNDEFINITIONSColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, DASBTable).COLUMNDEFINITIONSColumn, value)
                    End Set
                End Property

#Region "Children and Parent"

                ''' <summary>
                ''' The default property: it returns the linked DASBST01 row at position rowIndex
                ''' among the rows whose REFPKEY equals this PKEY. With ensureRow it appends rows
                ''' until that position exists. Without it, a missing position gives Nothing.
                ''' </summary>
                Default Public ReadOnly Property DASBST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DASBST01View.DASBST01Table.DASBST01Row
                    Get
                        ' Fetches the DASBST01 child table by the name it was created under in
                        ' DASBTable.CreateChildTables.
                        Dim DASBST01 = CType(GetSafeChildTableProperties("DASBST01"), DASBST01View.DASBST01Table)

                        ' Reads this row's children from DASBST01's index on REFPKEY, keyed by
                        ' this row's PKEY.
                        Dim rows = DASBST01.IndexContainer.GetIndex(DASBST01.REFPKEYColumn).Rows(PKEY)
                        ' When the position already exists, that row is returned and nothing is
                        ' changed.
                        If rows.Count > rowIndex Then
                            Return DirectCast(rows(rowIndex), DASBST01View.DASBST01Table.DASBST01Row)
                        Else
                            If ensureRow Then
                                Dim newrow As DASBST01View.DASBST01Table.DASBST01Row
                                ' Appends rows until the index holds more than rowIndex. For
                                ' example, with 1 linked row and rowIndex 3, it adds rows with IDX
                                ' 1, 2 and 3 and returns the last one. The loop always runs at
                                ' least once, because this branch means the count was not above
                                ' rowIndex.
                                Do
                                    newrow = DirectCast(DASBST01.NewRow, DASBST01View.DASBST01Table.DASBST01Row)
                                    ' Each new row gets a fresh GUID written as 32 hex digits
                                    ' without hyphens. It is assigned after NewRow, so it replaces
                                    ' any key NewRow gave the row.
                                    newrow.PKEY = Guid.NewGuid.ToString("N")
                                    newrow.REFPKEY = PKEY
                                    ' IDX is set to the number of linked rows before this one is
                                    ' added. It therefore matches the new row's position only if
                                    ' the earlier rows were numbered the same way.
                                    newrow.IDX = rows.Count
                                    DASBST01.AddRow(newrow)
                                    ' The index is read again after each AddRow so that the loop
                                    ' condition counts the row just added.
                                    rows = DASBST01.IndexContainer.GetIndex(DASBST01.REFPKEYColumn).Rows(PKEY)
                                Loop Until rows.Count > rowIndex
                                Return newrow
                            Else
                                ' Without ensureRow, an index at or past the count yields Nothing
                                ' and adds no rows.
                                Return Nothing
                            End If
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' All DASBST01 rows linked to this row, typed as DASBST01Row. Unlike the default
                ''' property, this never creates a row; it yields none when no row is linked.
                ''' </summary>
                Public ReadOnly Property DASBST01_Rows As IEnumerable(Of DASBST01View.DASBST01Table.DASBST01Row)
                    Get
                        Dim DASBST01 = CType(GetSafeChildTableProperties("DASBST01"), DASBST01View.DASBST01Table)
                        Return DASBST01.IndexContainer.GetIndex(DASBST01.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of DASBST01View.DASBST01Table.DASBST01Row)()
                    End Get
                End Property
                ''' <summary>
                ''' Reading this property can add data. If no USERDATAENIDBER row is linked, it
                ''' creates one, links it by REFPKEY and adds it, so the result is never Nothing. If
                ''' several rows are linked, only the first one in the index is used.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim USERDATAENIDBER = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        Dim rows = USERDATAENIDBER.IndexContainer.GetIndex(USERDATAENIDBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            Dim newrow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(USERDATAENIDBER.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The GUID is assigned after NewRow, and therefore after the table's
                            ' InitRow, so this is the key the row keeps.
                            newrow.PKEY = Guid.NewGuid.ToString("N")
                            newrow.REFPKEY = PKEY
                            USERDATAENIDBER.AddRow(newrow)
                            Return newrow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Reads VALUEDB from the extension row. Because it goes through
                ''' USERDATAENIDBER_Row, even a plain read creates that row when it is missing.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' With evaluates USERDATAENIDBER_Row only once, so the comparison and both
                        ' writes all act on the same row.
                        With USERDATAENIDBER_Row
                            ' Nothing is written when Compare.String reports the stored and new
                            ' values as equal. Otherwise VALUE receives the same text as VALUEDB,
                            ' so LastModifiedBy_DESC returns the new value too.
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE, not VALUEDB. The two match after a LastModifiedBy set, but they
                ''' can differ when VALUE is set directly on the extension row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Works like USERDATAENIDBER_Row, including creating a row on read, but against
                ''' the USERDATZUIDBER child table.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim USERDATZUIDBER = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        Dim rows = USERDATZUIDBER.IndexContainer.GetIndex(USERDATZUIDBER.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            Dim newrow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(USERDATZUIDBER.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            newrow.PKEY = Guid.NewGuid.ToString("N")
                            newrow.REFPKEY = PKEY
                            USERDATZUIDBER.AddRow(newrow)
                            Return newrow
                        End If
                    End Get
                End Property
                ''' <summary>
                ''' Mirrors LastModifiedBy, but keeps its text in the USERDATZUIDBER extension row.
                ''' Reading it creates that row when it is missing.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' The row is fetched once for the comparison and both writes, and nothing
                        ' is written when Compare.String finds no difference.
                        With USERDATZUIDBER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER row. It matches Author after a set through
                ''' Author.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

#End Region

        End Class

        ''' <summary>
        ''' An extension child of DASBTable whose rows point at their DASB row through REFPKEY. Of
        ''' its columns, DASBRow reads and writes only VALUE and VALUEDB, always on the first linked
        ''' row.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' Thirteen columns, all strings except the integer IDX. Each is assigned once in a
            ''' constructor and registered by AddColumns in declaration order.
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
#End Region

            ''' <summary>
            ''' Used by Clone. It creates the same columns as the parent constructor but passes no
            ''' parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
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
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from DASBTable.CreateChildTables with the owning table as parent. The column
            ''' set must stay identical to the parameterless constructor's so that clones match.
            ''' </summary>
            Public Sub New(parentTable As DASBTable)
                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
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
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor and leaves the rest of the setup to
            ''' InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' Fixes the column order. Both constructors call it after all thirteen fields are
            ''' assigned.
            ''' </summary>
            Protected Sub AddColumns()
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

            ''' <summary>
            ''' Gives each new row its RowIdentifier as the primary key value, rather than the
            ''' initialPrimaryKeyValue that DASBTable uses. DASBRow then overwrites PKEY with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Returns a row that has been initialized but not added. The DASBRow accessor adds it
            ''' after setting PKEY and REFPKEY.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' ExtensionTable sets these child tables apart from DASBTable, which reports Base.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.ExtensionTable
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' The typed row of USERDATAENIDBERTable. Every property casts _container to that table
            ''' type, so the row must belong to one.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the owning DASB row's PKEY. The parent's accessor finds this row by
                ''' looking up that value in the REFPKEY index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The DASBRow accessor never sets IDX here, so rows it creates keep whatever
                ''' NewRow left in this column.
                ''' </summary>
                Public Property IDX As Integer
                    Get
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
                ''' <summary>
                ''' LastModifiedBy_DESC returns this column, and the LastModifiedBy setter fills it
                ''' with the same text as VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    Get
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
                ''' <summary>
                ''' LastModifiedBy reads and compares this column, and writes it only when the new
                ''' value differs.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

        ''' <summary>
        ''' Same layout and behaviour as USERDATAENIDBERTable, kept as a separate child table so
        ''' that Author has its own linked row apart from LastModifiedBy.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' The same thirteen columns as USERDATAENIDBERTable, in the same order; IDX is the
            ''' only integer.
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
#End Region

            ''' <summary>
            ''' Used by Clone, with no parent table passed to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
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
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from DASBTable.CreateChildTables with the owning table as parent.
            ''' </summary>
            Public Sub New(parentTable As DASBTable)
                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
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
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Copies through the parameterless constructor, as the other tables in this file do.
            ''' </summary>
            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New USERDATZUIDBERTable)
            End Function

            Protected Sub AddColumns()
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

            ''' <summary>
            ''' Starts each new row with its own RowIdentifier as the primary key value. The DASBRow
            ''' accessor replaces PKEY with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as an extension table, like USERDATAENIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.ExtensionTable
                End Get
            End Property

#Region "Row"

            ''' <summary>
            ''' The typed row of USERDATZUIDBERTable. Every property casts _container to that table
            ''' type.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits Global.ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Holds the owning DASB row's PKEY, which the Author accessors look up through the
                ''' REFPKEY index.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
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
                ''' <summary>
                ''' Author_DESC returns this column, and the Author setter writes it together with
                ''' VALUEDB.
                ''' </summary>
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
                ''' <summary>
                ''' Author reads and compares this column, and writes it only when the new value
                ''' differs.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

        Partial Public Class DASBRowView
            Inherits ModelRowView

#Region "Accessors"

            ''' <summary>
            ''' Each row-view property casts _container to DASBView and goes through the view column
            ''' that wraps the matching DASBTable column. DisplayName supplies the unprefixed column
            ''' name to anything reading System.ComponentModel metadata, while the property itself
            ''' keeps the DASB_ prefix.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")>
            Public Property DASB_BEZEICHNUNG As String
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_BEZEICHNUNGColumn, value)
                End Set
            End Property
            <DisplayName("COLUMNDEFINITIONS")>
            Public Property DASB_COLUMNDEFINITIONS As String
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_COLUMNDEFINITIONSColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_COLUMNDEFINITIONSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' An integer view column whose view and table sides are both constructed with 0.
            ''' </summary>
            <DisplayName("COPYMODE")>
            Public Property DASB_COPYMODE As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_COPYMODEColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_COPYMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' An integer view column whose view and table sides are both constructed with 3, like
            ''' DASBROWS below.
            ''' </summary>
            <DisplayName("DASBCOLS")>
            Public Property DASB_DASBCOLS As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_DASBCOLSColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_DASBCOLSColumn, value)
                End Set
            End Property
            <DisplayName("DASBROWS")>
            Public Property DASB_DASBROWS As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_DASBROWSColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_DASBROWSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Reaches the view column built over DASBTable's PKEY column, which is the key that
            ''' DASBRow's child accessors match against REFPKEY.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property DASB_PKEY As String
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_PKEYColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_PKEYColumn, value)
                End Set
            End Property
            <DisplayName("ROWDEFINITIONS")>
            Public Property DASB_ROWDEFINITIONS As String
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_ROWDEFINITIONSColumn)
                End Get
                Set(value As String)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_ROWDEFINITIONSColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' An integer view column built with 0 on both sides, like COPYMODE.
            ''' </summary>
            <DisplayName("SHOWWIDGETTITLES")>
            Public Property DASB_SHOWWIDGETTITLES As Integer
                Get
                    Return MyBase.Get(DirectCast(_container, DASBView).DASB_SHOWWIDGETTITLESColumn)
                End Get
                Set(value As Integer)
                    MyBase.Set(DirectCast(_container, DASBView).DASB_SHOWWIDGETTITLESColumn, value)
                End Set
            End Property
#End Region

        End Class

    End Class


End Namespace
