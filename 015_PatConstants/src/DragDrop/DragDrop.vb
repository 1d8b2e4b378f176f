Namespace DragDrop

    ''' <summary>
    ''' Format names for drag data. Sender and receiver match on the exact string, so changing one
    ''' value breaks both ends.
    ''' </summary>
    Public Class Format
        Public Const PKeyCollection As String = "PKeyCollection"
        Public Const [DataTable] As String = "DataTable"
    End Class

    Public Class [Type]
        ''' <summary>
        ''' These keys differ only in the eighth hex digit, so a new key must stay distinct from the
        ''' existing ones.
        ''' </summary>
        Public Const lfldRow As String = "b10a1b80-9be4-11db-b606-0800200c9a66"
        Public Const filtRow As String = "b10a1b81-9be4-11db-b606-0800200c9a66"
        Public Const fncoRow As String = "b10a1b82-9be4-11db-b606-0800200c9a66"
        Public Const sealingControl As String = "b10a1b83-9be4-11db-b606-0800200c9a66"
        Public Const wpfControl As String = "C9B164B0-3E0B-4B2A-90D1-37EBF062D54B"
    End Class

    Public Class Ribbon
        ''' <summary>
        ''' Members take 0 to 3 in declaration order, so inserting a member shifts the values of the
        ''' later ones.
        ''' </summary>
        Public Enum DropType
            [Function]    ' couple a function from core to a group or profile
            MoveFunction  ' move a function from one group or tab to another
            MoveGroup     ' move a group from one tab to another
            MoveTab
        End Enum
        Public Const DragDropObject As String = "ribbonDragDropObject"
    End Class

End Namespace
