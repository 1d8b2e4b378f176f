' Specializes the base document, view, table and row classes for the P6 models K540, K541, K545,
' K560, K950 and KABS, so that each factory override returns the nested type declared next to it
' and each document and view reports itself as GUI compatible. Control runs from a document's
' CreateMainRowContainer to a new view, whose document constructor builds a fresh table for that
' document. The table's CreateChildTables creates its child tables with itself as parent, and its
' NewRow and Clone hand new instances to the base InitRow and InitClone. The view's NewRow wraps
' each inner table row in a row view, so a table row type and a view row type exist side by side
' for every model.
Option Strict On
Option Explicit On
Option Infer Off
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Utils
Imports ObroFen.Data.Specialized.Dom
Imports ObroFen.Data.Specialized.ModelExtensions
Imports ObroFen.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PO7DataClassLibrary.BaseTypes.Interfaces
Imports PO7DataClassLibrary.BaseTypes.PlugIns


Namespace P6.K540


#Region "documents"
#End Region

#Region "rows and tables and views"
''' <summary>
''' View over K540 data whose rows are K540RowView objects wrapping K540Row objects; every
''' constructor forwards to the base view.
''' </summary>
Public Class K540View
    Inherits PO7DataClassLibrary.BaseTypes.P6.K540.K540View

