<%@ Page Theme="bank_theme1" Language="VB" AutoEventWireup="false" CodeBehind="x_TransactionOtherDetails.aspx.vb" Inherits="RetailBanking_x_TransactionOtherDetails" %>

<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" target="self" runat="server">
    <title>Joint Details</title>
    <link href="css/bootstrap.min.css" rel="stylesheet" />
    <link href="css/StyleSheet_Master.css" rel="stylesheet" type="text/css" id="dynamicStyleSheet" runat="server" />
</head>
<body style="background-color: #f0f0f0;">
    <form id="form1" runat="server">
        
        

        <div class="col-xs-12 content">
            <asp:MultiView ID="uxTransactionOtherDetailsMV" runat="server">
                <asp:View ID="uxAmountUnderInwardCleared" runat="server">
                    <div class="leftpadding">
                        <asp:Label ID="uxAmountUnderInwardClearedErrorLabel" runat="server" ApplyStyleSheetSkin="true" Font-Bold="true" Style="text-align: center" Visible="false" Width="611px" ForeColor="Red"></asp:Label>
                                                    <br />

                                                    <asp:GridView ID="uxAmountUnderInwardClearedGrid" runat="server" ApplyStyleSheetSkin="true" AutoGenerateColumns="False" HeaderStyle-CssClass="gridhead">
                            <Columns>
                                <asp:BoundField DataField="Instrument Number" HeaderText="Inst No." />
                                <asp:BoundField DataField="Instrument Date" HeaderText="Inst  Date" DataFormatString="{0:dd-MMM-yyyy}" HtmlEncode="False" />
                                <asp:BoundField HeaderText="Inst Name" DataField="Instrument Name" />
                                <asp:BoundField DataField="Amount" HeaderText="Amount" />
                                <asp:BoundField HeaderText="Entry Date" DataField="Entry Date" DataFormatString="{0:dd-MMM-yyyy}" HtmlEncode="False" />
                            </Columns>
                        </asp:GridView>
                    </div>
                </asp:View>

            </asp:MultiView>
        </div>
    </form>
</body>
</html>
