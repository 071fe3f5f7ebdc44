Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class indent_departmentissuemarking_aspx
        Inherits Global.Indent_DepartmentIssueMarking

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Indent/DepartmentIssueMarking.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/Indent/DepartmentIssueMarking.aspx"
                dependencies(1) = "~/Indent/DepartmentIssueMarking.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim result As HtmlTitle
            Dim title As New HtmlTitle()
            result = title
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim result As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            result = link
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim result As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            result = link
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim result As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../css/NSStyle.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            result = link
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim result As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            result = link
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim result As HtmlLink
            Dim link As New HtmlLink()
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            link.Href = "../Img/favicon.ico"
            result = link
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim result As HtmlHead
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim title As HtmlTitle = __BuildControl__control2()
            Dim link1, link2, link3, link4, link5 As HtmlLink
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(title)
            link1 = __BuildControl__control3()
            parser.AddParsedSubObject(link1)
            link2 = __BuildControl__control4()
            parser.AddParsedSubObject(link2)
            link3 = __BuildControl__control5()
            parser.AddParsedSubObject(link3)
            link4 = __BuildControl__control6()
            parser.AddParsedSubObject(link4)
            link5 = __BuildControl__control7()
            parser.AddParsedSubObject(link5)
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderHead1))
            result = head
            Return result
        End Function

        Private Sub __RenderHead1(__w As HtmlTextWriter, parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            __w.Write(vbCrLf & "    <script src=""http://ajax.googleapis.com/ajax/libs/jquery/1.8.3/jquery.min.js"" type=""text/javascript""></script>" & vbCrLf & "    ")
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 349, True)
            parameterContainer.Controls(4).RenderControl(__w)
            __w.Write(vbCrLf & "           <script type=""text/javascript"" src=""../jqueryui/js/jquery.dataTables.js""></script>" & vbCrLf & "   " & vbCrLf & "    " & vbCrLf & "    " & vbCrLf & "    ")
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 349, 7496, True)
            __w.Write(System.Web.HttpUtility.JavaScriptStringEncode(Request("Module")))
            Me.WriteUTF8ResourceString(__w, 7845, 2944, True)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim result As ScriptManager
            Dim manager As New ScriptManager()
            ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            result = manager
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divNormalMessage"">" & vbCrLf & "                        Processing.. Please Wait..." & vbCrLf & "                    </div>" & vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim result As UpdateProgress
            Dim progress As New UpdateProgress()
            divLoadMessage = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control8))
            progress.ID = "divLoadMessage"
            result = progress
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhdnKitName() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hdnKitName = hidden
            hidden.TemplateControl = Me
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnKitName"
            result = hidden
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblSearchFilter() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim span As New HtmlGenericControl("span")
            lblSearchFilter = span
            span.TemplateControl = Me
            span.ID = "lblSearchFilter"
            DirectCast(span, IAttributeAccessor).SetAttribute("class", "HospAddress")
            DirectCast(span, IAttributeAccessor).SetAttribute("style", "cursor: pointer; text-align: right; font-size: medium")
            Dim parser As IParserAccessor = span
            parser.AddParsedSubObject(New LiteralControl("Search"))
            result = span
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnInnerClose() As Button
            Dim result As Button
            Dim button As New Button()
            btnInnerClose = button
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "btnInnerClose"
            button.Text = "X"
            button.OnClientClick = "hide();"
            DirectCast(button, IAttributeAccessor).SetAttribute("Style", "border-radius: 30px; font-size: small; width: 20px; height: 21px; cursor: pointer; padding-left: 3px")
            button.BackColor = System.Drawing.Color.FromArgb(51, 51, 51)
            button.ForeColor = System.Drawing.Color.White
            AddHandler button.Click, AddressOf btnInnerClose_Click
            result = button
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("th")
            cell.TemplateControl = Me
            DirectCast(cell, IAttributeAccessor).SetAttribute("style", "text-align: left;")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                             Kit Name" & vbCrLf & "                                            "))
            AddHandler cell.DataBinding, AddressOf __DataBinding__control11
            result = cell
            Return result
        End Function

        Public Sub __DataBinding__control11(sender As Object, e As EventArgs)
            Dim cell As HtmlTableCell = CType(sender, HtmlTableCell)
            cell.Visible = CBool(IIf(hdnKitName.Value = "Y", True, False))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(__ctrl As Control)
            Dim cell As HtmlTableCell
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10789, 1135, True))
            cell = __BuildControl__control11()
            parser.AddParsedSubObject(cell)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11924, 497, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                <tr onclick=""PopupDetails(this);"">" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(2, vbCrLf & "                                        ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control13
            result = literal
            Return result
        End Function

        Public Sub __DataBinding__control13(sender As Object, e As EventArgs)
            Dim item As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(literal.BindingContainer, RepeaterItem)
            literal.SetDataBoundString(0, Convert.ToString(item.ItemIndex + 1, CultureInfo.CurrentCulture))
            literal.SetDataBoundString(1, Convert.ToString(item.DataItem("IssueNo"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim hidden As New HtmlInputHidden()
            hidden.TemplateControl = Me
            hidden.ID = "hidReqNo"
            DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler hidden.DataBinding, AddressOf __DataBinding__control14
            result = hidden
            Return result
        End Function

        Public Sub __DataBinding__control14(sender As Object, e As EventArgs)
            Dim item As RepeaterItem
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("ReqNo"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(2, vbCrLf & "                                    </td>" & vbCrLf & "                                     ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control15
            result = literal
            Return result
        End Function

        Public Sub __DataBinding__control15(sender As Object, e As EventArgs)
            Dim item As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(literal.BindingContainer, RepeaterItem)
            literal.SetDataBoundString(0, Convert.ToString(item.DataItem("IssueDate"), CultureInfo.CurrentCulture))
            literal.SetDataBoundString(1, Convert.ToString(item.DataItem("Clinic"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(2, 1)
            literal.SetStaticString(0, vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control17
            result = literal
            Return result
        End Function

        Public Sub __DataBinding__control17(sender As Object, e As EventArgs)
            Dim item As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(literal.BindingContainer, RepeaterItem)
            literal.SetDataBoundString(0, Convert.ToString(item.DataItem("KIT_NAME"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As HtmlTableCell
            Dim result As HtmlTableCell
            Dim cell As New HtmlTableCell("td")
            cell.TemplateControl = Me
            DirectCast(cell, IAttributeAccessor).SetAttribute("style", "text-align: left;")
            Dim literal As DataBoundLiteralControl = __BuildControl__control17()
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(literal)
            AddHandler cell.DataBinding, AddressOf __DataBinding__control16
            result = cell
            Return result
        End Function

        Public Sub __DataBinding__control16(sender As Object, e As EventArgs)
            Dim cell As HtmlTableCell = CType(sender, HtmlTableCell)
            cell.Visible = CBool(IIf(hdnKitName.Value = "Y", True, False))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            Dim literal As New DataBoundLiteralControl(3, 2)
            literal.TemplateControl = Me
            literal.SetStaticString(0, vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(1, vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""text-align: left;"">" & vbCrLf & "                                        ")
            literal.SetStaticString(2, vbCrLf & "                                    </td>" & vbCrLf & "                                </tr>" & vbCrLf & "                            ")
            AddHandler literal.DataBinding, AddressOf __DataBinding__control18
            result = literal
            Return result
        End Function

        Public Sub __DataBinding__control18(sender As Object, e As EventArgs)
            Dim item As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            item = CType(literal.BindingContainer, RepeaterItem)
            literal.SetDataBoundString(0, Convert.ToString(item.DataItem("outlet"), CultureInfo.CurrentCulture))
            literal.SetDataBoundString(1, Convert.ToString(item.DataItem("ReceivedBy"), CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control12(__ctrl As Control)
            Dim firstLiteral As DataBoundLiteralControl = __BuildControl__control13()
            Dim hidden As HtmlInputHidden
            Dim secondLiteral As DataBoundLiteralControl
            Dim kitCell As HtmlTableCell
            Dim lastLiteral As DataBoundLiteralControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(firstLiteral)
            hidden = __BuildControl__control14()
            parser.AddParsedSubObject(hidden)
            secondLiteral = __BuildControl__control15()
            parser.AddParsedSubObject(secondLiteral)
            kitCell = __BuildControl__control16()
            parser.AddParsedSubObject(kitCell)
            lastLiteral = __BuildControl__control18()
            parser.AddParsedSubObject(lastLiteral)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control19(__ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRptItemDetails() As Repeater
            Dim result As Repeater
            Dim repeater As New Repeater()
            RptItemDetails = repeater
            repeater.TemplateControl = Me
            repeater.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control10))
            repeater.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control12))
            repeater.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control19))
            repeater.ID = "RptItemDetails"
            result = repeater
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDiv_Table_Detl() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim div As New HtmlGenericControl("div")
            Div_Table_Detl = div
            div.TemplateControl = Me
            div.ID = "Div_Table_Detl"
            DirectCast(div, IAttributeAccessor).SetAttribute("style", "display: none; width: 100%;  overflow: hidden; box-sizing: border-box; border: 1px solid lightgray;")
            Dim parser As IParserAccessor = div
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <iframe id=""LoadChild"" style=""width: 100%; height: 100%; overflow: hidden; border: none;""></iframe>" & vbCrLf & "                    "))
            result = div
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlsrchValues() As HiddenField
            Dim result As HiddenField
            Dim field As New HiddenField()
            srchValues = field
            field.TemplateControl = Me
            field.ID = "srchValues"
            result = field
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlsrchCriterias() As HiddenField
            Dim result As HiddenField
            Dim field As New HiddenField()
            srchCriterias = field
            field.TemplateControl = Me
            field.ID = "srchCriterias"
            result = field
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnSearch() As Button
            Dim result As Button
            Dim button As New Button()
            btnSearch = button
            button.TemplateControl = Me
            button.ApplyStyleSheetSkin(Me)
            button.ID = "btnSearch"
            result = button
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(__ctrl As Control)
            Dim kitNameField As HtmlInputHidden
            Dim searchFilter As HtmlGenericControl
            Dim closeButton As Button
            Dim itemRepeater As Repeater
            Dim detailDiv As HtmlGenericControl
            Dim valuesField, criteriasField As HiddenField
            Dim searchButton As Button
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12421, 639, True))
            kitNameField = __BuildControlhdnKitName()
            parser.AddParsedSubObject(kitNameField)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13060, 584, True))
            searchFilter = __BuildControllblSearchFilter()
            parser.AddParsedSubObject(searchFilter)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13644, 1514, True))
            closeButton = __BuildControlbtnInnerClose()
            parser.AddParsedSubObject(closeButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15158, 352, True))
            itemRepeater = __BuildControlRptItemDetails()
            parser.AddParsedSubObject(itemRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                    <div class=""Clear"">" & vbCrLf & "                    </div>" & vbCrLf & "                    " & vbCrLf & "                    "))
            detailDiv = __BuildControlDiv_Table_Detl()
            parser.AddParsedSubObject(detailDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   " & vbCrLf & "                    "))
            valuesField = __BuildControlsrchValues()
            parser.AddParsedSubObject(valuesField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            criteriasField = __BuildControlsrchCriterias()
            parser.AddParsedSubObject(criteriasField)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <span style=""display: none"">" & vbCrLf & "                        "))
            searchButton = __BuildControlbtnSearch()
            parser.AddParsedSubObject(searchButton)
            parser.AddParsedSubObject(New LiteralControl("</span>" & vbCrLf & "                "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim result As UpdatePanel
            Dim panel As New UpdatePanel()
            UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control9))
            panel.ID = "UpdatePanel1"
            If TypeOf CObj(panel) Is IAttributeAccessor Then DirectCast(CObj(panel), IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; box-sizing: border-box; border: 1px solid lightgray")
            result = panel
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlBtnSave() As Button
            Dim result As Button
            Dim button As New Button()
            BtnSave = button
            button.ApplyStyleSheetSkin(Me)
            button.ID = "BtnSave"
            button.Text = " Save "
            button.CssClass = "NewButton"
            DirectCast(button, IAttributeAccessor).SetAttribute("Style", "padding: 5px; height: 37px; width: 100px; display: none;")
            button.TabIndex = 4S
            result = button
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim result As HtmlForm
            Dim form As New HtmlForm()
            form1 = form
            form.ID = "form1"
            Dim manager As ScriptManager
            Dim progress As UpdateProgress
            Dim panel As UpdatePanel
            Dim saveButton As Button
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            manager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(manager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""SummaryDiv"" style=""width: 100%; margin-top: 38px; box-sizing: border-box;padding:3px;"">" & vbCrLf & "            "))
            progress = __BuildControldivLoadMessage()
            parser.AddParsedSubObject(progress)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "            </div>" & vbCrLf & "            "))
            panel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "         <div style=""position: fixed; bottom: -4px; left: 0px; width: 100%; padding: 10px; height: 26px;display:none;""" & vbCrLf & "                        class=""ToolDiv"">" & vbCrLf & "                        "))
            saveButton = __BuildControlBtnSave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "    "))
            result = form
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As indent_departmentissuemarking_aspx)
            InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<body>" & vbCrLf & "    "))
            form = __BuildControlform1()
            parser.AddParsedSubObject(form)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "  " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1629958389
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
