' Ties the ASSE document to a GUI data environment and defines the tree of views, tables and rows
' below it. The document reads a Dispatcher once when it is constructed and exposes it through
' IGUIDataEnvironment. Its main row container is an ASSEView, which creates a fresh ASSETable for
' the document. When asked, ASSETable builds thirteen child tables, among them the ASSEST01 to
' ASSEST05 tables; ASSEST02Table in turn adds an ASSEST02ST01Table, which adds one more table.
' Each table makes rows through InitRow and picks a view constructor from a parent row's runtime
' type, and each view wraps table rows in row views.
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Namespace PO.ASSE

    ''' <summary>
    ''' The attribute tags the class with the string "PO.ASSE", and the Dispatcher property below is
    ''' what satisfies IGUIDataEnvironment.
    ''' </summary>
    <Global.ObroFen.ComponentModel.ModelDocumentAttribute("PO.ASSE")> Public Class ASSEDocument
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEDocument
        Implements IGUIDataEnvironment

#Region " Fields "

        ''' <summary>
        ''' Set by GetDispatcher while the document is being constructed, before any constructor
        ''' body runs. Nothing here reassigns it, so the Dispatcher property keeps returning that
        ''' first value.
        ''' </summary>
        Private _Dispatcher As Dispatcher = GetDispatcher()

#End Region

#Region " Properties "

        ''' <summary>
        ''' Returns a new GUIMetadataEnvironment built around this document on every call; nothing
        ''' is cached here.
        ''' </summary>
        Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
            Return New ModelDocument.GUIMetadataEnvironment(Me)
        End Function

        ''' <summary>
        ''' Hands back the field captured at construction rather than calling GetDispatcher again.
        ''' </summary>
        Public ReadOnly Property Dispatcher() As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
            Get
                Return Me._Dispatcher
            End Get
        End Property

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Builds the main container as an ASSEView through its document constructor, which makes a
        ''' new ASSETable for this document. Each call therefore yields a view over a separate
        ''' table.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As Global.ObroFen.Data.ModelRowContainer
            Return New ASSEView(Me)
        End Function

#End Region

    End Class

    ''' <summary>
    ''' Top view of the tree. Unlike the child views, it has a constructor that takes the document
    ''' itself.
    ''' </summary>
    Public Class ASSEView
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView

#Region " Initializers "

        ''' <summary>
        ''' Creates an ASSETable owned by document, then chains to the table constructor; the view
        ''' is the only thing here that keeps the new table.
        ''' </summary>
        Public Sub New(ByVal document As ASSEDocument)
            Me.New(New ASSETable(document))
        End Sub

        ''' <summary>
        ''' ASSETable.CreateView always comes through this constructor, passing its own table.
        ''' </summary>
        Public Sub New(ByVal mt As ASSETable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' This overload and the next take a parent row with a relation; ASSETable.CreateView never
        ''' reaches them, because it ignores its parent row.
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSETable.ASSERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' Only an ASSERow passes the DirectCast; any other type raises InvalidCastException, and
        ''' Nothing goes through to the row view constructor.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New ASSERowView(Me, DirectCast(innerRow, ASSETable.ASSERow))
        End Function

        ''' <summary>
        ''' Names ASSERowView, the class NewRow(innerRow) returns; ASSETable.RowType names the inner
        ''' ASSERow instead.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ASSERowView)
            End Get
        End Property

#End Region

#Region "Classes"

#Region " ASSETable "

        ''' <summary>
        ''' Built from the document; Clone builds it through the protected parameterless
        ''' constructor.
        ''' </summary>
        Public Class ASSETable
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.ASSETable

#Region " Initializers "

            Protected Sub New()
                ' Prevent direct instantiation
            End Sub

            Public Sub New(ByVal document As ASSEDocument)
                MyBase.New(document)
            End Sub

#End Region

