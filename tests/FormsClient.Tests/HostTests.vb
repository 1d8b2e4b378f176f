Imports ObroFen.Data.Specialized
Imports Xunit

''' <summary>The program's host contracts, registered as the program does after the login.</summary>
<Collection("PatWinService")>
Public Class HostTests

    Private ReadOnly _server As ServerFixture

    Public Sub New(server As ServerFixture)
        _server = server
    End Sub

    <Fact>
    Public Sub TheRegisteredHostGivesTheModelLibraryTheFirmsK000()
        Using connector = _server.Login()
            Dim host As New ClientHost(connector)
            host.Register()
            Assert.Same(host, ModelDocument.GeneralServiceProvider.GetService(Of PO7DataClassLibrary.IHost)())
            Dim k000 = PO7DataClassLibrary.ValidationSupport.VlHlp.Environment.K000(ServerFixture.Firm)
            Assert.Equal("pt", CStr(k000.Item("PKEY")))
        End Using
    End Sub

    <Fact>
    Public Sub RecordsComeAsTheirContextsModelDocumentsOrNone()
        UiThread.Run(Sub()
                         Using connector = _server.Login()
                             Dim provider As CytaRia.Contracts.IGeneralDataProvider = New ClientHost(connector)
                             Dim messages As New List(Of Lib04.Interfaces.IMessage)
                             Assert.IsType(Of PO7DataClassLibrary.P6.K000.K000View.K000Table.K000Row)(provider.ReadRecord("P6.K000", "pt", messages))
                             Assert.Null(provider.ReadRecord("P6.K000", "none", messages))
                         End Using
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheDocumentCallbackLoadsTheFirmsDocumentsOrNone()
        Using connector = _server.Login()
            Dim callback As PO7DataClassLibrary.IGetDocumentCallback = New ClientHost(connector)
            Assert.Equal("pt", CStr(callback.GetK000Document().MainTable.GetRow(0).Item("PKEY")))
            Assert.Null(callback.GetPersonInChargeDoc("none"))
        End Using
    End Sub

End Class
