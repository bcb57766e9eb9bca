<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="PaymentMode.aspx.vb" Inherits="Billing_PaymentMode" %>
<%@ Register Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"
    Namespace="System.Web.UI" TagPrefix="asp" %>
<%@ Register TagPrefix="cc1" Namespace="System.Web.UI.WebControls" Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35" %>

<%@ Register Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"
    Namespace="System.Web.UI" TagPrefix="asp" %>
<%@ Register TagPrefix="cc1" Namespace="System.Web.UI.WebControls" Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35" %>

<%@ Register Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"
    Namespace="System.Web.UI" TagPrefix="asp" %>
<%@ Register TagPrefix="cc1" Namespace="System.Web.UI.WebControls" Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35" %>
<%@ Register Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35"
    Namespace="System.Web.UI" TagPrefix="asp" %>
<%@ Register TagPrefix="cc1" Namespace="System.Web.UI.WebControls" Assembly="System.Web.Extensions, Version=4.0.0.0, Culture=neutral, PublicKeyToken=31bf3856ad364e35" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <title></title>
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet"
        type="text/css" />
    <script src="../jqueryui/js/jquery-1.9.0.js" type="text/javascript"></script>
    <script src="../jqueryui/js/jquery-ui-1.10.0.custom.js" type="text/javascript"></script>
    <script src="../js/Utility.js" type="text/javascript"></script>
    <style type="text/css">
        .style1
        {
            height: 18px;
        }
    </style>
    <script type="text/javascript">
        function getSelectedText(dropdownId) {
            var index = document.getElementById(dropdownId).selectedIndex;
            var optText = document.getElementById(dropdownId)[index].text;
            return optText;
        }
    </script>
    <script type="text/javascript">
        var amt = '<%=HttpUtility.JavaScriptStringEncode(Request("amt")) %>';
    </script>
