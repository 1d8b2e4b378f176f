Namespace Utils.MicrosoftOffice
    ''' <summary>
    ''' Drives Word through its automation object ("Word.Application", late bound) to open and print
    ''' a document on a chosen printer; the counterpart of ExcelDocument.
    ''' </summary>
    Public Class WordDocument
        <ThreadStatic>
        Private Shared _application As Object = Nothing
        <ThreadStatic>
        Private Shared _document As Object = Nothing
        <ThreadStatic>
        Private Shared _isOwnInstance As Boolean = True
        <ThreadStatic>
        Private Shared _defaultPrinter As String = String.Empty

        ''' <summary>
        ''' Starts a new Word instance; False when Word cannot be started.
        ''' </summary>
        Public Shared Function StartNew() As Boolean
            _application = GetOrCreateInstance(True)
            Return _application IsNot Nothing
        End Function

        Private Shared Function GetOrCreateInstance(Optional ByVal createNew As Boolean = False) As Object
            Dim result As Object = Nothing
            Try
                If Not createNew Then
                    Try
                        result = GetObject(, "Word.Application")
                    Catch ex As Exception
                        result = Nothing
                    End Try
                End If
                _isOwnInstance = createNew OrElse (result Is Nothing)

                If result Is Nothing Then
                    result = CreateObject("Word.Application")
                    result.DisplayAlerts = 0
                End If

                If result IsNot Nothing Then
                    If result.Visible Then
                        result.Visible = False
                    End If
                    _defaultPrinter = result.ActivePrinter
                End If
            Catch ex As Exception
                result = Nothing
            End Try
            Return result
        End Function

        ''' <summary>
        ''' Opens fn read-only; False when there is no Word or the document cannot be opened.
        ''' </summary>
        Public Shared Function Open(ByVal fn As String) As Boolean
            Try
                If _application Is Nothing Then
                    _application = GetOrCreateInstance()
                End If
                If _application Is Nothing Then Return False
                If _document IsNot Nothing Then
                    Close(False)
                End If
                _document = _application.Documents.Open(FileName:=fn, ConfirmConversions:=False, ReadOnly:=True, AddToRecentFiles:=False)
            Catch ex As Exception
                Close(False)
            End Try
            Return _document IsNot Nothing
        End Function

        ''' <summary>
        ''' Switches Word's active printer to printerName; RestoreDefaultPrinter switches back.
        ''' </summary>
        Public Shared Sub ChangeDefaultPrinter(ByVal printerName As String)
            If _application IsNot Nothing Then
                _defaultPrinter = _application.ActivePrinter
                _application.ActivePrinter = printerName
            End If
        End Sub

        Public Shared Sub RestoreDefaultPrinter()
            If _application IsNot Nothing AndAlso Not String.IsNullOrEmpty(_defaultPrinter) Then
                _application.ActivePrinter = _defaultPrinter
            End If
        End Sub

        ''' <summary>
        ''' Prints the open document (in the foreground); False when none is open or printing throws.
        ''' </summary>
        Public Shared Function PrintOut() As Boolean
            Dim result As Boolean = (_application IsNot Nothing) AndAlso (_document IsNot Nothing)
            If result Then
                Try
                    _document.PrintOut(Background:=False)
                Catch ex As Exception
                    result = False
                End Try
            End If
            Return result
        End Function

        Public Shared Sub Close(ByVal saveChanges As Boolean)
            If _application IsNot Nothing Then
                Try
                    If _document IsNot Nothing Then
                        _document.Close(SaveChanges:=saveChanges)
                    End If
                Catch ex As Exception
                Finally
                    _document = Nothing
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Closes the document; an instance this class started is quit, a reused one left running.
        ''' </summary>
        Public Shared Sub Quit()
            If _application IsNot Nothing Then
                Try
                    If _document IsNot Nothing Then
                        _document.Close(SaveChanges:=False)
                    End If
                    If _isOwnInstance Then
                        _application.Quit(SaveChanges:=False)
                    End If
                Catch ex As Exception
                Finally
                    _application = Nothing
                    _document = Nothing
                End Try
            End If
        End Sub
    End Class
End Namespace
