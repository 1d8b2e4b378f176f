Namespace MBar
''' <summary>
''' The itemPlaceHolder value is mixed case, unlike the uppercase names elsewhere in this library.
''' </summary>
Public Class MBar
    ''' <summary>Used in the extjs GUI to if an element has no shortcut</summary>
    Public Const useNoShortcut As String = "NA"

    ''' <summary>Used while buildup of the MBar to add a PlaceHolder for an ExtraItem</summary>
    Public Const itemPlaceholder As String = "itemPlaceHolder"
End Class
End Namespace
