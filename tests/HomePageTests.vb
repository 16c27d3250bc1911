' The House Keeping start page, driven through the real host, each test writing its own rows.
Public Class HomePageTests
    Implements IClassFixture(Of Host)

    ''' <summary>
    ''' The shared fixture that xunit creates once for the class, owning the running site and its
    ''' database.
    ''' </summary>
    Private ReadOnly host As Host

    Public Sub New(ByVal host As Host)
        Me.host = host
        ' xunit builds a new class instance for each test, so resetting here starts every test
        ' with a database holding only the one hospital row.
        host.Reset()
    End Sub

    ' Writes a menu and grants it to a user of a hospital.
    Private Sub AddMenu(ByVal id As Integer, ByVal name As String, ByVal url As String, ByVal groupId As Integer, ByVal group As String, ByVal kind As String,
                        Optional ByVal toolButton As String = "N", Optional ByVal uniqueId As String = Nothing, Optional ByVal reportCode As Integer = 0,
                        Optional ByVal userCode As String = "U1", Optional ByVal hoCode As String = "H1")
        ' The literal 'HK' fills the module column, so every menu added here belongs to the module
        ' the start page shows; values bind by position and must follow the table's column order.
        host.Exec("INSERT INTO Menu VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 'HK', @p6, @p7, @p8)", id, name, url, groupId, group, reportCode, kind, toolButton, uniqueId)
        ' Without this right row the menu never appears, because GetUserMenuData joins Menu to
        ' UserMenuRight on hospital and user.
        host.Exec("INSERT INTO UserMenuRight VALUES (@p0, @p1, @p2)", hoCode, userCode, id)
    End Sub

    Private Shared Function Between(ByVal text As String, ByVal start As String, ByVal finish As String) As String
        Dim i As Integer = text.IndexOf(start)
        ' Returns the text from the first start up to, not including, the next finish; for example
        ' Between("a<x>b</x>", "<x>", "</x>") gives "<x>b". A missing start makes i -1 and
        ' Substring throws.
        Return text.Substring(i, text.IndexOf(finish, i) - i)
    End Function

    <Fact>
    Public Sub SignedOutVisitorIsSentToSignIn()
        Using client As HttpClient = host.NewClient()
            ' The client follows no redirects, so the 302 itself is observed.
            Dim response As HttpResponseMessage = client.GetAsync("/HK/Default.aspx").Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            ' The return URL is the raw request path encoded by HttpUtility.UrlEncode in
            ' CheckSession, which writes the slash as lowercase %2f.
            Assert.Equal("/SignIn.axd?ReturnUrl=%2fHK%2fDefault.aspx", response.Headers.Location.OriginalString)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderShowsUserHospitalDateAndFooter()
        Dim page As String = host.HomePage()
        ' The sign-in sends the real name and designation in lower case, so these assertions
        ' expect the page to capitalise each word.
        Assert.Contains("John Smith</span>", page)
        Assert.Contains("Head Nurse", page)
        Assert.Contains(">City Hospital</h1>", page)
        ' Reset stores the first address line with surrounding spaces and the second and fourth
        ' empty, so this expects the non-empty lines trimmed and joined with a comma and space.
        Assert.Contains(">1 Main St, Springfield</h2>", page)
        ' Invariant culture fixes the day and month names whatever the test machine's culture is.
        Assert.Contains(Date.Today.ToString("dd dddd, MMM yyyy", Globalization.CultureInfo.InvariantCulture), page)
        Assert.Contains("<img src=""../Img/ProductLogo.png""", page)
        Assert.Contains("<div id=""FooterDiv"" class='Licensed'>", page)
        ' 30 is the UserLoginValidityIntervel that Reset writes, expected on the alerts control as
        ' its ping interval.
        Assert.Contains("data-module=""HK"" data-ping-interval=""30""", page)
    End Sub

    <Fact>
    Public Sub SetOutLetsIsSentOnlyForAStoredOutlet()
        Assert.Contains("SetOutLets('OUT1')", host.HomePage("OUT1"))
        ' An empty outlet code must suppress the script call yet still render the rest of the
        ' page.
        Dim page As String = host.HomePage("")
        Assert.DoesNotContain("SetOutLets(", page)
        Assert.Contains("John Smith</span>", page)
    End Sub

    <Fact>
    Public Sub SideMenuAndToolbarShowTheUsersMenusByGroup()
        ' Group ids run opposite to menu ids, so the order check below proves the side menu sorts
        ' by group id.
        AddMenu(1, "Rooms", "Rooms.aspx", 2, "Setup", "MM", toolButton:="Y")
        ' A bracketed URL with a report code expects a link under the hospital's bill-history URL,
        ' carrying the report code and the menu and group ids.
        AddMenu(2, "Duty", "[DutyRegister]", 1, "Reports", "MM", reportCode:=5)
        ' This row and the next two test the user, hospital and menu-kind filters in turn.
        AddMenu(3, "Other user", "X.aspx", 1, "Reports", "MM", userCode:="U2")
        AddMenu(4, "Other hospital", "Y.aspx", 1, "Reports", "MM", hoCode:="H2")
        AddMenu(5, "Top only", "Top.aspx", 1, "Reports", "TM")
        host.Exec("INSERT INTO BillHistorySetting VALUES (@p0, @p1)", "H1", "http://bills.test")
        Dim page As String = host.HomePage()
        Dim menu As String = Between(page, "ctl00_menuContainer", "</section>")
        Assert.True(menu.IndexOf(">Reports</label>") < menu.IndexOf(">Setup</label>"))
        ' In this data-url Nsubmenuid is the menu id 2, Code the report code 5 and Submenuid the
        ' group id 1.
        Assert.Contains("<div id='2' data-url='http://bills.test/HouseKeepingReportForms.aspx?RepName=DRR&Pfrom=HKpage&Nsubmenuid=2&Code=5&Submenuid=1&Module=HK' class='SMenu MenuClass'>Duty</div>", menu)
        ' A plain URL gets only the menu id, group id and module appended, and its class lacks
        ' MenuClass.
        Assert.Contains("<div id='1' data-url='Rooms.aspx?Nsubmenuid=1&Submenuid=2&Module=HK' class='SMenu '>Rooms</div>", menu)
        Assert.DoesNotContain("Top only", menu)
        Assert.DoesNotContain("Other user", page)
        Assert.DoesNotContain("Other hospital", page)
        Dim toolbar As String = Between(page, "ctl00_ToolBar1", "</div>")
        Assert.Contains("class=""ToolBar Autohide"">", toolbar)
        ' Only the menu flagged Y becomes a button; its href matches the side-menu data-url, with
        ' each ampersand encoded by the attribute writer.
        Assert.Contains("<a id=""1"" href=""Rooms.aspx?Nsubmenuid=1&amp;Submenuid=2&amp;Module=HK"" title=""Rooms"">Rooms</a>", toolbar)
        Assert.DoesNotContain("Duty", toolbar)
    End Sub

    <Fact>
    Public Sub TopMenuHidesOrderAcceptanceWhereTheOutletsRadiologySettingIsN()
        ' The unique id ORDERACCEPT marks the menu that the radiology setting can hide.
        AddMenu(1, "Accept orders", "Accept.aspx", 1, "Top", "TM", uniqueId:="ORDERACCEPT")
        AddMenu(2, "Second", "Second.aspx", 1, "Top", "TM")
        AddMenu(3, "Side only", "Side.aspx", 1, "Side", "MM")
        ' Only OUT1 gets an N setting; OUT2 has no row, so the setting stays Nothing and the menu
        ' is kept.
        host.Exec("INSERT INTO RadiologyParameter VALUES (@p0, @p1, @p2)", "H1", "OUT1", "N")
        Dim top As String = Between(host.HomePage("OUT1"), "ctl00_DivTopMenu", "</div>")
        ' data-index counts rendered items, so the remaining menu sits at 0 once the hidden one is
        ' skipped.
        Assert.Contains("<li><a href='Second.aspx'  id='2'  data-index='0'>Second</a></li>", top)
        Assert.DoesNotContain("Accept orders", top)
        Assert.DoesNotContain("Side only", top)
        top = Between(host.HomePage("OUT2"), "ctl00_DivTopMenu", "</div>")
        Assert.Contains("<li><a href='Accept.aspx'  id='1'  data-index='0'>Accept orders</a></li>", top)
    End Sub

    <Fact>
    Public Sub UserWithoutMenusIsToldSo()
        AddMenu(1, "Other user", "X.aspx", 1, "Reports", "MM", userCode:="U2")
        ' A menu granted only to another user leaves this user with none, so the message takes the
        ' side menu's place.
        Assert.Contains("There is no menu available for you. You have no rights !", Between(host.HomePage(), "ctl00_menuContainer", "</section>"))
    End Sub

    <Fact>
    Public Sub ListsShowTheHospitalsOutletsStationsWithBedsAndActiveLocations()
        ' Only OUT1 matches both hospital H1 and module HK; the other two rows each fail one
        ' filter of GetHKoutlets.
        host.Exec("INSERT INTO Outlet VALUES ('OUT1', 'Outlet One', 'H1', 'HK'), ('OUT2', 'Other hospital', 'H2', 'HK'), ('OUT3', 'Other module', 'H1', 'RD')")
        host.Exec("INSERT INTO NursingStation VALUES ('NS1', 'Ward A'), ('NS2', 'Ward without beds')")
        ' Only NS1 gets a bed, so only it passes GetNursingStationOnBed's EXISTS test.
        host.Exec("INSERT INTO Bed VALUES ('B1', 'NS1')")
        host.Exec("INSERT INTO Building VALUES ('BL1', 'Block 1')")
        host.Exec("INSERT INTO Floor VALUES ('F1', 'First')")
        ' The third column is the flag the page's condition to RetriveHKLocation filters on, so
        ' only the Y row should remain.
        host.Exec("INSERT INTO HKLocation VALUES ('L1', 'Lobby', 'Y'), ('L2', 'Closed wing', 'N')")
        Dim page As String = host.HomePage()
        Dim outlets As String = Between(page, "ctl00_DdlOutLet", "</select>")
        ' The outlet list is expected to start with a --Select-- item of value 0 ahead of the data
        ' rows.
        Assert.Contains("<option value=""0"">--Select--</option>", outlets)
        Assert.Contains("<option value=""OUT1"">Outlet One</option>", outlets)
        Assert.DoesNotContain("Other", outlets)
        Dim stations As String = Between(page, "ctl00_cmbNursingStation", "</select>")
        Assert.Contains("<option value=""NS1"">Ward A</option>", stations)
        Assert.DoesNotContain("Ward without beds", stations)
        Assert.Contains("<option value=""BL1"">Block 1</option>", Between(page, "ctl00_cmbBuilding", "</select>"))
        Assert.Contains("<option value=""F1"">First</option>", Between(page, "ctl00_cmbFloor", "</select>"))
        Dim locations As String = Between(page, "ctl00_cmbLocations", "</select>")
        Assert.Contains("<option value=""L1"">Lobby</option>", locations)
        Assert.DoesNotContain("Closed wing", locations)
    End Sub

    <Fact>
    Public Sub FailedLoadStepIsLogged()
        ' Emptying Hospital makes a load step fail; the page is expected to catch it and log it
        ' through AddToLogFile.
        host.Exec("DELETE FROM Hospital")
        ' Recording the log's length first lets the test read only what this request appended; a
        ' missing file counts as 0.
        Dim before As Long = If(File.Exists(host.LogFile), New FileInfo(host.LogFile).Length, 0)
        host.HomePage()
        Dim added As String = File.ReadAllText(host.LogFile).Substring(before)
        Assert.Contains("Method : Page_Load , Exception: ", added)
        Assert.Contains("Exception Path : /HK/Default.aspx", added)
    End Sub
End Class
