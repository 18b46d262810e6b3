<%@ Page Title="Damage Entry" Language="VB" MasterPageFile="~/EMR.master" Inherits="PharmacyStore_DamageEntry"
    Debug="true" EnableEventValidation="false" AutoEventWireup="false" CodeFile="DamageEntry.aspx.vb" %>

<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolder1" runat="Server">
    <head runat="server" id="Head1">
        <title>Damage Entry</title>
        <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
        <link href="../css/EMRPatientRecord.css" rel="stylesheet" type="text/css" />

        <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet"
            type="text/css" />
        <link href="../css/NSStyle.css" rel="stylesheet" type="text/css" />
        <link href="../CSS/jquery-DT-pagination.css" rel="stylesheet" type="text/css" />
        <link href="../CSS/Store.css" rel="stylesheet" type="text/css" />

        <%  
            Response.Write(Session("StoreCounter"))
        %>
                    case "indentFooterStock":
                        RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=CategorySearch&stcode=" + '<%Response.Write(Session("StoreCounter")) %>' + "&Sfrom=DE&InvDeci=" + '<%Response.Write(InveDecimal) %>';
                        break;
                    case "rptDamageEntry_txtFooterItemDesc":
                        RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=PS_DamageItem&Word=" + escape(sCurWord.toUpperCase()) + "&stcode=" + '<%Response.Write(Session("StoreCounter")) %>' + "&Inde=undefined&from=Damage&InvDeci=" + '<%Response.Write(InveDecimal) %>';
                        break;
                    case "DE_PopUpItemId":

                        RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=STO_ItemSearch&ItemName=" + sCurWord.toUpperCase() + "&stcode="
                       + '' + "&InvDeci=" + '<%Response.Write(ADecimal) %>';
                        break;
                    //for Flex
                    case "rptDamageEntrypopup_txtFlexPop":

                        RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=FlexValSearch&Flex=" + escape(sCurWord.toUpperCase()) + "&stcode="
                        + '' + "&Sfrom=DE&InvDeci=" + '<%Response.Write(ADecimal) %>';
                        break;

                    case "txtIndentPoup":

                        RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=indent&indent=" + escape(sCurWord.toUpperCase()) + "&stcode="
                      + '' + "&InvDeci=" + '<%Response.Write(ADecimal) %>';

                        break;
                   
    </head>
            
                       <asp:ScriptManager runat="server" ID="ScriptManager1">
    </asp:ScriptManager>
    <asp:UpdateProgress ID="UpdateProgess1" runat="server">
        <ProgressTemplate>
            <div class="divLoadStatus">
                Processing.. Please Wait...
            </div>
        </ProgressTemplate>
    </asp:UpdateProgress>
    <input type="hidden" id="hdncount" runat="server" />
    <input id="hdntypeMode" type="hidden" runat="server" />
                        <input type="button" id="BtnloadStockInOutLetOrStore" style="display: none;" runat="server" />
                        <input type="hidden" id="hidReorderLevel" runat="server" />
                        <input type="hidden" id="hidslno" runat="server" />
                        <input type="hidden" id="hdnQtyDecimal" runat="server" />
                       <textarea name="hdnremark" id="hdnremark" rows="2" autocomplete="off" spellcheck="false"
                            class="Dictionary" style="width: 98%; margin-top: 5px; display: none;" runat="server"></textarea>
                          <div id="IndentDataDiv" class="LGBorder" style="margin: 0px; padding: 10px; width: 100%;
                        box-sizing: border-box; background-color: rgb(240,240,240);" runat="server">
                        <table style="width: 100%">
                            <tr class="TableHeader">
                                <td style="width: 3%">
                                    Sl.No.
                                </td>
                                <td style="width: 9%">
                                    Category
                                </td>
                                <td style="width: 7%; text-align: center">
                                    <input type="text" name="SlNo" size="15" id="txtSlNo" autocomplete="off" style="width: 90%;"
                                        readonly="readonly" runat="server" />
                                    <label id="lblcancel" style="color: Red;" runat="server">
                                    </label>
                                </td>
                                <td style="width: 9%">
                                    <input type="text" name="Datelbl" size="11" id="Datelbl" autocomplete="off" style="width: 90%;"
                                        readonly="readonly" runat="server" />
                                </td>
                                <td style="width: 40%">
                                    <input type="text" name="txtDsescription" id="txtDsescription" style="width: 95%;"
                                        autocomplete="off" maxlength="40" runat="server" />
                                </td>
                                <td style="width: 15%">
                                </td>
                                <td style="width: 17%">
                                    <input type="text" name="txtTotal" size="11" id="txtTotal" style="text-align: right;
                                        width: 90%;" autocomplete="off" readonly="readonly" runat="server" />
                                </td>
                            </tr>
                        </table>
                        <input type="hidden" id="hidInSlno" runat="server" />
                        <input type="hidden" id="hidIndentNo" runat="server" />
                    </div>
                    <div class="spacerdiv" id="divSpacer" runat="server">
                    </div>
                    <div id="DivFunctionKeys" class="" style="width: 97.5%; margin-top: -15px;
                        color: black;" runat="server">
                        <div id="DivItemWiseSearch" class="FuctionButtonStyle">
                            <span class="FKey">F4</span> Item Wise Search
                        </div>
                    </div>
                    <input type="hidden" id="hdnMode" runat="server" />
                    <input type="hidden" id="hdnslno" runat="server" />


                                        <asp:Repeater ID="rptDamageEntryMainCategory" runat="server">
                                            <HeaderTemplate>
                                                <table id="tblDamageEntry" class="Grid" style="width: 100%">
                                                    <tr class="HeaderStyle">
                                                        <td style="width: 100%" colspan="7">
                                                            PHARMACY STOCK IN DAMAGE ENROLLMENT
                                                           
                                                        </td>
                                                    </tr>
                                            </HeaderTemplate>
                                            <ItemTemplate>
                                    <tr style="width: 100%" class="TableData">
                                        <td style="width: 3%; text-align: center">
                                            <%# Container.ItemIndex + 1%>
                                        </td>
                                        <td style="width: 9%">
                                            <%# Container.DataItem("MCC_ALIAS")%>
                                            <input type="hidden" id="hidCategory" runat="server" value='<%# Container.DataItem("MCC_ALIAS")%>' />
                                            <input type="hidden" id="hidCatCode" runat="server" value='<%# Container.DataItem("MC_CODE")%>' />
                                        </td>
                                        <td style="width: 28%;">
                                            <%# Container.DataItem("ITC_DESC")%>
                                            
                                        </td>
                                    </tr>
                                            </ItemTemplate>
                                            <FooterTemplate>
                                            </FooterTemplate>
                                        </asp:Repeater>
                                    
                              
</asp:Content>
