''' <summary>
''' Container around a panel: caption and image, front, hide and remove, target mode, the wrapped
''' container object, function adjustment and optional per-function feedback, write-only preferred
''' width, and docking state.
''' </summary>
Public Interface IPanelContainer

    Property Caption() As String
    Property ImageIndex() As Integer
    Sub SetImage(ByRef imgList As ImageList, ByVal imgIndex As Integer)
    Sub BringToFront()
    Sub Hide()
    Sub Remove()
    Function TargetMode() As PatConstants.enumTargetMode
    Property Container() As Object
    Sub AdjustFunctions()
    ReadOnly Property WantsFunctionFeedback() As Boolean
    Sub FunctionFeedback(ByVal func As String)


    WriteOnly Property PreferredWidth() As Integer

    ReadOnly Property IsDocked() As Boolean
    ReadOnly Property IsContainerTabGroup() As Boolean

End Interface
