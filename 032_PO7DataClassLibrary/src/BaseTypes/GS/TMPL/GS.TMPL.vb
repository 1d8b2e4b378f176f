' Defines the typed data model for the GS.TMPL document. The document creates a TMPL table as its
' main row container. That table has eight string columns and a typed row class, and it builds the
' TMPLST01 and TMPLST02 child tables, linking its PKEY to their REFPKEY. A view wraps six of the
' table's columns under TMPL_ prefixed names, and a row view reads and writes values through those
' view columns. The typed row finds its children through the child tables' REFPKEY index, and on
' request it appends missing child rows so that a given position exists.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data.Collections
Imports ObroFen.Common.Literals
Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Utils.Sequences
Imports ObroFen.Data.Engine
Imports ObroFen.Data
Imports ObroFen.Data.Serialization.Serialization
Imports ObroFen.Common
Imports ObroFen.Data.Validation
Imports PO7DataClassLibrary.DocumentModel.Definitions
Imports ObroFen.Data.Serialization
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Materialization
Imports ObroFen.ComponentModel.Server
Imports ObroFen.DocumentModel
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Types
Imports PO7DataClassLibrary.BaseTypes.GS
Imports ObroFen.Core

Namespace BaseTypes.GS.TMPL

#Region "document"

    ''' <summary>
    ''' The attribute ties this document class to the "GS.TMPL" key.
    ''' </summary>
    <ObroFen.ComponentModel.Server.ModelDocumentAttribute("GS.TMPL")>
    Public Class TMPLDocument
        Inherits ObroFen.Data.Specialized.ModelDocument
        ''' <summary>
        '''     Ensures that all static ColumInfoCollections are being deserialized before document construction happens.
        ''' </summary>
        Private Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()


        ''' <summary>
        ''' Supplies the TMPL table as the main container. Its document constructor also builds both
        ''' child tables and their relations, so the document gets the whole table set from this one
        ''' call.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New TMPLView.TMPLTable(Me)
        End Function

        ''' <summary>
        ''' Empty and NotOverridable, so no document-level validation runs for this type and derived
        ''' documents cannot add any by overriding it.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler
            Public Sub New()

            End Sub

        End Class

    End Class


#End Region

#Region "view"
    Partial Public Class TMPLView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "View columns"


        ''' <summary>
        ''' View column fields are assigned only in CreateColumns. Until that runs they are Nothing,
        ''' and the properties below return them unchanged.
        ''' </summary>
        Protected _TMPL_CONTEXTColumn As ModelColumn(Of String, String)

        Protected _TMPL_PKEYColumn As ModelColumn(Of String, String)

        Protected _TMPL_RELPATHColumn As ModelColumn(Of String, String)

        Protected _TMPL_SYMBOLNAMEColumn As ModelColumn(Of String, String)

        Protected _TMPL_TEMPLATEFILENAMEColumn As ModelColumn(Of String, String)

        Protected _TMPL_VERSIONColumn As ModelColumn(Of String, String)

#End Region

#Region "typed ctors"

#Region "General ctor"

        ''' <summary>
        ''' Builds a new TMPL table for the given document and hands it to the specialized
        ''' constructor. That fresh table, not one the document already holds, becomes the view's
        ''' source.
        ''' </summary>
        Public Sub New(document As TMPLDocument)
            Me.New(New TMPLTable(document))

        End Sub
#End Region

#Region "Specialized ctor"

        ''' <summary>
        ''' Uses the same "TMPL" name the table is created with, which is also the name
        ''' CreateColumns passes to Tables.
        ''' </summary>
        Public Sub New(mt As TMPLTable)
            MyBase.New("TMPL", mt)

        End Sub
#End Region

#End Region

#Region "relation ctor's"
        ''' <summary>
        ''' Builds the view over the rows reached from a parent row view through the given relation.
        ''' </summary>
        Public Sub New(parentRow As TMPLRowView, relation As ModelRelation)
            MyBase.New("TMPL", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the constructor above, but starts from a raw table row instead of a row view.
        ''' </summary>
        Public Sub New(parentRow As TMPLTable.TMPLRow, relation As ModelRelation)
            MyBase.New("TMPL", parentRow, relation)

        End Sub
