' Holds a client's trading, legal, contact and address details as a serializable object whose
' properties read and write private fields. BusinessAddress and PostalAddress create an empty
' Address the first time they are read, so their getters never return Nothing. FromEntityLink
' builds a client from an Expand entity link. It picks the entity, takes the ID from the link's
' customer id, and passes the entity and the new client to a ClientFieldCollection. It then calls
' UpdateValuesUsingBmsValues and Clear on that collection and returns the client.
Namespace Pritetro
<System.Serializable()> Partial Public Class Client

    Property TradingName As String
        Get
            Return _tradingName
        End Get
        Set(value As String)
            _tradingName = value
        End Set
    End Property
    Property BusinessAddress As Address
        Get
            ' The address is created on first read, so code can set members of a new client's
            ' address without checking for Nothing. Setting the property to Nothing only lasts
            ' until the next read, which stores a fresh empty Address.
            If _businessAddress Is Nothing Then _businessAddress = New Address
            Return _businessAddress
        End Get
        Set(value As Address)
            _businessAddress = value
        End Set
    End Property
    Property PostalAddress As Address
        Get
            If _postalAddress Is Nothing Then _postalAddress = New Address
            Return _postalAddress
        End Get
        Set(value As Address)
            _postalAddress = value
        End Set
    End Property
    Property ABN As String
        Get
            Return _ABN
        End Get
        Set(value As String)
            _ABN = value
        End Set
    End Property
    Property ACN As String
        Get
            Return _aCN
        End Get
        Set(value As String)
            _aCN = value
        End Set
    End Property
    Property IndustrySectorId As Integer
        Get
            Return _industrySectorId
        End Get
        Set(value As Integer)
            _industrySectorId = value
        End Set
    End Property
    Property CompanyTypeId As Integer
        Get
            Return _companyTypeId
        End Get
        Set(value As Integer)
            _companyTypeId = value
        End Set
    End Property
    Property ID As Integer
        Get
            Return _iD
        End Get
        Set(value As Integer)
            _iD = value
        End Set
    End Property
    Property ContactName As String
        Get
            Return _contactName
        End Get
        Set(value As String)
            _contactName = value
        End Set
    End Property
    Property ContactPhone As String
        Get
            Return _contactPhone
        End Get
        Set(value As String)
            _contactPhone = value
        End Set
    End Property
    Property ContactFax As String
        Get
            Return _contactFax
        End Get
        Set(value As String)
            _contactFax = value
        End Set
    End Property
    Property CIDN As String
        Get
            Return _cIDN
        End Get
        Set(value As String)
            _cIDN = value
        End Set
    End Property
    Property LegalName As String
        Get
            Return _legalName
        End Get
        Set(value As String)
            _legalName = value
        End Set
    End Property
    Property YearsEstablished As Integer
        Get
            Return _yearsEstablished
        End Get
        Set(value As Integer)
            _yearsEstablished = value
        End Set
    End Property
    Property ElteraBusinessUnit As String
        Get
            Return _elteraBusinessUnit
        End Get
        Set(value As String)
            _elteraBusinessUnit = value
        End Set
    End Property
    Property AEEmail As String
        Get
            Return _aEEmail
        End Get
        Set(value As String)
            _aEEmail = value
        End Set
    End Property
    Property WebAddress As String
        Get
            Return _webAddress
        End Get
        Set(value As String)
            _webAddress = value
        End Set
    End Property
    Property UseBAforPostal As Boolean
        Get
            ' This property is backed by _usePostalAddress. The class only stores the flag and
            ' never copies BusinessAddress into PostalAddress when it is True.
            Return _usePostalAddress
        End Get
        Set(value As Boolean)
            _usePostalAddress = value
        End Set
    End Property
    Property Archived As Boolean
        Get
            Return _archived
        End Get
        Set(value As Boolean)
            _archived = value
        End Set
    End Property

    ''' <summary>
    ''' Only ID and TradingName are set here. Every other field keeps its default: Nothing for
    ''' strings and addresses, 0 for integers, False for flags.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal TradingName As String)
        Me.TradingName = TradingName
        Me.ID = ID
    End Sub

    Public Sub New()

    End Sub

    Private _usePostalAddress As Boolean
    Private _elteraBusinessUnit As String
    Private _yearsEstablished As Integer
    Private _legalName As String
    Private _cIDN As String
    Private _contactFax As String
    Private _contactPhone As String
    Private _contactName As String
    Private _aCN As String
    ''' <summary>
    ''' Both address fields stay Nothing until their getter is read, so a client serialized before
    ''' then carries no address objects.
    ''' </summary>
    Private _postalAddress As Address
    Private _businessAddress As Address
    Private _companyTypeId As Integer
    Private _industrySectorId As Integer
    Private _ABN As String
    Private _tradingName As String
    Private _iD As Integer
    Private _aEEmail As String
    Private _archived As Boolean
    Private _webAddress As String

    Public Shared Function FromEntityLink(EntityLink As Expand.Data.Objects.EntityPRITETROLink) As Client


        Dim R As New Client

        Dim Entity As Expand.Data.Objects.Entity
        ' For a site link, the head entity supplies the field values, but the ID still comes from
        ' the link's own CustomerId. For example, a site link with CustomerId 42 gives a client
        ' with ID 42 whose other values come from the head entity. A Nothing EntityLink throws at
        ' this line.
        If EntityLink.IsSite Then
            Entity = EntityLink.HeadEntity
        Else
            Entity = EntityLink.Entity
        End If

        R.ID = EntityLink.CustomerId

        ' R is handed to the collection together with the chosen entity. Apart from ID, this
        ' method sets no property itself, so any other values on the returned client come from the
        ' collection's update call.
        Dim Fields As New ClientFieldCollection(Entity, R)

        Fields.UpdateValuesUsingBmsValues()

        Fields.Clear()

        Return R

    End Function

End Class
End Namespace
