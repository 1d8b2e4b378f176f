Imports System.Diagnostics.Tracing

''' <summary>
''' EventSource derives the provider GUID from this name. Trace sessions enable the provider by that
''' name or GUID, so renaming it means existing collection setups stop receiving any of the events
''' below, even though no calling code changes.
''' </summary>
<EventSource(Name:="Ralsalia-EventSource")>
Public NotInheritable Class RalsaliaEventSource
    Inherits EventSource

    ''' <summary>
    ''' The one shared instance that all logging calls go through. It is created when the class is
    ''' first touched, so every caller sees the same enabled state that trace sessions switch on and
    ''' off.
    ''' </summary>
    Public Shared ReadOnly Instance As RalsaliaEventSource = New RalsaliaEventSource

    ''' <summary>
    ''' Each value is a single bit (1, 2, 4 … 512), so a session can OR several into one mask. For
    ''' example, Client plus Admin is 8 + 256 = 264. Every event below names exactly one of these
    ''' bits in its Event attribute, and a session receives an event only if that bit is in its
    ''' mask.
    ''' </summary>
    Public Class Keywords
        ''' <summary>
        ''' Allg is the keyword of the numbered 1–5 events and of the five BSDiag events in the 5000
        ''' block.
        ''' </summary>
        Public Const Allg As EventKeywords = CType(1, EventKeywords)
        ''' <summary>
        ''' DBHlp is the keyword of every event numbered 2000 and above up to 2063.
        ''' </summary>
        Public Const DBHlp As EventKeywords = CType(2, EventKeywords)
        ''' <summary>
        ''' PatWinService is the keyword of every event from 1001 to 1089, including the DB and
        ''' EventLog events declared after that region closes.
        ''' </summary>
        Public Const PatWinService As EventKeywords = CType(4, EventKeywords)
        Public Const Client As EventKeywords = CType(8, EventKeywords)
        Public Const OutLookAddin As EventKeywords = CType(16, EventKeywords)
        Public Const OPS As EventKeywords = CType(32, EventKeywords)
        Public Const RichClient As EventKeywords = CType(64, EventKeywords)
        ''' <summary>
        ''' CheckServer covers only the seven events 7000–7006.
        ''' </summary>
        Public Const CheckServer As EventKeywords = CType(128, EventKeywords)
        ''' <summary>
        ''' Admin is carried by every 8000-range event.
        ''' </summary>
        Public Const Admin As EventKeywords = CType(256, EventKeywords)
        ''' <summary>
        ''' Validation covers 9000–9004 and 9100–9109.
        ''' </summary>
        Public Const Validation As EventKeywords = CType(512, EventKeywords)

    End Class

