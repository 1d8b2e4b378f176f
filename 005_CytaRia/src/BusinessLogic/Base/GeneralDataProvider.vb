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

    Public Sub New(generalDataProvider As Contracts.IGeneralDataProvider, twoLetterIsoLanguageName As String, firm As String)
      _generalDataProvider = generalDataProvider
      _twoLetterIsoLanguageName = twoLetterIsoLanguageName
      _firm = firm
    End Sub

    ''' <summary>
    ''' The record of the context with the key, or Nothing when there is none.
    ''' </summary>
    Public Function ReadRecord(context As String, pKey As String) As ModelRow
      If String.IsNullOrEmpty(pKey) Then Return Nothing
      Dim messages As New List(Of Lib04.Interfaces.IMessage)
      Return _generalDataProvider.ReadRecord(context, pKey, messages)
    End Function

    ''' <summary>
    ''' The translated message of a key made of the eight-character class name, the message type
    ''' and the message id (e.g. "~~~~~~~~" "M" "FNAID"), formatted with args in this object's
    ''' language; the key itself when there is no translation.
    ''' </summary>
    Public Function GetTransMessage(key As String, ParamArray args As Object()) As String
      If key Is Nothing OrElse key.Length < 10 Then Return key
      Dim gt As G6.CPME.GlobalTranslation = Common.CommonFunctions.DataProvider?.GetGlobalTranslation(key.Substring(0, 8), key.Substring(8, 1), key.Substring(9))
      Return If(gt?.FormatIIF(_twoLetterIsoLanguageName, args), key)
    End Function

    Public Function GetP6Environment() As CytaRia.P6.P6Environment
      Return CytaRia.P6.P6Environment.GetP6Environment(_firm)
    End Function
  End Class
End Namespace
