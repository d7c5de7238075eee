Imports Expand.Pritetro.Helpers

Public Class HelpersTests

    <Fact>
    Public Sub DealerVendorListGroupsVendorIdsByQuoteTool()
        Dim session As New Session()
        Dim toolX As New QuoteTool(session) With {.FolderLocation = "X"}
        Dim toolY As New QuoteTool(session) With {.FolderLocation = "Y"}
        Dim dealer As New Dealer(session)
        ' Five vendors: two under tool X, both with vendor id 5; one under Y with no manufacturer;
        ' one under Y with vendor id 0; and one with no quote tool, with id 8.
        For Each vendor In {New DealerVendor(session) With {.PRITETRO = toolX, .Manufacturer = New Manufacturer(session) With {.TBSVendorID = 5}},
                            New DealerVendor(session) With {.PRITETRO = toolX, .Manufacturer = New Manufacturer(session) With {.TBSVendorID = 5}},
                            New DealerVendor(session) With {.PRITETRO = toolY},
                            New DealerVendor(session) With {.PRITETRO = toolY, .Manufacturer = New Manufacturer(session) With {.TBSVendorID = 0}},
                            New DealerVendor(session) With {.Manufacturer = New Manufacturer(session) With {.TBSVendorID = 8}}}
            dealer.Vendors.Add(vendor)
        Next

        Dim list = GetDealerVendorList(dealer)

        ' Results are keyed by FolderLocation. The vendor without a tool is left out, the
        ' duplicate 5 collapses to one entry, and Y stays as a key with an empty list because
        ' neither of its vendors gives a non-zero id.
        Assert.Equal({"X", "Y"}, list.Keys)
        Assert.Equal({5}, list("X"))
        Assert.Empty(list("Y"))
    End Sub

    <Fact>
    Public Sub SetValueKeepsOrClearsTheHolderOnMissingOrBadValues()
        Dim amount As Decimal = 9
        ' DBNull and unparsable text both leave the Decimal holding its previous 9.
        SetValue(amount, DBNull.Value)
        SetValue(amount, "abc")
        Assert.Equal(9D, amount)
        SetValue(amount, 2.5)
        Assert.Equal(2.5D, amount)

        Dim text As String = "old"
        ' A missing value clears a String to "", not Nothing.
        SetValue(text, Nothing)
        Assert.Equal("", text)

        Dim count As Integer = 1
        ' A value beyond the Integer range leaves the holder at 1. The value 3.5 is converted and
        ' rounded to 4.
        SetValue(count, 3000000000L)
        Assert.Equal(1, count)
        SetValue(count, 3.5)
        Assert.Equal(4, count)

        Dim optionalCount As Integer? = 1
        ' A nullable holder is cleared to Nothing on DBNull instead of being kept.
        SetValue(optionalCount, DBNull.Value)
        Assert.Null(optionalCount)

        Dim flag As Boolean = True
        ' "Y" reads as True and 0 reads as False.
        SetValue(flag, "Y")
        Assert.True(flag)
        SetValue(flag, 0)
        Assert.False(flag)

        ' HasValue counts an empty string as a value but not DBNull.
        Assert.True(HasValue(""))
        Assert.False(HasValue(DBNull.Value))
    End Sub

    <Fact>
    Public Sub PritetroFileInfoPlacesTheFileUnderItsToolFolder()
        Dim info As New PritetroFileInfo(New QuoteToolInfo(New Session()) With {.FolderLocation = "ABC"}, "q.nx1")
        Dim file As Core.IFileInfo = info

        ' The relative path is "pritetro", then the tool's FolderLocation, then the file name. The
        ' local relative path is the same, and the title is "PRITETRO" followed by the folder.
        Assert.Equal(IO.Path.Combine("pritetro", "ABC", "q.nx1"), file.GetRelativePath())
        Assert.Equal(file.GetRelativePath(), file.GetLocalRelativePath())
        Assert.Equal("PRITETRO ABC", file.GetTitle())
    End Sub

    <Fact>
    Public Sub OrderTitleJoinsOrderAndSequence()
        ' OrderTitle is OrderID and SeqID joined by a dash, so 120 and 3 give "120-3".
        Assert.Equal("120-3", New Order With {.OrderID = 120, .SeqID = 3}.OrderTitle)
    End Sub
End Class
