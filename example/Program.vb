Imports Expand.Data.Objects
Imports Expand.eltera
Imports NexusDB.ADOProvider

''' <summary>
''' Saves a quote-tool client, finds it again, compares it with a back-end entity and calls the
''' sync service, all on this machine's stand-ins.
''' </summary>
Module Program
    Sub Main()
        ' Assigned on the type before any PritetroDb is constructed.
        PritetroDb.ServerAddress = "localhost"
        ' The Guid's N format gives 32 hex digits without hyphens, so each run gets its own
        ' folder.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "expand-example-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim manager As New PritetroManager(folder)
        Console.WriteLine($"AliasCreate ExampleQuotes: {manager.AliasCreate("ExampleQuotes", folder, DropIfExists:=True)}")
        ' Both resources are disposed at End Using, so the connection is released before the
        ' folder is deleted at the end.
        Using db As New PritetroDb("ExampleQuotes"), command As New NxCommand(db.Connection)
            ' The script is read from the application's base directory, so pritetro-tables.sql has
            ' to sit beside the executable.
            command.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pritetro-tables.sql"))
            command.ExecuteNonQuery()
        End Using

        Dim saved As New Client(0, "Acme Pty Ltd") With {.ABN = "11 222 333", .ContactName = "Ann Lee"}
        saved.BusinessAddress = New Address With {.Line1 = "1 Main St", .Line2 = "", .Suburb = "Carlton", .State = "VIC", .PostCode = "3053"}
        ' The returned id is the key used afterwards for GetClient and for SyncGetComments.
        Dim id = manager.UpdateClient("ExampleQuotes", saved)
        Console.WriteLine($"UpdateClient: new id {id}")
        For Each found In manager.GetClients("ExampleQuotes", "acme")
            ' BusinessAddress is dereferenced for every match, so a client returned without one
            ' throws NullReferenceException here.
            Console.WriteLine($"GetClients ""acme"": {found.ID} {found.TradingName}, {found.BusinessAddress.Suburb}")
        Next
        Dim client = manager.GetClient("ExampleQuotes", id)
        Console.WriteLine($"GetClient {id}: {client.TradingName}, ABN {client.ABN}, contact {client.ContactName}")

        ' The entity's ABN ends in 4 against the saved client's 3, while trading name, suburb and
        ' contact agree, so the two records disagree on ABN.
        Dim entity As New Entity(New DevExpress.Xpo.Session()) With {.TradingName = "Acme Pty Ltd", .ABN = "11 222 334", .Suburb = "Carlton", .Contact1FullName = "Ann Lee"}
        Dim fields As New ClientFieldCollection(entity, client)
        For Each field In fields.Where(Function(f) f.FieldSelection <> PRITETROFieldSelection.Equal)
            Console.WriteLine($"Differs: {field.FieldTitle}: back end ""{field.BMSValue}"", quote tool ""{field.PRITETROValue}""")
        Next
        ' HasDifference uses the same test as the filter above, so it prints True exactly when
        ' that loop wrote at least one line.
        Console.WriteLine($"HasDifference: {fields.HasDifference()}")

        Dim service As New SyncServiceStandIn("http://localhost:18732/SyncService/")
        service.Start()
        Using sync As New SyncServiceClient()
            Console.WriteLine($"ConnectivityTesting: {sync.ConnectivityTesting()}")
            Dim answer = sync.SyncGetComments(New SyncServiceMyHeader With {.dealerId = "D17"}, id)
            Console.WriteLine($"SyncGetComments: status {answer.SyncStatus}, dealer {answer.dealerId}, arguments {String.Join(", ", answer.SyncStringArray)}, at {answer.ResponseDateTime}")
        End Using
        service.Stop()

        Console.WriteLine($"AliasDrop ExampleQuotes: {manager.AliasDrop("ExampleQuotes")}")
        ' Runs last, after the database and the alias have been released.
        IO.Directory.Delete(folder, True)
    End Sub
End Module
