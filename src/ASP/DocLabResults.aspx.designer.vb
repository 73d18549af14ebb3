Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class emr_doclabresults_aspx
    Inherits Global.EMR_DocLabResults
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/EMR/DocLabResults.aspx"
        If Not emr_doclabresults_aspx.__initialized Then
            emr_doclabresults_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/EMR/DocLabResults.aspx"
            dependencies(1) = "~/EMR/DocLabResults.aspx.vb"
            emr_doclabresults_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            emr_doclabresults_aspx.__initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim control As New ScriptManager()
        ScriptManager1 = control
        control.ID = "ScriptManager1"
        control.EnablePartialRendering = True
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 8px"">" & vbCrLf & "                Working...Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlupdateProgress1() As UpdateProgress
        Dim control As New UpdateProgress()
        updateProgress1 = control
        control.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control2))
        control.ID = "updateProgress1"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblTitle() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblTitle = control
        control.TemplateControl = Me
        control.ID = "lblTitle"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Investigation Favourites for Panel Display" & vbCrLf & "                    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtDoctor() As HtmlInputText
        Dim control As New HtmlInputText()
        txtDoctor = control
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.Name = "txtDoctor"
        CType(control, IAttributeAccessor).SetAttribute("class", "Mandatory")
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Choose Doctor Name")
        control.ID = "txtDoctor"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidDoctor() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidDoctor = control
        control.ID = "hidDoctor"
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtProcedure() As HtmlInputText
        Dim control As New HtmlInputText()
        txtProcedure = control
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.Name = "txtProcedure"
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Search Procedure")
        control.ID = "txtProcedure"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidProcedureCode() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidProcedureCode = control
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hidProcedureCode"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnSearch() As HtmlInputSubmit
        Dim control As New HtmlInputSubmit()
        btnSearch = control
        CType(control, IAttributeAccessor).SetAttribute("type", "submit")
        control.ID = "btnSearch"
        CType(control, IAttributeAccessor).SetAttribute("accesskey", "R")
        control.Value = "Search[Alt+R]"
        CType(control, IAttributeAccessor).SetAttribute("title", "Search")
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 107px; margin-left: 50px; height: 28px;")
        CType(control, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnViewFavourites() As HtmlInputButton
        Dim control As New HtmlInputButton()
        btnViewFavourites = control
        CType(control, IAttributeAccessor).SetAttribute("type", "button")
        control.ID = "btnViewFavourites"
        control.Value = "View Dr. Favourites"
        CType(control, IAttributeAccessor).SetAttribute("title", "View Selected Doctor favourites")
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 120px; margin-left: -16px;" & vbCrLf & "                                        height: 28px;")
        CType(control, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidFav() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidFav = control
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hidFav"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidHeight() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidHeight = control
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hidHeight"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlSubHd() As HtmlGenericControl
        Dim control As New HtmlGenericControl("div")
        SubHd = control
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("class", "subHeader")
        control.ID = "SubHd"
        Dim doctorText As HtmlInputText
        Dim doctorHidden As HtmlInputHidden
        Dim procedureText As HtmlInputText
        Dim procedureHidden As HtmlInputHidden
        Dim searchButton As HtmlInputSubmit
        Dim favouritesButton As HtmlInputButton
        Dim favouriteHidden, heightHidden As HtmlInputHidden
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 369, True))
        doctorText = Me.__BuildControltxtDoctor()
        parser.AddParsedSubObject(doctorText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        doctorHidden = Me.__BuildControlhidDoctor()
        parser.AddParsedSubObject(doctorHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(369, 301, True))
        procedureText = Me.__BuildControltxtProcedure()
        parser.AddParsedSubObject(procedureText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        procedureHidden = Me.__BuildControlhidProcedureCode()
        parser.AddParsedSubObject(procedureHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td width=""5%"">" & vbCrLf & "                                    "))
        searchButton = Me.__BuildControlbtnSearch()
        parser.AddParsedSubObject(searchButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td width=""13%"">" & vbCrLf & "                                    "))
        favouritesButton = Me.__BuildControlbtnViewFavourites()
        parser.AddParsedSubObject(favouritesButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        favouriteHidden = Me.__BuildControlhidFav()
        parser.AddParsedSubObject(favouriteHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        heightHidden = Me.__BuildControlhidHeight()
        parser.AddParsedSubObject(heightHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control4(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "TableHead"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control5(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "TableData FS11"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control6(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control7(ByVal __ctrl As PagerSettings)
        __ctrl.Position = PagerPosition.Bottom
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As Label
        Dim control As New Label()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblSlno"
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control11
        Return control
    End Function

    Public Sub __DataBinding__control11(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = System.Convert.ToString(container.DataItem("SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim serialLabel As Label
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        serialLabel = Me.__BuildControl__control11()
        parser.AddParsedSubObject(serialLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control9() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10), Nothing)
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "Sl#"
        field.HeaderStyle.Width = New Unit(1, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As Label
        Dim control As New Label()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblProcedure"
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control14
        Return control
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As Label = CType(sender, Label)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Text = System.Convert.ToString(IIf(IsDBNull(container.DataItem("PDC_DESC")), "", container.DataItem("PDC_DESC")), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        control.ID = "hidProcedureCode"
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control15
        Return control
    End Function

    Public Sub __DataBinding__control15(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Value = System.Convert.ToString(container.DataItem("pd_Code"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control13(ByVal __ctrl As Control)
        Dim procedureLabel As Label
        Dim procedureHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        procedureLabel = Me.__BuildControl__control14()
        parser.AddParsedSubObject(procedureLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        procedureHidden = Me.__BuildControl__control15()
        parser.AddParsedSubObject(procedureHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control12() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control13), Nothing)
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "Procedure Name"
        field.HeaderStyle.Width = New Unit(15, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlInputText
        Dim control As New HtmlInputText()
        control.TemplateControl = Me
        control.ID = "txtSortOrder"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        CType(control, IAttributeAccessor).SetAttribute("onkeypress", "return numericOnly(event);")
        control.Name = "txtSortOrder"
        CType(control, IAttributeAccessor).SetAttribute("style", "height: auto;" & vbCrLf & "                                                width: 25px")
        control.MaxLength = 3
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control18
        Return control
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Value = System.Convert.ToString(container.DataItem("DLN_ORDER"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control17(ByVal __ctrl As Control)
        Dim sortOrderText As HtmlInputText
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        sortOrderText = Me.__BuildControl__control18()
        parser.AddParsedSubObject(sortOrderText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control17), Nothing)
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Center
        field.HeaderStyle.CssClass = "AlgRgh"
        field.HeaderText = "Sort Order"
        field.HeaderStyle.Width = New Unit(1, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control20(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            <input type=""checkbox"" id=""chkAll"" /><label for=""chkAll"" style=""margin-left: 3px;" & vbCrLf & "                                                cursor: pointer;"">Favourite</label>"))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlInputCheckBox
        Dim control As New HtmlInputCheckBox()
        control.TemplateControl = Me
        control.ID = "chkMark"
        CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control22
        Return control
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Checked = CBool(IIf(container.DataItem("Favourite") = "Y", "True", "False"))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnPrevValue"
        AddHandler control.DataBinding, AddressOf Me.__DataBinding__control23
        Return control
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim container As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, IDataItemContainer)
        target.Value = System.Convert.ToString(container.DataItem("Favourite"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control21(ByVal __ctrl As Control)
        Dim markCheckBox As HtmlInputCheckBox
        Dim previousHidden As HtmlInputHidden
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        markCheckBox = Me.__BuildControl__control22()
        parser.AddParsedSubObject(markCheckBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        previousHidden = Me.__BuildControl__control23()
        parser.AddParsedSubObject(previousHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As TemplateField
        Dim field As New TemplateField()
        field.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control21), Nothing)
        field.HeaderText = "Favourite"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderStyle.Width = New Unit(5, UnitType.Percentage)
        Return field
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As DataControlFieldCollection)
        Dim serialField As TemplateField = Me.__BuildControl__control9()
        __ctrl.Add(serialField)
        Dim procedureField As TemplateField = Me.__BuildControl__control12()
        __ctrl.Add(procedureField)
        Dim sortOrderField As TemplateField = Me.__BuildControl__control16()
        __ctrl.Add(sortOrderField)
        Dim favouriteField As TemplateField = Me.__BuildControl__control19()
        __ctrl.Add(favouriteField)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlgrdProcedure() As GridView
        Dim control As New GridView()
        grdProcedure = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "grdProcedure"
        control.AllowPaging = True
        control.PagerSettings.Mode = PagerButtons.NumericFirstLast
        control.PageSize = 14
        control.CssClass = "TableData FS11 TableDataHover"
        control.ShowHeaderWhenEmpty = True
        control.BorderWidth = New Unit(0, UnitType.Pixel)
        control.Width = New Unit(100, UnitType.Percentage)
        control.AutoGenerateColumns = False
        control.CellSpacing = 0
        control.CellPadding = 2
        control.BorderStyle = BorderStyle.None
        Me.__BuildControl__control4(control.HeaderStyle)
        Me.__BuildControl__control5(control.RowStyle)
        Me.__BuildControl__control6(control.PagerStyle)
        Me.__BuildControl__control7(control.PagerSettings)
        Me.__BuildControl__control8(control.Columns)
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDivLeftSelection() As HtmlGenericControl
        Dim control As New HtmlGenericControl("div")
        DivLeftSelection = control
        control.TemplateControl = Me
        control.ID = "DivLeftSelection"
        CType(control, IAttributeAccessor).SetAttribute("style", "overflow: hidden; margin-top: 2px;float:none;" & vbCrLf & "                        height: 490px; width: 99.8%;")
        CType(control, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
        Dim procedureGrid As GridView
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                        <div id=""divMedicine"" style=""box-sizing: border-box; width: 100%; height: 95%; padding: 0px;" & vbCrLf & "                            margin-top: -1px;"">" & vbCrLf & "                            "))
        procedureGrid = Me.__BuildControlgrdProcedure()
        parser.AddParsedSubObject(procedureGrid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCopyDocFrom() As HtmlInputText
        Dim control As New HtmlInputText()
        txtCopyDocFrom = control
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.Name = "txtCopyDocFrom"
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Choose Doctor Name")
        control.ID = "txtCopyDocFrom"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 98%; margin-left: 5px;")
        CType(control, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidCopyDocFrom() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidCopyDocFrom = control
        control.ID = "hidCopyDocFrom"
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControltxtCopyDocTo() As HtmlInputText
        Dim control As New HtmlInputText()
        txtCopyDocTo = control
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.Name = "txtCopyDocTo"
        CType(control, IAttributeAccessor).SetAttribute("class", "Mandatory ")
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Choose Doctor Name")
        control.ID = "txtCopyDocTo"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 91%; margin-left: 5px;")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlhidCopyDocTo() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        hidCopyDocTo = control
        control.ID = "hidCopyDocTo"
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtTrnsfer() As Button
        Dim control As New Button()
        btTrnsfer = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "btTrnsfer"
        control.CssClass = "NewButton"
        CType(control, IAttributeAccessor).SetAttribute("Style", "margin-top: 10px; left: 7%;" & vbCrLf & "                                        margin-bottom: 10px;")
        control.Text = "Transfer Favourites"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControldivCopy() As HtmlGenericControl
        Dim control As New HtmlGenericControl("div")
        divCopy = control
        control.TemplateControl = Me
        control.ID = "divCopy"
        CType(control, IAttributeAccessor).SetAttribute("style", "height: 118px; color: #0e0e0e; margin-top: 0px; background-color: #F3F3F3;")
        control.Visible = False
        CType(control, IAttributeAccessor).SetAttribute("class", "LGBorder LGShadow")
        Dim fromText As HtmlInputText
        Dim fromHidden As HtmlInputHidden
        Dim toText As HtmlInputText
        Dim toHidden As HtmlInputHidden
        Dim transferButton As Button
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(670, 633, True))
        fromText = Me.__BuildControltxtCopyDocFrom()
        parser.AddParsedSubObject(fromText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        fromHidden = Me.__BuildControlhidCopyDocFrom()
        parser.AddParsedSubObject(fromHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1303, 320, True))
        toText = Me.__BuildControltxtCopyDocTo()
        parser.AddParsedSubObject(toText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
        toHidden = Me.__BuildControlhidCopyDocTo()
        parser.AddParsedSubObject(toHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        transferButton = Me.__BuildControlbtTrnsfer()
        parser.AddParsedSubObject(transferButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlSpFavMsg() As HtmlGenericControl
        Dim control As New HtmlGenericControl("span")
        SpFavMsg = control
        control.TemplateControl = Me
        control.ID = "SpFavMsg"
        CType(control, IAttributeAccessor).SetAttribute("style", "margin-left: 16px; color: Red;")
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlSpSaveFavMsg() As HtmlGenericControl
        Dim control As New HtmlGenericControl("span")
        SpSaveFavMsg = control
        control.TemplateControl = Me
        control.ID = "SpSaveFavMsg"
        CType(control, IAttributeAccessor).SetAttribute("style", "margin-left: 34%; color: rgb(6, 54, 82)")
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtCopy() As Button
        Dim control As New Button()
        btCopy = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "btCopy"
        control.CssClass = "NewButton"
        control.ToolTip = "Copy Favourites from One Doctor to Another"
        control.Text = "Copy Doctor Favourite"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtSave() As Button
        Dim control As New Button()
        btSave = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "btSave"
        control.ToolTip = "Save Favourites"
        CType(control, IAttributeAccessor).SetAttribute("Style", "width: 107px; height: 28px;")
        control.CssClass = "NewButton"
        control.Text = "Save[Alt+S]"
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlbtnCancel() As HtmlButton
        Dim control As New HtmlButton()
        btnCancel = control
        control.TemplateControl = Me
        control.ID = "btnCancel"
        CType(control, IAttributeAccessor).SetAttribute("accesskey", "C")
        CType(control, IAttributeAccessor).SetAttribute("title", "Clear")
        CType(control, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 107px; height: 28px;")
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Clear[Alt+C]"))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control3(ByVal __ctrl As Control)
        Dim titleLabel, subHeader, leftSelection, copyPanel, favouriteMessage, saveMessage As HtmlGenericControl
        Dim copyButton, saveButton As Button
        Dim cancelButton As HtmlButton
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1623, 385, True))
        titleLabel = Me.__BuildControllblTitle()
        parser.AddParsedSubObject(titleLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            " & vbCrLf & "            <div id=""SummaryDiv"" style=""height: 537px; width: 99.2%; padding: 3px; margin-top: 37px"">" & vbCrLf & "                " & vbCrLf & "                <div id=""MedTsable"" class=""InnTsable"">" & vbCrLf & "                    "))
        subHeader = Me.__BuildControlSubHd()
        parser.AddParsedSubObject(subHeader)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        leftSelection = Me.__BuildControlDivLeftSelection()
        parser.AddParsedSubObject(leftSelection)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        copyPanel = Me.__BuildControldivCopy()
        parser.AddParsedSubObject(copyPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        favouriteMessage = Me.__BuildControlSpFavMsg()
        parser.AddParsedSubObject(favouriteMessage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <b>"))
        saveMessage = Me.__BuildControlSpSaveFavMsg()
        parser.AddParsedSubObject(saveMessage)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2008, 271, True))
        copyButton = Me.__BuildControlbtCopy()
        parser.AddParsedSubObject(copyButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        saveButton = Me.__BuildControlbtSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        cancelButton = Me.__BuildControlbtnCancel()
        parser.AddParsedSubObject(cancelButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <button id=""btnClose"" accesskey=""O"" class=""NewButton"" title=""Close window"" style=""width: 107px;" & vbCrLf & "                    height: 28px;"">" & vbCrLf & "                    Close[Alt+O]</button>" & vbCrLf & "            </div>" & vbCrLf & "        "))
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSearch"
        Return trigger
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btSave"
        Return trigger
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnCancel"
        Return trigger
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControl__control24(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim searchTrigger As AsyncPostBackTrigger = Me.__BuildControl__control25()
        __ctrl.Add(searchTrigger)
        Dim saveTrigger As AsyncPostBackTrigger = Me.__BuildControl__control26()
        __ctrl.Add(saveTrigger)
        Dim cancelTrigger As AsyncPostBackTrigger = Me.__BuildControl__control27()
        __ctrl.Add(cancelTrigger)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager2() As UpdatePanel
        Dim control As New UpdatePanel()
        ScriptManager2 = control
        control.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control3))
        control.ID = "ScriptManager2"
        control.UpdateMode = UpdatePanelUpdateMode.Conditional
        Me.__BuildControl__control24(control.Triggers)
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlDocMedFavForm() As HtmlForm
        Dim control As New HtmlForm()
        DocMedFavForm = control
        control.ID = "DocMedFavForm"
        Dim scriptManager As ScriptManager
        Dim progress As UpdateProgress
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        scriptManager = Me.__BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        progress = Me.__BuildControlupdateProgress1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        panel = Me.__BuildControlScriptManager2()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return control
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As emr_doclabresults_aspx)
        Me.InitializeCulture()
        Dim form As HtmlForm = Me.__BuildControlDocMedFavForm()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(form)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control1))
    End Sub

    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 2279, 11127, True)
        __w.Write(grdProcedure.ClientID)
        Me.WriteUTF8ResourceString(__w, 13406, 5201, True)
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(emr_doclabresults_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(emr_doclabresults_aspx.__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return 542220300
    End Function

    <DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
