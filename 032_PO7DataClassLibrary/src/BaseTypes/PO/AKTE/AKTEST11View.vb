' Defines a model view named AKTE_AKTEST11 that shows selected columns of the sub-table AKTEST11
' together with the columns of its code child table SENLAND, along with typed table and row
' classes for both tables. When AKTEST11Table is built under an AKTE parent table, it adds its
' columns, creates a SENLANDTable child and relates its PKEY to SENLAND.REFPKEY. The view's
' CreateColumns then gets both tables by name from _tables and binds thirteen view columns onto
' their table columns. NewRow wraps each table row in an AKTEST11RowView, and that wrapper reads
' and writes through the view columns. A table row reaches its SENLAND row through SENLAND_Row,
' which creates and adds that row when none matches, so even reading SENLAND or SENLAND_DESC can
' add a row to the child table.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEST11View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Lokale Felder"


#End Region

#Region "Lokale Konstante"


#End Region

#Region "Lokale Eigenschaften"
#End Region

#Region "Konstruktoren"

        ''' <summary>
        ''' Builds the view over the table passed in. AKTEST11Table.CreateView uses this overload
        ''' when it receives no parent row.
        ''' </summary>
        Sub New(ByVal mt As AKTEST11Table)
            MyBase.New("AKTE_AKTEST11", mt)
        End Sub

        ''' <summary>
        ''' Each parent-row overload takes one specific row type, so CreateView can call it after a
        ''' matching TypeOf check. All of them forward the row and relation unchanged to the same
        ''' base constructor.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST11", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Takes a plain AKTE table row instead of its row view. The base call is the same as in
        ''' the overload above.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST11", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a row view of this same view type, so an AKTEST11 row can act as the parent of
        ''' another AKTEST11View when a relation is supplied.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEST11RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST11", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Plain-row counterpart of the overload above. CreateView reaches it when the parent is an
        ''' AKTEST11Row rather than a row view.
        ''' </summary>
        Sub New(ByVal parentRow As AKTEST11Table.AKTEST11Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST11", parentRow, relation)
        End Sub
#End Region

#Region "Event Deklarationen"

#End Region

#Region "Subs und Funktionen"

        ''' <summary>
        ''' Fetches both tables from _tables by their upper-case names, which must match the names
        ''' the table constructors pass to the base class. If an entry is of another type, the CType
        ''' cast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As AKTEST11Table = CType(_tables.Value("AKTEST11"), AKTEST11Table)
            Dim tSENLAND As SENLANDTable = CType(_tables.Value("SENLAND"), SENLANDTable)

            ' Each view column gets the table name, an underscore and the column name, and is
            ' bound to the matching table column. The prefix keeps the two tables apart, since
            ' both have columns named PKEY, REFPKEY and IDX. The protected backing fields stay
            ' Nothing until this method assigns them.
            _AKTEST11_SENSTATUSColumn = New ModelColumn(Of String, String)("AKTEST11_SENSTATUS", t.SENSTATUSColumn)
            Me.Columns.Add(_AKTEST11_SENSTATUSColumn)
            _AKTEST11_SENAUSWOColumn = New ModelColumn(Of Short, Short)("AKTEST11_SENAUSWO", t.SENAUSWOColumn)
            Me.Columns.Add(_AKTEST11_SENAUSWOColumn)
            _AKTEST11_SENANMDATUMColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST11_SENANMDATUM", t.SENANMDATUMColumn)
            Me.Columns.Add(_AKTEST11_SENANMDATUMColumn)
            _AKTEST11_SENANMAZColumn = New ModelColumn(Of String, String)("AKTEST11_SENANMAZ", t.SENANMAZColumn)
            Me.Columns.Add(_AKTEST11_SENANMAZColumn)
            _AKTEST11_SENREGDATUMColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST11_SENREGDATUM", t.SENREGDATUMColumn)
            Me.Columns.Add(_AKTEST11_SENREGDATUMColumn)
            _AKTEST11_SENREGAZColumn = New ModelColumn(Of String, String)("AKTEST11_SENREGAZ", t.SENREGAZColumn)
            Me.Columns.Add(_AKTEST11_SENREGAZColumn)
            _AKTEST11_SENPRIONDATUMColumn = New ModelColumn(Of DateTime, DateTime)("AKTEST11_SENPRIONDATUM", t.SENPRIONDATUMColumn)
            Me.Columns.Add(_AKTEST11_SENPRIONDATUMColumn)
            _AKTEST11_SENTEILColumn = New ModelColumn(Of Short, Short)("AKTEST11_SENTEIL", t.SENTEILColumn)
            Me.Columns.Add(_AKTEST11_SENTEILColumn)
            ' These five columns are bound to SENLANDTable columns, not to AKTEST11Table ones. The
            ' SENLAND_ prefix marks that source in every name and property below.
            _SENLAND_VALUEColumn = New ModelColumn(Of String, String)("SENLAND_VALUE", tSENLAND.VALUEColumn)
            Me.Columns.Add(_SENLAND_VALUEColumn)
            _SENLAND_VALUEFICColumn = New ModelColumn(Of String, String)("SENLAND_VALUEFIC", tSENLAND.VALUEFICColumn)
            Me.Columns.Add(_SENLAND_VALUEFICColumn)
            _SENLAND_VALUEQMODEColumn = New ModelColumn(Of String, String)("SENLAND_VALUEQMODE", tSENLAND.VALUEQMODEColumn)
            Me.Columns.Add(_SENLAND_VALUEQMODEColumn)
            _SENLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SENLAND_VALUEINFOCONDPARAM", tSENLAND.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_SENLAND_VALUEINFOCONDPARAMColumn)
            _SENLAND_VALUEDBColumn = New ModelColumn(Of String, String)("SENLAND_VALUEDB", tSENLAND.VALUEDBColumn)
            Me.Columns.Add(_SENLAND_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Wraps a table row in an AKTEST11RowView. The cast holds for rows made by
        ''' AKTEST11Table.NewRow; any other ModelRowBase makes it throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST11RowView(Me, CType(innerRow, AKTEST11Table.AKTEST11Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces, so this property and NewRow have to
        ''' change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST11RowView)
            End Get
        End Property

#End Region

#Region "ModelTables "
        ''' <summary>
        ''' Sub-table named AKTEST11 with fourteen columns. Each of its rows is linked to a SENLAND
        ''' child row through PKEY = REFPKEY.
        ''' </summary>
        Public Class AKTEST11Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Konstruktor"

            ''' <summary>
            ''' Used by Clone. Unlike the parent-table constructor, it creates neither the SENLAND
            ''' child table nor the AKTEST11_SENLAND relation, so what else a clone carries depends
            ''' on InitClone.
            ''' </summary>
            Protected Sub New()
                'Tabellenname ist einem Grossbuchstaben, das ist wichtig beim Zugriff auf eine solche Tabelle 

                MyBase.New("AKTEST11")

                ' The column fields are set by their initializers, which VB runs right after
                ' MyBase.New returns. That is why they already hold their ModelColumn objects when
                ' AddColumns runs here.
                AddColumns()

                ' Runs last in both constructors, once the columns (and, in the parent-table
                ' constructor, the child table and relation) exist.
                InitClass()
            End Sub

            ''' <summary>
            ''' Regular constructor: attaches this table under an AKTE table, then builds the
            ''' SENLAND code table and the relation to it.
            ''' </summary>
            Sub New(ByVal parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST11", parentTable)

                AddColumns()

                ' Must come before CreateRelation, which looks up the REFPKEY column of the table
                ' named SENLAND through Me.Column.
                CreateChildTables()

                ' Pairs each AKTEST11 row's PKEY with SENLAND rows that carry the same REFPKEY.
                ' SENLAND_Row in the row class searches and fills in this same key pair.
                CreateRelation("AKTEST11_SENLAND", Me.Columns.Column("PKEY"), Me.Column("SENLAND", "REFPKEY"), True)

                InitClass()
            End Sub
#End Region

#Region "Subs und Funktionen"
            ''' <summary>
            ''' Creates the copy through the protected constructor and returns whatever InitClone
            ''' makes of it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST11Table)
            End Function

            ''' <summary>
            ''' Registers all fourteen column fields, with PKEY first. PKEY is the only one flagged
            ''' IsPKey.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(SENSTATUSColumn)
                Columns.Add(SENAUSWOColumn)
                Columns.Add(SENANMDATUMColumn)
                Columns.Add(SENANMAZColumn)
                Columns.Add(SENREGDATUMColumn)
                Columns.Add(SENREGAZColumn)
                Columns.Add(SENPRIONDATUMColumn)
                Columns.Add(SENTEILColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build other children. The new SENLANDTable
            ''' receives Me as its parent table, and the relation created right after finds it by
            ''' the name SENLAND.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim t As New SENLANDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks a view constructor by the runtime type of parentRow. Nothing gives a view over
            ''' this table. AKTE row views or rows, and AKTEST11 row views or rows, give a view
            ''' through parentRelation. Any other type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation,
                                    ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                ' Without a parent row the view is built over this table itself, and
                ' parentRelation is ignored.
                If parentRow Is Nothing Then Return New AKTEST11View(Me)

                If TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST11View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                End If
                If TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST11View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                End If


                ' A row of this same table is accepted as a parent as well, in either row-view or
                ' plain-row form.
                If TypeOf parentRow Is AKTEST11RowView Then
                    Return New AKTEST11View(CType(parentRow, AKTEST11RowView), parentRelation)
                End If
                If TypeOf parentRow Is AKTEST11Table.AKTEST11Row Then
                    Return New AKTEST11View(CType(parentRow, AKTEST11Table.AKTEST11Row), parentRelation)
                End If


                ' Reached only when parentRow matches none of the four types checked above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            ''' <summary>
            ''' Gives a new row its RowIdentifier as primary key, so the row has a PKEY before
            ''' anyone adds it to a table. NewRow is the caller shown here.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            ''' <summary>
            ''' Every row built here goes through InitRow, so it starts with PKEY equal to its
            ''' RowIdentifier.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST11Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST11Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports SubTable, while SENLANDTable reports GenericCode.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

#End Region

#Region "Generierte Columns"
            ''' <summary>
            ''' These public read-only column fields are the handles that the row properties,
            ''' AddColumns and the view's CreateColumns all use.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly SENSTATUSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SENSTATUS")
            Public ReadOnly SENAUSWOColumn As ModelColumn(Of Short) = New ModelColumn(Of Short)("SENAUSWO")
            Public ReadOnly SENANMDATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("SENANMDATUM")
            Public ReadOnly SENANMAZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SENANMAZ")
            Public ReadOnly SENREGDATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("SENREGDATUM")
            Public ReadOnly SENREGAZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SENREGAZ")
            Public ReadOnly SENPRIONDATUMColumn As ModelColumn(Of DateTime) = New ModelColumn(Of DateTime)("SENPRIONDATUM")
            Public ReadOnly SENTEILColumn As ModelColumn(Of Short) = New ModelColumn(Of Short)("SENTEIL")
