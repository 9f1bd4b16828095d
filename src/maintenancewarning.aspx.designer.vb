Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class help_maintenancewarning_aspx
        Inherits Global.help_maintenancewarning

        Private Shared initialized As Boolean
        Private Shared fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/help/maintenancewarning.aspx"
            If Not initialized Then
                Dim dependencies(1) As String
                dependencies(0) = "~/help/maintenancewarning.aspx"
                dependencies(1) = "~/help/maintenancewarning.aspx.vb"
                fileDependencies = GetWrappedFileDependencies(dependencies)
                initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function BuildDoctypeLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf)
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHtmlOpenLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStylesheetLink() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/stylesheet-8000.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildScriptsLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/jquery-1.12.4.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8680.min.js""></script>" & vbCrLf &
                "    ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitle() As HtmlTitle
            Return New HtmlTitle()
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildLitHead() As Literal
            Dim literal As New Literal()
            litHead = literal
            literal.ID = "litHead"
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildStyleLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "    <style type=""text/css"">" & vbCrLf &
                "        html,body,form " & vbCrLf &
                "        { " & vbCrLf &
                "        /* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. " & vbCrLf &
                "            To ensure the image scrolls we need 'position: absolute' on the wrapping table */" & vbCrLf &
                "        overflow: auto; " & vbCrLf &
                "        padding: 0;" & vbCrLf &
                "        margin: 0;" & vbCrLf &
                "        height: 100%; " & vbCrLf &
                "        }" & vbCrLf &
                "        " & vbCrLf &
                "        .style3" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 483px;" & vbCrLf &
                "            text-align: left;" & vbCrLf &
                "            color: #494949;" & vbCrLf &
                "            font-weight: normal;" & vbCrLf &
                "            background-color: #F9FBFF;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style4" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 93px;" & vbCrLf &
                "            height: 16px;" & vbCrLf &
                "            text-align: center;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style5" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 483px;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style7" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 483px;" & vbCrLf &
                "            text-align: left;" & vbCrLf &
                "            color: #494949;" & vbCrLf &
                "            font-weight: normal;" & vbCrLf &
                "            background-color: #F9FBFF;" & vbCrLf &
                "            height: 4px;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style8" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 93px;" & vbCrLf &
                "            height: 8px;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style9" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 64px;" & vbCrLf &
                "            height: 16px;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style11" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 64px;" & vbCrLf &
                "            height: 16px;" & vbCrLf &
                "            text-align: center;" & vbCrLf &
                "        }" & vbCrLf &
                "        .style12" & vbCrLf &
                "        {" & vbCrLf &
                "            width: 93px;" & vbCrLf &
                "            height: 8px;" & vbCrLf &
                "            text-align: center;" & vbCrLf &
                "        }" & vbCrLf &
                "    </style>" & vbCrLf)
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildHead1() As HtmlHead
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim link As HtmlLink = BuildStylesheetLink()
            Dim scripts As LiteralControl
            Dim title As HtmlTitle
            Dim headLiteral As Literal
            Dim styles As LiteralControl
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(link)
            scripts = BuildScriptsLiteral()
            parser.AddParsedSubObject(scripts)
            title = BuildTitle()
            parser.AddParsedSubObject(title)
            headLiteral = BuildLitHead()
            parser.AddParsedSubObject(headLiteral)
            styles = BuildStyleLiteral()
            parser.AddParsedSubObject(styles)
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBodyOpenLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "<body>" & vbCrLf)
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildCloseScriptLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "<script type=""text/javascript"">" & vbCrLf &
                "    " & vbCrLf &
                "    function GetRadWindow() {" & vbCrLf &
                "        var oWindow = null;" & vbCrLf &
                "        if (window.radWindow) oWindow = window.radWindow; //Will work in Moz in all cases, including clasic dialog  " & vbCrLf &
                "        else if (window.frameElement.radWindow) oWindow = window.frameElement.radWindow; //IE (and Moz as well)  " & vbCrLf &
                vbCrLf &
                "        return oWindow;" & vbCrLf &
                "    }" & vbCrLf &
                "    function CloseWnd() {" & vbCrLf &
                "        GetRadWindow().close();" & vbCrLf &
                "    }" & vbCrLf &
                "    </script>" & vbCrLf &
                "    ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadCodeBlock1() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            Dim script As LiteralControl = BuildCloseScriptLiteral()
            Dim parser As IParserAccessor = codeBlock
            parser.AddParsedSubObject(script)
            Return codeBlock
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildAfterCodeBlockLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "    ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFormStartLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "    ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildRadScriptManager1() As RadScriptManager
            Dim scriptManager As New RadScriptManager()
            RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            scriptManager.AsyncPostBackTimeout = 3600
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildOuterContainerLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "    " & vbCrLf &
                "<div id=""outerPageContainer"" class=""outerPageContainer"" style=""overflow: auto !important;"">" & vbCrLf &
                "        ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitleStartLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "        <div id=""innerPageContainer"" class=""innerPageContainer"">" & vbCrLf &
                "     <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "         <div class=""title"">")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildImage2() As Image
            Dim titleImage As New Image()
            Image2 = titleImage
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            titleImage.ImageUrl = "~/images/black-upgrade-16.png"
            titleImage.ImageAlign = ImageAlign.Baseline
            Return titleImage
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildTitleEndLiteral() As LiteralControl
            Return New LiteralControl("&nbsp;Maintenance Mode</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 200px;""></div>  " & vbCrLf &
                "        <br />" & vbCrLf &
                "         ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildWarningLabel() As Label
            Dim label As New Label()
            WarningLabel = label
            label.ApplyStyleSheetSkin(Me)
            label.ID = "WarningLabel"
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildMessageLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf &
                "         <br /><br />" & vbCrLf &
                "         Please save any open work, and log out of Passwordstate." & vbCrLf &
                "        " & vbCrLf &
                "        </div>" & vbCrLf &
                "                </div>" & vbCrLf &
                "        " & vbCrLf &
                "    <div id=""popupFooter"" class=""popupFooter"">" & vbCrLf &
                "        ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildButton2() As LinkButton
            Dim closeButton As New LinkButton()
            Button2 = closeButton
            closeButton.ApplyStyleSheetSkin(Me)
            closeButton.ID = "Button2"
            closeButton.CssClass = "stLink2"
            closeButton.Text = "Close"
            closeButton.OnClientClick = "CloseWnd();return false;"
            CType(closeButton, IAttributeAccessor).SetAttribute("style", "margin-right: 20px;")
            Return closeButton
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildFooterEndLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "    </div> " & vbCrLf & vbCrLf & "            ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildMainPanel() As RadAjaxPanel
            Dim panel As New RadAjaxPanel()
            MainPanel = panel
            panel.ApplyStyleSheetSkin(Me)
            panel.ID = "MainPanel"
            Dim titleStart As LiteralControl
            Dim titleImage As Image
            Dim titleEnd As LiteralControl
            Dim label As Label
            Dim message As LiteralControl
            Dim closeButton As LinkButton
            Dim footerEnd As LiteralControl
            Dim parser As IParserAccessor
            panel.Width = New Unit(100, UnitType.Percentage)
            panel.Height = New Unit(100, UnitType.Percentage)
            panel.CssClass = "mainPanel"
            titleStart = BuildTitleStartLiteral()
            parser = panel
            parser.AddParsedSubObject(titleStart)
            titleImage = BuildImage2()
            parser.AddParsedSubObject(titleImage)
            titleEnd = BuildTitleEndLiteral()
            parser.AddParsedSubObject(titleEnd)
            label = BuildWarningLabel()
            parser.AddParsedSubObject(label)
            message = BuildMessageLiteral()
            parser.AddParsedSubObject(message)
            closeButton = BuildButton2()
            parser.AddParsedSubObject(closeButton)
            footerEnd = BuildFooterEndLiteral()
            parser.AddParsedSubObject(footerEnd)
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildPanelEndLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    ")
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildForm1() As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim formStart As LiteralControl = BuildFormStartLiteral()
            Dim scriptManager As RadScriptManager
            Dim outerContainer As LiteralControl
            Dim panel As RadAjaxPanel
            Dim panelEnd As LiteralControl
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(formStart)
            scriptManager = BuildRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            outerContainer = BuildOuterContainerLiteral()
            parser.AddParsedSubObject(outerContainer)
            panel = BuildMainPanel()
            parser.AddParsedSubObject(panel)
            panelEnd = BuildPanelEndLiteral()
            parser.AddParsedSubObject(panelEnd)
            Return form
        End Function

        <DebuggerNonUserCode()>
        Private Function BuildBodyEndLiteral() As LiteralControl
            Return New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
        End Function

        <DebuggerNonUserCode()>
        Private Sub BuildControlTree(ByVal page As help_maintenancewarning_aspx)
            page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim doctype As LiteralControl = BuildDoctypeLiteral()
            Dim htmlOpen As LiteralControl
            Dim head As HtmlHead
            Dim bodyOpen As LiteralControl
            Dim codeBlock As RadCodeBlock
            Dim afterCodeBlock As LiteralControl
            Dim form As HtmlForm
            Dim bodyEnd As LiteralControl
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(doctype)
            htmlOpen = BuildHtmlOpenLiteral()
            parser.AddParsedSubObject(htmlOpen)
            head = BuildHead1()
            parser.AddParsedSubObject(head)
            bodyOpen = BuildBodyOpenLiteral()
            parser.AddParsedSubObject(bodyOpen)
            codeBlock = BuildRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock)
            afterCodeBlock = BuildAfterCodeBlockLiteral()
            parser.AddParsedSubObject(afterCodeBlock)
            form = BuildForm1()
            parser.AddParsedSubObject(form)
            bodyEnd = BuildBodyEndLiteral()
            parser.AddParsedSubObject(bodyEnd)
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            BuildControlTree(Me)
            AddWrappedFileDependencies(fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1225469711
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
