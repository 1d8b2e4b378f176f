Namespace Data.Specialized.Server

  Partial Public Class UniversalView

    Private _pKeyColumn As Data.Generic.ModelColumn(Of String, String)

    Partial Public Class UniversalTable

      ''' <summary>
      ''' The name of the table kind's extended property in a template table.
      ''' </summary>
      Private Shared ReadOnly _tableKindKey As String
      ''' <summary>
      ''' The table names whose key is another column than PKEY, with that column.
      ''' </summary>
      Private Shared ReadOnly _predefinedPrimaryKeyColumns As Dictionary(Of String, String)

      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
      Private _tableKind As PatConstants.enumTableKind
      Private ReadOnly _IgnorePredefinedTables As Boolean

      ''' <summary>
      ''' Stops in the debugger (where one is attached) on a template without a table name.
      ''' </summary>
      Private Shared Sub DebugBreak()
        If Debugger.IsAttached Then Debugger.Break()
      End Sub

    End Class

  End Class

End Namespace
