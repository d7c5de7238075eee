Imports System.ServiceModel
Imports Expand.eltera

''' <summary>The sync stand-in on the endpoint that App.config names.</summary>
Public Class ConfiguredSyncService
    Implements IDisposable

    ''' <summary>
    ''' The service listens on the fixed endpoint so that clients built from configuration can reach
    ''' it. It is started in the constructor and stopped in Dispose.
    ''' </summary>
    Public ReadOnly Service As New SyncServiceStandIn("http://localhost:18731/SyncService/")

    Public Sub New()
        Service.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Service.Stop()
    End Sub
End Class

Public Class SyncServiceClientTests
    Implements IClassFixture(Of ConfiguredSyncService)

    ''' <summary>
    ''' The fixture parameter is taken only so that xUnit starts the shared service before any test
    ''' in this class runs.
    ''' </summary>
    Public Sub New(service As ConfiguredSyncService)
    End Sub

    ''' <summary>
    ''' Binding to port 0 lets the OS pick a free port. The listener is stopped at once so the
    ''' service can bind that port itself.
    ''' </summary>
    Private Shared Function FreeAddress() As String
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return $"http://localhost:{port}/SyncService/"
    End Function

    Private Shared Function NewHeader() As SyncServiceMyHeader
        Return New SyncServiceMyHeader With {.dealerId = "D17", .appKey = "key", .ptLinkId = 4}
    End Function

    ''' <summary>
    ''' The service echoes the header's dealer, app key and link id, sets SyncStatus and a response
    ''' time, and returns each argument as text in call order. Booleans come back as "true" or
    ''' "false" and numbers as digits.
    ''' </summary>
    Private Shared Sub AssertAnswered(answer As SyncServiceMyHeader, ParamArray arguments() As String)
        Assert.True(answer.SyncStatus)
        Assert.Equal({"D17", "key"}, {answer.dealerId, answer.appKey})
        Assert.Equal(4, answer.ptLinkId)
        Assert.False(String.IsNullOrEmpty(answer.ResponseDateTime))
        Assert.Equal(arguments, answer.SyncStringArray)
    End Sub

    <Fact>
    Public Sub CallsOfEveryShapeComeBackFromTheService()
        Using client As New SyncServiceClient(New BasicHttpBinding(), New EndpointAddress("http://localhost:18731/SyncService/"))
            AssertAnswered(client.SyncGetComments(NewHeader(), 120), "120")
            AssertAnswered(client.SyncSubmitOrderData(NewHeader(), "1", "2", "3", "4", "5", "6", "a@b.example", True), "1", "2", "3", "4", "5", "6", "a@b.example", "true")
            AssertAnswered(client.SyncGetUpdatedPriceListInfo(NewHeader(), {"P1", "P2"}, "2026-01-01"), "P1", "P2", "2026-01-01")
            AssertAnswered(client.RDBLogin(NewHeader()))
            Dim texts = Enumerable.Range(1, 26).Select(Function(i) "t" & i).ToArray()
            ' The expected array places the site id 9, the two booleans and the integer 33 at
            ' their parameter positions, between slices of the text arguments.
            AssertAnswered(client.SyncSubmitSIRSiteData(NewHeader(), 9, texts(0), texts(1), texts(2), texts(3), texts(4), False, texts(5), texts(6), texts(7), texts(8), texts(9), texts(10),
                                                        texts(11), True, texts(12), texts(13), texts(14), texts(15), texts(16), texts(17), texts(18), texts(19), texts(20), texts(21), 33, texts(22), texts(23), texts(24)),
                           {"9"}.Concat(texts.Take(5)).Concat({"false"}).Concat(texts.Skip(5).Take(7)).Concat({"true"}).Concat(texts.Skip(12).Take(10)).Concat({"33"}).Concat(texts.Skip(22).Take(3)).ToArray())

            Assert.True(client.ConnectivityTesting())
            ' SyncCheckPriceVersion joins its three arguments with "/".
            Assert.Equal("3/12/1", client.SyncCheckPriceVersion("3", "12", "1"))
            ' The failed-message call returns the message with its order id, site id and header
            ' intact and SyncStatus set.
            Dim failed = client.GetOrderInfoForFailedMessage(New SIRSiteMessage With {.OrderId = "120", .SIRSiteId = 9, .PHeader = NewHeader()})
            Assert.True(failed.SyncStatus)
            Assert.Equal({"120", "D17"}, {failed.OrderId, failed.PHeader.dealerId})
            Assert.Equal(9, failed.SIRSiteId)
        End Using
    End Sub

    <Fact>
    Public Sub ClientsBuiltFromTheConfigurationReachTheConfiguredEndpoint()
        ' The parameterless constructor uses the default endpoint from configuration, and the
        ' string constructor picks the endpoint named "SyncService".
        Using client As New SyncServiceClient()
            Assert.True(client.ConnectivityTesting())
        End Using
        Using client As New SyncServiceClient("SyncService")
            AssertAnswered(client.SyncGetNSAUpdates(NewHeader()))
        End Using
    End Sub

    <Fact>
    Public Sub CountsItsAnswersAndFailsToCommunicateOnceStopped()
        Dim address = FreeAddress()
        ' A private service on a fresh port starts its count at zero, unaffected by the shared
        ' fixture.
        Dim service As New SyncServiceStandIn(address)
        service.Start()
        Using client As New SyncServiceClient(New BasicHttpBinding(), New EndpointAddress(address))
            client.ConnectivityTesting()
            client.ConnectivityTesting()
            ' After two connectivity calls, this returns 2, the number of calls answered before
            ' it.
            Assert.Equal(2, client.SyncGetMaxNSOSeqWithNSOFile(NewHeader(), "50", "120"))
        End Using
        service.Stop()

        Using client As New SyncServiceClient(New BasicHttpBinding(), New EndpointAddress(address))
            ' Once stopped, nothing listens on the port, so the call fails with a
            ' CommunicationException or a subclass of it.
            Assert.ThrowsAny(Of CommunicationException)(Function() client.ConnectivityTesting())
        End Using
    End Sub
End Class
