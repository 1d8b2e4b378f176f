Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports PatConstants
''' <summary>
''' Struktur, um enorm große Daten zu senden.
''' </summary>
''' <remarks>
''' Trotz Chunkings funktioniert <see cref="IPatWinServiceWCF.SendCopressedRequest"/> nur für
''' die Daten, die auch dauerhaft am Speicher verbleiben. Die temporär angelegten Ressourcen
''' von WCF - was auch immer das dort ist - wächst ebenso. 
''' 
''' Die Lösung ist, chunked zu senden, bis zu einer Größe, die für Elemente gleichen Typs nicht
''' so viele Bytes ausmacht.
''' </remarks>
<MessageContract()> _
Public Class DownloadStream
    Implements idisposable

    ''' <summary>
    ''' Pfad
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public FilePath As String
    ''' <summary>
    ''' Dateiname
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public Filename As String

    ''' <summary>
    ''' Aktuelles Segment
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public CurrentPart As Integer = 1

    ''' <summary>
    ''' Anzahl der benötigten Segmente
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public Parts As Integer = 1

    ''' <summary>
    ''' Errorcode des Result
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=False)> _
    Public Result As Integer = 0
    ''' <summary>
    ''' Ein ExceptionInfo, wo zwar rein technische Infos drin stehen, jedoch zumindest ein Hinweis auf die Ursache das Problems drin steht.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=False)> _
    Public ExceptionInfo As String

    ''' <summary>
    ''' Nutzdatenstrom
    ''' </summary>
    ''' <remarks></remarks>
    <MessageBodyMember(Order:=1)> _
    Public DataStream As System.IO.Stream

    ''' <summary>
    ''' CurrentPart and Parts default to 1, so an unsplit file reads as part 1 of 1. Result
    ''' defaults to 0 and, like ExceptionInfo, is sent with MustUnderstand False, so a receiver
    ''' may ignore both headers.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        ' Checking for Nothing first keeps Dispose valid on a response whose body was never
        ' set.
        If DataStream IsNot Nothing Then
            DataStream.Close()
            ' Clearing the field after Close makes any later Dispose call a no-op.
            DataStream = Nothing
        End If
    End Sub

End Class

''' <summary>
''' Beschreibung einer Downloadanfrage
''' </summary>
''' <remarks></remarks>
<MessageContract()> _
Public Class DownloadRequest

    ''' <summary>
    ''' Dateiname
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public Filename As String

    ''' <summary>
    ''' Eine SessionID
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public sessionId As String

    ''' <summary>
    ''' Anzuforderndes Segment 1..Parts
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public Part As Integer = 0

    ''' <summary>
    ''' DS mit 0..n Datenzeilen, welche ExternalResources spezifizieren,
    ''' die zurückgegeben werden sollen. Falls leer, werden alle ExternalResources
    ''' zurückgegeben.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageBodyMember(Order:=1)> _
    Public dsExtRes As DataSet

End Class
