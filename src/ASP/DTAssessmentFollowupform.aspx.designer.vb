Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class dietary_dtassessmentfollowupform_aspx
        Inherits Global.Dietary_DTAssessmentFollowupform

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Dietary/DTAssessmentFollowupform.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Dietary/DTAssessmentFollowupform.aspx"
                dependencies(1) = "~/Dietary/DTAssessmentFollowupform.aspx.vb"
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl("Diet Booking"))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/NSStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../css/EMRStyle.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ctrl.Href = "../CSS/jquery.datetimepicker.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim title As HtmlTitle = Me.__BuildControl__control2()
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(title)
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return ctrl
        End Function

        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 528, True)
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 528, 1427, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("CallFrom")))
            __w.Write("' == ""DTDietbooking"" && '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("Module")))
            Me.WriteUTF8ResourceString(__w, 1955, 2736, True)
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
            __w.Write("' != '') {" & vbCrLf & vbCrLf & "                    VstIpNo = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitNo")))
            __w.Write("';" & vbCrLf & "                    VstDate = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("VisitDate")))
            __w.Write("';" & vbCrLf & "                    OpIp = ""OP"";" & vbCrLf & "                }" & vbCrLf & "                else {" & vbCrLf & vbCrLf & "                    VstIpNo = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("IpNo")))
            __w.Write("';" & vbCrLf & "                    VstDate = '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("AdmitDate")))
            __w.Write("';" & vbCrLf & "                    OpIp = ""IP"";" & vbCrLf & "                }" & vbCrLf & "                var url= '../Dietary/DTPrintPreview.aspx?Page=DTASSESSMENTFULLUPFORM&type=' + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("type")))
            __w.Write("' + '&Pt_No=' + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("pt_no")))
            __w.Write("' + '&VisitNo=' + VstIpNo + '&VisitDate=' + VstDate + '&DoCode=' + '")
            __w.Write(HttpUtility.JavaScriptStringEncode(Request("DoCode")))
            Me.WriteUTF8ResourceString(__w, 4691, 6478, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHidden2() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            Hidden2 = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "Hidden2"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim ctrl As ScriptManager = New ScriptManager()
            ScriptManager1 = ctrl
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDivRightCloseButton() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            DivRightCloseButton = ctrl
            ctrl.ID = "DivRightCloseButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "position: absolute; top: 0px; right: 4px; width: 15px; height: 20px; border-bottom-color: white; border-bottom-width: 1px; background-color: rgb(211, 71, 27);")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <img src=""../Img/whiteclose.png"" id=""btnDialogClose"" style=""margin-left: -3px;"" title=""Close"" />" & vbCrLf & "        "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldiv_EntryBlock() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            div_EntryBlock = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "div_EntryBlock"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllbldate() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            lbldate = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lbldate"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtdate() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtdate = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdate"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxt_Proteinreqt() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txt_Proteinreqt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txt_Proteinreqt"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width:50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            ctrl.MaxLength = 6
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "0.00")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxt_TEE() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txt_TEE = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txt_TEE"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "0.00")
            ctrl.MaxLength = 6
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHeight() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtHeight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHeight"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "0.00")
            ctrl.MaxLength = 6
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtweight() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtweight = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtweight"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "0.00")
            ctrl.MaxLength = 6
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtBMI() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtBMI = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtBMI"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "jumpFocusToNext")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "0.00")
            ctrl.MaxLength = 8
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtdatetime() As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtdatetime = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtdatetime"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory clsDictList jumpFocusToNext clsNPOStatus")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "14")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "font-family: Arial, Helvetica, sans-serif; margin-right: 5px; width: 50%;")
            CType(ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDietPrescribed() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            txtDietPrescribed = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtDietPrescribed"
            ctrl.Rows = 3
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "100")
            ctrl.ID = "txtDietPrescribed"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; height: 21px; max-height: 32px; max-width: 91%; resize: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDietIntake() As HtmlTextArea
            Dim ctrl As HtmlTextArea = New HtmlTextArea()
            txtDietIntake = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "txtDietIntake"
            ctrl.Rows = 3
            CType(ctrl, IAttributeAccessor).SetAttribute("maxlength", "100")
            ctrl.ID = "txtDietIntake"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50%; height: 32px; max-height: 21px; max-width: 91%; resize: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "Mandatory")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhiddfcslno() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hiddfcslno = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hiddfcslno"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11169, 1408, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As DataBoundLiteralControl
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(7, 6)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=''>" & vbCrLf & "                                    ")
            ctrl.SetStaticString(1, vbCrLf & "                                </td>" & vbCrLf & "                                <td class=''>" & vbCrLf & "                                    ")
            ctrl.SetStaticString(2, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""padding-left: 2.5%; white-space: initial;"">" & vbCrLf & "                                    ")
            ctrl.SetStaticString(3, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""white-space: initial; padding-left:1%"">" & vbCrLf & "                                    ")
            ctrl.SetStaticString(4, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""padding-left:5%;"">" & vbCrLf & "                                    ")
            ctrl.SetStaticString(5, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""padding-left:3%"">" & vbCrLf & "                                    ")
            ctrl.SetStaticString(6, vbCrLf & "                                    ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control11
            Return ctrl
        End Function

        Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, System.Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(IIf(Eval("DFD_DATETIME") = "01/01/8000 23:59:59", "", Format(Eval("DFD_DATETIME"), "dd/MM/yyyy hh:mm tt")), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, HttpUtility.HtmlEncode(System.Convert.ToString(container.DataItem("DFC_DIETPRESC"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(3, HttpUtility.HtmlEncode(System.Convert.ToString(container.DataItem("DFC_DIETINTAKE"), CultureInfo.CurrentCulture)))
            target.SetDataBoundString(4, System.Convert.ToString(container.DataItem("DFN_PROTREQ"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(5, System.Convert.ToString(container.DataItem("DFN_TEE"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnheight"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control12
            Return ctrl
        End Function

        Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(If(Not IsDBNull(container.DataItem("DFN_HEIGHT")), container.DataItem("DFN_HEIGHT"), ""), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnweight"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control13
            Return ctrl
        End Function

        Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(If(Not IsDBNull(container.DataItem("DFN_WEIGHT")), container.DataItem("DFN_WEIGHT"), ""), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnbmi"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control14
            Return ctrl
        End Function

        Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(If(Not IsDBNull(container.DataItem("DFN_BMI")), container.DataItem("DFN_BMI"), ""), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidslno"
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control15
            Return ctrl
        End Function

        Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
            Dim container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
            target.Value = System.Convert.ToString(If(Not IsDBNull(container.DataItem("DFC_SLNO")), container.DataItem("DFC_SLNO"), ""), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim literal As DataBoundLiteralControl = Me.__BuildControl__control11()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(literal)
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            parser.AddParsedSubObject(Me.__BuildControl__control13())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </tbody></table>" & vbCrLf & "                        "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptrDietEntryTable() As Repeater
            Dim ctrl As Repeater = New Repeater()
            RptrDietEntryTable = ctrl
            ctrl.TemplateControl = Me
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control16))
            ctrl.ID = "RptrDietEntryTable"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlGoBack() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            GoBack = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "GoBack"
            ctrl.Value = "Back"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("onclick", "DisplayNewEntryView()")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px; display: none;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "26")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnPrint() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnPrint = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnPrint"
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "p")
            ctrl.Value = "Print[Alt+P]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "26")
            ctrl.Visible = False
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSave() As Button
            Dim ctrl As Button = New Button()
            btSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btSave"
            ctrl.Text = "Save[Alt + S]"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 30px; width: 100px; top: 0px; left: 0px;")
            ctrl.TabIndex = 27
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnCancel = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "CanceButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "c")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "btnCancel"
            ctrl.Value = "Clear[Alt+C]"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "28")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCloseButton() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            CloseButton = ctrl
            ctrl.TemplateControl = Me
            ctrl.Name = "CloseButton"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(ctrl, IAttributeAccessor).SetAttribute("accesskey", "o")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.ID = "CloseButton"
            ctrl.Value = " Close[Alt+O] "
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 5px; height: 30px; width: 100px;")
            CType(ctrl, IAttributeAccessor).SetAttribute("tabindex", "28")
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12577, 293, True))
            parser.AddParsedSubObject(Me.__BuildControldiv_EntryBlock())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12870, 389, True))
            parser.AddParsedSubObject(Me.__BuildControllbldate())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            parser.AddParsedSubObject(Me.__BuildControltxtdate())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13259, 348, True))
            parser.AddParsedSubObject(Me.__BuildControltxt_Proteinreqt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13607, 342, True))
            parser.AddParsedSubObject(Me.__BuildControltxt_TEE())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13949, 454, True))
            parser.AddParsedSubObject(Me.__BuildControltxtHeight())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14403, 408, True))
            parser.AddParsedSubObject(Me.__BuildControltxtweight())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14811, 408, True))
            parser.AddParsedSubObject(Me.__BuildControltxtBMI())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15219, 467, True))
            parser.AddParsedSubObject(Me.__BuildControltxtdatetime())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15686, 413, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDietPrescribed())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16099, 418, True))
            parser.AddParsedSubObject(Me.__BuildControltxtDietIntake())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            parser.AddParsedSubObject(Me.__BuildControlhiddfcslno())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16517, 326, True))
            parser.AddParsedSubObject(Me.__BuildControlRptrDietEntryTable())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16843, 302, True))
            parser.AddParsedSubObject(Me.__BuildControlGoBack())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtnPrint())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtSave())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlbtnCancel())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            parser.AddParsedSubObject(Me.__BuildControlCloseButton())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                   " & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            ctrl.ID = "UpdatePanel1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDietBooking() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            DietBooking = ctrl
            ctrl.ID = "DietBooking"
            Dim parser As IParserAccessor = CType(ctrl, IParserAccessor)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17145, 293, True))
            parser.AddParsedSubObject(Me.__BuildControlHidden2())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlDivRightCloseButton())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div class=""TitleDisplay"">" & vbCrLf & "            DIET FOLLOW UP FORM" & vbCrLf & "        </div>" & vbCrLf & "        "))
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As dietary_dtassessmentfollowupform_aspx)
            Me.InitializeCulture()
            Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlDietBooking())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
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
            Return 936949642
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
