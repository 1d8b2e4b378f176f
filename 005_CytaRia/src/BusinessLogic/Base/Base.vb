Imports Int02
Imports PatConstants

Namespace BusinessLogic.Base
  ''' <summary>
  ''' The base of a business-logic object that validates one main row of type TRow and reports its
  ''' findings to an IFeedBack.
  ''' </summary>
  Public MustInherit Class Base(Of TRow As ObroFen.Data.ModelRow)

    Protected _firm As String
    Protected _galbeto As String
    Protected _transid As String
    Protected Friend _userInterActionProvider As Contracts.IUserInteractionProvider
    Private ReadOnly _gdp As GeneralDataProvider

    Protected Sub New(firm As String, galbeto As String, transid As String, generalDataProvider As GeneralDataProvider, userInteractionProvider As Contracts.IUserInteractionProvider)
      _firm = firm
      _galbeto = galbeto
      _transid = transid
      _gdp = generalDataProvider
      _userInterActionProvider = userInteractionProvider
    End Sub

    Public ReadOnly Property GDP As GeneralDataProvider
      Get
        Return _gdp
      End Get
    End Property

    Public MustOverride Function Validate(mainRow As TRow, feedBack As IFeedBack) As enumReturnCode

    ''' <summary>
    ''' Reports a message on a column of a row of the record refPKey, under this object's firm,
    ''' context and transaction. Without a feedback receiver nothing is reported.
    ''' </summary>
    Public Sub AddFeedback(feedBack As IFeedBack, refPKey As String, row As ObroFen.Data.ModelRow, columnName As String, message As String, type As enumMessageType)
      If feedBack Is Nothing Then Return
      Dim rowIdentifier As String = row?.RowIdentifier
      feedBack.AddFeedBack(_firm, _galbeto, refPKey, _transid, rowIdentifier, columnName, type, message)
    End Sub
  End Class
End Namespace
