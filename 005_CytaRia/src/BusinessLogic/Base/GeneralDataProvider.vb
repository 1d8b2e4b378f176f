Imports ObroFen.Data

Namespace BusinessLogic.Base
  ''' <summary>
  ''' The host's IGeneralDataProvider together with the firm and language of a business-logic
  ''' object: reads records, translates messages and gives the firm's P6 environment.
  ''' </summary>
  Public Class GeneralDataProvider

    Private ReadOnly _generalDataProvider As Contracts.IGeneralDataProvider
    Private ReadOnly _twoLetterIsoLanguageName As String
    Private ReadOnly _firm As String
    Private _p6Environment As CytaRia.P6.P6Environment

    Public Sub New(generalDataProvider As Contracts.IGeneralDataProvider, twoLetterIsoLanguageName As String, firm As String)
      _generalDataProvider = generalDataProvider
      _twoLetterIsoLanguageName = twoLetterIsoLanguageName
      _firm = firm
    End Sub

    ''' <summary>
    ''' The record of the context with the key (raw: as stored), or Nothing when there is none. A procedure kind (P6.VGAR)
    ''' is read as stored: the rules read its fields AUSWGR, SSTIDBER, GRAFIKPRALGO and PRÜFALGO by name, which its model
    ''' keeps in value tables of their own.
    ''' </summary>
    Public Function ReadRecord(context As String, pKey As String, Optional asRawData As Boolean = False) As ModelRow
      If String.IsNullOrEmpty(pKey) Then Return Nothing
      Dim messages As New List(Of Lib04.Interfaces.IMessage)
      Return _generalDataProvider.ReadRecord(context, pKey, messages, asRawData OrElse context = PatConstants.DataContext.P6.dcVGAR)
    End Function

    ''' <summary>
    ''' The translated message of a key made of the eight-character class name, the message type
    ''' and the message id (e.g. "~~~~~~~~" "M" "FNAID"): its G6.CPME record, formatted with args
    ''' in this object's language; the key itself when there is no such record.
    ''' </summary>
    Public Function GetTransMessage(key As String, ParamArray args As Object()) As String
      If key Is Nothing OrElse key.Length < 10 Then Return key
      Dim row As ModelRow = ReadRecord("G6.CPME", key)
      Return If(row Is Nothing, key, New G6.CPME.GlobalTranslation(row).FormatIIF(_twoLetterIsoLanguageName, args))
    End Function

    ''' <summary>
    ''' The firm's P6 environment, made from its parameter records K000, FIPA and FIBU (each the
    ''' record "pt"). FIPA and FIBU are read as stored: the environment takes FIPA's PERSFKTIDBER
    ''' in its stored form, the entries joined by "¤". Read once, on first use.
    ''' </summary>
    Public Function GetP6Environment() As CytaRia.P6.P6Environment
      If _p6Environment Is Nothing Then
        _p6Environment = New CytaRia.P6.P6Environment(_firm, ReadRecord(PatConstants.DataContext.P6.dcK000, "pt"), ReadRecord(PatConstants.DataContext.P6.dcFIPA, "pt", True), ReadRecord(PatConstants.DataContext.P6.dcFIBU, "pt", True))
      End If
      Return _p6Environment
    End Function
  End Class
End Namespace