#Region " Methods "

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' Starts from an empty instance and lets the inherited InitClone complete it and
                ' supply the returned clone.
                Return InitClone(New ASSETable())
            End Function

            ''' <summary>
            ''' Thirteen child tables are created, each given this table as parent. The ASSEST
            ''' tables come in the sequence 05, 04, 01, 03, 02, followed by seven further tables and
            ''' a _RELA_RELA table. The ASSEST02 table goes on to create a deeper level of its own.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim mt As ASSEST05View.ASSEST05Table = New ASSEST05View.ASSEST05Table(Me)
                Dim mt1 As ASSEST04View.ASSEST04Table = New ASSEST04View.ASSEST04Table(Me)
                Dim mt2 As ASSEST01View.ASSEST01Table = New ASSEST01View.ASSEST01Table(Me)
                Dim mt3 As ASSEST03View.ASSEST03Table = New ASSEST03View.ASSEST03Table(Me)
                Dim mt4 As ASSEST02View.ASSEST02Table = New ASSEST02View.ASSEST02Table(Me)
                Dim mt5 As ASSEView.USERDATZUIDBERTable = New ASSEView.USERDATZUIDBERTable(Me)
                Dim mt6 As ASSEView.USERDATAENIDBERTable = New ASSEView.USERDATAENIDBERTable(Me)
                Dim mt7 As FEGRUBERTable = New FEGRUBERTable(Me)
                Dim mt8 As CONTEXTTable = New CONTEXTTable(Me)
                Dim mt9 As FOREIGNPKEYTable = New FOREIGNPKEYTable(Me)
                Dim mt10 As STATUSTable = New STATUSTable(Me)
                Dim mt11 As BIBLLETTERTable = New BIBLLETTERTable(Me)
                Dim mt12 As _RELA_RELAView._RELA_RELATable = New _RELA_RELAView._RELA_RELATable(Me)
            End Sub

            ''' <summary>
            ''' Both arguments are ignored, so every call returns a view over this whole table. The
            ''' child tables differ here: they bind the view to a parent row when one is given.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                Return New ASSEView(Me)
            End Function

            ''' <summary>
            ''' Makes a row bound to this table and lets the inherited InitRow finish it before
            ''' returning it.
            ''' </summary>
            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                Return InitRow(New ASSERow(Me))
            End Function

            ''' <summary>
            ''' Names the inner row class that NewRow() builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ASSERow)
                End Get
            End Property

#End Region

#Region " Classes "

#Region "ASSERow"

            Public Class ASSERow
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.ASSETable.ASSERow

#Region " Initializers "

                Public Sub New(ByVal table As ASSETable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

#End Region

        End Class

#End Region

#Region " ASSERowView "

        ''' <summary>
        ''' Pairs an ASSEView container with one ASSERow; ASSEView.NewRow(innerRow) is what creates
        ''' these.
        ''' </summary>
        Public Class ASSERowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEView.ASSERowView

#Region " Initializers "

            Public Sub New(ByVal container As ASSEView, ByVal innerRow As ASSEView.ASSETable.ASSERow)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region

    End Class

    ''' <summary>
    ''' A child view below ASSE. It can cover its whole table, or it can be bound to a parent row
    ''' from ASSE or from ASSEST01 itself.
    ''' </summary>
    Public Class ASSEST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST01View

#Region " Initializers "

        Public Sub New(ByVal mt As ASSEST01Table)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' Each parent-row overload passes the row and relation straight to the base;
        ''' ASSEST01Table.CreateView picks the overload from the row's runtime type.
        ''' </summary>
        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST01View.ASSEST01RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST01View.ASSEST01Table.ASSEST01Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' DirectCast requires an ASSEST01Row; any other type raises InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New ASSEST01RowView(Me, DirectCast(innerRow, ASSEST01Table.ASSEST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ASSEST01RowView)
            End Get
        End Property

#End Region

#Region " Classes "

#Region " ASSEST01Table "

        ''' <summary>
        ''' Its public constructor needs an ASSETable as parent, so this table is created from
        ''' ASSETable.CreateChildTables.
        ''' </summary>
        Public Class ASSEST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST01View.ASSEST01Table

#Region " Initializers "

            Protected Sub New()
                ' Prevent direct instantiation
            End Sub

            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Methods "

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                ' Same pattern as the other tables: an empty instance built through the protected
                ' constructor and completed by InitClone.
                Return InitClone(New ASSEST01Table())
            End Function

            ''' <summary>
            ''' Adds two child tables, ADRSFUNCTION and ADRSID, each parented to this table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim mt As ADRSFUNCTIONTable = New ADRSFUNCTIONTable(Me)
                Dim mt1 As ADRSIDTable = New ADRSIDTable(Me)

            End Sub

            ''' <summary>
            ''' Tests run in order and the first match wins. For example, an
            ''' ASSEView.ASSETable.ASSERow p with relation r fails the ASSERowView test, matches the
            ''' next one and yields New ASSEST01View(p, r). Nothing yields a view over the whole
            ''' table, and any unmatched type goes to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New ASSEST01View(Me)
                ElseIf (TypeOf parentRow Is ASSEView.ASSERowView) Then
                    Return New ASSEST01View(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEView.ASSETable.ASSERow) Then
                    Return New ASSEST01View(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST01View.ASSEST01RowView) Then
                    Return New ASSEST01View(DirectCast(parentRow, ASSEST01View.ASSEST01RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST01View.ASSEST01Table.ASSEST01Row) Then
                    Return New ASSEST01View(DirectCast(parentRow, ASSEST01View.ASSEST01Table.ASSEST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' The new row is tied to this table before InitRow runs on it.
                Return InitRow(New ASSEST01Row(Me))
            End Function

            ''' <summary>
            ''' Inner row class; the view's RowType names ASSEST01RowView instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ASSEST01Row)
                End Get
            End Property

#End Region

#Region " Classes "

#Region " ASSEST01Row "

            Public Class ASSEST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST01View.ASSEST01Table.ASSEST01Row

#Region " Initializers "

                Public Sub New(ByVal table As ASSEST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

#End Region

        End Class

#End Region

#Region " ASSEST01RowView "

        Public Class ASSEST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST01View.ASSEST01RowView

#Region " Initializers "

            Public Sub New(ByVal container As ASSEST01View, ByVal innerRow As ASSEST01View.ASSEST01Table.ASSEST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region

    End Class

    ''' <summary>
    ''' Same shape as ASSEST01View, but its table is also the parent of the deeper ASSEST02ST01
    ''' table.
    ''' </summary>
    Public Class ASSEST02View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02View

#Region " Initializers "

        Public Sub New(ByVal mt As ASSEST02Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ASSEView.ASSERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEView.ASSETable.ASSERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02Table.ASSEST02Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' The cast accepts only ASSEST02Row; a mismatched row raises InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New ASSEST02RowView(Me, DirectCast(innerRow, ASSEST02Table.ASSEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ASSEST02RowView)
            End Get
        End Property

#End Region

#Region " Classes "

#Region " ASSEST02Table "

        Public Class ASSEST02Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02View.ASSEST02Table

#Region " Initializers "

            Protected Sub New()
                ' Prevent direct instantiation
            End Sub

            Public Sub New(ByVal parentTable As ASSEView.ASSETable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Methods "

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New ASSEST02Table())
            End Function

            ''' <summary>
            ''' Creates the nested ASSEST02ST01Table, whose own CreateChildTables adds
            ''' CLASS_BERTable. It then creates CLASSIFICATION_IDTable. Both are parented to this
            ''' table.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                Dim mt As ASSEST02ST01View.ASSEST02ST01Table = New ASSEST02ST01View.ASSEST02ST01Table(Me)
                Dim mt1 As CLASSIFICATION_IDTable = New CLASSIFICATION_IDTable(Me)

            End Sub

            ''' <summary>
            ''' Dispatch works as in ASSEST01Table: Nothing gives a table-wide view, and a row of
            ''' ASSE or ASSEST02 type, whether raw or as a row view, reaches its overload with
            ''' parentRelation. Anything else defers to the base.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New ASSEST02View(Me)
                ElseIf (TypeOf parentRow Is ASSEView.ASSERowView) Then
                    Return New ASSEST02View(DirectCast(parentRow, ASSEView.ASSERowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEView.ASSETable.ASSERow) Then
                    Return New ASSEST02View(DirectCast(parentRow, ASSEView.ASSETable.ASSERow), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST02View.ASSEST02RowView) Then
                    Return New ASSEST02View(DirectCast(parentRow, ASSEST02View.ASSEST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST02View.ASSEST02Table.ASSEST02Row) Then
                    Return New ASSEST02View(DirectCast(parentRow, ASSEST02View.ASSEST02Table.ASSEST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' InitRow completes the row after it is tied to this table.
                Return InitRow(New ASSEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ASSEST02Row)
                End Get
            End Property

#End Region

#Region " Classes "

#Region " ASSEST02Row "

            Public Class ASSEST02Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02View.ASSEST02Table.ASSEST02Row

#Region " Initializers "

                Public Sub New(ByVal table As ASSEST02Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

#End Region

        End Class

#End Region

#Region " ASSEST02RowView "

        Public Class ASSEST02RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02View.ASSEST02RowView

#Region " Initializers "

            Public Sub New(ByVal container As ASSEST02View, ByVal innerRow As ASSEST02View.ASSEST02Table.ASSEST02Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region

    End Class

    ''' <summary>
    ''' One level deeper than the ASSE children: its parent rows come from ASSEST02 or from
    ''' ASSEST02ST01 itself, never directly from ASSE.
    ''' </summary>
    Public Class ASSEST02ST01View
        Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02ST01View

#Region " Initializers "

        Public Sub New(ByVal mt As ASSEST02ST01Table)
            MyBase.New(mt)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02View.ASSEST02Table.ASSEST02Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02ST01View.ASSEST02ST01RowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row, ByVal relation As Global.ObroFen.Data.ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

#Region " Properties "

        Public Overrides ReadOnly Property IsGUICompatible() As Boolean
            Get
                Return True
            End Get
        End Property

#End Region

#Region " Methods "

        ''' <summary>
        ''' DirectCast demands an ASSEST02ST01Row here; other row types raise InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelRowBase
            Return New ASSEST02ST01RowView(Me, DirectCast(innerRow, ASSEST02ST01Table.ASSEST02ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(ASSEST02ST01RowView)
            End Get
        End Property

#End Region

#Region " Classes "

#Region " ASSEST02ST01Table "

        Public Class ASSEST02ST01Table
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02ST01View.ASSEST02ST01Table

#Region " Initializers "

            Protected Sub New()
                ' Prevent direct instantiation
            End Sub

            ''' <summary>
            ''' The parent must be an ASSEST02Table, so this table exists only below an ASSEST02
            ''' table.
            ''' </summary>
            Public Sub New(ByVal parentTable As ASSEST02View.ASSEST02Table)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Methods "

            Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
                Return InitClone(New ASSEST02ST01Table())
            End Function

            Protected Overrides Sub CreateChildTables()
                ' Adds a single child table, CLASS_BERTable, parented to this table.
                Dim mt As CLASS_BERTable = New CLASS_BERTable(Me)

            End Sub

            ''' <summary>
            ''' For example, an ASSEST02View.ASSEST02RowView v with relation r matches the first
            ''' typed test and yields New ASSEST02ST01View(v, r). An ASSE row matches none of the
            ''' four tests and goes to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Global.ObroFen.Data.ModelRelation, ByVal parentRow As Global.ObroFen.Data.ModelRowBase) As Global.ObroFen.Data.ModelView
                If (parentRow Is Nothing) Then
                    Return New ASSEST02ST01View(Me)
                ElseIf (TypeOf parentRow Is ASSEST02View.ASSEST02RowView) Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02View.ASSEST02RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST02View.ASSEST02Table.ASSEST02Row) Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02View.ASSEST02Table.ASSEST02Row), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST02ST01View.ASSEST02ST01RowView) Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02ST01View.ASSEST02ST01RowView), parentRelation)
                ElseIf (TypeOf parentRow Is ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row) Then
                    Return New ASSEST02ST01View(DirectCast(parentRow, ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
                ' Binds the new row to this table and returns it once InitRow has processed it.
                Return InitRow(New ASSEST02ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(ASSEST02ST01Row)
                End Get
            End Property

#End Region

#Region " Classes "

#Region " ASSEST02ST01Row "

            Public Class ASSEST02ST01Row
                Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row

#Region " Initializers "

                Public Sub New(ByVal table As ASSEST02ST01Table)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

#End Region

        End Class

#End Region

#Region " ASSEST02ST01RowView "

        ''' <summary>
        ''' Pairs an ASSEST02ST01View container with one ASSEST02ST01Row; the view's
        ''' NewRow(innerRow) is what creates these.
        ''' </summary>
        Public Class ASSEST02ST01RowView
            Inherits PO7DataClassLibrary.BaseTypes.PO.ASSE.ASSEST02ST01View.ASSEST02ST01RowView

#Region " Initializers "

            Public Sub New(ByVal container As ASSEST02ST01View, ByVal innerRow As ASSEST02ST01View.ASSEST02ST01Table.ASSEST02ST01Row)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region

    End Class

End Namespace
