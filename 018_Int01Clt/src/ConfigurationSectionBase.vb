Imports System.Configuration

Public Class ConfigurationSectionBase
    Inherits ConfigurationSection

    Private _modified As Integer = 0

    Protected Overrides Function IsModified() As Boolean
        Return MyBase.IsModified OrElse _modified > 0
    End Function

    ''' <summary>
    ''' This is a public entry point, since IsModified is protected.
    ''' </summary>
    Public Overridable Function HasChanges() As Boolean
        Return IsModified()
    End Function

    ' Records a successful write to the config file - therefore modifications have already occured and have been saved
    Protected Overrides Sub ResetModified()
        ' A value of 2 set on deserialization survives one save as 1, so the section still reports
        ' changes and gets written again. The second save clears it to 0.
        If _modified > 1 Then
            _modified -= 1
        Else
            _modified = 0
        End If
        MyBase.ResetModified()
    End Sub

    ''' <summary>
    ''' Returning True accepts an unknown attribute instead of failing the load, and the section is
    ''' marked as changed so it is written back.
    ''' </summary>
    Protected Overrides Function OnDeserializeUnrecognizedAttribute(ByVal name As String, ByVal value As String) As Boolean
        _modified = 2
        Return True
    End Function

End Class
