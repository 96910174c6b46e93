Option Strict On
Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class theatre_pendingsurgeryreport_aspx
    Inherits Global.PendingSurgeryReport

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/Theatre/PendingSurgeryReport.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/Theatre/PendingSurgeryReport.aspx"
            dependencies(1) = "~/Theatre/PendingSurgeryReport.aspx.vb"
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

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("Pending Surgery Report"))
        Return title
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRStyle.css"
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../css/EMRPatientRecord.css"
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "../CSS/jquery-DT-pagination.css"
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlHead
        Dim head As New HtmlHead("head")
        Dim title As HtmlTitle = Me.__BuildControl__control3()
        Dim styleLink As HtmlLink
        Dim recordLink As HtmlLink
        Dim jqueryUiLink As HtmlLink
        Dim paginationLink As HtmlLink
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(title)
        styleLink = Me.__BuildControl__control4()
        parser.AddParsedSubObject(styleLink)
        recordLink = Me.__BuildControl__control5()
        parser.AddParsedSubObject(recordLink)
        jqueryUiLink = Me.__BuildControl__control6()
        parser.AddParsedSubObject(jqueryUiLink)
        paginationLink = Me.__BuildControl__control7()
        parser.AddParsedSubObject(paginationLink)
        head.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control2))
        Return head
    End Function

    Private Sub __Render__control2(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 512, True)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 512, 13954, True)
        __w.Write(grdBagStatus.ClientID)
        Me.WriteUTF8ResourceString(__w, 14466, 4450, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControldivPatientTitle() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        divPatientTitle = div
        DirectCast(div, IAttributeAccessor).SetAttribute("class", "TitleDisplay")
        div.ID = "divPatientTitle"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        Pending Surgery Report" & vbCrLf & "    "))
        Return div
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim manager As New ScriptManager()
        ScriptManager1 = manager
        manager.ID = "ScriptManager1"
        Return manager
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFdate() As HtmlInputText
        Dim input As New HtmlInputText()
        txtFdate = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtFdate"
        input.Name = "txtFDate"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 70px;" & vbCrLf & "                    margin-left: 5px;")
        DirectCast(input, IAttributeAccessor).SetAttribute("tabindex", "1")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "")
        DirectCast(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
        DirectCast(input, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtFdate','ddmmyyyy')")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTdate() As HtmlInputText
        Dim input As New HtmlInputText()
        txtTdate = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtTdate"
        input.Name = "txtTDate"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 70px;" & vbCrLf & "                    margin-left: 5px;")
        DirectCast(input, IAttributeAccessor).SetAttribute("tabindex", "2")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "")
        DirectCast(input, IAttributeAccessor).SetAttribute("autocomplete", "off")
        DirectCast(input, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtTdate','ddmmyyyy')")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnRptrSearch() As Button
        Dim button As New Button()
        btnRptrSearch = button
        button.TemplateControl = Me
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btnRptrSearch"
        button.CssClass = "NewButton"
        DirectCast(button, IAttributeAccessor).SetAttribute("Style", "cursor: pointer; margin-right: 18px; margin-top: -3px;")
        button.TabIndex = 21S
        button.Text = "Search"
        Return button
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As TableItemStyle)
        __ctrl.Height = New Unit(30.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
        __ctrl.Height = New Unit(25.0R, UnitType.Pixel)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
        __ctrl.Height = New Unit(27.0R, UnitType.Pixel)
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As DataBoundLiteralControl
        Dim literal As New DataBoundLiteralControl(2, 1)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                            ")
        literal.SetStaticString(1, vbCrLf & "                        ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control15
        Return literal
    End Function

    Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim literal As DataBoundLiteralControl = DirectCast(sender, DataBoundLiteralControl)
        Dim container As IDataItemContainer = DirectCast(literal.BindingContainer, IDataItemContainer)
        literal.SetDataBoundString(0, System.Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control15()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control14), Nothing)
        field.HeaderText = "No."
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As BoundField
        Dim field As New BoundField()
        field.DataField = "RQ_SURDATE"
        field.HeaderText = "Date"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As BoundField
        Dim field As New BoundField()
        field.DataField = "PT_NO"
        field.HeaderText = "Pat No"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control18(field.HeaderStyle)
        Me.__BuildControl__control19(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As BoundField
        Dim field As New BoundField()
        field.DataField = "PTC_PTNAME"
        field.HeaderText = "Pat Name"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control21(field.HeaderStyle)
        Me.__BuildControl__control22(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control25(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As BoundField
        Dim field As New BoundField()
        field.DataField = "ip_no"
        field.HeaderText = "IP No"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control24(field.HeaderStyle)
        Me.__BuildControl__control25(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control27(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control28(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control26() As BoundField
        Dim field As New BoundField()
        field.DataField = "PTN_YEARAGE"
        field.HeaderText = "Age"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control27(field.HeaderStyle)
        Me.__BuildControl__control28(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As BoundField
        Dim field As New BoundField()
        field.DataField = "PTC_SEX"
        field.HeaderText = "Gender"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control30(field.HeaderStyle)
        Me.__BuildControl__control31(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control33(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control34(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As BoundField
        Dim field As New BoundField()
        field.DataField = "STC_DESC"
        field.HeaderText = "Surgery Name"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control33(field.HeaderStyle)
        Me.__BuildControl__control34(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control37(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As BoundField
        Dim field As New BoundField()
        field.DataField = "ANC_DESC"
        field.HeaderText = "Anesthesia Type"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control36(field.HeaderStyle)
        Me.__BuildControl__control37(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control39(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control40(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As BoundField
        Dim field As New BoundField()
        field.DataField = "NSC_DESC"
        field.HeaderText = "Nurseing Station"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control39(field.HeaderStyle)
        Me.__BuildControl__control40(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal __ctrl As TableItemStyle)
        __ctrl.HorizontalAlign = HorizontalAlign.Left
        __ctrl.Wrap = False
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As BoundField
        Dim field As New BoundField()
        field.DataField = "BDC_NO"
        field.HeaderText = "Bed No"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        Me.__BuildControl__control42(field.HeaderStyle)
        Me.__BuildControl__control43(field.ItemStyle)
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As DataControlFieldCollection)
        Dim numberField As TemplateField = Me.__BuildControl__control13()
        __ctrl.Add(numberField)
        Dim dateField As BoundField = Me.__BuildControl__control16()
        __ctrl.Add(dateField)
        Dim patientNoField As BoundField = Me.__BuildControl__control17()
        __ctrl.Add(patientNoField)
        Dim patientNameField As BoundField = Me.__BuildControl__control20()
        __ctrl.Add(patientNameField)
        Dim ipNoField As BoundField = Me.__BuildControl__control23()
        __ctrl.Add(ipNoField)
        Dim ageField As BoundField = Me.__BuildControl__control26()
        __ctrl.Add(ageField)
        Dim genderField As BoundField = Me.__BuildControl__control29()
        __ctrl.Add(genderField)
        Dim surgeryField As BoundField = Me.__BuildControl__control32()
        __ctrl.Add(surgeryField)
        Dim anesthesiaField As BoundField = Me.__BuildControl__control35()
        __ctrl.Add(anesthesiaField)
        Dim stationField As BoundField = Me.__BuildControl__control38()
        __ctrl.Add(stationField)
        Dim bedField As BoundField = Me.__BuildControl__control41()
        __ctrl.Add(bedField)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlgrdBagStatus() As GridView
        Dim grid As New GridView()
        grdBagStatus = grid
        grid.TemplateControl = Me
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "grdBagStatus"
        grid.CssClass = "CommonTable dataTable grdPatient"
        grid.BorderStyle = BorderStyle.None
        grid.CellPadding = 4
        grid.GridLines = GridLines.None
        grid.Width = New Unit(100.0R, UnitType.Percentage)
        DirectCast(grid, IAttributeAccessor).SetAttribute("style", "display:block")
        grid.AutoGenerateColumns = False
        grid.Height = New Unit(98.0R, UnitType.Pixel)
        Me.__BuildControl__control9(grid.RowStyle)
        Me.__BuildControl__control10(grid.AlternatingRowStyle)
        Me.__BuildControl__control11(grid.HeaderStyle)
        Me.__BuildControl__control12(grid.Columns)
        Return grid
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim fromDate As HtmlInputText
        Dim toDate As HtmlInputText
        Dim searchButton As Button
        Dim grid As GridView
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18916, 632, True))
        fromDate = Me.__BuildControltxtFdate()
        parser.AddParsedSubObject(fromDate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19548, 459, True))
        toDate = Me.__BuildControltxtTdate()
        parser.AddParsedSubObject(toDate)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           </li>" & vbCrLf & "                         <li style=""margin-top: 9px; padding-left:10px"">   " & vbCrLf & "                         "))
        searchButton = Me.__BuildControlbtnRptrSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20007, 1893, True))
        grid = Me.__BuildControlgrdBagStatus()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21900, 601, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPDpanel() As UpdatePanel
        Dim panel As New UpdatePanel()
        UPDpanel = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
        panel.ID = "UPDpanel"
        Return panel
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim form As New HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim manager As ScriptManager
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        manager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(manager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <!-----Main Registration Divion Started--------->" & vbCrLf & "    <div id=""PRegistrationDiv"" class=""InnTable"" style=""width: 100%; height: 455px;"">" & vbCrLf & "        "))
        panel = Me.__BuildControlUPDpanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As theatre_pendingsurgeryreport_aspx)
        Me.InitializeCulture()
        Dim head As HtmlHead
        Dim titleDiv As HtmlGenericControl
        Dim form As HtmlForm
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = Me.__BuildControl__control2()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22501, 458, True))
        titleDiv = Me.__BuildControldivPatientTitle()
        parser.AddParsedSubObject(titleDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        form = Me.__BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1745062735
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
