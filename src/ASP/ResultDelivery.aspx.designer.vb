Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class labresult_resultdelivery_aspx
        Inherits Global.LabResult_ResultDelivery

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/LabResult/ResultDelivery.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(7) As String
                dependencies(0) = "~/LabResult/ResultDelivery.aspx"
                dependencies(1) = "~/LabResult/LabResultHome.master"
                dependencies(2) = "~/LabResult/LabResultHome.master.vb"
                dependencies(3) = "~/UIComponents/Alerts.ascx"
                dependencies(4) = "~/UIComponents/Alerts.ascx.vb"
                dependencies(5) = "~/UIComponents/ToolBar.ascx"
                dependencies(6) = "~/UIComponents/ToolBar.ascx.vb"
                dependencies(7) = "~/LabResult/ResultDelivery.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent1(ByVal __ctrl As Control)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent1))
        End Sub

        Private Sub __RenderContent1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 0, 27079, True)
            __w.Write(BTNsearchProcess.ClientID)
            Me.WriteUTF8ResourceString(__w, 27079, 15987, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnNotDelivered() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btnNotDelivered = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnNotDelivered"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnDelivered() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btnDelivered = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnDelivered"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBlresults() As Label
            Dim __ctrl As New Label()
            Me.LBlresults = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBlresults"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLip() As Label
            Dim __ctrl As New Label()
            Me.LBLip = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLip"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLop() As Label
            Dim __ctrl As New Label()
            Me.LBLop = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLop"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLvip() As Label
            Dim __ctrl As New Label()
            Me.LBLvip = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLvip"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLvvip() As Label
            Dim __ctrl As New Label()
            Me.LBLvvip = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLvvip"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLhp() As Label
            Dim __ctrl As New Label()
            Me.LBLhp = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLhp"
            __ctrl.Text = "0"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtBillNo() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtBillNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtBillNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtBillNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Bill # [Alt+1]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "1")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Bill # [Alt+1]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnBillNo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnBillNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnBillNo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientNo() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtPatientNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtPatientNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtPatientNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient ID [Alt+2]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "2")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Patient ID [Alt+2]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatientNo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPatientNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPatientNo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientName() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtPatientName = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtPatientName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            __ctrl.ID = "txtPatientName"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 16%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Patient Name [Alt+3]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "3")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Patient Name [Alt+3]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatientName() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPatientName = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPatientName"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSampleNo() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtSampleNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 3px; width: 15%;")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
            __ctrl.ID = "txtSampleNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Sample# [Alt+4]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "4")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Sample# [Alt+4]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivNursStationSel() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.divNursStationSel = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divNursStationSel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow  divNursStationSel")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "left: 9px; display: none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivNurseStationSels() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.divNurseStationSels = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divNurseStationSels"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow  divNursStationSel")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "left: 9px; display: none;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWorkListNo() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtWorkListNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%;")
            __ctrl.MaxLength = 30
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "17")
            __ctrl.ID = "txtWorkListNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Work List# [Alt+5]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "5")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Work List# [Alt+5]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSeriveNo() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtSeriveNo = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtSeriveNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            __ctrl.ID = "txtSeriveNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 12%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Service # [Alt+6]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "6")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Service # [Alt+6]")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "txtSearch")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSeriveNo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSeriveNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSeriveNo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtMainProcedure() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtMainProcedure = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtMainProcedure"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtMainProcedure"
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;" & vbCrLf & "                        display: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Main procedure")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMainProcedure() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnMainProcedure = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnMainProcedure"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSubProcedure() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtSubProcedure = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtSubProcedure"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtSubProcedure"
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 15%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Test")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As ListItem
            Dim __ctrl As New ListItem()
            __ctrl.Value = "A"
            __ctrl.Text = "All"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As ListItem
            Dim __ctrl As New ListItem()
            __ctrl.Value = "I"
            __ctrl.Text = "IP"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As ListItem
            Dim __ctrl As New ListItem()
            __ctrl.Value = "O"
            __ctrl.Text = "OP"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlcmbptype() As HtmlSelect
            Dim __ctrl As New HtmlSelect()
            Me.cmbptype = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "cmbptype"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-left:4px;")
            Dim __ctrl1 As ListItem = Me.__BuildControl__control3()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As ListItem = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As ListItem = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(__ctrl3)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSubProcedure() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSubProcedure = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSubProcedure"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnQuickSearch() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnQuickSearch = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnQuickSearch"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtQuickSearch() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtQuickSearch = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.Name = "txtQuickSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.ID = "txtQuickSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 95%;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Quick Search")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNprocessSearch() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.BTNprocessSearch = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "BTNprocessSearch"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnNSCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnNSCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnNSCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNprocessSearchs() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.BTNprocessSearchs = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "BTNprocessSearchs"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.Value = "button"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnNSCodes() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnNSCodes = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnNSCodes"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchClear() As Button
            Dim __ctrl As New Button()
            Me.btnSearchClear = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnSearchClear"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;" & vbCrLf & "                                margin-right: 5px; line-height: 1; padding: 4px;")
            __ctrl.TabIndex = CType(22, Short)
            __ctrl.Text = "Clear"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearchStatus() As Button
            Dim __ctrl As New Button()
            Me.btnSearchStatus = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnSearchStatus"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "cursor: pointer;" & vbCrLf & "                                margin-right: 5px; line-height: 1; padding: 4px;")
            __ctrl.TabIndex = CType(21, Short)
            __ctrl.Text = "Search"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43066, 3156, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control8
            Return __ctrl
        End Function

        Public Sub __DataBind__control8(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidSLno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control9
            Return __ctrl
        End Function

        Public Sub __DataBinding__control9(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnIPOP"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control10
            Return __ctrl
        End Function

        Public Sub __DataBinding__control10(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_IPOP"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        <div class=""OP Legend"" style='")
            __ctrl.SetStaticString(1, "'>" & vbCrLf & "                                            OP</div>" & vbCrLf & "                                        <div class=""IP Legend"" style='")
            __ctrl.SetStaticString(2, "'>" & vbCrLf & "                                            IP</div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(3, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control11
            Return __ctrl
        End Function

        Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(If(Container.DataItem("BMC_IPOP") = "O", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(If(Container.DataItem("BMC_IPOP") = "I", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("bm_no"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidBMCSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control12
            Return __ctrl
        End Function

        Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnBMCcnt"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control13
            Return __ctrl
        End Function

        Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnBMNO"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control14
            Return __ctrl
        End Function

        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("bm_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control15
            Return __ctrl
        End Function

        Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString((New Global.GenFunction()).GetDateString(CDate(Container.DataItem("bmd_date")), "dd/MM/yyyy hh:mm:ss tt"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pt_no"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPtNo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control16
            Return __ctrl
        End Function

        Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td  class=""EnableSelection"" style=""text-align: left;"" title=""")
            __ctrl.SetStaticString(1, """>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control17
            Return __ctrl
        End Function

        Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("ptc_name"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("ptc_name").ToString().Trim().Length <= 20, Container.DataItem("ptc_name"), Left(Container.DataItem("ptc_name").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPtName"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control18
            Return __ctrl
        End Function

        Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ptc_name"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left; display: none;"" title=""")
            __ctrl.SetStaticString(1, """>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control19
            Return __ctrl
        End Function

        Public Sub __DataBind__control19(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pgc_desc"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("pgc_desc").ToString().Trim().Length <= 20, Container.DataItem("pgc_desc"), Left(Container.DataItem("pgc_desc").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPGcode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control20
            Return __ctrl
        End Function

        Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("PG_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPDCode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
            Return __ctrl
        End Function

        Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("pd_code"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"" title=' ")
            __ctrl.SetStaticString(1, "'>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control22
            Return __ctrl
        End Function

        Public Sub __DataBind__control22(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pdc_desc"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("pdc_desc").ToString().Trim().Length <= 20, Container.DataItem("pdc_desc"), Left(Container.DataItem("pdc_desc").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPDSubcode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control23
            Return __ctrl
        End Function

        Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("TSC_PDCODESUB"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                         ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control24
            Return __ctrl
        End Function

        Public Sub __DataBind__control24(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("NSC_DESC").ToString().Trim().Length <= 10, Container.DataItem("NSC_DESC"), Left(Container.DataItem("NSC_DESC").ToString().Trim(), 10).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidnscode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
            Return __ctrl
        End Function

        Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("NS_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        <div class=""Priority Legend"" style='")
            __ctrl.SetStaticString(1, "cursor: pointer;'" & vbCrLf & "                                            title=""High Priority Request"">" & vbCrLf & "                                            <b>HP</b></div>" & vbCrLf & "                                        <div id=""RDivVvip"" class=""vvipStyle Legend"" style='")
            __ctrl.SetStaticString(2, "cursor: pointer;'>" & vbCrLf & "                                            VVIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""RDivVip"" class=""vipStyle Legend"" style='")
            __ctrl.SetStaticString(3, "cursor: pointer;'>" & vbCrLf & "                                            VIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td align=""center"" style=""text-align: left;"">" & vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control26
            Return __ctrl
        End Function

        Public Sub __DataBind__control26(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(If(Container.DataItem("TSC_URGENT") = "H", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(If(Container.DataItem("TTC_PTTYPE") = "VVIP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(If(Container.DataItem("TTC_PTTYPE") = "VIP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As HtmlInputCheckBox
            Dim __ctrl As New HtmlInputCheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "chkWhetherSelected"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "chkSelected")
            __ctrl.Name = "chkWhetherSelected"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        </input>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""display: none; text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control28
            Return __ctrl
        End Function

        Public Sub __DataBind__control28(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Session("UserName"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeleiveredUser"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control29
            Return __ctrl
        End Function

        Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Session("UserCode"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtDeliveredTo"
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory DeliveredTo")
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Delivered To")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeliveredTo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtDeliveredTime"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "updateDateTimeProperty(this)")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory DeliveredTime")
            __ctrl.Disabled = True
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Delivered Time")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeliveredTime"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control8()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control9()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        " & vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control10()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As DataBoundLiteralControl = Me.__BuildControl__control11()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control12()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControl__control13()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl7 As HtmlInputHidden = Me.__BuildControl__control14()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As DataBoundLiteralControl = Me.__BuildControl__control15()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As HtmlInputHidden = Me.__BuildControl__control16()
            __parser.AddParsedSubObject(__ctrl9)
            Dim __ctrl10 As DataBoundLiteralControl = Me.__BuildControl__control17()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As HtmlInputHidden = Me.__BuildControl__control18()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As DataBoundLiteralControl = Me.__BuildControl__control19()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As HtmlInputHidden = Me.__BuildControl__control20()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl14 As HtmlInputHidden = Me.__BuildControl__control21()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As DataBoundLiteralControl = Me.__BuildControl__control22()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As HtmlInputHidden = Me.__BuildControl__control23()
            __parser.AddParsedSubObject(__ctrl16)
            Dim __ctrl17 As DataBoundLiteralControl = Me.__BuildControl__control24()
            __parser.AddParsedSubObject(__ctrl17)
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControl__control25()
            __parser.AddParsedSubObject(__ctrl18)
            Dim __ctrl19 As DataBoundLiteralControl = Me.__BuildControl__control26()
            __parser.AddParsedSubObject(__ctrl19)
            Dim __ctrl20 As HtmlInputCheckBox = Me.__BuildControl__control27()
            __parser.AddParsedSubObject(__ctrl20)
            Dim __ctrl21 As DataBoundLiteralControl = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(__ctrl21)
            Dim __ctrl22 As HtmlInputHidden = Me.__BuildControl__control29()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        "))
            Dim __ctrl23 As HtmlInputText = Me.__BuildControl__control30()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim __ctrl24 As HtmlInputHidden = Me.__BuildControl__control31()
            __parser.AddParsedSubObject(__ctrl24)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </input>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        " & vbCrLf & "                                        "))
            Dim __ctrl25 As HtmlInputText = Me.__BuildControl__control32()
            __parser.AddParsedSubObject(__ctrl25)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim __ctrl26 As HtmlInputHidden = Me.__BuildControl__control33()
            __parser.AddParsedSubObject(__ctrl26)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </input>" & vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptResults() As Repeater
            Dim __ctrl As New Repeater()
            Me.rptResults = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control6))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control34))
            __ctrl.ID = "rptResults"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46222, 3011, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                <tr>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control37
            Return __ctrl
        End Function

        Public Sub __DataBind__control37(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("SlNo"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidSLno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control38
            Return __ctrl
        End Function

        Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("SlNo"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnIPOP"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control39
            Return __ctrl
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_IPOP"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        <div class=""OP Legend"" style='")
            __ctrl.SetStaticString(1, "'>" & vbCrLf & "                                            OP</div>" & vbCrLf & "                                        <div class=""IP Legend"" style='")
            __ctrl.SetStaticString(2, "'>" & vbCrLf & "                                            IP</div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(3, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control40
            Return __ctrl
        End Function

        Public Sub __DataBind__control40(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(If(Container.DataItem("BMC_IPOP") = "O", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(If(Container.DataItem("BMC_IPOP") = "I", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("bm_no"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidBMCSlno"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control41
            Return __ctrl
        End Function

        Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_SLNO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnBMCcnt"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control42
            Return __ctrl
        End Function

        Public Sub __DataBinding__control42(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("BMC_CNT"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 4)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"" title=""")
            __ctrl.SetStaticString(2, """>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(3, "&nbsp;-&nbsp;" & vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control43
            Return __ctrl
        End Function

        Public Sub __DataBind__control43(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString((New Global.GenFunction()).GetDateString(CDate(Container.DataItem("bmd_date")), "dd/MM/yyyy hh:mm:ss tt"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("ptc_name"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(2, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pt_no"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(3, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("ptc_name").ToString().Trim().Length <= 20, Container.DataItem("ptc_name"), Left(Container.DataItem("ptc_name").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPtNo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control44
            Return __ctrl
        End Function

        Public Sub __DataBinding__control44(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("pt_no"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidPtName"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control45
            Return __ctrl
        End Function

        Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("ptc_name"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    " & vbCrLf & "                                    <td style=""text-align: left; display: none;"" title="" ")
            __ctrl.SetStaticString(1, """>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                 " & vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control46
            Return __ctrl
        End Function

        Public Sub __DataBind__control46(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pgc_desc"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("pgc_desc").ToString().Trim().Length <= 20, Container.DataItem("pgc_desc"), Left(Container.DataItem("pgc_desc").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPDcode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control47
            Return __ctrl
        End Function

        Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("PD_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(3, 2)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td class=""EnableSelection"" style=""text-align: left;"" title=' ")
            __ctrl.SetStaticString(1, "'>" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control48
            Return __ctrl
        End Function

        Public Sub __DataBind__control48(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("pdc_desc"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(1, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("pdc_desc").ToString().Trim().Length <= 20, Container.DataItem("pdc_desc"), Left(Container.DataItem("pdc_desc").ToString().Trim(), 20).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPDSubcode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control49
            Return __ctrl
        End Function

        Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("TSC_PDCODESUB"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                         ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control50
            Return __ctrl
        End Function

        Public Sub __DataBind__control50(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(If(Container.DataItem("NSC_DESC").ToString().Trim().Length <= 10, Container.DataItem("NSC_DESC"), Left(Container.DataItem("NSC_DESC").ToString().Trim(), 10).Trim() & "..."), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidnscode"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control51
            Return __ctrl
        End Function

        Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("NS_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(4, 3)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        <div class=""Priority Legend"" style='")
            __ctrl.SetStaticString(1, "cursor: pointer;'" & vbCrLf & "                                            title=""High Priority Request"">" & vbCrLf & "                                            <b>HP</b></div>" & vbCrLf & "                                        <div id=""SRDivVvip"" class=""vvipStyle Legend"" style='")
            __ctrl.SetStaticString(2, "cursor: pointer;'>" & vbCrLf & "                                            VVIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                        <div id=""SRDivVip"" class=""vipStyle Legend"" style='")
            __ctrl.SetStaticString(3, "cursor: pointer;'>" & vbCrLf & "                                            VIP" & vbCrLf & "                                        </div>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td align=""center"" style=""text-align: left;"">" & vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control52
            Return __ctrl
        End Function

        Public Sub __DataBind__control52(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(If(Container.DataItem("TSC_URGENT") = "H", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(If(Container.DataItem("TTC_PTTYPE") = "VVIP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(If(Container.DataItem("TTC_PTTYPE") = "VIP", "display:block;", "display:none;"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As HtmlInputCheckBox
            Dim __ctrl As New HtmlInputCheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "chkWhetherSelectedDeliverd"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "chkSelectedDeliverd")
            __ctrl.Name = "chkWhetherSelected"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeliveredTo"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control54
            Return __ctrl
        End Function

        Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("TSC_DELIVEREDTO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeliveredTime"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control55
            Return __ctrl
        End Function

        Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("TSD_DELIVERYTIME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(2, 1)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                                        </input>" & vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            __ctrl.SetStaticString(1, vbCrLf & "                                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control56
            Return __ctrl
        End Function

        Public Sub __DataBind__control56(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Web.HttpUtility.HtmlEncode(System.Convert.ToString(Container.DataItem("USC_NAME"), CultureInfo.CurrentCulture)))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDeleiveredUser"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control57
            Return __ctrl
        End Function

        Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("USC_NAME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtDeliveredTo"
            __ctrl.MaxLength = 100
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("pasteable", "true")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory delvdto")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Delivered To")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control58
            Return __ctrl
        End Function

        Public Sub __DataBinding__control58(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(Container.DataItem("TSC_DELIVEREDTO"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            __ctrl.TemplateControl = Me
            __ctrl.ID = "txtDeliveredTime"
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "updateDateTimeProperty(this)")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory delvdtime")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Delivered Time")
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 135px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control59
            Return __ctrl
        End Function

        Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim dataBindingExpressionBuilderTarget As HtmlInputText = CType(sender, HtmlInputText)
            Dim Container As RepeaterItem = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
            CType(dataBindingExpressionBuilderTarget, IAttributeAccessor).SetAttribute("data-deliverydate", System.Convert.ToString(CDate(Container.DataItem("TSD_DELIVERYTIME")).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
            CType(dataBindingExpressionBuilderTarget, IAttributeAccessor).SetAttribute("data-deliverytime", System.Convert.ToString(CDate(Container.DataItem("TSD_DELIVERYTIME")).ToString("hh:mm:ss tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture))
            dataBindingExpressionBuilderTarget.Value = System.Convert.ToString(CDate(Container.DataItem("TSD_DELIVERYTIME")).ToString("dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As Control)
            Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control37()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputHidden = Me.__BuildControl__control38()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        " & vbCrLf & "                                        "))
            Dim __ctrl3 As HtmlInputHidden = Me.__BuildControl__control39()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As DataBoundLiteralControl = Me.__BuildControl__control40()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControl__control41()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControl__control42()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As DataBoundLiteralControl = Me.__BuildControl__control43()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As HtmlInputHidden = Me.__BuildControl__control44()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As HtmlInputHidden = Me.__BuildControl__control45()
            __parser.AddParsedSubObject(__ctrl9)
            Dim __ctrl10 As DataBoundLiteralControl = Me.__BuildControl__control46()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As HtmlInputHidden = Me.__BuildControl__control47()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As DataBoundLiteralControl = Me.__BuildControl__control48()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As HtmlInputHidden = Me.__BuildControl__control49()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As DataBoundLiteralControl = Me.__BuildControl__control50()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As HtmlInputHidden = Me.__BuildControl__control51()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As DataBoundLiteralControl = Me.__BuildControl__control52()
            __parser.AddParsedSubObject(__ctrl16)
            Dim __ctrl17 As HtmlInputCheckBox = Me.__BuildControl__control53()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControl__control54()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            Dim __ctrl19 As HtmlInputHidden = Me.__BuildControl__control55()
            __parser.AddParsedSubObject(__ctrl19)
            Dim __ctrl20 As DataBoundLiteralControl = Me.__BuildControl__control56()
            __parser.AddParsedSubObject(__ctrl20)
            Dim __ctrl21 As HtmlInputHidden = Me.__BuildControl__control57()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        "))
            Dim __ctrl22 As HtmlInputText = Me.__BuildControl__control58()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        "))
            Dim __ctrl23 As HtmlInputText = Me.__BuildControl__control59()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control60(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </tbody> </table>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptDelivered() As Repeater
            Dim __ctrl As New Repeater()
            Me.rptDelivered = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control35))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control36))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control60))
            __ctrl.ID = "rptDelivered"
            __ctrl.Visible = False
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLBLselectedCNT() As Label
            Dim __ctrl As New Label()
            Me.LBLselectedCNT = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "LBLselectedCNT"
            __ctrl.CssClass = "UserName"
            __ctrl.Text = ""
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNPrint() As Button
            Dim __ctrl As New Button()
            Me.BTNPrint = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "BTNPrint"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px;" & vbCrLf & "                                                    width: 100px; display: none;")
            __ctrl.Text = "Print [Alt+P]"
            __ctrl.AccessKey = "P"
            __ctrl.ToolTip = "Print [Alt+P]"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNsearchProcess() As Button
            Dim __ctrl As New Button()
            Me.BTNsearchProcess = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "BTNsearchProcess"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px;" & vbCrLf & "                                                    width: 100px; display: none;")
            __ctrl.Text = "Sheet Process"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNrightDivFill() As Button
            Dim __ctrl As New Button()
            Me.BTNrightDivFill = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "BTNrightDivFill"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px;" & vbCrLf & "                                                    width: 100px; display: none;")
            __ctrl.Text = "RightSide"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBTNsaveAll() As Button
            Dim __ctrl As New Button()
            Me.BTNsaveAll = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "BTNsaveAll"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 5px;" & vbCrLf & "                                                    width: 100px; display: none;")
            __ctrl.Text = "saveAll"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivContent() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.DivContent = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "DivContent"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 380px;" & vbCrLf & "                        overflow-y: auto; margin-top: 2px;")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <div class=""InnerHeight"">" & vbCrLf & "                        "))
            Dim __ctrl1 As Repeater = Me.__BuildControlrptResults()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Dim __ctrl2 As Repeater = Me.__BuildControlrptDelivered()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49233, 697, True))
            Dim __ctrl3 As Label = Me.__BuildControlLBLselectedCNT()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49930, 750, True))
            Dim __ctrl4 As Button = Me.__BuildControlBTNPrint()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl5 As Button = Me.__BuildControlBTNsearchProcess()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl6 As Button = Me.__BuildControlBTNrightDivFill()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
            Dim __ctrl7 As Button = Me.__BuildControlBTNsaveAll()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50680, 304, True))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtrefresh() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btrefresh = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btrefresh"
            __ctrl.Value = "btndummy"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control2(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50984, 780, True))
            Dim __ctrl1 As Label = Me.__BuildControlLBlresults()
            __parser.AddParsedSubObject(__ctrl1)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51764, 268, True))
            Dim __ctrl2 As Label = Me.__BuildControlLBLip()
            __parser.AddParsedSubObject(__ctrl2)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52032, 261, True))
            Dim __ctrl3 As Label = Me.__BuildControlLBLop()
            __parser.AddParsedSubObject(__ctrl3)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52293, 262, True))
            Dim __ctrl4 As Label = Me.__BuildControlLBLvip()
            __parser.AddParsedSubObject(__ctrl4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    <div class='SummaryNote'>" & vbCrLf & "                        VIP(s)</div>" & vbCrLf & "                </div>" & vbCrLf & "                <div  class='SummaryMain'>" & vbCrLf & "                    <div class='SummaryCount'>" & vbCrLf & "                        "))
            Dim __ctrl5 As Label = Me.__BuildControlLBLvvip()
            __parser.AddParsedSubObject(__ctrl5)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52555, 256, True))
            Dim __ctrl6 As Label = Me.__BuildControlLBLhp()
            __parser.AddParsedSubObject(__ctrl6)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52811, 499, True))
            Dim __ctrl7 As HtmlInputText = Me.__BuildControltxtBillNo()
            __parser.AddParsedSubObject(__ctrl7)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                    "))
            Dim __ctrl8 As HtmlInputHidden = Me.__BuildControlhdnBillNo()
            __parser.AddParsedSubObject(__ctrl8)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl9 As HtmlInputText = Me.__BuildControltxtPatientNo()
            __parser.AddParsedSubObject(__ctrl9)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl10 As HtmlInputHidden = Me.__BuildControlhdnPatientNo()
            __parser.AddParsedSubObject(__ctrl10)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl11 As HtmlInputText = Me.__BuildControltxtPatientName()
            __parser.AddParsedSubObject(__ctrl11)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl12 As HtmlInputHidden = Me.__BuildControlhdnPatientName()
            __parser.AddParsedSubObject(__ctrl12)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
            Dim __ctrl13 As HtmlInputText = Me.__BuildControltxtSampleNo()
            __parser.AddParsedSubObject(__ctrl13)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53310, 679, True))
            Dim __ctrl14 As HtmlGenericControl = Me.__BuildControldivNursStationSel()
            __parser.AddParsedSubObject(__ctrl14)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53989, 704, True))
            Dim __ctrl15 As HtmlGenericControl = Me.__BuildControldivNurseStationSels()
            __parser.AddParsedSubObject(__ctrl15)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </span>" & vbCrLf & "                    </div>" & vbCrLf & "                    " & vbCrLf & "                    <div>" & vbCrLf & "                    "))
            Dim __ctrl16 As HtmlInputText = Me.__BuildControltxtWorkListNo()
            __parser.AddParsedSubObject(__ctrl16)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                       "))
            Dim __ctrl17 As HtmlInputText = Me.__BuildControltxtSeriveNo()
            __parser.AddParsedSubObject(__ctrl17)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControlhdnSeriveNo()
            __parser.AddParsedSubObject(__ctrl18)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl19 As HtmlInputText = Me.__BuildControltxtMainProcedure()
            __parser.AddParsedSubObject(__ctrl19)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl20 As HtmlInputHidden = Me.__BuildControlhdnMainProcedure()
            __parser.AddParsedSubObject(__ctrl20)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl21 As HtmlInputText = Me.__BuildControltxtSubProcedure()
            __parser.AddParsedSubObject(__ctrl21)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl22 As HtmlSelect = Me.__BuildControlcmbptype()
            __parser.AddParsedSubObject(__ctrl22)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl23 As HtmlInputHidden = Me.__BuildControlhdnSubProcedure()
            __parser.AddParsedSubObject(__ctrl23)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div style=""float: right; margin-right: 10px;"">" & vbCrLf & "                        <span style=""display: none;"">" & vbCrLf & "                            "))
            Dim __ctrl24 As HtmlInputHidden = Me.__BuildControlhdnQuickSearch()
            __parser.AddParsedSubObject(__ctrl24)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim __ctrl25 As HtmlInputText = Me.__BuildControltxtQuickSearch()
            __parser.AddParsedSubObject(__ctrl25)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54693, 1591, True))
            Dim __ctrl26 As HtmlInputButton = Me.__BuildControlBTNprocessSearch()
            __parser.AddParsedSubObject(__ctrl26)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            Dim __ctrl27 As HtmlInputHidden = Me.__BuildControlhdnNSCode()
            __parser.AddParsedSubObject(__ctrl27)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                     "))
            Dim __ctrl28 As HtmlInputButton = Me.__BuildControlBTNprocessSearchs()
            __parser.AddParsedSubObject(__ctrl28)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            Dim __ctrl29 As HtmlInputHidden = Me.__BuildControlhdnNSCodes()
            __parser.AddParsedSubObject(__ctrl29)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    </div>" & vbCrLf & "                    <div id=""divCntrlsforSearch"" style=""display: none;"">" & vbCrLf & "                        <div>" & vbCrLf & "                            " & vbCrLf & "                            " & vbCrLf & "                            "))
            Dim __ctrl30 As Button = Me.__BuildControlbtnSearchClear()
            __parser.AddParsedSubObject(__ctrl30)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Dim __ctrl31 As Button = Me.__BuildControlbtnSearchStatus()
            __parser.AddParsedSubObject(__ctrl31)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                   " & vbCrLf & "                    "))
            Dim __ctrl32 As HtmlGenericControl = Me.__BuildControlDivContent()
            __parser.AddParsedSubObject(__ctrl32)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56284, 2505, True))
            Dim __ctrl33 As HtmlInputButton = Me.__BuildControlbtrefresh()
            __parser.AddParsedSubObject(__ctrl33)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnNotDelivered"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As AsyncPostBackTrigger
            Dim __ctrl As New AsyncPostBackTrigger()
            __ctrl.ControlID = "btnDelivered"
            __ctrl.EventName = "ServerClick"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control61(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control62()
            __ctrl.Add(__ctrl1)
            Dim __ctrl2 As AsyncPostBackTrigger = Me.__BuildControl__control63()
            __ctrl.Add(__ctrl2)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatepanel1() As UpdatePanel
            Dim __ctrl As New UpdatePanel()
            Me.Updatepanel1 = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
            __ctrl.ID = "Updatepanel1"
            Me.__BuildControl__control61(__ctrl.Triggers)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnDocCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnDocCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDocCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnFrmDate() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnFrmDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnFrmDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnToDate() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnToDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnToDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnDocCodeTemp() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnDocCodeTemp = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnDocCodeTemp"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnWorkGroup() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnWorkGroup = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnWorkGroup"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSTRWorkGroup() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSTRWorkGroup = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSTRWorkGroup"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPatientType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPatientType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPatientType"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSTRPatientType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSTRPatientType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSTRPatientType"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnIPOPtype() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnIPOPtype = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnIPOPtype"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPriorityType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPriorityType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPriorityType"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnCHKselections() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnCHKselections = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnCHKselections"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnConfirmationstatus() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnConfirmationstatus = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnConfirmationstatus"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnCurrentActive() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnCurrentActive = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnCurrentActive"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnSelectedPrintingNums() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSelectedPrintingNums = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSelectedPrintingNums"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnStatusDate() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnStatusDate = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnStatusDate"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnResultType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnResultType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnResultType"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnReserveDateforDivStatus() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReserveDateforDivStatus = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReserveDateforDivStatus"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnScreenName() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnScreenName = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnScreenName"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnClickingType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnClickingType = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnClickingType"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnClickedLabel() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnClickedLabel = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnClickedLabel"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnPreStr() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPreStr = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPreStr"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnLastNo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnLastNo = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnLastNo"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnTestCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnTestCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnTestCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnOutlet() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnOutlet = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnOutlet"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnMHCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnMHCode = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnMHCode"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnRsltErr() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnRsltErr = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnRsltErr"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnWhetherAll() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnWhetherAll = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnWhetherAll"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnWhetherAllNS() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnWhetherAllNS = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnWhetherAllNS"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnFilterTxt() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnFilterTxt = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnFilterTxt"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnptno() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnptno = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnptno"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidGroupWiseView() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hidGroupWiseView = __ctrl
            __ctrl.TemplateControl = Me
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hidGroupWiseView"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlContent2(ByVal __ctrl As Control)
            Dim __ctrl1 As HtmlInputButton = Me.__BuildControlbtnNotDelivered()
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(__ctrl1)
            Dim __ctrl2 As HtmlInputButton = Me.__BuildControlbtnDelivered()
            __parser.AddParsedSubObject(__ctrl2)
            Dim __ctrl3 As UpdatePanel = Me.__BuildControlUpdatepanel1()
            __parser.AddParsedSubObject(__ctrl3)
            Dim __ctrl4 As HtmlInputHidden = Me.__BuildControlhdnDocCode()
            __parser.AddParsedSubObject(__ctrl4)
            Dim __ctrl5 As HtmlInputHidden = Me.__BuildControlhdnFrmDate()
            __parser.AddParsedSubObject(__ctrl5)
            Dim __ctrl6 As HtmlInputHidden = Me.__BuildControlhdnToDate()
            __parser.AddParsedSubObject(__ctrl6)
            Dim __ctrl7 As HtmlInputHidden = Me.__BuildControlhdnDocCodeTemp()
            __parser.AddParsedSubObject(__ctrl7)
            Dim __ctrl8 As HtmlInputHidden = Me.__BuildControlhdnWorkGroup()
            __parser.AddParsedSubObject(__ctrl8)
            Dim __ctrl9 As HtmlInputHidden = Me.__BuildControlhdnSTRWorkGroup()
            __parser.AddParsedSubObject(__ctrl9)
            Dim __ctrl10 As HtmlInputHidden = Me.__BuildControlhdnPatientType()
            __parser.AddParsedSubObject(__ctrl10)
            Dim __ctrl11 As HtmlInputHidden = Me.__BuildControlhdnSTRPatientType()
            __parser.AddParsedSubObject(__ctrl11)
            Dim __ctrl12 As HtmlInputHidden = Me.__BuildControlhdnIPOPtype()
            __parser.AddParsedSubObject(__ctrl12)
            Dim __ctrl13 As HtmlInputHidden = Me.__BuildControlhdnPriorityType()
            __parser.AddParsedSubObject(__ctrl13)
            Dim __ctrl14 As HtmlInputHidden = Me.__BuildControlhdnCHKselections()
            __parser.AddParsedSubObject(__ctrl14)
            Dim __ctrl15 As HtmlInputHidden = Me.__BuildControlhdnConfirmationstatus()
            __parser.AddParsedSubObject(__ctrl15)
            Dim __ctrl16 As HtmlInputHidden = Me.__BuildControlhdnCurrentActive()
            __parser.AddParsedSubObject(__ctrl16)
            Dim __ctrl17 As HtmlInputHidden = Me.__BuildControlhdnSelectedPrintingNums()
            __parser.AddParsedSubObject(__ctrl17)
            Dim __ctrl18 As HtmlInputHidden = Me.__BuildControlhdnStatusDate()
            __parser.AddParsedSubObject(__ctrl18)
            Dim __ctrl19 As HtmlInputHidden = Me.__BuildControlhdnResultType()
            __parser.AddParsedSubObject(__ctrl19)
            Dim __ctrl20 As HtmlInputHidden = Me.__BuildControlhdnReserveDateforDivStatus()
            __parser.AddParsedSubObject(__ctrl20)
            Dim __ctrl21 As HtmlInputHidden = Me.__BuildControlhdnScreenName()
            __parser.AddParsedSubObject(__ctrl21)
            Dim __ctrl22 As HtmlInputHidden = Me.__BuildControlhdnClickingType()
            __parser.AddParsedSubObject(__ctrl22)
            Dim __ctrl23 As HtmlInputHidden = Me.__BuildControlhdnClickedLabel()
            __parser.AddParsedSubObject(__ctrl23)
            Dim __ctrl24 As HtmlInputHidden = Me.__BuildControlhdnPreStr()
            __parser.AddParsedSubObject(__ctrl24)
            Dim __ctrl25 As HtmlInputHidden = Me.__BuildControlhdnLastNo()
            __parser.AddParsedSubObject(__ctrl25)
            Dim __ctrl26 As HtmlInputHidden = Me.__BuildControlhdnTestCode()
            __parser.AddParsedSubObject(__ctrl26)
            Dim __ctrl27 As HtmlInputHidden = Me.__BuildControlhdnOutlet()
            __parser.AddParsedSubObject(__ctrl27)
            Dim __ctrl28 As HtmlInputHidden = Me.__BuildControlhdnMHCode()
            __parser.AddParsedSubObject(__ctrl28)
            Dim __ctrl29 As HtmlInputHidden = Me.__BuildControlhdnRsltErr()
            __parser.AddParsedSubObject(__ctrl29)
            Dim __ctrl30 As HtmlInputHidden = Me.__BuildControlhdnWhetherAll()
            __parser.AddParsedSubObject(__ctrl30)
            Dim __ctrl31 As HtmlInputHidden = Me.__BuildControlhdnWhetherAllNS()
            __parser.AddParsedSubObject(__ctrl31)
            Dim __ctrl32 As HtmlInputHidden = Me.__BuildControlhdnFilterTxt()
            __parser.AddParsedSubObject(__ctrl32)
            Dim __ctrl33 As HtmlInputHidden = Me.__BuildControlhdnptno()
            __parser.AddParsedSubObject(__ctrl33)
            Dim __ctrl34 As HtmlInputHidden = Me.__BuildControlhidGroupWiseView()
            __parser.AddParsedSubObject(__ctrl34)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderContent2))
        End Sub

        Private Sub __RenderContent2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            Me.WriteUTF8ResourceString(__w, 58789, 2020, True)
            __w.Write(BTNsaveAll.ClientID)
            Me.WriteUTF8ResourceString(__w, 60809, 2127, True)
            __w.Write(BTNsearchProcess.ClientID)
            Me.WriteUTF8ResourceString(__w, 62936, 3144, True)
            __w.Write(System.DateTime.Today.ToString("dd/MM/yyyy"))
            Me.WriteUTF8ResourceString(__w, 66080, 765, True)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(1).RenderControl(__w)
            __w.Write(vbCrLf & "    " & vbCrLf & "    ")
            parameterContainer.Controls(2).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(3).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(4).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(5).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(6).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(7).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(8).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(9).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(10).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(11).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(12).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(13).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(14).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(15).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(16).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(17).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(18).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(19).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(20).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(21).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(22).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(23).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(24).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(25).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(26).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(27).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(28).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(29).RenderControl(__w)
            __w.Write(vbCrLf & "      ")
            parameterContainer.Controls(30).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(31).RenderControl(__w)
            __w.Write(vbCrLf & "    ")
            parameterContainer.Controls(32).RenderControl(__w)
            __w.Write(vbCrLf & "     ")
            parameterContainer.Controls(33).RenderControl(__w)
            __w.Write(vbCrLf)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As labresult_resultdelivery_aspx)
            __ctrl.Title = ""
            __ctrl.MasterPageFile = "~/LabResult/LabResultHome.master"
            Me.InitializeCulture()
            Me.AddContentTemplate("Masterhead", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent1)))
            Me.AddContentTemplate("DoctorContentPlaceHolder", New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControlContent2)))
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1380224489
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
