' Builds the server-side control tree for the Department Wise PSI Report page and hooks it into
' the ASP.NET page lifecycle. FrameworkInitialize points the page at a shared string resource and
' then calls __BuildControlTree, which adds the head and the form. Each builder creates one
' control, stores it in the page field of the same name, sets its attributes and appends it to its
' parent. The form holds a hidden mode field, a ScriptManager, an UpdateProgress and an
' UpdatePanel whose content template supplies the report's selection controls, hidden fields and
' buttons. Shared fields hold the string resource and file dependencies, which the first instance
' fills and later instances reuse.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' Inherits the page class, so every control field assigned below (hdnMode, chkList, ddlGroup,
    ''' btnClose and the rest) comes from that base, and its event code reaches the same controls.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pf_pfdeptwisepsireport_aspx
        Inherits Global.PF_PFDeptWisePsiReport

        ''' <summary>
        ''' Set once the shared resource and dependency list have been filled, so later instances
        ''' skip that work; it is never reset.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' The page's string resource, read once and handed to SetStringResourcePointer in
        ''' FrameworkInitialize; every CreateResourceBasedLiteralControl call below reads its markup
        ''' from it.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Wrapped list of the page's markup and code files, built on first construction and added
        ''' to each instance's dependencies in FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Set before the shared block runs, because ReadStringResource and
            ' GetWrappedFileDependencies work relative to the page.
            Me.AppRelativeVirtualPath = "~/PF/PFDeptWisePsiReport.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' A VB array bound of 1 gives two slots, one for the markup file and one for its
                ' code file.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/PF/PFDeptWisePsiReport.aspx"
                dependencies(1) = "~/PF/PFDeptWisePsiReport.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' This runs on every construction, outside the once-only block, so each request for
            ' the page gets the raised script timeout, not just the first.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off automatic wiring of handlers such as Page_Load by name, so
        ''' base-class handlers must be attached with Handles or explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            ' Produces the head's <title> element, whose only child is the literal report title.
            Dim ctrl As New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Department Wise PSI Report"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As New HtmlLink()
            ' The attribute goes through IAttributeAccessor because HtmlLink has no typed property
            ' for rel; the relative Href resolves against the PF folder.
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            ctrl.Href = "../Img/favicon.ico"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            ' Passing "head" as the tag name gives the page a Page.Header; appending children in
            ' this order puts the title first, then the icon, the two site stylesheets and the
            ' jQuery UI theme, followed by the remaining head markup from the string resource.
            Dim ctrl As New HtmlHead("head")
            Dim titleControl As HtmlTitle = __BuildControl__control3()
            Dim iconLink, styleLink, recordStyleLink, jqueryStyleLink As HtmlLink
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(titleControl)
            iconLink = __BuildControl__control4()
            parser.AddParsedSubObject(iconLink)
            styleLink = __BuildControl__control5()
            parser.AddParsedSubObject(styleLink)
            recordStyleLink = __BuildControl__control6()
            parser.AddParsedSubObject(recordStyleLink)
            jqueryStyleLink = __BuildControl__control7()
            parser.AddParsedSubObject(jqueryStyleLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 8574, True))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnMode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' Assigned to the page field right away so base-class code can read the hidden value
            ' after postback.
            hdnMode = ctrl
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnMode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            ' Runs only when the UpdateProgress instantiates its template, so the "Processing..
            ' Please Wait..." block is added to the template container rather than the page.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim ctrl As New UpdateProgress()
            divLoadMessage = ctrl
            ' The template is wrapped in a CompiledTemplateBuilder, so the progress content is
            ' built on demand and not during __BuildControlform1.
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan5() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Span5 = ctrl
            ' Setting TemplateControl to the page lets the span resolve relative URLs and handlers
            ' against this page even though it sits inside the panel's template.
            ctrl.TemplateControl = Me
            ctrl.ID = "Span5"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; " & vbCrLf & "                                        padding-right: 25px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("From"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan6() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Span6 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span6"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; " & vbCrLf & "                                        padding-right: 25px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("To"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkList() As CheckBox
            Dim ctrl As New CheckBox()
            chkList = ctrl
            ctrl.TemplateControl = Me
            ' Applies any skin from the page's stylesheet theme before the ID and inline style are
            ' set, so the explicit values below take precedence over skin defaults.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "chkList"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; " & vbCrLf & "                                        border-radius: 20px; ")
            ' The leading spaces in the text put a gap between the checkbox and its label.
            ctrl.Text = "  List View"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkGraph() As CheckBox
            Dim ctrl As New CheckBox()
            chkGraph = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "chkGraph"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; " & vbCrLf & "                                        border-radius: 20px;")
            ctrl.Text = "  Graphical View"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlspnFormName() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            spnFormName = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spnFormName"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;margin-left:-14px !important")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        Form"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlFormName() As DropDownList
            Dim ctrl As New DropDownList()
            ' The list starts with no items here; its options must be filled by base-class code
            ' before it is of any use.
            ddlFormName = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlFormName"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width:35%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan2() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Span2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span2"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default;margin-left:0px !important")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        Group"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlddlGroup() As DropDownList
            Dim ctrl As New DropDownList()
            ddlGroup = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddlGroup"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width:35%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnType() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            ' The four hidden inputs hdnType, hdnGroup, hdnViewMode and hdnForm render inside the
            ' update panel, so their values post back with each partial refresh.
            hdnType = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnType"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnGroup() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnGroup = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnGroup"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnViewMode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnViewMode = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnViewMode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnForm() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hdnForm = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnForm"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As Button
            Dim ctrl As New Button()
            btnClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnClose"
            ' The inline style floats the button to the right; the key "Style" goes through
            ' SetAttribute unchanged.
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; height:30px; top: 0px; left: 6px; float:right;")
            ctrl.Text = "Close[Alt+O]"
            ' Paired with the "[Alt+O]" hint in the text, so Alt+O moves focus to the button in
            ' most browsers.
            ctrl.AccessKey = "o"
            ctrl.CssClass = "NewButton"
            ' With submit behaviour off, the button renders as type "button" and posts back
            ' through ASP.NET's client postback script instead of submitting the form natively.
            ctrl.UseSubmitBehavior = False
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan8() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("span")
            Span8 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Span8"
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; float: right;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            PSI : Patient Satisfaction Index"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnLoadIngredients() As Button
            Dim ctrl As New Button()
            btnLoadIngredients = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnLoadIngredients"
            ctrl.CssClass = "NewButton"
            ' display:none hides the Load button, but it still renders and keeps its ID, so it
            ' stays present in the page markup.
            DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                            display: none;")
            ctrl.Text = "Load"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            ' Every control built here belongs to the UpdatePanel's content template, so the page
            ' fields (Span5, chkList, ddlFormName, hdnForm, btnClose and the rest) stay Nothing
            ' until the panel instantiates the template.
            Dim fromSpan As HtmlGenericControl
            Dim groupHidden, viewModeHidden, formHidden As HtmlInputHidden
            Dim closeButton As Button
            Dim indexSpan As HtmlGenericControl
            Dim loadButton As Button
            Dim toSpan As HtmlGenericControl
            Dim listCheck, graphCheck As CheckBox
            Dim formNameSpan As HtmlGenericControl
            Dim formNameList As DropDownList
            Dim groupSpan As HtmlGenericControl
            Dim groupList As DropDownList
            Dim typeHidden As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            ' Literal markup between the controls is read from the shared string resource at set
            ' positions; the order of AddParsedSubObject calls is the rendered order, so moving a
            ' call moves that control in the HTML.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8574, 459, True))
            fromSpan = __BuildControlSpan5()
            parser.AddParsedSubObject(fromSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9033, 435, True))
            toSpan = __BuildControlSpan6()
            parser.AddParsedSubObject(toSpan)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9468, 804, True))
            listCheck = __BuildControlchkList()
            parser.AddParsedSubObject(listCheck)
            ' Closes the List View cell and opens the centered cell for the Graphical View
            ' checkbox, keeping the two view choices side by side in the same row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""width: 15%; text-align: center;"">" & vbCrLf & "                                   " & vbCrLf & "                                        "))
            graphCheck = __BuildControlchkGraph()
            parser.AddParsedSubObject(graphCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td style=""text-align: center;width:40%"">" & vbCrLf & "                                  "))
            formNameSpan = __BuildControlspnFormName()
            parser.AddParsedSubObject(formNameSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            formNameList = __BuildControlddlFormName()
            parser.AddParsedSubObject(formNameList)
            ' An empty Spacer span separates the Form dropdown from the Group label inside the
            ' same table cell.
            parser.AddParsedSubObject(New LiteralControl("  <span class=""Spacer""></span> "))
            groupSpan = __BuildControlSpan2()
            parser.AddParsedSubObject(groupSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            groupList = __BuildControlddlGroup()
            parser.AddParsedSubObject(groupList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10272, 349, True))
            typeHidden = __BuildControlhdnType()
            parser.AddParsedSubObject(typeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            groupHidden = __BuildControlhdnGroup()
            parser.AddParsedSubObject(groupHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            viewModeHidden = __BuildControlhdnViewMode()
            parser.AddParsedSubObject(viewModeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            formHidden = __BuildControlhdnForm()
            parser.AddParsedSubObject(formHidden)
            ' More resource markup sits between the hidden fields and the Close button, so the
            ' button lands in a separate layout region from the selection row.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10621, 822, True))
            closeButton = __BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            indexSpan = __BuildControlSpan8()
            parser.AddParsedSubObject(indexSpan)
            ' Closes the div opened in the resource markup before it, then places the hidden Load
            ' button after a non-breaking space.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           " & vbCrLf & "        </div>" & vbCrLf & "                        " & vbCrLf & "                        &nbsp;"))
            loadButton = __BuildControlbtnLoadIngredients()
            parser.AddParsedSubObject(loadButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11443, 1221, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel1 = ctrl
            ' The panel gets its content through a template built on demand, which is why
            ' __BuildControl__control9 takes the container as a parameter and appends to it rather
            ' than returning a control.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            ' Stored before its children are built so the form field is already set while the tree
            ' below it is put together.
            form1 = ctrl
            ctrl.ID = "form1"
            Dim modeHidden As HtmlInputHidden
            Dim scriptManagerControl As ScriptManager
            Dim progressControl As UpdateProgress
            Dim panelControl As UpdatePanel
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "    "))
            modeHidden = __BuildControlhdnMode()
            parser.AddParsedSubObject(modeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ' The ScriptManager must come before the UpdateProgress and UpdatePanel in the form,
            ' because both need a ScriptManager on the page to work.
            scriptManagerControl = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerControl)
            ' SummaryDiv wraps the progress indicator and the panel, spanning the full width and
            ' height of the form.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""SummaryDiv"" class=""LGBorder LGShadow"" style=""width:100%;box-sizing:border-box; height:100%; "">" & vbCrLf & "        "))
            progressControl = __BuildControldivLoadMessage()
            parser.AddParsedSubObject(progressControl)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12664, 482, True))
            panelControl = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panelControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pf_pfdeptwisepsireport_aspx)
            ' Culture is set first so any culture-dependent work while building controls already
            ' uses the request's culture.
            InitializeCulture()
            Dim headControl As HtmlHead
            Dim formControl As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            ' The doctype and opening html tag are plain literals; only the head and the form are
            ' server controls at the top level.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            headControl = __BuildControl__control2()
            parser.AddParsedSubObject(headControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            formControl = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            ' Base setup runs first, then the string resource pointer has to be set before
            ' __BuildControlTree, since every resource-based literal reads from it.
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            ' Registers the markup and code files so a change to either one causes the page to be
            ' rebuilt.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation, so form, query string and cookie values are checked
            ' when first read and input that looks like markup raises an
            ' HttpRequestValidationException.
            Me.Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            ' Returns a fixed value that is part of the page's type identity; it must stay
            ' constant for this page type.
            Return -474507151
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal currentContext As HttpContext)
            ' Only defers to the base page, which runs the full lifecycle, including
            ' FrameworkInitialize above.
            MyBase.ProcessRequest(currentContext)
        End Sub

    End Class

End Namespace