</head>
<body>
    <form id="form1" runat="server">
    <asp:ScriptManager ID="ScriptManager1" runat="server">
    </asp:ScriptManager>
    <asp:UpdateProgress ID="divLoadMessage" runat="server">
        <ProgressTemplate>
            <div class="divNormalMessage">
                Processing.. Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <div id="divMessage" class="divNormalMessage" style="display: none">
    </div>
    <asp:UpdatePanel ID="UpdatePanel1" runat="server">
        <ContentTemplate>
            <div id="divtableDisplaymode" style="display: block; background-color: White;
                width: 100%;">
                <div id="divpayment" style="padding: 10px; border: 2px solid rgb(92, 201, 222);">
                    <table width="100%">
                        <tr>
                            <td style="width: 15%;">
                                PATIENT PAY
                            </td>
                            <td style="width: 2%;">
                                :
                            </td>
                            <td style="width: 20%;">
                                <input type="text" id="txtPatpay" runat="server" class="RedNumericValue" readonly="readonly"
                                    style="width: 150px; font-size: 16px; text-align: right;" autofill="off" value="0.00" />
                            </td>
                            <td style="width: 15%">
                                Cash Received
                            </td>
                            <td style="width: 2%;">
                                :
                            </td>
                            <td style="width: 25%;">
                                <input type="text" id="txtCashAmt" runat="server" class="RedNumericValue textboxs txtDecimal"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00"
                                    maxlength="17" onfocus="this.select()" />
                            </td>
                            <td style="width: 10%;">
                                Settled
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 25%">
                                <input type="text" id="txtcashsettled" runat="server" disabled="" class="RedNumericValue textboxs"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00" />
                            </td>
                        </tr>
                        <tr>
                            <td style="width: 15%">
                                PATIENT RECEIVED
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 20%">
                                <input type="text" id="txttotalsettled" runat="server" disabled="" class="RedNumericValue textboxs"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00" />
                                            </td>
                                        </tr>
                                        <tr>
                                            <td>
                                                <asp:Label ID="lblreturn" runat="server" Text="Return Amount"></asp:Label>
                                            </td>
                                            <td>
                                                <input type="text" id="txtreturnamt" runat="server" disabled="" class="RedNumericValue textboxs"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00" />
                            </td>
                            <td style="width: 11%">
                            </td>
                            <td style="width: 2%">
                            </td>
                            <td style="width: 25%">
                            </td>
                        </tr>
                    </table>
                </div>
                <div id="divBankPayment" style="display: block;">
                    <table>
                        <tr>
                            <td>
                                Amount
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <input type="text" id="txtChequeDDAmt" runat="server" class="RedNumericValue textboxs txtDecimal"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00"
                                    maxlength="17" onfocus="this.select()" />
                            </td>
                            <td align="center">
                                Bank Name
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 20%">
                                <asp:DropDownList ID="ddlBankpymt" runat="server" Width="89%" AutoPostBack="True">
                                </asp:DropDownList>
                            </td>
                            <td>
                                Instrument No
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 25%">
                                <asp:TextBox ID="txtInstrumentNo" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="20"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td>
                                Date On Instrument
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtDateOnInstrument" runat="server" CssClass="textboxs" Style="width: 85%;"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td>
                                Bank Name
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtBankName" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="30"></asp:TextBox>
                                                    <asp:DropDownList ID="ddlBank" runat="server" Width="89%" Visible="False">
                                </asp:DropDownList>
                            </td>
                            <td>
                                Account No
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 25%">
                                <asp:TextBox ID="txtaccountno" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="30"></asp:TextBox>
                            </td>
                        </tr>
                    </table>
                </div>
                <div id="divCardPayment" style="display: none;">
                    <table>
                        <tr>
                            <td>
                                Net Amount
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <input type="text" id="txtCardAmt" runat="server" class="RedNumericValue textboxs txtDecimal"
                                    style="width: 85%; font-size: 16px; text-align: right;" autofill="off" value="0.00"
                                    maxlength="17" onfocus="this.select()" />
                            </td>
                            <td>
                                Card No
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtCardNo" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="4"></asp:TextBox>
                            </td>
                            <td>
                                Card Holder Name
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtCreditCardName" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="30"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td>
                                Card Expiry D
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtCardExpDate" runat="server" CssClass="textboxs" Style="width: 85%;"></asp:TextBox>
                            </td>
                            <td>
                                Invoice No
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:TextBox ID="txtReceiptNo" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="50"></asp:TextBox>
                            </td>
                            <td>
                                Authorize CD
                            </td>
                            <td style="width: 2%">
                                :
                            </td>
                            <td style="width: 25%">
                                <asp:TextBox ID="txtauthcode" runat="server" CssClass="textboxs" Style="width: 85%;"
                                    MaxLength="30"></asp:TextBox>
                            </td>
                        </tr>
                        <tr>
                            <td>
                                Swipe
                            </td>
                            <td>
                                :
                            </td>
                            <td>
                                <asp:DropDownList ID="ddlSwipe" runat="server" Style="width: 89%;">
                                </asp:DropDownList>
                            </td>
                        </tr>
                    </table>
                    <asp:HiddenField ID="hfdecimalcount" runat="server" />
                </div>
                <div class="Clear">
                </div>
                <asp:HiddenField ID="hfswaipeMachineCode" runat="server" />
               <input type="hidden" id="hfswcode" runat="server" />
               <input type="hidden" id="hdnswipe" runat="server" />
            </div>
            
            <div id="divPartialpay" style="display: none;padding:20px;">
                <b style="font-size: medium">Total Credit Amount :
                    <label id="partpaylblPtpay" runat="server"></label>
                </b><b style="font-size: medium; color: Red; float: right">Pending Amount :
                    <label id="partpaylblpending" runat="server"></label>
                </b>
                <br />
                <br />
                Customer :
                <select id="partpaycmbcust" runat="server" style="width: 200px">
                </select>
                <hr />
                    <table>
                        <tr>
                            <td>Invoice No
                            </td>
                            <td>:
                                <input id="partpaytxtInvno" runat="server" type="text" maxlength="13" onkeypress="return NumbersOnly(event);"
                                    disabled="disabled" />
                            </td>
                            <td>Invoice Date
                            </td>
                            <td>:
                                <input id="partpaytxtInvdate" runat="server" type="text" maxlength="13" onkeypress="return NumbersOnly(event);"
                                    disabled="disabled" />
                            </td>
                        </tr>
                        <tr>
                            <td>Cash
                            </td>
                            <td>:
                                <input id="partpaytxtcash" runat="server" type="text" maxlength="13" value="0.00"
                                    onkeypress="return NumbersOnly(event);" class="Dtxt txtDecimal" style="text-align: right" />
                            </td>
                            <td>Payment Types
                            </td>
                            <td>:
								<select id="partpaycmbbkpymt" runat="server" style="width: 154px" disabled="disabled"
                                    onchange="SelectEntryPartPay();">
                                </select>
                            </td>
                        </tr>
                        <tr>
                            <td>Cheque/DD
                            </td>
                            <td>:
                                <input id="partpaytxtchq" runat="server" type="text" maxlength="13" value="0.00"
                                    onkeypress="return NumbersOnly(event);" class="Dtxt txtDecimal" style="text-align: right" />
                            </td>
                            <td>Cheque/DD Date
                            </td>
                            <td>:
                                <input id="partpaytxtchqdate" runat="server" type="text" maxlength="13" onfocus="javascript:NewCal('partpaytxtchqdate','ddmmyyyy')"
                                    disabled="disabled" />
                            </td>
                        </tr>
                        <tr>
                            <td>Credit/Debit Card
                            </td>
                            <td>:
                                <input id="partpaytxtcredit" runat="server" type="text" maxlength="13" value="0.00"
                                    onkeypress="return NumbersOnly(event);" class="Dtxt txtDecimal" style="text-align: right" />
                            </td>
                            <td>Cheque/DD No./Ref No.
                            </td>
                            <td>:
                                <input id="partpaytxtchqno" runat="server" type="text" maxlength="13" onkeypress="return NumbersOnly(event);"
                                    disabled="disabled" />
                            </td>
                        </tr>
                        <tr>
                            <td>Account No.
                            </td>
                            <td>:
                                <input id="partpaytxtAcccntno" runat="server" type="text" maxlength="13" />
                            </td>
                            <td>Bank
                            </td>
                            <td>
                                <input id="partpaytxtbank" runat="server" type="text" maxlength="13" />
                            </td>
                        </tr>
                        <tr>
                            <td>Card Holder Name
                            </td>
                            <td>:
                                <input id="partpaytxtcardnm" runat="server" type="text" maxlength="13" disabled="disabled" />
                            </td>
                            <td>Card Expiry Date
                            </td>
                            <td>:
                                <input id="partpaytxtcardExpdate" runat="server" type="text" readonly="" maxlength="13"
                                    disabled="disabled" />
                            </td>
                        </tr>
                        <tr>
                            <td>Deposited Bank
                            </td>
                            <td>:
                                <select id="partpaycmbdepbank" runat="server" style="width: 154px" disabled="disabled">
                                </select>
                            </td>
                            <td>Swipe
                            </td>
                            <td>:
                                <select id="partpayswipe" runat="server" style="width: 154px" disabled="disabled">
                                </select>
                            </td>
                        </tr>
                        <tr>
                            <td colspan="4">
                                <div style="float: right">
                                    <b>User Name : <%=Session("UserName") %></b>
                                </div>
                            </td>
                        </tr>
                    </table>
            </div>
        </ContentTemplate>
    </asp:UpdatePanel>
    </form>
</body>
</html>