#End Region

#Region "rowtype dependent members"

#Region "Column creation"
        ''' <summary>
        ''' Wraps six of the table's eight columns as view columns; USERDATZUIDBER and
        ''' USERDATAENIDBER are not exposed through the view. The view columns are added in
        ''' alphabetical order of their source names, which differs from the table's column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The result of Tables("TMPL") is converted to TMPLTable, so this view only works over
            ' a TMPL table; the typed column fields read below exist only there.
            Dim tmplTable As TMPLTable = Tables("TMPL")

            '** create base columns **
            _TMPL_CONTEXTColumn = New ModelColumn(Of String, String)("TMPL_CONTEXT", tmplTable.CONTEXTColumn, Nothing, Nothing)

            ' Adding the column to Columns is what makes it part of the view. The field only keeps
            ' a typed reference for the properties and for TMPLRowView.
            Columns.Add(_TMPL_CONTEXTColumn)


            _TMPL_PKEYColumn = New ModelColumn(Of String, String)("TMPL_PKEY", tmplTable.PKEYColumn, Nothing, Nothing)

            Columns.Add(_TMPL_PKEYColumn)


            _TMPL_RELPATHColumn = New ModelColumn(Of String, String)("TMPL_RELPATH", tmplTable.RELPATHColumn, Nothing, Nothing)

            Columns.Add(_TMPL_RELPATHColumn)


            _TMPL_SYMBOLNAMEColumn = New ModelColumn(Of String, String)("TMPL_SYMBOLNAME", tmplTable.SYMBOLNAMEColumn, Nothing, Nothing)

            Columns.Add(_TMPL_SYMBOLNAMEColumn)


            _TMPL_TEMPLATEFILENAMEColumn = New ModelColumn(Of String, String)("TMPL_TEMPLATEFILENAME", tmplTable.TEMPLATEFILENAMEColumn, Nothing, Nothing)

            Columns.Add(_TMPL_TEMPLATEFILENAMEColumn)


            _TMPL_VERSIONColumn = New ModelColumn(Of String, String)("TMPL_VERSION", tmplTable.VERSIONColumn, Nothing, Nothing)

            Columns.Add(_TMPL_VERSIONColumn)

        End Sub
#End Region

#Region "VIEW Column properties"

        ''' <summary>
        ''' The typed accessors return the fields set by CreateColumns; TMPLRowView reads and writes
        ''' every value through them.
        ''' </summary>
        Public ReadOnly Property TMPL_CONTEXTColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_CONTEXTColumn
            End Get
        End Property

        Public ReadOnly Property TMPL_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property TMPL_RELPATHColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_RELPATHColumn
            End Get
        End Property

        Public ReadOnly Property TMPL_SYMBOLNAMEColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_SYMBOLNAMEColumn
            End Get
        End Property

        Public ReadOnly Property TMPL_TEMPLATEFILENAMEColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_TEMPLATEFILENAMEColumn
            End Get
        End Property

        Public ReadOnly Property TMPL_VERSIONColumn As ModelColumn(Of String, String)
            Get
                Return _TMPL_VERSIONColumn
            End Get
        End Property

#End Region


        ''' <summary>
        ''' Wraps each inner row in a TMPLRowView. The inner row must be a TMPLRow, so a row of any
        ''' other type raises an InvalidCastException here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New TMPLRowView(Me, CType(innerRow, TMPLTable.TMPLRow))

        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(TMPLView.TMPLRowView)
            End Get
        End Property

#End Region


#Region "typed tableclass"


        ''' <summary>
        ''' Typed table with eight string columns. Its document constructor also creates the two
        ''' child tables and the PKEY-to-REFPKEY relations, while the bare constructor used by Clone
        ''' creates columns only.
        ''' </summary>
        Public Class TMPLTable
            Inherits ObroFen.Data.Specialized.ModelTable


