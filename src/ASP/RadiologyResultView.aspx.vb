' Builds and renders a page for searching patient orders: a search panel of patient and status
' filters, hidden until code shows it, and a paged grid of result rows inside an AJAX update
' panel. FrameworkInitialize points the page at a shared string resource, then __BuildControlTree
' assembles the form from builder methods. Each builder creates one control, assigns it to the
' base-class field of the same name and returns it to its parent. The search button's ServerClick
' is registered as an async trigger, so a search refreshes only the grid region. Grid rows fill
' hidden fields in data-binding handlers that read the current row with Eval. The page is written
' by __Render__control1, which interleaves resource text with the encoded From request value
' before rendering the form.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
''' <summary>
''' Page type served for the result view; it takes its page logic from EMR_RadiologyResultView, and
''' IRequiresSessionState makes the runtime load read-write session state for each request.
''' </summary>
Public Class emr_radiologyresultview_aspx
    Inherits Global.EMR_RadiologyResultView
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Set by the first constructed instance; later instances in the same application domain reuse
    ''' the two shared objects below instead of building them again.
    ''' </summary>
    Private Shared __initialized As Boolean
    ''' <summary>
    ''' Holds the page's string resource; literal blocks in the tree and in the render method are
    ''' slices of it chosen by offset and length, so those numbers only hold for this exact
    ''' resource.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Wrapped form of the markup and code file paths, added to every request in
    ''' FrameworkInitialize so the runtime records the page as depending on both files.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Sets the page's virtual path on every instance; the shared setup after it runs only while
    ''' the flag is still False.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/EMR/RadiologyResultView.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' New String(1) declares an upper bound of 1, so the array holds exactly the two paths
            ' assigned next.
            Dim dependencies As String() = New String(1) {}
            dependencies(0) = "~/EMR/RadiologyResultView.aspx"
            dependencies(1) = "~/EMR/RadiologyResultView.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            ' The flag is set last, after both shared objects exist, so a later instance never
            ' sees the flag set with either object still empty.
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' False means handlers named like Page_Load are not bound automatically by name; any page
    ''' events the base class needs must be wired explicitly there.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Creates the script manager; the form adds it before the progress indicator and the update
    ''' panel, which both need a ScriptManager on the page to work.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim control As New ScriptManager()
        ' Assigns the base-class field so code-behind can reach the control; every named builder
        ' below does the same before setting properties.
        ScriptManager1 = control
        control.ID = "ScriptManager1"
        Return control
    End Function

    ''' <summary>
    ''' Fills the progress template with static loading markup only, so the template needs no data
    ''' binding.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divLoadStatus"" style=""top: 40px"">" & vbCrLf & "                Working...Please Wait...</div>" & vbCrLf & "        "))
    End Sub

    ''' <summary>
    ''' The progress indicator names no associated panel, so it appears during an async postback
    ''' from any update panel on the page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlupdateProgress1() As UpdateProgress
        Dim control As New UpdateProgress()
        updateProgress1 = control
        ' The template is built on demand from __BuildControl__control2 when the control
        ' instantiates it, not when this builder runs.
        control.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        control.ID = "updateProgress1"
        Return control
    End Function

    ''' <summary>
    ''' Label for the patient number box; the form is not a naming container, so the input's client
    ''' ID stays txtPatientID and the for attribute matches it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblFortxtPatientID() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblFortxtPatientID = control
        ' Attributes set through IAttributeAccessor are written out as given when the control
        ' renders.
        CType(control, IAttributeAccessor).SetAttribute("for", "txtPatientID")
        control.ID = "lblFortxtPatientID"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Patient #" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Patient number input. MaxLength only writes a maxlength attribute, so the browser stops
    ''' typing at 10 characters, but the server does not shorten a longer posted value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientID() As HtmlInputText
        Dim control As New HtmlInputText()
        txtPatientID = control
        control.Name = "txtPatientID"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPatientID"
        control.MaxLength = 10
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 200px")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Patient#")
        ' Tab indexes run 1 to 8 over the search fields in reading order, with the search button
        ' last at 8 even though it sits right after the gender list in the markup.
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "1")
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblForPatientName() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblForPatientName = control
        CType(control, IAttributeAccessor).SetAttribute("for", "txtPatientName")
        control.ID = "lblForPatientName"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Patient Name" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Patient name input, built like the patient number box but wider and with a 60 character
    ''' browser limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPatientName() As HtmlInputText
        Dim control As New HtmlInputText()
        txtPatientName = control
        control.Name = "txtPatientName"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtPatientName"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 320px;")
        control.MaxLength = 60
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Patient Name")
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "2")
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblFortxtMobileNo() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblFortxtMobileNo = control
        CType(control, IAttributeAccessor).SetAttribute("for", "txtMobileNo")
        control.ID = "lblFortxtMobileNo"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Mobile No" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Mobile number input with a 12 character browser limit and tab index 3.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMobileNo() As HtmlInputText
        Dim control As New HtmlInputText()
        txtMobileNo = control
        control.Name = "txtMobileNo"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtMobileNo"
        control.MaxLength = 12
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 200px")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Mobile No")
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "3")
        Return control
    End Function

    ''' <summary>
    ''' Label tied to the gender drop-down by its ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblForGender() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblForGender = control
        CType(control, IAttributeAccessor).SetAttribute("for", "ddnGender")
        control.ID = "lblForGender"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Gender" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Blank first gender option, preselected, so an untouched list posts an empty value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Selected = True
        item.Text = ""
        item.Value = ""
        Return item
    End Function

    ''' <summary>
    ''' Only the Value, M here, is posted back; the Text is what the user sees.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Selected = False
        item.Text = "Male"
        item.Value = "M"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Selected = False
        item.Text = "Female"
        item.Value = "F"
        Return item
    End Function

    ''' <summary>
    ''' Adds the three gender options in display order; the blank option must stay first to remain
    ''' the default choice.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control3(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control4()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control5()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control6()
        __ctrl.Add(item3)
    End Sub

    ''' <summary>
    ''' Gender list. The stylesheet theme skin is applied before ID and TabIndex are set, so these
    ''' explicit values override any matching skin settings.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddnGender() As DropDownList
        Dim control As New DropDownList()
        ddnGender = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "ddnGender"
        ' 4S is a Short literal, the type TabIndex takes.
        control.TabIndex = 4S
        __BuildControl__control3(control.Items)
        Return control
    End Function

    ''' <summary>
    ''' Search button rendered as an HTML button of type submit; the update panel trigger below
    ''' listens for its ServerClick event.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSearch() As HtmlButton
        Dim control As New HtmlButton()
        btnSearch = control
        CType(control, IAttributeAccessor).SetAttribute("type", "submit")
        control.ID = "btnSearch"
        CType(control, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 65px;" & vbCrLf & "                                                margin-left: 5px; font-size: 14px; margin-bottom: 10px; margin-top: 1px;")
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "8")
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Search"))
        Return control
    End Function

    ''' <summary>
    ''' Label tied to the nationality box by its ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblForNationality() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblForNationality = control
        CType(control, IAttributeAccessor).SetAttribute("for", "txtNationality")
        control.ID = "lblForNationality"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Nationality" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Nationality input: no MaxLength, and the browser's autocomplete suggestions are turned off
    ''' through a plain attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtNationality() As HtmlInputText
        Dim control As New HtmlInputText()
        txtNationality = control
        control.Name = "txtNationality"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtNationality"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 200px")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Nationality")
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "5")
        Return control
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllblDoctor() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblDoctor = control
        CType(control, IAttributeAccessor).SetAttribute("for", "txtDoctor")
        control.ID = "lblDoctor"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Doctor Name" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Doctor name input, wider than the other boxes, with autocomplete off and no length limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtDoctor() As HtmlInputText
        Dim control As New HtmlInputText()
        txtDoctor = control
        control.Name = "txtDoctor"
        CType(control, IAttributeAccessor).SetAttribute("type", "text")
        control.ID = "txtDoctor"
        CType(control, IAttributeAccessor).SetAttribute("style", "width: 320px")
        CType(control, IAttributeAccessor).SetAttribute("placeholder", "Doctor Name")
        CType(control, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(control, IAttributeAccessor).SetAttribute("tabindex", "6")
        Return control
    End Function

    ''' <summary>
    ''' Label tied to the status drop-down by its ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControllblStatus() As HtmlGenericControl
        Dim control As New HtmlGenericControl("label")
        lblStatus = control
        CType(control, IAttributeAccessor).SetAttribute("for", "ddnStatus")
        control.ID = "lblStatus"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                Status" & vbCrLf & "                                            "))
        Return control
    End Function

    ''' <summary>
    ''' Default status option; its empty value is what posts back when no status is chosen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Selected = True
        item.Text = "--Select--"
        item.Value = ""
        Return item
    End Function

    ''' <summary>
    ''' The status items after the default set no Selected flag, so --Select-- stays the only
    ''' preselected option; each posts its two-letter value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Cancelled"
        item.Value = "CA"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Completed"
        item.Value = "CM"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Discontinued"
        item.Value = "DC"
        Return item
    End Function

    ''' <summary>
    ''' The comma belongs to the display text only; the posted value is ER.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Error,Not Found"
        item.Value = "ER"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "On Hold"
        item.Value = "HD"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Replaced"
        item.Value = "RP"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "In Process, Unspecified"
        item.Value = "IP"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "In Process, Scheduled"
        item.Value = "SC"
        Return item
    End Function

    ''' <summary>
    ''' The shown text and the posted code differ in letters here: choosing Reported posts FR.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As ListItem
        Dim item As New ListItem()
        item.Enabled = True
        item.Text = "Reported"
        item.Value = "FR"
        Return item
    End Function

    ''' <summary>
    ''' Adds the ten status options; the order of these calls is the order shown in the list.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As ListItemCollection)
        Dim item1 As ListItem = __BuildControl__control8()
        __ctrl.Add(item1)
        Dim item2 As ListItem = __BuildControl__control9()
        __ctrl.Add(item2)
        Dim item3 As ListItem = __BuildControl__control10()
        __ctrl.Add(item3)
        Dim item4 As ListItem = __BuildControl__control11()
        __ctrl.Add(item4)
        Dim item5 As ListItem = __BuildControl__control12()
        __ctrl.Add(item5)
        Dim item6 As ListItem = __BuildControl__control13()
        __ctrl.Add(item6)
        Dim item7 As ListItem = __BuildControl__control14()
        __ctrl.Add(item7)
        Dim item8 As ListItem = __BuildControl__control15()
        __ctrl.Add(item8)
        Dim item9 As ListItem = __BuildControl__control16()
        __ctrl.Add(item9)
        Dim item10 As ListItem = __BuildControl__control17()
        __ctrl.Add(item10)
    End Sub

    ''' <summary>
    ''' Status list, 210 pixels wide and tab index 7; as with the gender list, the skin is applied
    ''' before the explicit settings.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddnStatus() As DropDownList
        Dim control As New DropDownList()
        ddnStatus = control
        control.ApplyStyleSheetSkin(Me)
        control.ID = "ddnStatus"
        control.Width = New Unit(210.0, UnitType.Pixel)
        control.TabIndex = 7S
        __BuildControl__control7(control.Items)
        Return control
    End Function

    ''' <summary>
    ''' Search panel div. With Visible False the server writes nothing for the div, its inputs or
    ''' the search button until code sets it visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlAppSearch() As HtmlGenericControl
        Dim control As New HtmlGenericControl("div")
        AppSearch = control
        control.ID = "AppSearch"
        ' The inline display style only takes effect once the div is made visible.
        CType(control, IAttributeAccessor).SetAttribute("style", "display: block")
        control.Visible = False
        Dim parser As IParserAccessor = control
        ' Static markup slice of 603 characters from offset 0; the next slice starts at 603, and
        ' each later slice starts where the one before ended (603 + 554 = 1157, 1157 + 402 = 1559,
        ' and so on).
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 603, True))
        ' Children are added in document order: each label, a whitespace literal, its input, then
        ' literal markup that closes the current cell and opens the next.
        Dim patientIdLabel As HtmlGenericControl = __BuildControllblFortxtPatientID()
        parser.AddParsedSubObject(patientIdLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim patientIdText As HtmlInputText = __BuildControltxtPatientID()
        parser.AddParsedSubObject(patientIdText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td colspan=""1"" nowrap=""nowrap"" class=""style1"">" & vbCrLf & "                                            "))
        Dim patientNameLabel As HtmlGenericControl = __BuildControllblForPatientName()
        parser.AddParsedSubObject(patientNameLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim patientNameText As HtmlInputText = __BuildControltxtPatientName()
        parser.AddParsedSubObject(patientNameText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td width=""6%"" align=""right"" nowrap=""nowrap"" class=""style1"">" & vbCrLf & "                                            "))
        Dim mobileLabel As HtmlGenericControl = __BuildControllblFortxtMobileNo()
        parser.AddParsedSubObject(mobileLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim mobileText As HtmlInputText = __BuildControltxtMobileNo()
        parser.AddParsedSubObject(mobileText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td align=""left"" nowrap=""nowrap"" class=""style1"">" & vbCrLf & "                                            "))
        Dim genderLabel As HtmlGenericControl = __BuildControllblForGender()
        parser.AddParsedSubObject(genderLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim genderList As DropDownList = __BuildControlddnGender()
        parser.AddParsedSubObject(genderList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td rowspan=""3"">" & vbCrLf & "                                            "))
        ' The button sits in a cell spanning three rows, between the gender field and the
        ' nationality field.
        Dim searchButton As HtmlButton = __BuildControlbtnSearch()
        parser.AddParsedSubObject(searchButton)
        ' Resource slice covering offsets 603 to 1157 (554 characters), placed between the button
        ' and the nationality label.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(603, 554, True))
        Dim nationalityLabel As HtmlGenericControl = __BuildControllblForNationality()
        parser.AddParsedSubObject(nationalityLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim nationalityText As HtmlInputText = __BuildControltxtNationality()
        parser.AddParsedSubObject(nationalityText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td nowrap=""nowrap"" class=""style2"" style=""text-align: right;"">" & vbCrLf & "                                            "))
        Dim doctorLabel As HtmlGenericControl = __BuildControllblDoctor()
        parser.AddParsedSubObject(doctorLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim doctorText As HtmlInputText = __BuildControltxtDoctor()
        parser.AddParsedSubObject(doctorText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td nowrap=""nowrap"" align=""right"">" & vbCrLf & "                                            "))
        Dim statusLabel As HtmlGenericControl = __BuildControllblStatus()
        parser.AddParsedSubObject(statusLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim statusList As DropDownList = __BuildControlddnStatus()
        parser.AddParsedSubObject(statusList)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </table>" & vbCrLf & "                            </div>" & vbCrLf & "                        "))
        Return control
    End Function

    ''' <summary>
    ''' Alternating rows get class even and ordinary rows odd, so the first data row (index 0)
    ''' renders as odd and the second as even.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control19(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "even"
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "odd"
    End Sub

    ''' <summary>
    ''' An empty CssClass writes no class attribute on the header row.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control21(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = ""
    End Sub

    ''' <summary>
    ''' The pager shows numbered page links plus First and Last, at both the top and the bottom of
    ''' the grid; with 100 rows per page, 250 rows give three pages of 100, 100 and 50.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control22(ByVal __ctrl As PagerSettings)
        __ctrl.Mode = PagerButtons.NumericFirstLast
        __ctrl.FirstPageText = "First"
        __ctrl.NextPageText = "Next"
        __ctrl.PreviousPageText = "Prev."
        __ctrl.LastPageText = "Last"
        __ctrl.Position = PagerPosition.TopAndBottom
    End Sub

    ''' <summary>
    ''' CSS class for both pager rows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    ''' <summary>
    ''' Serial number label in the first column's template; TemplateControl points at this page so
    ''' the data-binding handler below can run.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As Label
        Dim control As New Label()
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "lblSlno"
        AddHandler control.DataBinding, AddressOf __DataBinding__control27
        Return control
    End Function

    ''' <summary>
    ''' Shows a one-based row number. BindingContainer is the grid row, and DataItemIndex is its
    ''' position in the whole data source, not on the current page: the first row of page 2 has
    ''' index 100 and shows 101.
    ''' </summary>
    Public Sub __DataBinding__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As Label = CType(sender, Label)
        Dim container As IDataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Text = Convert.ToString(container.DataItemIndex + 1, CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Hidden field that writes the row's MSG_DATE into the row markup; the hidden fields after it
    ''' follow the same pattern, one data column each.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnMSG_DATE"
        AddHandler control.DataBinding, AddressOf __DataBinding__control28
        Return control
    End Function

    ''' <summary>
    ''' Me.Eval reads the named column from the item currently being bound, so this only works
    ''' during the grid's data binding. Convert.ToString turns a database null into an empty string,
    ''' so the field renders empty instead of failing.
    ''' </summary>
    Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("MSG_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control29() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnREQ_STATUS"
        AddHandler control.DataBinding, AddressOf __DataBinding__control29
        Return control
    End Function

    ''' <summary>
    ''' REQ_STATUS of the row, converted the same way as the other hidden fields.
    ''' </summary>
    Public Sub __DataBinding__control29(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("REQ_STATUS"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnVSC_SLNO"
        AddHandler control.DataBinding, AddressOf __DataBinding__control30
        Return control
    End Function

    ''' <summary>
    ''' VSC_SLNO of the row, empty when the column holds a database null.
    ''' </summary>
    Public Sub __DataBinding__control30(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("VSC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnADM_DATE"
        CType(control, IAttributeAccessor).SetAttribute("dataformatstring", "{0:dd/MM/yyyy hh:mm tt}")
        AddHandler control.DataBinding, AddressOf __DataBinding__control31
        Return control
    End Function

    ''' <summary>
    ''' A date value converts with the current culture's general pattern, short date plus long time,
    ''' because no format is passed to Convert.ToString.
    ''' </summary>
    Public Sub __DataBinding__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("ADM_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnIP_NO"
        AddHandler control.DataBinding, AddressOf __DataBinding__control32
        Return control
    End Function

    ''' <summary>
    ''' IP_NO of the row, converted with the current culture.
    ''' </summary>
    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("IP_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnPD_CODE"
        AddHandler control.DataBinding, AddressOf __DataBinding__control33
        Return control
    End Function

    ''' <summary>
    ''' PD_CODE of the row, converted with the current culture.
    ''' </summary>
    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("PD_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnDOC_NAME"
        AddHandler control.DataBinding, AddressOf __DataBinding__control34
        Return control
    End Function

    ''' <summary>
    ''' DOC_NAME of the row, converted with the current culture.
    ''' </summary>
    Public Sub __DataBinding__control34(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("DOC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnptno"
        AddHandler control.DataBinding, AddressOf __DataBinding__control35
        Return control
    End Function

    ''' <summary>
    ''' Reads PT_NO, the same column the Patient # bound column shows.
    ''' </summary>
    Public Sub __DataBinding__control35(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("PT_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control36() As HtmlInputHidden
        Dim control As New HtmlInputHidden()
        control.TemplateControl = Me
        CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
        control.ID = "hdnOrdno"
        AddHandler control.DataBinding, AddressOf __DataBinding__control36
        Return control
    End Function

    ''' <summary>
    ''' Reads ORD_NO, the same column the Order No bound column shows.
    ''' </summary>
    Public Sub __DataBinding__control36(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        target.Value = Convert.ToString(Me.Eval("ORD_NO"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds one row's Sl# cell: the serial label followed by nine hidden fields, separated by
    ''' whitespace literals. It runs once for each data row as the template is instantiated.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim serialLabel As Label = __BuildControl__control27()
        parser.AddParsedSubObject(serialLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim msgDateHidden As HtmlInputHidden = __BuildControl__control28()
        parser.AddParsedSubObject(msgDateHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim reqStatusHidden As HtmlInputHidden = __BuildControl__control29()
        parser.AddParsedSubObject(reqStatusHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim vscSlnoHidden As HtmlInputHidden = __BuildControl__control30()
        parser.AddParsedSubObject(vscSlnoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim admDateHidden As HtmlInputHidden = __BuildControl__control31()
        parser.AddParsedSubObject(admDateHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim ipNoHidden As HtmlInputHidden = __BuildControl__control32()
        parser.AddParsedSubObject(ipNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim pdCodeHidden As HtmlInputHidden = __BuildControl__control33()
        parser.AddParsedSubObject(pdCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim docNameHidden As HtmlInputHidden = __BuildControl__control34()
        parser.AddParsedSubObject(docNameHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
        Dim patientNoHidden As HtmlInputHidden = __BuildControl__control35()
        parser.AddParsedSubObject(patientNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                         "))
        Dim orderNoHidden As HtmlInputHidden = __BuildControl__control36()
        parser.AddParsedSubObject(orderNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
    End Sub

    ''' <summary>
    ''' First grid column. The bindable template gets no extraction method, so no values are read
    ''' back from its controls into edit or update parameters.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As TemplateField
        Dim field As New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control26), Nothing)
        field.HeaderText = "Sl#"
        Return field
    End Function

    ''' <summary>
    ''' Each bound column shows its DataField as text, HTML-encoded by default.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As BoundField
        Dim field As New BoundField()
        field.DataField = "ORD_NO"
        field.HeaderText = "Order No"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As BoundField
        Dim field As New BoundField()
        field.DataField = "PT_NO"
        field.HeaderText = "Patient #"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As BoundField
        Dim field As New BoundField()
        field.DataField = "PT_NAME"
        field.HeaderText = "Patient Name"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As BoundField
        Dim field As New BoundField()
        field.DataField = "PTC_HOSADD1"
        field.HeaderText = "Address"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control41() As BoundField
        Dim field As New BoundField()
        field.DataField = "PTC_MOBILE"
        field.HeaderText = "Mobile"
        Return field
    End Function

    ''' <summary>
    ''' hh is the 12-hour hour and tt the culture's AM/PM designator, with the day before the month;
    ''' a value at 14:05 shows its time as 02:05 followed by the afternoon designator.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control42() As BoundField
        Dim field As New BoundField()
        field.DataField = "REQ_DATE"
        field.HeaderText = "Request Date"
        field.DataFormatString = "{0:dd/MM/yyyy hh:mm tt}"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control43() As BoundField
        Dim field As New BoundField()
        field.DataField = "PDC_DESC"
        field.HeaderText = "Procedure"
        Return field
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As BoundField
        Dim field As New BoundField()
        field.DataField = "ORD_STATUS"
        field.HeaderText = "Status"
        Return field
    End Function

    ''' <summary>
    ''' Adds the nine columns in display order: the serial template first, then eight bound fields.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal __ctrl As DataControlFieldCollection)
        Dim serialField As TemplateField = __BuildControl__control25()
        __ctrl.Add(serialField)
        Dim orderNoField As BoundField = __BuildControl__control37()
        __ctrl.Add(orderNoField)
        Dim patientNoField As BoundField = __BuildControl__control38()
        __ctrl.Add(patientNoField)
        Dim patientNameField As BoundField = __BuildControl__control39()
        __ctrl.Add(patientNameField)
        Dim addressField As BoundField = __BuildControl__control40()
        __ctrl.Add(addressField)
        Dim mobileField As BoundField = __BuildControl__control41()
        __ctrl.Add(mobileField)
        Dim requestDateField As BoundField = __BuildControl__control42()
        __ctrl.Add(requestDateField)
        Dim procedureField As BoundField = __BuildControl__control43()
        __ctrl.Add(procedureField)
        Dim statusField As BoundField = __BuildControl__control44()
        __ctrl.Add(statusField)
    End Sub

    ''' <summary>
    ''' Results grid. Auto-generation is off, so only the columns added below appear; it pages 100
    ''' rows at a time and fills the full width of its container.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlGridView1() As GridView
        Dim control As New GridView()
        GridView1 = control
        control.TemplateControl = Me
        control.ApplyStyleSheetSkin(Me)
        control.ID = "GridView1"
        control.CssClass = "CommonTable dataTable"
        control.AutoGenerateColumns = False
        control.BorderStyle = BorderStyle.None
        control.CellSpacing = 0
        control.CellPadding = 4
        control.AllowPaging = True
        control.PageSize = 100
        control.GridLines = GridLines.None
        control.Width = New Unit(100.0, UnitType.Percentage)
        ' The style builders each receive the grid's existing style or settings object and change
        ' it in place; the columns are added last.
        __BuildControl__control19(control.AlternatingRowStyle)
        __BuildControl__control20(control.RowStyle)
        __BuildControl__control21(control.HeaderStyle)
        __BuildControl__control22(control.PagerSettings)
        __BuildControl__control23(control.PagerStyle)
        __BuildControl__control24(control.Columns)
        Return control
    End Function

    ''' <summary>
    ''' Content of the update panel: only the grid, so an async postback redraws just the grid and
    ''' not the search fields.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control18(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
        Dim grid As GridView = __BuildControlGridView1()
        parser.AddParsedSubObject(grid)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' The search button is outside the panel; without this trigger a click would post back the
    ''' whole page instead of refreshing only the panel.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control46() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSearch"
        ' ServerClick is the server-side click event of the HTML button.
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control45(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control46()
        __ctrl.Add(trigger)
    End Sub

    ''' <summary>
    ''' The content template is built on demand from __BuildControl__control18. UpdateMode keeps its
    ''' default, so the panel refreshes on every async postback, not only on its trigger.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlupdPanel1() As UpdatePanel
        Dim control As New UpdatePanel()
        updPanel1 = control
        control.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control18))
        control.ID = "updPanel1"
        __BuildControl__control45(control.Triggers)
        Return control
    End Function

    ''' <summary>
    ''' Form children in order: script manager, progress indicator, resource markup, search div,
    ''' resource markup, result panel, closing resource markup. The three slices continue the offset
    ''' chain at 1157, 1559 and 2411.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim control As New HtmlForm()
        form1 = control
        control.ID = "form1"
        Dim parser As IParserAccessor = control
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim scriptManager As ScriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim progress As UpdateProgress = __BuildControlupdateProgress1()
        parser.AddParsedSubObject(progress)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1157, 402, True))
        Dim searchPanel As HtmlGenericControl = __BuildControlAppSearch()
        parser.AddParsedSubObject(searchPanel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1559, 852, True))
        Dim resultPanel As UpdatePanel = __BuildControlupdPanel1()
        parser.AddParsedSubObject(resultPanel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2411, 579, True))
        Return control
    End Function

    ''' <summary>
    ''' Runs from FrameworkInitialize once the string resource pointer is set. InitializeCulture
    ''' runs first, so culture settings are in place before any control is built.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As emr_radiologyresultview_aspx)
        InitializeCulture()
        Dim form As HtmlForm = __BuildControlform1()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(form)
        ' The page renders through __Render__control1 instead of the default child rendering, so
        ' markup outside the form is written there.
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
    End Sub

    ''' <summary>
    ''' Writes the outer page as four resource slices running from offset 2990 to 18189, with the
    ''' From request value written between them three times, then the form, then the closing tags.
    ''' </summary>
    Private Sub __Render__control1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(__w, 2990, 4082, True)
        ' Request("From") takes the first match among query string, form, cookies and server
        ' variables; HtmlEncode escapes HTML special characters such as angle brackets and quotes
        ' before writing.
        __w.Write(Server.HtmlEncode(Request("From")))
        Me.WriteUTF8ResourceString(__w, 7072, 350, True)
        __w.Write(Server.HtmlEncode(Request("From")))
        Me.WriteUTF8ResourceString(__w, 7422, 3027, True)
        __w.Write(Server.HtmlEncode(Request("From")))
        Me.WriteUTF8ResourceString(__w, 10449, 7740, True)
        ' Controls(0) is the form, the only child that __BuildControlTree adds to the page.
        parameterContainer.Controls(0).RenderControl(__w)
        __w.Write(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Order matters: the base call comes first, then the resource pointer, because the tree
    ''' builders read literal markup from that resource. File dependencies are added next, and
    ''' ValidateInput last; it turns on request validation, so reading form or query values that
    ''' look like markup raises an error.
    ''' </summary>
    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        Request.ValidateInput()
    End Sub

    ''' <summary>
    ''' Returns a fixed constant that the framework uses as this page type's hash code.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -225630918
    End Function

    ''' <summary>
    ''' Hands the request to the base page, which runs the whole page life cycle.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
