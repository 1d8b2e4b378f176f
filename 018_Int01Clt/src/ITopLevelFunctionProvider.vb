''' <summary>
''' Shows a task list and runs a workflow from a XAML string.
''' </summary>
Public Interface ITopLevelFunctionProvider

    Sub ShowTasklist()
    'WorkflowProcessing 8
    Function runWorkflow(xamlString As String) As Object

End Interface
