''' <summary>
''' Registers to unhandled exceptions and logs these exceptions.
''' </summary>
Public Class UnobservedExceptionHandler
    Implements IDisposable
    ''' <summary>
    ''' Set after the first Dispose, so later calls do not repeat StopHandling.
    ''' </summary>
    Private disposedValue As Boolean

#Region "Dispose"
    ''' <summary>
    '''   Releases interally allocated resources
    ''' </summary>
    ''' <param name="disposing">True to release both managed and unmanaged resources, otherwise False to release unmanaged resources only.</param>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                StopHandling()
            End If
        End If
        disposedValue = True
    End Sub


    ''' <summary>
    '''   Releases interally allocated resources
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region


    Private _isHandling As Boolean
    Private _appDomain As AppDomain


    ''' <summary>
    ''' Subscribes at once, and handling lasts until StopHandling or Dispose.
    ''' </summary>
    Public Sub New()
        Me._appDomain = AppDomain.CurrentDomain
        StartHandling()
    End Sub

    ''' <summary>
    ''' appDomain must not be Nothing, or AddHandler in StartHandling throws.
    ''' </summary>
    Public Sub New(appDomain As System.AppDomain)
        Me._appDomain = appDomain
        StartHandling()
    End Sub

    Public Sub StartHandling()
        ' The flag stops a second subscription, which would log each exception twice.
        If Not Me._isHandling Then
            AddHandler Me._appDomain.UnhandledException, AddressOf UnhandledExceptionEventHandler
            ' This event is Shared, so it keeps this instance referenced until StopHandling runs.
            AddHandler TaskScheduler.UnobservedTaskException, AddressOf UnobservedTaskExceptionEventHandler
            Me._isHandling = True
        End If
    End Sub

    Public Sub StopHandling()
        If Me._isHandling Then
            ' AddressOf builds a delegate equal to the one added (same target and method), so
            ' removal matches.
            RemoveHandler Me._appDomain.UnhandledException, AddressOf UnhandledExceptionEventHandler
            RemoveHandler TaskScheduler.UnobservedTaskException, AddressOf UnobservedTaskExceptionEventHandler
            Me._isHandling = False
        End If
    End Sub


    Private Sub UnhandledExceptionEventHandler(sender As Object, e As UnhandledExceptionEventArgs)
        ' ExceptionObject need not derive from Exception, and such objects are skipped without
        ' logging.
        Dim exception = TryCast(e.ExceptionObject, Exception)
        If exception Is Nothing Then Return

        ' Stored as "True" or "False", overwriting any earlier value under this key.
        exception.Data("IsTerminating") = Convert.ToString(e.IsTerminating)
        exception.Log()
    End Sub

    Private Sub UnobservedTaskExceptionEventHandler(sender As Object, e As UnobservedTaskExceptionEventArgs)
        Dim exception = e.Exception
        If exception Is Nothing Then Return

        ' SetObserved is never called here, so this handler only records and leaves observation
        ' state unchanged.
        exception.Data("Observed") = Convert.ToString(e.Observed)
        exception.Log()
    End Sub
End Class
