' Builds the control tree and the rendered HTML for the master page at ~/SM/SMHome.master, on top
' of SalesMarketing_SMHome. FrameworkInitialize points the page at a shared string resource and
' then calls __BuildControlTree, which adds the head markup, the Masterhead placeholder and the
' server form. Each __BuildControl function creates one control, stores it in the page member of
' the same name and returns it so the caller can add it to its parent. The form and the update
' panel's template draw their static markup through render delegates that write children by
' position, so the order of the AddParsedSubObject calls and the indices used when rendering must
' stay in step. Content pages fill the two placeholders registered in the constructor.
Imports System.Web
Imports System.Web.Profile
Imports System.Web.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Namespace ASP
''' <summary>
''' Every control is built anew for each instance from FrameworkInitialize; only the string resource
''' held in the two shared fields at the bottom is reused across instances.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()>  _
Public Class sm_smhome_master
    Inherits Global.SalesMarketing_SMHome

    ''' <summary>
    ''' Content template for the Masterhead placeholder. __BuildControlMasterhead reassigns it from
    ''' ContentTemplates whenever that dictionary exists, so a value set earlier through
    ''' Template_Masterhead survives only when ContentTemplates is Nothing.
    ''' </summary>
    Private __Template_Masterhead As ITemplate
    ''' <summary>
    ''' Content template for DoctorContentPlaceHolder, with the same overwrite rule applied in
    ''' __BuildControlDoctorContentPlaceHolder.
    ''' </summary>
    Private __Template_DoctorContentPlaceHolder As ITemplate

    Public Sub New()
        ' App-relative path of the master file that this class renders.
        AppRelativeVirtualPath = "~/SM/SMHome.master"
        ' Only the first construction in the process reads the string resource; later instances
        ' reuse the shared copy that FrameworkInitialize passes to SetStringResourcePointer.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If

        ' The placeholder IDs are registered in lower case. Content pages supply templates under
        ' these names, and the build functions later look them up in ContentTemplates.
        ContentPlaceHolders.Add("masterhead")

        ContentPlaceHolders.Add("doctorcontentplaceholder")

    End Sub

    ''' <summary>
    ''' TemplateInstance.Single means the template is instantiated only once, so controls declared
    ''' inside it can be reached as members of the page. The declared container type is MasterPage.
    ''' </summary>
    <System.Web.UI.TemplateInstance(TemplateInstance.Single),  _
     System.Web.UI.TemplateContainer(GetType(System.Web.UI.MasterPage))>  _
    Public Overridable Property Template_Masterhead() As ITemplate
        Get
            Return __Template_Masterhead
        End Get
        Set(ByVal value As ITemplate)
            __Template_Masterhead = value
        End Set
    End Property

    <System.Web.UI.TemplateInstance(TemplateInstance.Single),   _
     System.Web.UI.TemplateContainer(GetType(System.Web.UI.MasterPage))>  _
    Public Overridable Property Template_DoctorContentPlaceHolder() As ITemplate
        Get
            Return __Template_DoctorContentPlaceHolder
        End Get
        Set(ByVal value As ITemplate)
            __Template_DoctorContentPlaceHolder = value
        End Set
    End Property

    ''' <summary>
    ''' If a content page supplied a template for Masterhead, it is instantiated inside the
    ''' placeholder. Otherwise the placeholder keeps a newline-and-spaces literal as its only
    ''' default content.
    ''' </summary>
    Private Function __BuildControlMasterhead() As System.Web.UI.WebControls.ContentPlaceHolder
        Dim __ctrl As System.Web.UI.WebControls.ContentPlaceHolder
        __ctrl = New System.Web.UI.WebControls.ContentPlaceHolder()
        Me.Masterhead = __ctrl
        __ctrl.ID = "Masterhead"
        ' The lookup result replaces the field even when it is Nothing. The field keeps an earlier
        ' value only if ContentTemplates itself is Nothing.
        If ContentTemplates IsNot Nothing Then
            __Template_Masterhead = CType(ContentTemplates.Item("Masterhead"), System.Web.UI.ITemplate)
        End If
        If __Template_Masterhead IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(__ctrl, __Template_Masterhead)
        Else
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))
        End If
        Return __ctrl

    End Function

    ''' <summary>
    ''' The ScriptManager is the form's first child, index 0 in __Renderform1. The UpdatePanel added
    ''' later in the same form needs a ScriptManager on the page.
    ''' </summary>
    Private Function __BuildControlScriptManager_Master1() As System.Web.UI.ScriptManager
        Dim __ctrl As System.Web.UI.ScriptManager
        __ctrl = New System.Web.UI.ScriptManager()
        Me.ScriptManager_Master1 = __ctrl
        __ctrl.ID = "ScriptManager_Master1"
        Return __ctrl

    End Function

    Private Function __BuildControlalert1() As uicomponents_alerts_ascx
        Dim __ctrl As uicomponents_alerts_ascx
        __ctrl = New uicomponents_alerts_ascx()
        Me.alert1 = __ctrl
        ' Binds the user control to the page that uses this master before it joins the form's
        ' children.
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "alert1"
        __ctrl.CurrentModule = "QA"
        Return __ctrl

    End Function

    ''' <summary>
    ''' Hidden inputs show nothing but carry their values with each postback. hdnIdleTime and
    ''' hidHideHome start as empty strings, while hdnPageAutoRefresh and hdnDocCode get no initial
    ''' value.
    ''' </summary>
    Private Function __BuildControlhdnIdleTime() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnIdleTime = __ctrl
        ' The type is also written as an explicit hidden attribute, in addition to the input type
        ' the control sets itself.
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnIdleTime"
        __ctrl.Value = ""
        Return __ctrl

    End Function

    Private Function __BuildControlhidHideHome() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hidHideHome = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidHideHome"
        __ctrl.Value = ""
        Return __ctrl

    End Function

    Private Function __BuildControlhdnPageAutoRefresh() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnPageAutoRefresh = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnPageAutoRefresh"
        Return __ctrl

    End Function

    Private Function __BuildControlhdnDocCode() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnDocCode = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnDocCode"
        Return __ctrl

    End Function

    ''' <summary>
    ''' Server-side h1 whose only initial child is the text Hospital Name. The text is preceded by
    ''' the newline and indentation kept from the markup.
    ''' </summary>
    Private Function __BuildControllblHospital() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("h1")
        Me.lblHospital = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "HospName")
        __ctrl.ID = "lblHospital"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin:0px;margin-top:5px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                Hospital Name"))
        Return __ctrl

    End Function

    Private Function __BuildControllblHospitalAddress() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("h2")
        Me.lblHospitalAddress = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "HospAddress")
        __ctrl.ID = "lblHospitalAddress"
        __ctrl.Visible = True
        ' The style value holds a CR LF and indentation between its two declarations, which the
        ' browser reads as plain whitespace.
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                margin-top: -14px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                Address, City, State. 55501234"))
        Return __ctrl

    End Function

    Private Function __BuildControllblModuleTitle() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("h1")
        Me.lblModuleTitle = __ctrl
        __ctrl.ID = "lblModuleTitle"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ModuleName")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin:0px")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                Sales and Marketing"))
        Return __ctrl

    End Function

    ''' <summary>
    ''' Each top-menu item is a server-side li that wraps a static anchor with href '#'. Only the li
    ''' has a server ID; the anchor ids such as mnuDashBoard exist only in the markup.
    ''' </summary>
    Private Function __BuildControlliDashBoard() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("li")
        Me.liDashBoard = __ctrl
        __ctrl.ID = "liDashBoard"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl("<a href=""#"" id=""mnuDashBoard"">Dash Board</a>"))
        Return __ctrl

    End Function

    Private Function __BuildControlliLeadList() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("li")
        Me.liLeadList = __ctrl
        __ctrl.ID = "liLeadList"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl("<a href=""#"" id=""mnuLeadList"">Leads</a>"))
        Return __ctrl

    End Function

    Private Function __BuildControlliSaleList() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("li")
        Me.liSaleList = __ctrl
        __ctrl.ID = "liSaleList"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl("<a href=""#"" id=""mnuSaleList"">Lead Search</a>"))
        Return __ctrl

    End Function

    Private Function __BuildControlliLeadPtList() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("li")
        Me.liLeadPtList = __ctrl
        __ctrl.ID = "liLeadPtList"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl("<a href=""#"" id=""mnuLeadPtMapList"">Lead Patient Mapping</a>"))
        Return __ctrl

    End Function

    ''' <summary>
    ''' This div has no render delegate, so its whitespace and &lt;ul&gt; tags are real child
    ''' controls. Controls holds nine entries (literal, liDashBoard, literal, liLeadList, literal,
    ''' liSaleList, literal, liLeadPtList, closing literal), and they render in that order.
    ''' </summary>
    Private Function __BuildControlDivTopMenu() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.DivTopMenu = __ctrl
        __ctrl.ID = "DivTopMenu"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            <ul>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))
        __parser.AddParsedSubObject(__BuildControlliDashBoard())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               "))
        __parser.AddParsedSubObject(__BuildControlliLeadList())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))
        __parser.AddParsedSubObject(__BuildControlliSaleList())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))
        __parser.AddParsedSubObject(__BuildControlliLeadPtList())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </ul>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "))
        Return __ctrl

    End Function

    ''' <summary>
    ''' Built inside the update panel's template, so TemplateControl is set to this master
    ''' explicitly, as for the next three controls. Its content is a static image tag and the word
    ''' Menu; the browser resolves the ../img path against the request URL.
    ''' </summary>
    Private Function __BuildControldivHomeMenu() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divHomeMenu = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divHomeMenu"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <img src=""../img/CommonMenuSeletorWhite.png"" style=""vertical-align: middle; height: 20px;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        padding-right: 5px;"">Menu"))
        Return __ctrl

    End Function

    Private Function __BuildControlhdnIpPageFirstTimeLoad() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnIpPageFirstTimeLoad = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnIpPageFirstTimeLoad"
        Return __ctrl

    End Function

    Private Function __BuildControlhdnDocSelAll() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnDocSelAll = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnDocSelAll"
        Return __ctrl

    End Function

    Private Function __BuildControlhdnRefStatus() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden()
        Me.hdnRefStatus = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnRefStatus"
        Return __ctrl

    End Function

    ''' <summary>
    ''' Container with the shared menu-selector classes, whose initial content is the text Menu
    ''' area.
    ''' </summary>
    Private Function __BuildControldivReportMenuSelector() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.divReportMenuSelector = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divReportMenuSelector"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "CommonMenuSelector LGBorder LGShadow ac-container")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    Menu area" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))
        Return __ctrl

    End Function

    ''' <summary>
    ''' Template body for Updatepanel_Master1, run when the panel instantiates its ContentTemplate;
    ''' __ctrl is the container that the panel supplies. The five children are added in a fixed
    ''' order that __Render__control2 reads back as indices 0 to 4, so adding or moving a child here
    ''' means shifting every index there.
    ''' </summary>
    Private Sub __BuildControl__control2(ByVal __ctrl As System.Web.UI.Control)
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__BuildControldivHomeMenu())
        __parser.AddParsedSubObject(__BuildControlhdnIpPageFirstTimeLoad())
        __parser.AddParsedSubObject(__BuildControlhdnDocSelAll())
        __parser.AddParsedSubObject(__BuildControlhdnRefStatus())
        __parser.AddParsedSubObject(__BuildControldivReportMenuSelector())
        ' The render delegate replaces the container's default child rendering, so the markup
        ' between these children exists only in __Render__control2.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control2))

    End Sub

    ''' <summary>
    ''' Writes the panel's content in this order: divHomeMenu; an empty, hidden divIndROP; two
    ''' hidden inputs; the DivUserInfo block holding hdnRefStatus plus the user's name and
    ''' designation; the server date and time; and finally divReportMenuSelector.
    ''' </summary>
    Private Sub __Render__control2(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <div id=""divIndROP"" class=""LGShadow LGBorder"" style=""display: none;""></div>" & _
            " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                ")
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <div" & _
            " id=""DivUserInfo"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    ")
        parameterContainer.Controls(3).RenderControl(__w)
        ' Writes the span of the shared string resource at offset 0 with length 617. The spans
        ' used in this file follow one another: 0+617=617, 617+500=1117, 1117+511=1628,
        ' 1628+368=1996, 1996+365=2361, 2361+265=2626, and the head block starts at 2626.
        WriteUTF8ResourceString(__w, 0, 617, True)
        ' The display name is UserRealName when it is non-blank after trimming, otherwise
        ' UserName, converted to proper case. For example, a real name of three spaces trims to
        ' length 0, so a UserName of sales user is written as Sales User. IIf reads both session
        ' values before choosing, and Session("UserRealName") must be present because ToString is
        ' called on it directly.
        __w.Write(StrConv(CStr(IIf((Me.Session("UserRealName").ToString().Trim().Length > 0), Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase, 0))
        __w.Write("</span><br />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            <span class=""TextNorm" & _
            "al"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                ")
        ' The designation from session goes through CStr and the same proper-case conversion.
        __w.Write(StrConv(CStr(Me.Session("Designation")), VbStrConv.ProperCase, 0))
        ' Span at offset 617 with length 500, continuing directly after the first span.
        WriteUTF8ResourceString(__w, 617, 500, True)
        ' The same name expression as above, written a second time after the preceding resource
        ' span.
        __w.Write(StrConv(CStr(IIf((Me.Session("UserRealName").ToString().Trim().Length > 0), Me.Session("UserRealName"), Me.Session("UserName"))), VbStrConv.ProperCase, 0))
        __w.Write("                       " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </span>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          " & _
            "      </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <div id=""DivServerTime"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <span id=""spnServerDat" & _
            "e"" class=""ServerDate"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        ")
        ' Invariant culture keeps the weekday and month names in English whatever the server
        ' culture is. The format gives the day number, the full weekday, the abbreviated month and
        ' a four-digit year. The value is computed at render time from the server clock, so each
        ' full render or panel refresh shows the current day.
        __w.Write(Date.Today.ToString("dd dddd, MMM yyyy", Global.System.Globalization.CultureInfo.InvariantCulture))
        __w.Write("</span>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <span id=""spnServerTime"" cla" & _
            "ss=""ServerTime"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        ")
        ' 12-hour server time with an AM/PM designator, also in invariant culture; for example,
        ' 14:05 is written as 02:05 PM.
        __w.Write(Date.Now.ToString("hh:mm tt", Global.System.Globalization.CultureInfo.InvariantCulture))
        ' Span at offset 1117 with length 511, written between the time and divReportMenuSelector.
        WriteUTF8ResourceString(__w, 1117, 511, True)
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            ")

    End Sub

    ''' <summary>
    ''' The ContentTemplate wraps __BuildControl__control2 in a CompiledTemplateBuilder, so the
    ''' panel creates those five children itself rather than this function. Their page members are
    ''' set only once the panel instantiates the template.
    ''' </summary>
    Private Function __BuildControlUpdatepanel_Master1() As System.Web.UI.UpdatePanel
        Dim __ctrl As System.Web.UI.UpdatePanel
        __ctrl = New System.Web.UI.UpdatePanel()
        Me.Updatepanel_Master1 = __ctrl
        __ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control2)
        __ctrl.ID = "Updatepanel_Master1"
        Return __ctrl

    End Function

    ''' <summary>
    ''' Server button kept out of view with an inline display: none. It still renders and keeps its
    ''' server ID.
    ''' </summary>
    Private Function __BuildControlbtnCommonProc() As System.Web.UI.HtmlControls.HtmlButton
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlButton
        __ctrl = New System.Web.UI.HtmlControls.HtmlButton()
        Me.btnCommonProc = __ctrl
        __ctrl.ID = "btnCommonProc"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "))
        Return __ctrl

    End Function

    ''' <summary>
    ''' Section element whose only child is a newline-and-tabs literal.
    ''' </summary>
    Private Function __BuildControlmenuContainer() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        __ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("section")
        Me.menuContainer = __ctrl
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "ac-container")
        __ctrl.ID = "menuContainer"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px;")
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)))
        Return __ctrl

    End Function

    Private Function __BuildControlToolBar1() As uicomponents_toolbar_ascx
        Dim __ctrl As uicomponents_toolbar_ascx
        __ctrl = New uicomponents_toolbar_ascx()
        Me.ToolBar1 = __ctrl
        ' Binds the toolbar user control to the hosting page in the same way as alert1, before its
        ' Autohide and ShowCaption flags are switched on.
        __ctrl.InitializeAsUserControl(Me.Page)
        __ctrl.ID = "ToolBar1"
        __ctrl.Autohide = True
        __ctrl.ShowCaption = True
        Return __ctrl

    End Function

    ''' <summary>
    ''' Mirrors __BuildControlMasterhead for the DoctorContentPlaceHolder key. Without a supplied
    ''' template, the placeholder renders only whitespace.
    ''' </summary>
    Private Function __BuildControlDoctorContentPlaceHolder() As System.Web.UI.WebControls.ContentPlaceHolder
        Dim __ctrl As System.Web.UI.WebControls.ContentPlaceHolder
        __ctrl = New System.Web.UI.WebControls.ContentPlaceHolder()
        Me.DoctorContentPlaceHolder = __ctrl
        __ctrl.ID = "DoctorContentPlaceHolder"
        If ContentTemplates IsNot Nothing Then
            __Template_DoctorContentPlaceHolder = CType(ContentTemplates.Item("DoctorContentPlaceHolder"), System.Web.UI.ITemplate)
        End If
        If __Template_DoctorContentPlaceHolder IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(__ctrl, __Template_DoctorContentPlaceHolder)
        Else
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))
        End If
        Return __ctrl

    End Function

    Private Function __BuildControlbtnDynamicPageMaster() As System.Web.UI.HtmlControls.HtmlInputButton
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputButton
        __ctrl = New System.Web.UI.HtmlControls.HtmlInputButton()
        Me.btnDynamicPageMaster = __ctrl
        ' With type button rather than submit, clicking this input does not post the form by
        ' itself. It is also hidden by its style.
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "btnDynamicPageMaster"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the single server form. Its 16 children are added here and read back by __Renderform1
    ''' as indices 0 to 15 in exactly this order, so ScriptManager_Master1 must stay at index 0 and
    ''' btnDynamicPageMaster at 15.
    ''' </summary>
    Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
        Dim __ctrl As System.Web.UI.HtmlControls.HtmlForm
        __ctrl = New System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __parser As IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__BuildControlScriptManager_Master1())
        __parser.AddParsedSubObject(__BuildControlalert1())
        __parser.AddParsedSubObject(__BuildControlhdnIdleTime())
        __parser.AddParsedSubObject(__BuildControlhidHideHome())
        __parser.AddParsedSubObject(__BuildControlhdnPageAutoRefresh())
        __parser.AddParsedSubObject(__BuildControlhdnDocCode())
        __parser.AddParsedSubObject(__BuildControllblHospital())
        __parser.AddParsedSubObject(__BuildControllblHospitalAddress())
        __parser.AddParsedSubObject(__BuildControllblModuleTitle())
        __parser.AddParsedSubObject(__BuildControlDivTopMenu())
        __parser.AddParsedSubObject(__BuildControlUpdatepanel_Master1())
        __parser.AddParsedSubObject(__BuildControlbtnCommonProc())
        __parser.AddParsedSubObject(__BuildControlmenuContainer())
        __parser.AddParsedSubObject(__BuildControlToolBar1())
        __parser.AddParsedSubObject(__BuildControlDoctorContentPlaceHolder())
        __parser.AddParsedSubObject(__BuildControlbtnDynamicPageMaster())
        ' From here on, the form draws itself through __Renderform1 instead of rendering its
        ' children in the default way.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Renderform1))
        Return __ctrl

    End Function

    ''' <summary>
    ''' Interleaves fixed markup with the form's children by index. DivHospitalInfo opens before
    ''' index 6 and closes after index 8, DivDashBoardInfo wraps indices 10 to 12, and a hidden
    ''' iframe sits between 14 and 15, followed by the footer.
    ''' </summary>
    Private Sub __Renderform1(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")
        parameterContainer.Controls(1).RenderControl(__w)
        ' Span at offset 1628 with length 368, written between alert1 and the hidden inputs.
        WriteUTF8ResourceString(__w, 1628, 368, True)
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ")
        parameterContainer.Controls(3).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ")
        parameterContainer.Controls(4).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ")
        parameterContainer.Controls(5).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <div id=""DivProductLogo"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "            <img src=""../Img/ElliderLogo.png"" id=""imgProdLogo"" style=""height: 57px; pa" & _
            "dding: 3px 8px;""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                border=""0"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <di" & _
            "v id=""DivHospitalInfo"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            ")
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            ")
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ")
        parameterContainer.Controls(9).RenderControl(__w)
        ' Closes a div opened earlier in the output, then opens DivDashBoardInfo around the update
        ' panel, btnCommonProc and menuContainer.
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <div id=" & _
            """DivDashBoardInfo"" class=""LGShadow"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        ")
        parameterContainer.Controls(10).RenderControl(__w)
        ' Spans at 1996 (length 365) and 2361 (length 265) sit between the update panel,
        ' btnCommonProc and menuContainer.
        WriteUTF8ResourceString(__w, 1996, 365, True)
        parameterContainer.Controls(11).RenderControl(__w)
        WriteUTF8ResourceString(__w, 2361, 265, True)
        parameterContainer.Controls(12).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")
        parameterContainer.Controls(14).RenderControl(__w)
        ' iframeForDynamicPage starts hidden at full width and 600px high. It is plain markup, not
        ' a server control.
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <iframe id=""iframeForDynamicPage"" style=""display: none; wid" & _
            "th: 100%; height: 600px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </iframe>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")
        parameterContainer.Controls(15).RenderControl(__w)
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <div id=""FooterDiv"" style=""width: 100%;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "            <p>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "               ")
        ' The footer text comes from AssemblyInfo.GetApplicationFooterNote on every render and is
        ' written unchanged.
        __w.Write(Global.AssemblyInfo.GetApplicationFooterNote())
        __w.Write(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </p>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        " & _
            "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <div id=""divShorcuts"" style=""display: none"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    ")

    End Sub

    ''' <summary>
    ''' Assembles the whole page under the root it is given, which FrameworkInitialize passes as Me.
    ''' The order is: head markup from the resource, the Masterhead placeholder, the literal that
    ''' closes head and opens body, the form, and the closing body and html tags.
    ''' </summary>
    Private Sub __BuildControlTree(ByVal __ctrl As sm_smhome_master)
        Dim __parser As IParserAccessor = __ctrl
        ' Literal built from the resource span at offset 2626 with length 24937, holding the
        ' markup that comes before the Masterhead placeholder.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2626, 24937, False))
        __parser.AddParsedSubObject(__BuildControlMasterhead())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body id='FullPage'>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))
        __parser.AddParsedSubObject(__BuildControlform1())
        __parser.AddParsedSubObject(New LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>"))

    End Sub

    ''' <summary>
    ''' The order is base initialization, then the resource pointer, then the tree.
    ''' CreateResourceBasedLiteralControl and WriteUTF8ResourceString both read from the pointer set
    ''' here, so building the tree first would leave them without their text.
    ''' </summary>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
    End Sub

    ''' <summary>
    ''' Shared by all instances: the constructor fills __stringResource once, and every instance
    ''' then renders from that same block.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

End Class
End Namespace