#Region "Klasse 5000-5999 Diagnostics"
    ''' <summary>
    ''' Each event pairs a public ID constant with its method. The constant is used in both the
    ''' Event attribute and the WriteEvent call, and the two must stay equal. The manifest maps the
    ''' ID to this method's name, level, keyword and parameter names, so a mismatch would label the
    ''' payload with another event's schema. IDs must be unique across the whole class, not just
    ''' within a region.
    ''' </summary>
    Public Const csBSDiagCritical As Integer = 5000
    ''' <summary>
    ''' Level decides which sessions receive the event. A session enabled at level L gets events
    ''' whose level number is L or lower. Critical is 1, so this event reaches sessions at Critical
    ''' (1) through Verbose (5).
    ''' </summary>
    <[Event](RalsaliaEventSource.csBSDiagCritical, Level:=EventLevel.Critical, Keywords:=Keywords.Allg)>
    Public Sub BSDiagCritical(ByVal message As String, ByVal exceptioninfo As String)
        ' IsEnabled() without arguments is true as soon as any session listens to this provider,
        ' at any level or keyword. It only skips the call overhead when nothing listens at all.
        ' The per-event level and keyword filter is then applied inside WriteEvent.
        If (Me.IsEnabled) Then
            ' Arguments go to WriteEvent in the same order as the method parameters. The manifest
            ' names payload fields after those parameters, so swapping message and exceptioninfo
            ' here would store each value under the other's field name in every trace.
            Me.WriteEvent(csBSDiagCritical, message, exceptioninfo)
        End If
    End Sub

    ''' <summary>
    ''' Same two-string payload as BSDiagCritical, one level lower. 5001 at Error (2) is still
    ''' received by any session at Error or above.
    ''' </summary>
    Public Const csBSDiagError As Integer = 5001
    <[Event](RalsaliaEventSource.csBSDiagError, Level:=EventLevel.Error, Keywords:=Keywords.Allg)>
    Public Sub BSDiagError(ByVal message As String, ByVal exceptioninfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csBSDiagError, message, exceptioninfo)
        End If
    End Sub

    ''' <summary>
    ''' At Warning (3), a session enabled at Error would not see this event, while it does see 5000
    ''' and 5001.
    ''' </summary>
    Public Const csBSDiagWarning As Integer = 5002
    <[Event](RalsaliaEventSource.csBSDiagWarning, Level:=EventLevel.Warning, Keywords:=Keywords.Allg)>
    Public Sub BSDiagWarning(ByVal message As String, ByVal exceptioninfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csBSDiagWarning, message, exceptioninfo)
        End If
    End Sub

    ''' <summary>
    ''' Informational (4) is the level most sessions use, so from here on the BSDiag events start
    ''' appearing in ordinary traces.
    ''' </summary>
    Public Const csBSDiagInfo As Integer = 5003
    <[Event](RalsaliaEventSource.csBSDiagInfo, Level:=EventLevel.Informational, Keywords:=Keywords.Allg)>
    Public Sub BSDiagInfo(ByVal message As String, ByVal exceptioninfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csBSDiagInfo, message, exceptioninfo)
        End If
    End Sub

    ''' <summary>
    ''' The five BSDiag events share one payload shape and differ only in level, 5000 Critical to
    ''' 5004 Verbose. A session at Warning (3) receives 5000, 5001 and 5002 but not 5003 or 5004.
    ''' Only a session at Verbose gets this one.
    ''' </summary>
    Public Const csBSDiagVerbose As Integer = 5004
    <[Event](RalsaliaEventSource.csBSDiagVerbose, Level:=EventLevel.Verbose, Keywords:=Keywords.Allg)>
    Public Sub BSDiagVerbose(ByVal message As String, ByVal exceptioninfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csBSDiagVerbose, message, exceptioninfo)
        End If
    End Sub


#End Region

#Region "Klasse 8000-8999 Admintools"
    ''' <summary>
    ''' The 8000-range methods have no access modifier. In Visual Basic a Sub inside a class
    ''' defaults to Public, so they are callable through Instance and become events just like the
    ''' methods above. All of them use the Admin keyword, so enabling bit 256 alone selects exactly
    ''' this block.
    ''' </summary>
    Public Const csADMStatus As Integer = 8000
    <[Event](RalsaliaEventSource.csADMStatus, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMStatus(ByVal msg As String)
        ' The same any-listener check as in every method. When no session is active, nothing below
        ' is evaluated and no payload is built.
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMStatus, msg)
        End If
    End Sub

    ''' <summary>
    ''' Records the two strings as passed. filename and arguments are separate fields, so a consumer
    ''' does not have to split a command line.
    ''' </summary>
    Public Const csADMProcessStart As Integer = 8001
    <[Event](RalsaliaEventSource.csADMProcessStart, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMProcessStart(ByVal filename As String, ByVal arguments As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMProcessStart, filename, arguments)
        End If
    End Sub

    ''' <summary>
    ''' Takes one string per call, so a caller streaming a process's output line by line produces
    ''' one event per line.
    ''' </summary>
    Public Const csADMProcessOutput As Integer = 8002
    <[Event](RalsaliaEventSource.csADMProcessOutput, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMProcessOutput(ByVal data As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMProcessOutput, data)
        End If
    End Sub

    ''' <summary>
    ''' Single-message Admin event. Like ADMStatus, it uses the string overload of WriteEvent.
    ''' </summary>
    Public Const csADMUpdateKND As Integer = 8003
    <[Event](RalsaliaEventSource.csADMUpdateKND, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMUpdateKND(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMUpdateKND, msg)
        End If
    End Sub

    ''' <summary>
    ''' The six strings exceed the fixed WriteEvent overloads, which stop at three strings. This
    ''' call therefore binds to the params Object() overload, which allocates an array per call,
    ''' though only while a session is listening. The parameter [date] is bracketed because Date is
    ''' a Visual Basic keyword; its payload field is named date.
    ''' </summary>
    Public Const csADMNeroStatus As Integer = 8004
    <[Event](RalsaliaEventSource.csADMNeroStatus, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMNeroStatus(ByVal firm As String, ByVal neroid As String, ByVal [date] As String, ByVal context As String, ByVal bezeichnung As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMNeroStatus, firm, neroid, [date], context, bezeichnung, msg)
        End If
    End Sub

    ''' <summary>
    ''' Field order is firm, context, date, msg. That differs from ADMNeroStatus (firm, neroid,
    ''' date, context, …), so consumers must read fields by name per event ID rather than by
    ''' position. Error level puts it in traces enabled at Error, where the informational 8004 does
    ''' not appear.
    ''' </summary>
    Public Const csADMNeroError As Integer = 8005
    <[Event](RalsaliaEventSource.csADMNeroError, Level:=EventLevel.Error, Keywords:=Keywords.Admin)>
    Sub ADMNeroError(ByVal firm As String, ByVal context As String, ByVal [date] As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMNeroError, firm, context, [date], msg)
        End If
    End Sub

    ''' <summary>
    ''' IDs jump from 8005 to 8008. EventSource requires IDs to be unique, not contiguous, and no
    ''' event in this class uses 8006 or 8007.
    ''' </summary>
    Public Const csADMInfo As Integer = 8008
    <[Event](RalsaliaEventSource.csADMInfo, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMInfo(ByVal infotext As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMInfo, infotext)
        End If
    End Sub

    ''' <summary>
    ''' ADMMsgBox, ADMInputBox and ADMMsgBoxResult each take one string. A trace can show a prompt
    ''' text followed by its result as two consecutive events with IDs 8009 and 8011.
    ''' </summary>
    Public Const csADMMsgBox As Integer = 8009
    <[Event](RalsaliaEventSource.csADMMsgBox, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMMsgBox(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMMsgBox, msg)
        End If
    End Sub

    Public Const csADMInputBox As Integer = 8010
    <[Event](RalsaliaEventSource.csADMInputBox, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMInputBox(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMInputBox, msg)
        End If
    End Sub

    Public Const csADMMsgBoxResult As Integer = 8011
    <[Event](RalsaliaEventSource.csADMMsgBoxResult, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMMsgBoxResult(ByVal result As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMMsgBoxResult, result)
        End If
    End Sub

    ''' <summary>
    ''' Events without parameters, such as 8012, 8019 and 8022, call WriteEvent with the ID only.
    ''' They carry just ID, level, keyword and the timestamp and thread the trace records, so the
    ''' method name is all that identifies them.
    ''' </summary>
    Public Const csADMSLMGetLizenzdaten As Integer = 8012
    <[Event](RalsaliaEventSource.csADMSLMGetLizenzdaten, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMGetLizenzdaten()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMGetLizenzdaten)
        End If
    End Sub

    ''' <summary>
    ''' Error-level counterpart for the SLM events. location and errormsg are separate fields, so a
    ''' consumer can group failures by location.
    ''' </summary>
    Public Const csADMSLMException As Integer = 8013
    <[Event](RalsaliaEventSource.csADMSLMException, Level:=EventLevel.Error, Keywords:=Keywords.Admin)>
    Sub ADMSLMException(ByVal location As String, ByVal errormsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMException, location, errormsg)
        End If
    End Sub

    ''' <summary>
    ''' Three strings fit the largest string-only WriteEvent overload, so no object array is
    ''' allocated here.
    ''' </summary>
    Public Const csADMEventLog As Integer = 8014
    <[Event](RalsaliaEventSource.csADMEventLog, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMEventLog(ByVal sourcename As String, ByVal type As String, ByVal text As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMEventLog, sourcename, type, text)
        End If
    End Sub

    ''' <summary>
    ''' Three-string payload in the order systemhash, version, poversion. Consumers reading by
    ''' position must follow this order.
    ''' </summary>
    Public Const csADMSLMWebSvrGetLicense As Integer = 8015
    <[Event](RalsaliaEventSource.csADMSLMWebSvrGetLicense, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMWebSvrGetLicense(ByVal systemhash As String, ByVal version As String, ByVal poversion As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMWebSvrGetLicense, systemhash, version, poversion)
        End If
    End Sub

    ''' <summary>
    ''' The field order here is systemhash, username, version, which differs from 8015 even though
    ''' both start with systemhash.
    ''' </summary>
    Public Const csADMSLMWebSvrGetSLMAutoSign As Integer = 8016
    <[Event](RalsaliaEventSource.csADMSLMWebSvrGetSLMAutoSign, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMWebSvrGetSLMAutoSign(ByVal systemhash As String, ByVal username As String, ByVal version As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMWebSvrGetSLMAutoSign, systemhash, username, version)
        End If
    End Sub

    ''' <summary>
    ''' Two strings, so the fast WriteEvent(Int32, String, String) overload is used.
    ''' </summary>
    Public Const csADMSLMDownload As Integer = 8017
    <[Event](RalsaliaEventSource.csADMSLMDownload, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMDownload(ByVal address As String, ByVal filename As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMDownload, address, filename)
        End If
    End Sub

    Public Const csADMSLMLoadFile As Integer = 8018
    <[Event](RalsaliaEventSource.csADMSLMLoadFile, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMLoadFile(ByVal filename As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMLoadFile, filename)
        End If
    End Sub

    ''' <summary>
    ''' Another parameterless event: only its ID 8019 distinguishes it in a trace.
    ''' </summary>
    Public Const csADMSLMSetLizenz As Integer = 8019
    <[Event](RalsaliaEventSource.csADMSLMSetLizenz, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMSLMSetLizenz()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMSLMSetLizenz)
        End If
    End Sub

    ''' <summary>
    ''' ADMNeroProcessRow and ADMNeroNeroWith (8021) both begin with neropkey and firm. 8021
    ''' replaces context with a maincontext and subcontext pair, which makes four strings and the
    ''' object-array overload.
    ''' </summary>
    Public Const csADMNeroProcessRow As Integer = 8020
    <[Event](RalsaliaEventSource.csADMNeroProcessRow, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMNeroProcessRow(ByVal neropkey As String, ByVal firm As String, ByVal context As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMNeroProcessRow, neropkey, firm, context)
        End If
    End Sub

    Public Const csADMNeroNeroWith As Integer = 8021
    <[Event](RalsaliaEventSource.csADMNeroNeroWith, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMNeroNeroWith(ByVal neropkey As String, ByVal firm As String, ByVal maincontext As String, ByVal subcontext As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMNeroNeroWith, neropkey, firm, maincontext, subcontext)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless. Where it falls between other 8000-range events in time is the only context a
    ''' trace has for it.
    ''' </summary>
    Public Const csADMNeroSecondTry As Integer = 8022
    <[Event](RalsaliaEventSource.csADMNeroSecondTry, Level:=EventLevel.Informational, Keywords:=Keywords.Admin)>
    Sub ADMNeroSecondTry()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csADMNeroSecondTry)
        End If
    End Sub


#End Region

#Region "Klasse 7000-7999 CheckServer"

    ''' <summary>
    ''' CheckServer block 7000–7006. Info, Warning and Error each have their own ID with the same
    ''' one-string payload, so a session filters them purely by level: at Warning it gets 7001
    ''' through 7005 but not 7000.
    ''' </summary>
    Public Const csCheckPOSvrInfo As Integer = 7000
    <[Event](RalsaliaEventSource.csCheckPOSvrInfo, Level:=EventLevel.Informational, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrInfo(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrInfo, msg)
        End If
    End Sub

    Public Const csCheckPOSvrWarning As Integer = 7001
    <[Event](RalsaliaEventSource.csCheckPOSvrWarning, Level:=EventLevel.Warning, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrWarning(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrWarning, msg)
        End If
    End Sub

    Public Const csCheckPOSvrError As Integer = 7002
    <[Event](RalsaliaEventSource.csCheckPOSvrError, Level:=EventLevel.Error, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrError, msg)
        End If
    End Sub

    ''' <summary>
    ''' Kept apart from CheckPOSvrError (7002) only by ID. Both are Error level with one msg field.
    ''' </summary>
    Public Const csCheckPOSvrClientError As Integer = 7003
    <[Event](RalsaliaEventSource.csCheckPOSvrClientError, Level:=EventLevel.Error, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrClientError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrClientError, msg)
        End If
    End Sub

    ''' <summary>
    ''' A string and an Int32 match the WriteEvent(Int32, String, Int32) overload. milliseconds is
    ''' stored as a 32-bit field, while the duration events elsewhere use Long.
    ''' </summary>
    Public Const csCheckPOSvrAddMaxReponseTimeExtended As Integer = 7004
    <[Event](RalsaliaEventSource.csCheckPOSvrAddMaxReponseTimeExtended, Level:=EventLevel.Error, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrAddMaxReponseTimeExtended(ByVal msg As String, ByVal milliseconds As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrAddMaxReponseTimeExtended, msg, milliseconds)
        End If
    End Sub

    ''' <summary>
    ''' One-string Error event, distinguished from 7002 and 7003 only by its ID.
    ''' </summary>
    Public Const csCheckPOSvrDBRequestRefused As Integer = 7005
    <[Event](RalsaliaEventSource.csCheckPOSvrDBRequestRefused, Level:=EventLevel.Error, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrDBRequestRefused(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrDBRequestRefused, msg)
        End If
    End Sub

    ''' <summary>
    ''' LogAlways is level 0, which passes every level filter. Any session with the CheckServer bit
    ''' gets this event, even one enabled at Critical. The four strings go through the object-array
    ''' overload.
    ''' </summary>
    Public Const csCheckPOSvrStartLog As Integer = 7006
    <[Event](RalsaliaEventSource.csCheckPOSvrStartLog, Level:=EventLevel.LogAlways, Keywords:=Keywords.CheckServer)>
    Public Sub CheckPOSvrStartLog(ByVal threadname As String, ByVal user As String, ByVal firm As String, ByVal commandfile As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPOSvrStartLog, threadname, user, firm, commandfile)
        End If
    End Sub

#End Region

#Region "Klasse 3000-3999 OPS"
#Disable Warning CA2205 ' Methoden nicht sperren.

    ''' <summary>
    ''' OPS start events write their event and then return a MethodInfo whose stopwatch is already
    ''' running. When nothing listens they write nothing and return Nothing. The caller times the
    ''' request with it and passes Duration() to OPShttpGetResponseEnd (3001). For example, a 250 ms
    ''' request yields End(250). A caller must check for Nothing before calling Duration, or it gets
    ''' a NullReferenceException.
    ''' </summary>
    Public Const csOPShttpGetResponseStart As Integer = 3000
    ''' <summary>
    ''' Version is written into the manifest so consumers can tell payload layouts apart. It needs
    ''' raising whenever this event's parameters change. All OPS events declare Version 2.
    ''' </summary>
    <[Event](RalsaliaEventSource.csOPShttpGetResponseStart, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Function OPShttpGetResponseStart(ByVal uri As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPShttpGetResponseStart, uri)
            ' Built after WriteEvent returns, so the measured time excludes writing the start
            ' event. Passing Nothing means Params stays Nothing; only the stopwatch is used.
            Return New MethodInfo(Nothing)
        End If
        ' Returning Nothing when disabled avoids creating a Stopwatch object per call when no
        ' session is active.
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes a Long. MethodInfo.Duration() returns Integer, which widens to Long implicitly, so it
    ''' can be passed directly. The call uses the fast WriteEvent(Int32, Int64) overload.
    ''' </summary>
    Public Const csOPShttpGetResponseEnd As Integer = 3001
    <[Event](RalsaliaEventSource.csOPShttpGetResponseEnd, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPShttpGetResponseEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPShttpGetResponseEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' Same start/end contract as 3000/3001, for the stream step: 3002 returns the MethodInfo whose
    ''' Duration() goes to 3003.
    ''' </summary>
    Public Const csOPShttpGetResponseStreamStart As Integer = 3002
    <[Event](RalsaliaEventSource.csOPShttpGetResponseStreamStart, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Function OPShttpGetResponseStreamStart(ByVal uri As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPShttpGetResponseStreamStart, uri)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    Public Const csOPShttpGetResponseStreamEnd As Integer = 3003
    <[Event](RalsaliaEventSource.csOPShttpGetResponseStreamEnd, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPShttpGetResponseStreamEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPShttpGetResponseStreamEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' Error level, so unlike 3000–3003 it reaches sessions enabled only at Error.
    ''' </summary>
    Public Const csOPShttpGetError As Integer = 3004
    <[Event](RalsaliaEventSource.csOPShttpGetError, Level:=EventLevel.Error, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPShttpGetError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPShttpGetError, msg)
        End If
    End Sub

    ''' <summary>
    ''' Busy (3005) and Overloaded (3006) are Informational, while Black (3007) is Error. A session
    ''' at Warning sees only Black among the three status events.
    ''' </summary>
    Public Const csOPSDetectedStatusBusy As Integer = 3005
    <[Event](RalsaliaEventSource.csOPSDetectedStatusBusy, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPSDetectedStatusBusy()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPSDetectedStatusBusy)
        End If
    End Sub

    Public Const csOPSDetectedStatusOverloaded As Integer = 3006
    <[Event](RalsaliaEventSource.csOPSDetectedStatusOverloaded, Level:=EventLevel.Informational, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPSDetectedStatusOverloaded()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPSDetectedStatusOverloaded)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless Error event. Its ID alone reports the status.
    ''' </summary>
    Public Const csOPSDetectedStatusBlack As Integer = 3007
    <[Event](RalsaliaEventSource.csOPSDetectedStatusBlack, Level:=EventLevel.Error, Keywords:=Keywords.OPS, Version:=2)>
    Public Sub OPSDetectedStatusBlack()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csOPSDetectedStatusBlack)
        End If
    End Sub

#Enable Warning CA2205 ' Methoden nicht sperren.
#End Region

#Region "Klasse 4000-4999 Client"
    ''' <summary>
    ''' The parameter name, spelled assembyname, becomes the payload field name as written.
    ''' Consumers must use that spelling.
    ''' </summary>
    Public Const csClientLoadAssembly As Integer = 4000
    <[Event](RalsaliaEventSource.csClientLoadAssembly, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientLoadAssembly(ByVal assembyname As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientLoadAssembly, assembyname)
        End If
    End Sub

    ''' <summary>
    ''' The four ShowContent events 4001–4004 carry the same firm, context and description fields,
    ''' so a trace can line them up by those values. Nothing in this class makes them occur in pairs
    ''' or in order; that depends on the callers.
    ''' </summary>
    Public Const csClientBeginShowContent As Integer = 4001
    <[Event](RalsaliaEventSource.csClientBeginShowContent, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBeginShowContent(ByVal firm As String, ByVal context As String,
                                      ByVal description As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBeginShowContent, firm, context, description)
        End If
    End Sub

    ''' <summary>
    ''' Same three fields as 4001; only the ID differs.
    ''' </summary>
    Public Const csClientInvokedShowContentDelegate As Integer = 4002
    <[Event](RalsaliaEventSource.csClientInvokedShowContentDelegate, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientInvokedShowContentDelegate(ByVal firm As String, ByVal context As String,
                                                ByVal description As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientInvokedShowContentDelegate, firm, context, description)
        End If
    End Sub

    ''' <summary>
    ''' Same payload again, with ID 4003.
    ''' </summary>
    Public Const csClientInvokedAfterShowContentDelegate As Integer = 4003
    <[Event](RalsaliaEventSource.csClientInvokedAfterShowContentDelegate, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientInvokedAfterShowContentDelegate(ByVal firm As String, ByVal context As String,
                                                     ByVal description As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientInvokedAfterShowContentDelegate, firm, context, description)
        End If
    End Sub

    ''' <summary>
    ''' Last of the four ShowContent IDs. Three strings, fast overload.
    ''' </summary>
    Public Const csClientEndShowContent As Integer = 4004
    <[Event](RalsaliaEventSource.csClientEndShowContent, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientEndShowContent(ByVal firm As String, ByVal context As String,
                                    ByVal description As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientEndShowContent, firm, context, description)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless client event; only the ID and timestamp reach the trace.
    ''' </summary>
    Public Const csClientShowModalQueryHelper As Integer = 4005
    <[Event](RalsaliaEventSource.csClientShowModalQueryHelper, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientShowModalQueryHelper()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientShowModalQueryHelper)
        End If
    End Sub

    ''' <summary>
    ''' Events 4006–4020 carry no payload and mark only that a client-side operation was reached.
    ''' Several share names with the 1060–1072 events (GenQuery, ExitService, Ping, TestService and
    ''' others) but use the Client keyword instead of PatWinService, so client and service sides can
    ''' be enabled separately.
    ''' </summary>
    Public Const csClientWCFGenQuery As Integer = 4006
    <[Event](RalsaliaEventSource.csClientWCFGenQuery, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFGenQuery()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFGenQuery)
        End If
    End Sub

    ''' <summary>
    ''' Unlike its upload counterpart 4008, this event records the file name.
    ''' </summary>
    Public Const csClientWCFDownloadFile As Integer = 4007
    <[Event](RalsaliaEventSource.csClientWCFDownloadFile, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFDownloadFile(ByVal filename As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFDownloadFile, filename)
        End If
    End Sub

    Public Const csClientWCFUploadFile As Integer = 4008
    <[Event](RalsaliaEventSource.csClientWCFUploadFile, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFUploadFile()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFUploadFile)
        End If
    End Sub

    Public Const csClientWCFExitService As Integer = 4009
    <[Event](RalsaliaEventSource.csClientWCFExitService, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFExitService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFExitService)
        End If
    End Sub

    Public Const csClientWCFGenContentStreamRequest As Integer = 4010
    <[Event](RalsaliaEventSource.csClientWCFGenContentStreamRequest, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFGenContentStreamRequest()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFGenContentStreamRequest)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless, like the rest of the 4006–4020 run.
    ''' </summary>
    Public Const csClientWCFGetMaxChunkSize As Integer = 4011
    <[Event](RalsaliaEventSource.csClientWCFGetMaxChunkSize, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFGetMaxChunkSize()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFGetMaxChunkSize)
        End If
    End Sub

    Public Const csClientWCFGetRecordStructure As Integer = 4012
    <[Event](RalsaliaEventSource.csClientWCFGetRecordStructure, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFGetRecordStructure()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFGetRecordStructure)
        End If
    End Sub

    Public Const csClientWCFImportCertification As Integer = 4013
    <[Event](RalsaliaEventSource.csClientWCFImportCertification, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFImportCertification()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFImportCertification)
        End If
    End Sub

    Public Const csClientWCFInitService As Integer = 4014
    <[Event](RalsaliaEventSource.csClientWCFInitService, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFInitService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFInitService)
        End If
    End Sub

    ''' <summary>
    ''' Records only that the memory-usage operation was reached. No figures are passed.
    ''' </summary>
    Public Const csClientWCFInternalMemoryUsage As Integer = 4015
    <[Event](RalsaliaEventSource.csClientWCFInternalMemoryUsage, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFInternalMemoryUsage()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFInternalMemoryUsage)
        End If
    End Sub

    Public Const csClientWCFPing As Integer = 4016
    <[Event](RalsaliaEventSource.csClientWCFPing, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFPing()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFPing)
        End If
    End Sub

    Public Const csClientWCFRegisterClientCertification As Integer = 4017
    <[Event](RalsaliaEventSource.csClientWCFRegisterClientCertification, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFRegisterClientCertification()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFRegisterClientCertification)
        End If
    End Sub

    Public Const csClientWCFTestService As Integer = 4018
    <[Event](RalsaliaEventSource.csClientWCFTestService, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFTestService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFTestService)
        End If
    End Sub

    ''' <summary>
    ''' Client-side marker matching the service's CountOpenTransactions (1062) by name.
    ''' </summary>
    Public Const csClientWCFCountOpenTransactions As Integer = 4019
    <[Event](RalsaliaEventSource.csClientWCFCountOpenTransactions, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFCountOpenTransactions()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFCountOpenTransactions)
        End If
    End Sub

    Public Const csClientWCFCheckPatServerConfiguration As Integer = 4020
    <[Event](RalsaliaEventSource.csClientWCFCheckPatServerConfiguration, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientWCFCheckPatServerConfiguration()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientWCFCheckPatServerConfiguration)
        End If
    End Sub

    ''' <summary>
    ''' IDs jump from 4020 to 4030, and nothing in this class uses 4021–4029. ClientSvcQuery records
    ''' action and callclass as two strings through the fast overload.
    ''' </summary>
    Public Const csClientSvcQuery As Integer = 4030
    <[Event](RalsaliaEventSource.csClientSvcQuery, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientSvcQuery(ByVal action As String, ByVal callclass As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientSvcQuery, action, callclass)
        End If
    End Sub

    ''' <summary>
    ''' Takes a Long duration that the caller measures. A Stopwatch from GetStartedStopWatch or a
    ''' MethodInfo's Duration() both fit.
    ''' </summary>
    Public Const csClientAsyncGenQueryCallback As Integer = 4031
    <[Event](RalsaliaEventSource.csClientAsyncGenQueryCallback, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientAsyncGenQueryCallback(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientAsyncGenQueryCallback, duration)
        End If
    End Sub

    ''' <summary>
    ''' One string field, named doctype in the trace.
    ''' </summary>
    Public Const csClientBringToFront As Integer = 4032
    <[Event](RalsaliaEventSource.csClientBringToFront, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBringToFront(ByVal doctype As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBringToFront, doctype)
        End If
    End Sub

    ''' <summary>
    ''' basecontext, infocontext and param fit the three-string overload.
    ''' </summary>
    Public Const csClientFieldInfoRequest As Integer = 4033
    <[Event](RalsaliaEventSource.csClientFieldInfoRequest, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientFieldInfoRequest(ByVal basecontext As String, ByVal infocontext As String, ByVal param As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientFieldInfoRequest, basecontext, infocontext, param)
        End If
    End Sub

    ''' <summary>
    ''' Start half of a timed pair with 4035. It writes four strings through the object-array
    ''' overload and returns a running MethodInfo with no Params, or Nothing when disabled. Pass its
    ''' Duration() to ClientSvrFileDownloadFileEnd.
    ''' </summary>
    Public Const csClientSvrFileDownloadFileStart As Integer = 4034
    <[Event](RalsaliaEventSource.csClientSvrFileDownloadFileStart, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Function ClientSvrFileDownloadFileStart(ByVal storageid As String, ByVal landocument As String, ByVal container As String, ByVal resname As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientSvrFileDownloadFileStart, storageid, landocument, container, resname)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' End of the pair started by 4034. duration is usually the Integer from MethodInfo.Duration(),
    ''' widened to Long.
    ''' </summary>
    Public Const csClientSvrFileDownloadFileEnd As Integer = 4035
    <[Event](RalsaliaEventSource.csClientSvrFileDownloadFileEnd, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientSvrFileDownloadFileEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientSvrFileDownloadFileEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' Records the pkey string only.
    ''' </summary>
    Public Const csClientGetXDocDocument As Integer = 4036
    <[Event](RalsaliaEventSource.csClientGetXDocDocument, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientGetXDocDocument(ByVal pkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientGetXDocDocument, pkey)
        End If
    End Sub

    Public Const csClientListDocumentsReceived As Integer = 4037
    <[Event](RalsaliaEventSource.csClientListDocumentsReceived, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientListDocumentsReceived()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientListDocumentsReceived)
        End If
    End Sub

    ''' <summary>
    ''' The Bibl events 4038–4046 split by level. 4040, 4042 and 4044 are Error, the others
    ''' Informational, so a session at Error sees only those three.
    ''' </summary>
    Public Const csClientBiblMessage As Integer = 4038
    <[Event](RalsaliaEventSource.csClientBiblMessage, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBiblMessage(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblMessage, msg)
        End If
    End Sub

    Public Const csClientBiblImpBiblToChange As Integer = 4039
    <[Event](RalsaliaEventSource.csClientBiblImpBiblToChange, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpBiblToChange(ByVal patnr As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpBiblToChange, patnr)
        End If
    End Sub

    ''' <summary>
    ''' Error level with a single errmsg field. It differs from 4042 only in its ID.
    ''' </summary>
    Public Const csClientBiblImpBiblToChangeExc As Integer = 4040
    <[Event](RalsaliaEventSource.csClientBiblImpBiblToChangeExc, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpBiblToChangeExc(ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpBiblToChangeExc, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' Single-message progress event at Informational level.
    ''' </summary>
    Public Const csClientProgressMsg As Integer = 4041
    <[Event](RalsaliaEventSource.csClientProgressMsg, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientProgressMsg(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientProgressMsg, msg)
        End If
    End Sub

    ''' <summary>
    ''' Same level and payload as 4040. Consumers tell them apart by ID alone.
    ''' </summary>
    Public Const csClientBiblImpBiblToChangeErr As Integer = 4042
    <[Event](RalsaliaEventSource.csClientBiblImpBiblToChangeErr, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpBiblToChangeErr(ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpBiblToChangeErr, errmsg)
        End If
    End Sub

    Public Const csClientBiblImpGetBiblForUpdateMsg As Integer = 4043
    <[Event](RalsaliaEventSource.csClientBiblImpGetBiblForUpdateMsg, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpGetBiblForUpdateMsg(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpGetBiblForUpdateMsg, msg)
        End If
    End Sub

    ''' <summary>
    ''' Error counterpart of 4043 with the same one-string payload.
    ''' </summary>
    Public Const csClientBiblImpGetBiblForUpdateErr As Integer = 4044
    <[Event](RalsaliaEventSource.csClientBiblImpGetBiblForUpdateErr, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpGetBiblForUpdateErr(ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpGetBiblForUpdateErr, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' The method name, including the spelling Progresse, becomes the event name in the manifest.
    ''' </summary>
    Public Const csClientBiblImpSaveWithProgresseMsg As Integer = 4045
    <[Event](RalsaliaEventSource.csClientBiblImpSaveWithProgresseMsg, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpSaveWithProgresseMsg(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpSaveWithProgresseMsg, msg)
        End If
    End Sub

    Public Const csClientBiblImpMessage As Integer = 4046
    <[Event](RalsaliaEventSource.csClientBiblImpMessage, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientBiblImpMessage(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientBiblImpMessage, msg)
        End If
    End Sub

    ''' <summary>
    ''' One-string informational message.
    ''' </summary>
    Public Const csClientFileViewerMsg As Integer = 4047
    <[Event](RalsaliaEventSource.csClientFileViewerMsg, Level:=EventLevel.Informational, Keywords:=Keywords.Client)>
    Public Sub ClientFileViewerMsg(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientFileViewerMsg, msg)
        End If
    End Sub

    ''' <summary>
    ''' The exception parameter has no ByVal, which is still pass-by-value, the Visual Basic
    ''' default. Both fields are strings, so callers pass exception text rather than an Exception
    ''' object.
    ''' </summary>
    Public Const csClientControllerExcLog As Integer = 4048
    <[Event](RalsaliaEventSource.csClientControllerExcLog, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientControllerExcLog(ByVal msg As String, exception As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientControllerExcLog, msg, exception)
        End If
    End Sub

    ''' <summary>
    ''' Error-level companion carrying extra text. Nothing in this class links it to a particular
    ''' 4048 event except the order in the trace.
    ''' </summary>
    Public Const csClientControllerExcAddInfoLog As Integer = 4049
    <[Event](RalsaliaEventSource.csClientControllerExcAddInfoLog, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientControllerExcAddInfoLog(ByVal addinfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientControllerExcAddInfoLog, addinfo)
        End If
    End Sub

    ''' <summary>
    ''' ClientControllerLog and ClientControllerAddInfoLog are Error level even though they are not
    ''' the exception variants. They therefore reach sessions enabled only at Error.
    ''' </summary>
    Public Const csClientControllerLog As Integer = 4050
    <[Event](RalsaliaEventSource.csClientControllerLog, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientControllerLog(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientControllerLog, msg)
        End If
    End Sub

    Public Const csClientControllerAddInfoLog As Integer = 4051
    <[Event](RalsaliaEventSource.csClientControllerAddInfoLog, Level:=EventLevel.Error, Keywords:=Keywords.Client)>
    Public Sub ClientControllerAddInfoLog(ByVal addinfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientControllerAddInfoLog, addinfo)
        End If
    End Sub

    ''' <summary>
    ''' Warning level with four strings, so it uses the object-array overload. A session at Warning
    ''' or above receives it; one at Error does not.
    ''' </summary>
    Public Const csClientFIDescColMissing As Integer = 4060
    <[Event](RalsaliaEventSource.csClientFIDescColMissing, Level:=EventLevel.Warning, Keywords:=Keywords.Client)>
    Public Sub ClientFIDescColMissing(ByVal firm As String, ByVal basecontext As String, ByVal infocontext As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientFIDescColMissing, firm, basecontext, infocontext, msg)
        End If
    End Sub

    ''' <summary>
    ''' Warning with the single fncoKey field.
    ''' </summary>
    Public Const csClientNoColFunctionForFNCO As Integer = 4061
    <[Event](RalsaliaEventSource.csClientNoColFunctionForFNCO, Level:=EventLevel.Warning, Keywords:=Keywords.Client)>
    Public Sub ClientNoColFunctionForFNCO(ByVal fncoKey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csClientNoColFunctionForFNCO, fncoKey)
        End If
    End Sub

#End Region

#Region "Klasse 9000-9999 Validation"

#Disable Warning CA2205 ' Methoden nicht sperren.

    ''' <summary>
    ''' Validation block. Plain messages are 9000–9002, start/end pairs are 9003/9004 and 9102–9109,
    ''' and 9100/9101 are one-off lookups. All start and message events declare Version 1.
    ''' </summary>
    Public Const csValidInfo As Integer = 9000
    <[Event](RalsaliaEventSource.csValidInfo, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Sub ValidInfo(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidInfo, msg)
        End If
    End Sub

    ''' <summary>
    ''' Warning (3) sits between 9000 and 9002 in level as well as ID.
    ''' </summary>
    Public Const csValidWarning As Integer = 9001
    <[Event](RalsaliaEventSource.csValidWarning, Level:=EventLevel.Warning, Keywords:=Keywords.Validation, Version:=1)>
    Public Sub ValidWarning(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidWarning, msg)
        End If
    End Sub

    ''' <summary>
    ''' Error, the highest-severity event in the validation block.
    ''' </summary>
    Public Const csValidError As Integer = 9002
    <[Event](RalsaliaEventSource.csValidError, Level:=EventLevel.Error, Keywords:=Keywords.Validation, Version:=1)>
    Public Sub ValidError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidError, msg)
        End If
    End Sub

    ''' <summary>
    ''' Two strings: a message ID and its arguments as one string, so a caller formats the arguments
    ''' itself before the call.
    ''' </summary>
    Public Const csValidGetMsg As Integer = 9100
    <[Event](RalsaliaEventSource.csValidGetMsg, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Sub ValidGetMsg(ByVal msgId As String, ByVal args As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetMsg, msgId, args)
        End If
    End Sub

    ''' <summary>
    ''' verzid, container and filename fit the three-string overload.
    ''' </summary>
    Public Const csValidGetPath As Integer = 9101
    <[Event](RalsaliaEventSource.csValidGetPath, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Sub ValidGetPath(ByVal verzid As String, ByVal container As String, ByVal filename As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetPath, verzid, container, filename)
        End If
    End Sub

    ''' <summary>
    ''' Start events pair with end events three IDs higher: 9102 with 9105, 9103 with 9106, and 9104
    ''' with 9107. Each start returns a running MethodInfo (or Nothing when disabled) whose
    ''' Duration() goes to the matching end.
    ''' </summary>
    Public Const csValidGetDocument As Integer = 9102
    <[Event](RalsaliaEventSource.csValidGetDocument, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Function ValidGetDocument(ByVal galbeto As String, ByVal pkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetDocument, galbeto, pkey)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Start half of the 9103/9106 pair. It has the same galbeto and pkey payload as 9102.
    ''' </summary>
    Public Const csValidGetDocumentRow As Integer = 9103
    <[Event](RalsaliaEventSource.csValidGetDocumentRow, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Function ValidGetDocumentRow(ByVal galbeto As String, ByVal pkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetDocumentRow, galbeto, pkey)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Start half of the 9104/9107 pair.
    ''' </summary>
    Public Const csValidObjectExists As Integer = 9104
    <[Event](RalsaliaEventSource.csValidObjectExists, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Function ValidObjectExists(ByVal galbeto As String, ByVal pkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidObjectExists, galbeto, pkey)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    Public Const csValidGetDocumentEnd As Integer = 9105
    ''' <summary>
    ''' The end events omit Version, so they are version 0 in the manifest while their start events
    ''' are version 1. Each pair's versions are independent.
    ''' </summary>
    <[Event](RalsaliaEventSource.csValidGetDocumentEnd, Level:=EventLevel.Informational, Keywords:=Keywords.Validation)>
    Public Sub ValidGetDocumentEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetDocumentEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' Ends the 9103 timing; it takes the Long duration only.
    ''' </summary>
    Public Const csValidGetDocumentRowEnd As Integer = 9106
    <[Event](RalsaliaEventSource.csValidGetDocumentRowEnd, Level:=EventLevel.Informational, Keywords:=Keywords.Validation)>
    Public Sub ValidGetDocumentRowEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetDocumentRowEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' Ends the 9104 timing.
    ''' </summary>
    Public Const csValidObjectExistsEnd As Integer = 9107
    <[Event](RalsaliaEventSource.csValidObjectExistsEnd, Level:=EventLevel.Informational, Keywords:=Keywords.Validation)>
    Public Sub ValidObjectExistsEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidObjectExistsEnd, duration)
        End If
    End Sub

    ''' <summary>
    ''' The ID is 9003 although it is declared after 9107. EventSource does not depend on
    ''' declaration order, only on unique IDs. This start pairs with ValidEndValidation (9004).
    ''' </summary>
    Public Const csValidStartValidation As Integer = 9003
    <[Event](RalsaliaEventSource.csValidStartValidation, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Function ValidStartValidation(ByVal firm As String, ByVal galbeto As String, ByVal pkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidStartValidation, firm, galbeto, pkey)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Ends the 9003 timing. A validation taking 1 200 ms is recorded as duration 1200.
    ''' </summary>
    Public Const csValidEndValidation As Integer = 9004
    <[Event](RalsaliaEventSource.csValidEndValidation, Level:=EventLevel.Informational, Keywords:=Keywords.Validation)>
    Public Sub ValidEndValidation(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidEndValidation, duration)
        End If
    End Sub

    ''' <summary>
    ''' Start half of 9108/9109. It records firm, galbeto and listpkey and returns a running
    ''' MethodInfo.
    ''' </summary>
    Public Const csValidGetList As Integer = 9108
    <[Event](RalsaliaEventSource.csValidGetList, Level:=EventLevel.Informational, Keywords:=Keywords.Validation, Version:=1)>
    Public Function ValidGetList(ByVal firm As String, ByVal galbeto As String, ByVal listpkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetList, firm, galbeto, listpkey)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Takes the Long duration for the 9108 start.
    ''' </summary>
    Public Const csValidGetListEnd As Integer = 9109
    <[Event](RalsaliaEventSource.csValidGetListEnd, Level:=EventLevel.Informational, Keywords:=Keywords.Validation)>
    Public Sub ValidGetListEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csValidGetListEnd, duration)
        End If
    End Sub

#Enable Warning CA2205 ' Methoden nicht sperren.

#End Region

#Region "Klasse 6000-6999 Richclient"
    ''' <summary>
    ''' The event name in a trace comes from the method name, so it appears as ZeigFehler without
    ''' the RC prefix that the constant has. Error level, Version 2, with three strings through the
    ''' fast overload.
    ''' </summary>
    Public Const csRCZeigFehler As Integer = 6000
    <[Event](RalsaliaEventSource.csRCZeigFehler, Level:=EventLevel.Error, Keywords:=Keywords.RichClient, Version:=2)>
    Public Sub ZeigFehler(ByVal title As String, ByVal msg As String, ByVal details As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csRCZeigFehler, title, msg, details)
        End If
    End Sub

    ''' <summary>
    ''' Informational RichClient event with one msg field.
    ''' </summary>
    Public Const csRCZeigBoxMDI As Integer = 6001
    <[Event](RalsaliaEventSource.csRCZeigBoxMDI, Level:=EventLevel.Informational, Keywords:=Keywords.RichClient, Version:=2)>
    Public Sub RCZeigBoxMDI(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csRCZeigBoxMDI, msg)
        End If
    End Sub

    ''' <summary>
    ''' Two strings in the order title, msg. RCMsgBox and ZeigFehler both put title first.
    ''' </summary>
    Public Const csRCMsgBox As Integer = 6002
    <[Event](RalsaliaEventSource.csRCMsgBox, Level:=EventLevel.Informational, Keywords:=Keywords.RichClient, Version:=2)>
    Public Sub RCMsgBox(ByVal title As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csRCMsgBox, title, msg)
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Gives callers a running Stopwatch only while a session listens and returns Nothing
    ''' otherwise. This is a lighter alternative to MethodInfo when no parameters need keeping. A
    ''' caller must check for Nothing before reading ElapsedMilliseconds, or it gets a
    ''' NullReferenceException.
    ''' </summary>
    Public Function GetStartedStopWatch() As Stopwatch
        If (Me.IsEnabled) Then
            Return Stopwatch.StartNew()
        End If
        Return Nothing
    End Function

#Region "Klasse Allg 1-999"
#Disable Warning CA2205 ' Methoden nicht sperren.

    Private Const csversionAllg As Byte = 2
    ''' <summary>
    ''' IDs 1–5 are the general-purpose events. All carry the Allg keyword and Version 2, the same
    ''' value as csversionAllg above.
    ''' </summary>
    Public Const csError As Integer = 1
    Public Const csWarning As Integer = 2
    Public Const csInfo As Integer = 3
    Public Const csVerbose As Integer = 4
    Public Const csTestList As Integer = 5

    ''' <summary>
    ''' [Error] is bracketed because Error is a Visual Basic keyword; the event name in the manifest
    ''' is Error.
    ''' </summary>
    <[Event](RalsaliaEventSource.csError, Level:=EventLevel.Error, Keywords:=Keywords.Allg, Version:=2)>
    Public Sub [Error](ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csError, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' Warning (3) with one msg field. A session at Error skips it.
    ''' </summary>
    <[Event](RalsaliaEventSource.csWarning, Level:=EventLevel.Warning, Keywords:=Keywords.Allg, Version:=2)>
    Public Sub Warning(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csWarning, msg)
        End If
    End Sub

    ''' <summary>
    ''' Informational counterpart in the 1–5 set.
    ''' </summary>
    <[Event](RalsaliaEventSource.csInfo, Level:=EventLevel.Informational, Keywords:=Keywords.Allg, Version:=2)>
    Public Sub Info(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csInfo, msg)
        End If
    End Sub

    ''' <summary>
    ''' Verbose (5), so only sessions enabled at Verbose receive it.
    ''' </summary>
    <[Event](RalsaliaEventSource.csVerbose, Level:=EventLevel.Verbose, Keywords:=Keywords.Allg, Version:=2)>
    Public Sub Verbose(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csVerbose, msg)
        End If
    End Sub

    ''' <summary>
    ''' The method name TesttList, with two t's, is the event name in traces, while the constant is
    ''' csTestList. Consumers filtering by name must use the method's spelling.
    ''' </summary>
    <[Event](RalsaliaEventSource.csTestList, Level:=EventLevel.Informational, Keywords:=Keywords.Allg, Version:=2)>
    Public Sub TesttList(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csTestList, msg)
        End If
    End Sub
#Enable Warning CA2205 ' Methoden nicht sperren.


#End Region


#Region "Klasse 1000-1999 PATWinSvr without DBHlp-DB Assembly"

#Disable Warning CA2205 ' Methoden nicht sperren.

    Private Const csversionPatWinService As Byte = 5

#Region "Klasse 1000-1199 PATWinSvr without DBHlp-DB Assembly Diagnostics"
    ''' <summary>
    ''' Unlike most start events, this keeps the four inputs in Params as {firm, context, user,
    ''' listpkey}. A caller can later call GetListingEnd(p(0), p(1), p(2), p(3), mi.Duration())
    ''' without holding the values separately. For example, Start("F1","CTX","u1","L7") gives
    ''' Params(2) = "u1".
    ''' </summary>
    Public Const csGetListingStart As Integer = 1001
    <[Event](RalsaliaEventSource.csGetListingStart, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Function GetListingStart(ByVal firm As String, ByVal context As String, ByVal user As String, ByVal listpkey As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetListingStart, firm, context, user, listpkey)
            Return New MethodInfo(New String() {firm, context, user, listpkey})
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Shared, so it works without Instance and regardless of whether any session listens. Its
    ''' parameter order is firm, user, context, listpkey, which differs from the Params order (firm,
    ''' context, user, listpkey). Passing Params positionally would therefore swap User and Context.
    ''' GetListingStartInfo("F1","u1","CTX","L7") returns "Firm=F1,User=u1,Context=CTX,ListPkey=L7".
    ''' </summary>
    Public Shared Function GetListingStartInfo(ByVal firm As String, ByVal user As String,
                                               ByVal context As String, ByVal listpkey As String) As String
        Return "Firm=" & firm & "," &
               "User=" & user & "," &
               "Context=" & context & "," &
               "ListPkey=" & listpkey
    End Function

    ''' <summary>
    ''' Field order matches GetListingStart plus a Long duration. Four strings and a Long go through
    ''' the object-array overload.
    ''' </summary>
    Public Const csGetListingEnd As Integer = 1002
    <[Event](RalsaliaEventSource.csGetListingEnd, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GetListingEnd(ByVal firm As String, ByVal context As String, ByVal user As String, ByVal listpkey As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetListingEnd, firm, context, user, listpkey, duration)
        End If
    End Sub

    ''' <summary>
    ''' Row count arrives as a preformatted msg string, not a number.
    ''' </summary>
    Public Const csGetListingRowCount As Integer = 1003
    <[Event](RalsaliaEventSource.csGetListingRowCount, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GetListingRowCount(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetListingRowCount, msg)
        End If
    End Sub

    ''' <summary>
    ''' Params holds {listpkey, colfunction}, the same order as DetailDatasetInfo and
    ''' CreateDetailDatasetEnd, so Params(0) and Params(1) can be passed straight on.
    ''' </summary>
    Public Const csCreateDetailDatasetStart As Integer = 1010
    <[Event](RalsaliaEventSource.csCreateDetailDatasetStart, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Function CreateDetailDatasetStart(ByVal listpkey As String, ByVal colfunction As String) As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCreateDetailDatasetStart, listpkey, colfunction)
            Return New MethodInfo(New String() {listpkey, colfunction})
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Shared string helper with no tracing of its own. Fields are joined with a comma and a space,
    ''' unlike the bare comma in GetListingStartInfo: ("L7","C1") gives "ListPkey=L7,
    ''' ColFunction=C1".
    ''' </summary>
    Public Shared Function DetailDatasetInfo(ByVal listpkey As String, ByVal colfunction As String) As String
        Return "ListPkey=" & listpkey & ", " &
               "ColFunction=" & colfunction
    End Function

    ''' <summary>
    ''' Two strings and a Long go through the object-array overload. The duration is the start's
    ''' MethodInfo.Duration() widened to Long.
    ''' </summary>
    Public Const csCreateDetailDatasetEnd As Integer = 1011
    <[Event](RalsaliaEventSource.csCreateDetailDatasetEnd, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub CreateDetailDatasetEnd(ByVal listpkey As String, ByVal colfunction As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCreateDetailDatasetEnd, listpkey, colfunction, duration)
        End If
    End Sub
#End Region


#Region "Klasse 1200-1999 PATWinSvr Communication Diagnostics"

    ''' <summary>
    ''' Declares no Version, so it is version 0, unlike the Version 5 events around it.
    ''' </summary>
    Public Const csWCFCommunicationException As Integer = 1200
    <[Event](RalsaliaEventSource.csWCFCommunicationException, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Public Sub WCFCommunicationException(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csWCFCommunicationException, msg)
        End If
    End Sub

#End Region

#Region "Klasse 1010-1199 PATWinSvr without DB Assembly"
    ''' <summary>
    ''' Events 1060–1072 are the parameterless service-side markers. Their names match the client
    ''' events 4006–4020 but they carry PatWinService, so enabling bit 4 alone shows the service
    ''' side only.
    ''' </summary>
    Public Const csInitService As Integer = 1060
    <[Event](RalsaliaEventSource.csInitService, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub InitService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csInitService)
        End If
    End Sub

    Public Const csCheckPatServerConfig As Integer = 1061
    <[Event](RalsaliaEventSource.csCheckPatServerConfig, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub CheckPatServerConfig()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCheckPatServerConfig)
        End If
    End Sub

    ''' <summary>
    ''' Each of these 1060-series events records only its ID and the time it was written.
    ''' </summary>
    Public Const csCountOpenTransactions As Integer = 1062
    <[Event](RalsaliaEventSource.csCountOpenTransactions, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub CountOpenTransactions()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCountOpenTransactions)
        End If
    End Sub

    Public Const csExitService As Integer = 1063
    <[Event](RalsaliaEventSource.csExitService, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub ExitService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csExitService)
        End If
    End Sub

    Public Const csGenContentStreamRequest As Integer = 1064
    <[Event](RalsaliaEventSource.csGenContentStreamRequest, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GenContentStreamRequest()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGenContentStreamRequest)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless marker for the service's GenQuery. The timed variant is
    ''' GenQueryStart/GenQueryEnd (1020/1021).
    ''' </summary>
    Public Const csGenQuery As Integer = 1065
    <[Event](RalsaliaEventSource.csGenQuery, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GenQuery()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGenQuery)
        End If
    End Sub

    Public Const csGetMaxChunkSize As Integer = 1066
    <[Event](RalsaliaEventSource.csGetMaxChunkSize, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GetMaxChunkSize()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetMaxChunkSize)
        End If
    End Sub

    Public Const csGetRecordStructure As Integer = 1067
    <[Event](RalsaliaEventSource.csGetRecordStructure, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub GetRecordStructure()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetRecordStructure)
        End If
    End Sub

    Public Const csImportCertification As Integer = 1068
    <[Event](RalsaliaEventSource.csImportCertification, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub ImportCertification()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csImportCertification)
        End If
    End Sub

    Public Const csInternalMemoryUsage As Integer = 1069
    <[Event](RalsaliaEventSource.csInternalMemoryUsage, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub InternalMemoryUsage()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csInternalMemoryUsage)
        End If
    End Sub

    ''' <summary>
    ''' Parameterless ping marker, service side.
    ''' </summary>
    Public Const csPing As Integer = 1070
    <[Event](RalsaliaEventSource.csPing, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub Ping()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csPing)
        End If
    End Sub

    Public Const csRegisterClientCertification As Integer = 1071
    <[Event](RalsaliaEventSource.csRegisterClientCertification, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub RegisterClientCertification()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csRegisterClientCertification)
        End If
    End Sub

    Public Const csTestService As Integer = 1072
    <[Event](RalsaliaEventSource.csTestService, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub TestService()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csTestService)
        End If
    End Sub

    ''' <summary>
    ''' GenQueryStart (1020) and GenQueryEnd (1021) follow the same contract as the OPS pairs: start
    ''' writes and returns a running MethodInfo, or Nothing when disabled, and the caller passes its
    ''' Duration() to GenQueryEnd.
    ''' </summary>
    Public Const csGenQueryStart As Integer = 1020
    <[Event](RalsaliaEventSource.csGenQueryStart, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Function GenQueryStart() As MethodInfo
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGenQueryStart)
            Return New MethodInfo(Nothing)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The duration is the Long from the 1020 timing.
    ''' </summary>
    Public Const csGenQueryEnd As Integer = 1021
    <[Event](RalsaliaEventSource.csGenQueryEnd, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub GenQueryEnd(ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGenQueryEnd, duration)
        End If
    End Sub

    Public Const csGenQueryMethodInfo As Integer = 1022
    <[Event](RalsaliaEventSource.csGenQueryMethodInfo, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub GenQueryMethodInfo(ByVal requestIdx As Integer, ByVal firm As String, ByVal context As String, ByVal method As String, ByVal sessionId As String)
        ' An Int32 followed by four strings matches no fixed overload, so the object-array
        ' overload is used and requestIdx is boxed per call.
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGenQueryMethodInfo, requestIdx, firm, context, method, sessionId)
        End If
    End Sub

    ''' <summary>
    ''' ThreadAbort (1023) and ThreadAbortCalled (1073) are separate events with their own IDs, so a
    ''' trace can show both for one abort.
    ''' </summary>
    Public Const csThreadAbort As Integer = 1023
    <[Event](RalsaliaEventSource.csThreadAbort, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub ThreadAbort()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csThreadAbort)
        End If
    End Sub

    ''' <summary>
    ''' Error level; location and msg are separate fields so failures can be grouped by location.
    ''' </summary>
    Public Const csLogException As Integer = 1024
    <[Event](RalsaliaEventSource.csLogException, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Public Sub LogException(ByVal location As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csLogException, location, msg)
        End If
    End Sub

    ''' <summary>
    ''' SvrMsgOutput, SvrMsgCommentRequired and SvrMsgWarning share firm, context and msg, and
    ''' differ by ID and, for 1027, level. SvrMsgError adds exceptioninfo as a fourth string.
    ''' </summary>
    Public Const csSvrMsgOutput As Integer = 1025
    <[Event](RalsaliaEventSource.csSvrMsgOutput, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrMsgOutput(ByVal firm As String, ByVal context As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrMsgOutput, firm, context, msg)
        End If
    End Sub

    Public Const csSvrMsgCommentRequired As Integer = 1026
    <[Event](RalsaliaEventSource.csSvrMsgCommentRequired, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrMsgCommentRequired(ByVal firm As String, ByVal context As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrMsgCommentRequired, firm, context, msg)
        End If
    End Sub

    Public Const csSvrMsgWarning As Integer = 1027
    <[Event](RalsaliaEventSource.csSvrMsgWarning, Level:=EventLevel.Warning, Keywords:=Keywords.PatWinService)>
    Public Sub SvrMsgWarning(ByVal firm As String, ByVal context As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrMsgWarning, firm, context, msg)
        End If
    End Sub

    ''' <summary>
    ''' Four strings go through the object-array overload. Error level.
    ''' </summary>
    Public Const csSvrMsgError As Integer = 1028
    <[Event](RalsaliaEventSource.csSvrMsgError, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Public Sub SvrMsgError(ByVal firm As String, ByVal context As String, ByVal msg As String, ByVal exceptioninfo As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrMsgError, firm, context, msg, exceptioninfo)
        End If
    End Sub

    ''' <summary>
    ''' Two strings and an Int32 use the object-array overload. currentNumberOfSessions is the count
    ''' the caller supplies after adding the session.
    ''' </summary>
    Public Const csSvrNewSession As Integer = 1029
    <[Event](RalsaliaEventSource.csSvrNewSession, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrNewSession(ByVal sessionId As String, ByVal user As String, ByVal currentNumberOfSessions As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrNewSession, sessionId, user, currentNumberOfSessions)
        End If
    End Sub

    ''' <summary>
    ''' A string and an Int32 match the WriteEvent(Int32, String, Int32) overload.
    ''' SvrExpiredSessionRemoved (1032) has the same shape, so removal reasons are told apart only
    ''' by ID.
    ''' </summary>
    Public Const csSvrSessionRemoved As Integer = 1030
    <[Event](RalsaliaEventSource.csSvrSessionRemoved, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrSessionRemoved(ByVal sessionId As String, ByVal currentNumberOfSession As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrSessionRemoved, sessionId, currentNumberOfSession)
        End If
    End Sub

    Public Const csSvrSessionsRemoved As Integer = 1031
    <[Event](RalsaliaEventSource.csSvrSessionsRemoved, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrSessionsRemoved()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrSessionsRemoved)
        End If
    End Sub

    ''' <summary>
    ''' Same payload as 1030; the ID marks that the session expired.
    ''' </summary>
    Public Const csSvrExpiredSessionRemoved As Integer = 1032
    <[Event](RalsaliaEventSource.csSvrExpiredSessionRemoved, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrExpiredSessionRemoved(ByVal sessionId As String, ByVal currentNumberOfSession As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrExpiredSessionRemoved, sessionId, currentNumberOfSession)
        End If
    End Sub

    ''' <summary>
    ''' Error event with one errmsg field; the decrypted value itself is not a parameter.
    ''' </summary>
    Public Const csSvrDecryptStringError As Integer = 1033
    <[Event](RalsaliaEventSource.csSvrDecryptStringError, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Public Sub SvrDecryptStringError(ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrDecryptStringError, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' The AutoSugest events 1034–1038 and the ACMining events 1050–1055 form parallel sets:
    ''' GetList, AddKontext, GetResultIds, Found and UpdateItem. Only the AutoSugest GetResultIds
    ''' events carry pkeyprefix.
    ''' </summary>
    Public Const csSvrAutoSugestGetList As Integer = 1034
    <[Event](RalsaliaEventSource.csSvrAutoSugestGetList, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrAutoSugestGetList(ByVal firm As String, ByVal context As String, ByVal pkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrAutoSugestGetList, firm, context, pkey)
        End If
    End Sub

    Public Const csSvrAutoSugestAddKontext As Integer = 1035
    <[Event](RalsaliaEventSource.csSvrAutoSugestAddKontext, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrAutoSugestAddKontext(ByVal firm As String, ByVal context As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrAutoSugestAddKontext, firm, context)
        End If
    End Sub

    ''' <summary>
    ''' The event is named after the method, so traces show SvrAutoSugestGetResultId even though the
    ''' ID constant ends in Ids.
    ''' </summary>
    Public Const csSvrAutoSugestGetResultIds As Integer = 1036
    <[Event](RalsaliaEventSource.csSvrAutoSugestGetResultIds, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrAutoSugestGetResultId(ByVal firm As String, ByVal context As String, ByVal pkeyprefix As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrAutoSugestGetResultIds, firm, context, pkeyprefix)
        End If
    End Sub

    ''' <summary>
    ''' Three strings and an Int32 go through the object-array overload.
    ''' </summary>
    Public Const csSvrAutoSugestGetResultIdsFound As Integer = 1037
    <[Event](RalsaliaEventSource.csSvrAutoSugestGetResultIdsFound, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrAutoSugestGetResultIdsFound(ByVal firm As String, ByVal context As String, ByVal pkeyprefix As String, ByVal foundItems As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrAutoSugestGetResultIdsFound, firm, context, pkeyprefix, foundItems)
        End If
    End Sub

    Public Const csSvrAutoSugestUpdateItem As Integer = 1038
    <[Event](RalsaliaEventSource.csSvrAutoSugestUpdateItem, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrAutoSugestUpdateItem(ByVal firm As String, ByVal context As String, ByVal pkey As String, ByVal oldpkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrAutoSugestUpdateItem, firm, context, pkey, oldpkey)
        End If
    End Sub

    ''' <summary>
    ''' IDs jump from 1038 to 1050 for the ACMining events.
    ''' </summary>
    Public Const csSvrACMiningGetList As Integer = 1050
    <[Event](RalsaliaEventSource.csSvrACMiningGetList, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningGetList(ByVal firm As String, ByVal context As String, ByVal pkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningGetList, firm, context, pkey)
        End If
    End Sub

    Public Const csSvrACMiningAddKontext As Integer = 1051
    <[Event](RalsaliaEventSource.csSvrACMiningAddKontext, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningAddKontext(ByVal firm As String, ByVal context As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningAddKontext, firm, context)
        End If
    End Sub

    Public Const csSvrACMiningUpdateItem As Integer = 1052
    <[Event](RalsaliaEventSource.csSvrACMiningUpdateItem, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningUpdateItem(ByVal firm As String, ByVal context As String, ByVal pkey As String, ByVal oldpkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningUpdateItem, firm, context, pkey, oldpkey)
        End If
    End Sub

    Public Const csSvrACMiningGetResultIds As Integer = 1053
    <[Event](RalsaliaEventSource.csSvrACMiningGetResultIds, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningGetResultIds(ByVal firm As String, ByVal context As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningGetResultIds, firm, context)
        End If
    End Sub

    ''' <summary>
    ''' Two strings and an Int32 go through the object-array overload.
    ''' </summary>
    Public Const csSvrACMiningGetResultIdsFound As Integer = 1054
    <[Event](RalsaliaEventSource.csSvrACMiningGetResultIdsFound, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningGetResultIdsFound(ByVal firm As String, ByVal context As String, ByVal foundItems As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningGetResultIdsFound, firm, context, foundItems)
        End If
    End Sub

    ''' <summary>
    ''' A string and an Int32 match the WriteEvent(Int32, String, Int32) overload. location is
    ''' numeric here, not a string as in LogException.
    ''' </summary>
    Public Const csSvrACMiningSearchBestFit As Integer = 1055
    <[Event](RalsaliaEventSource.csSvrACMiningSearchBestFit, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrACMiningSearchBestFit(ByVal params As String, ByVal location As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrACMiningSearchBestFit, params, location)
        End If
    End Sub

    ''' <summary>
    ''' Declared with Version 5 like the 1060 series, while ThreadAbort (1023) has none.
    ''' </summary>
    Public Const csThreadAbortCalled As Integer = 1073
    <[Event](RalsaliaEventSource.csThreadAbortCalled, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService, Version:=5)>
    Public Sub ThreadAbortCalled()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csThreadAbortCalled)
        End If
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' These events follow the closed regions but still use PatWinService and continue the 1000
    ''' range from 1074 to 1089.
    ''' </summary>
    Public Const csDBInitContext As Integer = 1074
    <[Event](RalsaliaEventSource.csDBInitContext, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub DBInitContext(ByVal context As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBInitContext, context)
        End If
    End Sub

    Public Const csDBInitContextEnd As Integer = 1075
    <[Event](RalsaliaEventSource.csDBInitContextEnd, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub DBInitContextEnd()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBInitContextEnd)
        End If
    End Sub

    ''' <summary>
    ''' ReadRecord (1076) and ReadRecordEnd (1077) carry no shared key or duration. A consumer pairs
    ''' them by the thread and timestamp recorded with each event.
    ''' </summary>
    Public Const csReadRecord As Integer = 1076
    <[Event](RalsaliaEventSource.csReadRecord, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub ReadRecord(ByVal firm As String, ByVal context As String, ByVal mode As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csReadRecord, firm, context, mode)
        End If
    End Sub

    Public Const csReadRecordEnd As Integer = 1077
    <[Event](RalsaliaEventSource.csReadRecordEnd, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub ReadRecordEnd()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csReadRecordEnd)
        End If
    End Sub

    ''' <summary>
    ''' The count is an Int32 and uses the WriteEvent(Int32, Int32) overload. DBConnectionsClosed
    ''' (1079) has the same shape.
    ''' </summary>
    Public Const csDBConnectionsWaitingForClosing As Integer = 1078
    <[Event](RalsaliaEventSource.csDBConnectionsWaitingForClosing, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub DBConnectionsWaitingForClosing(ByVal count As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBConnectionsWaitingForClosing, count)
        End If
    End Sub

    Public Const csDBConnectionsClosed As Integer = 1079
    <[Event](RalsaliaEventSource.csDBConnectionsClosed, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub DBConnectionsClosed(ByVal count As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBConnectionsClosed, count)
        End If
    End Sub

    ''' <summary>
    ''' EventLog Error, Warning and Info are three IDs with one msg field each, so a session's level
    ''' filter alone decides which of them arrive.
    ''' </summary>
    Public Const csEventLogError As Integer = 1080
    <[Event](RalsaliaEventSource.csEventLogError, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Sub EventLogError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csEventLogError, msg)
        End If
    End Sub

    Public Const csEventLogWarning As Integer = 1081
    <[Event](RalsaliaEventSource.csEventLogWarning, Level:=EventLevel.Warning, Keywords:=Keywords.PatWinService)>
    Sub EventLogWarning(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csEventLogWarning, msg)
        End If
    End Sub

    Public Const csEventLogInfo As Integer = 1082
    <[Event](RalsaliaEventSource.csEventLogInfo, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub EventLogInfo(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csEventLogInfo, msg)
        End If
    End Sub

    ''' <summary>
    ''' CMISInfo and CMISError (1084) differ only by ID and level.
    ''' </summary>
    Public Const csCMISInfo As Integer = 1083
    <[Event](RalsaliaEventSource.csCMISInfo, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Sub CMISInfo(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCMISInfo, msg)
        End If
    End Sub

    Public Const csCMISError As Integer = 1084
    <[Event](RalsaliaEventSource.csCMISError, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Sub CMISError(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csCMISError, msg)
        End If
    End Sub

    ''' <summary>
    ''' Error raised with firm and domain, which fits the two-string overload.
    ''' </summary>
    Public Const csGetDbSchemaIsNothing As Integer = 1085
    <[Event](RalsaliaEventSource.csGetDbSchemaIsNothing, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Sub GetDbSchemaIsNothing(ByVal firm As String, ByVal domain As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csGetDbSchemaIsNothing, firm, domain)
        End If
    End Sub

    ''' <summary>
    ''' Three strings fit the largest string-only overload.
    ''' </summary>
    Public Const csReDirectSchemaIsNothing As Integer = 1086
    <[Event](RalsaliaEventSource.csReDirectSchemaIsNothing, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Sub ReDirectSchemaIsNothing(ByVal schema As String, ByVal tablename As String, ByVal userid As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csReDirectSchemaIsNothing, schema, tablename, userid)
        End If
    End Sub

    ''' <summary>
    ''' Error level with location and errmsg, the same shape as LogException (1024) but with the
    ''' PatWinService keyword and a different ID.
    ''' </summary>
    Public Const csSvrError As Integer = 1087
    <[Event](RalsaliaEventSource.csSvrError, Level:=EventLevel.Error, Keywords:=Keywords.PatWinService)>
    Public Sub SvrError(ByVal location As String, ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrError, location, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' Single-string informational event, with the payload field named addListDefDataset.
    ''' </summary>
    Public Const csSvrGetListInfo As Integer = 1088
    <[Event](RalsaliaEventSource.csSvrGetListInfo, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrGetListInfo(ByVal addListDefDataset As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrGetListInfo, addListDefDataset)
        End If
    End Sub

    ''' <summary>
    ''' Six strings go through the object-array overload. pkey and newpkey sit side by side so a
    ''' trace shows a key change in one event.
    ''' </summary>
    Public Const csSvrDispatchEvent As Integer = 1089
    <[Event](RalsaliaEventSource.csSvrDispatchEvent, Level:=EventLevel.Informational, Keywords:=Keywords.PatWinService)>
    Public Sub SvrDispatchEvent(ByVal action As String, ByVal actionbyName As String, ByVal firm As String, ByVal context As String, ByVal pkey As String, ByVal newpkey As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csSvrDispatchEvent, action, actionbyName, firm, context, pkey, newpkey)
        End If
    End Sub

#Region "Klasse 2000-2999 DBHlp-DB Assembly"

    Private Const csversionDBHlp As Byte = 10

#Region "Klasse 2000-2199 DBHlp-DB Assembly Diagnostics"
    ''' <summary>
    ''' Every event in the 2000 range declares Version 10, the value of csversionDBHlp.
    ''' connectionstring is written exactly as passed.
    ''' </summary>
    Public Const csDBOpenConnection As Integer = 2000
    <[Event](RalsaliaEventSource.csDBOpenConnection, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBOpenConnection(ByVal connectionstring As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBOpenConnection, connectionstring)
        End If
    End Sub

    ''' <summary>
    ''' Records only the database user on close, not the connection string.
    ''' </summary>
    Public Const csDBCloseConnection As Integer = 2001
    <[Event](RalsaliaEventSource.csDBCloseConnection, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCloseConnection(ByVal dbuser As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCloseConnection, dbuser)
        End If
    End Sub

    Public Const csDBCommandRetry As Integer = 2002
    <[Event](RalsaliaEventSource.csDBCommandRetry, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCommandRetry()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCommandRetry)
        End If
    End Sub

    ''' <summary>
    ''' This is the only 2000-range event at Verbose. A session at Informational receives the
    ''' insert, update, delete, create and drop events 2011–2015 but not the generic SQL commands.
    ''' Four strings and a Long go through the object-array overload.
    ''' </summary>
    Public Const csDBSQLCommand As Integer = 2003
    <[Event](RalsaliaEventSource.csDBSQLCommand, Level:=EventLevel.Verbose, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLCommand(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLCommand, dbuser, sql, params, result, duration)
        End If
    End Sub

    ''' <summary>
    ''' Three strings: user, statement and message. Error level.
    ''' </summary>
    Public Const csDBCommandException As Integer = 2004
    <[Event](RalsaliaEventSource.csDBCommandException, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCommandException(ByVal dbuser As String, ByVal sql As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCommandException, dbuser, sql, msg)
        End If
    End Sub

    Public Const csDBException As Integer = 2005
    <[Event](RalsaliaEventSource.csDBException, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBException(ByVal dbuser As String, ByVal location As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBException, dbuser, location, msg)
        End If
    End Sub

    ''' <summary>
    ''' The flag arrives as a string, so a caller converts it first, for example a Boolean becomes
    ''' "True". DBCommit and DBRollback take the matching decrement flag the same way.
    ''' </summary>
    Public Const csDBBeginTransaction As Integer = 2006
    <[Event](RalsaliaEventSource.csDBBeginTransaction, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBBeginTransaction(ByVal onlyIncrementCounter As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBBeginTransaction, onlyIncrementCounter)
        End If
    End Sub

    Public Const csDBCommit As Integer = 2007
    <[Event](RalsaliaEventSource.csDBCommit, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCommit(ByVal onlyDecrementCounter As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCommit, onlyDecrementCounter)
        End If
    End Sub

    ''' <summary>
    ''' Same shape as DBCommit; only the ID distinguishes a rollback.
    ''' </summary>
    Public Const csDBRollback As Integer = 2008
    <[Event](RalsaliaEventSource.csDBRollback, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBRollback(ByVal onlyDecrementCounter As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBRollback, onlyDecrementCounter)
        End If
    End Sub

    ''' <summary>
    ''' DBSetSavePoint and DBRollbackSavePoint (2010) record the savepoint name, so a consumer can
    ''' match them by that field.
    ''' </summary>
    Public Const csDBSetSavePoint As Integer = 2009
    <[Event](RalsaliaEventSource.csDBSetSavePoint, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSetSavePoint(ByVal name As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSetSavePoint, name)
        End If
    End Sub

    Public Const csDBRollbackSavePoint As Integer = 2010
    <[Event](RalsaliaEventSource.csDBRollbackSavePoint, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBRollbackSavePoint(ByVal name As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBRollbackSavePoint, name)
        End If
    End Sub
#End Region

#Region "Klasse 2000-2099 DBHlp-DB Assembly"
    ''' <summary>
    ''' The 2011–2015 statement events share DBSQLCommand's payload but are Informational, so they
    ''' show up without Verbose tracing.
    ''' </summary>
    Public Const csDBSQLInsert As Integer = 2011
    <[Event](RalsaliaEventSource.csDBSQLInsert, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLInsert(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLInsert, dbuser, sql, params, result, duration)
        End If
    End Sub

    Public Const csDBSQLUpdate As Integer = 2012
    <[Event](RalsaliaEventSource.csDBSQLUpdate, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLUpdate(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLUpdate, dbuser, sql, params, result, duration)
        End If
    End Sub

    Public Const csDBSQLDelete As Integer = 2013
    <[Event](RalsaliaEventSource.csDBSQLDelete, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLDelete(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLDelete, dbuser, sql, params, result, duration)
        End If
    End Sub

    Public Const csDBSQLCreate As Integer = 2014
    <[Event](RalsaliaEventSource.csDBSQLCreate, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLCreate(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLCreate, dbuser, sql, params, result, duration)
        End If
    End Sub

    Public Const csDBSQLDrop As Integer = 2015
    <[Event](RalsaliaEventSource.csDBSQLDrop, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSQLDrop(ByVal dbuser As String, ByVal sql As String, ByVal params As String, ByVal result As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSQLDrop, dbuser, sql, params, result, duration)
        End If
    End Sub

    ''' <summary>
    ''' Error level; it records the connection string with the message through the two-string
    ''' overload.
    ''' </summary>
    Public Const csDBOpenConnectionExc As Integer = 2016
    <[Event](RalsaliaEventSource.csDBOpenConnectionExc, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBOpenConnectionExc(ByVal connectionstring As String, ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBOpenConnectionExc, connectionstring, msg)
        End If
    End Sub

    ''' <summary>
    ''' Warning with four strings. iSubTables is passed as a string, not a number.
    ''' </summary>
    Public Const csDBNoTableName4DomainFirmContext As Integer = 2017
    <[Event](RalsaliaEventSource.csDBNoTableName4DomainFirmContext, Level:=EventLevel.Warning, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBNoTableName4DomainFirmContext(ByVal domain As String, ByVal firm As String, ByVal context As String, ByVal iSubTables As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBNoTableName4DomainFirmContext, domain, firm, context, iSubTables)
        End If
    End Sub

    ''' <summary>
    ''' iteration is an Int32 after two strings, which uses the object-array overload. A third
    ''' failed attempt would appear with iteration 3 if the caller counts from 1.
    ''' </summary>
    Public Const csDBCheckConnectionError As Integer = 2018
    <[Event](RalsaliaEventSource.csDBCheckConnectionError, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCheckConnectionError(ByVal msg As String, ByVal connectionstring As String, ByVal iteration As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCheckConnectionError, msg, connectionstring, iteration)
        End If
    End Sub

    Public Const csDBBeginTransactionException As Integer = 2019
    <[Event](RalsaliaEventSource.csDBBeginTransactionException, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBBeginTransactionException(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBBeginTransactionException, msg)
        End If
    End Sub

    ''' <summary>
    ''' ID 2027 is declared before 2020. Only uniqueness matters, not order.
    ''' </summary>
    Public Const csDBCreateCommand As Integer = 2027
    <[Event](RalsaliaEventSource.csDBCreateCommand, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCreateCommand(ByVal sql As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCreateCommand, sql)
        End If
    End Sub

    Public Const csDBSetConnectionData As Integer = 2020
    <[Event](RalsaliaEventSource.csDBSetConnectionData, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBSetConnectionData(ByVal constr As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBSetConnectionData, constr)
        End If
    End Sub

    ''' <summary>
    ''' DBBeginAbortThread (2021), DBCancelCommand (2022) and DBEndAbortThread (2023) are
    ''' parameterless markers. Their sequence in the trace is all that links them.
    ''' </summary>
    Public Const csDBBeginAbortThread As Integer = 2021
    <[Event](RalsaliaEventSource.csDBBeginAbortThread, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBBeginAbortThread()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBBeginAbortThread)
        End If
    End Sub

    Public Const csDBCancelCommand As Integer = 2022
    <[Event](RalsaliaEventSource.csDBCancelCommand, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCancelCommand()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCancelCommand)
        End If
    End Sub

    Public Const csDBEndAbortThread As Integer = 2023
    <[Event](RalsaliaEventSource.csDBEndAbortThread, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBEndAbortThread()
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBEndAbortThread)
        End If
    End Sub

    ''' <summary>
    ''' Error event for a failed cancel, carrying the message only.
    ''' </summary>
    Public Const csDBCancelCommandException As Integer = 2024
    <[Event](RalsaliaEventSource.csDBCancelCommandException, Level:=EventLevel.Error, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBCancelCommandException(ByVal errmsg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBCancelCommandException, errmsg)
        End If
    End Sub

    ''' <summary>
    ''' One Int32 uses the WriteEvent(Int32, Int32) overload.
    ''' </summary>
    Public Const csDBBeginTransactionCounter As Integer = 2025
    <[Event](RalsaliaEventSource.csDBBeginTransactionCounter, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBBeginTransactionCounter(ByVal unclosedBeginTransactionCalls As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBBeginTransactionCounter, unclosedBeginTransactionCalls)
        End If
    End Sub

    ''' <summary>
    ''' Mixed string, Boolean and Int32 arguments go through the object-array overload. duration is
    ''' Integer here, unlike the Long elsewhere, so MethodInfo.Duration() fits without widening.
    ''' </summary>
    Public Const csDBWriteTableChangesCore As Integer = 2026
    <[Event](RalsaliaEventSource.csDBWriteTableChangesCore, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWriteTableChangesCore(ByVal scheme As String, ByVal tableOrViewName As String, ByVal singleUpdate As Boolean,
                                ByVal cntAffectedRows As Integer, ByVal duration As Integer)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWriteTableChangesCore, scheme, tableOrViewName, singleUpdate, cntAffectedRows, duration)
        End If
    End Sub


#End Region

#Region "Klasse 2050-2099 DBHlp-DB Assembly Client Callings"
    ''' <summary>
    ''' The client-side run command records params; the server-side one (2051) records command and
    ''' sql but no params.
    ''' </summary>
    Public Const csDBWCFRunCommndClt As Integer = 2050
    <[Event](RalsaliaEventSource.csDBWCFRunCommndClt, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFRunCommndClt(ByVal dbhlpid As String, ByVal command As String, ByVal sql As String, ByVal params As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFRunCommndClt, dbhlpid, command, sql, params, duration)
        End If
    End Sub

    ''' <summary>
    ''' dbhlpid, command and sql plus a Long duration.
    ''' </summary>
    Public Const csDBWCFRunCommndSvr As Integer = 2051
    <[Event](RalsaliaEventSource.csDBWCFRunCommndSvr, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFRunCommndSvr(ByVal dbhlpid As String, ByVal command As String, ByVal sql As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFRunCommndSvr, dbhlpid, command, sql, duration)
        End If
    End Sub

    ''' <summary>
    ''' The three cache events 2052–2054 each carry one info string and differ only by ID.
    ''' </summary>
    Public Const csDBWCFAddToCache As Integer = 2052
    <[Event](RalsaliaEventSource.csDBWCFAddToCache, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFAddToCache(ByVal info As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFAddToCache, info)
        End If
    End Sub

    Public Const csDBWCFRemoveFromCache As Integer = 2053
    <[Event](RalsaliaEventSource.csDBWCFRemoveFromCache, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFRemoveFromCache(ByVal info As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFRemoveFromCache, info)
        End If
    End Sub

    Public Const csDBWCFCacheUsed As Integer = 2054
    <[Event](RalsaliaEventSource.csDBWCFCacheUsed, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFCacheUsed(ByVal info As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFCacheUsed, info)
        End If
    End Sub

    ''' <summary>
    ''' Records commandid where the run-command events record command.
    ''' </summary>
    Public Const csDBWCFCreateCommand As Integer = 2055
    <[Event](RalsaliaEventSource.csDBWCFCreateCommand, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFCreateCommand(ByVal dbhlpid As String, ByVal commandid As String, ByVal sql As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFCreateCommand, dbhlpid, commandid, sql, duration)
        End If
    End Sub

    ''' <summary>
    ''' The execute events 2056–2058 share dbhlpid, sql, params and duration, so consumers tell
    ''' multi, query and scalar apart by ID.
    ''' </summary>
    Public Const csDBWCFExecuteMultiQuery As Integer = 2056
    <[Event](RalsaliaEventSource.csDBWCFExecuteMultiQuery, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFExecuteMultiQuery(ByVal dbhlpid As String, ByVal sql As String, ByVal params As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFExecuteMultiQuery, dbhlpid, sql, params, duration)
        End If
    End Sub

    Public Const csDBWCFExecuteQueryCommand As Integer = 2057
    <[Event](RalsaliaEventSource.csDBWCFExecuteQueryCommand, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFExecuteQueryCommand(ByVal dbhlpid As String, ByVal sql As String, ByVal params As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFExecuteQueryCommand, dbhlpid, sql, params, duration)
        End If
    End Sub

    Public Const csDBWCFExecuteScalarCommand As Integer = 2058
    <[Event](RalsaliaEventSource.csDBWCFExecuteScalarCommand, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFExecuteScalarCommand(ByVal dbhlpid As String, ByVal sql As String, ByVal params As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFExecuteScalarCommand, dbhlpid, sql, params, duration)
        End If
    End Sub

    ''' <summary>
    ''' Five strings and a Long go through the object-array overload.
    ''' </summary>
    Public Const csDBWCFSetHistory As Integer = 2059
    <[Event](RalsaliaEventSource.csDBWCFSetHistory, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFSetHistory(ByVal dbhlpid As String, ByVal userid As String, ByVal mulid As String, ByVal firmid As String, ByVal tablename As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFSetHistory, dbhlpid, userid, mulid, firmid, tablename, duration)
        End If
    End Sub

    ''' <summary>
    ''' WriteTableChanges (2060) and its Single variant (2061) have identical payloads; only the ID
    ''' marks the single-row path.
    ''' </summary>
    Public Const csDBWCFWriteTableChanges As Integer = 2060
    <[Event](RalsaliaEventSource.csDBWCFWriteTableChanges, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFWriteTableChanges(ByVal dbhlpid As String, ByVal schema As String, ByVal tablename As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFWriteTableChanges, dbhlpid, schema, tablename, duration)
        End If
    End Sub

    Public Const csDBWCFWriteTableChangesSingle As Integer = 2061
    <[Event](RalsaliaEventSource.csDBWCFWriteTableChangesSingle, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFWriteTableChangesSingle(ByVal dbhlpid As String, ByVal schema As String, ByVal tablename As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFWriteTableChangesSingle, dbhlpid, schema, tablename, duration)
        End If
    End Sub

    ''' <summary>
    ''' This is the only DBWCF event without dbhlpid; it starts with schema.
    ''' </summary>
    Public Const csDBWCFCltGetP6Document As Integer = 2062
    <[Event](RalsaliaEventSource.csDBWCFCltGetP6Document, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFCltGetP6Document(ByVal schema As String, ByVal context As String, ByVal pkey As String, ByVal duration As Long)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFCltGetP6Document, schema, context, pkey, duration)
        End If
    End Sub

    ''' <summary>
    ''' One-string informational event at ID 2063, the highest in this block.
    ''' </summary>
    Public Const csDBWCFTimeZoneShiftInfo As Integer = 2063
    <[Event](RalsaliaEventSource.csDBWCFTimeZoneShiftInfo, Level:=EventLevel.Informational, Keywords:=Keywords.DBHlp, Version:=10)>
    Sub DBWCFTimeZoneShiftInfo(ByVal msg As String)
        If (Me.IsEnabled) Then
            Me.WriteEvent(csDBWCFTimeZoneShiftInfo, msg)
        End If
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Carries a running Stopwatch, and optionally the start event's inputs, from a Start method to
    ''' its matching End method. The Start methods create one only while a session listens.
    ''' </summary>
    Public Class MethodInfo
        ''' <summary>
        ''' A public field, so a caller can read Elapsed mid-operation without stopping it.
        ''' Duration() is what stops it.
        ''' </summary>
        Public ReadOnly StopWatch As Stopwatch
        ''' <summary>
        ''' Assigned only in the constructor.
        ''' </summary>
        Private _Params As String()

        ''' <summary>
        ''' Returns the stored array itself, the same one passed to the constructor. Changing an
        ''' element through Params changes what every later reader sees.
        ''' </summary>
        Public ReadOnly Property Params As String()
            Get
                Return _Params
            End Get
        End Property

        ''' <summary>
        ''' A Nothing argument is accepted and leaves Params as Nothing; most Start methods use
        ''' that. Timing begins here, after the start event has been written.
        ''' </summary>
        Public Sub New(ByVal arParams As String())
            _Params = arParams
            StopWatch = New Stopwatch()
            StopWatch.Start()
        End Sub

        ''' <summary>
        ''' Stops the stopwatch, so calling it again returns the same value rather than a later one.
        ''' </summary>
        Public Function Duration() As Integer
            StopWatch.Stop()
            ' ElapsedMilliseconds truncates, so 1.9 ms becomes 1. CInt throws OverflowException
            ' once elapsed time exceeds Int32.MaxValue ms, about 24.8 days.
            Return CInt(StopWatch.ElapsedMilliseconds)
        End Function

    End Class

End Class
