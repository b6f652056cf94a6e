''' <summary>
''' Code-behind of ~/SM/SMHome.master. ASP.sm_smhome_master builds the controls and assigns them
''' to these fields.
''' </summary>
Partial Public Class SalesMarketing_SMHome
    Inherits System.Web.UI.MasterPage

    ''' <summary>
    ''' The generated ASP.sm_smhome_master class sets these fields by name, so each name must stay
    ''' equal to its control's ID in the markup; the master adds ctl00 to client IDs, and the tests
    ''' post and search for those IDs.
    ''' </summary>
    Protected Masterhead As System.Web.UI.WebControls.ContentPlaceHolder
    Protected ScriptManager_Master1 As System.Web.UI.ScriptManager
    ''' <summary>
    ''' The Alerts control, whose CurrentModule the master sets; it renders nothing of its own.
    ''' </summary>
    Protected alert1 As ASP.uicomponents_alerts_ascx
    Protected hdnIdleTime As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected hidHideHome As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected hdnPageAutoRefresh As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected hdnDocCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected lblHospital As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected lblHospitalAddress As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected lblModuleTitle As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected liDashBoard As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected liLeadList As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected liSaleList As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected liLeadPtList As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected DivTopMenu As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected divHomeMenu As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected hdnIpPageFirstTimeLoad As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected hdnDocSelAll As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected hdnRefStatus As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected divReportMenuSelector As System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' Renders as ctl00_Updatepanel_Master1; an async postback that names it must send back the
    ''' user panel with the signed-in name, as MasterPageTests checks.
    ''' </summary>
    Protected Updatepanel_Master1 As System.Web.UI.UpdatePanel
    Protected btnCommonProc As System.Web.UI.HtmlControls.HtmlButton
    Protected menuContainer As System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' The toolbar, whose Autohide and ShowCaption the master sets.
    ''' </summary>
    Protected ToolBar1 As ASP.uicomponents_toolbar_ascx
    Protected DoctorContentPlaceHolder As System.Web.UI.WebControls.ContentPlaceHolder
    Protected btnDynamicPageMaster As System.Web.UI.HtmlControls.HtmlInputButton
    ''' <summary>
    ''' The single server form; the __VIEWSTATE and __EVENTVALIDATION fields that the postback test
    ''' reads render inside it.
    ''' </summary>
    Protected form1 As System.Web.UI.HtmlControls.HtmlForm

End Class
