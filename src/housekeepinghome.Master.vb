' Builds the housekeeping master page on the first request: the hospital header, the side
' accordion menu with its toolbar buttons, the filter dropdowns, the outlet list and the top strip
' menu. Page_Load calls the fill methods in sequence inside one Try, so an exception thrown by one
' of them skips every later step. Both menu builders read the user's housekeeping ("HK") menu rows
' from MenuBLL and render them as HTML strings into server-side containers. Client script is
' queued through RunScript, which registers it with the ScriptManager.
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Reflection
Imports System.Text


Partial Class HK_HouseKeepingHome
    Inherits System.Web.UI.MasterPage


    ''' <summary>
    ''' Renders the top strip as a &lt;ul&gt; of links from the "TM" menu rows, leaving out the
    ''' ORDERACCEPT entry when the radiology setting at 31 is "N". Errors are logged and do not
    ''' reach Page_Load.
    ''' </summary>
    Private Sub LoadTopMenu()
        Dim bll As New MenuBLL
        Dim dtnew As DataTable
        Dim sbFinal As New StringBuilder
        Dim Url As String = ""
        Try

            dtnew = bll.GetUserMenuData(Session("HoCode"), Session("UserCode"), Session("UserName"), "HK", "E", "TM")
            Dim RadiobilSettings As Cylaza.Mediware.CAS.Core.RadiologyParameterDTO
            ' Settings are looked up by the head office and outlet codes in session and read once
            ' for the whole loop.
            RadiobilSettings = New RadiologyBLL().GetRadiologyParaMeterSettings(Session("HoCode"), Session("OutletCode"))
            If dtnew.Rows.Count > 0 Then

                sbFinal.AppendLine("<ul>")
                ' Counts only the items actually emitted, so skipped rows leave no gap: rows A,
                ' ORDERACCEPT, B with the setting "N" give A index 0 and B index 1.
                Dim i As Integer = 0
                For Each dr As DataRow In dtnew.Select
                    Url = dr("MenuUrl")
                    If RadiobilSettings.orderAcceptenceRequResultEntry = "N" Then
                        If Not IsDBNull(dr("CMENU_UNIQUEID")) Then
                            If dr("CMENU_UNIQUEID") = "ORDERACCEPT" Then
                                Continue For
                            End If
                        End If
                    End If

                    ' Mid(...,1,38) keeps at most the first 38 characters, so a 45-character name
                    ' is cut after its 38th character.
                    sbFinal.AppendLine("<li><a href='" & Url & "'  id='" & dr("MenuId") & "'  data-index='" & i & "'>" & Mid(dr("MenuName").ToString(), 1, 38) & "</a></li>") 'Narrow Menu Display in TopStrip #IP-17220
                    i = i + 1
                Next
                sbFinal.AppendLine("</ul>")
                ' Assigned only when rows exist; with no rows the container keeps its markup
                ' content.
                DivTopMenu.InnerHtml = sbFinal.ToString

            End If
        Catch ex As Exception
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & _
           System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Public Function rr() As String
        Return "Success"
    End Function


    ''' <summary>
    ''' Clears and rebinds the outlet list for module "HK", then inserts "--Select--" with value "0"
    ''' at index 0 so it sits above the bound outlets.
    ''' </summary>
    Private Sub LoadOutLets()
        Dim bll As New HouseKeepingBLL
        Dim dt As DataTable
        dt = bll.GetHKoutlets("HK", Session("HoCode"))
        DdlOutLet.Items.Clear()
        DdlOutLet.DataSource = dt
        DdlOutLet.DataTextField = "OUC_DESC"
        DdlOutLet.DataValueField = "OU_Code"
        DdlOutLet.DataBind()
        DdlOutLet.Items.Insert(0, New ListItem("--Select--", "0"))
    End Sub


    ''' <summary>
    ''' Binds the nursing station, building, floor and location filters, each with an "All" entry
    ''' whose value is empty.
    ''' </summary>
    Private Sub FillCombo()

        Dim bll As New SettingsBLL
        Dim hkbll As New HouseKeepingBLL
        Dim dtNurseStation As DataTable

        'Nursing Station
        Dim liEmpty As New ListItem("", "")
        Dim liAllNurseStation As New ListItem("-All Nursing Stations-", "")
        Dim liAllBuilding As New ListItem("-All Building-", "")
        Dim liAllFloor As New ListItem("-All Floor-", "")
        Dim liAllLocations As New ListItem("-All Locations-", "")

        dtNurseStation = hkbll.GetNursingStationOnBed("")
        With cmbNursingStation
            .DataSource = dtNurseStation
            .DataTextField = "NSC_DESC"
            .DataValueField = "NS_CODE"
            .DataBind()
            ' With rows present, "All" goes to index 1, so the first bound station stays selected
            ' by default: stations X, Y give X, All, Y. With no rows it becomes the only item.
            If dtNurseStation.Rows.Count > 0 Then
                .Items.Insert(1, liAllNurseStation)
            Else
                .Items.Insert(0, liAllNurseStation)
            End If
        End With

        'Locations--Start--

        dtNurseStation = hkbll.GetBuilding("")
        With cmbBuilding
            .DataSource = dtNurseStation
            .DataTextField = "BUILD_NAME"
            .DataValueField = "BUILD_CODE"
            .DataBind()
            .Items.Insert(0, liAllBuilding)
        End With

        dtNurseStation = hkbll.GetFloor("")
        With cmbFloor
            .DataSource = dtNurseStation
            .DataTextField = "FLOOR_DESC"
            .DataValueField = "FLOOR_CODE"
            .DataBind()
            .Items.Insert(0, liAllFloor)
        End With
        ' The second argument narrows the location list to rows whose HLC_STATUS is 'Y'.
        dtNurseStation = hkbll.RetriveHKLocation("", " AND L.HLC_STATUS='Y'")
        With cmbLocations
            .DataSource = dtNurseStation
            .DataTextField = "HLC_LOCATION"
            .DataValueField = "HL_CODE"
            .DataBind()
            .Items.Insert(0, liAllLocations)
        End With
    End Sub

    ''' <summary>
    ''' Takes the first hospital returned for an empty Criteria, sets the alert control's ping
    ''' interval from its login validity interval, and joins the non-blank address lines with ", ".
    ''' For example "12 Road", "", "Town", "" gives "12 Road, Town".
    ''' </summary>
    Private Sub FillHospitalInfo()
        Dim docbll As New DoctorBLL
        Dim docdto As New DoctorDto
        Dim hospbll As New HospitalBLL
        Dim hospdto As HospitalDto
        Dim multihospbll As New MultiHospitalBLL
        Dim specbll As New SpecialityBLL
        Dim specdto As New SpecialityDto
        Dim crit As New Criteria
        Dim address As String
        hospdto = hospbll.Retrieve(crit)(0)
        alert1.PingInterval = hospdto.UserLoginValidityIntervel
        lblHospital.InnerText = hospdto.HospitalName
        address = ""
        If hospdto.HospitalAddress1.Trim().Length > 0 Then
            address = hospdto.HospitalAddress1.Trim()
        End If
        If hospdto.HospitalAddress2.Trim().Length > 0 Then
            If address.Length > 0 Then
                address = address + ", " + hospdto.HospitalAddress2.Trim()
            Else
                address = hospdto.HospitalAddress2.Trim()
            End If
        End If

        If hospdto.HospitalAddress3.Trim().Length > 0 Then
            If address.Length > 0 Then
                address = address + ", " + hospdto.HospitalAddress3.Trim()
            Else
                address = hospdto.HospitalAddress3.Trim()
            End If
        End If

        If hospdto.HospitalAddress4.Trim().Length > 0 Then
            If address.Length > 0 Then
                address = address + ", " + hospdto.HospitalAddress4.Trim()
            Else
                address = hospdto.HospitalAddress4.Trim()
            End If
        End If
        lblHospitalAddress.InnerText = address
    End Sub

    ''' <summary>
    ''' Builds the side menu as an accordion from the "MM" rows and collects toolbar buttons. The
    ''' variable group remembers the previous row's group id, starting at 0. Each change of id
    ''' closes the open group, if there is one, and opens a new one. Rows of one group must
    ''' therefore be adjacent, or that group is rendered twice.
    ''' </summary>
    Private Sub LoadMenu()
        Dim bll As New MenuBLL
        Dim pabll As New PAssessmentBLL
        Dim dtnew As DataTable
        Dim sbFinal As New StringBuilder
        Dim Url As String = ""
        Dim BillUrl As String = ""
        Dim menulist As New List(Of ToolBarButton)
        Try

            dtnew = bll.GetUserMenuData(Session("HoCode"), Session("UserCode"), Session("UserName"), "HK", "E", "MM")
            Dim group As Integer
            If dtnew.Rows.Count > 0 Then
                sbFinal.AppendLine("<div class='MenuToolDiv'>")
                sbFinal.AppendLine("<img src='../img/CommonMenuSeletorWhite.png' style='vertical-align: middle; height: 20px;padding: 5px;'> Menu")
                sbFinal.AppendLine("</div>")
            End If

            ' Unlocks the column so the [DutyRegister] URL can be written back into the row at
            ' 208.
            dtnew.Columns("MenuUrl").ReadOnly = False
            For Each dr As DataRow In dtnew.Select

                If group <> dr("MenuGroupId") Then
                    If group > 0 Then
                        sbFinal.AppendLine("</article>")
                        sbFinal.AppendLine("</div>")
                    End If

                    sbFinal.AppendLine("<div class='divMenuGroup'>")
                    ' Every group's radio input shares the name "accordion", so checking one group
                    ' unchecks the others.
                    sbFinal.AppendLine("<input id='ac-" & dr("MenuGroupId") & "' name='accordion' type='radio' />")
                    sbFinal.AppendLine("<label class='GroupTitle' for='ac-" & dr("MenuGroupId") & "'>" & dr("MenuGroup") & "</label>")
                    sbFinal.AppendLine("<article class='ac-medium'>")

                End If
                Url = dr("MenuUrl")
                Dim MenuClass As String = ""

                ' The placeholder URL is replaced by the bill history base URL followed by the
                ' duty register report page, and the item gets the extra MenuClass class.
                If Url = "[DutyRegister]" Then
                    BillUrl = pabll.GetBillHistoryUrl(Session("HoCode"))
                    Url = Url.Replace("[DutyRegister]", BillUrl & "/HouseKeepingReportForms.aspx?RepName=DRR&Pfrom=HKpage")
                    dr("MenuUrl") = Url
                    MenuClass = "MenuClass"
                End If
                ' Picks the query separator: "Page.aspx?x=1" becomes "Page.aspx?x=1&Nsubmenuid=7",
                ' and "Page.aspx" becomes "Page.aspx?Nsubmenuid=7".
                If dr("MenuUrl").ToString().IndexOf("?") > -1 Then
                    Url = dr("MenuUrl") & "&"
                Else
                    Url = dr("MenuUrl") & "?"
                End If
                Url = Url & "Nsubmenuid=" & dr("MenuId")

                ' Code is appended only for a positive ReportCode.
                If dr("ReportCode") > 0 Then
                    Url = Url & "&Code=" & dr("ReportCode")
                End If

                Url = Url & "&Submenuid=" & dr("MenuGroupId")
                Url = Url & "&Module=" & dr("Module")


                ' ExtUrl is added when "exturl" occurs anywhere after the first character of the
                ' lower-cased URL.
                sbFinal.AppendLine("<div id='" & dr("MenuId") & "' data-url='" & Url & "' class='SMenu " & MenuClass & "" & IIf(Url.ToLower.IndexOf("exturl") > 0, "ExtUrl", "") & "'>" & dr("MenuName") & "</div>")
                ' Rows flagged "Y" also become toolbar buttons carrying the same built URL as the
                ' menu item.
                If dr("WMC_TOOLBUTTON") = "Y" Then
                    Dim _menu As New ToolBarButton
                    _menu.ButtonCaption = dr("MenuName")
                    _menu.ButtonUrl = Url
                    _menu.ButtonId = dr("MenuId")
                    _menu.ButtonTooltip = dr("MenuName")
                    menulist.Add(_menu)
                End If
                group = dr("MenuGroupId")
            Next


            ' Closes the last open group; when there are no rows, group stays 0 and nothing is
            ' closed.
            If group > 0 Then
                sbFinal.AppendLine("</article>")
                sbFinal.AppendLine("</div>")
            End If

            ' With no rows, the container shows a no-rights message instead of the menu header.
            If dtnew.Rows.Count > 0 Then
                menuContainer.InnerHtml = sbFinal.ToString
            Else
                menuContainer.InnerHtml = "<div style='margin-top:10px;padding-left:10px;font-size:12px;'>There is no menu available for you. You have no rights !</div>"
            End If
            ' Assigned even when empty, which replaces any earlier button list.
            ToolBar1.ToolButtonList = menulist

        Catch ex As Exception
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & _
             System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Besides logging the exception, shows an error on the client.
            RunScript("ShowError('Error','Failed to load menu.');")
        End Try

    End Sub

    ''' <summary>
    ''' With addScriptTag True, the script is wrapped in a jQuery document-ready handler. The True
    ''' passed to RegisterClientScriptBlock makes ScriptManager add the script tags. The key joins a
    ''' per-second timestamp with Rnd, so several calls within one request get different keys and
    ''' are all registered.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), Date.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim appbll As New AppsettingsBLL
        If Len(Session("UserCode")) <= 0 Then
        End If
        Try
            If Not IsPostBack Then
                ' A stored outlet code is passed to the client SetOutLets function. Without one,
                ' GenFunction.CheckSession is called.
                If Not IsNothing(Session("OutletCode")) AndAlso Session("OutletCode").ToString().Trim().Length > 0 Then
                    RunScript("SetOutLets('" & Session("OutletCode").ToString.Trim() & "')")
                Else
                    Dim GenFun As New GenFunction
                    GenFun.CheckSession()
                End If

                ' Hospital info loads first, so a failure there skips the menus, the combos and
                ' the outlets.
                FillHospitalInfo()

                LoadMenu()

                FillCombo()
                LoadOutLets()
                LoadTopMenu()

            End If
        Catch ex As Exception
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " & MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & _
           System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
