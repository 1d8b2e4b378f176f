Imports ObroFen.Collections

Namespace Data.Specialized

    ''' <summary>
    ''' Told when a property of a row of a document changes.
    ''' </summary>
    Public Delegate Sub RowPropertyChangedEventHandler(row As ModelRowBase, e As Data.ComponentModel.PropertyChangedEventArgs)

    Partial Public MustInherit Class ModelDocument

        ''' <summary>
        ''' The language ids the document's multi-language columns hold (shared with its tables).
        ''' </summary>
        Private ReadOnly _supportedMULIds As New MULIdCollection()

        ''' <summary>
        ''' The key of the rows without a parent row (top level) in GetCurrentRow's matches.
        ''' </summary>
        Private Shared ReadOnly vbNullModelRow As ModelRow = Nothing

        ''' <summary>
        ''' Makes the table (or view) the document rests on; a typed document gives its own.
        ''' </summary>
        Protected MustOverride Function CreateMainRowContainer() As ModelRowContainer

        ''' <summary>
        ''' The dispatcher of the WPF window of the calling thread (see GetWpfDispatcher); Nothing
        ''' where WPF is not present (Mono), as for a web application.
        ''' </summary>
        Public Shared Function GetDispatcher() As System.Windows.Threading.Dispatcher
            Try
                Return GetWpfDispatcher()
            Catch ex As Exception When TypeOf ex Is IO.FileNotFoundException OrElse TypeOf ex Is TypeLoadException
                Return Nothing
            End Try
        End Function

    End Class

End Namespace