#Region "constructors"
    ''' <summary>
    ''' Builds a new K540Table bound to the document and chains to the table overload, so each view
    ''' created this way gets its own table instance rather than a shared one.
    ''' </summary>
    Sub New(ByVal document As K540Document)
        MyClass.New(New K540View.K540Table(document))
    End Sub
    Public Sub New(ByVal mt As K540View.K540Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Overload for a view reached from a parent row view through a relation; the next overload
    ''' does the same from a raw table row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K540View.K540RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K540View.K540Table.K540Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    ''' <summary>
    ''' Fixed True, so this view is reported as GUI compatible whatever its contents.
    ''' </summary>
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' Wraps an inner row in a row view of this type. CType throws InvalidCastException if innerRow
    ''' is not a K540Row; Nothing converts to Nothing and is passed on to the row view constructor
    ''' as is.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K540View.K540RowView(Me, CType(innerRow, K540View.K540Table.K540Row))
    End Function
    ''' <summary>
    ''' Must name the same type that NewRow creates, since it is the row type this view reports.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(K540View.K540RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for K540 rows; it fixes the row type and the child tables and builds K540View objects
    ''' on request.
    ''' </summary>
    Public Class K540Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.K540.K540View.K540Table

#Region "constructors"
        ''' <summary>
        ''' Parameterless constructor with no document; Clone uses it to get an empty instance that
        ''' InitClone then fills.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K540Document)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Creating the empty instance here, rather than in the base class, keeps the clone's
        ''' runtime type K540Table instead of the base table type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K540View.K540Table)
        End Function
        ''' <summary>
        ''' Each child table receives Me as its parent; the locals are never read again, so whatever
        ''' links a child to this table is made inside those constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userDataEnTable As New K540View.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New K540View.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Both parameters are ignored: the result is always a new K540View over this table,
        ''' whatever the relation or parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K540View(Me)
        End Function
        ''' <summary>
        ''' The row is created bound to this table and then passed through InitRow, whose result is
        ''' what callers receive.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K540View.K540Table.K540Row(Me))
        End Function
        ''' <summary>
        ''' Kept in step with NewRow so the reported row type matches the rows actually created.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(K540View.K540Table.K540Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Row class that adds no members; it exists so the table and the row views can refer to a
        ''' K540-specific row type.
        ''' </summary>
        Public Class K540Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.K540.K540View.K540Table.K540Row

#Region "constructors"
            Public Sub New(ByVal table As K540View.K540Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view pairing a K540View container with one K540Row; the view's NewRow is where instances
    ''' are made.
    ''' </summary>
    Public Class K540RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.K540.K540View.K540RowView

#Region "constructors"
        Public Sub New(ByVal container As K540View, ByVal innerRow As K540View.K540Table.K540Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region

    End Class

End Class
#End Region

End Namespace
Namespace P6.K541


#Region "documents"
''' <summary>
''' The ModelDocument attribute tags this class with the key "P6.K541".
''' </summary>
<ModelDocument("P6.K541")> _
Public Class K541Document
    Inherits PO7DataClassLibrary.BaseTypes.P6.K541.K541Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Returns a GUI metadata environment built over this document, which also implements
    ''' IGUIDataEnvironment.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    ''' <summary>
    ''' The main row container is a new K541View, which in turn builds a fresh K541Table for this
    ''' document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K541View(Me)
    End Function

    ''' <summary>
    ''' The initializer runs once while the document is being constructed, so the dispatcher is
    ''' fetched then and every later read returns that same instance, even from another thread.
    ''' </summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher() Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    ''' <summary>
    ''' Fixed True; the K541View built for this document reports the same.
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

#End Region

#Region "rows and tables and views"
''' <summary>
''' View over K541 data; it follows the K540View pattern, with K541RowView rows wrapping K541Row
''' objects.
''' </summary>
Public Class K541View
    Inherits BaseTypes.P6.K541.K541View

#Region "constructors"
    ''' <summary>
    ''' Creates a new K541Table for the document and chains to the table overload, so no table is
    ''' shared between views made from a document.
    ''' </summary>
    Sub New(ByVal document As K541Document)
        MyClass.New(New K541View.K541Table(document))
    End Sub
    Public Sub New(ByVal mt As K541View.K541Table)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' Overloads for a child view reached through a relation, from either a parent row view or a
    ''' raw parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As K541View.K541RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K541View.K541Table.K541Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' CType throws InvalidCastException for an inner row that is not a K541Row; a Nothing inner
    ''' row is passed on as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K541View.K541RowView(Me, CType(innerRow, K541View.K541Table.K541Row))
    End Function
    ''' <summary>
    ''' Has to match the type NewRow builds.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K541View.K541RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for K541 rows with the same factory overrides as K540Table.
    ''' </summary>
    Public Class K541Table
        Inherits BaseTypes.P6.K541.K541View.K541Table

#Region "constructors"
        ''' <summary>
        ''' Used only by Clone to obtain an empty, document-less K541Table for InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K541Document)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Constructing the concrete type here keeps clones as K541Table objects.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K541Table())
        End Function
        ''' <summary>
        ''' Child tables are created with this table as parent; nothing keeps the locals, so the
        ''' link to this table is made by the child constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userDataEnTable As New K541View.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New K541View.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Ignores the relation and parent row and always returns a view over this table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K541View(Me)
        End Function
        ''' <summary>
        ''' New rows are bound to this table and go through InitRow before being returned.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K541Table.K541Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K541View.K541Table.K541Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' K541-specific row type with no extra members, needed so the table and views are typed
        ''' consistently.
        ''' </summary>
        Public Class K541Row
            Inherits BaseTypes.P6.K541.K541View.K541Table.K541Row

#Region "constructors"
            Public Sub New(ByVal table As K541View.K541Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a K541View and a K541Row; created by K541View.NewRow.
    ''' </summary>
    Public Class K541RowView
        Inherits BaseTypes.P6.K541.K541View.K541RowView

#Region "constructors"
        Public Sub New(ByVal container As K541View, ByVal innerRow As K541View.K541Table.K541Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

End Namespace
Namespace P6.K545


#Region "documents"
''' <summary>
''' The ModelDocument attribute tags this class with the key "P6.K545".
''' </summary>
<ModelDocument("P6.K545")> _
Public Class K545Document
    Inherits PO7DataClassLibrary.BaseTypes.P6.K545.K545Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Supplies a GUI metadata environment over this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    ''' <summary>
    ''' Creates the main view, and through it a new K545Table, for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K545View(Me)
    End Function

    ''' <summary>
    ''' Captured once during construction; the property is read-only, so the value cannot change
    ''' afterwards.
    ''' </summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher() Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

#End Region

#Region "rows and tables and views"
''' <summary>
''' View over K545 data producing K545RowView rows; the constructors only forward.
''' </summary>
Public Class K545View
    Inherits PO7DataClassLibrary.BaseTypes.P6.K545.K545View

#Region "constructors"
    ''' <summary>
    ''' Builds a fresh K545Table for the document before chaining, so each such view owns its table.
    ''' </summary>
    Sub New(ByVal document As K545Document)
        MyClass.New(New K545View.K545Table(document))
    End Sub
    Public Sub New(ByVal mt As K545View.K545Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As K545View.K545RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K545View.K545Table.K545Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' The inner row must be a K545Row or CType throws; Nothing passes through unchanged.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K545View.K545RowView(Me, CType(innerRow, K545View.K545Table.K545Row))
    End Function
    ''' <summary>
    ''' Reports K545RowView, the type NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K545View.K545RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for K545 rows with the same factory overrides as the other model tables.
    ''' </summary>
    Public Class K545Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.K545.K545View.K545Table

#Region "constructors"
        ''' <summary>
        ''' Parameterless constructor used by Clone before InitClone copies state into the instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K545Document)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Keeps the clone's runtime type K545Table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K545View.K545Table())
        End Function
        ''' <summary>
        ''' Creates the En and Zu child tables with this table as parent; the locals are discarded
        ''' at once.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userDataEnTable As New K545View.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New K545View.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Returns a new K545View over this table for any relation or parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K545View(Me)
        End Function
        ''' <summary>
        ''' Rows are constructed bound to this table and finished by InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K545View.K545Table.K545Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K545View.K545Table.K545Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed K545 row with no added members.
        ''' </summary>
        Public Class K545Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.K545.K545View.K545Table.K545Row

#Region "constructors"
            Public Sub New(ByVal table As K545View.K545Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a K545View and a K545Row, created through K545View.NewRow.
    ''' </summary>
    Public Class K545RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.K545.K545View.K545RowView

#Region "constructors"
        Public Sub New(ByVal container As K545View, ByVal innerRow As K545View.K545Table.K545Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

End Namespace
Namespace P6.K560


#Region "documents"
''' <summary>
''' The ModelDocument attribute tags this class with the key "P6.K560".
''' </summary>
<ModelDocument("P6.K560")> _
Public Class K560Document
    Inherits PO7DataClassLibrary.BaseTypes.P6.K560.K560Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Supplies a GUI metadata environment over this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    ''' <summary>
    ''' The main container is a new K560View, which creates its own K560Table for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K560View(Me)
    End Function

    ''' <summary>
    ''' Fetched once when the document is constructed and returned unchanged afterwards.
    ''' </summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher() Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

#End Region

#Region "rows and tables and views"
''' <summary>
''' View over K560 data producing K560RowView rows; all constructors forward to the base view.
''' </summary>
Public Class K560View
    Inherits PO7DataClassLibrary.BaseTypes.P6.K560.K560View

#Region "constructors"
    ''' <summary>
    ''' A new K560Table is made for the document here, so views built from the same document do not
    ''' share a table.
    ''' </summary>
    Sub New(ByVal document As K560Document)
        MyClass.New(New K560View.K560Table(document))
    End Sub
    Public Sub New(ByVal mt As K560View.K560Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As K560View.K560RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K560View.K560Table.K560Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' CType throws if the inner row is not a K560Row; Nothing is passed through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K560View.K560RowView(Me, CType(innerRow, K560View.K560Table.K560Row))
    End Function
    ''' <summary>
    ''' Must stay the type created by NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K560View.K560RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for K560 rows with the same factory overrides as the other model tables.
    ''' </summary>
    Public Class K560Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.K560.K560View.K560Table

#Region "constructors"
        ''' <summary>
        ''' Gives Clone an empty instance for InitClone to fill.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K560Document)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Keeps the clone's runtime type K560Table.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K560View.K560Table())
        End Function
        ''' <summary>
        ''' Creates the En and Zu child tables with this table as parent; the locals are not used
        ''' again.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userDataEnTable As New K560View.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New K560View.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Always returns a view over this table; the relation and parent row play no part.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K560View(Me)
        End Function
        ''' <summary>
        ''' Rows are bound to this table and passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K560View.K560Table.K560Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K560View.K560Table.K560Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed K560 row with no added members.
        ''' </summary>
        Public Class K560Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.K560.K560View.K560Table.K560Row

#Region "constructors"
            Public Sub New(ByVal table As K560View.K560Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a K560View and a K560Row.
    ''' </summary>
    Public Class K560RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.K560.K560View.K560RowView

#Region "constructors"
        Public Sub New(ByVal container As K560View, ByVal innerRow As K560View.K560Table.K560Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

End Namespace
Namespace P6.K950


#Region "documents"
''' <summary>
''' The ModelDocument attribute tags this class with the key "P6.K950".
''' </summary>
<ModelDocument("P6.K950")> _
Public Class K950Document
    Inherits PO7DataClassLibrary.BaseTypes.P6.K950.K950Document
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Supplies a GUI metadata environment over this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    ''' <summary>
    ''' Creates the main view, and with it a new K950Table, for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New K950View(Me)
    End Function

    ''' <summary>
    ''' Evaluated once at construction; every later read returns the same dispatcher.
    ''' </summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher() Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

#End Region

#Region "rows and tables and views"
''' <summary>
''' View over K950 data producing K950RowView rows; the constructors only forward.
''' </summary>
Public Class K950View
    Inherits PO7DataClassLibrary.BaseTypes.P6.K950.K950View

#Region "constructors"
    ''' <summary>
    ''' Builds a fresh K950Table for the document, so each such view owns its table.
    ''' </summary>
    Sub New(ByVal document As K950Document)
        MyClass.New(New K950View.K950Table(document))
    End Sub
    Public Sub New(ByVal mt As K950View.K950Table)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As K950View.K950RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As K950View.K950Table.K950Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' CType throws if the inner row is not a K950Row; Nothing is passed through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New K950View.K950RowView(Me, CType(innerRow, K950View.K950Table.K950Row))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(K950View.K950RowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for K950 rows with the same factory overrides as the other model tables.
    ''' </summary>
    Public Class K950Table
        Inherits PO7DataClassLibrary.BaseTypes.P6.K950.K950View.K950Table

#Region "constructors"
        ''' <summary>
        ''' Used by Clone to get an empty instance for InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As K950Document)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New K950View.K950Table())
        End Function
        ''' <summary>
        ''' Creates the Zu child table before the En one, the reverse of the other tables here; keep
        ''' this order if anything depends on the order in which children are attached.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim userDataZuTable As New K950View.USERDATZUIDBERTable(Me)
            Dim userDataEnTable As New K950View.USERDATAENIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Returns a view over this table regardless of the relation or parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New K950View(Me)
        End Function
        ''' <summary>
        ''' Rows are bound to this table and passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New K950View.K950Table.K950Row(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K950View.K950Table.K950Row)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed K950 row with no added members.
        ''' </summary>
        Public Class K950Row
            Inherits PO7DataClassLibrary.BaseTypes.P6.K950.K950View.K950Table.K950Row

#Region "constructors"
            Public Sub New(ByVal table As K950View.K950Table)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a K950View and a K950Row.
    ''' </summary>
    Public Class K950RowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.K950.K950View.K950RowView

#Region "constructors"
        Public Sub New(ByVal container As K950View, ByVal innerRow As K950View.K950Table.K950Row)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

End Namespace
Namespace P6.KABS


#Region "documents"
''' <summary>
''' The ModelDocument attribute tags this class with the key "P6.KABS".
''' </summary>
<ModelDocument("P6.KABS")> _
Public Class KABSDocument
    Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.KABSDocument
    Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

    ''' <summary>
    ''' Supplies a GUI metadata environment over this document.
    ''' </summary>
    Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
        Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
    End Function
    ''' <summary>
    ''' The main container is a new KABSView, which creates its own KABSTable for this document.
    ''' </summary>
    Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
        Return New KABSView(Me)
    End Function

    ''' <summary>
    ''' Fetched once during construction; the value never changes afterwards.
    ''' </summary>
    ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher() Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher

    Public Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
End Class

#End Region

#Region "rows and tables and views"
''' <summary>
''' View over KABS data producing KABSRowView rows; it also serves as a parent for VARFLDIDBERView.
''' </summary>
Public Class KABSView
    Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.KABSView

#Region "constructors"
    ''' <summary>
    ''' A new KABSTable is made for the document here, so such views do not share a table.
    ''' </summary>
    Sub New(ByVal document As KABSDocument)
        MyClass.New(New KABSView.KABSTable(document))
    End Sub
    Public Sub New(ByVal mt As KABSView.KABSTable)
        MyBase.New(mt)
    End Sub
    Public Sub New(ByVal parentRow As KABSView.KABSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As KABSView.KABSTable.KABSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' CType throws if the inner row is not a KABSRow; Nothing is passed through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New KABSView.KABSRowView(Me, CType(innerRow, KABSView.KABSTable.KABSRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(KABSView.KABSRowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Table for KABS rows; unlike the other model tables, it also has a VARFLDIDBER child table.
    ''' </summary>
    Public Class KABSTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.KABSView.KABSTable

#Region "constructors"
        ''' <summary>
        ''' Gives Clone an empty instance for InitClone to fill.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal document As KABSDocument)
            MyBase.New(document)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Keeps the clone's runtime type KABSTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New KABSView.KABSTable())
        End Function
        ''' <summary>
        ''' Creates three child tables with this table as parent, VARFLDIDBER first and then En and
        ''' Zu; the locals are discarded, so the link to the parent is made in the child
        ''' constructors.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            Dim varFieldTable As New VARFLDIDBERView.VARFLDIDBERTable(Me)
            Dim userDataEnTable As New KABSView.USERDATAENIDBERTable(Me)
            Dim userDataZuTable As New KABSView.USERDATZUIDBERTable(Me)
        End Sub
        ''' <summary>
        ''' Always returns a view over this table; the relation and parent row are ignored.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            Return New KABSView(Me)
        End Function
        ''' <summary>
        ''' Rows are bound to this table and passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New KABSView.KABSTable.KABSRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KABSView.KABSTable.KABSRow)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed KABS row with no added members; VARFLDIDBERTable.CreateView tests for it as a
        ''' parent row type.
        ''' </summary>
        Public Class KABSRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.KABSView.KABSTable.KABSRow

