Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class lp_labportal_master
    Inherits Global.LP_LabPortal

    Private __Template_head As ITemplate

    Private __Template_ContentPlaceHolder1 As ITemplate

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/LP/LabPortal.master"
        If Not lp_labportal_master.__initialized Then
            lp_labportal_master.__stringResource = Me.ReadStringResource()
            lp_labportal_master.__initialized = True
        End If
        Me.ContentPlaceHolders.Add("head")
        Me.ContentPlaceHolders.Add("contentplaceholder1")
    End Sub

    <TemplateContainer(GetType(MasterPage))>
    <TemplateInstanceAttribute(TemplateInstance.Single)>
    Public Overridable Property Template_head() As ITemplate
        Get
            Return Me.__Template_head
        End Get
        Set(ByVal value As ITemplate)
            Me.__Template_head = value
        End Set
    End Property

    <TemplateInstanceAttribute(TemplateInstance.Single)>
    <TemplateContainer(GetType(MasterPage))>
    Public Overridable Property Template_ContentPlaceHolder1() As ITemplate
        Get
            Return Me.__Template_ContentPlaceHolder1
        End Get
        Set(ByVal value As ITemplate)
            Me.__Template_ContentPlaceHolder1 = value
        End Set
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControltitName() As HtmlTitle
        Dim ctrl As HtmlTitle = New HtmlTitle()
        Me.titName = ctrl
        ctrl.ID = "titName"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Ellíder Lab Portal :: Login Screen"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlMeta
        Dim ctrl As HtmlMeta = New HtmlMeta()
        CType(ctrl, IAttributeAccessor).SetAttribute("charset", "utf-8")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlMeta
        Dim ctrl As HtmlMeta = New HtmlMeta()
        CType(ctrl, IAttributeAccessor).SetAttribute("http-equiv", "X-UA-Compatible")
        ctrl.Content = "IE=Edge;chrome=1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        ctrl.Href = "../img/favicon.ico"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "image/x-icon")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlMeta
        Dim ctrl As HtmlMeta = New HtmlMeta()
        ctrl.Name = "viewport"
        ctrl.Content = "width=device-width, initial-scale=1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlMeta
        Dim ctrl As HtmlMeta = New HtmlMeta()
        ctrl.Name = "description"
        ctrl.Content = "Ellíder Patient Portal- Login Screen"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/Responsive.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/liquid-slider.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/animate.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/inner_css.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/buttons.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "CSS/style.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../CSS/bluestyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../CSS/StyleForms.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../jqueryui/css/ClockStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../jqueryui/css/listbox.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../css/EMRStyle.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlLink
        Dim ctrl As HtmlLink = New HtmlLink()
        ctrl.Href = "../css/EMRPatientRecord.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhead() As ContentPlaceHolder
        Dim ctrl As ContentPlaceHolder = New ContentPlaceHolder()
        Me.head = ctrl
        ctrl.ID = "head"
        If Me.ContentTemplates IsNot Nothing Then
            Me.__Template_head = CType(Me.ContentTemplates("head"), ITemplate)
        End If
        If Me.__Template_head IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(ctrl, Me.__Template_head)
        Else
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        End If
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhead1() As HtmlHead
        Dim ctrl As HtmlHead = New HtmlHead("head")
        Me.head1 = ctrl
        ctrl.ID = "head1"
        Dim titleControl As HtmlTitle = Me.__BuildControltitName()
        Dim linkInner, linkButtons, linkStyle, linkJqueryUi, linkBlueStyle, linkStyleForms, linkClockStyle, linkListbox, linkEmrStyle, linkEmrPatientRecord As HtmlLink
        Dim metaCharset As HtmlMeta
        Dim headPlaceHolder As ContentPlaceHolder
        Dim metaCompatible As HtmlMeta
        Dim linkIcon As HtmlLink
        Dim metaViewport, metaDescription As HtmlMeta
        Dim linkResponsive, linkSlider, linkAnimate As HtmlLink
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(titleControl)
        metaCharset = Me.__BuildControl__control2()
        parser.AddParsedSubObject(metaCharset)
        metaCompatible = Me.__BuildControl__control3()
        parser.AddParsedSubObject(metaCompatible)
        linkIcon = Me.__BuildControl__control4()
        parser.AddParsedSubObject(linkIcon)
        metaViewport = Me.__BuildControl__control5()
        parser.AddParsedSubObject(metaViewport)
        metaDescription = Me.__BuildControl__control6()
        parser.AddParsedSubObject(metaDescription)
        linkResponsive = Me.__BuildControl__control7()
        parser.AddParsedSubObject(linkResponsive)
        linkSlider = Me.__BuildControl__control8()
        parser.AddParsedSubObject(linkSlider)
        linkAnimate = Me.__BuildControl__control9()
        parser.AddParsedSubObject(linkAnimate)
        linkInner = Me.__BuildControl__control10()
        parser.AddParsedSubObject(linkInner)
        linkButtons = Me.__BuildControl__control11()
        parser.AddParsedSubObject(linkButtons)
        linkStyle = Me.__BuildControl__control12()
        parser.AddParsedSubObject(linkStyle)
        linkJqueryUi = Me.__BuildControl__control13()
        parser.AddParsedSubObject(linkJqueryUi)
        linkBlueStyle = Me.__BuildControl__control14()
        parser.AddParsedSubObject(linkBlueStyle)
        linkStyleForms = Me.__BuildControl__control15()
        parser.AddParsedSubObject(linkStyleForms)
        linkClockStyle = Me.__BuildControl__control16()
        parser.AddParsedSubObject(linkClockStyle)
        linkListbox = Me.__BuildControl__control17()
        parser.AddParsedSubObject(linkListbox)
        linkEmrStyle = Me.__BuildControl__control18()
        parser.AddParsedSubObject(linkEmrStyle)
        linkEmrPatientRecord = Me.__BuildControl__control19()
        parser.AddParsedSubObject(linkEmrPatientRecord)
        headPlaceHolder = Me.__BuildControlhead()
        parser.AddParsedSubObject(headPlaceHolder)
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Renderhead1))
        Return ctrl
    End Function

    Private Sub __Renderhead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        parameterContainer.Controls(4).RenderControl(__w)
        parameterContainer.Controls(5).RenderControl(__w)
        parameterContainer.Controls(6).RenderControl(__w)
        parameterContainer.Controls(7).RenderControl(__w)
        parameterContainer.Controls(8).RenderControl(__w)
        parameterContainer.Controls(9).RenderControl(__w)
        parameterContainer.Controls(10).RenderControl(__w)
        parameterContainer.Controls(11).RenderControl(__w)
        parameterContainer.Controls(12).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 444, True)
        parameterContainer.Controls(13).RenderControl(__w)
        parameterContainer.Controls(14).RenderControl(__w)
        parameterContainer.Controls(15).RenderControl(__w)
        __w.Write(vbCrLf & "    <script src=""../jqueryui/js/Clock_Plug_in.min.js"" type=""text/javascript""></script>" & vbCrLf & "    ")
        parameterContainer.Controls(16).RenderControl(__w)
        __w.Write(vbCrLf & "    " & vbCrLf & "    <!--Menu Files-->" & vbCrLf & "    ")
        parameterContainer.Controls(17).RenderControl(__w)
        parameterContainer.Controls(18).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 444, 3147, True)
        Me.WriteUTF8ResourceString(__w, 3591, 13191, True)
        parameterContainer.Controls(19).RenderControl(__w)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager_Master1() As ScriptManager
        Dim ctrl As ScriptManager = New ScriptManager()
        Me.ScriptManager_Master1 = ctrl
        ctrl.ID = "ScriptManager_Master1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlalert1() As uicomponents_alerts_ascx
        Dim ctrl As uicomponents_alerts_ascx = New uicomponents_alerts_ascx()
        Me.alert1 = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "alert1"
        ctrl.KeepAlive = False
        ctrl.CurrentModule = "LP"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblHospital() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("font")
        Me.lblHospital = ctrl
        ctrl.ID = "lblHospital"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "HospName")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; line-height: 15px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   Hospital Name" & vbCrLf & "                 "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblHAddress() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("font")
        Me.lblHAddress = ctrl
        ctrl.ID = "lblHAddress"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "HospAddress")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 10px; line-height: 15px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   Address" & vbCrLf & "                 "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivTopMenu() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.DivTopMenu = ctrl
        ctrl.ID = "DivTopMenu"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "top:29px;")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                Top Menu" & vbCrLf & "            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtOldPass() As HtmlInputPassword
        Dim ctrl As HtmlInputPassword = New HtmlInputPassword()
        Me.txtOldPass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "password")
        ctrl.ID = "txtOldPass"
        ctrl.MaxLength = 30
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNewPass() As HtmlInputPassword
        Dim ctrl As HtmlInputPassword = New HtmlInputPassword()
        Me.txtNewPass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "password")
        ctrl.ID = "txtNewPass"
        ctrl.MaxLength = 30
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtReNewPass() As HtmlInputPassword
        Dim ctrl As HtmlInputPassword = New HtmlInputPassword()
        Me.txtReNewPass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "password")
        ctrl.ID = "txtReNewPass"
        ctrl.MaxLength = 30
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblPassError() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
        Me.lblPassError = ctrl
        ctrl.ID = "lblPassError"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "color:red;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSavePass() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnSavePass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSavePass"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "visibility:hidden;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSubmitPass() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnSubmitPass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnSubmitPass"
        ctrl.Value = "Submit"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClosePass() As HtmlInputButton
        Dim ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnClosePass = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnClosePass"
        ctrl.Value = "Close"
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnNurseCode() As HtmlInputHidden
        Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdnNurseCode = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnNurseCode"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            " & vbCrLf & "            "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpanelHOME() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        Me.UpanelHOME = ctrl
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
        ctrl.ID = "UpanelHOME"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlToolBar1() As uicomponents_toolbar_ascx
        Dim ctrl As uicomponents_toolbar_ascx = New uicomponents_toolbar_ascx()
        Me.ToolBar1 = ctrl
        ctrl.InitializeAsUserControl(Me.Page)
        ctrl.ID = "ToolBar1"
        ctrl.Autohide = True
        ctrl.ShowCaption = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlContentPlaceHolder1() As ContentPlaceHolder
        Dim ctrl As ContentPlaceHolder = New ContentPlaceHolder()
        Me.ContentPlaceHolder1 = ctrl
        ctrl.ID = "ContentPlaceHolder1"
        If Me.ContentTemplates IsNot Nothing Then
            Me.__Template_ContentPlaceHolder1 = CType(Me.ContentTemplates("ContentPlaceHolder1"), ITemplate)
        End If
        If Me.__Template_ContentPlaceHolder1 IsNot Nothing Then
            Me.InstantiateInContentPlaceHolder(ctrl, Me.__Template_ContentPlaceHolder1)
        Else
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        End If
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim ctrl As HtmlForm = New HtmlForm()
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManagerControl As ScriptManager = Me.__BuildControlScriptManager_Master1()
        Dim saveButton, submitButton, closeButton As HtmlInputButton
        Dim nurseCodeHidden As HtmlInputHidden
        Dim homePanel As UpdatePanel
        Dim toolBarControl As uicomponents_toolbar_ascx
        Dim mainPlaceHolder As ContentPlaceHolder
        Dim alertsControl As uicomponents_alerts_ascx
        Dim hospitalLabel, addressLabel, topMenuDiv As HtmlGenericControl
        Dim oldPassword, newPassword, reNewPassword As HtmlInputPassword
        Dim passErrorLabel As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(scriptManagerControl)
        alertsControl = Me.__BuildControlalert1()
        parser.AddParsedSubObject(alertsControl)
        hospitalLabel = Me.__BuildControllblHospital()
        parser.AddParsedSubObject(hospitalLabel)
        addressLabel = Me.__BuildControllblHAddress()
        parser.AddParsedSubObject(addressLabel)
        topMenuDiv = Me.__BuildControlDivTopMenu()
        parser.AddParsedSubObject(topMenuDiv)
        oldPassword = Me.__BuildControltxtOldPass()
        parser.AddParsedSubObject(oldPassword)
        newPassword = Me.__BuildControltxtNewPass()
        parser.AddParsedSubObject(newPassword)
        reNewPassword = Me.__BuildControltxtReNewPass()
        parser.AddParsedSubObject(reNewPassword)
        passErrorLabel = Me.__BuildControllblPassError()
        parser.AddParsedSubObject(passErrorLabel)
        saveButton = Me.__BuildControlbtnSavePass()
        parser.AddParsedSubObject(saveButton)
        submitButton = Me.__BuildControlbtnSubmitPass()
        parser.AddParsedSubObject(submitButton)
        closeButton = Me.__BuildControlbtnClosePass()
        parser.AddParsedSubObject(closeButton)
        nurseCodeHidden = Me.__BuildControlhdnNurseCode()
        parser.AddParsedSubObject(nurseCodeHidden)
        homePanel = Me.__BuildControlUpanelHOME()
        parser.AddParsedSubObject(homePanel)
        toolBarControl = Me.__BuildControlToolBar1()
        parser.AddParsedSubObject(toolBarControl)
        mainPlaceHolder = Me.__BuildControlContentPlaceHolder1()
        parser.AddParsedSubObject(mainPlaceHolder)
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Renderform1))
        Return ctrl
    End Function

    Private Sub __Renderform1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        __w.Write(" " & vbCrLf & "          ")
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "    ")
        parameterContainer.Controls(1).RenderControl(__w)
        __w.Write(vbCrLf & "    <div class=""FullPageDiv"">" & vbCrLf & "        " & vbCrLf & "        <div class=""FullPage FLT HTitleDiv"">" & vbCrLf & "            <div class=""HeaderDiv LGShadow"">" & vbCrLf & "                <img src=""../Img/")
        __w.Write(Global.AssemblyInfo.GetProductLogo())
        Me.WriteUTF8ResourceString(__w, 16782, 363, True)
        parameterContainer.Controls(2).RenderControl(__w)
        __w.Write(vbCrLf & "                <br />" & vbCrLf & "                 ")
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 17145, 561, True)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 17706, 599, True)
        __w.Write(System.Web.HttpUtility.HtmlEncode(StrConv(CStr(IIf(Me.Session("LPUserName").ToString().Trim().Length > 0, Me.Session("LPUserName"), Me.Session("LPUserName"))), VbStrConv.ProperCase)))
        Me.WriteUTF8ResourceString(__w, 18305, 869, True)
        parameterContainer.Controls(5).RenderControl(__w)
        __w.Write("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td style=""white-space:nowrap;""> New Password </td><td>")
        parameterContainer.Controls(6).RenderControl(__w)
        __w.Write(" </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td style=""white-space:nowrap;""> Re-Type New Password &nbsp;</td><td>")
        parameterContainer.Controls(7).RenderControl(__w)
        __w.Write("</td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td colspan=""2"">" & vbCrLf & "                                    ")
        parameterContainer.Controls(8).RenderControl(__w)
        __w.Write(vbCrLf & "                                    ")
        parameterContainer.Controls(9).RenderControl(__w)
        __w.Write(vbCrLf & "                                </td>" & vbCrLf & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td style=""float:right; "">")
        parameterContainer.Controls(10).RenderControl(__w)
        __w.Write("</td><td>")
        parameterContainer.Controls(11).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 19174, 285, True)
        __w.Write(System.Web.HttpUtility.HtmlEncode(StrConv(CStr(IIf(Me.Session("LPUserName").ToString().Trim().Length > 0, Me.Session("LPUserName"), Me.Session("LPUserName"))), VbStrConv.ProperCase)))
        Me.WriteUTF8ResourceString(__w, 19459, 335, True)
        parameterContainer.Controls(12).RenderControl(__w)
        __w.Write(vbCrLf & "             </div>" & vbCrLf & "        <!--side_menu_box-->" & vbCrLf & "         <div id=""DivDashBoardInfo"" class=""LGShadow"">" & vbCrLf & "          ")
        parameterContainer.Controls(13).RenderControl(__w)
        __w.Write(vbCrLf & "            </div>" & vbCrLf & "        <div>" & vbCrLf & "            ")
        parameterContainer.Controls(14).RenderControl(__w)
        __w.Write(vbCrLf & "            ")
        parameterContainer.Controls(15).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 19794, 455, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As lp_labportal_master)
        Dim headControl As HtmlHead
        Dim formControl As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        headControl = Me.__BuildControlhead1()
        parser.AddParsedSubObject(headControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & vbCrLf & "<body onload=""ShowCurrentTime();"">" & vbCrLf & "      "))
        formControl = Me.__BuildControlform1()
        parser.AddParsedSubObject(formControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(lp_labportal_master.__stringResource, 0)
        Me.__BuildControlTree(Me)
    End Sub
End Class
End Namespace
