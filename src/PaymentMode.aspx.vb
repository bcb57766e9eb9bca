' Builds and renders the payment-mode page as a fixed control tree on top of Billing_PaymentMode.
' The first instance caches the page's UTF-8 markup resource and its file dependencies in shared
' fields, and every instance reuses them. FrameworkInitialize points the page at that resource and
' builds the tree top-down through the __BuildControl methods. Each builder creates one control,
' assigns it to the inherited member of the same name and sets its attributes; container builders
' add children in a fixed order. Two render delegates, one for the head and one for the
' UpdatePanel content, write those children by index between slices of the resource. Child order,
' indexes and resource offsets must therefore change together.
Imports System.Runtime.CompilerServices
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' Page class for ~/Billing/PaymentMode.aspx. Every control it creates is stored in an
    ''' inherited member, and that member stays Nothing until the builder that assigns it has run.
    ''' For controls inside UpdatePanel1, this happens only when the panel instantiates its content
    ''' template.
    ''' </summary>
    <CompilerGlobalScope()>
    Public Class billing_paymentmode_aspx
        Inherits Global.Billing_PaymentMode

        ''' <summary>
        ''' Shared across all instances in the application domain. While it is False, the next
        ''' constructor performs the one-time caching of the resource and the dependencies.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Handle to the page's UTF-8 markup resource, read once. The render delegates copy slices
        ''' of it by offset and length instead of holding the markup as strings.
        ''' </summary>
        Private Shared __stringResource As Object

        ''' <summary>
        ''' Wrapped list of the files this page depends on. It is built once in the constructor and
        ''' attached to each instance in FrameworkInitialize.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Must be set before ReadStringResource and GetWrappedFileDependencies run, because
            ' both calls work from the page's virtual path.
            Me.AppRelativeVirtualPath = "~/Billing/PaymentMode.aspx"
            ' Only the first instance takes this branch. Every later instance reuses the shared
            ' resource and dependency list and goes straight to the timeout line.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' Two slots, indexes 0 and 1: the markup file and its code file. A change to
                ' either one invalidates the compiled page.
                Dim dependencies(1) As String
                dependencies(0) = "~/Billing/PaymentMode.aspx"
                dependencies(1) = "~/Billing/PaymentMode.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Set last, so an exception while reading the resource or the dependencies leaves
                ' the flag False and the next instance tries again.
                __initialized = True
            End If
            ' HttpServerUtility.ScriptTimeout is measured in seconds. This line sits outside the
            ' one-time block, so it runs on every construction and every request gets the same
            ' limit.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off wiring of Page_Load-style handlers by method name, so page
        ''' event handlers must be attached explicitly, for example with Handles clauses.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Empty title element with no children. Its text comes from Page.Title when that is set
        ''' before rendering.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Return New HtmlTitle()
        End Function

        ''' <summary>
        ''' Stylesheet link whose Href is relative to the page's folder, so ../css resolves from
        ''' ~/Billing to ~/css. The three link builders differ only in Href.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            link.Href = "../css/EMRStyle.css"
            ' HtmlLink exposes only Href as a typed property, so rel and type are added through
            ' IAttributeAccessor and rendered as plain attributes.
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            link.Href = "../css/EMRPatientRecord.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim link As HtmlLink = New HtmlLink()
            link.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Return link
        End Function

        ''' <summary>
        ''' Adds the title and then the three links. __RenderHead1 reads them back as Controls(0) to
        ''' Controls(3), so inserting or reordering a child here shifts every index there.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim head As HtmlHead = New HtmlHead("head")
            Me.Head1 = head
            head.ID = "Head1"
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            ' With a render delegate set, the head no longer renders its children in the default
            ' loop. Only what __RenderHead1 writes reaches the response.
            head.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return head
        End Function

        ''' <summary>
        ''' Writes the head children interleaved with slices of the shared UTF-8 resource, which is
        ''' PaymentMode.aspx itself. Each slice is the literal markup between two server parts, so
        ''' the slices skip the server tags and are not contiguous.
        ''' </summary>
        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            ' The title and the first two links are written back to back with no resource markup
            ' between them.
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            ' This slice ends at 1817 + 5 = 1822 and the next one starts at 1932. The 110 units
            ' between them are the third link's tag, which Controls(3) writes instead.
            Me.WriteUTF8ResourceString(__w, 1817, 5, True)
            parameterContainer.Controls(3).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 1932, 687, True)
            ' Request("amt") searches the query string, form, cookies and server variables in that
            ' order, and yields Nothing when none of them has the key. JavaScriptStringEncode
            ' escapes quotes, backslashes and control characters but adds no surrounding quotes.
            ' The value replaces the 56 units from 2619 (1932 + 687) to 2675. Because
            ' FrameworkInitialize called ValidateInput, this read throws
            ' HttpRequestValidationException if the value looks like markup.
            __w.Write(HttpUtility.JavaScriptStringEncode(Me.Request("amt")))
            ' Ends the head markup at 2675 + 17 = 2692. The body literal follows as a separate
            ' LiteralControl rather than as a resource slice.
            Me.WriteUTF8ResourceString(__w, 2675, 17, True)
        End Sub

        ''' <summary>
        ''' The ScriptManager is added to the form ahead of divLoadMessage and UpdatePanel1. Both of
        ''' those controls need a ScriptManager on the page, so it has to stay first.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim manager As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = manager
            manager.ID = "ScriptManager1"
            Return manager
        End Function

        ''' <summary>
        ''' Template body for the progress indicator: one literal div with no server controls. It
        ''' needs no render delegate and assigns no members.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control6(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divNormalMessage"">" & vbCrLf & "                Processing.. Please Wait..." & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        ''' <summary>
        ''' No AssociatedUpdatePanelID is set, so the indicator appears during asynchronous
        ''' postbacks from any UpdatePanel on the page.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            Dim progress As UpdateProgress = New UpdateProgress()
            Me.divLoadMessage = progress
            progress.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control6))
            progress.ID = "divLoadMessage"
            Return progress
        End Function

        ''' <summary>
        ''' Amount box that starts at 0.00 and is read-only rather than disabled. Browsers still
        ''' submit read-only inputs, so a value placed here by client script reaches the server on
        ''' postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatpay() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtPatpay = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtPatpay"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue")
            CType(input, IAttributeAccessor).SetAttribute("readonly", "readonly")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 150px; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            Return input
        End Function

        ''' <summary>
        ''' Editable cash amount. MaxLength 17 becomes the maxlength attribute and is enforced only
        ''' by the browser, so server code still receives whatever text is actually posted.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCashAmt() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtCashAmt = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtCashAmt"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            input.MaxLength = 17
            ' Selecting the text on focus means typing replaces the default 0.00 instead of being
            ' appended to it.
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return input
        End Function

        ''' <summary>
        ''' Browsers do not submit disabled inputs. On postback this control therefore keeps its
        ''' view-state value and ignores anything client script wrote into it. txttotalsettled and
        ''' txtreturnamt are built and behave the same way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtcashsettled() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtcashsettled = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtcashsettled"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            input.Disabled = True
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxttotalsettled() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txttotalsettled = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txttotalsettled"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' Server Label that renders as a span. Server code can change its text or hide it on a
        ''' partial postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblreturn() As Label
            Dim label As Label = New Label()
            Me.lblreturn = label
            label.TemplateControl = Me
            ' The skin is applied before ID and Text are set, so a StyleSheetTheme skin supplies
            ' defaults that the explicit properties then override. Every WebControl builder here
            ' keeps that order; the Html* controls do not call it.
            label.ApplyStyleSheetSkin(Me)
            label.ID = "lblreturn"
            label.Text = "Return Amount"
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtreturnamt() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtreturnamt = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtreturnamt"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' Built like txtCashAmt: editable and posted, capped at 17 characters in the browser, and
        ''' selected on focus.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtChequeDDAmt() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtChequeDDAmt = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtChequeDDAmt"
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            input.MaxLength = 17
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return input
        End Function

        ''' <summary>
        ''' AutoPostBack submits the form when the selection changes. Inside UpdatePanel1, whose
        ''' children act as triggers by default, this becomes an asynchronous partial postback that
        ''' re-renders only the panel content.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlBankpymt() As DropDownList
            Dim list As DropDownList = New DropDownList()
            Me.ddlBankpymt = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "ddlBankpymt"
            ' Unit(89.0, Percentage) renders as width 89%, slightly wider than the 85% width set
            ' on the text boxes in the same layout.
            list.Width = New Unit(89.0R, UnitType.Percentage)
            list.AutoPostBack = True
            Return list
        End Function

        ''' <summary>
        ''' Server TextBox with a 20-character browser limit. Its style string goes into the
        ''' Attributes collection through IAttributeAccessor, not into the Width property.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtInstrumentNo() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtInstrumentNo = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtInstrumentNo"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 20
            Return box
        End Function

        ''' <summary>
        ''' Unlike the neighbouring text boxes, this one has no MaxLength, so the browser accepts
        ''' input of any length.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDateOnInstrument() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtDateOnInstrument = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtDateOnInstrument"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return box
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBankName() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtBankName = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtBankName"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 30
            Return box
        End Function

        ''' <summary>
        ''' With Visible set to False the list renders nothing, not even a hidden tag, so client
        ''' script cannot find it until server code makes it visible. Its state is still kept in
        ''' view state.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlBank() As DropDownList
            Dim list As DropDownList = New DropDownList()
            Me.ddlBank = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "ddlBank"
            list.Width = New Unit(89.0R, UnitType.Percentage)
            list.Visible = False
            Return list
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtaccountno() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtaccountno = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtaccountno"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 30
            Return box
        End Function

        ''' <summary>
        ''' Same settings as the other editable amount boxes. MaxLength is set before the attributes
        ''' here, but that order does not change the rendered tag.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardAmt() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.txtCardAmt = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "txtCardAmt"
            input.Value = "0.00"
            input.MaxLength = 17
            CType(input, IAttributeAccessor).SetAttribute("class", "RedNumericValue textboxs txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "width: 85%; font-size: 16px; text-align: right;")
            CType(input, IAttributeAccessor).SetAttribute("autofill", "off")
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
            Return input
        End Function

        ''' <summary>
        ''' The browser limits this box to four characters. As with every MaxLength here, longer
        ''' posted values are not rejected by this code.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardNo() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtCardNo = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtCardNo"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 4
            Return box
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCreditCardName() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtCreditCardName = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtCreditCardName"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 30
            Return box
        End Function

        ''' <summary>
        ''' Has no MaxLength, like txtDateOnInstrument.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtCardExpDate() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtCardExpDate = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtCardExpDate"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            Return box
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtReceiptNo() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtReceiptNo = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtReceiptNo"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 50
            Return box
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtauthcode() As TextBox
            Dim box As TextBox = New TextBox()
            Me.txtauthcode = box
            box.TemplateControl = Me
            box.ApplyStyleSheetSkin(Me)
            box.ID = "txtauthcode"
            box.CssClass = "textboxs"
            CType(box, IAttributeAccessor).SetAttribute("Style", "width: 85%;")
            box.MaxLength = 30
            Return box
        End Function

        ''' <summary>
        ''' Unlike the other two DropDownLists, this one has no AutoPostBack and no Width property.
        ''' Its width comes only from the raw Style attribute.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlSwipe() As DropDownList
            Dim list As DropDownList = New DropDownList()
            Me.ddlSwipe = list
            list.TemplateControl = Me
            list.ApplyStyleSheetSkin(Me)
            list.ID = "ddlSwipe"
            CType(list, IAttributeAccessor).SetAttribute("Style", "width: 89%;")
            Return list
        End Function

        ''' <summary>
        ''' The two HiddenFields and two HtmlInputHiddens, Controls(20) to Controls(23), render no
        ''' visible markup. All four post their values, so they carry data between client script and
        ''' the server.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhfdecimalcount() As HiddenField
            Dim field As HiddenField = New HiddenField()
            Me.hfdecimalcount = field
            field.TemplateControl = Me
            field.ID = "hfdecimalcount"
            Return field
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhfswaipeMachineCode() As HiddenField
            Dim field As HiddenField = New HiddenField()
            Me.hfswaipeMachineCode = field
            field.TemplateControl = Me
            field.ID = "hfswaipeMachineCode"
            Return field
        End Function

        ''' <summary>
        ''' The type attribute is set again explicitly on a control that renders a hidden input.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhfswcode() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            Me.hfswcode = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hfswcode"
            Return hidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnswipe() As HtmlInputHidden
            Dim hidden As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnswipe = hidden
            hidden.TemplateControl = Me
            CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
            hidden.ID = "hdnswipe"
            Return hidden
        End Function

        ''' <summary>
        ''' Renders an empty label element unless server code sets InnerText or InnerHtml.
        ''' partpaylblpending is built the same way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaylblPtpay() As HtmlGenericControl
            Dim label As HtmlGenericControl = New HtmlGenericControl("label")
            Me.partpaylblPtpay = label
            label.TemplateControl = Me
            label.ID = "partpaylblPtpay"
            Return label
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaylblpending() As HtmlGenericControl
            Dim label As HtmlGenericControl = New HtmlGenericControl("label")
            Me.partpaylblpending = label
            label.TemplateControl = Me
            label.ID = "partpaylblpending"
            Return label
        End Function

        ''' <summary>
        ''' HtmlSelect starts with no options, so any entries must be added before rendering or from
        ''' client script.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaycmbcust() As HtmlSelect
            Dim selectList As HtmlSelect = New HtmlSelect()
            Me.partpaycmbcust = selectList
            selectList.TemplateControl = Me
            selectList.ID = "partpaycmbcust"
            CType(selectList, IAttributeAccessor).SetAttribute("style", "width: 200px")
            Return selectList
        End Function

        ''' <summary>
        ''' The onkeypress handler returns the result of NumbersOnly, so a false return cancels the
        ''' keystroke in the browser. MaxLength 13 is shared by every partpay text input.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtInvno() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtInvno = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtInvno"
            input.MaxLength = 13
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            ' Disabled, so the browser does not submit it; see txtcashsettled for what the server
            ' sees instead.
            input.Disabled = True
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtInvdate() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtInvdate = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtInvdate"
            input.MaxLength = 13
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' One of the few partial-payment inputs that start enabled. It starts at 0.00, and
        ''' keystrokes are filtered by NumbersOnly.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtcash() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtcash = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtcash"
            input.MaxLength = 13
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("class", "Dtxt txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "text-align: right")
            Return input
        End Function

        ''' <summary>
        ''' onchange runs SelectEntryPartPay in the browser with no server round trip. Because the
        ''' list starts disabled, the user cannot change it and fire that handler until script
        ''' enables it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaycmbbkpymt() As HtmlSelect
            Dim selectList As HtmlSelect = New HtmlSelect()
            Me.partpaycmbbkpymt = selectList
            selectList.TemplateControl = Me
            selectList.ID = "partpaycmbbkpymt"
            CType(selectList, IAttributeAccessor).SetAttribute("style", "width: 154px")
            selectList.Disabled = True
            CType(selectList, IAttributeAccessor).SetAttribute("onchange", "SelectEntryPartPay();")
            Return selectList
        End Function

        ''' <summary>
        ''' Built like partpaytxtcash: enabled, 0.00 default, keystrokes filtered by NumbersOnly,
        ''' right-aligned.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtchq() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtchq = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtchq"
            input.MaxLength = 13
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("class", "Dtxt txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "text-align: right")
            Return input
        End Function

        ''' <summary>
        ''' On focus, calls NewCal with this control's id as a literal string and the 'ddmmyyyy'
        ''' format. The literal must be kept equal to the ID if the ID is ever renamed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtchqdate() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtchqdate = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtchqdate"
            input.MaxLength = 13
            CType(input, IAttributeAccessor).SetAttribute("onfocus", "javascript:NewCal('partpaytxtchqdate','ddmmyyyy')")
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' Same settings as partpaytxtcash and partpaytxtchq.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtcredit() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtcredit = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtcredit"
            input.MaxLength = 13
            input.Value = "0.00"
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(input, IAttributeAccessor).SetAttribute("class", "Dtxt txtDecimal")
            CType(input, IAttributeAccessor).SetAttribute("style", "text-align: right")
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtchqno() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtchqno = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtchqno"
            input.MaxLength = 13
            CType(input, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' Unlike most partial-payment inputs, this box is enabled, has no default value and no
        ''' NumbersOnly filter. partpaytxtbank is built the same way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtAcccntno() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtAcccntno = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtAcccntno"
            input.MaxLength = 13
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtbank() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtbank = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtbank"
            input.MaxLength = 13
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtcardnm() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtcardnm = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            input.ID = "partpaytxtcardnm"
            input.MaxLength = 13
            input.Disabled = True
            Return input
        End Function

        ''' <summary>
        ''' An empty readonly attribute still makes the input read-only, because browsers go by the
        ''' attribute's presence. The control is also disabled, so it is not posted.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaytxtcardExpdate() As HtmlInputText
            Dim input As HtmlInputText = New HtmlInputText()
            Me.partpaytxtcardExpdate = input
            input.TemplateControl = Me
            CType(input, IAttributeAccessor).SetAttribute("type", "text")
            CType(input, IAttributeAccessor).SetAttribute("readonly", "")
            input.ID = "partpaytxtcardExpdate"
            input.MaxLength = 13
            input.Disabled = True
            Return input
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpaycmbdepbank() As HtmlSelect
            Dim selectList As HtmlSelect = New HtmlSelect()
            Me.partpaycmbdepbank = selectList
            selectList.TemplateControl = Me
            selectList.ID = "partpaycmbdepbank"
            CType(selectList, IAttributeAccessor).SetAttribute("style", "width: 154px")
            selectList.Disabled = True
            Return selectList
        End Function

        ''' <summary>
        ''' Starts disabled with no options, like partpaycmbdepbank.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlpartpayswipe() As HtmlSelect
            Dim selectList As HtmlSelect = New HtmlSelect()
            Me.partpayswipe = selectList
            selectList.TemplateControl = Me
            selectList.ID = "partpayswipe"
            CType(selectList, IAttributeAccessor).SetAttribute("style", "width: 154px")
            selectList.Disabled = True
            Return selectList
        End Function

        ''' <summary>
        ''' Content template of UpdatePanel1. It adds the 41 server controls in exactly the order
        ''' __Render__control7 reads them, indexes 0 to 40, and then hands rendering to that
        ''' delegate.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control7(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControltxtPatpay())
            parser.AddParsedSubObject(Me.__BuildControltxtCashAmt())
            parser.AddParsedSubObject(Me.__BuildControltxtcashsettled())
            parser.AddParsedSubObject(Me.__BuildControltxttotalsettled())
            parser.AddParsedSubObject(Me.__BuildControllblreturn())
            parser.AddParsedSubObject(Me.__BuildControltxtreturnamt())
            parser.AddParsedSubObject(Me.__BuildControltxtChequeDDAmt())
            parser.AddParsedSubObject(Me.__BuildControlddlBankpymt())
            parser.AddParsedSubObject(Me.__BuildControltxtInstrumentNo())
            parser.AddParsedSubObject(Me.__BuildControltxtDateOnInstrument())
            parser.AddParsedSubObject(Me.__BuildControltxtBankName())
            parser.AddParsedSubObject(Me.__BuildControlddlBank())
            parser.AddParsedSubObject(Me.__BuildControltxtaccountno())
            parser.AddParsedSubObject(Me.__BuildControltxtCardAmt())
            parser.AddParsedSubObject(Me.__BuildControltxtCardNo())
            parser.AddParsedSubObject(Me.__BuildControltxtCreditCardName())
            parser.AddParsedSubObject(Me.__BuildControltxtCardExpDate())
            parser.AddParsedSubObject(Me.__BuildControltxtReceiptNo())
            parser.AddParsedSubObject(Me.__BuildControltxtauthcode())
            parser.AddParsedSubObject(Me.__BuildControlddlSwipe())
            parser.AddParsedSubObject(Me.__BuildControlhfdecimalcount())
            parser.AddParsedSubObject(Me.__BuildControlhfswaipeMachineCode())
            parser.AddParsedSubObject(Me.__BuildControlhfswcode())
            parser.AddParsedSubObject(Me.__BuildControlhdnswipe())
            parser.AddParsedSubObject(Me.__BuildControlpartpaylblPtpay())
            parser.AddParsedSubObject(Me.__BuildControlpartpaylblpending())
            parser.AddParsedSubObject(Me.__BuildControlpartpaycmbcust())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtInvno())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtInvdate())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtcash())
            parser.AddParsedSubObject(Me.__BuildControlpartpaycmbbkpymt())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtchq())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtchqdate())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtcredit())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtchqno())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtAcccntno())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtbank())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtcardnm())
            parser.AddParsedSubObject(Me.__BuildControlpartpaytxtcardExpdate())
            parser.AddParsedSubObject(Me.__BuildControlpartpaycmbdepbank())
            parser.AddParsedSubObject(Me.__BuildControlpartpayswipe())
            ' From this point the container's children are written only through
            ' __Render__control7, interleaved with markup, and are never rendered by the default
            ' child loop.
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__Render__control7))
        End Sub

        ''' <summary>
        ''' Continues the resource at 3239, the markup after the UpdatePanel's ContentTemplate
        ''' tag. Each slice is the literal markup between two controls, so the slices skip the
        ''' server tags and are not contiguous. The final slice ends at 20469+164 = 20633. Any edit
        ''' to PaymentMode.aspx moves these offsets.
        ''' </summary>
        Private Sub __Render__control7(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            ' This slice ends at 3239 + 626 = 3865 and the next starts at 4082. The 217 units
            ' between them are the txtPatpay tag, which Controls(0) writes in its place.
            Me.WriteUTF8ResourceString(__w, 3239, 626, True)
            parameterContainer.Controls(0).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 4082, 372, True)
            parameterContainer.Controls(1).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 4745, 365, True)
            parameterContainer.Controls(2).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 5331, 432, True)
            parameterContainer.Controls(3).RenderControl(__w)
            ' Some markup below is written as inline strings instead of resource slices. Those
            ' pieces do not depend on offsets, but they can only be edited here.
            __w.Write(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                ")
            parameterContainer.Controls(4).RenderControl(__w)
            __w.Write(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                ")
            parameterContainer.Controls(5).RenderControl(__w)
            ' Resumes the resource at 6665. The span from 5763 (5331 + 432) up to here is covered
            ' by the inline writes and Controls(3) to Controls(5).
            Me.WriteUTF8ResourceString(__w, 6665, 769, True)
            parameterContainer.Controls(6).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 7729, 362, True)
            parameterContainer.Controls(7).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 8225, 351, True)
            parameterContainer.Controls(8).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 8730, 378, True)
            parameterContainer.Controls(9).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 9215, 369, True)
            parameterContainer.Controls(10).RenderControl(__w)
            ' Only whitespace separates txtBankName from ddlBank. Because ddlBank starts
            ' invisible, this whitespace is all that appears there by default.
            __w.Write(vbCrLf & "                                                    ")
            parameterContainer.Controls(11).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 9913, 348, True)
            parameterContainer.Controls(12).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 10412, 515, True)
            parameterContainer.Controls(13).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 11218, 308, True)
            parameterContainer.Controls(14).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 11673, 317, True)
            parameterContainer.Controls(15).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 12146, 373, True)
            parameterContainer.Controls(16).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 12621, 311, True)
            parameterContainer.Controls(17).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 13083, 350, True)
            parameterContainer.Controls(18).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 13583, 365, True)
            parameterContainer.Controls(19).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 14067, 114, True)
            parameterContainer.Controls(20).RenderControl(__w)
            ' Closes the main block after hfdecimalcount. The remaining three hidden fields,
            ' Controls(21) to Controls(23), follow outside that block, separated only by line
            ' breaks.
            __w.Write(vbCrLf & "                </div>" & vbCrLf & "                <div class=""Clear"">" & vbCrLf & "                </div>" & vbCrLf & "                ")
            parameterContainer.Controls(21).RenderControl(__w)
            __w.Write(vbCrLf & "               ")
            parameterContainer.Controls(22).RenderControl(__w)
            __w.Write(vbCrLf & "               ")
            parameterContainer.Controls(23).RenderControl(__w)
            ' divPartialpay starts with display: none. Controls(24) to Controls(40) inside it are
            ' still rendered, and the enabled ones are still posted with the form.
            __w.Write(vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            <div id=""divPartialpay"" style=""display: none;padding:20px;"">" & vbCrLf & "                <b style=""font-size: medium"">Total Credit Amount :" & vbCrLf & "                    ")
            parameterContainer.Controls(24).RenderControl(__w)
            __w.Write(vbCrLf & "                </b><b style=""font-size: medium; color: Red; float: right"">Pending Amount :" & vbCrLf & "                    ")
            parameterContainer.Controls(25).RenderControl(__w)
            __w.Write(vbCrLf & "                </b>" & vbCrLf & "                <br />" & vbCrLf & "                <br />" & vbCrLf & "                Customer :" & vbCrLf & "                ")
            parameterContainer.Controls(26).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 15140, 224, True)
            parameterContainer.Controls(27).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                            <td>Invoice Date" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & "                                ")
            parameterContainer.Controls(28).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td>Cash" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & "                                ")
            parameterContainer.Controls(29).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                            <td>Payment Types" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab)
            parameterContainer.Controls(30).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 16677, 236, True)
            parameterContainer.Controls(31).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                            <td>Cheque/DD Date" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & "                                ")
            parameterContainer.Controls(32).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td>Credit/Debit Card" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & "                                ")
            parameterContainer.Controls(33).RenderControl(__w)
            __w.Write(vbCrLf & "                            </td>" & vbCrLf & "                            <td>Cheque/DD No./Ref No." & vbCrLf & "                            </td>" & vbCrLf & "                            <td>:" & vbCrLf & "                                ")
            parameterContainer.Controls(34).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 18307, 238, True)
            parameterContainer.Controls(35).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 18620, 171, True)
            parameterContainer.Controls(36).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 18862, 243, True)
            parameterContainer.Controls(37).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 19198, 184, True)
            parameterContainer.Controls(38).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 19528, 241, True)
            parameterContainer.Controls(39).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 19898, 173, True)
            parameterContainer.Controls(40).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 20195, 249, True)
            ' TextWriter.Write(Object) writes nothing when the session has no UserName entry.
            ' Otherwise it writes the value's ToString() between the last two resource slices.
            __w.Write(Me.Session("UserName"))
            Me.WriteUTF8ResourceString(__w, 20469, 164, True)
        End Sub

        ''' <summary>
        ''' UpdatePanel with default settings, so it refreshes on every asynchronous postback and
        ''' its children act as triggers. Its content is built by __BuildControl__control7.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim panel As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel1 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
            panel.ID = "UpdatePanel1"
            Return panel
        End Function

        ''' <summary>
        ''' The form holds the ScriptManager, the progress indicator, a static hidden divMessage and
        ''' the UpdatePanel, with whitespace literals between them. It has no render delegate, so
        ''' its children render in the order they were added.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim form As HtmlForm = New HtmlForm()
            Me.form1 = form
            form.ID = "form1"
            Dim parser As IParserAccessor = form
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControldivLoadMessage())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divMessage"" class=""divNormalMessage"" style=""display: none"">" & vbCrLf & "    </div>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlUpdatePanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return form
        End Function

        ''' <summary>
        ''' Root of the tree, added in document order: the doctype and html start tag, the head, the
        ''' body start tag, the form, and the closing tags.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As billing_paymentmode_aspx)
            ' Runs before any control is created, so culture-sensitive work in the builders sees
            ' the page's culture.
            Me.InitializeCulture()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        ''' <summary>
        ''' Runs once per request, before Init. The resource pointer must be set before the tree is
        ''' built, because both render delegates read from it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Offset 0 makes every offset passed to WriteUTF8ResourceString an absolute position
            ' in the shared resource.
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Enables request validation for later reads of Request values. This must happen
            ' before __RenderHead1 reads the amt value.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' ASP.NET uses this fixed value when it processes view state for this page type, so it
        ''' belongs with this exact control tree.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -592283172
        End Function

        ''' <summary>
        ''' Adds nothing to the base implementation. The whole page lifecycle, including
        ''' FrameworkInitialize and both render delegates, runs inside MyBase.ProcessRequest.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
