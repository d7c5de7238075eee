Imports Expand.Pritetro.Helpers

Public Class ClientFieldTests
    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets a fresh Session.
    ''' The entities and lookup objects in that test are all created on it.
    ''' </summary>
    Private ReadOnly Session As New Session()

    ''' <summary>
    ''' Creates three lookups on the shared Session: company type 3 titled "Pty Ltd", sector 7
    ''' titled "Retail" and business unit "BU1". None of them is assigned to the returned Entity.
    ''' The lookup tests below still expect ids 3 and 7 and "BU1" to resolve, so they rely on these
    ''' objects being reachable through the same Session.
    ''' </summary>
    Private Function NewLookups() As Entity
        Dim companyType As New EntityCompanyType(Session) With {.ID = 3, .Title = "Pty Ltd"}
        Dim sector As New EntitySectorEltera(Session) With {.ID = 7, .Title = "Retail"}
        Dim unit As New EntityElteraBusinessUnit(Session) With {.Id = "BU1"}
        Return New Entity(Session)
    End Function

    <Fact>
    Public Sub ComparesEachFieldAndReportsDifferences()
        ' The two sides agree on trading name and years established and differ only in ABN ("11"
        ' against "22"). The client takes its trading name from the second constructor argument.
        Dim entity As New Entity(Session) With {.TradingName = "Acme", .ABN = "11", .YearsEstablished = 4}
        Dim quoteClient As New Client(5, "Acme") With {.ABN = "22", .YearsEstablished = 4}
        Dim fields As New ClientFieldCollection(entity, quoteClient)

        Assert.Equal(PRITETROFieldSelection.Equal, fields(ClientFieldType.TradingName).FieldSelection)
        Assert.Equal(PRITETROFieldSelection.Equal, fields(ClientFieldType.YearsEstablished).FieldSelection)
        ' Where the two sides differ, the default selection is BMSValue, so the entity's value is
        ' the one that would be kept.
        Assert.Equal(PRITETROFieldSelection.BMSValue, fields(ClientFieldType.ABN).FieldSelection)
        Assert.Equal("11", fields(ClientFieldType.ABN).BMSValue)
        Assert.Equal("22", fields(ClientFieldType.ABN).PRITETROValue)
        Assert.True(fields.HasDifference())
        ' TradingName has a spaced display title, while CompanyName reports its raw name.
        ' CompanyName is set on neither side, so it compares as Equal.
        Assert.Equal("Trading Name", fields(ClientFieldType.TradingName).FieldTitle)
        Assert.Equal("CompanyName", fields(ClientFieldType.CompanyName).FieldTitle)
        Assert.Equal(PRITETROFieldSelection.Equal, fields(ClientFieldType.CompanyName).FieldSelection)

        ' The collection was built before this change, yet HasDifference now turns False. The
        ' comparison therefore reads the live values of both objects rather than a copy taken at
        ' construction.
        quoteClient.ABN = "11"
        Assert.False(fields.HasDifference())
    End Sub

    <Fact>
    Public Sub NothingFacingTextIsRewrittenAsEmpty()
        ' ABN is never set on the entity and is "" on the client. LegalName is set only on the
        ' entity.
        Dim entity As New Entity(Session) With {.LegalName = "Acme Pty"}
        Dim quoteClient As New Client(5, "Acme") With {.ABN = ""}
        Dim fields As New ClientFieldCollection(entity, quoteClient)

        Assert.Equal(PRITETROFieldSelection.Equal, fields(ClientFieldType.ABN).FieldSelection)
        ' After construction, the unset entity ABN reads back as "". Nothing has been rewritten as
        ' an empty string, so it equals the client's "".
        Assert.Equal("", entity.ABN)
        Assert.Equal(PRITETROFieldSelection.BMSValue, fields(ClientFieldType.LegalName).FieldSelection)
        ' The client's LegalName has likewise become "", while the entity keeps its text, hence
        ' the BMSValue selection.
        Assert.Equal("", quoteClient.LegalName)
    End Sub

    <Fact>
    Public Sub UpdateUsingFieldSelectionFollowsEachChoice()
        Dim entity As New Entity(Session) With {.ABN = "11", .ACN = "33", .CIDN = "55"}
        Dim quoteClient As New Client(5, "Acme") With {.ABN = "22", .ACN = "44", .CIDN = "55"}
        Dim fields As New ClientFieldCollection(entity, quoteClient)
        ' Forces ABN to take the client's value. ACN differs and keeps the default BMSValue. CIDN
        ' is equal on both sides.
        fields(ClientFieldType.ABN).FieldSelectionRaw = PRITETROFieldSelection.PRITETROValue

        ' Each field writes its chosen value to both objects. ABN "22" goes to the entity, ACN
        ' "33" goes to the client, and CIDN stays "55".
        fields.UpdateValuesUsingFieldSelection()

        Assert.Equal("22", entity.ABN)
        Assert.Equal("33", entity.ACN)
        Assert.Equal("33", quoteClient.ACN)
        Assert.Equal("55", quoteClient.CIDN)
    End Sub

    <Fact>
    Public Sub LookupsMatchByTitleAndBusinessUnitById()
        Dim entity = NewLookups()
        ' The client side names lookups by numeric id (company type 3, sector 7) and the business
        ' unit by its Id text.
        Dim quoteClient As New Client(5, "Acme") With {.CompanyTypeId = 3, .IndustrySectorId = 7, .ElteraBusinessUnit = "BU1"}

        ' Resolves the client's ids into the matching lookup objects on the entity.
        UpdateBmsClientUsingPritetro(entity, quoteClient)
        Assert.Equal("Pty Ltd", entity.CompanyType.Title)
        Assert.Equal("Retail", entity.SectorEltera.Title)
        Assert.Equal("BU1", entity.ElteraBusinessUnit.Id)

        Dim other As New Client()
        ' In the reverse direction, a blank Client receives the entity's lookup ids. Afterwards a
        ' fresh comparison finds no difference.
        UpdatePritetroClientUsingBms(entity, other)
        Assert.Equal(3, other.CompanyTypeId)
        Assert.Equal(7, other.IndustrySectorId)
        Assert.Equal("BU1", other.ElteraBusinessUnit)
        Assert.False(New ClientFieldCollection(entity, other).HasDifference())
    End Sub

    <Fact>
    Public Sub LookupValuesThatAreMissingOrOfAnotherTypeAreRefused()
        Dim entity = NewLookups()
        Dim fields As New ClientFieldCollection(entity, New Client())

        ' Lookup fields refuse values with InvalidOperationException. Text with no matching lookup
        ' gives "not found". A non-string value on the PRITETRO side, such as 3 or 1, gives "not
        ' valid" even when that id exists.
        Assert.Equal("CompanyType Value was not found", Assert.Throws(Of InvalidOperationException)(Sub() fields(ClientFieldType.CompanyTypeTitle).BMSValue = "Trust").Message)
        Assert.Equal("CompanyType Value was not valid", Assert.Throws(Of InvalidOperationException)(Sub() fields(ClientFieldType.CompanyTypeTitle).PRITETROValue = 3).Message)
        Assert.Equal("SectorEltera Value was not found", Assert.Throws(Of InvalidOperationException)(Sub() fields(ClientFieldType.IndustrySectorTitle).PRITETROValue = "Mining").Message)
        Assert.Equal("ElteraBusinessUnit Value was not found", Assert.Throws(Of InvalidOperationException)(Sub() fields(ClientFieldType.ElteraBusinessUnit).BMSValue = "BU9").Message)
        Assert.Equal("ElteraBusinessUnit Value was not valid", Assert.Throws(Of InvalidOperationException)(Sub() fields(ClientFieldType.ElteraBusinessUnit).PRITETROValue = 1).Message)
    End Sub

    <Fact>
    Public Sub FromEntityLinkTakesTheHeadEntityOfASite()
        ' The head entity carries the address; the site carries only its own trading name.
        Dim head As New Entity(Session) With {.TradingName = "Head Office", .Street = "1 Main St", .PostalSuburb = "Carlton"}
        Dim site As New Entity(Session) With {.TradingName = "Branch"}
        Dim link As New EntityPRITETROLink(Session) With {.IsSite = True, .Entity = site, .HeadEntity = head, .CustomerId = 42}

        Dim quoteClient = Client.FromEntityLink(link)

        Assert.Equal(42, quoteClient.ID)
        Assert.Equal("Head Office", quoteClient.TradingName)
        Assert.Equal("1 Main St", quoteClient.BusinessAddress.Line1)
        Assert.Equal("Carlton", quoteClient.PostalAddress.Suburb)
        ' Once the link is no longer a site, the linked Entity itself is used.
        link.IsSite = False
        Assert.Equal("Branch", Client.FromEntityLink(link).TradingName)
    End Sub
End Class
