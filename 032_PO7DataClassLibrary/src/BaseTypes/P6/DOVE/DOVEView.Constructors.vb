Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE

''' <summary>
''' Contains DOVE View definitions.
''' </summary>
''' <remarks>Defines the table, rows, fields and their relationships for the DOVE data.
''' </remarks>
Partial Public Class DOVEView : Inherits ObroFen.Data.Specialized.ModelView

#Region "Construction"

        ''' <summary>
        ''' Creates a view that provides access to the child rows of the specified parent row with respect to some relationship.
        '''
        ''' </summary>
        ''' <param name="parentRow">The 'parent' row whose children will be available through this view.</param>
        ''' <param name="relation">The relationship used to determine child rows of the parent row.
        ''' </param>
    Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)

        ' The name "DOVE" goes to ModelView with the parent row and relation, so child rows are
        ' chosen by the base constructor; this constructor adds no filtering or checks of its own.
        MyBase.New("DOVE", parentRow, relation)

    End Sub 'New

#End Region

End Class 'DOVEView

End Namespace ' PO7DataClassLibrary.BaseTypes.P6.DOVE
