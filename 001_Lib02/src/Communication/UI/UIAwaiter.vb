Imports System.ServiceModel
Imports System.Threading

Namespace Communication.UI

''' <summary>
''' Allows the UI to perform UI events without hanging
''' <remarks>Should be used instead of "Thread.Sleep()"</remarks>
''' </summary>
Public Class UIAwaiter

    ''' <summary>
    ''' This shared instance never pumps events, so Await runs the call directly on the calling
    ''' thread.
    ''' </summary>
    Public Shared ReadOnly Instance As New UIAwaiter(False)

    Private ReadOnly _doEventsSupported As Boolean

    Protected Sub New(doEventsSupported As Boolean)

        MyBase.New()

        Me._doEventsSupported = doEventsSupported

    End Sub

    ''' <summary>
    ''' Does nothing by default. Subclasses pump their UI's message queue here.
    ''' </summary>
    Protected Overridable Sub DoEvents()

    End Sub

    ''' <summary>
    ''' Runs through the Action overload, so an exception from fnAsync propagates to the caller
    ''' on both of its paths.
    ''' </summary>
    Public Function Await(Of TResult)(ByVal fnAsync As Func(Of TResult)) As TResult

        Dim result As TResult
        Me.Await(Sub() result = fnAsync())
        Return result

    End Function

    ''' <summary>
    ''' Same as the parameterless overload, with args passed through to fnAsync.
    ''' </summary>
    Public Function Await(Of TArgs, TResult)(ByVal fnAsync As Func(Of TArgs, TResult), ByVal args As TArgs) As TResult

        Return Me.Await(Of TResult)(Function() fnAsync(args))

    End Function

    ''' <summary>
    ''' Two paths exist. On both of them an exception from fnAsync propagates to the caller.
    ''' </summary>
    Public Sub Await(ByVal fnAsync As System.Action)

        Dim finished As Boolean = False
        Dim failure As Exception = Nothing

        ' Only the thread with managed id 1 hands the work to the thread pool and pumps. Every
        ' other thread blocks on a direct call.
        If _doEventsSupported AndAlso Thread.CurrentThread.ManagedThreadId = 1 Then

            ' start call
            ThreadPool.QueueUserWorkItem(Sub()
                                             Try
                                                 fnAsync()
                                             Catch ex As Exception
                                                 failure = ex

                                             Finally

                                                 ' This is set in Finally, so the wait loop also ends
                                                 ' when fnAsync throws.
                                                 finished = True

                                             End Try
                                         End Sub)

            ' await answer
            Do Until finished
                ' Polls roughly every millisecond, and pumps UI events between checks.
                Thread.Sleep(1)
                DoEvents()
            Loop

            If failure IsNot Nothing Then Throw failure

        Else

            fnAsync()

        End If

    End Sub

    ''' <summary>
    ''' Same as the Action overload, with args passed through.
    ''' </summary>
    Public Sub Await(Of TArgs)(ByVal fnAsync As System.Action(Of TArgs), ByVal args As TArgs)

        Me.Await(Sub() fnAsync(args))

    End Sub

End Class

End Namespace
