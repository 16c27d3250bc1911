Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class hk_housekeepinghome_master
    Inherits Global.HK_HouseKeepingHome

    Private __Template_Masterhead As ITemplate

    Private __Template_DoctorContentPlaceHolder As ITemplate

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/HK/HouseKeepingHome.master"
        If Not hk_housekeepinghome_master.__initialized Then
            hk_housekeepinghome_master.__stringResource = Me.ReadStringResource()
            hk_housekeepinghome_master.__initialized = True
        End If
        Me.ContentPlaceHolders.Add("masterhead")
        Me.ContentPlaceHolders.Add("doctorcontentplaceholder")
    End Sub

    <TemplateInstanceAttribute(TemplateInstance.Single), TemplateContainer(GetType(MasterPage))> _
    Public Overridable Property Template_Masterhead() As ITemplate
        Get
            Return Me.__Template_Masterhead
        End Get
        Set(ByVal value As ITemplate)
            Me.__Template_Masterhead = value
        End Set
    End Property

    <TemplateContainer(GetType(MasterPage)), TemplateInstanceAttribute(TemplateInstance.Single)> _
    Public Overridable Property Template_DoctorContentPlaceHolder() As ITemplate
        Get
            Return Me.__Template_DoctorContentPlaceHolder
        End Get
        Set(ByVal value As ITemplate)
            Me.__Template_DoctorContentPlaceHolder = value
        End Set
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlMasterhead() As ContentPlaceHolder
        Dim __ctrl As New ContentPlaceHolder()
        Me.Masterhead = __ctrl
        __ctrl.ID = "Masterhead"
        If Me.ContentTemplates IsNot Nothing Then
            Me.__Template_Masterhead = CType(Me.ContentTemplates("Masterhead"), ITemplate)
        End If
        If Me.__Template_Masterhead IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(__ctrl, Me.__Template_Masterhead)
        Else
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        End If
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager_Master1() As ScriptManager
        Dim __ctrl As New ScriptManager()
        Me.ScriptManager_Master1 = __ctrl
        __ctrl.ID = "ScriptManager_Master1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlalert1() As uicomponents_alerts_ascx
        Dim __ctrl As New uicomponents_alerts_ascx()
        Me.alert1 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "alert1"
        __ctrl.CurrentModule = "HK"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidoutCode() As HiddenField
        Dim __ctrl As New HiddenField()
        Me.hidoutCode = __ctrl
        __ctrl.ID = "hidoutCode"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblUserName() As Label
        Dim __ctrl As New Label()
        Me.lblUserName = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "lblUserName"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtPassword() As HtmlInputPassword
        Dim __ctrl As New HtmlInputPassword()
        Me.txtPassword = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "password")
        __ctrl.ID = "txtPassword"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnContinue() As HtmlButton
        Dim __ctrl As New HtmlButton()
        Me.btnContinue = __ctrl
        __ctrl.ID = "btnContinue"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            Continue"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnIdleTime() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        Me.hdnIdleTime = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnIdleTime"
        __ctrl.Value = ""
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblHospital() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("h1")
        Me.lblHospital = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "HospName")
        __ctrl.ID = "lblHospital"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin:0px; margin-top: 5px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblHospitalAddress() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("h2")
        Me.lblHospitalAddress = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "HospAddress")
        __ctrl.ID = "lblHospitalAddress"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;" & vbCrLf & "                margin-top: -16px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblModuleTitle() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("h1")
        Me.lblModuleTitle = __ctrl
        __ctrl.ID = "lblModuleTitle"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ModuleName")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                House Keeping"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDivTopMenu() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.DivTopMenu = __ctrl
        __ctrl.ID = "DivTopMenu"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 292, True))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As ListItem
        Dim __ctrl As New ListItem()
        __ctrl.Value = "0"
        __ctrl.Text = "--Select--"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As ListItemCollection)
        Dim __ctrl1 As ListItem = Me.__BuildControl__control3()
        __ctrl.Add(__ctrl1)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDdlOutLet() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.DdlOutLet = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "width: 102%;")
        __ctrl.ID = "DdlOutLet"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "bedshift_popup_txt2 chooseCombo")
        Me.__BuildControl__control2(__ctrl.Items)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcmbNursingStation() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.cmbNursingStation = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbNursingStation")
        __ctrl.ID = "cmbNursingStation"
        __ctrl.CssClass = "bedshift_popup_txt2 StyleCombo"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkShowEmployee() As CheckBox
        Dim __ctrl As New CheckBox()
        Me.chkShowEmployee = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "chkShowEmployee"
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "chkShowEmployee")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLeftSelDivBS() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.LeftSelDivBS = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "LeftSelDivBS"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;margin-left:45px;float:left;")
        Dim __ctrl1 As DropDownList
        Dim __ctrl2 As CheckBox
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         <span class=""Spacer""></span>" & vbCrLf & "                    <label style=""margin-left: 2px;"" id=""lblNS"">" & vbCrLf & "                        Nursing Station</label>" & vbCrLf & "                    "))
        __ctrl1 = Me.__BuildControlcmbNursingStation()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        __ctrl2 = Me.__BuildControlchkShowEmployee()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <label id=""lblShowEmp"" for=""chkShowEmployee"">" & vbCrLf & "                        Show Employee</label>" & vbCrLf & "                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcmbBuilding() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.cmbBuilding = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbBuilding")
        __ctrl.ID = "cmbBuilding"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:13% !important")
        __ctrl.CssClass = "bedshift_popup_txt2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcmbFloor() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.cmbFloor = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbFloor")
        __ctrl.ID = "cmbFloor"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:10% !important")
        __ctrl.CssClass = "bedshift_popup_txt2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlcmbLocations() As DropDownList
        Dim __ctrl As New DropDownList()
        Me.cmbLocations = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "cmbLocations"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:13% !important;max-width: 114px;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "cmbLocations")
        __ctrl.CssClass = "bedshift_popup_txt2"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlchkShowEmployeeLS() As CheckBox
        Dim __ctrl As New CheckBox()
        Me.chkShowEmployeeLS = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "chkShowEmployeeLS"
        CType(__ctrl, IAttributeAccessor).SetAttribute("name", "chkShowEmployeeLS")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnSearchLocations() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnSearchLocations = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "btnSearchLocations"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width:80px;top:0.5px;")
        __ctrl.Value = "Search"
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Search Locations")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLeftSelDivLS() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.LeftSelDivLS = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "LeftSelDivLS"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;float:left; margin-left: 2%;width: 60%;")
        Dim __ctrl1, __ctrl2, __ctrl3 As DropDownList
        Dim __ctrl4 As CheckBox
        Dim __ctrl5 As HtmlInputButton
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <span class=""Spacer""  ></span>" & vbCrLf & "                    <label>" & vbCrLf & "                        Building</label>" & vbCrLf & "                    "))
        __ctrl1 = Me.__BuildControlcmbBuilding()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <label>" & vbCrLf & "                        Floor</label>" & vbCrLf & "                    "))
        __ctrl2 = Me.__BuildControlcmbFloor()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <label>" & vbCrLf & "                        Search Location</label>" & vbCrLf & "                    "))
        __ctrl3 = Me.__BuildControlcmbLocations()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        __ctrl4 = Me.__BuildControlchkShowEmployeeLS()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <label for=""chkShowEmployeeLS"">" & vbCrLf & "                        Show Employee</label>" & vbCrLf & "                    "))
        __ctrl5 = Me.__BuildControlbtnSearchLocations()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnViewSchedule() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnViewSchedule = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 26%;")
        __ctrl.Value = "View Schedule"
        __ctrl.ID = "btnViewSchedule"
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "View Current" & vbCrLf & "                    Schedules")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnNewSchedule() As HtmlInputButton
        Dim __ctrl As New HtmlInputButton()
        Me.btnNewSchedule = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.Value = "New Schedule"
        __ctrl.ID = "btnNewSchedule"
        CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Create New" & vbCrLf & "                    Schedule")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDutyPlaenDiv() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.DutyPlaenDiv = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "DutyPlaenDiv"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;float:left;width:40%")
        Dim __ctrl1, __ctrl2 As HtmlInputButton
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       " & vbCrLf & "                    <div>" & vbCrLf & "                        "))
        __ctrl1 = Me.__BuildControlbtnViewSchedule()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        __ctrl2 = Me.__BuildControlbtnNewSchedule()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhdnDocCode() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        Me.hdnDocCode = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnDocCode"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlmenuContainer() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("section")
        Me.menuContainer = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ac-container")
        __ctrl.ID = "menuContainer"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As Control)
        Dim __ctrl1 As HtmlGenericControl = Me.__BuildControlLeftSelDivBS()
        Dim __ctrl2, __ctrl3 As HtmlGenericControl
        Dim __ctrl4 As HtmlInputHidden
        Dim __ctrl5 As HtmlGenericControl
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControlLeftSelDivLS()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControlDutyPlaenDiv()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControlhdnDocCode()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControlmenuContainer()
        __parser.AddParsedSubObject(__ctrl5)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control4))
    End Sub

    Private Sub __Render__control4(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 292, 563, True)
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "                ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "             " & vbCrLf & "                ")
        parameterContainer.Controls(2).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 855, 662, True)
        __w.Write(StrConv(CStr(IIf(Me.Session("UserRealName").ToString().Trim().Length > 0, Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase, 0))
        __w.Write("</span><br />" & vbCrLf & "                            <span class=""TextNormal"">" & vbCrLf & "                                ")
        __w.Write(StrConv(CStr(Me.Session("Designation")), VbStrConv.ProperCase, 0))
        Me.WriteUTF8ResourceString(__w, 1517, 691, True)
        __w.Write(StrConv(CStr(IIf(Me.Session("UserRealName").ToString().Trim().Length > 0, Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase, 0))
        __w.Write("</span>" & vbCrLf & "                    ")
        parameterContainer.Controls(3).RenderControl(__w)
        __w.Write(vbCrLf & "                </div>" & vbCrLf & "                " & vbCrLf & "                <div id=""DivServerTime"" style=""margin-top: 2px !important; right: 20%;"">" & vbCrLf & "                    <span id=""spnServerDate"" class=""ServerDate"">" & vbCrLf & "                        ")
        __w.Write(DateTime.Today.ToString("dd dddd, MMM yyyy", CultureInfo.InvariantCulture))
        __w.Write("</span>" & vbCrLf & "                    <span id=""spnServerTime"" class=""ServerTime"">" & vbCrLf & "                        ")
        __w.Write(DateTime.Now.ToString("hh:mm tt", CultureInfo.InvariantCulture))
        Me.WriteUTF8ResourceString(__w, 2208, 641, True)
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "                </div>" & vbCrLf & "            ")
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatepanel_Master1() As UpdatePanel
        Dim __ctrl As New UpdatePanel()
        Me.Updatepanel_Master1 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control4))
        __ctrl.ID = "Updatepanel_Master1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlToolBar1() As uicomponents_toolbar_ascx
        Dim __ctrl As New uicomponents_toolbar_ascx()
        Me.ToolBar1 = __ctrl
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "ToolBar1"
        __ctrl.Autohide = True
        __ctrl.ShowCaption = True
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDoctorContentPlaceHolder() As ContentPlaceHolder
        Dim __ctrl As New ContentPlaceHolder()
        Me.DoctorContentPlaceHolder = __ctrl
        __ctrl.ID = "DoctorContentPlaceHolder"
        If Me.ContentTemplates IsNot Nothing Then
            Me.__Template_DoctorContentPlaceHolder = CType(Me.ContentTemplates("DoctorContentPlaceHolder"), ITemplate)
        End If
        If Me.__Template_DoctorContentPlaceHolder IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(__ctrl, Me.__Template_DoctorContentPlaceHolder)
        Else
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        End If
        Return __ctrl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __ctrl1 As ScriptManager = Me.__BuildControlScriptManager_Master1()
        Dim __ctrl2, __ctrl3 As HtmlGenericControl
        Dim __ctrl4 As DropDownList
        Dim __ctrl5 As UpdatePanel
        Dim __ctrl6 As uicomponents_toolbar_ascx
        Dim __ctrl7 As ContentPlaceHolder
        Dim __ctrl8 As uicomponents_alerts_ascx
        Dim __ctrl9 As HiddenField
        Dim __ctrl10 As Label
        Dim __ctrl11 As HtmlInputPassword
        Dim __ctrl12 As HtmlButton
        Dim __ctrl13 As HtmlInputHidden
        Dim __ctrl14, __ctrl15 As HtmlGenericControl
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl8 = Me.__BuildControlalert1()
        __parser.AddParsedSubObject(__ctrl8)
        __ctrl9 = Me.__BuildControlhidoutCode()
        __parser.AddParsedSubObject(__ctrl9)
        __ctrl10 = Me.__BuildControllblUserName()
        __parser.AddParsedSubObject(__ctrl10)
        __ctrl11 = Me.__BuildControltxtPassword()
        __parser.AddParsedSubObject(__ctrl11)
        __ctrl12 = Me.__BuildControlbtnContinue()
        __parser.AddParsedSubObject(__ctrl12)
        __ctrl13 = Me.__BuildControlhdnIdleTime()
        __parser.AddParsedSubObject(__ctrl13)
        __ctrl14 = Me.__BuildControllblHospital()
        __parser.AddParsedSubObject(__ctrl14)
        __ctrl15 = Me.__BuildControllblHospitalAddress()
        __parser.AddParsedSubObject(__ctrl15)
        __ctrl2 = Me.__BuildControllblModuleTitle()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControlDivTopMenu()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControlDdlOutLet()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControlUpdatepanel_Master1()
        __parser.AddParsedSubObject(__ctrl5)
        __ctrl6 = Me.__BuildControlToolBar1()
        __parser.AddParsedSubObject(__ctrl6)
        __ctrl7 = Me.__BuildControlDoctorContentPlaceHolder()
        __parser.AddParsedSubObject(__ctrl7)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Renderform1))
        Return __ctrl
    End Function

    Private Sub __Renderform1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(vbCrLf & "    ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "    ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "    ")
        parameterContainer.Controls(2).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 2849, 612, True)
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 3461, 262, True)
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "                <tr>" & vbCrLf & "                    <td colspan=""2"">" & vbCrLf & "                        ")
        parameterContainer.Controls(5).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 3723, 419, True)
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(vbCrLf & "        <div id=""DivProductLogo"">" & vbCrLf & "            <img src=""../Img/")
        __w.Write(Global.AssemblyInfo.GetProductLogo())
        __w.Write(""" border=""0"" style=""height: 57px; padding: 3px 8px;"" />" & vbCrLf & "        </div>" & vbCrLf & "        <div id=""DivHospitalInfo"">" & vbCrLf & "            ")
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(9).RenderControl(__w)
        __w.Write(vbCrLf & "        </div>" & vbCrLf & "        ")
        parameterContainer.Controls(10).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 4142, 265, True)
        parameterContainer.Controls(11).RenderControl(__w)
        __w.Write(vbCrLf & "                </td>" & vbCrLf & "            </tr>" & vbCrLf & "        </table>" & vbCrLf & "    </div>" & vbCrLf & "    <div id=""DivDashBoardInfo"" class=""LGShadow"">" & vbCrLf & "        ")
        parameterContainer.Controls(12).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 4407, 382, True)
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(vbCrLf & "    ")
        parameterContainer.Controls(14).RenderControl(__w)
        __w.Write(vbCrLf & "    <div id=""FooterDiv"" class='")
        __w.Write(Global.AssemblyInfo.GetLicenseType())
        __w.Write("'>" & vbCrLf & "        <p>" & vbCrLf & "            ")
        __w.Write(Global.AssemblyInfo.GetApplicationFooterNote())
        __w.Write(vbCrLf & "        </p>" & vbCrLf & "    </div>" & vbCrLf & "    <div id=""divShorcuts"" style=""display: none"">" & vbCrLf & "    </div>" & vbCrLf & "    ")
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As hk_housekeepinghome_master)
        Dim __ctrl1 As ContentPlaceHolder = Me.__BuildControlMasterhead()
        Dim __ctrl2 As HtmlForm
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 4789, 3734, False)
        __w.Write(Me.Session("OutletCode"))
        __w.Write("';" & vbCrLf & "            //            alert('")
        __w.Write(Me.Session("OutletCode"))
        __w.Write("');" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "            if ('")
        __w.Write(Me.Session("OutletCode"))
        Me.WriteUTF8ResourceString(__w, 8523, 647, True)
        __w.Write(Me.Session("OutletCode"))
        Me.WriteUTF8ResourceString(__w, 9170, 11598, True)
        __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("DoCode")))
        Me.WriteUTF8ResourceString(__w, 20768, 23171, True)
        __w.Write(Me.Session("OutletCode"))
        Me.WriteUTF8ResourceString(__w, 43939, 15432, True)
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</head>" & vbCrLf & "<body id='FullPage'>" & vbCrLf & "    ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "    <p>" & vbCrLf & "        &nbsp;</p>" & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(hk_housekeepinghome_master.__stringResource, 0)
        Me.__BuildControlTree(Me)
    End Sub
End Class
End Namespace
