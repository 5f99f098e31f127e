Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class ip_iplistdetail_aspx
    Inherits Global.IP_IPListDetail
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/IP/IPListDetail.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/IP/IPListDetail.aspx"
            dependencies(1) = "~/IP/IPListDetail.aspx.vb"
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
        Return New HtmlTitle()
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlMeta
        Dim meta As New HtmlMeta()
        meta.Content = "width=device-width, initial-scale=1.0, maximum-scale=1.0, user-scalable=0"
        meta.Name = "viewport"
        Return meta
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        CType(link, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
        link.Href = "../Img/favicon.ico"
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/FDStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/LaundryStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery-DT-pagination.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/NSStyle.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = __BuildControl__control3()
        Dim meta As HtmlMeta
        Dim favicon, fdStyle, emrStyle, jqueryUiStyle, laundryStyle, paginationStyle, nsStyle As HtmlLink
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        meta = __BuildControl__control4()
        parser.AddParsedSubObject(meta)
        favicon = __BuildControl__control5()
        parser.AddParsedSubObject(favicon)
        fdStyle = __BuildControl__control6()
        parser.AddParsedSubObject(fdStyle)
        emrStyle = __BuildControl__control7()
        parser.AddParsedSubObject(emrStyle)
        jqueryUiStyle = __BuildControl__control8()
        parser.AddParsedSubObject(jqueryUiStyle)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 266, True))
        laundryStyle = __BuildControl__control9()
        parser.AddParsedSubObject(laundryStyle)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <script type=""text/javascript"" src=""../jqueryui/js/date.js""></script>" & vbCrLf & "    <script src=""../jqueryui/js/jquery.datetimepicker.js"" type=""text/javascript""></script>" & vbCrLf & "    "))
        paginationStyle = __BuildControl__control10()
        parser.AddParsedSubObject(paginationStyle)
        nsStyle = __BuildControl__control11()
        parser.AddParsedSubObject(nsStyle)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(266, 7442, True))
        Return head
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""divLoadStatus"">" & vbCrLf & "                        Processing.. Please Wait...</div>" & vbCrLf & "                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdateProgess1() As UpdateProgress
        Dim progress As New UpdateProgress()
        UpdateProgess1 = progress
        progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control12))
        progress.ID = "UpdateProgess1"
        Return progress
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7708, 2231, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                        <tr class=""IpDetails"">" & vbCrLf & "                                            <td width=""3%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    ")
        literal.SetStaticString(1, vbCrLf & "                                                </label>" & vbCrLf & "                                                ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control16
        Return literal
    End Function

    Public Sub __DataBind__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(literal.BindingContainer, RepeaterItem)
        literal.SetDataBoundString(0, Convert.ToString(item.DataItem("SlNo"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidAdmDate"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control17
        Return hidden
    End Function

    Public Sub __DataBinding__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
        hidden.Value = Convert.ToString(item.DataItem("ipd_date"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidDoctorCode"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control18
        Return hidden
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
        hidden.Value = Convert.ToString(item.DataItem("do_code"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidIpNo"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control19
        Return hidden
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
        hidden.Value = Convert.ToString(item.DataItem("IP_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidPtNo"
        AddHandler hidden.DataBinding, AddressOf __DataBinding__control20
        Return hidden
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim item As RepeaterItem = CType(hidden.BindingContainer, RepeaterItem)
        hidden.Value = Convert.ToString(item.DataItem("PT_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(13, 12)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""5%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    ")
        literal.SetStaticString(1, vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""10%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    <span style=""font-weight: bold;"">" & vbCrLf & "                                                        ")
        literal.SetStaticString(2, "</span>" & vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""10%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    <span style=""font-weight: bold;"">" & vbCrLf & "                                                        ")
        literal.SetStaticString(3, "</span>" & vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""10%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    <span style=""color: Red;"">" & vbCrLf & "                                                        ")
        literal.SetStaticString(4, "</span>Y <span style=""color: Red;"">" & vbCrLf & "                                                            ")
        literal.SetStaticString(5, "</span>M <span style=""color: Red;"">" & vbCrLf & "                                                                ")
        literal.SetStaticString(6, "</span>D / <span style=""color: Blue;"">" & vbCrLf & "                                                                    ")
        literal.SetStaticString(7, "</span>" & vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""10%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    ")
        literal.SetStaticString(8, vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""10%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    ")
        literal.SetStaticString(9, vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""15%"">" & vbCrLf & "                                                <label>" & vbCrLf & "                                                    ")
        literal.SetStaticString(10, vbCrLf & "                                                </label>" & vbCrLf & "                                            </td>                                     " & vbCrLf & "                                            <td width=""2%"" align=""left""  style=""text-align: center;"" class=""btnclass"">" & vbCrLf & "                                                ")
        literal.SetStaticString(11, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td width=""2%"" align=""left"" style=""text-align: center;"" class=""btnclass"">" & vbCrLf & "                                                ")
        literal.SetStaticString(12, vbCrLf & "                                            </td>  " & vbCrLf & "                                        </tr>" & vbCrLf & "                                    ")
        AddHandler literal.DataBinding, AddressOf __DataBind__control21
        Return literal
    End Function

    Public Sub __DataBind__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim item As RepeaterItem = CType(literal.BindingContainer, RepeaterItem)
        literal.SetDataBoundString(0, Convert.ToString(item.DataItem("ipd_date"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(1, Convert.ToString(item.DataItem("PT_NO"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(2, Convert.ToString(item.DataItem("PTC_PTNAME"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(3, Convert.ToString(item.DataItem("PTN_YEARAGE"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(4, Convert.ToString(item.DataItem("PTN_MONTHAGE"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(5, Convert.ToString(item.DataItem("PTN_DAYAGE"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(6, Convert.ToString(item.DataItem("PTC_SEX"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(7, Convert.ToString(item.DataItem("bdc_no"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(8, Convert.ToString(item.DataItem("DOC_NAME"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(9, Convert.ToString(item.DataItem("RSC_DESC"), CultureInfo.CurrentCulture))
        literal.SetDataBoundString(10, "<img id='btnEdit' src='../img/Edit.png' CssClass ='btnclass'  alt='' title ='Edit Bill' />")
        literal.SetDataBoundString(11, "<img id='btnremove' src='../Img/Clear.png' CssClass ='btnclass'  alt='' title ='Cancel Bill' />")
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control15(ByVal __ctrl As Control)
        Dim rowStart As DataBoundLiteralControl = __BuildControl__control16()
        Dim hidAdmDate, hidDoctorCode, hidIpNo, hidPtNo As HtmlInputHidden
        Dim rowRest As DataBoundLiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(rowStart)
        hidAdmDate = __BuildControl__control17()
        parser.AddParsedSubObject(hidAdmDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidDoctorCode = __BuildControl__control18()
        parser.AddParsedSubObject(hidDoctorCode)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidIpNo = __BuildControl__control19()
        parser.AddParsedSubObject(hidIpNo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        hidPtNo = __BuildControl__control20()
        parser.AddParsedSubObject(hidPtNo)
        rowRest = __BuildControl__control21()
        parser.AddParsedSubObject(rowRest)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </table>" & vbCrLf & "                                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptIPList() As Repeater
        Dim rpt As New Repeater()
        rptIPList = rpt
        rpt.TemplateControl = Me
        rpt.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control14))
        rpt.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control15))
        rpt.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control22))
        rpt.ID = "rptIPList"
        Return rpt
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As Control)
        Dim rpt As Repeater
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9939, 455, True))
        rpt = __BuildControlrptIPList()
        parser.AddParsedSubObject(rpt)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                        </div>" & vbCrLf & "                    </div>" & vbCrLf & "                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanelIPList() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanelIPList = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control13))
        panel.ID = "UpdatePanelIPList"
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim manager As ScriptManager
        Dim progress As UpdateProgress
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div style=""width: 80%;"">" & vbCrLf & "        " & vbCrLf & "        <div>" & vbCrLf & "            "))
        manager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(manager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        progress = __BuildControlUpdateProgess1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        panel = __BuildControlUpdatePanelIPList()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        <div id=""CallingPage"" style=""display: none"">" & vbCrLf & "            <iframe id=""CallingPageDiv1"" style=""width: 700px; height: 600px; border: 0px; display: none"">" & vbCrLf & "            </iframe>" & vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As ip_iplistdetail_aspx)
        InitializeCulture()
        Dim head As HtmlHead
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = __BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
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
        Return 387162426
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
