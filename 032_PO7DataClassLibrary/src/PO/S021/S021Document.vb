Option Compare Binary
Option Explicit On
Option Infer Off
Option Strict On

Imports System
Imports ObroFen.Data.ComponentModel
Imports ObroFen

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Interfaces

Imports PO7DataClassLibrary.PO.S021

Namespace PO.S021
''' <summary>
''' Wrapper class for S021Document.
''' </summary>
''' <remarks>
''' See S021Document for other details.
''' </remarks>
<ObroFen.ComponentModel.ModelDocumentAttribute("PO.S021")> _
Public Class S021Document : Inherits BaseTypes.PO.S021.S021Document : Implements IGUIDataEnvironment

  ''' <summary>
  ''' The _Dispatcher field initializer runs right after MyBase.New and before the rest of this
  ''' constructor.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' This override intercepts the calls and returns the specialized metadata environment
  ''' </summary>
  ''' <returns>An instance of GUIMetadataEnvironment linked to this document</returns>
  ''' <remarks></remarks>
  Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
    ' Each call returns a new GUIMetadataEnvironment tied to this document. Nothing here caches
    ' it.
    Return New GUIMetadataEnvironment( Me )
  End Function
  ''' <summary>
  ''' Creates the root MainRowContainer object.
  ''' </summary>
  ''' <returns>An instance of S021View.</returns>
  Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
    ' Every call builds a new S021View, and that view builds a new S021Table for this document.
    Return New S021View(Me)
  End Function

    ''' <summary>
    ''' This runs once per document instance. Code reached from inside the base constructor that
    ''' reads Dispatcher gets Nothing, because field initializers run only after MyBase.New returns.
    ''' </summary>
    Private _Dispatcher As System.Windows.Threading.Dispatcher = GetDispatcher()
    Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
        Get
            ' This returns the value captured at construction. It is never refreshed afterwards.
            Return _Dispatcher
        End Get
    End Property

  ''' <summary>
  ''' Specialized documents can set this to true to avoiding reloading the view
  ''' </summary>
  Public Overrides ReadOnly Property IsGUICompatible As Boolean
    Get
      ' Always True for this document, whatever data it holds.
      Return True
    End Get
  End Property

End Class 'S021Document


    ''' <summary>
    ''' Wrapper class for the MainRowContainer object associated with the S021Document view.
    ''' </summary>
    ''' <remarks>
    ''' See the S021Document view for other details.
    ''' </remarks>
    Public Class S021View : Inherits BaseTypes.PO.S021.S021View
        Public Sub New(ByVal document As S021Document)
            ' Each call makes its own S021Table, so views built through this constructor never
            ' share a table.
            Me.New(New S021Table(document))
        End Sub

        ''' <summary>
        ''' Constructor for S021View.
        ''' </summary>
        ''' <param name="mt">
        ''' Container for the S021View column information.
        ''' </param>
        ''' <remarks>
        ''' </remarks>      
        Public Sub New(ByVal mt As S021Table)
            MyBase.New(mt)
        End Sub


        ''' <summary>
        ''' Constructor for the S021View class.
        ''' See S021View for other details.
        ''' </summary>
        ''' <param name="parentRow">Parent row for this view.</param>
        ''' <param name="relation">Relationship between the two views.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal parentRow As S021RowView, ByVal relation As ModelRelation)
            ' This is one of two parent-row constructors. S021Table.CreateView does not use either
            ' of them.
            MyBase.New(parentRow, relation)
        End Sub

        ''' <summary>
        ''' Constructor for the S021View class.
        ''' See S021View for other details.
        ''' </summary>
        ''' <param name="parentRow">Parent row for this view.</param>
        ''' <param name="relation">Relationship between the two views.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal parentRow As S021Table.S021Row, ByVal relation As ModelRelation)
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
        ''' <returns>A new S021RowView instance bound to the inner row given as parameter.</returns>
        ''' <remarks>
        ''' Specialized documents can override this method to return special "Partial" row views.
        ''' </remarks>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException when innerRow is not an S021Row.
            Return New S021RowView(Me, CType(innerRow, S021Table.S021Row))
        End Function

        ''' <summary>
        ''' Specialized view class can override this property to return the type of specialized
        ''' row objects it contains.
        ''' </summary>
        ''' <value>The type of S021RowView or an inherited type</value>
        ''' <remarks>
        ''' Specialized documents can override this class to return different type  objects
        ''' as for example "Partial" views.
        ''' </remarks>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                ' Keep this in step with the type NewRow returns above.
                Return GetType(S021RowView)
            End Get
        End Property


        ''' <summary>
        ''' Wrapper class for the Table object associated with the S021View view.
        ''' </summary>
        ''' <remarks>
        ''' See the S021Document view for other details.
        ''' </remarks>
        Public Class S021Table : Inherits BaseTypes.PO.S021.S021View.S021Table
            ''' <summary>
            ''' Constructor for the S021Table class, used internally.
            ''' An Heir class can use the parent constructor to provide their
            ''' own implementation of internal table objects.
            ''' </summary>      
            Protected Sub New()
                ' Kept Protected so that Clone can make an instance without a document.
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Constructor for the S021Table class.
            ''' See S021View for other details.
            ''' </summary>
            ''' <param name="document">
            ''' Container for the S021View column information.
            ''' </param>
            ''' <remarks>
            ''' Model documents can call this constructor to create a new instance of this
            ''' class. This class cannot be inherited by code not belonging to this
            ''' library, because it contains Friend constructors.
            ''' Other libraries must put initialization code in the OnCreated method
            ''' in order to inherit this class.
            ''' </remarks>

            Public Sub New(ByVal document As S021Document)
                MyBase.New(document)
            End Sub

            ''' <summary>
            ''' Creates a clone of this table, configured to be the parent table
            ''' of all the view objects that will be created by a model document.
            ''' </summary>
            ''' <returns>A new instance of S021View.</returns>
            ''' <remarks>
            ''' Specialized classes can override this method to return special "Partial"
            ''' table objects.
            ''' </remarks>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' A fresh instance with no document is handed to InitClone. A subclass must
                ' override Clone to return its own type.
                Return MyBase.InitClone(New S021Table)
            End Function

            ''' <summary>
            ''' Invoked internally to setup all children tables.
            ''' </summary>
            Protected Overrides Sub CreateChildTables()
                ' ST03
                Dim s021st03Table As New S021ST03View.S021ST03Table(Me)

                ' ST04
                Dim s021st04Table As New S021ST04View.S021ST04Table(Me)

                ' ST05
                Dim s021st05Table As New S021ST05View.S021ST05Table(Me)

                ' ST01
                Dim s021st01Table As New S021ST01View.S021ST01Table(Me)

                ' ST02
                Dim s021st02Table As New S021ST02View.S021ST02Table(Me)

                ' USERDATZUIDBER - Pseudotable code related to S021View table
                Dim userdatzuidberTable As New S021View.USERDATZUIDBERTable(Me)

                ' USERDATAENIDBER - Pseudotable code related to S021View table
                Dim userdataenidberTable As New S021View.USERDATAENIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Used to create view objects on this table according to whether different relations.
            ''' </summary>
            ''' <param name="parentRelation">Relationship between the parent row and the new view.</param>
            ''' <param name="parentRow">Parent row for the view, if available.</param>
            ''' <returns>The new view.</returns>
            ''' <remarks>
            ''' Specialized documents can override this method to create "Partial"
            ''' specialized views.
            ''' </remarks>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Both arguments are ignored, so this always returns a root view over this table
                ' and any parent row passed in is dropped.
                Return New S021View(Me)
            End Function

            ''' <summary>
            ''' Creates a new empty row according to this table structure.
            ''' </summary>
            ''' <returns>The new row.</returns>
            ''' <remarks>Specialized documents can override this method to create
            ''' specialited row objects as for example "Partial" rows.</remarks>
            Public Overrides Function NewRow() As ModelRowBase
                ' The row is bound to this table and passed through InitRow before it is returned.
                Return MyBase.InitRow(New S021Table.S021Row(Me))
            End Function

            ''' <summary>
            ''' Specialized row class can override this property to return the type of specialized
            ''' row objects it contains.
            ''' </summary>
            ''' <value>The type of S021Row or the inherited row class type</value>
            ''' <remarks>
            ''' Specialized documents can override this class to return different type  objects
            ''' as for example "Partial" rows.
            ''' </remarks>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          ' This must name the same class that NewRow creates.
          Return GetType(S021Table.S021Row)
        End Get
        End Property

            ''' <summary>
            ''' Reppresents a row for the S021View view (a record within the S021View table).
            ''' </summary>
            ''' <remarks>
            ''' See the S021View view for other details.
            ''' </remarks>
            Public Class S021Row : Inherits BaseTypes.PO.S021.S021View.S021Table.S021Row
                Public Sub New(ByVal table As S021Table)
                    MyBase.New(table)
                End Sub

            End Class 'S021Row

        End Class 'S021Table

        ''' <summary>
        ''' Wrapper class for the RowView object associated with the S021View view.
        ''' </summary>
        ''' <remarks>
        ''' See the S021View view for other details.
        ''' </remarks>
        Public Class S021RowView : Inherits BaseTypes.PO.S021.S021View.S021RowView
            Public Sub New(ByVal container As S021View, ByVal innerRow As S021View.S021Table.S021Row)
                ' The container and the inner row must belong to the same S021View family.
                MyBase.New(container, innerRow)
            End Sub

        End Class 'S021RowView
    End Class 'S021View

End Namespace
