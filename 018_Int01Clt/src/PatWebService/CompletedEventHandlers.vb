Namespace PatWebService

    ' The delegates of the PatWebService proxy's ...Completed events.
    Public Delegate Sub InitServiceCompletedEventHandler(ByVal sender As Object, ByVal e As InitServiceCompletedEventArgs)
    Public Delegate Sub ExitServiceCompletedEventHandler(ByVal sender As Object, ByVal e As ExitServiceCompletedEventArgs)
    Public Delegate Sub GenContentStreamRequestCompletedEventHandler(ByVal sender As Object, ByVal e As GenContentStreamRequestCompletedEventArgs)
    Public Delegate Sub GenQueryCompletedEventHandler(ByVal sender As Object, ByVal e As GenQueryCompletedEventArgs)
    Public Delegate Sub GetMaxChunkSizeCompletedEventHandler(ByVal sender As Object, ByVal e As GetMaxChunkSizeCompletedEventArgs)
    Public Delegate Sub ImportCertificationCompletedEventHandler(ByVal sender As Object, ByVal e As ImportCertificationCompletedEventArgs)
    Public Delegate Sub RegisterClientCertificationCompletedEventHandler(ByVal sender As Object, ByVal e As RegisterClientCertificationCompletedEventArgs)
    Public Delegate Sub TestPatWinServiceCompletedEventHandler(ByVal sender As Object, ByVal e As TestPatWinServiceCompletedEventArgs)
    Public Delegate Sub PingCompletedEventHandler(ByVal sender As Object, ByVal e As PingCompletedEventArgs)
    Public Delegate Sub InternalMemoryUsageCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    Public Delegate Sub GetRecordStructureCompletedEventHandler(ByVal sender As Object, ByVal e As GetRecordStructureCompletedEventArgs)
    Public Delegate Sub CheckPatServerConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As CheckPatServerConfigurationCompletedEventArgs)

End Namespace
