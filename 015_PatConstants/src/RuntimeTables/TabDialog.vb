' Provides column-name constants on three levels: TabDialog itself, ST01, and ST01.q. Nested
' values need full qualification, such as TabDialog.ST01.q.csColText.
Namespace RuntimeTables

    Public Class TabDialog

#Region "Const Table Columns"

        Public Const csColDll As String = "DLL"

#End Region

        Public Class ST01

#Region "Const Table Columns"

            ''' <summary>
            ''' The stored value is DIALOGBUTTONS, which the member name spells differently. Refer
            ''' to the constant rather than retyping the text.
            ''' </summary>
            Public Const csColDialoButtons As String = "DIALOGBUTTONS"
            Public Const csColDialogId As String = "DIALOGID"
            Public Const csColDialogDesc As String = "DIALOGDESC"
            ''' <summary>
            ''' XAML, CODEBEHIND and COMPILEXAML, together with DLL above, match the constants of
            ''' TabUserControl letter for letter.
            ''' </summary>
            Public Const csColXaml As String = "XAML"
            Public Const csColCodeBehind As String = "CODEBEHIND"
            Public Const csColCompileXaml As String = "COMPILEXAML"
            Public Const csColWindowTitle As String = "WINDOWTITLE"

#End Region

            Public Class q

#Region "Const Columns"

                Public Const csColTextId As String = "TEXTID"
                Public Const csColText As String = "TEXT"

#End Region

            End Class

        End Class

    End Class

End Namespace
