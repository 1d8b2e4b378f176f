Namespace ContextSpecific
''' <summary>
''' csInitialStatus is "." and csLogicalDeletedStatus is "W". Both are single characters compared as
''' exact text.
''' </summary>
Public Class FRST

    ''' <summary>
    ''' Argument names mix German and English, e.g. FristID beside DueDateRule, and must be copied
    ''' exactly.
    ''' </summary>
    Public Class CreateFRSTActivity
        Public Const csFristID As String = "FristID"
        Public Const csEndFrist As String = "EndFrist"
        Public Const csBaseDate As String = "BaseDate"
        Public Const csFristTyp As String = "FristTyp"
        Public Const csFristAnlass As String = "FristAnlass"
        Public Const csFristAktion As String = "FristAktion"
        Public Const csFristLaenge As String = "FristLaenge"
        Public Const csFristRundung As String = "FristRundung"
        Public Const csNotationPkey As String = "NotationPkey"

        Public Const csDueDateRule As String = "DueDateRule"
        Public Const csBearbeiter As String = "Bearbeiter"

        ''' <summary> für die International Fee</summary>
        Public Const csOptParams As String = "OptParams"

    End Class

    ''' <summary> 20121026: OptParams - will be added for e.g. the International Fee </summary>
    Public Class OptParams
        ''' <summary>
        ''' The column name is not simply the upper-cased dictionary id: the column reads PARAMS
        ''' where the id reads Param. Both members are named csLand, so qualify them by class.
        ''' </summary>
        Public Class DictionaryIds
            ''' <summary> für die International Fee</summary>
            Public Const csLand As String = "OptionalParamPOAkteLand"
        End Class

        ''' <summary> 20121026: OptParams - will be added for e.g. the International Fee </summary>
        Public Class ColNames
            ''' <summary> für die International Fee</summary>
            Public Const csLand As String = "OPTIONALPARAMSPOAKTELAND"
        End Class
    End Class

    ''' <summary> Initialstatus einer Frist. (Der Status für vormerken und zuteilen.) </summary>
    Public Const csInitialStatus As String = "." ' BinaryKlassifikator, der auch als ID für Frist-Tabelle gebraucht wird. (2.Stelle=ZuteilungsStatus)

    ''' <summary> logischer Löschstatus einer Frist. </summary>
    Public Const csLogicalDeletedStatus As String = "W" ' BinaryKlassifikator, der auch als ID für Frist-Tabelle gebraucht wird.

End Class

End Namespace