#Region "constructors"
            Public Sub New(ByVal table As KABSView.KABSTable)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a KABSView and a KABSRow; it is also accepted as a parent by
    ''' VARFLDIDBERView.
    ''' </summary>
    Public Class KABSRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.KABSView.KABSRowView

#Region "constructors"
        Public Sub New(ByVal container As KABSView, ByVal innerRow As KABSView.KABSTable.KABSRow)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

#Region "rows and tables and views"
''' <summary>
''' Child view over VARFLDIDBER rows; it has no document constructor and is built either from its
''' own table or from a parent row through a relation.
''' </summary>
Public Class VARFLDIDBERView
    Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.VARFLDIDBERView

#Region "constructors"
    ''' <summary>
    ''' Used when there is no parent row: the view is built over the table alone.
    ''' </summary>
    Public Sub New(ByVal mt As VARFLDIDBERView.VARFLDIDBERTable)
        MyBase.New(mt)
    End Sub
    ''' <summary>
    ''' These two overloads take a KABS parent, as a row view or as a raw row, together with the
    ''' relation that leads from it.
    ''' </summary>
    Public Sub New(ByVal parentRow As KABSView.KABSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As KABSView.KABSTable.KABSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    ''' <summary>
    ''' These two overloads take a VARFLDIDBER row as the parent, so one VARFLDIDBER view can be
    ''' opened beneath another through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub
