' Typed view, table, row and row-view classes for the main PAGE record of a PAGEDocument.
' Constructing a PAGEView from a document creates a fresh PAGETable for it. The table creates its
' four child tables, makes new PAGERow rows, and always returns a PAGEView over itself from
' CreateView. The view wraps each PAGERow in a PAGERowView.
Imports System
Imports ObroFen.Data
Imports ObroFen.Data.Filter
Imports ObroFen.Data.Specialized

' ReSharper disable RedundantNameQualifier

Namespace P6.PAGE
    ' ReSharper disable RedundantOverridenMember
    ' ReSharper disable RedundantNameQualifier
    ' ReSharper disable RedundantImplementsInterface
    Public Class PAGEView
        Inherits BaseTypes.P6.PAGE.PAGEView
        ' Don't run this on a server !

#Region "Constructors"

        ''' <summary>
        ''' Each call creates a new PAGETable for the document, so two views built this way each get
        ''' their own table.
        ''' </summary>
        Public Sub New(ByVal document As PAGEDocument)
            Me.New(New PAGETable(document))
        End Sub

        Public Sub New(ByVal mt As PAGETable)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As PAGERowView, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PAGETable.PAGERow, ByVal relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#Region "Row property"

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a PAGERow, otherwise CType throws.
            Return New PAGERowView(Me, CType(innerRow, PAGETable.PAGERow))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(PAGERowView)
            End Get
        End Property

#End Region

#Region "Table"

        Public Class PAGETable
            Inherits BaseTypes.P6.PAGE.PAGEView.PAGETable

#Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor used by Clone, which hands the empty table to InitClone.
            ''' </summary>
            Protected Sub New()
            End Sub

            Public Sub New(ByVal document As PAGEDocument)
                MyBase.New(document)
            End Sub

#End Region

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PAGETable())
            End Function

#Region "Child tables"

            ''' <summary>
            ''' Creates the BV_PREISBER, USERDATAENIDBER, USERDATZUIDBER and WSL child tables, each
            ''' with this table as parent; BV_PREISBERTable is the typed class from
            ''' PAGEView.gnrt.vb.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' Hint -  build child tables
                Dim bv_preisberTable As New BV_PREISBERView.BV_PREISBERTable(Me)
                ' Hint -  build child tables
                Dim userdataenidberTable As New PAGEView.USERDATAENIDBERTable(Me)
                ' Hint -  build child tables
                Dim userdatzuidberTable As New PAGEView.USERDATZUIDBERTable(Me)
                ' Hint -  build child tables
                Dim wslTable As New WSLView.WSLTable(Me)
            End Sub

#End Region

#Region "Create view"

            ''' <summary>
            ''' Ignores both arguments and always returns a top-level PAGEView over this table. The
            ''' detail table's CreateView, by contrast, looks at the parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New PAGEView(Me)
            End Function

#End Region

#Region "Rows"

            Public Overrides Function NewRow() As ModelRowBase
                ' Each new row is a PAGERow initialised through InitRow.
                Return InitRow(New PAGERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(PAGERow)
                End Get
            End Property

#End Region ' Rows

#Region "Rows"

            Public Class PAGERow
                Inherits BaseTypes.P6.PAGE.PAGEView.PAGETable.PAGERow
                Public Sub New(ByVal table As PAGETable)
                    MyBase.New(table)
                End Sub

            End Class

#End Region ' Rows

        End Class

#End Region

#Region "Rowview"

        ''' <summary>
        ''' Row view pairing a PAGEView with one PAGERow; it adds nothing to its base.
        ''' </summary>
        Public Class PAGERowView
            Inherits BaseTypes.P6.PAGE.PAGEView.PAGERowView
            Public Sub New(ByVal container As PAGEView, ByVal innerRow As PAGETable.PAGERow)
                MyBase.New(container, innerRow)
            End Sub

        End Class

#End Region ' Rowview
    End Class
End Namespace
