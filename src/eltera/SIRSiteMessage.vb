' Holds one site record that is exchanged with a service through the DataContractSerializer. The
' record is a flat set of string, integer and Boolean values plus one nested header object, and
' each value is kept in a private backing field exposed through a property. The serializer reads
' and writes the properties, so incoming values pass through the same setters that calling or UI
' code uses. Each setter compares the new value with the stored one and, only when they differ,
' stores it and calls RaisePropertyChanged, which fires PropertyChanged for binding listeners.
' Elements the contract does not recognise are kept in ExtensionData so that a round trip
' preserves them. No member depends on another member or on the order of calls.
Namespace eltera
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these accessors. The DataContract Name and
    ''' Namespace set the XML element name and namespace used on the wire, so they must stay
    ''' identical to what the other endpoint sends or expects, or the message will not match this
    ''' type. Serializable also opts the fields into formatter-based serialization, which is what
    ''' the OptionalField and NonSerialized markers below affect.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SIRSiteMessage", [Namespace]:="http://schemas.datacontract.org/2004/07/TBSService.Message"),  _
     System.SerializableAttribute()>  _
    Public Class SIRSiteMessage
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The DataContractSerializer fills this with any incoming elements that match no data
        ''' member here, and writes them back out on the next write. Because it is NonSerialized,
        ''' formatter-based serialization skips it, so unknown data survives a data-contract round
        ''' trip but not a formatter round trip.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter deserialization accept a stream that lacks this field
        ''' instead of throwing. The field then keeps its default: Nothing for strings, False for
        ''' Booleans and 0 for Integers. The same marker and rule apply to every backing field
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AppKeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AttachTypeField As String
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so a message that omits CanSync and one that sends false
        ''' both leave this False, and callers cannot tell the two cases apart.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CanSyncField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientToolModeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ClientToolVersionField As String
        
        ''' <summary>
        ''' Kept as a String, so this class does no date parsing or culture conversion; whatever
        ''' text arrives is stored and sent back unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompletionDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomerNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomerNetworkAccessField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DbInstallationIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DealerIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DealerPasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FromEmailField As String
        
        ''' <summary>
        ''' Also a plain String, with no address format check anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsTestModeField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModemNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModemPwdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderNumField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderSalesDealerIdField As String
        
        ''' <summary>
        ''' The lowercase "a" affects order as well as the element name. Without an explicit Order,
        ''' data members are sorted ordinally, so OrderattachmentId comes after OrderSalesDealerId
        ''' ('S' is 83, 'a' is 97). Renamed to OrderAttachmentId, it would sort before OrderId ('A'
        ''' 65 is below 'I' 73) and would no longer match the case-sensitive element name.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderattachmentIdField As Integer
        
        ''' <summary>
        ''' This is the only member typed as another class of this program. It is written as a
        ''' nested element through that type's own contract, and it stays Nothing when the message
        ''' carries no header.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PHeaderField As SyncServiceMyHeader
        
        ''' <summary>
        ''' PON sorts ahead of Path in ordinal order because 'O' (79) is below 'a' (97). The same
        ''' rule puts SIRSent and SIRSiteId ahead of SerialNumber further down ('I' 73 is below 'e'
        ''' 101).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PONField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PathField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PrimaryFNNField As String
        
        ''' <summary>
        ''' Integer identifiers such as this one default to 0 when absent, so a stored 0 cannot by
        ''' itself show that a real id was sent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PtLinkIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RelatedSystemApplicationsField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RobOrderIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SIRSentField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SIRSiteIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SerialNumberField As String
        
        ''' <summary>
        ''' SyncAttachmentSessionIDField and SyncDocSessionIDField are independent integers. Nothing
        ''' in this class ties them to each other or to SyncStatus, so any consistency between them
        ''' is up to the code that assigns them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SyncAttachmentSessionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SyncDocSessionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SyncStatusField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TRNField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactEmailField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactFaxField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactMobileField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactPhnField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactRoleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechContactTitleField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TechUseSiteContactField As String
        
        ''' <summary>
        ''' BrowsableAttribute(False) hides this from property grids and designers. Implementing
        ''' IExtensibleDataObject is how the serializer finds the store for unknown elements. The
        ''' property carries no DataMember, so it is never written as an element of its own.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data properties, assigning here does no comparison and raises no
                ' PropertyChanged, so listeners are not told when the stored unknown data is
                ' replaced.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember with no arguments uses the property name as the element name, marks the
        ''' member as not required, and emits default values. So AppKey is written even when it is
        ''' Nothing, and a message without it still deserializes. Deserialization assigns through
        ''' this setter, so incoming values also go through the change check below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AppKey() As String
            Get
                Return Me.AppKeyField
            End Get
            Set
                ' The string check compares references, not text. Assigning the same string
                ' instance again, or Nothing over Nothing, does nothing. A freshly built string
                ' with equal text, such as one returned by String.Concat, is a different instance,
                ' so it is stored and the event fires again. Every String property in this class
                ' follows this rule.
                If (Object.ReferenceEquals(Me.AppKeyField, value) <> true) Then
                    Me.AppKeyField = value
                    ' The field is assigned before the event fires, so a handler that reads AppKey
                    ' already sees the new value. The name passed must equal the property name
                    ' exactly for binding listeners to match the notification.
                    Me.RaisePropertyChanged("AppKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AttachType() As String
            Get
                Return Me.AttachTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AttachTypeField, value) <> true) Then
                    Me.AttachTypeField = value
                    Me.RaisePropertyChanged("AttachType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CanSync() As Boolean
            Get
                Return Me.CanSyncField
            End Get
            Set
                ' Value-typed properties use Equals instead, which compares values. Assigning True
                ' when CanSync is already True raises nothing, while changing True to False stores
                ' False and raises exactly one notification.
                If (Me.CanSyncField.Equals(value) <> true) Then
                    Me.CanSyncField = value
                    Me.RaisePropertyChanged("CanSync")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClientToolMode() As String
            Get
                Return Me.ClientToolModeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientToolModeField, value) <> true) Then
                    Me.ClientToolModeField = value
                    Me.RaisePropertyChanged("ClientToolMode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ClientToolVersion() As String
            Get
                Return Me.ClientToolVersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ClientToolVersionField, value) <> true) Then
                    Me.ClientToolVersionField = value
                    Me.RaisePropertyChanged("ClientToolVersion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompletionDate() As String
            Get
                Return Me.CompletionDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompletionDateField, value) <> true) Then
                    Me.CompletionDateField = value
                    Me.RaisePropertyChanged("CompletionDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustomerName() As String
            Get
                Return Me.CustomerNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomerNameField, value) <> true) Then
                    Me.CustomerNameField = value
                    Me.RaisePropertyChanged("CustomerName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustomerNetworkAccess() As String
            Get
                Return Me.CustomerNetworkAccessField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomerNetworkAccessField, value) <> true) Then
                    Me.CustomerNetworkAccessField = value
                    Me.RaisePropertyChanged("CustomerNetworkAccess")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DbInstallationID() As String
            Get
                Return Me.DbInstallationIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DbInstallationIDField, value) <> true) Then
                    Me.DbInstallationIDField = value
                    Me.RaisePropertyChanged("DbInstallationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DealerId() As String
            Get
                Return Me.DealerIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DealerIdField, value) <> true) Then
                    Me.DealerIdField = value
                    Me.RaisePropertyChanged("DealerId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DealerPassword() As String
            Get
                Return Me.DealerPasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DealerPasswordField, value) <> true) Then
                    Me.DealerPasswordField = value
                    Me.RaisePropertyChanged("DealerPassword")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FromEmail() As String
            Get
                Return Me.FromEmailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FromEmailField, value) <> true) Then
                    Me.FromEmailField = value
                    Me.RaisePropertyChanged("FromEmail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddress() As String
            Get
                Return Me.IPAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IPAddressField, value) <> true) Then
                    Me.IPAddressField = value
                    Me.RaisePropertyChanged("IPAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsTestMode() As Boolean
            Get
                Return Me.IsTestModeField
            End Get
            Set
                If (Me.IsTestModeField.Equals(value) <> true) Then
                    Me.IsTestModeField = value
                    Me.RaisePropertyChanged("IsTestMode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModemNumber() As String
            Get
                Return Me.ModemNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ModemNumberField, value) <> true) Then
                    Me.ModemNumberField = value
                    Me.RaisePropertyChanged("ModemNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ModemPwd() As String
            Get
                Return Me.ModemPwdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ModemPwdField, value) <> true) Then
                    Me.ModemPwdField = value
                    Me.RaisePropertyChanged("ModemPwd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.NameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NameField, value) <> true) Then
                    Me.NameField = value
                    Me.RaisePropertyChanged("Name")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrderId() As String
            Get
                Return Me.OrderIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderIdField, value) <> true) Then
                    Me.OrderIdField = value
                    Me.RaisePropertyChanged("OrderId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrderNum() As String
            Get
                Return Me.OrderNumField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderNumField, value) <> true) Then
                    Me.OrderNumField = value
                    Me.RaisePropertyChanged("OrderNum")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrderSalesDealerId() As String
            Get
                Return Me.OrderSalesDealerIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderSalesDealerIdField, value) <> true) Then
                    Me.OrderSalesDealerIdField = value
                    Me.RaisePropertyChanged("OrderSalesDealerId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrderattachmentId() As Integer
            Get
                Return Me.OrderattachmentIdField
            End Get
            Set
                ' For an Integer, Equals compares numbers. Setting OrderattachmentId from 7 to 7
                ' is silent; setting it from 7 to 8 stores 8 and raises one notification named
                ' OrderattachmentId.
                If (Me.OrderattachmentIdField.Equals(value) <> true) Then
                    Me.OrderattachmentIdField = value
                    Me.RaisePropertyChanged("OrderattachmentId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PHeader() As SyncServiceMyHeader
            Get
                Return Me.PHeaderField
            End Get
            Set
                ' Here the reference rule applies to an object. Assigning a different
                ' SyncServiceMyHeader instance raises the event even when its contents match the
                ' old one. Changing members on the current instance goes unnoticed by this class,
                ' because it never looks inside the header.
                If (Object.ReferenceEquals(Me.PHeaderField, value) <> true) Then
                    Me.PHeaderField = value
                    Me.RaisePropertyChanged("PHeader")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PON() As String
            Get
                Return Me.PONField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PONField, value) <> true) Then
                    Me.PONField = value
                    Me.RaisePropertyChanged("PON")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Path() As String
            Get
                Return Me.PathField
            End Get
            Set
                ' The value is stored as given: no normalisation or existence check happens here,
                ' and Nothing and empty strings pass through unchanged.
                If (Object.ReferenceEquals(Me.PathField, value) <> true) Then
                    Me.PathField = value
                    Me.RaisePropertyChanged("Path")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PrimaryFNN() As String
            Get
                Return Me.PrimaryFNNField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PrimaryFNNField, value) <> true) Then
                    Me.PrimaryFNNField = value
                    Me.RaisePropertyChanged("PrimaryFNN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PtLinkId() As Integer
            Get
                Return Me.PtLinkIdField
            End Get
            Set
                If (Me.PtLinkIdField.Equals(value) <> true) Then
                    Me.PtLinkIdField = value
                    Me.RaisePropertyChanged("PtLinkId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RelatedSystemApplications() As String
            Get
                Return Me.RelatedSystemApplicationsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RelatedSystemApplicationsField, value) <> true) Then
                    Me.RelatedSystemApplicationsField = value
                    Me.RaisePropertyChanged("RelatedSystemApplications")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RobOrderId() As String
            Get
                Return Me.RobOrderIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RobOrderIdField, value) <> true) Then
                    Me.RobOrderIdField = value
                    Me.RaisePropertyChanged("RobOrderId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SIRSent() As Boolean
            Get
                Return Me.SIRSentField
            End Get
            Set
                ' Like the other Booleans, SIRSent notifies only on an actual flip. If a handler
                ' sets it back inside its own PropertyChanged callback, that raises one further,
                ' nested notification, and the chain stops once the value no longer changes.
                If (Me.SIRSentField.Equals(value) <> true) Then
                    Me.SIRSentField = value
                    Me.RaisePropertyChanged("SIRSent")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SIRSiteId() As Integer
            Get
                Return Me.SIRSiteIdField
            End Get
            Set
                ' SIRSiteId is handled exactly like the other data members. Nothing here treats it
                ' as a key or checks that it is unique or positive.
                If (Me.SIRSiteIdField.Equals(value) <> true) Then
                    Me.SIRSiteIdField = value
                    Me.RaisePropertyChanged("SIRSiteId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Return Me.SerialNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SerialNumberField, value) <> true) Then
                    Me.SerialNumberField = value
                    Me.RaisePropertyChanged("SerialNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SyncAttachmentSessionID() As Integer
            Get
                Return Me.SyncAttachmentSessionIDField
            End Get
            Set
                If (Me.SyncAttachmentSessionIDField.Equals(value) <> true) Then
                    Me.SyncAttachmentSessionIDField = value
                    Me.RaisePropertyChanged("SyncAttachmentSessionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SyncDocSessionID() As Integer
            Get
                Return Me.SyncDocSessionIDField
            End Get
            Set
                If (Me.SyncDocSessionIDField.Equals(value) <> true) Then
                    Me.SyncDocSessionIDField = value
                    Me.RaisePropertyChanged("SyncDocSessionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SyncStatus() As Boolean
            Get
                Return Me.SyncStatusField
            End Get
            Set
                If (Me.SyncStatusField.Equals(value) <> true) Then
                    Me.SyncStatusField = value
                    Me.RaisePropertyChanged("SyncStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TRN() As String
            Get
                Return Me.TRNField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TRNField, value) <> true) Then
                    Me.TRNField = value
                    Me.RaisePropertyChanged("TRN")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactEmail() As String
            Get
                Return Me.TechContactEmailField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactEmailField, value) <> true) Then
                    Me.TechContactEmailField = value
                    Me.RaisePropertyChanged("TechContactEmail")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactFax() As String
            Get
                Return Me.TechContactFaxField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactFaxField, value) <> true) Then
                    Me.TechContactFaxField = value
                    Me.RaisePropertyChanged("TechContactFax")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactMobile() As String
            Get
                Return Me.TechContactMobileField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactMobileField, value) <> true) Then
                    Me.TechContactMobileField = value
                    Me.RaisePropertyChanged("TechContactMobile")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactName() As String
            Get
                Return Me.TechContactNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactNameField, value) <> true) Then
                    Me.TechContactNameField = value
                    Me.RaisePropertyChanged("TechContactName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactPhn() As String
            Get
                Return Me.TechContactPhnField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactPhnField, value) <> true) Then
                    Me.TechContactPhnField = value
                    Me.RaisePropertyChanged("TechContactPhn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactRole() As String
            Get
                Return Me.TechContactRoleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactRoleField, value) <> true) Then
                    Me.TechContactRoleField = value
                    Me.RaisePropertyChanged("TechContactRole")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechContactTitle() As String
            Get
                Return Me.TechContactTitleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TechContactTitleField, value) <> true) Then
                    Me.TechContactTitleField = value
                    Me.RaisePropertyChanged("TechContactTitle")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TechUseSiteContact() As String
            Get
                Return Me.TechUseSiteContactField
            End Get
            Set
                ' This is a String, not a Boolean, so the text the message carries is kept
                ' verbatim; any conversion to a yes/no meaning must happen in the calling code.
                If (Object.ReferenceEquals(Me.TechUseSiteContactField, value) <> true) Then
                    Me.TechUseSiteContactField = value
                    Me.RaisePropertyChanged("TechUseSiteContact")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' This is the INotifyPropertyChanged event. Each data setter above raises it at most once
        ''' per assignment, with this instance as sender and the property's name in PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The method is Protected so derived classes can raise notifications for their own members
        ''' through the same path. It does not check that propertyName names a real property, so a
        ''' misspelt name is passed on unchanged.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so setters stay cheap without
            ' listeners. Handlers run synchronously on the thread doing the assignment. An
            ' exception thrown by a handler propagates out of the property setter, and by then the
            ' field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
