Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On

Imports ObroFen.Data.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.S021
''' <summary>
''' Wrapper class for S021ST02View.
''' </summary>
''' <remarks>
''' See S021ST02View for other details.
''' </remarks>
Public Class S021ST02View : Inherits BaseTypes.PO.S021.S021ST02View
    ''' <summary>
    ''' Constructor for the S021ST02View class.
    ''' See S021ST02View for other details.
    ''' </summary>
    ''' <param name="mt">
    ''' Container for the S021ST02View column information.
    ''' </param>
    ''' <remarks>
    ''' </remarks>  
    Public Sub New(ByVal mt As S021ST02View.S021ST02Table)
        ' Builds a view with no parent row. CreateView uses this constructor only when parentRow
        ' is Nothing.
        MyBase.New(mt)
    End Sub

    ''' <summary>
    ''' Constructor for the S021ST02View class.
    ''' See S021ST02View for other details.    ''' </summary>
    ''' <param name="parentRow">Parent row for this view.</param>
    ''' <param name="relation">Relationship between the two views.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As S021View.S021RowView, ByVal relation As ModelRelation)
        ' This is one of four parent-row constructors. CreateView picks among them by the runtime
        ' type of the parent it is given.
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Constructor for the S021ST02View class.
    ''' See S021ST02View for other details.    ''' </summary>
    ''' <param name="parentRow">Parent row for this view.</param>
    ''' <param name="relation">Relationship between the two views.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As S021View.S021Table.S021Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Constructor for the S021ST02View class.
    ''' See S021ST02View for other details.    ''' </summary>
    ''' <param name="parentRow">Parent row for this view.</param>
    ''' <param name="relation">Relationship between the two views.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As S021ST02View.S021ST02RowView, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub


    ''' <summary>
    ''' Constructor for the S021ST02View class.
    ''' See S021ST02View for other details.    ''' </summary>
    ''' <param name="parentRow">Parent row for this view.</param>
    ''' <param name="relation">Relationship between the two views.</param>
    ''' <remarks>
    ''' </remarks>
    Public Sub New(ByVal parentRow As S021ST02View.S021ST02Table.S021ST02Row, ByVal relation As ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' Specialized documents can set this to true to avoiding reloading the view
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Specialized class can override this method to return specialized row view objects for this view.
    ''' </summary>
    ''' <param name="innerRow">The inner row instance to be associated to the new row view instance</param>
    ''' <returns>A new S021ST02RowView instance bound to the inner row given as parameter.</returns>
    ''' <remarks>
    ''' Specialized documents can override this method to return special "Partial" row views.
    ''' </remarks>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType throws InvalidCastException when innerRow is not an S021ST02Row, so only rows made
        ' by S021ST02Table.NewRow, or by a subclass, may reach here.
        Return New S021ST02View.S021ST02RowView(Me, CType(innerRow, S021ST02View.S021ST02Table.S021ST02Row))
    End Function

    ''' <summary>
    ''' Specialized view class can override this property to return the type of specialized
    ''' row objects it contains. 
    ''' </summary>
    ''' <value>The type of S021ST02RowView or an inherited type</value>
    ''' <remarks>
    ''' Specialized documents can override this class to return different type  objects
    ''' as for example "Partial" views.
    ''' </remarks>
    Public Overrides ReadOnly Property RowType() As Type
        Get
            ' Keep this in step with the type NewRow returns above, or callers that rely on
            ' RowType will expect the wrong class.
            Return GetType(S021ST02View.S021ST02RowView)
        End Get
    End Property


    ''' <summary>
    ''' Wrapper class for the Table object associated with the S021ST02View view.
    ''' </summary>
    ''' <remarks>
    ''' See the S021ST02View view for other details.
    ''' </remarks>
    Public Class S021ST02Table : Inherits BaseTypes.PO.S021.S021ST02View.S021ST02Table
        ''' <summary>
        ''' Constructor for S021ST02Table, used internally.
        ''' </summary>
        ''' <remarks>
        ''' Model documents can call this constructor to create a new instance of this
        ''' class. This class cannot be inherited by code not belonging to this
        ''' library, because it contains Friend constructors.
        ''' Other libraries must put initialization code in the OnCreated method
        ''' in order to inherit this class.
        ''' </remarks>      
        Protected Sub New()
            ' Kept Protected so that Clone can make an instance with no parent table.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor for S021ST02Table.
        ''' </summary>
        ''' <remarks>
        ''' Model documents can call this constructor to create a new instance of this
        ''' class. This class cannot be inherited by code not belonging to this
        ''' library, because it contains Friend constructors.
        ''' Other libraries must put initialization code in the OnCreated method
        ''' in order to inherit this class.
        ''' </remarks>
         Public Sub New(ByVal parentTable As S021View.S021Table)
            ' A table built this way hangs under an S021Table. S021Table.CreateChildTables creates
            ' one this way.
            MyBase.New(parentTable)
        End Sub

        ''' <summary>
        ''' Creates a clone of this table, configured to be the parent table
        ''' of all the view objects that will be created by a model document.
        ''' </summary>
        ''' <returns>A new instance of S021ST02Table.</returns>
        ''' <remarks>
        ''' Specialized classes can override this method to return special "Partial"
        ''' table objects. 
        ''' </remarks>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A fresh instance with no parent is handed to InitClone. A subclass must override
            ' Clone to return its own type.
            Return MyBase.InitClone(New S021ST02View.S021ST02Table)
        End Function

        ''' <summary>
        ''' Invoked internally to setup all children tables.
        ''' </summary>
        Protected Overrides Sub CreateChildTables()
            ' VGARTEN Embedded Table
            Dim vgartenTable As New BaseTypes.PO.S021.S021ST02View.VGARTENTable(Me)

        End Sub

        ''' <summary>
        ''' Creates a new view based on this table and relates it to a parent row.
        ''' </summary>
        ''' <param name="parentRelation">Relationship between the parent row and the new view.</param>
        ''' <param name="parentRow">Parent row for the view.</param>
        ''' <returns>The new view.</returns>
        ''' <remarks>Specialized documents can override this method to create
        ''' specialized view objects as for example "Partial" views.</remarks>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                ' A missing parent gives a view over this table alone. parentRelation is not used
                ' in this branch.
                Return New S021ST02View(Me)
            ElseIf TypeOf parentRow Is S021View.S021RowView Then
                ' The tests run in order and the first match wins, so a new parent kind must be
                ' placed before any type it derives from.
                Return New S021ST02View(CType(parentRow, S021View.S021RowView), parentRelation)
            ElseIf TypeOf parentRow Is S021View.S021Table.S021Row Then
                Return New S021ST02View(CType(parentRow, S021View.S021Table.S021Row), parentRelation)
            ElseIf TypeOf parentRow Is S021ST02View.S021ST02RowView Then
                Return New S021ST02View(CType(parentRow, S021ST02View.S021ST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is S021ST02View.S021ST02Table.S021ST02Row Then
                Return New S021ST02View(CType(parentRow, S021ST02View.S021ST02Table.S021ST02Row), parentRelation)            
            End If

            ' Parent types not listed above are left to the base class to handle.
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Creates a new empty row according to this table structure.
        ''' </summary>
        ''' <returns>The new row.</returns>
        ''' <remarks>Specialized documents can override this method to create
        ''' specialited row objects as for example "Partial" rows.</remarks>
        Public Overrides Function NewRow() As ModelRowBase
            ' The row is bound to this table and passed through InitRow before it is returned.
            Return MyBase.InitRow(New S021ST02View.S021ST02Table.S021ST02Row(Me))
        End Function

        ''' <summary>
        ''' Specialized row class can override this property to return the type of specialized
        ''' row objects it contains. Defining this property helps improving the performances
        ''' of stock and view components, avoiding repetitive type checking operations in 
        ''' recordset enumerations.
        ''' </summary>
        ''' <value>The type of S021ST02Row or the inherited row class type</value>
        ''' <remarks>
        ''' Specialized documents can override this class to return different type  objects
        ''' as for example "Partial" rows.
        ''' </remarks>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' This must name the same class that NewRow creates.
                Return GetType(S021ST02View.S021ST02Table.S021ST02Row)
            End Get
        End Property

        ''' <summary>
        ''' Reppresents a row for the S021ST02View view (a record within the S021ST02VIEW table).
        ''' </summary>
        ''' <remarks>
        ''' See the S021ST02View view for other details.
        ''' </remarks>
        Public Class S021ST02Row : Inherits BaseTypes.PO.S021.S021ST02View.S021ST02Table.S021ST02Row
            Public Sub New(ByVal table As S021ST02View.S021ST02Table)
                MyBase.New(table)
            End Sub

        End Class 'S021ST02Row

    End Class 'S021ST02Table

    ''' <summary>
    ''' Wrapper class for the RowView object associated with the S021ST02View view.
    ''' </summary>
    ''' <remarks>
    ''' See the S021ST02View view for other details.
    ''' </remarks>
    Public Class S021ST02RowView : Inherits BaseTypes.PO.S021.S021ST02View.S021ST02RowView
        Public Sub New(ByVal container As S021ST02View, ByVal innerRow As S021ST02View.S021ST02Table.S021ST02Row)
            ' The container and the inner row must belong to the same S021ST02View family.
            MyBase.New(container, innerRow)
        End Sub

    End Class 'S021ST02RowView
    End Class 'S021ST02View

End Namespace
