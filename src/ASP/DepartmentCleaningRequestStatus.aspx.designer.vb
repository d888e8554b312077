Imports System.Globalization
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <CompilerGlobalScope()>
    Public Class hk_departmentcleaningrequeststatus_aspx
        Inherits Global.HK_DepartmentCleaningRequestStatus
        Implements System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/HK/DepartmentCleaningRequestStatus.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/HK/DepartmentCleaningRequestStatus.aspx"
                dependencies(1) = "~/HK/DepartmentCleaningRequestStatus.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim ctrl As New HtmlTitle()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("Department Cleaning Request Status Report"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/jquery.timepicker.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/StyleForms.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim ctrl As New HtmlHead("head")
            Dim pageTitle As HtmlTitle = __BuildControl__control3()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(pageTitle)
            Dim styleLink As HtmlLink = __BuildControl__control4()
            parser.AddParsedSubObject(styleLink)
            Dim recordLink As HtmlLink = __BuildControl__control5()
            parser.AddParsedSubObject(recordLink)
            Dim timepickerLink As HtmlLink = __BuildControl__control6()
            parser.AddParsedSubObject(timepickerLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 266, True))
            Dim jqueryUiLink As HtmlLink = __BuildControl__control7()
            parser.AddParsedSubObject(jqueryUiLink)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <script src=""../jqueryui/js/calender.js"" type=""text/javascript""></script>" & vbCrLf & "    "))
            Dim formsLink As HtmlLink = __BuildControl__control8()
            parser.AddParsedSubObject(formsLink)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(266, 10012, True))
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
        Private Function __BuildControltxtFromDate() As TextBox
            Dim ctrl As New TextBox()
            txtFromDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtFromDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "numSlashOnly();")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtToDate() As TextBox
            Dim ctrl As New TextBox()
            txtToDate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtToDate"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "numSlashOnly();")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkLocation() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkLocation = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkLocation"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkRooms() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkRooms = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkRooms"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal settings As PagerSettings)
            settings.Mode = PagerButtons.NumericFirstLast
            settings.FirstPageText = "First"
            settings.NextPageText = "Next"
            settings.PreviousPageText = "Prev."
            settings.LastPageText = "Last"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal style As TableItemStyle)
            style.CssClass = "pgr"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(ByVal style As TableItemStyle)
            style.CssClass = "grdHeader"
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("autopostback", "False")
            ctrl.ID = "ChkAllDepartment"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ChkAll")
            CType(ctrl, IAttributeAccessor).SetAttribute("text", "ALL")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim allCheck As HtmlInputCheckBox = __BuildControl__control16()
            parser.AddParsedSubObject(allCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkDepartment"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FullCheck")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control18
            Return ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.Value = Convert.ToString(Me.Eval("DP_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <headerstyle horizontalalign=""Left"" />" & vbCrLf & "                                            <itemstyle horizontalalign=""Left"" cssclass=""PInfoTd"" />" & vbCrLf & "                                            "))
            Dim departmentCheck As HtmlInputCheckBox = __BuildControl__control18()
            parser.AddParsedSubObject(departmentCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As TemplateField
            Dim field As New TemplateField()
            field.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control15))
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control17), Nothing)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            ctrl.TemplateControl = Me
            ctrl.ID = "lblDepHeader"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Departments"))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim headerLabel As HtmlGenericControl = __BuildControl__control21()
            parser.AddParsedSubObject(headerLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As DataBoundLiteralControl
            Dim ctrl As New DataBoundLiteralControl(1, 1)
            ctrl.SetStaticString(0, vbCrLf & "                                                ")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control24
            Return ctrl
        End Function

        Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
            target.SetDataBoundString(0, Convert.ToString(Me.Eval("DPC_DESC"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlGenericControl
            Dim ctrl As New HtmlGenericControl("label")
            ctrl.TemplateControl = Me
            ctrl.ID = "lblDepartmentName"
            Dim nameLiteral As DataBoundLiteralControl = __BuildControl__control24()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(nameLiteral)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <headerstyle horizontalalign=""Left"" />" & vbCrLf & "                                            <itemstyle horizontalalign=""Left"" cssclass=""PInfoTd"" />" & vbCrLf & "                                            "))
            Dim nameLabel As HtmlGenericControl = __BuildControl__control23()
            parser.AddParsedSubObject(nameLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As TemplateField
            Dim field As New TemplateField()
            field.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control20))
            field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control22), Nothing)
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal columns As DataControlFieldCollection)
            Dim checkField As TemplateField = __BuildControl__control14()
            columns.Add(checkField)
            Dim nameField As TemplateField = __BuildControl__control19()
            columns.Add(nameField)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlGrdReportDepartment() As GridView
            Dim ctrl As New GridView()
            GrdReportDepartment = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "GrdReportDepartment"
            ctrl.TabIndex = CShort(3)
            ctrl.CssClass = "grdDetails"
            ctrl.Width = New Unit(98.0R, UnitType.Percentage)
            ctrl.AutoGenerateColumns = False
            ctrl.PageSize = 10
            ctrl.BorderStyle = BorderStyle.None
            __BuildControl__control10(ctrl.PagerSettings)
            __BuildControl__control11(ctrl.PagerStyle)
            __BuildControl__control12(ctrl.HeaderStyle)
            __BuildControl__control13(ctrl.Columns)
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnReport() As HtmlInputSubmit
            Dim ctrl As New HtmlInputSubmit()
            btnReport = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnReport"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ctrl.Value = "Preview"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As Button
            Dim ctrl As New Button()
            btnClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnClose"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Text = "Close"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 80px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                " & vbCrLf & "                <div class=""mainDivStyle LGShadow LGBorder"">" & vbCrLf & "                    <div class=""subDiv"">" & vbCrLf & "                        <label>" & vbCrLf & "                            From Date</label>" & vbCrLf & "                        "))
            Dim fromDateBox As TextBox = __BuildControltxtFromDate()
            parser.AddParsedSubObject(fromDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""subDiv"">" & vbCrLf & "                        <label>" & vbCrLf & "                            To Date</label>" & vbCrLf & "                        "))
            Dim toDateBox As TextBox = __BuildControltxtToDate()
            parser.AddParsedSubObject(toDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""chkDivMain"">" & vbCrLf & "                        <div>" & vbCrLf & "                            "))
            Dim locationCheck As HtmlInputCheckBox = __BuildControlchkLocation()
            parser.AddParsedSubObject(locationCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <label>" & vbCrLf & "                                Locations</label>" & vbCrLf & "                        </div>" & vbCrLf & "                        <div style=""margin-top: -15px; margin-left: 112PX;"">" & vbCrLf & "                            "))
            Dim roomsCheck As HtmlInputCheckBox = __BuildControlchkRooms()
            parser.AddParsedSubObject(roomsCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10278, 315, True))
            Dim departmentGrid As GridView = __BuildControlGrdReportDepartment()
            parser.AddParsedSubObject(departmentGrid)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""subDiv btnsetstyle"">" & vbCrLf & "                        "))
            Dim reportButton As HtmlInputSubmit = __BuildControlbtnReport()
            parser.AddParsedSubObject(reportButton)
            parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                        "))
            Dim closeButton As Button = __BuildControlbtnClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPanDepReq() As Panel
            Dim ctrl As New Panel()
            PanDepReq = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PanDepReq"
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim requestPanel As UpdatePanel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(requestPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtClAnalysisFrms() As TextBox
            Dim ctrl As New TextBox()
            txtClAnalysisFrms = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtClAnalysisFrms"
            ctrl.CssClass = "inputCalendar"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "numSlashOnly();")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtClAnalysisTo() As TextBox
            Dim ctrl As New TextBox()
            txtClAnalysisTo = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "txtClAnalysisTo"
            ctrl.CssClass = "inputCalendar"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "numSlashOnly();")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkClAnalysisLoc() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkClAnalysisLoc = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkClAnalysisLoc"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkClAnalysisRoom() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            chkClAnalysisRoom = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkClAnalysisRoom"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtEmp() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            txtEmp = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtEmp"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidEmpCode() As HtmlInputHidden
            Dim ctrl As New HtmlInputHidden()
            hidEmpCode = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidEmpCode"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkAll() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ChkAll = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkAll"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ChkAll")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkClReq() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ChkClReq = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkClReq"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FullCheck")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkClOnCl() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ChkClOnCl = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkClOnCl"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FullCheck")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkClNotRe() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ChkClNotRe = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkClNotRe"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FullCheck")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChkClCleand() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            ChkClCleand = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChkClCleand"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "FullCheck")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPreviewClAnalysis() As HtmlInputSubmit
            Dim ctrl As New HtmlInputSubmit()
            btnPreviewClAnalysis = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnPreviewClAnalysis"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ctrl.Value = "Preview"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBtnCloseStatu() As Button
            Dim ctrl As New Button()
            BtnCloseStatu = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "BtnCloseStatu"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Text = "Close"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "btnNormal")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 80px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""mainDivStyle LGShadow LGBorder "">" & vbCrLf & "                    <div class=""subDiv"">" & vbCrLf & "                        <label>" & vbCrLf & "                            From Date</label>" & vbCrLf & "                        "))
            Dim fromDateBox As TextBox = __BuildControltxtClAnalysisFrms()
            parser.AddParsedSubObject(fromDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""subDiv"">" & vbCrLf & "                        <label>" & vbCrLf & "                            To Date</label>" & vbCrLf & "                        "))
            Dim toDateBox As TextBox = __BuildControltxtClAnalysisTo()
            parser.AddParsedSubObject(toDateBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""chkDivMain"">" & vbCrLf & "                        <div>" & vbCrLf & "                            "))
            Dim locationCheck As HtmlInputCheckBox = __BuildControlchkClAnalysisLoc()
            parser.AddParsedSubObject(locationCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <label>" & vbCrLf & "                                Locations</label>" & vbCrLf & "                        </div>" & vbCrLf & "                        <div style=""margin-top: -15px; margin-left: 112PX;"">" & vbCrLf & "                            "))
            Dim roomCheck As HtmlInputCheckBox = __BuildControlchkClAnalysisRoom()
            parser.AddParsedSubObject(roomCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10593, 291, True))
            Dim employeeBox As HtmlInputText = __BuildControltxtEmp()
            parser.AddParsedSubObject(employeeBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim employeeCodeField As HtmlInputHidden = __BuildControlhidEmpCode()
            parser.AddParsedSubObject(employeeCodeField)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10884, 397, True))
            Dim allCheck As HtmlInputCheckBox = __BuildControlChkAll()
            parser.AddParsedSubObject(allCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11281, 440, True))
            Dim requestedCheck As HtmlInputCheckBox = __BuildControlChkClReq()
            parser.AddParsedSubObject(requestedCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11721, 443, True))
            Dim onCleaningCheck As HtmlInputCheckBox = __BuildControlChkClOnCl()
            parser.AddParsedSubObject(onCleaningCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12164, 445, True))
            Dim notRequiredCheck As HtmlInputCheckBox = __BuildControlChkClNotRe()
            parser.AddParsedSubObject(notRequiredCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12609, 443, True))
            Dim cleanedCheck As HtmlInputCheckBox = __BuildControlChkClCleand()
            parser.AddParsedSubObject(cleanedCheck)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13052, 500, True))
            Dim previewButton As HtmlInputSubmit = __BuildControlbtnPreviewClAnalysis()
            parser.AddParsedSubObject(previewButton)
            parser.AddParsedSubObject(New LiteralControl("&nbsp;" & vbCrLf & "                        "))
            Dim closeButton As Button = __BuildControlBtnCloseStatu()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel2() As UpdatePanel
            Dim ctrl As New UpdatePanel()
            UpdatePanel2 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control25))
            ctrl.ID = "UpdatePanel2"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPanDepAnls() As Panel
            Dim ctrl As New Panel()
            PanDepAnls = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PanDepAnls"
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim analysisPanel As UpdatePanel = __BuildControlUpdatePanel2()
            parser.AddParsedSubObject(analysisPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManagerCtrl As ScriptManager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divSaveMessage"" style=""width: 300px; z-index: 100; display: none;"">" & vbCrLf & "        Data Saved.</div>" & vbCrLf & "    <div id=""divErrorMessage"" style=""top=100%;"">" & vbCrLf & "    </div>" & vbCrLf & "    "))
            Dim requestPanel As Panel = __BuildControlPanDepReq()
            parser.AddParsedSubObject(requestPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim analysisPanel As Panel = __BuildControlPanDepAnls()
            parser.AddParsedSubObject(analysisPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal page As hk_departmentcleaningrequeststatus_aspx)
            InitializeCulture()
            Dim parser As IParserAccessor = page
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim pageHead As HtmlHead = __BuildControl__control2()
            parser.AddParsedSubObject(pageHead)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim pageForm As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(pageForm)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            Request.ValidateInput()
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -826124284
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
