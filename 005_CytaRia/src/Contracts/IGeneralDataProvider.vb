Imports ObroFen.Data
Imports Lib04.Query

Namespace Contracts
Public Interface IGeneralDataProvider

#Region "P O 7"
    ''' <summary>
    ''' messages is ByRef, so an implementation may replace the caller's list instead of only adding
    ''' to it.
    ''' </summary>
    Function ReadRecord(context As String, pKey As String, ByRef messages As List(Of Lib04.Interfaces.IMessage), Optional asRawData As Boolean = False) As ModelRow

    ''' <summary>
    ''' Liefert den gefragter Datenzeile, falls vorhanden.
    ''' Liest zuerst  aus Datencache
    ''' </summary>
    ''' <param name="pKey">Primärschlüssel</param>
    ''' <returns>Datenzeile oder nothing</returns>
    Function ReadRecordFromCache(context As String, pkey As String, _
                                 Optional asRawData As Boolean = False, _
                                 Optional readCompleteTableAtFirst As Boolean = False) As ModelRow

    Function GetList(firm As String, qd As QueryDescriptor) As DataTable

#End Region

End Interface
End Namespace
