' Gives the rest of the program a typed client for the remote ISyncService contract by deriving
' from WCF's ClientBase and passing each contract operation straight to the channel the base class
' builds. Every operation comes as a pair: a blocking form that returns the reply, and an Async
' form that returns the channel's Task without awaiting it. The class holds no fields of its own,
' so the endpoint picked by the constructor, the lazily created channel and its open, closed or
' faulted state all live in ClientBase and are shared by every call made through one instance.
' Most operations send a SyncServiceMyHeader and get a new one back, and each argument reaches the
' contract in the position it holds here.
Namespace eltera
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these one-line bodies, so stepping into a
    ''' call lands in WCF rather than here. Implementing ISyncService as well as deriving from
    ''' ClientBase lets callers hold the interface and substitute another implementation. The
    ''' channel opens on the first call. After a communication failure it is Faulted, and later
    ''' calls on the same instance throw. Close on a faulted client also throws, so the usual WCF
    ''' pattern is Abort and then construct a new instance.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class SyncServiceClient
        Inherits System.ServiceModel.ClientBase(Of Expand.eltera.ISyncService)
        Implements Expand.eltera.ISyncService
        
        ''' <summary>
        ''' ClientBase reads the client endpoint for ISyncService from the application configuration
        ''' file. This works only when exactly one endpoint for that contract is configured. With
        ''' none, or with more than one, creating the client fails and one of the named overloads
        ''' below must be used instead.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the configured endpoint element whose name attribute equals
        ''' endpointConfigurationName, taking binding, address and behaviours from it. A name that
        ''' matches no element makes construction fail, not the first call.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps binding and behaviours from the named endpoint element but replaces its address
        ''' with remoteAddress, so one configured binding can be aimed at a different host. The
        ''' string must parse as an absolute URI or building the EndpointAddress throws.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but an EndpointAddress can also carry identity and address
        ''' headers that a bare URI string cannot express.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration at all. Timeouts, message size quotas and security must already
        ''' be set on the Binding passed in, and endpoint behaviours from the configuration file are
        ''' not applied.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocks the calling thread until the reply arrives, a fault comes back or the binding's
        ''' send timeout passes. Service faults surface as FaultException and transport trouble as
        ''' CommunicationException or TimeoutException, and nothing here catches them. The header
        ''' returned is a new object deserialized from the reply, not pHeader changed in place, so
        ''' callers must use the return value.
        ''' </summary>
        Public Function SyncRemoveNSAApproval(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncRemoveNSAApproval
            Return MyBase.Channel.SyncRemoveNSAApproval(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' The Task comes straight from the channel and is not awaited here, so errors from the
        ''' exchange itself appear when the caller awaits it or reads Result, not when this method
        ''' returns.
        ''' </summary>
        Public Function SyncRemoveNSAApprovalAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncRemoveNSAApprovalAsync
            Return MyBase.Channel.SyncRemoveNSAApprovalAsync(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' Has the same shape as SyncRemoveNSAApproval (header plus one Integer id), so the same
        ''' arguments compile against either. Only the method chosen decides which remote operation
        ''' runs.
        ''' </summary>
        Public Function SyncWithdrawNSARequest(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncWithdrawNSARequest
            Return MyBase.Channel.SyncWithdrawNSARequest(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' pHeader is handed to the channel by reference with no copy made, so leave it unchanged
        ''' until the Task completes rather than editing it while the request may still be going
        ''' out.
        ''' </summary>
        Public Function SyncWithdrawNSARequestAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncWithdrawNSARequestAsync
            Return MyBase.Channel.SyncWithdrawNSARequestAsync(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' Takes only the header. Any input this operation needs beyond its name has to travel
        ''' inside SyncServiceMyHeader, and the proxy adds nothing to it.
        ''' </summary>
        Public Function SyncGetNSAUpdates(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetNSAUpdates
            Return MyBase.Channel.SyncGetNSAUpdates(pHeader)
        End Function
        
        ''' <summary>
        ''' If this Task is left unobserved, a failed call's exception is never raised anywhere the
        ''' caller sees it. Await it or inspect it.
        ''' </summary>
        Public Function SyncGetNSAUpdatesAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetNSAUpdatesAsync
            Return MyBase.Channel.SyncGetNSAUpdatesAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' aNSAId is an Integer here and in the other single-id NSA calls. SyncSubmitNSA identifies
        ''' its order with a String instead, so callers moving between them must convert explicitly.
        ''' </summary>
        Public Function SyncGetNSADetail(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetNSADetail
            Return MyBase.Channel.SyncGetNSADetail(pHeader, aNSAId)
        End Function
        
        Public Function SyncGetNSADetailAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetNSADetailAsync
            Return MyBase.Channel.SyncGetNSADetailAsync(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' Header in, header out, with no other argument. The reply is whatever the service writes
        ''' into the returned header.
        ''' </summary>
        Public Function SyncAddressLive(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncAddressLive
            Return MyBase.Channel.SyncAddressLive(pHeader)
        End Function
        
        Public Function SyncAddressLiveAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncAddressLiveAsync
            Return MyBase.Channel.SyncAddressLiveAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' Identical signature to SyncAddressLive, so swapping one for the other compiles and
        ''' silently calls a different remote operation.
        ''' </summary>
        Public Function SyncAddressLive2(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncAddressLive2
            Return MyBase.Channel.SyncAddressLive2(pHeader)
        End Function
        
        Public Function SyncAddressLive2Async(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncAddressLive2Async
            Return MyBase.Channel.SyncAddressLive2Async(pHeader)
        End Function
        
        ''' <summary>
        ''' One of the three operations here that send no SyncServiceMyHeader. The whole request is
        ''' the SIRSiteMessage, and the reply is a separate SIRSiteMessage instance, not the
        ''' argument updated.
        ''' </summary>
        Public Function GetOrderInfoForFailedMessage(ByVal sirMessage As Expand.eltera.SIRSiteMessage) As Expand.eltera.SIRSiteMessage Implements Expand.eltera.ISyncService.GetOrderInfoForFailedMessage
            Return MyBase.Channel.GetOrderInfoForFailedMessage(sirMessage)
        End Function
        
        ''' <summary>
        ''' Returns Task(Of SIRSiteMessage), so awaiting it yields the message type rather than a
        ''' header, unlike most Async members here.
        ''' </summary>
        Public Function GetOrderInfoForFailedMessageAsync(ByVal sirMessage As Expand.eltera.SIRSiteMessage) As System.Threading.Tasks.Task(Of Expand.eltera.SIRSiteMessage) Implements Expand.eltera.ISyncService.GetOrderInfoForFailedMessageAsync
            Return MyBase.Channel.GetOrderInfoForFailedMessageAsync(sirMessage)
        End Function
        
        ''' <summary>
        ''' Sends only the header. Reply size is bounded by the binding's MaxReceivedMessageSize, so
        ''' a large result packed into the returned header can fail with a CommunicationException
        ''' even though the call itself succeeded on the server.
        ''' </summary>
        Public Function SyncBadAddress(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncBadAddress
            Return MyBase.Channel.SyncBadAddress(pHeader)
        End Function
        
        Public Function SyncBadAddressAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncBadAddressAsync
            Return MyBase.Channel.SyncBadAddressAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' Header-only call. Because results come back inside SyncServiceMyHeader, the binding's
        ''' receive quota applies to everything the service returns for this request.
        ''' </summary>
        Public Function SyncGetCompareOrders(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetCompareOrders
            Return MyBase.Channel.SyncGetCompareOrders(pHeader)
        End Function
        
        Public Function SyncGetCompareOrdersAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetCompareOrdersAsync
            Return MyBase.Channel.SyncGetCompareOrdersAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' Header-only. The reply is returned as a header, not as a number, so any maximum value
        ''' has to be read from the returned object.
        ''' </summary>
        Public Function SyncMaxOrderId(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncMaxOrderId
            Return MyBase.Channel.SyncMaxOrderId(pHeader)
        End Function
        
        Public Function SyncMaxOrderIdAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncMaxOrderIdAsync
            Return MyBase.Channel.SyncMaxOrderIdAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' Takes its header as myHeader2, the same type that other operations call pHeader. The
        ''' parameter name makes no difference to what is sent.
        ''' </summary>
        Public Function RDBSearch(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.RDBSearch
            Return MyBase.Channel.RDBSearch(myHeader2)
        End Function
        
        Public Function RDBSearchAsync(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.RDBSearchAsync
            Return MyBase.Channel.RDBSearchAsync(myHeader2)
        End Function
        
        ''' <summary>
        ''' The order id is an Integer here but a String in SyncSubmitComments. A caller holding
        ''' 1042 passes 1042 here and "1042" there, and the proxy does no conversion either way.
        ''' </summary>
        Public Function SyncGetComments(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetComments
            Return MyBase.Channel.SyncGetComments(pHeader, aRobertOrderId)
        End Function
        
        Public Function SyncGetCommentsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetCommentsAsync
            Return MyBase.Channel.SyncGetCommentsAsync(pHeader, aRobertOrderId)
        End Function
        
        ''' <summary>
        ''' robOrderId and FromEmail are adjacent Strings, so passing them in the wrong order
        ''' compiles and sends the e-mail text as the order id.
        ''' </summary>
        Public Function SyncSubmitComments(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal robOrderId As String, ByVal FromEmail As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitComments
            Return MyBase.Channel.SyncSubmitComments(pHeader, robOrderId, FromEmail)
        End Function
        
        Public Function SyncSubmitCommentsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal robOrderId As String, ByVal FromEmail As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitCommentsAsync
            Return MyBase.Channel.SyncSubmitCommentsAsync(pHeader, robOrderId, FromEmail)
        End Function
        
        ''' <summary>
        ''' After the header come seven Strings and a Boolean, matched purely by position. Passing
        ''' aOrderNum where aOrderId belongs, for example, compiles and reaches the service
        ''' unchanged, so keep the argument order exactly as declared.
        ''' </summary>
        Public Function SyncNSOrderData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncNSOrderData
            Return MyBase.Channel.SyncNSOrderData(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' Same nine arguments as the blocking form, in the same order. Strings are passed by
        ''' reference, but .NET strings are immutable, so later edits by the caller cannot alter
        ''' them.
        ''' </summary>
        Public Function SyncNSOrderDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncNSOrderDataAsync
            Return MyBase.Channel.SyncNSOrderDataAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' IsTestMode is passed through as given. The proxy neither reads nor overrides it, so
        ''' whatever effect test mode has comes entirely from the service side.
        ''' </summary>
        Public Function SyncSubmitNSA(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitNSA
            Return MyBase.Channel.SyncSubmitNSA(pHeader, aRobertOrderId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        Public Function SyncSubmitNSAAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitNSAAsync
            Return MyBase.Channel.SyncSubmitNSAAsync(pHeader, aRobertOrderId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' Has exactly the same parameter list as SyncNSOrderData and SyncSubmitOrderData (header,
        ''' seven Strings, Boolean). The compiler cannot tell the three apart by arguments, only by
        ''' name.
        ''' </summary>
        Public Function SyncSubmitOrderDataForNSA(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitOrderDataForNSA
            Return MyBase.Channel.SyncSubmitOrderDataForNSA(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        Public Function SyncSubmitOrderDataForNSAAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitOrderDataForNSAAsync
            Return MyBase.Channel.SyncSubmitOrderDataForNSAAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' countCheckOrders and checkOrderNumbers travel as independent values and are not compared
        ''' here. A count of 3 sent with a string listing two numbers reaches the service exactly as
        ''' given.
        ''' </summary>
        Public Function SyncGetOrderCreditAssessmentUpdates(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal countCheckOrders As Integer, ByVal checkOrderNumbers As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetOrderCreditAssessmentUpdates
            Return MyBase.Channel.SyncGetOrderCreditAssessmentUpdates(pHeader, countCheckOrders, checkOrderNumbers)
        End Function
        
        Public Function SyncGetOrderCreditAssessmentUpdatesAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal countCheckOrders As Integer, ByVal checkOrderNumbers As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetOrderCreditAssessmentUpdatesAsync
            Return MyBase.Channel.SyncGetOrderCreditAssessmentUpdatesAsync(pHeader, countCheckOrders, checkOrderNumbers)
        End Function
        
        ''' <summary>
        ''' Sends no header and returns a plain String. Vendor, version and sequence number are
        ''' Strings here, although SyncMarkNSOPriceListProcessed takes the same three as Integers,
        ''' so vendor 12 is sent as "12" here and as 12 there.
        ''' </summary>
        Public Function SyncCheckPriceVersion(ByVal VendorID As String, ByVal PriceVersion As String, ByVal PriceVersionSeqNo As String) As String Implements Expand.eltera.ISyncService.SyncCheckPriceVersion
            Return MyBase.Channel.SyncCheckPriceVersion(VendorID, PriceVersion, PriceVersionSeqNo)
        End Function
        
        ''' <summary>
        ''' Awaiting gives the String reply directly. Nothing is wrapped in a header.
        ''' </summary>
        Public Function SyncCheckPriceVersionAsync(ByVal VendorID As String, ByVal PriceVersion As String, ByVal PriceVersionSeqNo As String) As System.Threading.Tasks.Task(Of String) Implements Expand.eltera.ISyncService.SyncCheckPriceVersionAsync
            Return MyBase.Channel.SyncCheckPriceVersionAsync(VendorID, PriceVersion, PriceVersionSeqNo)
        End Function
        
        ''' <summary>
        ''' Returns an Integer rather than a header. CustId comes before OrderID here, the reverse
        ''' of SyncCancelNSORequest, and both are Strings, so swapping them compiles.
        ''' </summary>
        Public Function SyncGetMaxNSOSeqWithNSOFile(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal CustId As String, ByVal OrderID As String) As Integer Implements Expand.eltera.ISyncService.SyncGetMaxNSOSeqWithNSOFile
            Return MyBase.Channel.SyncGetMaxNSOSeqWithNSOFile(pHeader, CustId, OrderID)
        End Function
        
        Public Function SyncGetMaxNSOSeqWithNSOFileAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal CustId As String, ByVal OrderID As String) As System.Threading.Tasks.Task(Of Integer) Implements Expand.eltera.ISyncService.SyncGetMaxNSOSeqWithNSOFileAsync
            Return MyBase.Channel.SyncGetMaxNSOSeqWithNSOFileAsync(pHeader, CustId, OrderID)
        End Function
        
        ''' <summary>
        ''' Six Strings after the header, without the FromEmail and IsTestMode arguments that
        ''' SyncNSOrderData carries.
        ''' </summary>
        Public Function SyncPreCreditOrderData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncPreCreditOrderData
            Return MyBase.Channel.SyncPreCreditOrderData(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId)
        End Function
        
        Public Function SyncPreCreditOrderDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncPreCreditOrderDataAsync
            Return MyBase.Channel.SyncPreCreditOrderDataAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId)
        End Function
        
        ''' <summary>
        ''' Same parameter list as SyncPreCreditOrderData. Only the method name picks the remote
        ''' operation.
        ''' </summary>
        Public Function SyncPreNSAOrderData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncPreNSAOrderData
            Return MyBase.Channel.SyncPreNSAOrderData(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId)
        End Function
        
        Public Function SyncPreNSAOrderDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncPreNSAOrderDataAsync
            Return MyBase.Channel.SyncPreNSAOrderDataAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId)
        End Function
        
        ''' <summary>
        ''' OrderID, CustID and SeqNo are all Integers in that order. SyncDownNSOrderUpdate takes
        ''' the same three as Strings, so callers switching between them must convert.
        ''' </summary>
        Public Function SyncCancelNSORequest(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncCancelNSORequest
            Return MyBase.Channel.SyncCancelNSORequest(pHeader, OrderID, CustID, SeqNo)
        End Function
        
        Public Function SyncCancelNSORequestAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncCancelNSORequestAsync
            Return MyBase.Channel.SyncCancelNSORequestAsync(pHeader, OrderID, CustID, SeqNo)
        End Function
        
        ''' <summary>
        ''' Identical signature to SyncCancelNSORequest, with three adjacent Integers. A swapped
        ''' pair compiles without warning.
        ''' </summary>
        Public Function SyncCancelNSARequest(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncCancelNSARequest
            Return MyBase.Channel.SyncCancelNSARequest(pHeader, OrderID, CustID, SeqNo)
        End Function
        
        Public Function SyncCancelNSARequestAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncCancelNSARequestAsync
            Return MyBase.Channel.SyncCancelNSARequestAsync(pHeader, OrderID, CustID, SeqNo)
        End Function
        
        ''' <summary>
        ''' Takes one Integer instance record id besides the header. The created result, if any, has
        ''' to come back in the returned header.
        ''' </summary>
        Public Function SyncCreateNSOFile(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal RobertNSOInstanceRecId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncCreateNSOFile
            Return MyBase.Channel.SyncCreateNSOFile(pHeader, RobertNSOInstanceRecId)
        End Function
        
        Public Function SyncCreateNSOFileAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal RobertNSOInstanceRecId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncCreateNSOFileAsync
            Return MyBase.Channel.SyncCreateNSOFileAsync(pHeader, RobertNSOInstanceRecId)
        End Function
        
        ''' <summary>
        ''' Shares the three-Integer shape of the cancel calls, but the third value is VendorId, not
        ''' a sequence number.
        ''' </summary>
        Public Function SyncRemoveNSOApproval(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncRemoveNSOApproval
            Return MyBase.Channel.SyncRemoveNSOApproval(pHeader, OrderID, CustID, VendorId)
        End Function
        
        Public Function SyncRemoveNSOApprovalAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncRemoveNSOApprovalAsync
            Return MyBase.Channel.SyncRemoveNSOApprovalAsync(pHeader, OrderID, CustID, VendorId)
        End Function
        
        ''' <summary>
        ''' Same parameters as SyncRemoveNSOApproval, in the same order, and the two differ only in
        ''' name.
        ''' </summary>
        Public Function SyncRemoveNSApproval(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncRemoveNSApproval
            Return MyBase.Channel.SyncRemoveNSApproval(pHeader, OrderID, CustID, VendorId)
        End Function
        
        Public Function SyncRemoveNSApprovalAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncRemoveNSApprovalAsync
            Return MyBase.Channel.SyncRemoveNSApprovalAsync(pHeader, OrderID, CustID, VendorId)
        End Function
        
        ''' <summary>
        ''' An Integer site id comes right after the header. The remaining arguments match
        ''' SyncNSOrderData in type and order.
        ''' </summary>
        Public Function SyncSubmitSIROrderData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitSIROrderData
            Return MyBase.Channel.SyncSubmitSIROrderData(pHeader, aSIRSiteId, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        Public Function SyncSubmitSIROrderDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitSIROrderDataAsync
            Return MyBase.Channel.SyncSubmitSIROrderDataAsync(pHeader, aSIRSiteId, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' aOrderId is an Integer here but a String in SyncSubmitSIROrderData. FirstTime is passed
        ''' through untouched, and the proxy keeps no record between calls, so marking the first of
        ''' several uploads is entirely up to the caller.
        ''' </summary>
        Public Function SyncSubmitSIRSubmitDocs(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitSIRSubmitDocs
            Return MyBase.Channel.SyncSubmitSIRSubmitDocs(pHeader, aSIRSiteId, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitSIRSubmitDocsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitSIRSubmitDocsAsync
            Return MyBase.Channel.SyncSubmitSIRSubmitDocsAsync(pHeader, aSIRSiteId, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Takes 30 parameters, 25 of them Strings: everything except the header, aSIRSiteId,
        ''' aSIRSent, IsTestMode and aOrderAttachmentId. Any two of those Strings can be swapped
        ''' without a compile error, so the argument order here is the only guard.
        ''' </summary>
        Public Function SyncSubmitSIRSiteData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderSalesDealerId As String, ByVal TRN As String, ByVal aCompletionDate As String, ByVal aSIRSent As Boolean, ByVal aPrimaryFNN As String, ByVal aModemNumber As String, ByVal aModemPwd As String, ByVal aSerialNumber As String, ByVal aIPAddress As String, ByVal aPON As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean, ByVal aCustomerNetworkAccess As String, ByVal aRelatedSystemApplications As String, ByVal aTechUseSiteContact As String, ByVal aTechContactTitle As String, ByVal aTechContactName As String, ByVal aTechContactRole As String, ByVal aTechContactPhn As String, ByVal aTechContactFax As String, ByVal aTechContactMobile As String, ByVal aTechContactEmail As String, ByVal aOrderAttachmentId As Integer, ByVal aOrderAttachmentType As String, ByVal aOrderAttachmentPath As String, ByVal aOrderAttachmentName As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitSIRSiteData
            Return MyBase.Channel.SyncSubmitSIRSiteData(pHeader, aSIRSiteId, aOrderId, robOrderId, aOrderSalesDealerId, TRN, aCompletionDate, aSIRSent, aPrimaryFNN, aModemNumber, aModemPwd, aSerialNumber, aIPAddress, aPON, FromEmail, IsTestMode, aCustomerNetworkAccess, aRelatedSystemApplications, aTechUseSiteContact, aTechContactTitle, aTechContactName, aTechContactRole, aTechContactPhn, aTechContactFax, aTechContactMobile, aTechContactEmail, aOrderAttachmentId, aOrderAttachmentType, aOrderAttachmentPath, aOrderAttachmentName)
        End Function
        
        ''' <summary>
        ''' Matches the blocking form argument for argument. Keep any edit to the parameter list
        ''' identical in both so the two calls stay interchangeable.
        ''' </summary>
        Public Function SyncSubmitSIRSiteDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderSalesDealerId As String, ByVal TRN As String, ByVal aCompletionDate As String, ByVal aSIRSent As Boolean, ByVal aPrimaryFNN As String, ByVal aModemNumber As String, ByVal aModemPwd As String, ByVal aSerialNumber As String, ByVal aIPAddress As String, ByVal aPON As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean, ByVal aCustomerNetworkAccess As String, ByVal aRelatedSystemApplications As String, ByVal aTechUseSiteContact As String, ByVal aTechContactTitle As String, ByVal aTechContactName As String, ByVal aTechContactRole As String, ByVal aTechContactPhn As String, ByVal aTechContactFax As String, ByVal aTechContactMobile As String, ByVal aTechContactEmail As String, ByVal aOrderAttachmentId As Integer, ByVal aOrderAttachmentType As String, ByVal aOrderAttachmentPath As String, ByVal aOrderAttachmentName As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitSIRSiteDataAsync
            Return MyBase.Channel.SyncSubmitSIRSiteDataAsync(pHeader, aSIRSiteId, aOrderId, robOrderId, aOrderSalesDealerId, TRN, aCompletionDate, aSIRSent, aPrimaryFNN, aModemNumber, aModemPwd, aSerialNumber, aIPAddress, aPON, FromEmail, IsTestMode, aCustomerNetworkAccess, aRelatedSystemApplications, aTechUseSiteContact, aTechContactTitle, aTechContactName, aTechContactRole, aTechContactPhn, aTechContactFax, aTechContactMobile, aTechContactEmail, aOrderAttachmentId, aOrderAttachmentType, aOrderAttachmentPath, aOrderAttachmentName)
        End Function
        
        ''' <summary>
        ''' CustomerId comes before OrderId here, the opposite of the order-then-customer order used
        ''' by the cancel calls. All three ids are Integers, so a swap compiles.
        ''' </summary>
        Public Function SyncDeletionLog(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal CustomerId As Integer, ByVal OrderId As Integer, ByVal SiteId As Integer, ByVal DeletionType As String, ByVal aOrderSalesDealerId As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDeletionLog
            Return MyBase.Channel.SyncDeletionLog(pHeader, CustomerId, OrderId, SiteId, DeletionType, aOrderSalesDealerId)
        End Function
        
        Public Function SyncDeletionLogAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal CustomerId As Integer, ByVal OrderId As Integer, ByVal SiteId As Integer, ByVal DeletionType As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDeletionLogAsync
            Return MyBase.Channel.SyncDeletionLogAsync(pHeader, CustomerId, OrderId, SiteId, DeletionType, aOrderSalesDealerId)
        End Function
        
        ''' <summary>
        ''' Sends one Integer order id. The proxy keeps no local flag, so any reset is visible only
        ''' through the service and the returned header.
        ''' </summary>
        Public Function SyncResetOrdersSyncFlag(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncResetOrdersSyncFlag
            Return MyBase.Channel.SyncResetOrdersSyncFlag(pHeader, aRobertOrderId)
        End Function
        
        Public Function SyncResetOrdersSyncFlagAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncResetOrdersSyncFlagAsync
            Return MyBase.Channel.SyncResetOrdersSyncFlagAsync(pHeader, aRobertOrderId)
        End Function
        
        ''' <summary>
        ''' Same header-only signature as SyncGetLastToolVersion, so the name alone decides which
        ''' remote operation answers.
        ''' </summary>
        Public Function SyncGetLastToolVersionData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetLastToolVersionData
            Return MyBase.Channel.SyncGetLastToolVersionData(pHeader)
        End Function
        
        Public Function SyncGetLastToolVersionDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetLastToolVersionDataAsync
            Return MyBase.Channel.SyncGetLastToolVersionDataAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' lastSyncDate is a String and the proxy neither parses nor formats it. A DateTime turned
        ''' into text with plain ToString follows the current culture, so build the string with an
        ''' explicit format.
        ''' </summary>
        Public Function SyncGetTRNData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetTRNData
            Return MyBase.Channel.SyncGetTRNData(pHeader, lastSyncDate)
        End Function
        
        Public Function SyncGetTRNDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetTRNDataAsync
            Return MyBase.Channel.SyncGetTRNDataAsync(pHeader, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' Takes the same String lastSyncDate as SyncGetTRNData, with the same formatting concern,
        ''' because no conversion happens here.
        ''' </summary>
        Public Function SyncGetOrderStatusData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetOrderStatusData
            Return MyBase.Channel.SyncGetOrderStatusData(pHeader, lastSyncDate)
        End Function
        
        Public Function SyncGetOrderStatusDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetOrderStatusDataAsync
            Return MyBase.Channel.SyncGetOrderStatusDataAsync(pHeader, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' Any file content must come back inside the returned header, so a large file counts
        ''' against the binding's receive size quota and can fail there.
        ''' </summary>
        Public Function SyncDownloadToolDocFileData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownloadToolDocFileData
            Return MyBase.Channel.SyncDownloadToolDocFileData(pHeader, FileId)
        End Function
        
        Public Function SyncDownloadToolDocFileDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownloadToolDocFileDataAsync
            Return MyBase.Channel.SyncDownloadToolDocFileDataAsync(pHeader, FileId)
        End Function
        
        ''' <summary>
        ''' Vendor, price version and sequence number are Integers here. SyncCheckPriceVersion sends
        ''' the same three as Strings.
        ''' </summary>
        Public Function SyncMarkNSOPriceListProcessed(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncMarkNSOPriceListProcessed
            Return MyBase.Channel.SyncMarkNSOPriceListProcessed(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno)
        End Function
        
        Public Function SyncMarkNSOPriceListProcessedAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncMarkNSOPriceListProcessedAsync
            Return MyBase.Channel.SyncMarkNSOPriceListProcessedAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno)
        End Function
        
        ''' <summary>
        ''' Identical parameter list to SyncMarkNSOPriceListProcessed, so only the method name
        ''' separates the two.
        ''' </summary>
        Public Function SyncMarkNSAPriceListProcessed(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncMarkNSAPriceListProcessed
            Return MyBase.Channel.SyncMarkNSAPriceListProcessed(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno)
        End Function
        
        Public Function SyncMarkNSAPriceListProcessedAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncMarkNSAPriceListProcessedAsync
            Return MyBase.Channel.SyncMarkNSAPriceListProcessedAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno)
        End Function
        
        ''' <summary>
        ''' Same header-plus-three-Integer shape as the two mark calls above. The method name does
        ''' not start with Sync, but the proxy treats it no differently.
        ''' </summary>
        Public Function MarkNSOProcessedMessageFromQueue(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal VendorId As Integer, ByVal PriceVersion As Integer, ByVal PriceVersionSeqno As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.MarkNSOProcessedMessageFromQueue
            Return MyBase.Channel.MarkNSOProcessedMessageFromQueue(pHeader, VendorId, PriceVersion, PriceVersionSeqno)
        End Function
        
        Public Function MarkNSOProcessedMessageFromQueueAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal VendorId As Integer, ByVal PriceVersion As Integer, ByVal PriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.MarkNSOProcessedMessageFromQueueAsync
            Return MyBase.Channel.MarkNSOProcessedMessageFromQueueAsync(pHeader, VendorId, PriceVersion, PriceVersionSeqno)
        End Function
        
        ''' <summary>
        ''' Order id, site id and attachment id are three adjacent Integers, so a swap compiles and
        ''' sends a wrong id with no error on this side.
        ''' </summary>
        Public Function SyncSIRDelivery(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer, ByVal aSIRSiteId As Integer, ByVal aOrderattachmentId As Integer, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSIRDelivery
            Return MyBase.Channel.SyncSIRDelivery(pHeader, aRobertOrderId, aSIRSiteId, aOrderattachmentId, FromEmail, IsTestMode)
        End Function
        
        Public Function SyncSIRDeliveryAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer, ByVal aSIRSiteId As Integer, ByVal aOrderattachmentId As Integer, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSIRDeliveryAsync
            Return MyBase.Channel.SyncSIRDeliveryAsync(pHeader, aRobertOrderId, aSIRSiteId, aOrderattachmentId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' Takes an Integer order id, where the submit calls use a String order id.
        ''' </summary>
        Public Function SyncGetNSAList(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetNSAList
            Return MyBase.Channel.SyncGetNSAList(pHeader, aRobertOrderId)
        End Function
        
        Public Function SyncGetNSAListAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetNSAListAsync
            Return MyBase.Channel.SyncGetNSAListAsync(pHeader, aRobertOrderId)
        End Function
        
        ''' <summary>
        ''' Takes the same single Integer id as the other NSA id calls, such as
        ''' SyncRemoveNSAApproval and SyncGetNSADetail.
        ''' </summary>
        Public Function SyncConfirmNSA(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncConfirmNSA
            Return MyBase.Channel.SyncConfirmNSA(pHeader, aNSAId)
        End Function
        
        Public Function SyncConfirmNSAAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncConfirmNSAAsync
            Return MyBase.Channel.SyncConfirmNSAAsync(pHeader, aNSAId)
        End Function
        
        ''' <summary>
        ''' Takes no arguments and returns Boolean. An unreachable endpoint, a faulted channel or a
        ''' timeout throws from here rather than returning False, so a caller probing the link
        ''' should catch those exceptions. Because the first call opens the channel, this also tests
        ''' the endpoint configuration.
        ''' </summary>
        Public Function ConnectivityTesting() As Boolean Implements Expand.eltera.ISyncService.ConnectivityTesting
            Return MyBase.Channel.ConnectivityTesting
        End Function
        
        ''' <summary>
        ''' Awaiting yields the Boolean. A failed connection faults the Task instead of producing
        ''' False.
        ''' </summary>
        Public Function ConnectivityTestingAsync() As System.Threading.Tasks.Task(Of Boolean) Implements Expand.eltera.ISyncService.ConnectivityTestingAsync
            Return MyBase.Channel.ConnectivityTestingAsync
        End Function
        
        ''' <summary>
        ''' Sends a header and returns the one the service sends back. Nothing is stored in this
        ''' instance, so later calls only see a changed header if the caller passes the returned
        ''' object on.
        ''' </summary>
        Public Function setMyHeader(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.setMyHeader
            Return MyBase.Channel.setMyHeader(myHeader2)
        End Function
        
        Public Function setMyHeaderAsync(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.setMyHeaderAsync
            Return MyBase.Channel.setMyHeaderAsync(myHeader2)
        End Function
        
        ''' <summary>
        ''' Any value the caller needs from the login reply must be read from the returned header
        ''' and passed into later calls, because this proxy keeps nothing between calls.
        ''' </summary>
        Public Function RDBLogin(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.RDBLogin
            Return MyBase.Channel.RDBLogin(myHeader2)
        End Function
        
        Public Function RDBLoginAsync(ByVal myHeader2 As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.RDBLoginAsync
            Return MyBase.Channel.RDBLoginAsync(myHeader2)
        End Function
        
        ''' <summary>
        ''' aNewPassword and aRequestor are adjacent Strings, so a reversed pair compiles. Both go
        ''' out in whatever protection the configured binding provides.
        ''' </summary>
        Public Function SyncResetPassword(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNewPassword As String, ByVal aRequestor As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncResetPassword
            Return MyBase.Channel.SyncResetPassword(pHeader, aNewPassword, aRequestor)
        End Function
        
        Public Function SyncResetPasswordAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aNewPassword As String, ByVal aRequestor As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncResetPasswordAsync
            Return MyBase.Channel.SyncResetPasswordAsync(pHeader, aNewPassword, aRequestor)
        End Function
        
        ''' <summary>
        ''' Header only, the same signature as SyncGetLastToolVersionData.
        ''' </summary>
        Public Function SyncGetLastToolVersion(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetLastToolVersion
            Return MyBase.Channel.SyncGetLastToolVersion(pHeader)
        End Function
        
        Public Function SyncGetLastToolVersionAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetLastToolVersionAsync
            Return MyBase.Channel.SyncGetLastToolVersionAsync(pHeader)
        End Function
        
        ''' <summary>
        ''' Takes the String lastSyncDate, which is forwarded unparsed like the other date arguments
        ''' here.
        ''' </summary>
        Public Function SyncGetLastPriceListInfo(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetLastPriceListInfo
            Return MyBase.Channel.SyncGetLastPriceListInfo(pHeader, lastSyncDate)
        End Function
        
        Public Function SyncGetLastPriceListInfoAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetLastPriceListInfoAsync
            Return MyBase.Channel.SyncGetLastPriceListInfoAsync(pHeader, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' The inPricelist array is read when the request is serialized, so changing its elements
        ''' after the blocking call returns has no effect on what was sent. No check on its length
        ''' happens here.
        ''' </summary>
        Public Function SyncGetUpdatedPriceListInfo(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal inPricelist() As String, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetUpdatedPriceListInfo
            Return MyBase.Channel.SyncGetUpdatedPriceListInfo(pHeader, inPricelist, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' The array reference goes to the channel without a copy, so leave its elements unchanged
        ''' until the Task completes.
        ''' </summary>
        Public Function SyncGetUpdatedPriceListInfoAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal inPricelist() As String, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetUpdatedPriceListInfoAsync
            Return MyBase.Channel.SyncGetUpdatedPriceListInfoAsync(pHeader, inPricelist, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' Vendor, version, sequence number and link id are four adjacent Integers matched by
        ''' position.
        ''' </summary>
        Public Function SyncGetPriceListData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetPriceListData
            Return MyBase.Channel.SyncGetPriceListData(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId)
        End Function
        
        Public Function SyncGetPriceListDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetPriceListDataAsync
            Return MyBase.Channel.SyncGetPriceListDataAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId)
        End Function
        
        ''' <summary>
        ''' Same four Integers, in the same order, as SyncGetPriceListData.
        ''' </summary>
        Public Function SyncGetPriceListOtherData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetPriceListOtherData
            Return MyBase.Channel.SyncGetPriceListOtherData(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId)
        End Function
        
        Public Function SyncGetPriceListOtherDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetPriceListOtherDataAsync
            Return MyBase.Channel.SyncGetPriceListOtherDataAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId)
        End Function
        
        ''' <summary>
        ''' Adds chunkMaxRows and a chunk start id to the four price list Integers. Its arguments up
        ''' to chunkMaxRows match SyncGetPriceListPartsChunkInfo in the same order, so the same
        ''' values can be passed to both.
        ''' </summary>
        Public Function SyncGetPriceListPartsChunkData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer, ByVal chunkStartRobertId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetPriceListPartsChunkData
            Return MyBase.Channel.SyncGetPriceListPartsChunkData(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId, chunkMaxRows, chunkStartRobertId)
        End Function
        
        Public Function SyncGetPriceListPartsChunkDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer, ByVal chunkStartRobertId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetPriceListPartsChunkDataAsync
            Return MyBase.Channel.SyncGetPriceListPartsChunkDataAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId, chunkMaxRows, chunkStartRobertId)
        End Function
        
        ''' <summary>
        ''' Ends at chunkMaxRows and has no start id. That is the only difference from
        ''' SyncGetPriceListPartsChunkData's parameter list.
        ''' </summary>
        Public Function SyncGetPriceListPartsChunkInfo(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetPriceListPartsChunkInfo
            Return MyBase.Channel.SyncGetPriceListPartsChunkInfo(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId, chunkMaxRows)
        End Function
        
        Public Function SyncGetPriceListPartsChunkInfoAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetPriceListPartsChunkInfoAsync
            Return MyBase.Channel.SyncGetPriceListPartsChunkInfoAsync(pHeader, aVendorId, aPriceVersion, aPriceVersionSeqno, aPtLinkId, chunkMaxRows)
        End Function
        
        ''' <summary>
        ''' Same header-plus-lastSyncDate signature as SyncGetUpdatedRefData, so either call
        ''' compiles with the same arguments.
        ''' </summary>
        Public Function SyncGetUpdatedRefDataInfo(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetUpdatedRefDataInfo
            Return MyBase.Channel.SyncGetUpdatedRefDataInfo(pHeader, lastSyncDate)
        End Function
        
        Public Function SyncGetUpdatedRefDataInfoAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetUpdatedRefDataInfoAsync
            Return MyBase.Channel.SyncGetUpdatedRefDataInfoAsync(pHeader, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' Header plus the unparsed String date. Any data returned must fit the binding's receive
        ''' quota.
        ''' </summary>
        Public Function SyncGetUpdatedRefData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetUpdatedRefData
            Return MyBase.Channel.SyncGetUpdatedRefData(pHeader, lastSyncDate)
        End Function
        
        Public Function SyncGetUpdatedRefDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetUpdatedRefDataAsync
            Return MyBase.Channel.SyncGetUpdatedRefDataAsync(pHeader, lastSyncDate)
        End Function
        
        ''' <summary>
        ''' Takes an Integer FileId with the same shape as the other download calls. Which operation
        ''' runs depends only on the method called, not on the id.
        ''' </summary>
        Public Function SyncDownloadFormsFileData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownloadFormsFileData
            Return MyBase.Channel.SyncDownloadFormsFileData(pHeader, FileId)
        End Function
        
        Public Function SyncDownloadFormsFileDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownloadFormsFileDataAsync
            Return MyBase.Channel.SyncDownloadFormsFileDataAsync(pHeader, FileId)
        End Function
        
        ''' <summary>
        ''' Identical in shape to SyncDownloadFormsFileData. Passing a FileId meant for another
        ''' download call still compiles.
        ''' </summary>
        Public Function SyncDownloadReportFileData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownloadReportFileData
            Return MyBase.Channel.SyncDownloadReportFileData(pHeader, FileId)
        End Function
        
        Public Function SyncDownloadReportFileDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownloadReportFileDataAsync
            Return MyBase.Channel.SyncDownloadReportFileDataAsync(pHeader, FileId)
        End Function
        
        ''' <summary>
        ''' Header plus FileId, like the other file downloads. The result is read from the returned
        ''' header.
        ''' </summary>
        Public Function SyncDownloadVendorFileData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownloadVendorFileData
            Return MyBase.Channel.SyncDownloadVendorFileData(pHeader, FileId)
        End Function
        
        Public Function SyncDownloadVendorFileDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownloadVendorFileDataAsync
            Return MyBase.Channel.SyncDownloadVendorFileDataAsync(pHeader, FileId)
        End Function
        
        ''' <summary>
        ''' The last of the five header-plus-FileId download calls, and subject to the same reply
        ''' size quota.
        ''' </summary>
        Public Function SyncDownloadNSOrderTemplateFileData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownloadNSOrderTemplateFileData
            Return MyBase.Channel.SyncDownloadNSOrderTemplateFileData(pHeader, FileId)
        End Function
        
        Public Function SyncDownloadNSOrderTemplateFileDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownloadNSOrderTemplateFileDataAsync
            Return MyBase.Channel.SyncDownloadNSOrderTemplateFileDataAsync(pHeader, FileId)
        End Function
        
        ''' <summary>
        ''' The String list comes before the Integer count here, the reverse of
        ''' SyncGetOrderCreditAssessmentUpdates, and the two are not checked against each other.
        ''' </summary>
        Public Function SyncGetNSOrderUpdateList(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal NSOrderParamList As String, ByVal OrderCount As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncGetNSOrderUpdateList
            Return MyBase.Channel.SyncGetNSOrderUpdateList(pHeader, NSOrderParamList, OrderCount)
        End Function
        
        Public Function SyncGetNSOrderUpdateListAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal NSOrderParamList As String, ByVal OrderCount As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncGetNSOrderUpdateListAsync
            Return MyBase.Channel.SyncGetNSOrderUpdateListAsync(pHeader, NSOrderParamList, OrderCount)
        End Function
        
        ''' <summary>
        ''' Order, customer and sequence are Strings here, although the cancel calls take them as
        ''' Integers.
        ''' </summary>
        Public Function SyncDownNSOrderUpdate(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal aCustId As String, ByVal aSeqNo As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncDownNSOrderUpdate
            Return MyBase.Channel.SyncDownNSOrderUpdate(pHeader, aOrderId, aCustId, aSeqNo)
        End Function
        
        Public Function SyncDownNSOrderUpdateAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal aCustId As String, ByVal aSeqNo As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncDownNSOrderUpdateAsync
            Return MyBase.Channel.SyncDownNSOrderUpdateAsync(pHeader, aOrderId, aCustId, aSeqNo)
        End Function
        
        ''' <summary>
        ''' After the Boolean come approvalServiceLevel (String) and requestSeqno (Integer).
        ''' Otherwise the list matches SyncSubmitOrderData, so eleven positional arguments in all
        ''' follow this order.
        ''' </summary>
        Public Function SyncSubmitCreditCheckData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal fromEmail As String, ByVal IsTestMode As Boolean, ByVal approvalServiceLevel As String, ByVal requestSeqno As Integer) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckData
            Return MyBase.Channel.SyncSubmitCreditCheckData(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, fromEmail, IsTestMode, approvalServiceLevel, requestSeqno)
        End Function
        
        Public Function SyncSubmitCreditCheckDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal fromEmail As String, ByVal IsTestMode As Boolean, ByVal approvalServiceLevel As String, ByVal requestSeqno As Integer) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckDataAsync
            Return MyBase.Channel.SyncSubmitCreditCheckDataAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, fromEmail, IsTestMode, approvalServiceLevel, requestSeqno)
        End Function
        
        ''' <summary>
        ''' Mixes types: aOrderId and aCreditAppSeqno are Integers, while the order id and dealer id
        ''' that follow are Strings, and each pair is matched by position.
        ''' </summary>
        Public Function SyncCancelCreditApp(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aCreditAppSeqno As Integer, ByVal sRobertOrderId As String, ByVal sOrderSalesDealerId As String) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncCancelCreditApp
            Return MyBase.Channel.SyncCancelCreditApp(pHeader, aOrderId, aCreditAppSeqno, sRobertOrderId, sOrderSalesDealerId)
        End Function
        
        Public Function SyncCancelCreditAppAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aCreditAppSeqno As Integer, ByVal sRobertOrderId As String, ByVal sOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncCancelCreditAppAsync
            Return MyBase.Channel.SyncCancelCreditAppAsync(pHeader, aOrderId, aCreditAppSeqno, sRobertOrderId, sOrderSalesDealerId)
        End Function
        
        ''' <summary>
        ''' aOrderId and aOrderAttachmentID are adjacent Integers, so reversing them compiles.
        ''' FirstTime is forwarded exactly as the caller sets it.
        ''' </summary>
        Public Function SyncSubmitCreditCheckAttachment(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderAttachmentID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckAttachment
            Return MyBase.Channel.SyncSubmitCreditCheckAttachment(pHeader, aOrderId, aOrderAttachmentID, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitCreditCheckAttachmentAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderAttachmentID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckAttachmentAsync
            Return MyBase.Channel.SyncSubmitCreditCheckAttachmentAsync(pHeader, aOrderId, aOrderAttachmentID, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Header, Integer order id, two Strings and a Boolean, the same shape as the other
        ''' document upload calls.
        ''' </summary>
        Public Function SyncSubmitCreditCheckDocs(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckDocs
            Return MyBase.Channel.SyncSubmitCreditCheckDocs(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitCreditCheckDocsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitCreditCheckDocsAsync
            Return MyBase.Channel.SyncSubmitCreditCheckDocsAsync(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Same seven-String-plus-Boolean list as SyncNSOrderData and SyncSubmitOrderDataForNSA.
        ''' </summary>
        Public Function SyncSubmitOrderData(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitOrderData
            Return MyBase.Channel.SyncSubmitOrderData(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        Public Function SyncSubmitOrderDataAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitOrderDataAsync
            Return MyBase.Channel.SyncSubmitOrderDataAsync(pHeader, aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId, aOrderSalesDealerId, FromEmail, IsTestMode)
        End Function
        
        ''' <summary>
        ''' Identical parameters to SyncSubmitCreditCheckDocs. FileName and aOrderSalesDealerId are
        ''' adjacent Strings.
        ''' </summary>
        Public Function SyncSubmitOrderSubmitDocs(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitOrderSubmitDocs
            Return MyBase.Channel.SyncSubmitOrderSubmitDocs(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitOrderSubmitDocsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitOrderSubmitDocsAsync
            Return MyBase.Channel.SyncSubmitOrderSubmitDocsAsync(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Same upload shape as the calls above. Separate uploads share nothing in this proxy
        ''' except the channel.
        ''' </summary>
        Public Function SyncSubmitNSOrderDocs(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitNSOrderDocs
            Return MyBase.Channel.SyncSubmitNSOrderDocs(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitNSOrderDocsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitNSOrderDocsAsync
            Return MyBase.Channel.SyncSubmitNSOrderDocsAsync(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Same upload parameters as SyncSubmitNSOrderDocs. Only the method chosen decides the
        ''' remote operation.
        ''' </summary>
        Public Function SyncSubmitNSAOrderDocs(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitNSAOrderDocs
            Return MyBase.Channel.SyncSubmitNSAOrderDocs(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        Public Function SyncSubmitNSAOrderDocsAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitNSAOrderDocsAsync
            Return MyBase.Channel.SyncSubmitNSAOrderDocsAsync(pHeader, aOrderId, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Takes a generic aID Integer in place of an order id, otherwise the same as the document
        ''' uploads. FirstTime is the caller's responsibility, since no state is kept.
        ''' </summary>
        Public Function SyncSubmitNSOrderInstanceFileFile(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As Expand.eltera.SyncServiceMyHeader Implements Expand.eltera.ISyncService.SyncSubmitNSOrderInstanceFileFile
            Return MyBase.Channel.SyncSubmitNSOrderInstanceFileFile(pHeader, aID, aOrderSalesDealerId, FileName, FirstTime)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task unawaited, like every other Async member here. Await it so
        ''' failures are observed.
        ''' </summary>
        Public Function SyncSubmitNSOrderInstanceFileFileAsync(ByVal pHeader As Expand.eltera.SyncServiceMyHeader, ByVal aID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of Expand.eltera.SyncServiceMyHeader) Implements Expand.eltera.ISyncService.SyncSubmitNSOrderInstanceFileFileAsync
            Return MyBase.Channel.SyncSubmitNSOrderInstanceFileFileAsync(pHeader, aID, aOrderSalesDealerId, FileName, FirstTime)
        End Function
    End Class
    
End Namespace
