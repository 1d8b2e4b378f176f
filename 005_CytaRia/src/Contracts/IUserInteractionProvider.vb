' Abstracts a message box; title is optional and buttons default to OK.
Imports PatConstants

Namespace Contracts
Public Interface IUserInteractionProvider
    Function MessageBox(msgText As String, Optional Title As String = Nothing, Optional Buttons As enumButtonMode = enumButtonMode.OK) As enumDialogResult
End Interface

End Namespace