#Region "table columns"

            ''' <summary>
            ''' PKEY is the only column flagged as primary key. InitRow seeds it, and child rows
            ''' store it in REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

            Public ReadOnly SYMBOLNAMEColumn As ModelColumn(Of String)

            Public ReadOnly TEMPLATEFILENAMEColumn As ModelColumn(Of String)

            Public ReadOnly VERSIONColumn As ModelColumn(Of String)

            Public ReadOnly CONTEXTColumn As ModelColumn(Of String)

            Public ReadOnly RELPATHColumn As ModelColumn(Of String)

#End Region

#Region "typed ctors"

            ''' <summary>
            ''' Bare constructor used by Clone. It creates and registers the same eight columns but
            ''' builds no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("TMPL")

                '** create base columns **
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)

                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

                SYMBOLNAMEColumn = New ModelColumn(Of String)("SYMBOLNAME", Nothing)

                TEMPLATEFILENAMEColumn = New ModelColumn(Of String)("TEMPLATEFILENAME", Nothing)

                VERSIONColumn = New ModelColumn(Of String)("VERSION", Nothing)

                CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)

                RELPATHColumn = New ModelColumn(Of String)("RELPATH", Nothing)

                '** add colums to index
                AddColumns()

                InitClass()
            End Sub

            ''' <summary>
            ''' The document constructor keeps a fixed order: create the columns, register them,
            ''' create the child tables, create the relations, then run InitClass.
            ''' </summary>
            Public Sub New(document As TMPLDocument)
                MyBase.New("TMPL", document)
                '** create base columns **
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)

                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)

                SYMBOLNAMEColumn = New ModelColumn(Of String)("SYMBOLNAME", Nothing)

                TEMPLATEFILENAMEColumn = New ModelColumn(Of String)("TEMPLATEFILENAME", Nothing)

                VERSIONColumn = New ModelColumn(Of String)("VERSION", Nothing)

                CONTEXTColumn = New ModelColumn(Of String)("CONTEXT", Nothing)

                RELPATHColumn = New ModelColumn(Of String)("RELPATH", Nothing)

                '** add colums to index
                AddColumns()

                ' The child tables must exist before the relations, because Column("TMPLST01",
                ' "REFPKEY") finds them by name. AddColumns must already have run so that
                ' Columns.Column("PKEY") resolves.
                CreateChildTables()

                '** Master - Child Relations
                CreateRelation("TMPL_TMPLST01", Columns.Column("PKEY"), Column("TMPLST01", "REFPKEY"), True)

                ' Links TMPLST02 the same way, with the same flag as the TMPLST01 relation.
                CreateRelation("TMPL_TMPLST02", Columns.Column("PKEY"), Column("TMPLST02", "REFPKEY"), True)

                ' Runs after the columns and relations are in place, as in the bare constructor.
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy starts from the bare constructor, so it has the columns but not the child
            ''' tables or relations that the document constructor adds; InitClone receives it.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New TMPLTable())
            End Function

            ''' <summary>
            ''' Both constructors call this before anything looks up a column by name; the
            ''' registration order is the table's column order.
            ''' </summary>
            Protected Sub AddColumns()

                '** Add columns to table
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(SYMBOLNAMEColumn)
                Columns.Add(TEMPLATEFILENAMEColumn)
                Columns.Add(VERSIONColumn)
                Columns.Add(CONTEXTColumn)
                Columns.Add(RELPATHColumn)


            End Sub

            ''' <summary>
            ''' The locals are not used again. Each child table is constructed with this table as
            ''' its argument, and the relation code then reaches them by name, so construction alone
            ''' has to make them reachable. An override that changes the set still meets relations
            ''' that expect TMPLST01 and TMPLST02.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                '** Child tables
                Dim TMPLST01Table = New TMPLST01View.TMPLST01Table(Me)

                Dim TMPLST02Table = New TMPLST02View.TMPLST02Table(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored. Every view made here covers the whole table through the
            ''' specialized constructor, not just the rows of a parent relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New TMPLView(Me)
            End Function

            ''' <summary>
            ''' Seeds the primary key with the shared initial value so a new row never starts with a
            ''' null key; every other column is left unset.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                '** Init row with non-null values
                result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue

                Return result
            End Function

            ''' <summary>
            ''' Returns an initialised row that is not yet in the table. Callers add it with AddRow,
            ''' as the child-row accessors do for their own tables.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TMPLRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TMPLView.TMPLTable.TMPLRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a data table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Data
                End Get
            End Property

#End Region

#Region "typed rowclass"


            ''' <summary>
            ''' Typed row. Every property casts its container to TMPLTable, so a TMPLRow works only
            ''' while it belongs to a TMPLTable.
            ''' </summary>
            Public Class TMPLRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As TMPLTable)
                    MyBase.New(table)

                End Sub

#Region "TMPL Row"


                ''' <summary>
                ''' The child accessors look up children by the current PKEY value, so they see only
                ''' rows whose REFPKEY equals it.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, TMPLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return [Get](CType(_container, TMPLTable).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return [Get](CType(_container, TMPLTable).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property SYMBOLNAME As String
                    Get
                        Return [Get](CType(_container, TMPLTable).SYMBOLNAMEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).SYMBOLNAMEColumn, value)
                    End Set
                End Property

                Public Property TEMPLATEFILENAME As String
                    Get
                        Return [Get](CType(_container, TMPLTable).TEMPLATEFILENAMEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).TEMPLATEFILENAMEColumn, value)
                    End Set
                End Property

                Public Property VERSION As String
                    Get
                        Return [Get](CType(_container, TMPLTable).VERSIONColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).VERSIONColumn, value)
                    End Set
                End Property

                Public Property CONTEXT As String
                    Get
                        Return [Get](CType(_container, TMPLTable).CONTEXTColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).CONTEXTColumn, value)
                    End Set
                End Property

                Public Property RELPATH As String
                    Get
                        Return [Get](CType(_container, TMPLTable).RELPATHColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, TMPLTable).RELPATHColumn, value)
                    End Set
                End Property

