' Stand-in for the partner's synchronisation service (SOAP 1.1 over HTTP), a remote business
' server that is not rebuilt here: a plain HttpListener responder, started and stopped by its
' caller on a localhost prefix, that answers every ISyncService operation from what it was sent.
Imports System.IO
Imports System.Net
Imports System.Threading
Imports System.Xml.Linq

Public Class SyncServiceStandIn
    Implements IDisposable

    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private Shared ReadOnly Arrays As XNamespace = "http://schemas.microsoft.com/2003/10/Serialization/Arrays"
    Private Shared ReadOnly Instance As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Private Const ActionPrefix As String = "http://tempuri.org/ISyncService/"

    Private ReadOnly fListener As New HttpListener()
    Private fAnswered As Integer

    ''' <summary>prefix: where to listen, such as http://localhost:8731/SyncService/</summary>
    Public Sub New(prefix As String)
        fListener.Prefixes.Add(prefix)
    End Sub

    Public Sub Start()
        fListener.Start()
        Dim listening As New Thread(AddressOf Listen) With {.IsBackground = True}
        listening.Start()
    End Sub

    Public Sub [Stop]()
        fListener.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

    Private Sub Listen()
        Do
            Dim context As HttpListenerContext
            Try
                context = fListener.GetContext()
            Catch ex As Exception When TypeOf ex Is HttpListenerException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is InvalidOperationException
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        Loop
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim action = If(context.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim body As XElement
        Try
            If Not action.StartsWith(ActionPrefix) Then Throw New NotSupportedException("Unknown action " & action)
            Dim operation = action.Substring(ActionPrefix.Length)
            Dim request = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            If request.Name <> Tempuri + operation Then Throw New NotSupportedException("Unknown action " & action)
            body = New XElement(Tempuri + (operation & "Response"), New XElement(Tempuri + (operation & "Result"), Result(operation, request)))
            context.Response.StatusCode = 200
            Interlocked.Increment(fAnswered)
        Catch ex As Exception
            body = New XElement(Soap + "Fault", New XElement("faultcode", "s:Client"), New XElement("faultstring", ex.Message))
            context.Response.StatusCode = 500
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Soap), New XElement(Soap + "Body", body))
        Using writer As New StreamWriter(context.Response.OutputStream, New Text.UTF8Encoding(False))
            writer.Write(envelope.ToString(SaveOptions.DisableFormatting))
        End Using
    End Sub

    ''' <summary>The content of the operation's result element.</summary>
    Private Function Result(operation As String, request As XElement) As Object
        Dim arguments = request.Elements().ToList()
        Select Case operation
            Case "ConnectivityTesting"
                Return "true"
            Case "SyncCheckPriceVersion"
                Return String.Join("/", arguments.Select(Function(a) a.Value))
            Case "SyncGetMaxNSOSeqWithNSOFile"
                Return fAnswered
            Case "GetOrderInfoForFailedMessage"
                Return Answered(arguments.Single(), {})
        End Select
        Dim header = arguments.First(Function(a) a.Name.LocalName = "pHeader" OrElse a.Name.LocalName = "myHeader2")
        Dim others = arguments.Where(Function(a) a IsNot header).SelectMany(Function(a) If(a.HasElements, a.Elements(), {a}))
        Return Answered(header, others.Select(Function(a) a.Value))
    End Function

    ''' <summary>
    ''' The members received, in their order and names, with SyncStatus true and, where it has them
    ''' (a header does), the time of the answer and the call's other arguments.
    ''' </summary>
    Private Shared Function Answered(received As XElement, otherArguments As IEnumerable(Of String)) As Object()
        For Each member In received.Elements()
            Select Case member.Name.LocalName
                Case "SyncStatus"
                    member.Value = "true"
                Case "ResponseDateTime"
                    member.Attribute(Instance + "nil")?.Remove()
                    member.Value = DateTime.Now.ToString("s")
                Case "SyncStringArray"
                    member.Attribute(Instance + "nil")?.Remove()
                    member.ReplaceNodes(otherArguments.Select(Function(a) New XElement(Arrays + "string", a)))
            End Select
        Next
        Return received.Attributes().Cast(Of Object)().Concat(received.Nodes()).ToArray()
    End Function
End Class
