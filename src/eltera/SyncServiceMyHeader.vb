Namespace eltera

    ''' <summary>
    ''' Data contract for the header exchanged with the synchronisation service. The contract Name
    ''' and Namespace must match the service's own contract exactly, or the serializer will not
    ''' recognise the header and its members will not deserialize.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute(Name:="SyncService.MyHeader", [Namespace]:="http://schemas.datacontract.org/2004/07/TBSService")> _
    Public Class SyncServiceMyHeader
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Excluded from binary serialization, which the Serializable attribute enables. Unknown
        ''' members kept here for a round-trip are lost if the header is copied that way.
        ''' </summary>
        <System.NonSerialized()> _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

        ''' <summary>
        ''' OptionalField on every field lets binary deserialization accept a stream that lacks the
        ''' field. The missing field keeps its type default: False, 0 or Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private MandatoryField As Boolean

        ''' <summary>
        ''' Kept as text rather than DateTime, so no parsing or time-zone handling happens in this
        ''' class; whatever format the service sends is passed through and printed as received.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private ResponseDateTimeField As String

        ''' <summary>
        ''' Nothing in this class reads or validates the error text; deciding whether a reply failed
        ''' is left to the code that receives the header.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private ResponseErrorField As String

        ''' <summary>
        ''' A String, so two versions compare as text unless a caller parses them; for example "10"
        ''' sorts before "9" ordinally.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private RobertToolVersionField As String

        ''' <summary>
        ''' The three session ids are plain Integer, so an id the service never sent reads 0 and
        ''' cannot be told apart from a real id of 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncAttachmentSessionIDField As Integer

        <System.Runtime.Serialization.OptionalField()> _
        Private SyncDocSessionIDField As Integer

        <System.Runtime.Serialization.OptionalField()> _
        Private SyncNSOrderFileSessionIDField As Integer

        ''' <summary>
        ''' The data contract serializer writes byte arrays as base64 text, so the payload grows by
        ''' about a third on the wire.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncOrderAttachmentField() As Byte

        ''' <summary>
        ''' Program prints this after SyncGetComments; a reply that omits it reads False,
        ''' indistinguishable from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncStatusField As Boolean

        ''' <summary>
        ''' Each level of the jagged array, and each string, may be Nothing independently, so
        ''' readers must check every level before indexing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncString3dJagArrayField()()() As String

        ''' <summary>
        ''' Program's String.Join call needs this to be non-Nothing, since String.Join throws
        ''' ArgumentNullException on a Nothing array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncStringArrayField() As String

        ''' <summary>
        ''' Each row of the two-level array may have its own length or be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncStringJagArrayField()() As String

        ''' <summary>
        ''' SyncXML and SyncXMLbytes are separate members; setting one does not update the other,
        ''' and nothing here keeps them in step.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncXMLField As String

        ''' <summary>
        ''' The bytes are not checked against SyncXML; a reply may carry either, both or neither.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private SyncXMLbytesField() As Byte

        <System.Runtime.Serialization.OptionalField()> _
        Private appKeyField As String

        ''' <summary>
        ''' canSync, validAppKey and validSyncDealer are independent Booleans; this class derives
        ''' none of them from the others or from appKey and dealerId.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private canSyncField As Boolean

        ''' <summary>
        ''' clientToolMode and clientToolVersion are free text; no value list or format is enforced
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private clientToolModeField As String

        <System.Runtime.Serialization.OptionalField()> _
        Private clientToolVersionField As String

        ''' <summary>
        ''' Held as String; the class neither generates nor validates this id.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private dbInstallationIDField As String

        ''' <summary>
        ''' The only member Program sets before calling SyncGetComments; every other member goes out
        ''' at its default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private dealerIdField As String

        <System.Runtime.Serialization.OptionalField()> _
        Private dealerPasswordField As String

        <System.Runtime.Serialization.OptionalField()> _
        Private downloadDetailField As String

        ''' <summary>
        ''' Separate from Mandatory; the two flags are stored and notified independently, and no
        ''' setter changes the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private downloadIsMandatoryField As Boolean

        ''' <summary>
        ''' downloadToVersion is text beside downloadDetail; neither setter changes or checks the
        ''' other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private downloadToVersionField As String

        ''' <summary>
        ''' errValidation and warningValidation are separate texts; this class sets neither and
        ''' never clears one when the other changes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private errValidationField As String

        <System.Runtime.Serialization.OptionalField()> _
        Private ptLinkIdField As Integer

        <System.Runtime.Serialization.OptionalField()> _
        Private validAppKeyField As Boolean

        <System.Runtime.Serialization.OptionalField()> _
        Private validSyncDealerField As Boolean

        <System.Runtime.Serialization.OptionalField()> _
        Private warningValidationField As String

        ''' <summary>
        ''' Empty, and the data contract serializer creates received headers without running
        ''' constructors, so initialisation placed here would reach only headers built in code.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Holds members sent by the service that this contract does not declare, so they are
        ''' written back out unchanged when the header is returned.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' ExtensionData is not a DataMember and its setter raises no PropertyChanged,
                ' unlike every declared member below.
                Return Me.extensionDataField
            End Get
            Set(ByVal value As System.Runtime.Serialization.ExtensionDataObject)
                Me.extensionDataField = value
            End Set
        End Property

        ''' <summary>
        ''' Value-type properties compare with Equals, so assigning the current value raises no
        ''' PropertyChanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property Mandatory() As Boolean
            Get
                Return Me.MandatoryField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.MandatoryField.Equals(value) Then
                    ' The field is assigned before the event is raised, so a handler that reads
                    ' Mandatory sees the new value.
                    Me.MandatoryField = value
                    ' The name literal must match the property name exactly; a listener filtering
                    ' on "Mandatory" would miss the event if the two drifted apart.
                    Me.RaisePropertyChanged("Mandatory")
                End If
            End Set
        End Property

        ''' <summary>
        ''' DataMember with no Name or Order: the wire name is the property name, case included, and
        ''' members are written in ordinal alphabetical order, so capitalised names such as
        ''' ResponseDateTime come before lower-case ones such as appKey.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ResponseDateTime() As String
            Get
                Return Me.ResponseDateTimeField
            End Get
            Set(ByVal value As String)
                ' String properties compare by reference, not content. Assigning an equal string
                ' held in a different instance still raises PropertyChanged, for example a value
                ' read back from a deserialized reply.
                If Not Object.ReferenceEquals(Me.ResponseDateTimeField, value) Then
                    Me.ResponseDateTimeField = value
                    Me.RaisePropertyChanged("ResponseDateTime")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ResponseError() As String
            Get
                Return Me.ResponseErrorField
            End Get
            Set(ByVal value As String)
                ' Example: with ResponseError Nothing, assigning Nothing raises nothing, while
                ' assigning an empty string raises PropertyChanged because the references differ.
                If Not Object.ReferenceEquals(Me.ResponseErrorField, value) Then
                    Me.ResponseErrorField = value
                    Me.RaisePropertyChanged("ResponseError")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property RobertToolVersion() As String
            Get
                Return Me.RobertToolVersionField
            End Get
            Set(ByVal value As String)
                ' Assigning back the exact instance returned by the getter, or Nothing over
                ' Nothing, is the case the reference check skips.
                If Not Object.ReferenceEquals(Me.RobertToolVersionField, value) Then
                    Me.RobertToolVersionField = value
                    Me.RaisePropertyChanged("RobertToolVersion")
                End If
            End Set
        End Property

        ''' <summary>
        ''' IsRequired is left at its default False, so a received header without
        ''' SyncAttachmentSessionID deserializes with the field at 0 instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncAttachmentSessionID() As Integer
            Get
                Return Me.SyncAttachmentSessionIDField
            End Get
            Set(ByVal value As Integer)
                ' Example: changing from 5 to 5 raises nothing; from 5 to 6 raises one
                ' PropertyChanged carrying the name SyncAttachmentSessionID.
                If Not Me.SyncAttachmentSessionIDField.Equals(value) Then
                    Me.SyncAttachmentSessionIDField = value
                    Me.RaisePropertyChanged("SyncAttachmentSessionID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncDocSessionID() As Integer
            Get
                Return Me.SyncDocSessionIDField
            End Get
            Set(ByVal value As Integer)
                ' Setting SyncDocSessionID to 0 on a new header raises nothing, since 0 is already
                ' the field's value.
                If Not Me.SyncDocSessionIDField.Equals(value) Then
                    Me.SyncDocSessionIDField = value
                    Me.RaisePropertyChanged("SyncDocSessionID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncNSOrderFileSessionID() As Integer
            Get
                Return Me.SyncNSOrderFileSessionIDField
            End Get
            Set(ByVal value As Integer)
                If Not Me.SyncNSOrderFileSessionIDField.Equals(value) Then
                    Me.SyncNSOrderFileSessionIDField = value
                    Me.RaisePropertyChanged("SyncNSOrderFileSessionID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncOrderAttachment() As Byte()
            Get
                ' The getter hands out the stored array itself, so a caller that edits its bytes
                ' changes this header's contents directly.
                Return Me.SyncOrderAttachmentField
            End Get
            Set(ByVal value As Byte())
                ' Only a new array reference raises PropertyChanged. Changing bytes inside the
                ' current array raises nothing.
                If Not Object.ReferenceEquals(Me.SyncOrderAttachmentField, value) Then
                    Me.SyncOrderAttachmentField = value
                    Me.RaisePropertyChanged("SyncOrderAttachment")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncStatus() As Boolean
            Get
                Return Me.SyncStatusField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.SyncStatusField.Equals(value) Then
                    Me.SyncStatusField = value
                    ' SyncStatus changes are reported like any other member; nothing here ties it
                    ' to ResponseError.
                    Me.RaisePropertyChanged("SyncStatus")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncString3dJagArray() As String()()()
            Get
                ' Returns the stored outer array, so callers share it and every inner array with
                ' this header.
                Return Me.SyncString3dJagArrayField
            End Get
            Set(ByVal value As String()()())
                ' Only replacing the outer array is detected. Changes to inner arrays or their
                ' strings raise no PropertyChanged.
                If Not Object.ReferenceEquals(Me.SyncString3dJagArrayField, value) Then
                    Me.SyncString3dJagArrayField = value
                    Me.RaisePropertyChanged("SyncString3dJagArray")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncStringArray() As String()
            Get
                ' Program reads this getter once per reply; it returns the stored array, so the
                ' join reads live data and no copy is made.
                Return Me.SyncStringArrayField
            End Get
            Set(ByVal value As String())
                If Not Object.ReferenceEquals(Me.SyncStringArrayField, value) Then
                    Me.SyncStringArrayField = value
                    Me.RaisePropertyChanged("SyncStringArray")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncStringJagArray() As String()()
            Get
                Return Me.SyncStringJagArrayField
            End Get
            Set(ByVal value As String()())
                If Not Object.ReferenceEquals(Me.SyncStringJagArrayField, value) Then
                    Me.SyncStringJagArrayField = value
                    Me.RaisePropertyChanged("SyncStringJagArray")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncXML() As String
            Get
                Return Me.SyncXMLField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.SyncXMLField, value) Then
                    Me.SyncXMLField = value
                    Me.RaisePropertyChanged("SyncXML")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property SyncXMLbytes() As Byte()
            Get
                Return Me.SyncXMLbytesField
            End Get
            Set(ByVal value As Byte())
                If Not Object.ReferenceEquals(Me.SyncXMLbytesField, value) Then
                    ' Replacing SyncXMLbytes with a new array holding the same bytes still raises
                    ' PropertyChanged, because only the reference is compared.
                    Me.SyncXMLbytesField = value
                    Me.RaisePropertyChanged("SyncXMLbytes")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property appKey() As String
            Get
                Return Me.appKeyField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.appKeyField, value) Then
                    Me.appKeyField = value
                    Me.RaisePropertyChanged("appKey")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property canSync() As Boolean
            Get
                Return Me.canSyncField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.canSyncField.Equals(value) Then
                    ' Boolean setters raise at most once per actual flip: setting canSync to True
                    ' twice raises one event.
                    Me.canSyncField = value
                    Me.RaisePropertyChanged("canSync")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property clientToolMode() As String
            Get
                Return Me.clientToolModeField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.clientToolModeField, value) Then
                    Me.clientToolModeField = value
                    Me.RaisePropertyChanged("clientToolMode")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property clientToolVersion() As String
            Get
                Return Me.clientToolVersionField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.clientToolVersionField, value) Then
                    Me.clientToolVersionField = value
                    Me.RaisePropertyChanged("clientToolVersion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property dbInstallationID() As String
            Get
                Return Me.dbInstallationIDField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.dbInstallationIDField, value) Then
                    Me.dbInstallationIDField = value
                    Me.RaisePropertyChanged("dbInstallationID")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property dealerId() As String
            Get
                ' Program prints this from the reply object, so the value shown is what came back,
                ' not the header Program built.
                Return Me.dealerIdField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.dealerIdField, value) Then
                    ' Program's object initializer sets dealerId on a new header whose field is
                    ' Nothing, so that assignment raises PropertyChanged before any handler can be
                    ' attached.
                    Me.dealerIdField = value
                    Me.RaisePropertyChanged("dealerId")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property dealerPassword() As String
            Get
                Return Me.dealerPasswordField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.dealerPasswordField, value) Then
                    Me.dealerPasswordField = value
                    Me.RaisePropertyChanged("dealerPassword")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property downloadDetail() As String
            Get
                Return Me.downloadDetailField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.downloadDetailField, value) Then
                    Me.downloadDetailField = value
                    Me.RaisePropertyChanged("downloadDetail")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property downloadIsMandatory() As Boolean
            Get
                ' downloadIsMandatory reads False until set, even if Mandatory is True.
                Return Me.downloadIsMandatoryField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.downloadIsMandatoryField.Equals(value) Then
                    Me.downloadIsMandatoryField = value
                    Me.RaisePropertyChanged("downloadIsMandatory")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property downloadToVersion() As String
            Get
                Return Me.downloadToVersionField
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing to a downloadToVersion that already holds text raises
                ' PropertyChanged, since Nothing and any string instance differ by reference.
                If Not Object.ReferenceEquals(Me.downloadToVersionField, value) Then
                    Me.downloadToVersionField = value
                    Me.RaisePropertyChanged("downloadToVersion")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property errValidation() As String
            Get
                ' Returns Nothing until set; this class never fills errValidation itself.
                Return Me.errValidationField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.errValidationField, value) Then
                    Me.errValidationField = value
                    Me.RaisePropertyChanged("errValidation")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property ptLinkId() As Integer
            Get
                ' Returns 0 until assigned or deserialized from a reply carrying ptLinkId.
                Return Me.ptLinkIdField
            End Get
            Set(ByVal value As Integer)
                If Not Me.ptLinkIdField.Equals(value) Then
                    Me.ptLinkIdField = value
                    Me.RaisePropertyChanged("ptLinkId")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property validAppKey() As Boolean
            Get
                Return Me.validAppKeyField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.validAppKeyField.Equals(value) Then
                    Me.validAppKeyField = value
                    Me.RaisePropertyChanged("validAppKey")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property validSyncDealer() As Boolean
            Get
                ' validSyncDealer is not computed from dealerId or dealerPassword; it holds
                ' whatever value was last set or received.
                Return Me.validSyncDealerField
            End Get
            Set(ByVal value As Boolean)
                If Not Me.validSyncDealerField.Equals(value) Then
                    Me.validSyncDealerField = value
                    Me.RaisePropertyChanged("validSyncDealer")
                End If
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute()> _
        Public Property warningValidation() As String
            Get
                Return Me.warningValidationField
            End Get
            Set(ByVal value As String)
                If Not Object.ReferenceEquals(Me.warningValidationField, value) Then
                    Me.warningValidationField = value
                    ' Each assignment that passes the check raises exactly one event; there is no
                    ' batching, so setting many members fires one event per changed member.
                    Me.RaisePropertyChanged("warningValidation")
                End If
            End Set
        End Property

        ''' <summary>
        ''' Raised synchronously inside the setter on the calling thread; a handler that throws
        ''' propagates out of the property assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived types can raise the event for their own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
