Imports System.IO

Imports Expand.Pritetro.Helpers

Imports NexusDB.ADOProvider
Namespace Pritetro
    ''' <summary>
    ''' Each method opens and disposes its own connection. The only state held is DataStoragePath
    ''' and the AutoInc column names.
    ''' </summary>
    Public Class PritetroManager
        Private DataStoragePath As String = ""
        ''' <summary>
        ''' These are AutoInc column names placed directly into SQL text, so they must match the
        ''' table's columns exactly.
        ''' </summary>
        Private field_AutoInc_DbInstallationId As String = "DBInstallationID"
        Private field_AutoInc_DbVersionId As String = "DBVersionID"
        Private field_AutoInc_NextNum As String = "NextNum"

        Public Sub New(DataStoragePath As String)
            Me.DataStoragePath = DataStoragePath
        End Sub

        ''' <summary>
        '''  Gets values used for Reference data(Combo box) in Tbsp 
        ''' </summary>
        ''' <param name="Database">Alias name of database to query</param>
        ''' <returns></returns>
        Public Function GetLookups(Database As String) As PRITETROLookups
            Dim result = New PRITETROLookups
            Using pritetroDb = New PritetroDb(Database)
                Using command = New NxCommand(pritetroDb.Connection)
                    Using dSet = New DataSet()
                        ' One command is reused for all three lookups, with only CommandText
                        ' changing. Each table is filled under its own name in the same DataSet.
                        command.CommandText = "SELECT * FROM ""CompanyTypes"""
                        Using dAdapter = New NxDataAdapter(command)
                            dAdapter.Fill(dSet, "CompanyTypes")
                        End Using

                        command.CommandText = "SELECT * From ""BusinessUnitType"""
                        Using dAdapter = New NxDataAdapter(command)
                            dAdapter.Fill(dSet, "BusinessUnitType")
                        End Using

                        command.CommandText = "SELECT * FROM ""IndustrySector"""
                        Using dAdapter = New NxDataAdapter(command)
                            dAdapter.Fill(dSet, "IndustrySector")
                        End Using

                        ' CStr is used for Id whatever the column type. A DBNull Id or Description
                        ' throws here.
                        For Each drCompanyType As DataRow In dSet.Tables("CompanyTypes").Rows
                            result.CompanyTypes.Add(New PRITETROLookupItem(CStr(drCompanyType("Id")), CStr(drCompanyType("Description"))))
                        Next

                        For Each drBusinessUnit As DataRow In dSet.Tables("BusinessUnitType").Rows
                            result.BusinessUnits.Add(New PRITETROLookupItem(CStr(drBusinessUnit("Id")), CStr(drBusinessUnit("Description"))))
                        Next

                        For Each drIndustry As DataRow In dSet.Tables("IndustrySector").Rows
                            result.IndustrySectors.Add(New PRITETROLookupItem(CStr(drIndustry("Id")), CStr(drIndustry("Description"))))
                        Next
                    End Using
                End Using
            End Using
            Return result
        End Function

        ''' <summary>
        ''' Checks the program files folders for the aliases path, else defaults to tbsptdb under the data storage path
        ''' </summary>
        ''' <returns></returns>
        Public Function ServerPath() As String
            ' The 64-bit Program Files folder is checked before the x86 one, and the first
            ' existing folder wins.
            If Directory.Exists("C:\program files\Converged Voice\aliases\") Then
                Return "C:\program files\Converged Voice\aliases\"
            ElseIf Directory.Exists("C:\program files (x86)\Converged Voice\aliases\") Then
                Return "C:\program files (x86)\Converged Voice\aliases\"
            End If

            ' DataStoragePath is used only for this fallback.
            Return Path.Combine(DataStoragePath, "tbsptdb")
        End Function
        ''' <summary>
        ''' Check is database path exists
        ''' </summary>
        ''' <param name="Database"></param>
        ''' <returns></returns>
        Public Function Exists(Database As String) As Boolean
            If Directory.Exists(Path.Combine(ServerPath(), Database)) Then
                Return True
            End If
            Return False
        End Function

        ''' <summary>
        '''  Creates a new alias if it doesn't exist
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="Path">Absolute path to db folder</param>
        ''' <param name="DropIfExists">Overwrites alias if found</param>
        ''' <returns></returns>
        Public Function AliasCreate(Database As String, Path As String, Optional DropIfExists As Boolean = False) As Boolean
            Dim existsAlready = AliasExists(Database)

            ' ~~ CHECK IF ALIAS EXISTS AND WHAT TO DO WITH FOUND ENTRY
            If Not DropIfExists And existsAlready Then
                Return False
            Else
                ' This connects to #tbsd rather than the alias, because the alias may not exist
                ' yet.
                Using Conn = New NxConnection(String.Format("Native=True;Server=nexusdb@{0};Database=#tbsd;Port=16000;UserName=;PassWord=;", PritetroDb.ServerAddress))
                    Conn.Open()
                    ' The drop runs before the CREATE so the new alias does not clash with the old
                    ' name. AliasDrop opens its own connection to #tbsd.
                    If DropIfExists Then
                        AliasDrop(Database)
                    End If

                    Using command = New NxCommand(Conn)
                        ' The alias is quoted as an identifier with embedded double quotes
                        ' doubled. The path is a string literal with single quotes doubled. A null
                        ' for either becomes an empty string.
                        command.CommandText = String.Format("CREATE ALIAS ""{0}"" FROM '{1}' ENFORCE;", If(Database, "").Replace("""", """"""), If(Path, "").Replace("'", "''"))
                        Try
                            command.ExecuteNonQuery()
                            ' Assigning to the function name sets the return value, which is
                            ' returned once the Using blocks end.
                            AliasCreate = True

                        Catch ex As Exception
                            ' The alias can still appear between the AliasExists check and this
                            ' CREATE. That duplicate case is detected only by this exact message
                            ' text; any other wording is rethrown.
                            If ex.Message.Contains("Name not unique in this context. [$2719 / 10009]") Then
                                Return False
                            Else
                                Throw ex
                            End If
                        End Try

                    End Using
                End Using
            End If


        End Function

        ''' <summary>
        ''' Checks if given alias name exists 
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <returns>TRUE if alias exists, else FALSE</returns>
        Public Function AliasExists(Database As String) As Boolean
            Using Conn = New NxConnection(String.Format("Native=True;Server=nexusdb@{0};Database=#tbsd;Port=16000;UserName=;PassWord=;", PritetroDb.ServerAddress))
                Conn.Open()

                Dim Field As String = "SCHEMA_NAME"
                Using Command = New NxCommand(Conn)
                    ' LIKE treats % and _ in the name as wildcards, so it can return other
                    ' schemas. The exact comparison below filters those out.
                    Command.CommandText = String.Format("select * from #schemas WHERE {0} like '{1}'", Field, If(Database, "").Replace("'", "''"))
                    Using reader = Command.ExecuteReader()
                        While reader.Read()
                            ' A match counts only when the name is equal to Database, not merely when
                            ' the pattern matches it.
                            If reader(Field)?.ToString() = Database Then
                                Return True
                            End If
                        End While
                    End Using
                End Using
            End Using
            Return False
        End Function

        ''' <summary>
        '''  Exception throws an error. Make sure calling function handles connection closing
        ''' </summary>
        ''' <param name="Database"></param>
        ''' <returns></returns>
        Public Function AliasGetDbInstallationId(Database As String) As String
            Using conn As NxConnection = GetConnection(Database)
                conn.Open()

                Using command = New NxCommand(conn)
                    ' Id='OrderNum' selects the single counter row that holds both IDs.
                    command.CommandText = String.Format("SELECT {0}, {1} FROM ""AutoInc"" WHERE Id='OrderNum'", field_AutoInc_DbInstallationId, field_AutoInc_DbVersionId)
                    Using Reader As NxDataReader = command.ExecuteReader()
                        While Reader.Read()
                            ' Returning inside the loop gives the first matching row. When there
                            ' is no OrderNum row, the function falls through to Nothing.
                            Return CStr(Reader(field_AutoInc_DbInstallationId))
                        End While
                    End Using
                End Using
            End Using
            Return Nothing
        End Function

        ''' <summary>
        '''  Close any connections to Database name
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        Public Sub CloseConnections(Database As String)
            Using conn = GetConnection(Database)

            End Using
        End Sub

        ''' <summary>
        '''  Get the DbInstallationId and DbVersionId from Database
        ''' </summary>
        ''' <param name="Database"></param>
        ''' <param name="DbInstallationId"></param>
        ''' <param name="DbVersionId"></param>
        Public Sub AliasGetDbIDs(Database As String, ByRef DbInstallationId As String, ByRef DbVersionId As String)
            Using conn As NxConnection = GetConnection(Database)
                conn.Open()

                Using command = New NxCommand(conn)
                    ' There is no WHERE clause and the loop keeps overwriting, so the last AutoInc
                    ' row wins. With no rows, the caller's ByRef values are left unchanged.
                    command.CommandText = String.Format("SELECT ""{0}"", ""{1}"" FROM ""AutoInc""", field_AutoInc_DbInstallationId, field_AutoInc_DbVersionId)
                    Using Reader As NxDataReader = command.ExecuteReader()
                        While Reader.Read()
                            DbInstallationId = CStr(Reader(field_AutoInc_DbInstallationId))
                            DbVersionId = CStr(Reader(field_AutoInc_DbVersionId))
                        End While
                    End Using
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Get an InstallationId for the current time 
        ''' </summary>
        ''' <returns></returns>
        Public Function GetCurrentInstallationId() As Double
            Dim baseDate = New DateTime(1990, 1, 1)
            Dim BaseDays As Double = 32874
            ' The result is days since the base date plus BaseDays, rounded to 5 places (0.00001
            ' day is about 0.86 s). Example: 1 day 12 hours after the base date gives 32875.5.
            Return Math.Round(DateTime.Now.Subtract(baseDate).TotalDays + BaseDays, 5)
        End Function

        ''' <summary>
        ''' Reset DbInstallationId(by default) if newly created database(orders will exist)
        ''' </summary>
        ''' <param name="Database"></param>
        Public Sub AliasSetInstallationID(Database As String, Optional DbInstallationId As Double = 0)
            ' Zero means "use the current time", so an explicit 0 can never be stored through this
            ' method.
            If DbInstallationId = 0 Then
                DbInstallationId = GetCurrentInstallationId()
            End If

            Using Conn As NxConnection = GetConnection(Database)
                Conn.Open()

                Using Command = New NxCommand(Conn)
                    Command.CommandText = String.Format("SELECT ""{0}"" FROM ""AutoInc""", field_AutoInc_NextNum)
                    Dim NextNum = Command.ExecuteScalar()

                    ' A NextNum above 2 is taken to mean the database already has orders. If the
                    ' scalar comes back as anything other than an Integer, including Nothing for
                    ' an empty table, this guard does not stop the update.
                    If (TypeOf NextNum Is Integer) AndAlso CInt(NextNum) > 2 Then
                        Throw New Exception("Database already has orders, cannot use this tool to reset ID on used databases")
                    End If
                End Using

                Using Command = New NxCommand(Conn)
                    ' There is no WHERE clause, so every AutoInc row gets the new ID. Five
                    ' decimals matches the rounding in GetCurrentInstallationId, with a point
                    ' for the decimal separator whatever the culture.
                    Command.CommandText = String.Format(Globalization.CultureInfo.InvariantCulture, "UPDATE ""AutoInc"" SET ""{0}"" = {1:#0.00000}", field_AutoInc_DbInstallationId, DbInstallationId)
                    Command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Retrieves database version ID
        ''' </summary>
        ''' <param name="Database"></param>
        ''' <returns></returns>
        Public Function AliasDbVersionId(Database As String) As String
            Using conn As NxConnection = GetConnection(Database)
                conn.Open()

                Using command = New NxCommand(conn)
                    command.CommandText = String.Format("SELECT {0}, {1} FROM ""AutoInc"" WHERE Id='OrderNum'", field_AutoInc_DbInstallationId, field_AutoInc_DbVersionId)
                    Using Reader As NxDataReader = command.ExecuteReader()
                        While Reader.Read()
                            ' As in AliasGetDbInstallationId, the first OrderNum row is used. If
                            ' there is none, Nothing is returned.
                            Return CStr(Reader(field_AutoInc_DbVersionId))
                        End While
                    End Using
                End Using
            End Using
            Return Nothing
        End Function

        ''' <summary>
        '''  Connect to #tbsd by default, else connect with specified database name
        ''' </summary>
        ''' <param name="database"></param>
        ''' <returns></returns>
        Public Function GetConnection(Optional database As String = Nothing) As NxConnection
            ' A null or empty name connects to the #tbsd system database instead of an alias.
            Return New NxConnection(String.Format("Native=True;Server=nexusdb@{0};Database={1};Port=16000;UserName=;PassWord=;", PritetroDb.ServerAddress, If(String.IsNullOrEmpty(database), "#tbsd", database)))
        End Function

        ''' <summary>
        ''' Removes database alias name 
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <returns></returns>
        Public Function AliasDrop(Database As String) As Boolean
            Using Conn As NxConnection = GetConnection(Nothing)
                Conn.Open()

                Using Command = New NxCommand(Conn)
                    ' IF EXISTS makes dropping a missing alias succeed. The function only returns
                    ' True, and any failure surfaces as an exception.
                    Command.CommandText = String.Format("DROP ALIAS IF EXISTS ""{0}"";", If(Database, "").Replace("""", """"""))
                    Command.ExecuteNonQuery()
                End Using
            End Using
            Return True
        End Function

        ''' <summary>
        '''  Set the default vendor for a database reset
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="Vendors">Ids for correct vendors</param>
        ''' <returns></returns>
        Public Function SetVendor(Database As String, Vendors As Integer()) As Boolean
            Using TBSP = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    Try
                        ' Every vendor is cleared before the matched set is marked. If the second
                        ' update throws, the clear is not undone and all vendors stay unmatched.
                        Command.CommandText = "UPDATE VendorInfo SET IsMatched=false;"
                        Command.ExecuteNonQuery()
                    Catch ex As Exception
                        ' The failing SQL text is included in the message so the exact statement
                        ' can be seen.
                        Throw New Exception("Couldn't reset Vendor fields, " & Command.CommandText & ", " & ex.Message)
                    End Try

                    Try
                        Dim WhereClause As String = ""
                        ' This builds "VendorID=3 OR VendorID=7" from the array. The IDs are
                        ' integers, so no quoting is needed.
                        Array.ForEach(Vendors,
                                      Sub(vendor As Integer)
                                          If WhereClause = "" Then
                                          Else
                                              WhereClause = WhereClause & " OR "
                                          End If

                                          WhereClause = WhereClause & "VendorID=" & vendor
                                      End Sub)
                        ' Only rows with Current=True are marked, even when their VendorID is in
                        ' the list.
                        Command.CommandText = String.Format("UPDATE VendorInfo SET IsMatched=True WHERE ({0}) and (Current=True);", WhereClause)
                        Command.ExecuteNonQuery()
                    Catch ex As Exception
                        Throw New Exception("Couldn't set Vendor fields, " & Command.CommandText & ", " & ex.Message)
                    End Try

                    Return True
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Get parts listed for selected order site. Performs PricingVersion query needed for TBSP database
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="SiteID">Tbsp Order Site ID</param>
        ''' <returns></returns>
        Public Function GetSiteParts(Database As String, SiteID As Integer) As PartInfo()
            Dim Results = New List(Of PartInfo)

            Using TBSP As PritetroDb = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    ' #1 GET CORRECT PRICING VERSION FOR ORDER/SITE
                    ' ~~ NOTE THERE IS A ONE TO MANY RELATION BETWEEN VENDORPART3 AND ORDERSITESYSTEM IF MULTIPLE VENDORS HAVE THE SAME PARTNUM
                    ' ~~ WE NEED TO IDENTIFY THE CORRECT VENDOR USED IN THE PRICING VERSION FROM THE ORDERS TABLE TO PREVENT DUPLICATE PARTS
                    Command.CommandText = String.Format("SELECT Orders.PriceVersion FROM OrderSites INNER JOIN Orders ON OrderSites.OrderId = Orders.Id WHERE OrderSites.Id = {0}", SiteID)
                    Command.CommandTimeout = 40000
                    Dim PricingVersion = Command.ExecuteScalar()

                    ' #2 GET CORRECT PART ENTRIES
                    Command.CommandText = String.Format("SELECT Qty, OrderSiteSystem.PartNum, VendorPart3.VendorDesc, Vendor.ProductType, VendorPart3.DealerBuyPrice, VendorPart3.RRP FROM OrderSiteSystem INNER JOIN VendorPart3 ON OrderSiteSystem.PartNum = VendorPart3.PartNum INNER JOIN Vendor ON VendorPart3.VendorId = Vendor.Id WHERE OrderSiteID = {0} AND VendorPart3.PriceVersion = {1}", SiteID, PricingVersion)
                    Using Reader As NxDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            Dim PartItem As New PartInfo
                            ' Example: ProductType "X" and PartNum "123" give "TBS-X-123".
                            ' Convert.ToString turns DBNull into an empty segment.
                            PartItem.PartNum = $"TBS-{Convert.ToString(Reader("ProductType"))}-{Convert.ToString(Reader("PartNum"))}"
                            PartItem.Description = Convert.ToString(Reader("VendorDesc"))
                            ' Convert.ToDecimal throws on DBNull, so every joined part needs both
                            ' prices set.
                            PartItem.CostPrice = Convert.ToDecimal(Reader("DealerBuyPrice"))
                            PartItem.SalePrice = Convert.ToDecimal(Reader("RRP"))
                            PartItem.Quantity = Convert.ToInt32(Reader("Qty"))
                            Results.Add(PartItem)
                        End While
                    End Using
                End Using
            End Using

            Return Results.ToArray
        End Function

        ''' <summary>
        ''' Adapted from the SalesInfo fill method in order info generator found in ElteraStockReduction Project
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="SiteID"></param>
        ''' <returns>Data summary for a Order primary key and a Site foreign key from a database</returns>
        Public Function GetSaleData(Database As String, SiteID As Integer) As SaleInfo
            Dim SalesInfo As New SaleInfo

            Dim Reader As NxDataReader = Nothing
            Dim ReaderDisc As NxDataReader = Nothing
            Dim ReaderOrder As NxDataReader = Nothing
            Using TBSP = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    Try

                        ' #1 GET SITE DATA FOR VARIOUS FINANCIAL FIELDS
                        Command.CommandText = String.Format("SELECT GoodsDesc, InstallationRRP, EquipDealerParts, DealerPartsAmt, InstallComm, InstallationRRP, EquipComm, EquipRRP, MaintComm, MaintMonth, OrderId FROM OrderSites WHERE Id={0};", SiteID)
                        Reader = Command.ExecuteReader()
                        ' Each early return hands back a partly filled SaleInfo: after the second one
                        ' OrderID is set but every money field is zero.
                        If Not Reader.Read Then
                            Return SalesInfo
                        End If

                        ' #2 ADD INFO FROM ORDER ITSELF, MAINT TERM IS USED TO CALCULATE TOTAL MAINT FOR SITE
                        SalesInfo.OrderID = Convert.ToInt32(Reader("OrderId"))
                        Command.CommandText = String.Format("SELECT MaintTerm FROM Orders WHERE Id = {0};", SalesInfo.OrderID)
                        ReaderOrder = Command.ExecuteReader()
                        If Not ReaderOrder.Read Then
                            Return SalesInfo
                        End If

                        ' #3 GET DISCOUNT VALUES SYS/INST
                        Command.CommandText = String.Format("SELECT Discount, DiscountGroupId FROM OrderDiscount WHERE OrderId = {0};", SalesInfo.OrderID)
                        ReaderDisc = Command.ExecuteReader()

                        ' An order with no discount rows keeps both discounts at zero.
                        Dim EquipDisc As Decimal = 0
                        Dim InstallDisc As Decimal = 0
                        While ReaderDisc.Read
                            If ReaderDisc("DiscountGroupId") IsNot Nothing AndAlso ReaderDisc("DiscountGroupId") IsNot DBNull.Value Then
                                ' ~~ SEF TO AVOID SYSTEM NULL VALUES ON QUERY PREVENTING DATA READ EVENT
                                If Convert.ToString(ReaderDisc("DiscountGroupId")) = "Sys" Then
                                    ' Discount is stored as a percentage, so 15 becomes 0.15. Groups
                                    ' other than "Sys" and "Inst" are ignored, and if a group has more
                                    ' than one row the last one read wins.
                                    EquipDisc = Convert.ToDecimal(ReaderDisc("Discount")) / 100
                                ElseIf Convert.ToString(ReaderDisc("DiscountGroupId")) = "Inst" Then
                                    InstallDisc = Convert.ToDecimal(ReaderDisc("Discount")) / 100
                                End If
                            End If
                        End While

                        ' #4 SET VARIABLES FOR CALCULATIONS

                        ' ~~ INIT VARIABLES FOR NICER CALC STATEMENTS
                        Dim GoodsDesc As String = ""
                        Dim InstallRRP As Decimal = 0
                        Dim InstallCom As Decimal = 0
                        Dim EquipComm As Decimal = 0
                        Dim EquipRRP As Decimal = 0
                        Dim EquipDealerPart As Decimal = 0
                        Dim DealerPartAmt As Decimal = 0
                        Dim MaintMonth As Decimal = 0
                        Dim MaintTerm As Integer = 0
                        Dim MaintTotal As Decimal = 0
                        Dim MaintComm As Decimal = 0

                        SetValue(GoodsDesc, Reader("GoodsDesc")) ' In the order enter form. Variable is used for Handwritten quotes/order forms displayed on the UI
                        SetValue(InstallRRP, Reader("InstallationRRP")) ' 1. Installation RRP*
                        SetValue(InstallCom, Reader("InstallComm")) ' 7. Setting aside for commissions
                        SetValue(EquipComm, Reader("EquipComm")) ' 9. Equipment commission
                        SetValue(EquipRRP, Reader("EquipRRP")) ' 13. Equipment & Stock RRP <-- Get this is lnstallation are "both equipment + installation" (inst service)
                        SetValue(EquipDealerPart, Reader("EquipDealerParts")) ' 14
                        SetValue(DealerPartAmt, Reader("DealerPartsAmt")) ' 18. Setting aside for dealer equipment/part        
                        SetValue(MaintMonth, Reader("MaintMonth")) ' 29. Monthly service

                        SetValue(MaintTerm, ReaderOrder("MaintTerm")) ' See query above
                        ' Example: 50 per month over a 36-month term gives 1800.
                        MaintTotal = MaintMonth * MaintTerm ' 31 Service contract total

                        SetValue(MaintComm, Reader("MaintComm"))

                        ' Sale price - Established since mid 2012 as sum of equipment + installation prices at order time
                        ' 0.07 * 4000 + (4000-1000)*0.15 = 730

                        SalesInfo.SalePrice = InstallRRP * InstallDisc + (EquipRRP - EquipDealerPart) * EquipDisc + EquipDealerPart

                        ' Sales comm==gross profit
                        SalesInfo.GrossProfit = EquipComm ' Should only be equipment commission. Installation commission then becomes net dealer profit

                        ' Gross Revenue
                        SalesInfo.GrossRevenue = InstallCom + EquipComm + DealerPartAmt

                        ' Installation fee
                        SalesInfo.InstallPrice = InstallCom

                        ' Parts cost
                        SalesInfo.OEMRevenue = DealerPartAmt ' Does not agree with TelSTor stock red tool on 2014 orders

                        SalesInfo.GoodsDescription = GoodsDesc

                        SalesInfo.MaintenanceTotal = MaintTotal
                        ' This is the commission minus one month of service. Example: MaintComm 500
                        ' and MaintMonth 50 give 450.
                        SalesInfo.MaintenanceUpfrontCommission = MaintComm - MaintMonth
                    Finally
                        ReaderDisc?.Dispose()
                        ReaderOrder?.Dispose()
                        Reader?.Dispose()
                    End Try
                End Using
            End Using

            Return SalesInfo
        End Function

        ''' <summary>
        '''  Gets a client by primary key from Database and ClientId
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="ClientId"></param>
        ''' <returns>Client information, or if nothing is found, returns Nothing</returns>
        Public Function GetClient(Database As String, ClientId As Integer) As Client
            Dim results = New List(Of Client)

            Using TBSP As PritetroDb = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    Command.CommandText = $"SELECT Id, TradingName, ABN, CompanyTypeId, IndustrySectorId, BALine1, BALine2, BASuburb, BAState, BAPostcode, PALine1, PALine2, PASuburb, PAState, PAPostcode, ContactName, ContactPhn, ContactFax, OrderId, ACN, WebAddress, PAUseAddress, AEEmail, CIDN, LegalName, YearsEstablished, ElteraBusinessUnit FROM Customer WHERE Id = {ClientId}"

                    Using Reader As NxDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            ' Id is filtered by its key, so at most the first row is returned.
                            ' CStr throws if TradingName is DBNull.
                            Dim newClient = New Client(CInt(Reader("Id")), CStr(Reader("TradingName")))
                            ' Details
                            SetValue(newClient.ABN, Reader("ABN"))
                            SetValue(newClient.CompanyTypeId, Reader("CompanyTypeId"))
                            SetValue(newClient.IndustrySectorId, Reader("IndustrySectorId"))
                            SetValue(newClient.BusinessAddress.Line1, Reader("BALine1"))
                            SetValue(newClient.BusinessAddress.Line2, Reader("BALine2"))
                            SetValue(newClient.BusinessAddress.Suburb, Reader("BASuburb"))
                            SetValue(newClient.BusinessAddress.State, Reader("BAState"))
                            SetValue(newClient.BusinessAddress.PostCode, Reader("BAPostcode"))
                            SetValue(newClient.PostalAddress.Line1, Reader("PALine1"))
                            SetValue(newClient.PostalAddress.Line2, Reader("PALine2"))
                            SetValue(newClient.PostalAddress.Suburb, Reader("PASuburb"))
                            SetValue(newClient.PostalAddress.State, Reader("PAState"))
                            SetValue(newClient.PostalAddress.PostCode, Reader("PAPostcode"))
                            SetValue(newClient.ContactName, Reader("ContactName"))
                            SetValue(newClient.ContactPhone, Reader("ContactPhn"))
                            SetValue(newClient.ContactFax, Reader("ContactFax"))
                            SetValue(newClient.ACN, Reader("ACN"))

                            SetValue(newClient.WebAddress, Reader("WebAddress"))
                            SetValue(newClient.UseBAforPostal, Reader("PAUseAddress"))
                            SetValue(newClient.AEEmail, Reader("AEEmail"))
                            SetValue(newClient.CIDN, Reader("CIDN"))
                            SetValue(newClient.LegalName, Reader("LegalName"))
                            SetValue(newClient.YearsEstablished, Reader("YearsEstablished"))
                            SetValue(newClient.ElteraBusinessUnit, Reader("ElteraBusinessUnit"))

                            results.Add(newClient)
                        End While
                    End Using
                End Using
            End Using

            ' Nothing signals that no row had this Id.
            If results.Count = 0 Then
                Return Nothing
            Else
                Return results(0)
            End If
        End Function

        ''' <summary>
        '''  Finds a client that isn't part of an Order
        '''  Does a datbase query
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="Search">Search keyword, matches records starting with the search string</param>
        ''' <returns></returns>
        Public Function GetClients(Database As String, Search As String) As Client()
            Dim results = New List(Of Client)

            Using TBSP As PritetroDb = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    ' Backslash is the declared ESCAPE character, so it is doubled here. % and _
                    ' typed by the user still act as wildcards, and a null Search throws at this
                    ' Replace.
                    Search = Search.Replace("\", "\\")
                    ' OrderId = 0 limits results to clients not attached to an order. An empty
                    ' search becomes "%" and returns all of them.
                    Command.CommandText = "SELECT Id, TradingName, ABN, BALine1, BALine2, BASuburb, BAState, BAPostcode, Archived FROM Customer WHERE OrderId = 0 AND TradingName LIKE :Search ESCAPE '\' IGNORE CASE"
                    Command.Parameters.Add("Search", DbType.String).Value = Search & "%"

                    Using Reader As NxDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            ' CStr and CBool throw on DBNull, so every returned row must have
                            ' TradingName and Archived filled. A missing address line or ABN reads as "".
                            Dim newClient = New Client(CInt(Reader("Id")), CStr(Reader("TradingName"))) With {.Archived = CBool(Reader("Archived"))}

                            newClient.BusinessAddress.Line1 = Convert.ToString(Reader("BALine1"))
                            newClient.BusinessAddress.Line2 = Convert.ToString(Reader("BALine2"))
                            newClient.BusinessAddress.Suburb = Convert.ToString(Reader("BASuburb"))
                            newClient.BusinessAddress.State = Convert.ToString(Reader("BAState"))
                            newClient.BusinessAddress.PostCode = Convert.ToString(Reader("BAPostcode"))
                            newClient.ABN = Convert.ToString(Reader("ABN"))

                            results.Add(newClient)
                        End While
                    End Using
                End Using
            End Using

            Return results.ToArray
        End Function

        ''' <summary>
        '''  Create a new client or update an existing client with a Client object
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="Client">Client object</param>
        ''' <returns>Id of the saved client, or -1 if a new client's Id could not be read</returns>
        Public Function UpdateClient(Database As String, Client As Client) As Integer
            Using TBSP As PritetroDb = New PritetroDb(Database)

                Dim CreateNew As Boolean = True
                ' An ID of zero or less always inserts. A positive ID that is not found also
                ' inserts, and the caller gets the new key rather than the ID passed in.
                If Client.ID > 0 Then
                    Using Command = New NxCommand(TBSP.Connection)
                        Command.CommandText = "SELECT COUNT(Id) FROM Customer WHERE ID=:ID"
                        Command.Parameters.Add("ID", DbType.Int32).Value = Client.ID
                        If CInt(Command.ExecuteScalar()) > 0 Then CreateNew = False
                    End Using
                End If

                Using Command = New NxCommand(TBSP.Connection)
                    If CreateNew Then
                        ' The trailing SELECT returns the identity of the inserted row, which
                        ' ExecuteScalar reads below.
                        Command.CommandText = "INSERT INTO Customer (TradingName, LegalName, AEEmail, ABN, ACN, CompanyTypeId, IndustrySectorId, CIDN, YearsEstablished, ElteraBusinessUnit, BALine1, BALine2, BASuburb, BAState, BAPostcode, PALine1, PALine2, PASuburb, PAState, PAPostcode, PAUseAddress, ContactName, ContactPhn, ContactFax, WebAddress) VALUES ( :TradingName, :LegalName, :AEEmail, :ABN, :ACN, :CompanyTypeId, :IndustrySectorId, :CIDN, :YearsEstablished, :ElteraBusinessUnit, :BALine1, :BALine2, :BASuburb, :BAState, :BAPostCode, :PALine1, :PALine2, :PASuburb, :PAState, :PAPostCode, :PAUseAddress, :ContactName, :ContactPhn, :ContactFax, :WebAddress); SELECT Id FROM Customer WHERE ID=IDENTITY;"
                    Else
                        Command.CommandText = "UPDATE Customer SET TradingName = :TradingName, LegalName = :LegalName, AEEmail = :AEEmail, ABN = :ABN, ACN = :ACN, CompanyTypeId = :CompanyTypeId, IndustrySectorId = :IndustrySectorId, CIDN = :CIDN, YearsEstablished = :YearsEstablished, ElteraBusinessUnit = :ElteraBusinessUnit, BALine1 = :BALine1, BALine2 = :BALine2, BASuburb = :BASuburb, BAState = :BAState, BAPostcode = :BAPostcode, PALine1 = :PALine1, PALine2 = :PALine2, PASuburb = :PASuburb, PAState = :PAState, PAPostcode = :PAPostcode, PAUseAddress = :PAUseAddress, ContactName = :ContactName, ContactPhn = :ContactPhn, ContactFax = :ContactFax, WebAddress = :WebAddress WHERE Id = :Id;"
                    End If
                    Command.Parameters.Add("LegalName", DbType.String).Value = Client.LegalName
                    Command.Parameters.Add("TradingName", DbType.String).Value = Client.TradingName
                    Command.Parameters.Add("AEEmail", DbType.String).Value = Client.AEEmail
                    Command.Parameters.Add("ABN", DbType.String).Value = Client.ABN
                    Command.Parameters.Add("ACN", DbType.String).Value = Client.ACN
                    Command.Parameters.Add("CompanyTypeId", DbType.Int16).Value = Client.CompanyTypeId
                    Command.Parameters.Add("IndustrySectorId", DbType.Int16).Value = Client.IndustrySectorId
                    Command.Parameters.Add("CIDN", DbType.String).Value = Client.CIDN
                    Command.Parameters.Add("YearsEstablished", DbType.Int16).Value = Client.YearsEstablished
                    Command.Parameters.Add("ElteraBusinessUnit", DbType.String).Value = Client.ElteraBusinessUnit

                    Command.Parameters.Add("BALine1", DbType.String).Value = Client.BusinessAddress.Line1
                    Command.Parameters.Add("BALine2", DbType.String).Value = Client.BusinessAddress.Line2
                    Command.Parameters.Add("BASuburb", DbType.String).Value = Client.BusinessAddress.Suburb
                    Command.Parameters.Add("BAState", DbType.String).Value = Client.BusinessAddress.State
                    Command.Parameters.Add("BAPostcode", DbType.String).Value = Client.BusinessAddress.PostCode

                    Command.Parameters.Add("PALine1", DbType.String).Value = Client.PostalAddress.Line1
                    Command.Parameters.Add("PALine2", DbType.String).Value = Client.PostalAddress.Line2
                    Command.Parameters.Add("PASuburb", DbType.String).Value = Client.PostalAddress.Suburb
                    Command.Parameters.Add("PAState", DbType.String).Value = Client.PostalAddress.State
                    Command.Parameters.Add("PAPostcode", DbType.String).Value = Client.PostalAddress.PostCode
                    ' The flag is stored as 1 or 0.
                    Command.Parameters.Add("PAUseAddress", DbType.Int32).Value = If(Client.UseBAforPostal, 1, 0)

                    Command.Parameters.Add("ContactName", DbType.String).Value = Client.ContactName
                    Command.Parameters.Add("ContactPhn", DbType.String).Value = Client.ContactPhone
                    Command.Parameters.Add("ContactFax", DbType.String).Value = Client.ContactFax
                    Command.Parameters.Add("WebAddress", DbType.String).Value = Client.WebAddress


                    ' Only the UPDATE statement refers to :Id, but the parameter is added in both
                    ' cases.
                    Command.Parameters.Add("Id", DbType.Int32).Value = Client.ID
                    Dim newId = Command.ExecuteScalar()
                    If CreateNew Then
                        Dim newKey As Integer
                        ' -1 is returned when the insert gives back no value or one that does not
                        ' parse as an integer.
                        If newId IsNot Nothing AndAlso Integer.TryParse(newId.ToString(), newKey) Then
                            Return newKey
                        Else
                            Return -1
                        End If
                    Else
                        Return Client.ID
                    End If
                End Using
            End Using

        End Function

        ''' <summary>
        ''' Gets a list of orders for a corresponding Client primary key
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="ClientID"></param>
        ''' <returns></returns>
        Public Function GetOrders(Database As String, ClientID As Integer) As Order()
            Dim results = New List(Of Order)

            Using TBSP As PritetroDb = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    ' This is the order-level form of the site sale price in GetSaleData, with
                    ' dealer parts summed over all sites. Example: EquipRRP 5000, sites with 1000
                    ' and 500 dealer parts, Sys 20, InstallCost 1000, Inst 10 gives 3500*0.2 +
                    ' 1500 + 1000*0.1 = 2300. A missing discount row or site counts as zero, as in
                    ' GetSaleData.
                    Command.CommandText = $"Select Orders.Id, OrderNum, OrderSeq, ((Orders.EquipRRP -  COALESCE(SUM(OrderSites.EquipDealerParts), 0))  * (COALESCE(SysDiscount.Discount, 0) / 100)) + COALESCE(SUM(OrderSites.EquipDealerParts), 0) + (Orders.InstallCost * (COALESCE(InstDiscount.Discount, 0) / 100)) As SalePrice, Vendor.Name As Vendor, FundingType.Description As FundingType, LeaseType.Description As LeaseType  FROM Orders LEFT JOIN OrderSites On Orders.Id=OrderSites.OrderId LEFT JOIN FundingType On Orders.FundingType=FundingType.Id LEFT JOIN LeaseType On Orders.LeaseType=LeaseType.Id LEFT JOIN Vendor On Orders.VendorId=Vendor.Id LEFT JOIN OrderDiscount As SysDiscount On Orders.Id=SysDiscount.OrderId And SysDiscount.DiscountGroupId='Sys' LEFT JOIN OrderDiscount AS InstDiscount ON Orders.Id=InstDiscount.OrderId AND InstDiscount.DiscountGroupId='Inst' WHERE CustId={ClientID} GROUP BY Orders.Id,OrderNum, OrderSeq, EquipRRP, Discount, InstDiscount.Discount, InstallCost, Name, Description,LeaseType.Description"

                    Using Reader As NxDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            results.Add(New Order With {
                                        .ID = CInt(Reader("Id")),
                                        .OrderID = CInt(Reader("OrderNum")),
                                        .SeqID = CInt(Reader("OrderSeq")),
                                        .FinanceType = CStr(Reader("FundingType")),
                                        .LeaseType = CStr(Reader("LeaseType")),
                                        .Vendor = CStr(Reader("Vendor")),
                                        .SalePrice = CDec(Reader("SalePrice"))
                                    })
                        End While
                    End Using
                End Using
            End Using

            Return results.ToArray
        End Function

        ''' <summary>
        ''' Gets a list of Sites for a corresponding Order primary key
        ''' </summary>
        ''' <param name="Database">Alias name</param>
        ''' <param name="OrderID"></param>
        ''' <returns></returns>
        Public Function GetSites(Database As String, OrderID As Integer) As Site()
            Dim results = New List(Of Site)

            Using TBSP As PritetroDb = New PritetroDb(Database)
                Using Command = New NxCommand(TBSP.Connection)
                    ' The WHERE test on Site.OrderId drops OrderSites rows that have no matching
                    ' Site, so this behaves like an inner join.
                    Command.CommandText = $"SELECT OrderSites.Id, Site.SiteName, GoodsDesc FROM OrderSites LEFT JOIN Site ON OrderSites.Id=Site.Id WHERE Site.OrderId={OrderID}"

                    Using Reader As NxDataReader = Command.ExecuteReader()
                        While Reader.Read()
                            ' CStr throws on DBNull, so SiteName and GoodsDesc must be set on
                            ' every returned row.
                            results.Add(New Site(CInt(Reader("Id")), CStr(Reader("SiteName")), CStr(Reader("GoodsDesc"))))
                        End While
                    End Using
                End Using
            End Using

            Return results.ToArray
        End Function
    End Class
End Namespace
