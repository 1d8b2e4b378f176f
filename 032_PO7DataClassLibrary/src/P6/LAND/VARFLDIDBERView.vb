#Region " Imports "

Imports System.ComponentModel

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.Constants
Imports ObroFen.Data.Relevance

Imports PO7DataClassLibrary.BaseTypeBase

Imports PO7DataClassLibrary.Language.Constants

#End Region

Namespace P6.LAND


    ''' <summary>
    ''' Represents a VARFLDIDBERView in a GUI compatible way.
    ''' </summary>
    Public Class VARFLDIDBERView : Inherits BaseTypes.P6.LAND.VARFLDIDBERView

#Region " Constructors "

        ''' <summary>
        ''' Top-level form: a view over the given table with no parent row. CreateView uses it when
        ''' parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As VARFLDIDBERTable)
            MyBase.New(mt)
        End Sub

        ''' <summary>
        ''' The four parent-row constructors take both row views and plain model rows, of LAND and
        ''' of this table itself. They match the type checks in CreateView one for one.
        ''' </summary>
        Public Sub New(parentRow As LANDView.LANDRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As LANDView.LANDTable.LANDRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VARFLDIDBERRowView, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

        Public Sub New(parentRow As VARFLDIDBERTable.VARFLDIDBERRow, relation As ModelRelation)
            MyBase.New(parentRow, relation)
        End Sub

#End Region

        ''' <summary>
        ''' Indicates the ability to use GUI bound GUI functionality.
        ''' </summary>
        ''' <value>True.</value>
        Public Overrides ReadOnly Property IsGUICompatible() As Boolean

            Get
                Return True
            End Get
            
        End Property

#Region " Helper Methods "

#Region " Row Creation "

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' The cast throws InvalidCastException unless innerRow is a
            ' VARFLDIDBERTable.VARFLDIDBERRow. Keep it in step with RowType below and with
            ' VARFLDIDBERTable.NewRow.
            Return New VARFLDIDBERRowView(Me, DirectCast(innerRow, VARFLDIDBERTable.VARFLDIDBERRow))
        End Function

        'Defines the usage of this ModelRowView inside a ModelDataCollection. 
        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                ' Must name the same class that NewRow above creates.
                Return GetType(VARFLDIDBERRowView)
            End Get
        End Property

#End Region

#End Region


#Region " VARFLDIDBERTable "

        ''' <summary>
        ''' This class represents the (modified) table VARFLDIDBER which takes part of the current view. See class documentation of VARFLDIDBERView.
        ''' It's neccessary that every table of a GUI Bound GUI view has an unique & owned model class (This class). 
        ''' This is because the IDB/LKS File structure allows to create more than one ModelRelation between two tables.
        ''' In this case the first generated above table is always the parent. Because the table is the parent then it's not possible
        ''' to create a view composition of tables without creating at least an extra own class for every table. 
        ''' </summary>
        ''' <remarks>Never create an instance of this class!</remarks>
        Public Class VARFLDIDBERTable : Inherits BaseTypes.P6.LAND.VARFLDIDBERView.VARFLDIDBERTable

#Region " Constructors "

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Protected Sub New()
            End Sub

            ''' <summary>
            ''' The public constructor always needs a LANDView.LANDTable parent. The parameterless
            ''' constructor is kept protected for Clone.
            ''' </summary>
            Public Sub New(parentTable As LANDView.LANDTable)
                MyBase.New(parentTable)
            End Sub

#End Region

#Region " Clone "

            ''' <summary>
            ''' Creates a copy of this table.
            ''' </summary>
            ''' <returns>A ModelTable instance that represents a copy of this table.</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' The copy starts from the parameterless constructor, so it gets its state only
                ' through InitClone.
                Return InitClone(New VARFLDIDBERTable())

            End Function

#End Region

#Region " Helper Methods "

#Region " View Creation "

            'Defines which view will be used to create views prom this model.
            '
            'Note: This is the reason why a tracked relations to the correspending detail view tables is not possible
            'at model design time: 
            '
            '- The model parent row (single model row) doesn't know the type of a view
            '- A view has a composition of tables of the corresponding detail views
            '- When a detail view will be added to a parent view then a nested view composition will be created
            '- When creating a nested view composition all views of all levels have to also somehow track all relations 
            '  between all model tables at all levels which they are based related on.
            '- This is neccessary because a view have to "know" which data changes have to be applied on
            '  which underlying relation and their corresponding tables.
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                'Is this the top table which has no parent? 
                If parentRow Is Nothing Then
                    ' A missing parent row yields a top-level view over this table.
                    Return New VARFLDIDBERView(Me)
                End If

                '*************************************************************************

                If TypeOf parentRow Is LANDView.LANDRowView Then
                    ' The checks run in this order and the first match wins. A parent that fits
                    ' none of them falls through to the base implementation.
                    Return New VARFLDIDBERView(DirectCast(parentRow, LANDView.LANDRowView), parentRelation)
                End If

                If TypeOf parentRow Is LANDView.LANDTable.LANDRow Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, LANDView.LANDTable.LANDRow), parentRelation)
                End If

                If TypeOf parentRow Is VARFLDIDBERRowView Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is VARFLDIDBERRow Then
                    Return New VARFLDIDBERView(DirectCast(parentRow, VARFLDIDBERRow), parentRelation)
                End If

                'We don't know the parent row's view.
                Return MyBase.CreateView(parentRelation, parentRow)

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides Function NewRow() As ModelRowBase

                ' Rows are always created as the nested VARFLDIDBERRow type, so CreateView can
                ' later recognise them as a VARFLDIDBERRow parent.
                Return InitRow(New VARFLDIDBERRow(Me))

            End Function

            'Defines the usage of this ModelTable inside a ModelDataCollection. 
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    ' Must match the type NewRow creates.
                    Return GetType(VARFLDIDBERRow)
                End Get
            End Property

#End Region

#End Region

#Region " VARFLDIDBERRow "

            ''' <summary>
            ''' Represents a row in this table.
            ''' </summary>
            Public Class VARFLDIDBERRow : Inherits BaseTypes.P6.LAND.VARFLDIDBERView.VARFLDIDBERTable.VARFLDIDBERRow

#Region " Constructores "

                Public Sub New(table As VARFLDIDBERTable)
                    MyBase.New(table)
                End Sub

#End Region

            End Class

#End Region

        End Class

#End Region

#Region " Objekt Model Implementation "

#Region " VARFLDIDBERRowView "

        ''' <summary>
        ''' Represents a row view which belongs to this view class VARFLDIDBERView.
        ''' </summary>
        Public Class VARFLDIDBERRowView : Inherits BaseTypes.P6.LAND.VARFLDIDBERView.VARFLDIDBERRowView


#Region " Constructors "

            Public Sub New(container As VARFLDIDBERView, innerRow As VARFLDIDBERTable.VARFLDIDBERRow)
                MyBase.New(container, innerRow)
            End Sub

#End Region

        End Class

#End Region

#End Region


    End Class

End Namespace
