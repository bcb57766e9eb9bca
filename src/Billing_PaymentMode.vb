''' <summary>
''' Base class of ~/Billing/PaymentMode.aspx (Inherits="Billing_PaymentMode"). It declares the
''' fields that the page class assigns while it builds the control tree. The page reads
''' Session("UserName") while it renders, so it asks for session state.
''' </summary>
Public Class Billing_PaymentMode
    Inherits Page
    Implements IRequiresSessionState

    Protected Head1 As HtmlHead
    Protected form1 As HtmlForm
    Protected ScriptManager1 As ScriptManager
    Protected divLoadMessage As UpdateProgress
    Protected UpdatePanel1 As UpdatePanel
    Protected lblreturn As Label
    Protected ddlBankpymt, ddlBank, ddlSwipe As DropDownList
    Protected txtInstrumentNo, txtDateOnInstrument, txtBankName, txtaccountno, txtCardNo, txtCreditCardName,
        txtCardExpDate, txtReceiptNo, txtauthcode As TextBox
    Protected hfdecimalcount, hfswaipeMachineCode As HiddenField
    Protected hfswcode, hdnswipe As HtmlInputHidden
    Protected partpaylblPtpay, partpaylblpending As HtmlGenericControl
    Protected partpaycmbcust, partpaycmbbkpymt, partpaycmbdepbank, partpayswipe As HtmlSelect
    Protected txtPatpay, txtCashAmt, txtcashsettled, txttotalsettled, txtreturnamt, txtChequeDDAmt, txtCardAmt,
        partpaytxtInvno, partpaytxtInvdate, partpaytxtcash, partpaytxtchq, partpaytxtchqdate, partpaytxtcredit,
        partpaytxtchqno, partpaytxtAcccntno, partpaytxtbank, partpaytxtcardnm, partpaytxtcardExpdate As HtmlInputText
End Class
