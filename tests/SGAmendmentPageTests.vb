''' <summary>
''' The jobs of the SG amendment page, each through the page as the site serves it.
''' </summary>
Public Class SGAmendmentPageTests

    ''' <summary>Picks the SG application, saves an amendment and returns its number from Search.</summary>
    Private Shared Function SaveAmendment(ByVal page As Browser, ByVal sgid As Integer, ByVal description As String) As Integer
        ' Opening with sgid fills the form from that application, so Save has an application to
        ' amend.
        page.Open("/SG/SGAmendment.aspx?sgid=" & sgid)
        ' Naming uxSave with its caption is how a click on that submit button is sent. Post adds
        ' the page's hidden fields and its other enabled text fields itself.
        page.Post("uxNewGoodsDescription", description, "uxNewGoodsQty", "45", "uxNewGoodsAmount", "19000.5", "uxSave", "Save")
        page.Post("uxSearch", "Search")
        ' The id is read from the select link of the row whose cells after the link are name,
        ' quantity and amount, followed by this description. The description goes into the pattern
        ' unescaped, so it must hold no regex metacharacters.
        Return CInt(Regex.Match(page.Html, "selectid=(\d+)&[^<]*>\s*<img [^>]*>\s*</a>\s*</td>(?:<td>[^<]*</td>){3}<td>" & description & "</td>").Groups(1).Value)
    End Function

    Private Shared Function Unique(ByVal text As String) As String
        ' The store outlives each test while the site runs, so eight hex digits from a new GUID
        ' keep each test's description apart from rows saved by earlier tests or runs.
        Return text & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    Private Shared Sub AssertRadiosLocked(ByVal page As Browser, ByVal locked As Boolean)
        For Each radio As String In {"uxLC", "uxSG", "uxBG"}
            ' With locked True, all three product radios must render disabled; with False, none
            ' may.
            Assert.Equal(locked, page.IsDisabled(radio))
        Next
    End Sub

    <Fact>
    Public Sub OpeningThePage_ShowsANewEntryForm()
        Dim page As New Browser()

        ' The SG product is the checked one on a fresh page.
        Assert.Contains("checked=""checked""", page.Tag("uxSG"))
        For Each caption As String In {"System ID", "Applicant Name", "Applicant Address", "Shipper Name", "Shipping Company Name",
                                       "Consignee Name", "Consignee Address", "Bill Of Lading No", "Vessel Name", "Voyage/Flight No",
                                       "Shipment Date", "Shipping Document No", "Goods Description", "Goods Quantity", "Goods Amount",
                                       "New Goods Description", "New Goods Quantity", "New Goods Amount"}
            Assert.Contains(">" & caption & "</td>", page.Html)
        Next
        ' The ongoing tasks: the org's SG applications of status 1, not application 4 of status 2.
        Assert.Equal({"1", "2", "3"}, Regex.Matches(page.Html, "_sgpage \+ &#39;sgid=(\d+)&#39;").Select(Function(m) m.Groups(1).Value))
        Assert.False(page.IsDisabled("uxSave"))
        Assert.True(page.IsDisabled("uxUpdate"))
        Assert.True(page.IsDisabled("uxDelete"))
        ' On a new entry, the amendment number control is not rendered at all.
        Assert.DoesNotContain("uxSGApplicationNo", page.Html)
        ' The delete confirmation is attached even while the button is disabled.
        Assert.Contains("onclick=""return confirm(", page.Tag("uxDelete"))
    End Sub

    <Fact>
    Public Sub PickingAnApplicationFromTheOngoingTasks_FillsItsFields()
        Dim page As New Browser()
        ' The grid's links build their address from the page's _sgpage script variable. The test
        ' reads that variable and opens the same address a click would.
        Dim sgpage As String = Regex.Match(page.Html, "var _sgpage = ""([^""]*)""").Groups(1).Value
        Assert.Contains("href=""javascript:location.href = _sgpage + &#39;sgid=2&#39;;""", page.Html)

        page.Open(sgpage & "sgid=2")

        Assert.Equal("2", page.Value("uxSystemID"))
        Assert.Equal("Osaka Looms KK", page.Value("uxShipperName"))
        ' The date text box sits inside the date picker control, so its name carries the picker's
        ' id and a $ separator.
        Assert.Equal("18/11/2026", page.Value("uxShipmentDate$uxDate"))
        Assert.Equal("SD-7804", page.Value("uxShippingDocumentNo"))
        Assert.Equal("Weaving looms, 3 units", page.Value("uxGoodsDescription"))
        Assert.Equal("96000.00", page.Value("uxGoodsAmount"))
        Assert.Contains(">JPY</span>", page.Html)
    End Sub

    <Fact>
    Public Sub SavingAnAmendment_StoresIt_AndClearsTheForm()
        Dim page As New Browser()
        page.Open("/SG/SGAmendment.aspx?sgid=1")

        page.Post("uxNewGoodsDescription", "Cotton yarn, 45 bales", "uxNewGoodsQty", "45", "uxNewGoodsAmount", "19000.5", "uxSave", "Save")

        ' Alerts decodes the JavaScript string literals in the startup scripts, so the exact
        ' message text is compared.
        Assert.Equal({"Record saved successfully."}, page.Alerts())
        Assert.Equal("", page.Value("uxApplicantName"))
        Assert.Equal("", page.Value("uxNewGoodsQty"))
        ' Application 1 is still listed in the ongoing tasks after a save.
        Assert.Contains("&#39;sgid=1&#39;", page.Html)
    End Sub

    <Fact>
    Public Sub SavingWithABlankQuantity_ShowsTheConversionError_AndStoresNothing()
        Dim page As New Browser()
        Dim description As String = Unique("Blank quantity")
        page.Open("/SG/SGAmendment.aspx?sgid=1")

        ' An empty quantity fails conversion to Integer, and the exception's own message becomes
        ' the alert. The Search that follows shows nothing was stored.
        page.Post("uxNewGoodsDescription", description, "uxNewGoodsQty", "", "uxNewGoodsAmount", "10", "uxSave", "Save")

        Assert.Contains("Conversion from string """" to type 'Integer' is not valid.", page.Alerts().Single())
        page.Post("uxSearch", "Search")
        Assert.DoesNotContain(description, page.Html)
    End Sub

    <Fact>
    Public Sub SavingWithNoApplicationPicked_ShowsTheServiceError()
        Dim page As New Browser()

        ' Nothing was picked, so the page saves against application id 0, which the service
        ' rejects.
        page.Post("uxNewGoodsDescription", "Nothing picked", "uxNewGoodsQty", "1", "uxNewGoodsAmount", "10", "uxSave", "Save")

        Assert.Equal({"SG application 0 does not exist."}, page.Alerts())
    End Sub

    <Fact>
    Public Sub Searching_ListsTheAccountsAmendments_AndLocksTheRadios()
        Dim page As New Browser()
        Dim description As String = Unique("Searched")

        ' SaveAmendment leaves the page on the search results, which the assertions below read.
        Dim id As Integer = SaveAmendment(page, 2, description)

        Assert.Contains("<a href='SGAmendment.aspx?openmode=select&selectid=" & id & "&", page.Html)
        Assert.Contains("<td>Harbour Textiles Ltd</td><td>45</td><td>19000.50</td><td>" & description & "</td>", page.Html)
        AssertRadiosLocked(page, True)
    End Sub

    <Fact>
    Public Sub SearchingAnAccountWithNoAmendments_SaysSo()
        Dim page As New Browser(accountId:=300)

        page.Post("uxSearch", "Search")

        Assert.Equal({"Record does not exists."}, page.Alerts())
        Assert.DoesNotContain("selectid=", page.Html)

        ' The search lists no rows of the one before it: account 100's results, then Back, while the
        ' session moves to account 300 (in another tab), then Search again.
        page = New Browser()
        SaveAmendment(page, 1, Unique("Other account"))
        page.Post("uxBack", "Back")
        Dim form As String = page.Html
        page.Open("/SignIn.axd?userid=7&accountid=300&orgelementid=1")
        ' Putting back the old Html makes the next Post send that older form's hidden fields and
        ' action, as the other tab would.
        page.Html = form

        page.Post("uxSearch", "Search")

        Assert.Equal({"Record does not exists."}, page.Alerts())
        Assert.DoesNotContain("selectid=", page.Html)
    End Sub

    <Fact>
    Public Sub PagingTheSearchResults_ShowsTheNextTen()
        Dim page As New Browser(accountId:=200)
        page.Open("/SG/SGAmendment.aspx?sgid=3")
        ' Eleven saves are one more than a grid page of ten, so a second page must exist.
        For i As Integer = 1 To 11
            page.Post("uxNewGoodsDescription", "Paged " & i, "uxNewGoodsQty", CStr(i), "uxNewGoodsAmount", "10", "uxSave", "Save")
        Next
        page.Post("uxSearch", "Search")
        Dim firstPage As String() = Regex.Matches(page.Html, "<td>(Paged \d+)</td>").Select(Function(m) m.Groups(1).Value).ToArray()

        ' This is how a GridView paging link posts: the grid is named as the event target, with
        ' Page$2 as its argument. Names starting with __ go in without the content prefix.
        page.Post("__EVENTTARGET", "ctl00$CPH_HelpDesk$uxSGApplicationGrid", "__EVENTARGUMENT", "Page$2")

        Dim secondPage As String() = Regex.Matches(page.Html, "<td>(Paged \d+)</td>").Select(Function(m) m.Groups(1).Value).ToArray()
        Assert.Equal(10, firstPage.Length)
        Assert.NotEmpty(secondPage)
        ' Disjoint pages show that paging moved on to the next rows instead of repeating the first
        ' ten.
        Assert.Empty(secondPage.Intersect(firstPage))
    End Sub

    <Fact>
    Public Sub GoingBackFromTheSearch_ShowsTheFormWithTheRadiosUnlocked()
        Dim page As New Browser()
        page.Post("uxSearch", "Search")

        page.Post("uxBack", "Back")

        ' uxSave appearing again shows Back returned to the entry form.
        Assert.Contains("uxSave", page.Html)
        AssertRadiosLocked(page, False)
    End Sub

    <Fact>
    Public Sub GoingBackToAnAmendmentLoadedForEditing_KeepsTheRadiosLocked()
        Dim page As New Browser()
        ' The relative address resolves against the current page, which is under /SG/.
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & SaveAmendment(page, 1, Unique("Back")))
        page.Post("uxSearch", "Search")

        page.Post("uxBack", "Back")

        Assert.Contains("uxSave", page.Html)
        ' An amendment loaded for editing keeps the radios locked, even after a Search and then
        ' Back.
        AssertRadiosLocked(page, True)
    End Sub

    <Fact>
    Public Sub OpeningAnAmendment_ShowsItForEditing()
        Dim page As New Browser()
        Dim description As String = Unique("Opened")
        Dim id As Integer = SaveAmendment(page, 2, description)

        ' This is the same address as the select link in the search results.
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & id)

        Assert.Equal("2", page.Value("uxSystemID"))
        Assert.Equal("Osaka Looms KK", page.Value("uxShipperName"))
        Assert.Equal("45", page.Value("uxNewGoodsQty"))
        ' The saved 19000.5 comes back with two decimals.
        Assert.Equal("19000.50", page.Value("uxNewGoodsAmount"))
        Assert.Equal(description, page.Value("uxNewGoodsDescription"))
        Assert.Contains(">" & id & "</span>", page.Html)
        ' In edit mode, Save is disabled and Update and Delete are enabled; a new entry has the
        ' opposite.
        Assert.True(page.IsDisabled("uxSave"))
        Assert.False(page.IsDisabled("uxUpdate"))
        Assert.False(page.IsDisabled("uxDelete"))
        AssertRadiosLocked(page, True)
    End Sub

    <Fact>
    Public Sub UpdatingAnAmendment_StoresTheNewValues()
        Dim page As New Browser()
        Dim id As Integer = SaveAmendment(page, 1, Unique("Updated"))
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & id)

        ' Only the changed fields are given. Post refills the rest, including the description,
        ' from the loaded form.
        page.Post("uxNewGoodsQty", "60", "uxNewGoodsAmount", "21000", "uxUpdate", "Update")

        Assert.Equal({"Record updated successfully."}, page.Alerts())
        ' Reopening reads the amendment back from the store, not from the posted page.
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & id)
        Assert.Equal("60", page.Value("uxNewGoodsQty"))
        Assert.Equal("21000.00", page.Value("uxNewGoodsAmount"))
    End Sub

    <Fact>
    Public Sub DeletingAnAmendment_RemovesIt()
        Dim page As New Browser()
        Dim description As String = Unique("Deleted")
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & SaveAmendment(page, 1, description))

        ' No script runs in Browser, so the client-side confirm is never shown and the delete
        ' posts straight away.
        page.Post("uxDelete", "Delete")

        Assert.Equal({"Record deleted successfully."}, page.Alerts())
        page.Post("uxSearch", "Search")
        Assert.DoesNotContain(description, page.Html)
    End Sub

    <Fact>
    Public Sub Cancel_ClearsTheForm_BackToNewEntry()
        Dim page As New Browser()
        page.Open("SGAmendment.aspx?openmode=select&selectid=" & SaveAmendment(page, 1, Unique("Cancelled")))

        page.Post("uxCancel", "Cancel")

        For Each field As String In {"uxSystemID", "uxApplicantName", "uxShipmentDate$uxDate", "uxGoodsAmount", "uxNewGoodsDescription", "uxNewGoodsQty"}
            Assert.Equal("", page.Value(field))
        Next
        Assert.False(page.IsDisabled("uxSave"))
        Assert.True(page.IsDisabled("uxUpdate"))
        Assert.DoesNotContain("uxSGApplicationNo", page.Html)
        ' Cancel unlocks the radios, even when leaving an amendment that was open for editing.
        AssertRadiosLocked(page, False)
    End Sub

    <Fact>
    Public Sub TheProductRadios_OpenTheirProductsPages()
        Dim page As New Browser()
        ' This reproduces the radio's auto-postback: the event target names the radio, and the
        ' Product group carries its value.
        page.Post("__EVENTTARGET", "ctl00$CPH_HelpDesk$uxLC", "Product", "uxLC")
        ' Browser does not follow redirects after a post, so the target is read from Redirect.
        Assert.Equal("/LCAmendment.aspx?", page.Redirect)

        page = New Browser()
        page.Post("__EVENTTARGET", "ctl00$CPH_HelpDesk$uxBG", "Product", "uxBG")
        Assert.Equal("/BG/BGAmendment.aspx?", page.Redirect)
    End Sub
End Class