#End Region

#Region "Row-Klasse"
            ''' <summary>
            ''' Typed row: each property casts _container to AKTEST11Table and reads or writes
            ''' through that table's column field. A row held by any other table type makes the cast
            ''' throw.
            ''' </summary>
            Public Class AKTEST11Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As AKTEST11Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Starts as the RowIdentifier set by InitRow. SENLAND_Row searches the child table
                ''' by this value and also stores it as REFPKEY.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Integer column; the other key columns above are strings.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, AKTEST11Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, AKTEST11Table).IDXColumn, value)
                    End Set
                End Property

                Public Property SENSTATUS As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).SENSTATUSColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).SENSTATUSColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Short column, mapped to a Short view column in CreateColumns.
                ''' </summary>
                Public Property SENAUSWO As Short
                    Get
                        Return [Get](Of Short)(CType(_container, AKTEST11Table).SENAUSWOColumn)
                    End Get
                    Set(ByVal value As Short)
                        [Set](CType(_container, AKTEST11Table).SENAUSWOColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Declared as Date while the column is ModelColumn(Of DateTime). In VB these two
                ''' names refer to the same type.
                ''' </summary>
                Public Property SENANMDATUM As Date
                    Get
                        Return [Get](Of Date)(CType(_container, AKTEST11Table).SENANMDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, AKTEST11Table).SENANMDATUMColumn, value)
                    End Set
                End Property

                Public Property SENANMAZ As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).SENANMAZColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).SENANMAZColumn, value)
                    End Set
                End Property

                Public Property SENREGDATUM As Date
                    Get
                        Return [Get](Of Date)(CType(_container, AKTEST11Table).SENREGDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, AKTEST11Table).SENREGDATUMColumn, value)
                    End Set
                End Property

                Public Property SENREGAZ As String
                    Get
                        Return [Get](Of String)(CType(_container, AKTEST11Table).SENREGAZColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, AKTEST11Table).SENREGAZColumn, value)
                    End Set
                End Property

                Public Property SENPRIONDATUM As Date
                    Get
                        Return [Get](Of Date)(CType(_container, AKTEST11Table).SENPRIONDATUMColumn)
                    End Get
                    Set(ByVal value As Date)
                        [Set](CType(_container, AKTEST11Table).SENPRIONDATUMColumn, value)
                    End Set
                End Property

                Public Property SENTEIL As Short
                    Get
                        Return [Get](Of Short)(CType(_container, AKTEST11Table).SENTEILColumn)
                    End Get
                    Set(ByVal value As Short)
                        [Set](CType(_container, AKTEST11Table).SENTEILColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Finds the SENLAND child row whose REFPKEY equals this row's PKEY by using the
                ''' child table's REFPKEY index. If none matches, it creates and adds one. Example:
                ''' a row with PKEY "p1" and no child gets a new SENLAND row with a fresh GUID key
                ''' and REFPKEY "p1". A later read searches for "p1" again and returns the first
                ''' match.
                ''' </summary>
                Public ReadOnly Property SENLAND_Row As SENLANDTable.SENLANDRow
                    Get
                        Dim result As SENLANDTable.SENLANDRow
                        ' Fetches the child table by its name SENLAND. The cast requires that
                        ' entry to be a SENLANDTable.
                        Dim t As SENLANDTable = CType(GetSafeChildTableProperties("SENLAND"), SENLANDTable)
                        ' The index is keyed on the single REFPKEY column, and the lookup value is
                        ' this row's PKEY. This matches the AKTEST11_SENLAND relation.
                        Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(New ModelColumn() {t.REFPKEYColumn}).Rows(New Object() {PKEY})

                        ' When several rows match, only the first is returned and the rest are
                        ' left untouched.
                        If rows.Count <> 0 Then
                            result = CType(rows(0), SENLANDTable.SENLANDRow)
                        Else
                            ' t.NewRow has already set PKEY to the RowIdentifier through InitRow.
                            ' The next line replaces it with a new GUID in "N" format: 32 hex
                            ' digits without hyphens.
                            result = CType(t.NewRow(), SENLANDTable.SENLANDRow)
                            result.PKEY = Guid.NewGuid().ToString("N")
                            result.REFPKEY = PKEY
                            ' Adds the row to the child table before returning it, so the caller
                            ' gets a row that is already part of t.
                            t.AddRow(result)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the stored code (VALUEDB) of the child row. Both accessors go
                ''' through SENLAND_Row, so even a read creates the child row when it is missing.
                ''' </summary>
                Public Property SENLAND As String
                    Get
                        Return SENLAND_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates SENLAND_Row once, so the lookup, or the creation, happens
                        ' a single time for the whole block.
                        With SENLAND_Row
                            ' Writes only when the value differs. Example: VALUEDB "A" and VALUE
                            ' "Alpha", set to "B": both become "B". Set to "A" instead: nothing is
                            ' written, and VALUE stays "Alpha".
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE is replaced by the raw code, and SENLAND_DESC reads this
                                ' column, so a change makes SENLAND_DESC return the code until
                                ' VALUE is set again.
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Read-only counterpart of SENLAND that returns the child row's VALUE column. Like
                ''' SENLAND, it creates the child row if none exists.
                ''' </summary>
                Public ReadOnly Property SENLAND_DESC As String
                    Get
                        Return SENLAND_Row.VALUE
                    End Get
                End Property


            End Class