#End Region

#Region "properties"
    Overrides ReadOnly Property IsGUICompatible() As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#Region "methods"
    ''' <summary>
    ''' CType throws if the inner row is not a VARFLDIDBERRow; Nothing is passed through.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New VARFLDIDBERView.VARFLDIDBERRowView(Me, CType(innerRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(VARFLDIDBERView.VARFLDIDBERRowView)
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Child table of KABSTable; its CreateView, unlike the other tables here, builds a view that
    ''' depends on the parent row.
    ''' </summary>
    Public Class VARFLDIDBERTable
        Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.VARFLDIDBERView.VARFLDIDBERTable

#Region "constructors"
        ''' <summary>
        ''' Parameterless constructor without a parent table; Clone relies on it and lets InitClone
        ''' fill in the rest.
        ''' </summary>
        Protected Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Constructed by KABSTable.CreateChildTables with that table as the parent.
        ''' </summary>
        Public Sub New(ByVal parentTable As KABSView.KABSTable)
            MyBase.New(parentTable)
        End Sub
#End Region

#Region "methods"
        ''' <summary>
        ''' Keeps the clone's runtime type VARFLDIDBERTable.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New VARFLDIDBERView.VARFLDIDBERTable())
        End Function
        ''' <summary>
        ''' Picks a constructor from the parent row's runtime type: Nothing gives a view over the
        ''' table alone and ignores the relation, the four known parent types go to their matching
        ''' overloads, and any other type falls to the base CreateView. For example, a KABSRow
        ''' parent leads to New VARFLDIDBERView(row, parentRelation).
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New VARFLDIDBERView(Me)
            ElseIf TypeOf parentRow Is KABSView.KABSRowView Then
                Return New VARFLDIDBERView(DirectCast(parentRow, KABSView.KABSRowView), parentRelation)
            ElseIf TypeOf parentRow Is KABSView.KABSTable.KABSRow Then
                Return New VARFLDIDBERView(DirectCast(parentRow, KABSView.KABSTable.KABSRow), parentRelation)
            ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERRowView Then
                Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERRowView), parentRelation)
            ElseIf TypeOf parentRow Is VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow Then
                Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
        ''' <summary>
        ''' Rows are bound to this table and passed through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow(Me))
        End Function
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Typed VARFLDIDBER row with no added members; also accepted as a parent row by
        ''' CreateView.
        ''' </summary>
        Public Class VARFLDIDBERRow
            Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

#Region "constructors"
            Public Sub New(ByVal table As VARFLDIDBERView.VARFLDIDBERTable)
                MyBase.New(table)
            End Sub
#End Region

        End Class

    End Class

    ''' <summary>
    ''' Row view joining a VARFLDIDBERView and a VARFLDIDBERRow; it can itself be the parent of
    ''' another VARFLDIDBER view.
    ''' </summary>
    Public Class VARFLDIDBERRowView
        Inherits PO7DataClassLibrary.BaseTypes.P6.KABS.VARFLDIDBERView.VARFLDIDBERRowView

#Region "constructors"
        Public Sub New(ByVal container As VARFLDIDBERView, ByVal innerRow As VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow)
            MyBase.New(container, innerRow)
        End Sub
#End Region
    
    End Class

End Class
#End Region

End Namespace
