Imports Microsoft.Win32
Imports NexusDB.ADOProvider

''' <summary>
''' An alias over a new folder, holding the quote-tool tables and a few orders, on the NexusDB
''' stand-in at localhost.
''' </summary>
Public Class QuoteDatabase
    Implements IDisposable

    ''' <summary>
    ''' A GUID-named temp folder per fixture keeps parallel or repeated runs apart. The manager is
    ''' rooted here, so its ServerPath becomes Folder\tbsptdb.
    ''' </summary>
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "expand-tests-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The alias name is also unique, because aliases live on the server rather than in the folder.
    ''' </summary>
    Public ReadOnly AliasName As String = "Quotes" & Guid.NewGuid().ToString("N")
    Public ReadOnly Manager As New PritetroManager(Folder)

    ''' <summary>
    ''' The order matters. NEXUSDB_STANDIN_DIR is pointed inside Folder so that Dispose's recursive
    ''' delete also removes the server files. The server address must be set before any connection
    ''' opens, and the db folder must exist before the alias points at it. Only then can the scripts
    ''' run.
    ''' </summary>
    Public Sub New()
        Environment.SetEnvironmentVariable("NEXUSDB_STANDIN_DIR", IO.Path.Combine(Folder, "server"))
        PritetroDb.ServerAddress = "localhost"
        IO.Directory.CreateDirectory(IO.Path.Combine(Folder, "db"))
        Manager.AliasCreate(AliasName, IO.Path.Combine(Folder, "db"))
        ' The schema script and the data script are read from the working directory and joined
        ' into one batch.
        Run(IO.File.ReadAllText("pritetro-tables.sql") & IO.File.ReadAllText("quote-data.sql"))
    End Sub

    ''' <summary>
    ''' Opens a new connection on the alias for each call. It returns the first column of the first
    ''' row through ExecuteScalar, and is used for both batches and single queries.
    ''' </summary>
    Public Function Run(sql As String) As Object
        Using db As New PritetroDb(AliasName), command As New NxCommand(db.Connection) With {.CommandText = sql}
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The alias is dropped first so the server no longer refers to the folder that is deleted
        ' next.
        Manager.AliasDrop(AliasName)
        IO.Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' IClassFixture shares one QuoteDatabase across every test here. Clients saved by one test remain
''' visible to others, and any test that changes shared rows must put them back.
''' </summary>
Public Class PritetroManagerTests
    Implements IClassFixture(Of QuoteDatabase)

    Private ReadOnly Db As QuoteDatabase
    Private ReadOnly Manager As PritetroManager

    Public Sub New(db As QuoteDatabase)
        Me.Db = db
        Manager = db.Manager
        ' ServerAddress is shared static state. It is reset here because the registry test changes
        ' it.
        PritetroDb.ServerAddress = "localhost"
    End Sub

    <Fact>
    Public Sub AliasesAreCreatedMatchedExactlyReplacedAndDropped()
        Dim name = "A_" & Guid.NewGuid().ToString("N")
        ' An alias can be created for a folder that does not exist.
        Assert.True(Manager.AliasCreate(name, IO.Path.Combine(Db.Folder, "missing")))
        Assert.True(Manager.AliasExists(name))
        ' "_" and "%" are LIKE wildcards. The "%" variant must not be found, which shows that
        ' AliasExists matches the name exactly.
        Assert.False(Manager.AliasExists(name.Replace("_", "%")))
        ' Creating an existing alias without DropIfExists returns False.
        Assert.False(Manager.AliasCreate(name, Db.Folder))

        ' DropIfExists replaces the alias with one on the real database, whose tables give version
        ' id "7".
        Assert.True(Manager.AliasCreate(name, IO.Path.Combine(Db.Folder, "db"), DropIfExists:=True))
        Assert.Equal("7", Manager.AliasDbVersionId(name))
        Manager.CloseConnections(name)

        Assert.True(Manager.AliasDrop(name))
        Assert.False(Manager.AliasExists(name))
        ' Once the alias is dropped, reading its version throws.
        Assert.ThrowsAny(Of Exception)(Sub() Manager.AliasDbVersionId(name))
    End Sub

    <Fact>
    Public Sub ExistsLooksForTheDatabaseFolderUnderTheServerPath()
        ' Exists only checks for a folder named after the database under ServerPath.
        IO.Directory.CreateDirectory(IO.Path.Combine(Db.Folder, "tbsptdb", "Quotes"))
        Assert.Equal(IO.Path.Combine(Db.Folder, "tbsptdb"), Manager.ServerPath())
        Assert.True(Manager.Exists("Quotes"))
        Assert.False(Manager.Exists("Other"))
    End Sub

    <Fact>
    Public Sub InstallationIdsAreSetReadAndRefusedOnceOrdersExist()
        Dim before = Manager.GetCurrentInstallationId()
        Manager.AliasSetInstallationID(Db.AliasName)
        ' With no explicit value, the stored id must fall between the current installation ids
        ' read before and after the call.
        Assert.InRange(CDbl(Manager.AliasGetDbInstallationId(Db.AliasName)), before, Manager.GetCurrentInstallationId())

        Manager.AliasSetInstallationID(Db.AliasName, 41234.56789)
        Dim installationId As String = Nothing, versionId As String = Nothing
        Manager.AliasGetDbIDs(Db.AliasName, installationId, versionId)
        Assert.Equal(41234.56789, CDbl(installationId))
        Assert.Equal("7", versionId)
        Assert.Equal(41234.56789, CDbl(Manager.AliasGetDbInstallationId(Db.AliasName)))

        ' Raising AutoInc.NextNum to 3 makes the manager refuse any new installation id, and the
        ' stored value stays unchanged. Finally puts NextNum back to 2 so later tests on the
        ' shared fixture see the same data.
        Db.Run("UPDATE AutoInc SET NextNum = 3")
        Try
            Assert.Throws(Of Exception)(Sub() Manager.AliasSetInstallationID(Db.AliasName, 1))
            Assert.Equal(41234.56789, CDbl(Manager.AliasGetDbInstallationId(Db.AliasName)))
        Finally
            Db.Run("UPDATE AutoInc SET NextNum = 2")
        End Try
    End Sub

    <Fact>
    Public Sub LookupsListCompanyTypesBusinessUnitsAndSectors()
        ' Each lookup list is a set of key/value pairs, with the id as text in Key and the title
        ' in Value.
        Dim lookups = Manager.GetLookups(Db.AliasName)
        Assert.Equal({"1:Pty Ltd", "2:Trust"}, lookups.CompanyTypes.Select(Function(i) i.Key & ":" & i.Value))
        Assert.Equal("Enterprise", lookups.BusinessUnits.Single().Value)
        Assert.Equal("4", lookups.IndustrySectors.Single().Key)
    End Sub

    Private Shared Function NewClient(tradingName As String) As Client
        Dim result As New Client(0, tradingName) With {.ABN = "11 222", .LegalName = "Legal " & tradingName, .CompanyTypeId = 2,
            .IndustrySectorId = 4, .YearsEstablished = 12, .ElteraBusinessUnit = "BU1", .ContactName = "Ann", .WebAddress = "acme.example",
            .UseBAforPostal = True, .CIDN = "C9", .AEEmail = "ae@acme.example"}
        result.BusinessAddress = New Address With {.Line1 = "1 Main St", .Line2 = "", .Suburb = "Carlton", .State = "VIC", .PostCode = "3053"}
        result.PostalAddress.Line1 = "PO Box 1"
        Return result
    End Function

    <Fact>
    Public Sub ClientsAreSavedFoundAndUpdated()
        Dim saved = NewClient("Acme One")
        ' Saving with ID 0 inserts the client and returns its new positive id. Saving again with
        ' that ID updates the same row and returns the same id.
        Dim id = Manager.UpdateClient(Db.AliasName, saved)
        Assert.True(id > 0)
        Assert.Equal("ae@acme.example", Manager.GetClient(Db.AliasName, id).AEEmail)
        saved.ID = id
        saved.ABN = "99"
        saved.AEEmail = "ann@acme.example"
        Assert.Equal(id, Manager.UpdateClient(Db.AliasName, saved))

        Dim found = Manager.GetClient(Db.AliasName, id)
        Assert.Equal({"Acme One", "99", "Legal Acme One", "Carlton", "PO Box 1", "", "Ann", "acme.example", "C9", "BU1", "ann@acme.example"},
                     {found.TradingName, found.ABN, found.LegalName, found.BusinessAddress.Suburb, found.PostalAddress.Line1,
                      found.PostalAddress.Suburb, found.ContactName, found.WebAddress, found.CIDN, found.ElteraBusinessUnit, found.AEEmail})
        Assert.Equal({2, 4, 12}, {found.CompanyTypeId, found.IndustrySectorId, found.YearsEstablished})
        Assert.True(found.UseBAforPostal)
        ' An id with no row yields Nothing rather than an exception.
        Assert.Null(Manager.GetClient(Db.AliasName, id + 1000))
    End Sub

    <Fact>
    Public Sub ClientSearchMatchesThePrefixIgnoringCaseAndSkipsOrderedClients()
        ' These clients accumulate in the shared database. A client given only a trading name must
        ' come back with ABN "" rather than Nothing.
        Manager.UpdateClient(Db.AliasName, NewClient("acme Two"))
        Manager.UpdateClient(Db.AliasName, NewClient("ACME\Three"))
        Manager.UpdateClient(Db.AliasName, NewClient("Bolt"))
        Manager.UpdateClient(Db.AliasName, New Client(0, "acme Four"))

        ' The search is a case-insensitive prefix match, so "Acme" finds "acme Two" and "acme
        ' Four". "Acme Ordered" is excluded because that client already has orders.
        Dim found = Manager.GetClients(Db.AliasName, "Acme")
        Assert.Contains(found, Function(c) c.TradingName = "acme Two" AndAlso c.BusinessAddress.Suburb = "Carlton" AndAlso Not c.Archived)
        Assert.Contains(found, Function(c) c.TradingName = "acme Four" AndAlso c.ABN = "")
        Assert.DoesNotContain(found, Function(c) c.TradingName = "Bolt" OrElse c.TradingName = "Acme Ordered")
        ' A trailing backslash is matched literally and finds only "ACME\Three".
        Assert.Equal("ACME\Three", Manager.GetClients(Db.AliasName, "acme\").Single().TradingName)
    End Sub

    <Fact>
    Public Sub OrdersAndSitesOfAClient()
        ' GetOrders takes a client id and returns that client's orders with their finance, lease
        ' and vendor details.
        Dim order = Manager.GetOrders(Db.AliasName, 50).Single()
        Assert.Equal({"120-3", "Finance", "Operating", "Tel Co"}, {order.OrderTitle, order.FinanceType, order.LeaseType, order.Vendor})
        Assert.Equal(2300D, order.SalePrice)
        Assert.Equal({200D, 80D}, Manager.GetOrders(Db.AliasName, 51).OrderBy(Function(o) o.ID).Select(Function(o) o.SalePrice))

        ' GetSites takes an order id. The results are sorted before comparing because no order is
        ' promised.
        Assert.Equal({"10:Head office:PBX system", "11:Branch:Handsets"},
                     Manager.GetSites(Db.AliasName, 1).Select(Function(s) $"{s.ID}:{s.SiteName}:{s.GoodsDescription}").OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub SaleDataAppliesTheOrderDiscounts()
        ' GetSaleData takes a site id. For site 10 the figures returned have the order's discounts
        ' already applied.
        Dim sale = Manager.GetSaleData(Db.AliasName, 10)
        Assert.Equal(1, sale.OrderID)
        Assert.Equal("PBX system", sale.GoodsDescription)
        Assert.Equal({2000D, 900D, 400D, 200D, 300D, 1800D, 450D},
                     {sale.SalePrice, sale.GrossRevenue, sale.GrossProfit, sale.InstallPrice, sale.OEMRevenue, sale.MaintenanceTotal, sale.MaintenanceUpfrontCommission})

        ' Site 12 belongs to order 2, which has no discounts, so its figures come back as stored.
        Dim undiscounted = Manager.GetSaleData(Db.AliasName, 12)
        Assert.Equal(2, undiscounted.OrderID)
        Assert.Equal("Spare", undiscounted.GoodsDescription)
        Assert.Equal({200D, 100D}, {undiscounted.SalePrice, undiscounted.GrossRevenue})
    End Sub

    <Fact>
    Public Sub SitePartsComeFromThePriceVersionOfTheOrder()
        ' Site 10 lists a single part, priced from the price version of its order.
        Dim part = Manager.GetSiteParts(Db.AliasName, 10).Single()
        Assert.Equal({"TBS-PBX-H100", "Handset"}, {part.PartNum, part.Description})
        Assert.Equal({12D, 25D}, {part.CostPrice, part.SalePrice})
        Assert.Equal(4, part.Quantity)
    End Sub

    <Fact>
    Public Sub SetVendorMatchesOnlyCurrentListedVendors()
        ' Of ids 3 and 4, only 3 is matched, yet SetVendor still returns True. group_concat joins
        ' every matched VendorID into one text value.
        Assert.True(Manager.SetVendor(Db.AliasName, {3, 4}))
        Assert.Equal("3", Db.Run("SELECT group_concat(VendorID) FROM VendorInfo WHERE IsMatched"))
    End Sub

    <Fact>
    Public Sub ServerAddressComesFromTheRegistryElseLoopback()
        ' This writes under HKLM, so the test needs rights to create that key.
        Using key = Registry.LocalMachine.CreateSubKey("Software\ExpandBMS")
            key.SetValue("PRITETRONexusDBServerAddress", "localhost")
            PritetroDb.ServerAddress = ""
            Assert.Equal("localhost", PritetroDb.ServerAddress)

            key.DeleteValue("PRITETRONexusDBServerAddress")
            PritetroDb.ServerAddress = ""
            Assert.Equal("127.0.0.1", PritetroDb.ServerAddress)
        End Using

        ' A name under .invalid never resolves, so constructing PritetroDb throws. The address is
        ' reset afterwards for the other tests.
        PritetroDb.ServerAddress = "quotes.invalid"
        Assert.ThrowsAny(Of Exception)(Function() New PritetroDb(Db.AliasName))
        PritetroDb.ServerAddress = "localhost"
    End Sub
End Class