#End Region

        End Class

#End Region

#Region "Generierte Columns"

        ''' <summary>
        ''' Read-only accessor for a backing field that CreateColumns fills, so it returns Nothing
        ''' until CreateColumns has run. The fields are protected, so a derived view can assign them
        ''' in its own CreateColumns.
        ''' </summary>
        Public ReadOnly Property AKTEST11_SENSTATUSColumn As ModelColumn(Of String, String)
            Get
                Return _AKTEST11_SENSTATUSColumn
            End Get
        End Property
        Protected _AKTEST11_SENSTATUSColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AKTEST11_SENAUSWOColumn As ModelColumn(Of Short, Short)
            Get
                Return _AKTEST11_SENAUSWOColumn
            End Get
        End Property
        Protected _AKTEST11_SENAUSWOColumn As ModelColumn(Of Short, Short)
        Public ReadOnly Property AKTEST11_SENANMDATUMColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTEST11_SENANMDATUMColumn
            End Get
        End Property
        Protected _AKTEST11_SENANMDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Public ReadOnly Property AKTEST11_SENANMAZColumn As ModelColumn(Of String, String)
            Get
                Return _AKTEST11_SENANMAZColumn
            End Get
        End Property
        Protected _AKTEST11_SENANMAZColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AKTEST11_SENREGDATUMColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTEST11_SENREGDATUMColumn
            End Get
        End Property
        Protected _AKTEST11_SENREGDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Public ReadOnly Property AKTEST11_SENREGAZColumn As ModelColumn(Of String, String)
            Get
                Return _AKTEST11_SENREGAZColumn
            End Get
        End Property
        Protected _AKTEST11_SENREGAZColumn As ModelColumn(Of String, String)
        Public ReadOnly Property AKTEST11_SENPRIONDATUMColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTEST11_SENPRIONDATUMColumn
            End Get
        End Property
        Protected _AKTEST11_SENPRIONDATUMColumn As ModelColumn(Of DateTime, DateTime)
        Public ReadOnly Property AKTEST11_SENTEILColumn As ModelColumn(Of Short, Short)
            Get
                Return _AKTEST11_SENTEILColumn
            End Get
        End Property
        Protected _AKTEST11_SENTEILColumn As ModelColumn(Of Short, Short)
        ''' <summary>
        ''' The SENLAND_ accessors from here on return view columns bound to SENLANDTable rather
        ''' than AKTEST11Table.
        ''' </summary>
        Public ReadOnly Property SENLAND_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SENLAND_VALUEColumn
            End Get
        End Property
        Protected _SENLAND_VALUEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SENLAND_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SENLAND_VALUEFICColumn
            End Get
        End Property
        Protected _SENLAND_VALUEFICColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SENLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SENLAND_VALUEQMODEColumn
            End Get
        End Property
        Protected _SENLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property SENLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SENLAND_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Protected _SENLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Bound to the code column VALUEDB. This is the value AKTEST11Row.SENLAND compares and
        ''' writes.
        ''' </summary>
        Public ReadOnly Property SENLAND_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SENLAND_VALUEDBColumn
            End Get
        End Property
        Protected _SENLAND_VALUEDBColumn As ModelColumn(Of String, String)
#End Region

#Region "Generierte ModelTables "
        ''' <summary>
        ''' Code table named SENLAND under AKTEST11Table. REFPKEY points back to the owning AKTEST11
        ''' row's PKEY, and VALUEDB and VALUE are the two columns AKTEST11Row.SENLAND writes
        ''' together.
        ''' </summary>
        Public Class SENLANDTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Konstruktor"

            ''' <summary>
            ''' Used by Clone. It adds the columns and runs InitClass but attaches no parent table.
            ''' </summary>
            Protected Sub New()
                'Tabellenname ist einem Grossbuchstaben, das ist wichtig beim Zugriff auf eine solche Tabelle 

                MyBase.New("SENLAND")

                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' Builds columns only. Unlike AKTEST11Table, it creates no child tables and no
            ''' relation of its own.
            ''' </summary>
            Sub New(ByVal parentTable As AKTEST11View.AKTEST11Table)
                MyBase.New("SENLAND", parentTable)

                AddColumns()

                InitClass()
            End Sub
#End Region

#Region "Subs und Funktionen"
            ''' <summary>
            ''' Same pattern as AKTEST11Table.Clone: the protected constructor builds the copy, and
            ''' InitClone produces the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New SENLANDTable)
            End Function

            ''' <summary>
            ''' Registers the eight column fields, with the primary key first and REFPKEY second.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Same rule as in AKTEST11Table: the primary key starts as the RowIdentifier.
            ''' SENLAND_Row overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New SENLANDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(SENLANDRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports GenericCode, while the parent AKTEST11Table reports SubTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.GenericCode
                End Get
            End Property

#End Region

#Region "Generierte Columns"
            ''' <summary>
            ''' Only PKEY sets IsPKey. REFPKEY carries the parent's PKEY, and the REFPKEY index used
            ''' by SENLAND_Row is built on this column.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Generierte Row-Klasse"
            ''' <summary>
            ''' Typed row over SENLANDTable: every property casts _container to SENLANDTable and
            ''' uses that table's column fields.
            ''' </summary>
            Public Class SENLANDRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As SENLANDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, SENLANDTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(_container, SENLANDTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by AKTEST11Row.SENLAND, and returned by
                ''' AKTEST11Row.SENLAND_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The stored code. AKTEST11Row.SENLAND returns this column and compares new values
                ''' against it before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, SENLANDTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, SENLANDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class
#End Region

        End Class

#End Region

#Region "Ausgefüllte ModelTables"


        Partial Public Class AKTEST11RowView
            Inherits ModelRowView

#Region "Eigenschaften mit Attributen"

            ''' <summary>
            ''' Each property below casts _container to AKTEST11View and goes through that view's
            ''' column properties, so the row view works only inside that view type. DisplayName
            ''' gives the label used by components that honour System.ComponentModel attributes,
            ''' such as property grids. Here it is the bare column name, without the AKTEST11_
            ''' prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENSTATUS")>
            Public Property AKTEST11_SENSTATUS As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).AKTEST11_SENSTATUSColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENSTATUSColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Short value; the view column and the table column are both typed Short.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENAUSWO")>
            Public Property AKTEST11_SENAUSWO As Short
                Get
                    Return [Get](Of Short)(CType(_container, AKTEST11View).AKTEST11_SENAUSWOColumn)
                End Get
                Set(value As Short)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENAUSWOColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Date property over a DateTime view column; in VB these two names refer to the same
            ''' type.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENANMDATUM")>
            Public Property AKTEST11_SENANMDATUM As Date
                Get
                    Return [Get](Of Date)(CType(_container, AKTEST11View).AKTEST11_SENANMDATUMColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENANMDATUMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENANMAZ")>
            Public Property AKTEST11_SENANMAZ As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).AKTEST11_SENANMAZColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENANMAZColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENREGDATUM")>
            Public Property AKTEST11_SENREGDATUM As Date
                Get
                    Return [Get](Of Date)(CType(_container, AKTEST11View).AKTEST11_SENREGDATUMColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENREGDATUMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENREGAZ")>
            Public Property AKTEST11_SENREGAZ As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).AKTEST11_SENREGAZColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENREGAZColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENPRIONDATUM")>
            Public Property AKTEST11_SENPRIONDATUM As Date
                Get
                    Return [Get](Of Date)(CType(_container, AKTEST11View).AKTEST11_SENPRIONDATUMColumn)
                End Get
                Set(value As Date)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENPRIONDATUMColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENTEIL")>
            Public Property AKTEST11_SENTEIL As Short
                Get
                    Return [Get](Of Short)(CType(_container, AKTEST11View).AKTEST11_SENTEILColumn)
                End Get
                Set(value As Short)
                    [Set](CType(_container, AKTEST11View).AKTEST11_SENTEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label does not follow the property name. The description column VALUE is
            ''' labelled SENLAND_DESC, which matches AKTEST11Row.SENLAND_DESC reading VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENLAND_DESC")>
            Public Property SENLAND_VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).SENLAND_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).SENLAND_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Fields that AKTEST11Row never sets (VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM) are
            ''' still shown and writable here through their view columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENLAND_VALUEFIC")>
            Public Property SENLAND_VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).SENLAND_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).SENLAND_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENLAND_VALUEQMODE")>
            Public Property SENLAND_VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).SENLAND_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).SENLAND_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("SENLAND_VALUEINFOCONDPARAM")>
            Public Property SENLAND_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).SENLAND_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).SENLAND_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled SENLAND because this is the stored code that AKTEST11Row.SENLAND reads.
            ''' Unlike that property, setting it writes only the VALUEDB view column and does not
            ''' copy the value into SENLAND_VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("SENLAND")>
            Public Property SENLAND_VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, AKTEST11View).SENLAND_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, AKTEST11View).SENLAND_VALUEDBColumn, value)
                End Set
            End Property

#End Region


        End Class

#End Region

    End Class

End Namespace
