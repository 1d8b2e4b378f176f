Imports PatConstants

Namespace Global.Int02

    ''' <summary>
    ''' Receiver of feedback and messages produced while a request is validated or processed
    ''' (implemented by DataFacadeResponse).
    ''' </summary>
    Public Interface IFeedBack

        ReadOnly Property CultureInfo As System.Globalization.CultureInfo

        Function AddFeedBack(iFirm As String, context As String, refPKey As String, TransactionID As String, RowIdentifier As String, columnname As String, type As enumMessageType, description As String) As PatConstants.TableDefs.FEEDBACKST01Row

        Function AddMessage(ByVal iFirm As String, ByVal context As String, ByVal mt As enumMessageType, ByVal msg As String, Optional ByVal targetPnl As enumToolWndPnl = enumToolWndPnl.NoTarget, Optional ByVal targetName As String = "", Optional ByVal Opt As Boolean = False, Optional ByVal hidden As Boolean = False, Optional ByVal exceptioninfo As String = "") As Integer

    End Interface

End Namespace
