' Moves client data between a BMS entity and a quote-tool client by wrapping both in a new
' ClientFieldCollection, running one of its update methods and then clearing it; the two Update
' subs differ only in which update method they call. The module also holds a display-title table
' for client field kinds, built once on first read and shared by all callers. It groups a dealer's
' manufacturer vendor ids by the folder location of their quote tool. It offers SetValue overloads
' that copy a database value into a ByRef variable; all of them rely on HasValue to skip Nothing
' and DBNull, but they differ in what they leave behind when a value is missing or will not
' convert.
Imports Expand.Data.Objects

Namespace Pritetro.Helpers

    Public Module PritetroHelpersModule

        ''' <summary>
        ''' Backing cache for FieldTitles. It stays Nothing until the property is first read, and
        ''' from then on every caller gets this same dictionary instance, so a change made by one
        ''' caller is seen by all.
        ''' </summary>
        Private fFieldTitles As Dictionary(Of ClientFieldType, String)

        ''' <summary>
        ''' A fresh collection is built for each call, so nothing from an earlier call is reused.
        ''' </summary>
        Public Sub UpdatePritetroClientUsingBms(ByVal BMSClient As Entity, ByVal PRITETROClient As Client)
            Dim theValues As New ClientFieldCollection(BMSClient, PRITETROClient)
            theValues.UpdateValuesUsingBmsValues()
            theValues.Clear()
        End Sub

        ''' <summary>
        ''' Quote-tool values overwrite the BMS entity, the reverse direction of
        ''' UpdatePritetroClientUsingBms.
        ''' </summary>
        Public Sub UpdateBmsClientUsingPritetro(ByVal BMSClient As Entity, ByVal PRITETROClient As Client)
            Dim theValues As New ClientFieldCollection(BMSClient, PRITETROClient)
            theValues.UpdateValuesUsingPritetroValues()
            theValues.Clear()
        End Sub

        Public ReadOnly Property FieldTitles As Dictionary(Of ClientFieldType, String)
            Get
                ' Dictionary.Add throws on a duplicate key, so each ClientFieldType may be listed
                ' only once below. A field kind left out has no entry, and indexing the dictionary
                ' with it throws KeyNotFoundException; use TryGetValue where a title may be
                ' missing.
                If (fFieldTitles Is Nothing) Then
                    fFieldTitles = New Dictionary(Of ClientFieldType, String)
                    fFieldTitles.Add(ClientFieldType.TradingName, "Trading Name")
                    fFieldTitles.Add(ClientFieldType.ABN, "ABN")
                    fFieldTitles.Add(ClientFieldType.BALine1, "BusinessAddress Line1")
                    fFieldTitles.Add(ClientFieldType.BALine2, "BusinessAddress Line2")
                    fFieldTitles.Add(ClientFieldType.BASuburb, "BusinessAddress Suburb")
                    fFieldTitles.Add(ClientFieldType.BAState, "BusinessAddress State")
                    fFieldTitles.Add(ClientFieldType.BAPostcode, "BusinessAddress Postcode")
                    fFieldTitles.Add(ClientFieldType.PALine1, "PostalAddress Line1")
                    fFieldTitles.Add(ClientFieldType.PALine2, "PostalAddress Line2")
                    fFieldTitles.Add(ClientFieldType.PASuburb, "PostalAddress Suburb")
                    fFieldTitles.Add(ClientFieldType.PAState, "PostalAddress State")
                    fFieldTitles.Add(ClientFieldType.PAPostcode, "PostalAddress Postcode")
                    fFieldTitles.Add(ClientFieldType.PAUseAddress, "Use BusinessAddress for Postal")
                    fFieldTitles.Add(ClientFieldType.ContactName, "Contact Name")
                    fFieldTitles.Add(ClientFieldType.ContactPhn, "Contact Phone")
                    fFieldTitles.Add(ClientFieldType.ContactFax, "Contact Fax")
                    fFieldTitles.Add(ClientFieldType.ACN, "ACN")
                    fFieldTitles.Add(ClientFieldType.WebAddress, "Website")
                    fFieldTitles.Add(ClientFieldType.AEEmail, "AE Email")
                    fFieldTitles.Add(ClientFieldType.CIDN, "CIDN")
                    fFieldTitles.Add(ClientFieldType.LegalName, "Legal Name")
                    fFieldTitles.Add(ClientFieldType.YearsEstablished, "Years Established")
                    fFieldTitles.Add(ClientFieldType.ElteraBusinessUnit, "Eltera Business Unit")
                    fFieldTitles.Add(ClientFieldType.IndustrySectorTitle, "Industry Sector")
                    fFieldTitles.Add(ClientFieldType.CompanyTypeTitle, "Company Type")
                End If
                Return fFieldTitles
            End Get
        End Property

        ''' <summary>
        ''' Build lookup dictionary of Quote Tools (by folder location) to Vendors (by vendor Id)
        ''' </summary>
        Public Function GetDealerVendorList(ByVal Dealer As Dealer) As Dictionary(Of String, List(Of Integer))
            ' Every quote tool used by any vendor gets a key, even when none of its vendors has a
            ' usable id, so a key can map to an empty list.
            Dim theResult As New Dictionary(Of String, List(Of Integer))
            For Each aVendor As DealerVendor In Dealer.Vendors
                If (aVendor.PRITETRO IsNot Nothing) Then
                    ' Keys use the default case-sensitive string comparison, so folder locations
                    ' that differ only in case become separate entries. A FolderLocation of
                    ' Nothing makes ContainsKey throw ArgumentNullException.
                    If (Not theResult.ContainsKey(aVendor.PRITETRO.FolderLocation)) Then
                        theResult.Add(aVendor.PRITETRO.FolderLocation, New List(Of Integer))
                    End If

                    ' Ids of zero or below are left out, and the Contains check drops repeats
                    ' within one tool while keeping first-seen order. For example, vendors (tool
                    ' A, id 5), (A, 5), (B, 0) and (A, 7) give {A: [5, 7], B: []}.
                    If (aVendor.Manufacturer IsNot Nothing AndAlso aVendor.Manufacturer.TBSVendorID > 0) Then
                        If (Not theResult.Item(aVendor.PRITETRO.FolderLocation).Contains(aVendor.Manufacturer.TBSVendorID)) Then
                            theResult.Item(aVendor.PRITETRO.FolderLocation).Add(aVendor.Manufacturer.TBSVendorID)
                        End If
                    End If
                End If
            Next
            Return theResult
        End Function


        ''' <summary>
        ''' Attempt to convert DbValue to ValueHolder, checked for DBNull.Value
        ''' </summary>
        Public Sub SetValue(ByRef ValueHolder As Decimal, ByVal DbValue As Object)
            ' When the value is missing or will not convert, ValueHolder keeps whatever the caller
            ' had, so the caller's starting value acts as the default. Convert.ToDecimal parses
            ' strings using the current culture.
            If (HasValue(DbValue)) Then
                Try
                    ValueHolder = Convert.ToDecimal(DbValue)
                Catch ex As Exception
                    ' Ignore, and leave Value as is
                End Try
            End If
        End Sub

        ''' <summary>
        ''' An empty string counts as a value here; only Nothing and DBNull.Value return False.
        ''' </summary>
        Public Function HasValue(ByVal DbValue As Object) As Boolean
            Return (DbValue IsNot Nothing AndAlso DbValue IsNot DBNull.Value)
        End Function


        ''' <summary>
        ''' Attempt to convert DbValue to ValueHolder, checked for DBNull.Value
        ''' </summary>
        Public Sub SetValue(ByRef ValueHolder As String, ByVal DbValue As Object)
            ' Unlike the other overloads, this one never keeps the old value. Both missing input
            ' and a failed conversion leave the empty string.
            If (HasValue(DbValue)) Then
                Try
                    ValueHolder = Convert.ToString(DbValue)
                Catch ex As Exception
                    ' Ignore, and clear Value
                    ValueHolder = ""
                End Try
            Else
                ValueHolder = ""
            End If
        End Sub


        ''' <summary>
        ''' Attempt to convert DbValue to ValueHolder, checked for DBNull.Value
        ''' </summary>
        Public Sub SetValue(ByRef ValueHolder As Integer, ByVal DbValue As Object)
            If (HasValue(DbValue)) Then
                Try
                    ' Convert.ToInt32 rounds a fractional number to the nearest even integer, so
                    ' 2.5 gives 2 and 3.5 gives 4. A string such as "2.5", or a number outside the
                    ' Int32 range, throws and so leaves the value unchanged.
                    ValueHolder = Convert.ToInt32(DbValue)
                Catch ex As Exception
                    ' Ignore, and leave Value as is
                End Try
            End If
        End Sub


        ''' <summary>
        ''' Attempt to convert DbValue to ValueHolder, checked for DBNull.Value
        ''' </summary>
        Public Sub SetValue(ByRef ValueHolder As Integer?, ByVal DbValue As Object)
            ' Missing input sets Nothing, while an unconvertible value keeps the previous one. For
            ' example, a holder set to 4 still holds 4 after "x", but becomes Nothing after
            ' DBNull.
            If (HasValue(DbValue)) Then
                Try
                    ValueHolder = Convert.ToInt32(DbValue)
                Catch ex As Exception
                    ' Ignore, and leave Value as is
                End Try
            Else
                ValueHolder = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Attempt to convert DbValue to ValueHolder, checked for DBNull.Value
        ''' </summary>
        Public Sub SetValue(ByRef ValueHolder As Boolean, ByVal DbValue As Object)
            If (HasValue(DbValue)) Then
                Try
                    ' Convert.ToBoolean treats any non-zero number as True and accepts the strings
                    ' "True" and "False" in any case. Strings such as "1" or "Y" throw, which
                    ' leaves the value unchanged.
                    ValueHolder = Convert.ToBoolean(DbValue)
                Catch ex As Exception
                    ' Ignore, and leave Value as is
                End Try
            End If
        End Sub

    End Module

End Namespace