#End Region

#Region "Child tables"

                ''' <summary>
                ''' Default property: row(i) returns the i-th TMPLST01 child of this row in index
                ''' order. If ensureRow is True and the position is missing, it creates the missing
                ''' rows. Otherwise an index past the end yields Nothing.
                ''' </summary>
                Public Default ReadOnly Property TMPLST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TMPLST01View.TMPLST01Table.TMPLST01Row
                    Get

                        ' Resolves the child table by name and casts it to its typed class.
                        Dim childTable = CType(GetSafeChildTableProperties("TMPLST01"), TMPLST01View.TMPLST01Table)

                        ' Gets the children whose REFPKEY matches this row's PKEY. The loop below
                        ' re-reads rows.Count after each AddRow, so it relies on this collection
                        ' growing as rows are added.
                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                        Dim result As TMPLST01View.TMPLST01Table.TMPLST01Row

                        ' Position already exists; the row is returned without any change.
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), TMPLST01View.TMPLST01Table.TMPLST01Row)
                        ElseIf ensureRow Then
                            ' Appends rows until rowIndex exists. Example: with 2 children and
                            ' rowIndex 4, rows with IDX 2, 3 and 4 are added, the row with IDX 4
                            ' is returned, and the rows in between stay in the table.
                            Do
                                result = CType(childTable.NewRow(), TMPLST01View.TMPLST01Table.TMPLST01Row)

                                ' Each new child gets a fresh GUID in "N" format, 32 hex digits
                                ' without hyphens, as its own key.
                                result.PKEY = Guid.NewGuid().ToString("N")

                                ' Ties the child to this row; this is the value the REFPKEY index
                                ' groups by.
                                result.REFPKEY = PKEY

                                ' IDX takes the count before the row is added, so successive
                                ' children get 0, 1, 2 in insertion order.
                                result.IDX = rows.Count

                                childTable.AddRow(result)

                            Loop While rows.Count <= rowIndex
                        Else
                            ' Without ensureRow, an index past the end returns Nothing instead of
                            ' throwing.
                            result = Nothing
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Lists the existing TMPLST01 children in index order; unlike the indexed
                ''' property, it never adds rows.
                ''' </summary>
                Public ReadOnly Property TMPLST01_Rows As IEnumerable(Of TMPLST01View.TMPLST01Table.TMPLST01Row)
                    Get
                        Dim childTable = CType(GetSafeChildTableProperties("TMPLST01"), TMPLST01View.TMPLST01Table)

                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of TMPLST01View.TMPLST01Table.TMPLST01Row)()
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup and on-demand creation as TMPLST01_Row, but for TMPLST02. It is not
                ''' the default property, so callers must name it.
                ''' </summary>
                Public ReadOnly Property TMPLST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TMPLST02View.TMPLST02Table.TMPLST02Row
                    Get

                        Dim childTable = CType(GetSafeChildTableProperties("TMPLST02"), TMPLST02View.TMPLST02Table)

                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

                        Dim result As TMPLST02View.TMPLST02Table.TMPLST02Row

                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), TMPLST02View.TMPLST02Table.TMPLST02Row)
                        ElseIf ensureRow Then
                            Do
                                result = CType(childTable.NewRow(), TMPLST02View.TMPLST02Table.TMPLST02Row)

                                ' Fresh 32-digit GUID key without hyphens, as for TMPLST01
                                ' children.
                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                ' Count before insertion, so IDX values follow insertion order
                                ' from 0.
                                result.IDX = rows.Count

                                childTable.AddRow(result)

                            Loop While rows.Count <= rowIndex
                        Else
                            ' An out-of-range index without ensureRow gives Nothing.
                            result = Nothing
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Read-only listing of the existing TMPLST02 children; it never creates rows.
                ''' </summary>
                Public ReadOnly Property TMPLST02_Rows As IEnumerable(Of TMPLST02View.TMPLST02Table.TMPLST02Row)
                    Get
                        Dim childTable = CType(GetSafeChildTableProperties("TMPLST02"), TMPLST02View.TMPLST02Table)

                        Dim rows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
                        Return rows.AsEnumerable(Of TMPLST02View.TMPLST02Table.TMPLST02Row)()
                    End Get
                End Property

