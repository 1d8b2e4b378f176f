Option Strict Off
Option Explicit On
Imports System.ServiceModel
Imports System.IO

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
''' <summary>
''' As a message contract, every field except DataStream travels as a SOAP header. WCF streaming
''' allows only the stream as body member, so all other data must be headers.
''' </summary>
<MessageContract()> _
Public Class UploadStream
    Implements idisposable

    ''' <summary>
    ''' Struktur, um chunked große Resourcen upzuloaden
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The defaults describe a single part of unknown length, numbered from 1.
        Me.CurrentPart = 1
        Me.Parts = 1
        Me.StreamLength = 0
    End Sub

    ''' <summary>
    ''' Closes the stream and clears the reference, so a second Dispose does nothing.
    ''' </summary>
    Public Shadows Sub Dispose() Implements IDisposable.Dispose
        If DataStream IsNot Nothing Then
            DataStream.Close()
            DataStream = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Eine einzelne Resource direkt hochladen, ohne weitere
    ''' Abfragen bzgl. der Resource serverseitig zu stellen
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public IsDirectUpload As Boolean
    ''' <summary>
    ''' Eine einzelne Resource direkt hochladen, ohne weitere
    ''' Abfragen bzgl. der Resource serverseitig zu stellen
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public UploadGuid As String
    ''' <summary>
    ''' MustUnderstand makes the receiver fault if it cannot process this header.
    ''' </summary>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public SessionId As String
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public ExternalResourceInfo As DataSet

    ''' <summary>
    ''' Aktuelles Segment
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public CurrentPart As Integer
    ''' <summary>
    ''' Anzahl der benötigten Segmente
    ''' </summary>
    ''' <remarks></remarks>
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public Parts As Integer
    <MessageHeaderAttribute(MustUnderstand:=True)> _
    Public StreamLength As Long

    ''' <summary>
    ''' Nutzdatenstrom
    ''' </summary>
    ''' <remarks></remarks>
    <MessageBodyMember(Order:=1)> _
    Public DataStream As System.IO.Stream
End Class
