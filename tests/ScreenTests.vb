Imports System.Net
Imports System.Net.Http
Imports Xunit

' What the screen does, over HTTP against the site that the test command started.
Public Class ScreenTests
    ''' <summary>
    ''' This is the running site's own database, so rows that tests save stay for the tests that
    ''' follow.
    ''' </summary>
    Private Shared ReadOnly Database As String = IO.Path.Combine(Screen.AppData, "Laundry.db")

    Shared Sub New()
        ' Runs once, before the first test, and only inserts lines. The site must already have
        ' created the tables.
        AddLines(Database)
    End Sub

    <Fact>
    Public Sub OpenSendsToSignInThenListsEveryLine()
        ' With no cookie jar and redirects not followed, the raw 302 to sign-in is visible.
        Dim response As HttpResponseMessage = New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}).GetAsync(Screen.Url).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Contains("/Login.aspx", response.Headers.Location.ToString())
        ' Constructing the screen signs in as "tester" and follows the redirect back to the
        ' screen.
        Dim browser As New Screen()
        Assert.Equal(3, browser.Rows())
        ' Serial 1 has received 3 of 10, so its box is editable. Serial 2 has received 4 of 4, so
        ' it is listed but disabled.
        Assert.DoesNotContain("disabled", browser.Input("rptItemSelection$ctl01$txtIssued"))
        Assert.Contains("disabled=""disabled""", browser.Input("rptItemSelection$ctl02$txtIssued"))
    End Sub

    <Fact>
    Public Sub SearchFiltersOrSaysNothingFound()
        Dim browser As New Screen()
        ' The bad from date stops the search, so the list keeps all three lines. The error goes to
        ' the log and to the page.
        browser.PostBack("txtDocNo", "102", "txtFRMdate", "31/02/2026", "btnSearch", "Search[Alt+R]")
        Assert.Equal(3, browser.Rows())
        Assert.Contains("Invalid Transaction Date", IO.File.ReadAllText(IO.Path.Combine(Screen.AppData, "Log.txt")))
        Assert.Contains("ShowError('Error','Invalid Transaction Date');", browser.Html)
        browser.PostBack("txtDocNo", "102", "txtFRMdate", "10/12/2026", "btnSearch", "Search[Alt+R]")
        Assert.Equal(1, browser.Rows())
        Assert.Contains("Mary Stitch", browser.Html)
        ' A document with no lines empties the list, shows both messages, and clears the docNo
        ' box.
        browser.PostBack("txtDocNo", "999", "btnSearch", "Search[Alt+R]")
        Assert.Equal(0, browser.Rows())
        Assert.Contains("No data found", browser.Html)
        Assert.Contains("ShowError('Warning','No Data exists.');", browser.Html)
        Assert.Equal("", Screen.Attribute(browser.Input("txtDocNo"), "value"))
    End Sub

    <Fact>
    Public Sub SaveAddsToTheTotalAndWritesHistory()
        Dim browser As New Screen()
        ' ctl01 is the first row. Setting __EVENTTARGET replays the postback that the save link
        ' would make.
        browser.PostBack("rptItemSelection$ctl01$txtIssued", "2", "__EVENTTARGET", "cmdSave")
        Assert.Contains("ShowError('Info','Data Saved Successfully ')", browser.Html)
        Assert.Equal(5L, Query(Database, "SELECT IssuedQty FROM DressToTailor WHERE Serial = 1").Rows(0)(0))
        Dim history As DataRow = Query(Database, "SELECT * FROM DressDeliveryHistory WHERE ListingNo = 1").Rows.Cast(Of DataRow)().Single()
        ' IssuedQty 3 is the total before this receipt, CurrentQty 2 is what arrived now, and the
        ' user comes from the session.
        Assert.Equal("1 101 3 2 tester", String.Join(" ", {history("ListingNo"), history("DocSerial"), history("IssuedQty"), history("CurrentQty"), history("UserCode")}))
        browser.PostBack("txtDocNo", "999", "btnSearch", "Search[Alt+R]")
        ' After a search with no rows, a save has nothing to send and only warns.
        browser.PostBack("__EVENTTARGET", "cmdSave")
        Assert.Contains("ShowError('Warning','No Data to Save.');", browser.Html)
    End Sub

    <Fact>
    Public Sub HistoryListsTheReceiptsOfALine()
        Dim browser As New Screen()
        browser.PostBack("rptItemSelection$ctl03$txtIssued", "4", "__EVENTTARGET", "cmdSave")
        Dim receipts As String = browser.Fetch(Screen.Site & "/Laundry/DressDeliveryHistory.ashx?docNo=102&tailor=T02&item=I01")
        ' BalanceQty 6 is the 6 required less the 0 received before this receipt, not after it.
        Assert.Matches("^\[\{""DeliveredOn"":""[-0-9: ]+"",""IssuedQty"":0,""CurrentQty"":4,""BalanceQty"":6,""UserCode"":""tester""\}\]$", receipts)
        ' An unknown line yields an empty array rather than an error.
        Assert.Equal("[]", browser.Fetch(Screen.Site & "/Laundry/DressDeliveryHistory.ashx?docNo=102&tailor=T01&item=I01"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFiltersAndListsEveryLine()
        Dim browser As New Screen()
        browser.PostBack("txtDocNo", "102", "btnSearch", "Search[Alt+R]")
        ' Clear throws away the posted tailor and lists every line again.
        browser.PostBack("txtTailor", "T02", "__EVENTTARGET", "cmdCancel")
        Assert.Equal(3, browser.Rows())
        Assert.Equal("", Screen.Attribute(browser.Input("txtTailor"), "value"))
    End Sub

    <Fact>
    Public Sub CloseClosesTheCallingDialog()
        Dim browser As New Screen()
        browser.PostBack("__EVENTTARGET", "cmdClose")
        ' The screen runs in a dialog on a calling page, so closing means scripting the parent
        ' window.
        Assert.Contains("window.parent.$('#CallingPageDiv').dialog('close');", browser.Html)
    End Sub

End Class
