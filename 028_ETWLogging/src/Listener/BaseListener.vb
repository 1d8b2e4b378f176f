' Provides EventListener subclasses that switch on events from named event sources and pass each
' received event to a writer that a subclass defines. Configs given to the protected
' EnableTALDENOEvents are kept in a list. They are applied at once to sources that already exist,
' and OnEventSourceCreated applies them again to sources that appear later. The public overloads
' act only on sources whose name equals RalsaliaEventSource.Instance.Name. OnEventWritten hands
' every delivered event to WriteEvent.
Namespace Listener


    Public Class SourceConfig
        Public Property Name As String
        Public Property Level As Diagnostics.Tracing.EventLevel
        Public Property Keywords As Diagnostics.Tracing.EventKeywords
    End Class

    Public MustInherit Class BaseListener
        Inherits System.Diagnostics.Tracing.EventListener

        ''' <summary>
        ''' Stored configs outlive the enabling call so that sources created later can be matched by
        ''' name in OnEventSourceCreated.
        ''' </summary>
        Dim configs As New List(Of SourceConfig)

        Protected MustOverride Sub WriteEvent(eventData As System.Diagnostics.Tracing.EventWrittenEventArgs)


        ''' <summary>
        ''' Matches the name exactly and case-sensitively, returning the first live source found, or
        ''' Nothing when none matches.
        ''' </summary>
        Public Shared Function FindEventSource(name As String) As System.Diagnostics.Tracing.EventSource

            For Each sr As System.Diagnostics.Tracing.EventSource In System.Diagnostics.Tracing.EventSource.GetSources()
                If String.Equals(sr.Name, name) Then
                    Return sr
                End If
            Next

            Return Nothing
        End Function

        Protected Sub EnableTALDENOEvents(sources As IEnumerable(Of SourceConfig))

            ' Configs build up across calls, so the loop re-enables earlier entries as well. A
            ' name with no live source is skipped here and picked up later by
            ' OnEventSourceCreated.
            configs.AddRange(sources)

            For Each sc In configs
                Dim es = FindEventSource(sc.Name)
                If es IsNot Nothing Then
                    EnableEvents(es, sc.Level, sc.Keywords)
                End If
            Next

        End Sub
        ''' <summary>
        ''' Enables every live source whose name equals that of RalsaliaEventSource.Instance;
        ''' nothing is stored, so sources created later are not enabled by this call.
        ''' </summary>
        Public Sub EnableTALDENOEvents(level As Diagnostics.Tracing.EventLevel, matchAnyKeyword As Diagnostics.Tracing.EventKeywords)

            For Each source In System.Diagnostics.Tracing.EventSource.GetSources()
                If String.Equals(source.Name, RalsaliaEventSource.Instance.Name) Then
                    EnableEvents(source, level, matchAnyKeyword)
                End If

            Next
        End Sub

        Public Sub DisableTALDENOEvents()
            For Each source In System.Diagnostics.Tracing.EventSource.GetSources()
                If String.Equals(source.Name, RalsaliaEventSource.Instance.Name) Then
                    DisableEvents(source)
                End If
            Next


        End Sub

        Protected Overrides Sub OnEventSourceCreated(eventSource As System.Diagnostics.Tracing.EventSource)
            MyBase.OnEventSourceCreated(eventSource)

            ' The base EventListener constructor reports sources that already exist before this
            ' class's field initializers run, so configs can still be Nothing here.
            If configs IsNot Nothing Then
                For Each sc In configs
                    If String.Equals(sc.Name, eventSource.Name) Then
                        EnableEvents(eventSource, sc.Level, sc.Keywords)
                    End If
                Next

            End If

        End Sub
        Protected Overrides Sub OnEventWritten(eventData As System.Diagnostics.Tracing.EventWrittenEventArgs)

            WriteEvent(eventData)
        End Sub
    End Class

    Public Class ExampleListener
        Inherits BaseListener

        Protected Overrides Sub WriteEvent(eventData As Diagnostics.Tracing.EventWrittenEventArgs)

            Select Case eventData.EventId

                ' Only event id 3 gets a formatted label; any other id falls through with no
                ' action.
                Case 3
                    Dim s = $" ProcessingStart ({eventData.EventId})"

                Case Else

            End Select

        End Sub
    End Class

End Namespace
