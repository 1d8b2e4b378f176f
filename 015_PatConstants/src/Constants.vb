' The PatConstants constants that the parts use: table, column and extended-property names (values from the code that uses them).
Option Strict Off
Option Explicit On

''' <summary>
''' Names shared by client and server, reachable as PatConstants.CN_FILTER and the like.
''' </summary>
Public Module GlobalConstants

    ' Names of the TableDefs tables in a request/response DataSet.
    Public Const CN_CLIENTINFO As String = "CLIENTINFO"
    Public Const CN_COPYINTOFIRM As String = "COPYINTOFIRM"
    Public Const CN_EXTRESREQUEST As String = "EXTRESREQUEST"
    Public Const CN_FIELDINFOREQUEST As String = "FIELDINFOREQUEST"
    Public Const CN_FILEREQUEST As String = "FILEREQUEST"
    Public Const CN_FILEUPLOAD As String = "FILEUPLOAD"
    Public Const CN_FILTER As String = "FILTER"
    Public Const CN_QUERY As String = "QUERY"
    ' The table of server parameters (one column each, values in row 0).
    Public Const CN_PARAMS As String = "PARAMS"
    ' Columns of the FILTER table.
    Public Const CN_SYMBOLNAME As String = "SYMBOLNAME"
    Public Const CN_VALUESXMLNODE As String = "VALUESXMLNODE"
    ' Name of the value node in a filter row's VALUESXMLNODE.
    Public Const XN_VALUE As String = "VALUE"

    ' The column extended property that tags a column's function, and its values.
    Public Const csColExtendedPropertyColFunction As String = "ColFunction"
    Public Const ColFunc_Key As String = "KEY"
    Public Const ColFunc_Desc As String = "DESC"
    Public Const ColFunc_Color As String = "COLOR"

    ' Generated hidden columns (the same names as TAB.csRowIdentifierColumn and the like).
    Public Const GCH_RowIdentifier As String = "¤RowIdentifier"
    Public Const GCH_ParentRowIdentifier As String = "¤ParentRowIdentifier"
    Public Const GCH_RowIndex As String = "¤RowIndex"

    ''' <summary>Column extended property: True marks a column that holds GUIDs.</summary>
    Public Const ExtendedProperty_IsGuidColumn As String = "IsGuidColumn"

End Module

''' <summary>
''' Anchor type of the action names: its assembly holds the CommandDescriptions_ resources.
''' </summary>
Public NotInheritable Class Actions
    Private Sub New()
    End Sub
End Class

''' <summary>
''' Anchor type of the action parameters: the script compiler references its assembly.
''' </summary>
Public NotInheritable Class ActionParams
    Private Sub New()
    End Sub
End Class
