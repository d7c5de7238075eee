Option Strict On
Option Explicit On


Namespace eltera
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    <System.ServiceModel.ServiceContractAttribute(ConfigurationName:="eltera.ISyncService")>  _
    Public Interface ISyncService
        
        ''' <summary>
        ''' Every operation is declared twice: a blocking method, and an Async method returning
        ''' Task(Of T) with the same Action and ReplyAction. WCF folds the two into one operation
        ''' only when the Async name is the other name plus "Async" and the parameters agree in
        ''' name, type and order. If that pairing breaks, two methods claim one Action and building
        ''' the channel fails. The request wrapper element is named after the operation, which is
        ''' the method name without "Async". Renaming a method therefore changes the message body
        ''' even though the explicit Action keeps routing the same.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSAApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSAApprovalResponse")>  _
        Function SyncRemoveNSAApproval(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Parameter names become element names in the request body, and XML names are
        ''' case-sensitive even though VB names are not. Renaming pHeader or aNSAId here means the
        ''' service no longer finds the value under the name it reads. Keep every Async signature
        ''' identical to its blocking twin for the same reason.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSAApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSAApprovalResponse")>  _
        Function SyncRemoveNSAApprovalAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The SyncServiceMyHeader given to a call is serialized ByVal. The object returned is a
        ''' newly deserialized instance, not the one passed in. Anything the service sets is seen
        ''' only through the return value, so callers must use it rather than their original
        ''' reference.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncWithdrawNSARequest", ReplyAction:="http://tempuri.org/ISyncService/SyncWithdrawNSARequestResponse")>  _
        Function SyncWithdrawNSARequest(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Task-returning twin of SyncWithdrawNSARequest. It takes no CancellationToken, so a call
        ''' in flight ends only when the reply arrives, the binding's send timeout expires or the
        ''' channel is aborted. A fault or a timeout surfaces through the Task instead of as a
        ''' returned header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncWithdrawNSARequest", ReplyAction:="http://tempuri.org/ISyncService/SyncWithdrawNSARequestResponse")>  _
        Function SyncWithdrawNSARequestAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Sends only the header. SyncServiceMyHeader is both the sole argument and the return
        ''' type, so anything this call fetches can reach the caller only as data on the returned
        ''' header object.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSAUpdates", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSAUpdatesResponse")>  _
        Function SyncGetNSAUpdates(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetNSAUpdates. Each call deserializes its own reply into a new header.
        ''' Two overlapping calls therefore get separate objects back, and the results of one never
        ''' appear on the other's return value.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSAUpdates", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSAUpdatesResponse")>  _
        Function SyncGetNSAUpdatesAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The NSA calls keyed by aNSAId share the same (header, Integer) shape: remove approval,
        ''' withdraw request, get detail and confirm. A wrong Action changes what happens to that
        ''' NSA without any compile error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSADetail", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSADetailResponse")>  _
        Function SyncGetNSADetail(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetNSADetail. aNSAId is an Int32 value type, so it always travels with
        ''' a value. A variable that was never assigned sends 0 rather than an absent element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSADetail", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSADetailResponse")>  _
        Function SyncGetNSADetailAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncAddressLive and SyncAddressLive2 take and return only the header. They differ solely
        ''' by Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncAddressLive", ReplyAction:="http://tempuri.org/ISyncService/SyncAddressLiveResponse")>  _
        Function SyncAddressLive(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncAddressLive. Reading the Task's Result instead of awaiting it blocks
        ''' the calling thread until the reply arrives or the binding's timeout fires.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncAddressLive", ReplyAction:="http://tempuri.org/ISyncService/SyncAddressLiveResponse")>  _
        Function SyncAddressLiveAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same request and reply shape as SyncAddressLive. Apart from the Action, only the wrapper
        ''' names differ: SyncAddressLive2 and SyncAddressLive2Response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncAddressLive2", ReplyAction:="http://tempuri.org/ISyncService/SyncAddressLive2Response")>  _
        Function SyncAddressLive2(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Its name minus "Async" is SyncAddressLive2, which is what pairs it with the method above
        ''' and not with SyncAddressLive. Renaming either one alone breaks that pairing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncAddressLive2", ReplyAction:="http://tempuri.org/ISyncService/SyncAddressLive2Response")>  _
        Function SyncAddressLive2Async(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Sends and returns an SIRSiteMessage instead of a SyncServiceMyHeader, so none of the
        ''' header's data travels with this call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/GetOrderInfoForFailedMessage", ReplyAction:="http://tempuri.org/ISyncService/GetOrderInfoForFailedMessageResponse")>  _
        Function GetOrderInfoForFailedMessage(ByVal sirMessage As SIRSiteMessage) As SIRSiteMessage
        
        ''' <summary>
        ''' Async form of GetOrderInfoForFailedMessage. The SIRSiteMessage in the completed Task is
        ''' a freshly deserialized object, not the sirMessage argument. Any results are read from
        ''' the Task's value, and the argument is left as it was sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/GetOrderInfoForFailedMessage", ReplyAction:="http://tempuri.org/ISyncService/GetOrderInfoForFailedMessageResponse")>  _
        Function GetOrderInfoForFailedMessageAsync(ByVal sirMessage As SIRSiteMessage) As System.Threading.Tasks.Task(Of SIRSiteMessage)
        
        ''' <summary>
        ''' Takes and returns only the header, the same shape as SyncAddressLive and
        ''' SyncAddressLive2. The Action alone separates these three operations, so a copied
        ''' attribute compiles and calls the wrong one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncBadAddress", ReplyAction:="http://tempuri.org/ISyncService/SyncBadAddressResponse")>  _
        Function SyncBadAddress(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncBadAddress. The contract itself does not reject a Nothing pHeader.
        ''' Whatever happens to such a call is decided by the service, not by this interface.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncBadAddress", ReplyAction:="http://tempuri.org/ISyncService/SyncBadAddressResponse")>  _
        Function SyncBadAddressAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The header is the only input, so any choice of which orders take part in the comparison
        ''' has to be carried inside pHeader. No separate argument can express it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetCompareOrders", ReplyAction:="http://tempuri.org/ISyncService/SyncGetCompareOrdersResponse")>  _
        Function SyncGetCompareOrders(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetCompareOrders. Its signature matches the blocking method exactly,
        ''' with a single pHeader, so the two share one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetCompareOrders", ReplyAction:="http://tempuri.org/ISyncService/SyncGetCompareOrdersResponse")>  _
        Function SyncGetCompareOrdersAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Returns a SyncServiceMyHeader, so the result is read off the header.
        ''' SyncGetMaxNSOSeqWithNSOFile instead returns a bare Integer, and callers read the two
        ''' patterns differently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMaxOrderId", ReplyAction:="http://tempuri.org/ISyncService/SyncMaxOrderIdResponse")>  _
        Function SyncMaxOrderId(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncMaxOrderId. Its single parameter keeps the pHeader name so that it
        ''' pairs with the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMaxOrderId", ReplyAction:="http://tempuri.org/ISyncService/SyncMaxOrderIdResponse")>  _
        Function SyncMaxOrderIdAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This parameter is named myHeader2, not pHeader like most operations. That name is the
        ''' element the service reads, so it stays as written here, in RDBLogin and in setMyHeader.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/RDBSearch", ReplyAction:="http://tempuri.org/ISyncService/RDBSearchResponse")>  _
        Function RDBSearch(ByVal myHeader2 As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' The parameter is myHeader2 here too. Naming it pHeader would make the Async signature
        ''' differ from RDBSearch, and the two would no longer fold into one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/RDBSearch", ReplyAction:="http://tempuri.org/ISyncService/RDBSearchResponse")>  _
        Function RDBSearchAsync(ByVal myHeader2 As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' aRobertOrderId is an Integer here, while SyncSubmitComments takes robOrderId as a
        ''' String. Integer parameters are Int32, so values above 2,147,483,647 cannot be passed to
        ''' the Integer forms.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetComments", ReplyAction:="http://tempuri.org/ISyncService/SyncGetCommentsResponse")>  _
        Function SyncGetComments(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' aRobertOrderId stays Integer to match SyncGetComments. Changing the type in one method
        ''' without the other breaks the pairing under the shared Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetComments", ReplyAction:="http://tempuri.org/ISyncService/SyncGetCommentsResponse")>  _
        Function SyncGetCommentsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' robOrderId goes as text, so a value such as "00123" keeps its leading zeros. An
        ''' Integer-typed parameter would send the same id as 123. FromEmail follows it as a second
        ''' String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitComments", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCommentsResponse")>  _
        Function SyncSubmitComments(ByVal pHeader As SyncServiceMyHeader, ByVal robOrderId As String, ByVal FromEmail As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Parameter order is pHeader, robOrderId, FromEmail. The two Strings are adjacent, so
        ''' swapping them positionally compiles and sends each value under the other's element name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitComments", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCommentsResponse")>  _
        Function SyncSubmitCommentsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal robOrderId As String, ByVal FromEmail As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncNSOrderData, SyncSubmitOrderDataForNSA and SyncSubmitOrderData take the same nine
        ''' parameters in the same order. Only the Action decides which server operation runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncNSOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncNSOrderDataResponse")>  _
        Function SyncNSOrderData(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncNSOrderData. IsTestMode is the only non-String after the header. As a
        ''' Boolean value type it is always sent, and an unset variable goes as False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncNSOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncNSOrderDataResponse")>  _
        Function SyncNSOrderDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' aRobertOrderId is a String here, but an Integer in SyncGetNSAList and
        ''' SyncResetOrdersSyncFlag.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSAResponse")>  _
        Function SyncSubmitNSA(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitNSA. Its three Strings, aRobertOrderId, aOrderSalesDealerId and
        ''' FromEmail, sit side by side. Named arguments keep each value on its own element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSAResponse")>  _
        Function SyncSubmitNSAAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Third of the nine-parameter submits. aOrderId, robOrderId, aOrderNum, aOrderSeq, aCustId
        ''' and aOrderSalesDealerId are six adjacent Strings. Nothing but the parameter names
        ''' separates them on the wire, so a misordered positional call goes unnoticed.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderDataForNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderDataForNSAResponse")>  _
        Function SyncSubmitOrderDataForNSA(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitOrderDataForNSA. Its nine parameters have to stay identical to
        ''' the blocking method for the pair to share the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderDataForNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderDataForNSAResponse")>  _
        Function SyncSubmitOrderDataForNSAAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' countCheckOrders travels separately from checkOrderNumbers, and nothing in the contract
        ''' ties the two together. The caller keeps the count equal to the number of orders listed
        ''' in the string, for example 3 for three order numbers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetOrderCreditAssessmentUpdates", ReplyAction:="http://tempuri.org/ISyncService/SyncGetOrderCreditAssessmentUpdatesResponse")>  _
        Function SyncGetOrderCreditAssessmentUpdates(ByVal pHeader As SyncServiceMyHeader, ByVal countCheckOrders As Integer, ByVal checkOrderNumbers As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetOrderCreditAssessmentUpdates. countCheckOrders is a plain Int32, so
        ''' 0 or a negative number is sent unchanged. No rule in the contract rejects such values.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetOrderCreditAssessmentUpdates", ReplyAction:="http://tempuri.org/ISyncService/SyncGetOrderCreditAssessmentUpdatesResponse")>  _
        Function SyncGetOrderCreditAssessmentUpdatesAsync(ByVal pHeader As SyncServiceMyHeader, ByVal countCheckOrders As Integer, ByVal checkOrderNumbers As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This is one of the few operations without a SyncServiceMyHeader, so it carries none of
        ''' the header's data. Its version values are Strings, while SyncMarkNSOPriceListProcessed
        ''' takes the same fields as Integers. Integer.ToString gives "7", not "007", so callers
        ''' must supply the text the service expects.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCheckPriceVersion", ReplyAction:="http://tempuri.org/ISyncService/SyncCheckPriceVersionResponse")>  _
        Function SyncCheckPriceVersion(ByVal VendorID As String, ByVal PriceVersion As String, ByVal PriceVersionSeqNo As String) As String
        
        ''' <summary>
        ''' Async form of SyncCheckPriceVersion. The Task's String can be Nothing if the reply
        ''' carries a nil result, so callers test for Nothing before using the text.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCheckPriceVersion", ReplyAction:="http://tempuri.org/ISyncService/SyncCheckPriceVersionResponse")>  _
        Function SyncCheckPriceVersionAsync(ByVal VendorID As String, ByVal PriceVersion As String, ByVal PriceVersionSeqNo As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Returns a bare Integer instead of the header. Nothing the service would place on a
        ''' returned SyncServiceMyHeader reaches the caller from this call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetMaxNSOSeqWithNSOFile", ReplyAction:="http://tempuri.org/ISyncService/SyncGetMaxNSOSeqWithNSOFileResponse")>  _
        Function SyncGetMaxNSOSeqWithNSOFile(ByVal pHeader As SyncServiceMyHeader, ByVal CustId As String, ByVal OrderID As String) As Integer
        
        ''' <summary>
        ''' CustId and OrderID are Strings here, while SyncCancelNSORequest takes OrderID and CustID
        ''' as Integers. The Task yields an Int32, so any answer from this call must fit that range.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetMaxNSOSeqWithNSOFile", ReplyAction:="http://tempuri.org/ISyncService/SyncGetMaxNSOSeqWithNSOFileResponse")>  _
        Function SyncGetMaxNSOSeqWithNSOFileAsync(ByVal pHeader As SyncServiceMyHeader, ByVal CustId As String, ByVal OrderID As String) As System.Threading.Tasks.Task(Of Integer)
        
        ''' <summary>
        ''' SyncPreCreditOrderData and SyncPreNSAOrderData have the same seven-parameter signature,
        ''' so a swapped Action compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncPreCreditOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncPreCreditOrderDataResponse")>  _
        Function SyncPreCreditOrderData(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncPreCreditOrderData. Its seven parameters mirror the blocking method in
        ''' the same order, so both share the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncPreCreditOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncPreCreditOrderDataResponse")>  _
        Function SyncPreCreditOrderDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' These seven parameters are the first seven of the nine-parameter submit shape, with
        ''' FromEmail and IsTestMode dropped. Arguments copied from SyncSubmitOrderData therefore
        ''' line up until the eighth.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncPreNSAOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncPreNSAOrderDataResponse")>  _
        Function SyncPreNSAOrderData(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncPreNSAOrderData. It shares its signature with
        ''' SyncPreCreditOrderDataAsync, so only the name and the Action tell the two apart.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncPreNSAOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncPreNSAOrderDataResponse")>  _
        Function SyncPreNSAOrderDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncCancelNSORequest and SyncCancelNSARequest take the same (header, OrderID, CustID,
        ''' SeqNo) Integers. The Action string is the only thing choosing which request type is
        ''' cancelled.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelNSORequest", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelNSORequestResponse")>  _
        Function SyncCancelNSORequest(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncCancelNSORequest. OrderID, CustID and SeqNo are three adjacent
        ''' Integers. Swapping two compiles and sends each value under the other's element name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelNSORequest", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelNSORequestResponse")>  _
        Function SyncCancelNSORequestAsync(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Spelled OrderID and CustID here, while SyncDeletionLog uses OrderId and CustomerId. Each
        ''' spelling is the element name its own operation reads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelNSARequest", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelNSARequestResponse")>  _
        Function SyncCancelNSARequest(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncCancelNSARequest. It must keep the same three Integer names and order
        ''' as the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelNSARequest", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelNSARequestResponse")>  _
        Function SyncCancelNSARequestAsync(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal SeqNo As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Keyed by one Int32, RobertNSOInstanceRecId. Unlike most ids here it has no "a" prefix,
        ''' and that spelling is the element name, so it stays as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCreateNSOFile", ReplyAction:="http://tempuri.org/ISyncService/SyncCreateNSOFileResponse")>  _
        Function SyncCreateNSOFile(ByVal pHeader As SyncServiceMyHeader, ByVal RobertNSOInstanceRecId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncCreateNSOFile. Its single key keeps the exact name
        ''' RobertNSOInstanceRecId.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCreateNSOFile", ReplyAction:="http://tempuri.org/ISyncService/SyncCreateNSOFileResponse")>  _
        Function SyncCreateNSOFileAsync(ByVal pHeader As SyncServiceMyHeader, ByVal RobertNSOInstanceRecId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncRemoveNSOApproval and SyncRemoveNSApproval below have identical parameter lists.
        ''' Only the Action and the method name tell them apart. A copied attribute with the wrong
        ''' Action compiles and sends the call to the other service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSOApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSOApprovalResponse")>  _
        Function SyncRemoveNSOApproval(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncRemoveNSOApproval. Its third Integer is VendorId, where the cancel
        ''' requests put SeqNo. The same (header, OrderID, CustID, Integer) pattern therefore
        ''' carries a different key in that slot.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSOApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSOApprovalResponse")>  _
        Function SyncRemoveNSOApprovalAsync(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Differs from SyncRemoveNSOApproval by a single letter in both the method name and the
        ''' Action. A one-letter edit in either place targets the other operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSApprovalResponse")>  _
        Function SyncRemoveNSApproval(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' The Async name has to be exactly SyncRemoveNSApproval plus "Async".
        ''' SyncRemoveNSOApprovalAsync would pair with the other method instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncRemoveNSApproval", ReplyAction:="http://tempuri.org/ISyncService/SyncRemoveNSApprovalResponse")>  _
        Function SyncRemoveNSApprovalAsync(ByVal pHeader As SyncServiceMyHeader, ByVal OrderID As Integer, ByVal CustID As Integer, ByVal VendorId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The nine-parameter submit shape with aSIRSiteId inserted second. Arguments copied
        ''' positionally from SyncSubmitOrderData shift by one. Option Strict catches this only
        ''' because that second argument is a String while aSIRSiteId is an Integer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIROrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIROrderDataResponse")>  _
        Function SyncSubmitSIROrderData(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitSIROrderData. All ten parameters must match the blocking method
        ''' in name, type and order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIROrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIROrderDataResponse")>  _
        Function SyncSubmitSIROrderDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Takes aSIRSiteId and aOrderId as Integers, while SyncSubmitSIROrderData takes aOrderId
        ''' as a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIRSubmitDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIRSubmitDocsResponse")>  _
        Function SyncSubmitSIRSubmitDocs(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitSIRSubmitDocs. Compared with the order document uploads it adds
        ''' aSIRSiteId before aOrderId. Both leading ids are Integers, so swapping them compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIRSubmitDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIRSubmitDocsResponse")>  _
        Function SyncSubmitSIRSubmitDocsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This call has 30 parameters, and almost all are String. Swapping two positional
        ''' arguments, such as aTechContactPhn and aTechContactFax, still compiles and sends the
        ''' values under the wrong names. Named arguments (aTechContactPhn:=...) keep each value on
        ''' its element. aModemPwd travels in the message body like any other parameter; whether the
        ''' body is encrypted depends on the binding's security settings in configuration.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIRSiteData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIRSiteDataResponse")>  _
        Function SyncSubmitSIRSiteData(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, _
                                        ByVal aOrderSalesDealerId As String, ByVal TRN As String, ByVal aCompletionDate As String, ByVal aSIRSent As Boolean, ByVal aPrimaryFNN As String,  _
                                            ByVal aModemNumber As String, ByVal aModemPwd As String, ByVal aSerialNumber As String, ByVal aIPAddress As String, ByVal aPON As String,  _
                                                ByVal FromEmail As String, ByVal IsTestMode As Boolean, ByVal aCustomerNetworkAccess As String, ByVal aRelatedSystemApplications As String, _
                                        ByVal aTechUseSiteContact As String, ByVal aTechContactTitle As String, ByVal aTechContactName As String, ByVal aTechContactRole As String, _
                                         ByVal aTechContactPhn As String, ByVal aTechContactFax As String, ByVal aTechContactMobile As String, ByVal aTechContactEmail As String, _
                                        ByVal aOrderAttachmentId As Integer, ByVal aOrderAttachmentType As String, ByVal aOrderAttachmentPath As String, ByVal aOrderAttachmentName As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' This mirrors the signature above element for element. Any parameter added, removed or
        ''' reordered in one must change the same way in the other, or WCF no longer pairs them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitSIRSiteData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitSIRSiteDataResponse")>  _
        Function SyncSubmitSIRSiteDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aSIRSiteId As Integer, ByVal aOrderId As String, ByVal robOrderId As String, _
                                        ByVal aOrderSalesDealerId As String, ByVal TRN As String, ByVal aCompletionDate As String, ByVal aSIRSent As Boolean, ByVal aPrimaryFNN As String,  _
                                            ByVal aModemNumber As String, ByVal aModemPwd As String, ByVal aSerialNumber As String, ByVal aIPAddress As String, ByVal aPON As String,  _
                                                ByVal FromEmail As String, ByVal IsTestMode As Boolean, ByVal aCustomerNetworkAccess As String, ByVal aRelatedSystemApplications As String, _
                                        ByVal aTechUseSiteContact As String, ByVal aTechContactTitle As String, ByVal aTechContactName As String, ByVal aTechContactRole As String, _
                                         ByVal aTechContactPhn As String, ByVal aTechContactFax As String, ByVal aTechContactMobile As String, ByVal aTechContactEmail As String, _
                                        ByVal aOrderAttachmentId As Integer, ByVal aOrderAttachmentType As String, ByVal aOrderAttachmentPath As String, ByVal aOrderAttachmentName As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' CustomerId, OrderId and SiteId are three adjacent Integers, and DeletionType and
        ''' aOrderSalesDealerId two adjacent Strings. Either group can be reordered positionally
        ''' without a compile error. DeletionType is free text, so the service receives exactly the
        ''' spelling the caller supplies.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDeletionLog", ReplyAction:="http://tempuri.org/ISyncService/SyncDeletionLogResponse")>  _
        Function SyncDeletionLog(ByVal pHeader As SyncServiceMyHeader, ByVal CustomerId As Integer, ByVal OrderId As Integer, ByVal SiteId As Integer, ByVal DeletionType As String, ByVal aOrderSalesDealerId As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDeletionLog. It keeps the same five parameters after the header, in
        ''' the same order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDeletionLog", ReplyAction:="http://tempuri.org/ISyncService/SyncDeletionLogResponse")>  _
        Function SyncDeletionLogAsync(ByVal pHeader As SyncServiceMyHeader, ByVal CustomerId As Integer, ByVal OrderId As Integer, ByVal SiteId As Integer, ByVal DeletionType As String, ByVal aOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Takes aRobertOrderId as an Integer. A caller holding the String form used by
        ''' SyncSubmitNSA has to convert it. Integer.Parse throws on text such as "2147483648" or
        ''' "abc", so the failure happens before any message is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncResetOrdersSyncFlag", ReplyAction:="http://tempuri.org/ISyncService/SyncResetOrdersSyncFlagResponse")>  _
        Function SyncResetOrdersSyncFlag(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncResetOrdersSyncFlag. Its single Integer key pairs it with the blocking
        ''' method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncResetOrdersSyncFlag", ReplyAction:="http://tempuri.org/ISyncService/SyncResetOrdersSyncFlagResponse")>  _
        Function SyncResetOrdersSyncFlagAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncGetLastToolVersionData and SyncGetLastToolVersion have the same header-only
        ''' signature and are told apart only by Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastToolVersionData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastToolVersionDataResponse")>  _
        Function SyncGetLastToolVersionData(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetLastToolVersionData. It takes only pHeader, like
        ''' SyncGetLastToolVersionAsync further down.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastToolVersionData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastToolVersionDataResponse")>  _
        Function SyncGetLastToolVersionDataAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' lastSyncDate is a String, so the contract fixes no date format and the service parses
        ''' whatever text arrives. A value built with ToString() follows the current culture. For
        ''' example, 4 March can become "3/4/2024" on one machine and "04/03/2024" on another, so
        ''' the format has to be fixed by the caller. The same applies to SyncGetOrderStatusData,
        ''' SyncGetLastPriceListInfo, SyncGetUpdatedPriceListInfo, both SyncGetUpdatedRefData calls
        ''' and aCompletionDate in SyncSubmitSIRSiteData.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetTRNData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetTRNDataResponse")>  _
        Function SyncGetTRNData(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetTRNData. lastSyncDate is sent as given, and Nothing and an empty
        ''' string reach the service as different values: a nil element versus an empty one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetTRNData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetTRNDataResponse")>  _
        Function SyncGetTRNDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same (header, lastSyncDate) shape as SyncGetTRNData, SyncGetLastPriceListInfo and both
        ''' SyncGetUpdatedRefData calls. Only the Action decides which of them runs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetOrderStatusData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetOrderStatusDataResponse")>  _
        Function SyncGetOrderStatusData(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetOrderStatusData. Its lastSyncDate parameter keeps the same name so
        ''' the element matches.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetOrderStatusData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetOrderStatusDataResponse")>  _
        Function SyncGetOrderStatusDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The five file downloads (tool doc, forms, report, vendor, NS order template) all take
        ''' (header, Integer FileId). The Action picks which file set the id is looked up in.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadToolDocFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadToolDocFileDataResponse")>  _
        Function SyncDownloadToolDocFileData(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownloadToolDocFileData. The parameter is named FileId with capital F
        ''' and I, as in the other four download calls. It must match the blocking method exactly.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadToolDocFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadToolDocFileDataResponse")>  _
        Function SyncDownloadToolDocFileDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncMarkNSOPriceListProcessed, SyncMarkNSAPriceListProcessed and
        ''' MarkNSOProcessedMessageFromQueue share one signature of three Integers. A wrong Action
        ''' on any of them is not caught at compile time.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMarkNSOPriceListProcessed", ReplyAction:="http://tempuri.org/ISyncService/SyncMarkNSOPriceListProcessedResponse")>  _
        Function SyncMarkNSOPriceListProcessed(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncMarkNSOPriceListProcessed. aVendorId, aPriceVersion and
        ''' aPriceVersionSeqno are adjacent Integers, so a positional swap is not caught.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMarkNSOPriceListProcessed", ReplyAction:="http://tempuri.org/ISyncService/SyncMarkNSOPriceListProcessedResponse")>  _
        Function SyncMarkNSOPriceListProcessedAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Differs from SyncMarkNSOPriceListProcessed by one letter in the name and the Action. The
        ''' parameter names are identical, so the body content is the same apart from the wrapper
        ''' name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMarkNSAPriceListProcessed", ReplyAction:="http://tempuri.org/ISyncService/SyncMarkNSAPriceListProcessedResponse")>  _
        Function SyncMarkNSAPriceListProcessed(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncMarkNSAPriceListProcessed. It keeps the a-prefixed parameter names of
        ''' the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncMarkNSAPriceListProcessed", ReplyAction:="http://tempuri.org/ISyncService/SyncMarkNSAPriceListProcessedResponse")>  _
        Function SyncMarkNSAPriceListProcessedAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Uses VendorId, PriceVersion and PriceVersionSeqno without the "a" prefix that the two
        ''' Mark...PriceListProcessed calls use. The element names follow each operation's own
        ''' spelling, so the prefixes are not interchangeable. The method name also lacks the Sync
        ''' prefix.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/MarkNSOProcessedMessageFromQueue", ReplyAction:="http://tempuri.org/ISyncService/MarkNSOProcessedMessageFromQueueResponse")>  _
        Function MarkNSOProcessedMessageFromQueue(ByVal pHeader As SyncServiceMyHeader, ByVal VendorId As Integer, ByVal PriceVersion As Integer, ByVal PriceVersionSeqno As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of MarkNSOProcessedMessageFromQueue. Its unprefixed parameter names have to
        ''' match the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/MarkNSOProcessedMessageFromQueue", ReplyAction:="http://tempuri.org/ISyncService/MarkNSOProcessedMessageFromQueueResponse")>  _
        Function MarkNSOProcessedMessageFromQueueAsync(ByVal pHeader As SyncServiceMyHeader, ByVal VendorId As Integer, ByVal PriceVersion As Integer, ByVal PriceVersionSeqno As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' The parameter is spelled aOrderattachmentId here and aOrderAttachmentID in
        ''' SyncSubmitCreditCheckAttachment. Each is the wire name for its own operation, so do not
        ''' align one with the other.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSIRDelivery", ReplyAction:="http://tempuri.org/ISyncService/SyncSIRDeliveryResponse")>  _
        Function SyncSIRDelivery(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer, ByVal aSIRSiteId As Integer, ByVal aOrderattachmentId As Integer, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSIRDelivery. aRobertOrderId, aSIRSiteId and aOrderattachmentId are
        ''' three adjacent Integers, so their order is checked by name only, not by type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSIRDelivery", ReplyAction:="http://tempuri.org/ISyncService/SyncSIRDeliveryResponse")>  _
        Function SyncSIRDeliveryAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer, ByVal aSIRSiteId As Integer, ByVal aOrderattachmentId As Integer, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Keyed by an order id, while the detail, confirm, withdraw and remove-approval calls are
        ''' keyed by aNSAId. Both are Int32, so passing one where the other belongs compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSAList", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSAListResponse")>  _
        Function SyncGetNSAList(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetNSAList. Its Integer aRobertOrderId pairs it with the blocking
        ''' method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSAList", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSAListResponse")>  _
        Function SyncGetNSAListAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aRobertOrderId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same (header, Integer aNSAId) shape as SyncGetNSADetail, SyncWithdrawNSARequest and
        ''' SyncRemoveNSAApproval. The Action alone makes this a confirm rather than one of those.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncConfirmNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncConfirmNSAResponse")>  _
        Function SyncConfirmNSA(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncConfirmNSA. The same id value sent here under another of the aNSAId
        ''' Actions would do something else.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncConfirmNSA", ReplyAction:="http://tempuri.org/ISyncService/SyncConfirmNSAResponse")>  _
        Function SyncConfirmNSAAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aNSAId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Takes no header and returns a bare Boolean. An unreachable endpoint or timed-out call
        ''' raises an exception from the channel rather than returning False. Callers that test only
        ''' the result do not see network failures.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/ConnectivityTesting", ReplyAction:="http://tempuri.org/ISyncService/ConnectivityTestingResponse")>  _
        Function ConnectivityTesting() As Boolean
        
        ''' <summary>
        ''' Sends an empty request wrapper. Awaiting it exercises the endpoint address, binding and
        ''' security settings without any header data involved.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/ConnectivityTesting", ReplyAction:="http://tempuri.org/ISyncService/ConnectivityTestingResponse")>  _
        Function ConnectivityTestingAsync() As System.Threading.Tasks.Task(Of Boolean)
        
        ''' <summary>
        ''' VB ignores the lower-case "s", but the Action and the wrapper element "setMyHeader" do
        ''' not. Changing the method to SetMyHeader alters the body element the service receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/setMyHeader", ReplyAction:="http://tempuri.org/ISyncService/setMyHeaderResponse")>  _
        Function setMyHeader(ByVal myHeader2 As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of setMyHeader. It keeps the lower-case "s" and the myHeader2 parameter so
        ''' its name and signature match the blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/setMyHeader", ReplyAction:="http://tempuri.org/ISyncService/setMyHeaderResponse")>  _
        Function setMyHeaderAsync(ByVal myHeader2 As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Shares the myHeader2-only shape with RDBSearch and setMyHeader. Which of the three runs
        ''' depends only on the Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/RDBLogin", ReplyAction:="http://tempuri.org/ISyncService/RDBLoginResponse")>  _
        Function RDBLogin(ByVal myHeader2 As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of RDBLogin. Any result comes back as a new header inside the Task; the
        ''' myHeader2 object passed in is left as it was sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/RDBLogin", ReplyAction:="http://tempuri.org/ISyncService/RDBLoginResponse")>  _
        Function RDBLoginAsync(ByVal myHeader2 As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' aNewPassword is an ordinary String parameter in the message body. How it is protected in
        ''' transit is set by the binding, not by this contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncResetPassword", ReplyAction:="http://tempuri.org/ISyncService/SyncResetPasswordResponse")>  _
        Function SyncResetPassword(ByVal pHeader As SyncServiceMyHeader, ByVal aNewPassword As String, ByVal aRequestor As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' aNewPassword and aRequestor are adjacent Strings. A positional swap compiles and sends
        ''' the requestor text as the new password.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncResetPassword", ReplyAction:="http://tempuri.org/ISyncService/SyncResetPasswordResponse")>  _
        Function SyncResetPasswordAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aNewPassword As String, ByVal aRequestor As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Header-only, like SyncGetLastToolVersionData. Nothing in the signature distinguishes the
        ''' two, so the Action string is the only guard.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastToolVersion", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastToolVersionResponse")>  _
        Function SyncGetLastToolVersion(ByVal pHeader As SyncServiceMyHeader) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetLastToolVersion. It is paired by name with the method above, not
        ''' with SyncGetLastToolVersionDataAsync.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastToolVersion", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastToolVersionResponse")>  _
        Function SyncGetLastToolVersionAsync(ByVal pHeader As SyncServiceMyHeader) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Unlike SyncGetUpdatedPriceListInfo, this sends no list of price lists, only the header
        ''' and lastSyncDate.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastPriceListInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastPriceListInfoResponse")>  _
        Function SyncGetLastPriceListInfo(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetLastPriceListInfo. It keeps the single lastSyncDate String after
        ''' the header.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetLastPriceListInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetLastPriceListInfoResponse")>  _
        Function SyncGetLastPriceListInfoAsync(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Nothing and an empty array serialize differently (a nil element versus an empty one).
        ''' The service can therefore receive them as different inputs for inPricelist.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedPriceListInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedPriceListInfoResponse")>  _
        Function SyncGetUpdatedPriceListInfo(ByVal pHeader As SyncServiceMyHeader, ByVal inPricelist() As String, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' inPricelist is an array reference in VB, but it is serialized into the message. Any
        ''' change the service makes to it never reaches the caller's array.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedPriceListInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedPriceListInfoResponse")>  _
        Function SyncGetUpdatedPriceListInfoAsync(ByVal pHeader As SyncServiceMyHeader, ByVal inPricelist() As String, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Vendor id, price version, seqno and link id form one four-Integer key.
        ''' SyncGetPriceListOtherData and both parts-chunk calls take the same four in the same
        ''' order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListDataResponse")>  _
        Function SyncGetPriceListData(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetPriceListData. Its four Integers must keep their names and order to
        ''' stay paired.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListDataResponse")>  _
        Function SyncGetPriceListDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Identical parameter list to SyncGetPriceListData. The Action alone decides which of the
        ''' two runs for the same key.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListOtherData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListOtherDataResponse")>  _
        Function SyncGetPriceListOtherData(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetPriceListOtherData. A wrong Action on it compiles just as on the
        ''' blocking method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListOtherData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListOtherDataResponse")>  _
        Function SyncGetPriceListOtherDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' chunkStartRobertId is an Int32 and the contract does not reject zero or negative values.
        ''' The vendor, version, seqno and link key is repeated on every chunk call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkDataResponse")>  _
        Function SyncGetPriceListPartsChunkData(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer, ByVal chunkStartRobertId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' chunkMaxRows and chunkStartRobertId are the last two Integers and can be swapped
        ''' positionally. For example, (…, 500, 1) and (…, 1, 500) both compile but send different
        ''' requests.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkDataResponse")>  _
        Function SyncGetPriceListPartsChunkDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer, ByVal chunkStartRobertId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This takes the price-list key plus chunkMaxRows but no start id. The paged rows are
        ''' fetched with SyncGetPriceListPartsChunkData. If rows are paged chunkMaxRows at a time,
        ''' 1,250 parts at 500 rows take three data calls returning 500, 500 and 250.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkInfoResponse")>  _
        Function SyncGetPriceListPartsChunkInfo(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Its parameters equal the first six of SyncGetPriceListPartsChunkData. The only extra
        ''' argument the data call takes is chunkStartRobertId.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetPriceListPartsChunkInfoResponse")>  _
        Function SyncGetPriceListPartsChunkInfoAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aVendorId As Integer, ByVal aPriceVersion As Integer, ByVal aPriceVersionSeqno As Integer, ByVal aPtLinkId As Integer, ByVal chunkMaxRows As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncGetUpdatedRefDataInfo and SyncGetUpdatedRefData take the same (header, lastSyncDate)
        ''' pair, with distinct Actions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataInfoResponse")>  _
        Function SyncGetUpdatedRefDataInfo(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetUpdatedRefDataInfo. It is paired by its full name, so it does not
        ''' pair with SyncGetUpdatedRefData.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataInfo", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataInfoResponse")>  _
        Function SyncGetUpdatedRefDataInfoAsync(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same signature as SyncGetUpdatedRefDataInfo. The two names differ only by the "Info"
        ''' suffix, so a trimmed name here would merge them under one Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedRefData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataResponse")>  _
        Function SyncGetUpdatedRefData(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncGetUpdatedRefData. lastSyncDate is sent verbatim, as in the blocking
        ''' method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetUpdatedRefData", ReplyAction:="http://tempuri.org/ISyncService/SyncGetUpdatedRefDataResponse")>  _
        Function SyncGetUpdatedRefDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal lastSyncDate As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' One of the five FileId downloads. Here the id is resolved against the forms file set
        ''' chosen by this Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadFormsFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadFormsFileDataResponse")>  _
        Function SyncDownloadFormsFileData(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownloadFormsFileData. FileId keeps the exact name of the blocking
        ''' method.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadFormsFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadFormsFileDataResponse")>  _
        Function SyncDownloadFormsFileDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' FileId download under the report Action. The same number sent under another download
        ''' Action refers to a different file set.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadReportFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadReportFileDataResponse")>  _
        Function SyncDownloadReportFileData(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownloadReportFileData. Its single Integer parameter pairs it with the
        ''' method above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadReportFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadReportFileDataResponse")>  _
        Function SyncDownloadReportFileDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' FileId download under the vendor Action. Its signature is identical to the other four
        ''' download calls.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadVendorFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadVendorFileDataResponse")>  _
        Function SyncDownloadVendorFileData(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownloadVendorFileData. The Task completes with a new header once the
        ''' reply arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadVendorFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadVendorFileDataResponse")>  _
        Function SyncDownloadVendorFileDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' FileId download under the NS order template Action. It is the last of the five calls
        ''' sharing the (header, Integer) shape.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadNSOrderTemplateFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadNSOrderTemplateFileDataResponse")>  _
        Function SyncDownloadNSOrderTemplateFileData(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownloadNSOrderTemplateFileData. It has the same shape as the other
        ''' download twins.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownloadNSOrderTemplateFileData", ReplyAction:="http://tempuri.org/ISyncService/SyncDownloadNSOrderTemplateFileDataResponse")>  _
        Function SyncDownloadNSOrderTemplateFileDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal FileId As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' OrderCount is sent beside NSOrderParamList without any link between them. The caller
        ''' keeps it equal to the number of entries the string holds.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSOrderUpdateList", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSOrderUpdateListResponse")>  _
        Function SyncGetNSOrderUpdateList(ByVal pHeader As SyncServiceMyHeader, ByVal NSOrderParamList As String, ByVal OrderCount As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Takes the list then the count, the reverse of SyncGetOrderCreditAssessmentUpdates, which
        ''' takes count then list. A call copied between them is caught only because Option Strict
        ''' forbids implicit Integer and String conversions.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncGetNSOrderUpdateList", ReplyAction:="http://tempuri.org/ISyncService/SyncGetNSOrderUpdateListResponse")>  _
        Function SyncGetNSOrderUpdateListAsync(ByVal pHeader As SyncServiceMyHeader, ByVal NSOrderParamList As String, ByVal OrderCount As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' OrderId, CustId and SeqNo are Strings here, whereas SyncCancelNSORequest takes the same
        ''' three as Integers.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownNSOrderUpdate", ReplyAction:="http://tempuri.org/ISyncService/SyncDownNSOrderUpdateResponse")>  _
        Function SyncDownNSOrderUpdate(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal aCustId As String, ByVal aSeqNo As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncDownNSOrderUpdate. A caller converting the Integer SeqNo used
        ''' elsewhere sends 7 as "7". The text goes through with no numeric check.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncDownNSOrderUpdate", ReplyAction:="http://tempuri.org/ISyncService/SyncDownNSOrderUpdateResponse")>  _
        Function SyncDownNSOrderUpdateAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal aCustId As String, ByVal aSeqNo As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This operation spells the parameter fromEmail, lower-case, where the others use
        ''' FromEmail. Element names are case-sensitive, so each spelling stays exactly as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDataResponse")>  _
        Function SyncSubmitCreditCheckData(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal fromEmail As String, ByVal IsTestMode As Boolean, ByVal approvalServiceLevel As String, ByVal requestSeqno As Integer) As SyncServiceMyHeader
        
        ''' <summary>
        ''' approvalServiceLevel and requestSeqno come after IsTestMode. The first nine parameters
        ''' follow the nine-parameter submit order, except that fromEmail is spelled in lower case.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDataResponse")>  _
        Function SyncSubmitCreditCheckDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal fromEmail As String, ByVal IsTestMode As Boolean, ByVal approvalServiceLevel As String, ByVal requestSeqno As Integer) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' aOrderId is an Integer while sRobertOrderId is a String within the same call. Both ids
        ''' must be supplied, each in its own type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelCreditApp", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelCreditAppResponse")>  _
        Function SyncCancelCreditApp(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aCreditAppSeqno As Integer, ByVal sRobertOrderId As String, ByVal sOrderSalesDealerId As String) As SyncServiceMyHeader
        
        ''' <summary>
        ''' aOrderId and aCreditAppSeqno are adjacent Integers, and sRobertOrderId and
        ''' sOrderSalesDealerId adjacent Strings. Either pair can be swapped with no compile error.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncCancelCreditApp", ReplyAction:="http://tempuri.org/ISyncService/SyncCancelCreditAppResponse")>  _
        Function SyncCancelCreditAppAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aCreditAppSeqno As Integer, ByVal sRobertOrderId As String, ByVal sOrderSalesDealerId As String) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same shape as the document uploads, with aOrderAttachmentID inserted after aOrderId.
        ''' Both are Integers, so the compiler does not check their order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckAttachment", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckAttachmentResponse")>  _
        Function SyncSubmitCreditCheckAttachment(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderAttachmentID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitCreditCheckAttachment. It keeps the capital "ID" spelling of
        ''' aOrderAttachmentID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckAttachment", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckAttachmentResponse")>  _
        Function SyncSubmitCreditCheckAttachmentAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderAttachmentID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' SyncSubmitCreditCheckDocs, SyncSubmitOrderSubmitDocs, SyncSubmitNSOrderDocs and
        ''' SyncSubmitNSAOrderDocs all take (header, Integer, String, String, Boolean). The Action
        ''' alone selects which document set the file goes to.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDocsResponse")>  _
        Function SyncSubmitCreditCheckDocs(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitCreditCheckDocs. aOrderSalesDealerId and FileName are adjacent
        ''' Strings, so named arguments keep each value on its own element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitCreditCheckDocsResponse")>  _
        Function SyncSubmitCreditCheckDocsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' aOrderId is a String here, but an Integer in SyncSubmitOrderSubmitDocs and the other
        ''' document uploads. Callers convert between the two. A String id is sent exactly as given,
        ''' with no numeric check in the contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderDataResponse")>  _
        Function SyncSubmitOrderData(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitOrderData. It shares its nine-parameter list with
        ''' SyncNSOrderDataAsync and SyncSubmitOrderDataForNSAAsync, so the method name picks the
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderData", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderDataResponse")>  _
        Function SyncSubmitOrderDataAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As String, ByVal robOrderId As String, ByVal aOrderNum As String, ByVal aOrderSeq As String, ByVal aCustId As String, ByVal aOrderSalesDealerId As String, ByVal FromEmail As String, ByVal IsTestMode As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Same (Integer, String, String, Boolean) tail as SyncSubmitCreditCheckDocs. The first
        ''' String is the dealer id and the second FileName; a positional swap compiles.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderSubmitDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderSubmitDocsResponse")>  _
        Function SyncSubmitOrderSubmitDocs(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitOrderSubmitDocs. Its parameters match the blocking method in
        ''' name, type and order.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitOrderSubmitDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitOrderSubmitDocsResponse")>  _
        Function SyncSubmitOrderSubmitDocsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Another upload with the shared document signature. The Action routes the file to the NS
        ''' order document set.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSOrderDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSOrderDocsResponse")>  _
        Function SyncSubmitNSOrderDocs(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitNSOrderDocs. FirstTime is a Boolean value type and is always
        ''' sent, False when unset.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSOrderDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSOrderDocsResponse")>  _
        Function SyncSubmitNSOrderDocsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' Document upload under the NSA order Action. Its signature is identical to the three
        ''' other document uploads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSAOrderDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSAOrderDocsResponse")>  _
        Function SyncSubmitNSAOrderDocs(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitNSAOrderDocs. It is paired by name with the method above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSAOrderDocs", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSAOrderDocsResponse")>  _
        Function SyncSubmitNSAOrderDocsAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aOrderId As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
        ''' <summary>
        ''' This call is keyed by aID rather than an order id. The Integer passed must come from the
        ''' source this operation expects, since its type matches the order-keyed uploads.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSOrderInstanceFileFile", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSOrderInstanceFileFileResponse")>  _
        Function SyncSubmitNSOrderInstanceFileFile(ByVal pHeader As SyncServiceMyHeader, ByVal aID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As SyncServiceMyHeader
        
        ''' <summary>
        ''' Async form of SyncSubmitNSOrderInstanceFileFile. It keeps the aID name and the repeated
        ''' "FileFile" in its name, since both are part of the wire contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ISyncService/SyncSubmitNSOrderInstanceFileFile", ReplyAction:="http://tempuri.org/ISyncService/SyncSubmitNSOrderInstanceFileFileResponse")>  _
        Function SyncSubmitNSOrderInstanceFileFileAsync(ByVal pHeader As SyncServiceMyHeader, ByVal aID As Integer, ByVal aOrderSalesDealerId As String, ByVal FileName As String, ByVal FirstTime As Boolean) As System.Threading.Tasks.Task(Of SyncServiceMyHeader)
        
    End Interface
    
End Namespace