#End Region

            End Class


#End Region

        End Class

#End Region

#Region "typed rowviewclass"

        Partial Public Class TMPLRowView
            Inherits ModelRowView

#Region "View Row properties (delegating to column properties)"

            ''' <summary>
            ''' DisplayName gives component-model consumers such as property grids the unprefixed
            ''' column name. Reads and writes pass through the view column, which wraps the table's
            ''' CONTEXT column.
            ''' </summary>
            <DisplayName("CONTEXT")>
            Public Property TMPL_CONTEXT As String
                Get
                    ' The container must be a TMPLView; for any other view this cast fails.
                    Return [Get](CType(_container, TMPLView).TMPL_CONTEXTColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_CONTEXTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Writing here changes the row's primary key through the view column, which changes
            ''' which children the row's child accessors find.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property TMPL_PKEY As String
                Get
                    Return [Get](CType(_container, TMPLView).TMPL_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Delegates to the view column over the table's RELPATH column.
            ''' </summary>
            <DisplayName("RELPATH")>
            Public Property TMPL_RELPATH As String
                Get
                    Return [Get](CType(_container, TMPLView).TMPL_RELPATHColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_RELPATHColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Delegates to the view column over the table's SYMBOLNAME column.
            ''' </summary>
            <DisplayName("SYMBOLNAME")>
            Public Property TMPL_SYMBOLNAME As String
                Get
                    Return [Get](CType(_container, TMPLView).TMPL_SYMBOLNAMEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_SYMBOLNAMEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Delegates to the view column over the table's TEMPLATEFILENAME column.
            ''' </summary>
            <DisplayName("TEMPLATEFILENAME")>
            Public Property TMPL_TEMPLATEFILENAME As String
                Get
                    Return [Get](CType(_container, TMPLView).TMPL_TEMPLATEFILENAMEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_TEMPLATEFILENAMEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Delegates to the view column over the table's VERSION column; the value is held as a
            ''' string.
            ''' </summary>
            <DisplayName("VERSION")>
            Public Property TMPL_VERSION As String
                Get
                    Return [Get](CType(_container, TMPLView).TMPL_VERSIONColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, TMPLView).TMPL_VERSIONColumn, value)
                End Set
            End Property

#End Region

        End Class

#End Region

    End Class

#End Region

End Namespace
