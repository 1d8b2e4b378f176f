''' <summary>
''' Adds dialog hosting to a data document: title, button mode and current type to read, a settable
''' assembly, data context and integer result, selection by dialog id, and a workflow data
''' environment.
''' </summary>
Public Interface IDialogDocument
    Inherits IDataDocument


    ReadOnly Property DialogTitle As String
    ReadOnly Property CurrentDialogType As String
    Property DialogAssembly As Reflection.Assembly
    Property DialogDataContext() As Object
    Property DialogResult As Integer
    ReadOnly Property DialogButtons As PatConstants.enumButtonMode
    Sub SetCurrentId(ByVal dialogId As String)

    Property WorkflowDataEnvironment As ObroFen.WorkflowInterop.WorkflowDataEnvironment

End Interface
