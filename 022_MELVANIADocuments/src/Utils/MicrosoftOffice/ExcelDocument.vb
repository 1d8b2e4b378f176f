' Drives Excel through late-bound COM automation to open a workbook read-only, print it and
' release it. The Excel instance, the open workbook and the related flags live in thread-static
' fields, so each thread works with its own instance. Open, ApplicationPath and StartNew obtain
' the instance through GetOrCreateInstance. PrintOut works only after Open has succeeded. Close
' drops just the workbook, while Quit also ends Excel when this code started it.
Imports System.Runtime.CompilerServices

Namespace Utils.MicrosoftOffice
    Public Class ExcelDocument
        ''' <summary>
        ''' Each thread holds its own value, so an instance obtained on one thread is not seen by
        ''' another.
        ''' </summary>
        <ThreadStatic>
        Private Shared _application As Object = Nothing
        <ThreadStatic>
        Private Shared _document As Object = Nothing
        <ThreadStatic>
        Private Shared _isOwnInstance As Boolean = True

        <ThreadStatic>
        Private Shared _started As Boolean = False
        <ThreadStatic>
        Private Shared _defaultPrinter As String = String.Empty

        ''' <summary>
        ''' createNew matters only when no instance is held yet. The result is an empty string when
        ''' no instance can be obtained.
        ''' </summary>
        Public Shared ReadOnly Property ApplicationPath(Optional ByVal createNew As Boolean = False) As String
            Get
                Dim result As String = String.Empty
                If _application Is Nothing Then
                    _application = GetOrCreateInstance(createNew)
                End If
                If _application IsNot Nothing Then
                    result = _application.Path & "\EXCEL.EXE"
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Forces a fresh Excel process that is marked as owned, so Quit will end it.
        ''' </summary>
        Public Shared Sub StartNew()
            _application = GetOrCreateInstance(True)
        End Sub

        Private Shared Function GetOrCreateInstance(Optional ByVal createNew As Boolean = False) As Object
            Dim result As Object = Nothing
            Try
                If Not createNew Then
                    Try
                        ' With no path given, GetObject attaches to a running Excel. It throws
                        ' when none is running, and that is caught so creation follows.
                        result = GetObject(, "Excel.Application")
                    Catch ex As Exception
                        result = Nothing
                    End Try
                End If
                ' Quit ends Excel only when this is true, so an Excel instance that was attached
                ' to is left running.
                _isOwnInstance = createNew OrElse (result Is Nothing)

                If result Is Nothing Then
                    result = CreateObject("Excel.Application")
                    ' Alerts are switched off only on new instances so prompts do not block
                    ' automation.
                    result.DisplayAlerts = False
                End If

                If result IsNot Nothing Then
                    If result.Visible Then
                        result.Visible = False
                    End If
                    _defaultPrinter = result.ActivePrinter
                End If
            Catch ex As Exception
                ' Any COM failure yields Nothing, and callers treat that as Excel being
                ' unavailable.
                result = Nothing
            End Try
            Return result
        End Function

        Public Shared Sub Open(ByVal fn As String)
            Try
                If _application Is Nothing Then
                    _application = GetOrCreateInstance()
                End If
                If _application IsNot Nothing Then
                    ' Only one workbook is held, so a previous one is closed first.
                    If _document IsNot Nothing Then
                        Close()
                    End If
                    _document = _application.Workbooks.Open(Filename:=fn, ReadOnly:=True)
                End If
            Catch ex As Exception
                ' On failure the workbook reference is cleared. _started still reflects only
                ' whether an instance exists.
                Close()
            End Try
            _started = (_application IsNot Nothing)
        End Sub

        Public Shared Function PrintOut() As Boolean
            ' The result is false without both an instance and a workbook, or when printing
            ' throws.
            Dim result As Boolean = (_application IsNot Nothing) AndAlso (_document IsNot Nothing)
            If result Then
                Try
                    _document.PrintOut()
                Catch ex As Exception
                    result = False
                End Try
            End If
            Return result
        End Function

        Public Shared Sub Close()
            If _application IsNot Nothing Then
                Try
                    If _document IsNot Nothing Then
                        ' Errors are swallowed and the reference is cleared in Finally, so a later
                        ' Open starts fresh.
                        _document.Close(SaveChanges:=False)
                    End If
                Catch ex As Exception
                Finally
                    _document = Nothing
                End Try
            End If
        End Sub

        Public Shared Sub Quit()
            If _application IsNot Nothing Then
                Try
                    If _document IsNot Nothing Then
                        _document.Close(SaveChanges:=False)
                    End If
                    If _isOwnInstance Then
                        _application.Quit()
                    End If
                Catch ex As Exception
                Finally
                    ' The references are cleared even when closing or quitting throws.
                    _application = Nothing
                    _document = Nothing
                End Try
            End If
            _started = False
        End Sub
    End Class
End Namespace
