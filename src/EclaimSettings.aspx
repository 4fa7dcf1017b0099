<%@ Page Language="VB" AutoEventWireup="false" CodeFile="EclaimSettings.aspx.vb" Inherits="Insurance_EclaimSettings" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head runat="server">
    <title></title>
     <link rel="shortcut icon" href="../Img/favicon.ico" />
    <link href="../css/EMRStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/NSStyle.css" rel="stylesheet" type="text/css" />
    <link href="../CSS/EMRPatientRecord.css" rel="stylesheet" type="text/css" />
    <link href="../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css" rel="stylesheet" />
 <link href="../CSS/StyleForms.css" type="text/css" rel="stylesheet" />
        <link href="../CSS/EMRStyle.css" type="text/css" rel="stylesheet" />
</head>
<body>
    <form id="form1" runat="server">

    <asp:ScriptManager runat="server">
                    </asp:ScriptManager>
        <asp:UpdatePanel ID="UpdatePanel1" runat="server">
                        <ContentTemplate>
                    <div id="concurrentmsg" style="position: absolute; top: 40%; left: 30%; height: 102px; width: 383px; background-color: #ee2e8b; visibility: hidden">
                        <div>
                            <span style="color:Black; font-weight: bold; font-size: 15px;" id="concurrent_Msg">..</span>
                        </div>
                        <br />
                        <div style="text-align: center">
                            <input id="Button8" class="NewButton" type="button" value="Continue Edit" onclick="ConcurrentHide()" />
                            <input id="Button9" type="button" class="NewButton" style="margin-left: 5px" onclick="Concurrent_clear()"
                                value="Clear" />
                        </div>
                    </div>

                    <div style="float: left; width: 100%; height: 100%; margin-left: 0%; overflow: auto;">
                          <div id="QDetail" class="PanelBody">

                             

                           


                                  <div id="eclaimsettingtable">

                                    <div>


                                      <tr>

                                             <td style="width: 15%;">Hospital?</td>
                                    <td style="width: 20%;">
                                        <asp:DropDownList runat="server" ID="DdlHospital">
                                        </asp:DropDownList>
                                    </td>
                                    <td style="width: 15%;">Integration Type</td>
                                    <td style="width: 200px;">
                                        <asp:DropDownList ID="ddlEclaimType" runat="server" Style="width: 150px;">
                     
                                            <asp:ListItem Value="">--Select--</asp:ListItem>
                                            <asp:ListItem Value="ERX">ERx/Claim</asp:ListItem>
                                            <asp:ListItem Value="ERXPH">ERx-Pharmacy</asp:ListItem>
                                            <asp:ListItem Value="EAUTH">E-Authorization</asp:ListItem>
                                            <asp:ListItem Value="CEED">CEED</asp:ListItem>
                                            <asp:ListItem Value="PBM">PBM</asp:ListItem>
                                            <asp:ListItem Value="AVMERE">AVMERE</asp:ListItem>
                                             <asp:ListItem Value="INS">InsuranceValidator</asp:ListItem>
                                            <asp:ListItem Value="OTHERS">Others</asp:ListItem>
                                        </asp:DropDownList>


                                    </td>
                                    <td style="width: 107px;">
                                          <input id="btnShow" runat="server" type="button" value="Show [Alt+R]" title="Click to search " class="NewButton" style="" accesskey="R" />
                                    </td>
                                    <td>
                                          <input id="btnClear" runat="server" type="button" value="Clear [Alt+C]" title="Click to clear " class="NewButton" style="" accesskey="C" />
                                    </td>
                                </tr>
                                        </div>

                                          <div id="divEclaim" runat="server" class="LGBorder" style="width: 100%; box-sizing: border-box; height: 100%; border: none">
                            <asp:Repeater ID="rptEclaimSettings" runat="server">
                                    <HeaderTemplate>
                                      
                                    </HeaderTemplate>
                                    <ItemTemplate>
                                    <tr>
                                        <td style="width: 20%;">
                                          
                                            <asp:Label ID="lblParamid" runat="server" Text='<%# Container.DataItem("PARAMID") %>' ></asp:Label>
                                        </td>
                                        <td style="width: 20%;">
                                            <asp:TextBox ID="txtParamvalue" runat="server" Text='<%# Container.DataItem("PARAMVALUE") %>' Style="width: 90%;" ></asp:TextBox>
                                        </td>

                                    </tr>
                                </ItemTemplate>
                                    <FooterTemplate>
                                </FooterTemplate>
                                </asp:Repeater>
                                </div>
                            <div id="divParam" runat="server" style="width: 100%; color: black; height: 100%; box-sizing: border-box; border: none; display: none;" class="LGBorder">
                                <table id="tblNewParam" runat="server" style="width: 100%; margin-top: 0px; display: none" class="CommonTable" cellspacing="0" cellpadding="0">
                                    <tr>
                                        <th class="TdStyle">Sl#</th>
                                        <th>Parameter ID</th>
                                        <th>Parameter Value</th>

                                    </tr>
                                    <tr>
                                        <td class="TdStyle">1</td>
                                        <td>
                                            <input type="text" id="txtpId1" runat="server" style="width: 90%;" />
                                        </td>
                                        <td>
                                            <input type="text" id="txtpvalue1" runat="server" style="width: 90%;" />
                                        </td>
                                    </tr>
                                    <tr>
                                        <td class="TdStyle">2</td>
                                        <td>
                                            <input type="text" id="txtpId2" runat="server" style="width: 90%;" />
                                        </td>
                                        <td>
                                            <input type="text" id="txtpvalue2" runat="server" style="width: 90%;" />
                                        </td>
                                    </tr>
                                    <tr>
                                        <td class="TdStyle">3</td>
                                        <td>
                                            <input type="text" id="txtpId3" runat="server" style="width: 90%;" />
                                        </td>
                                        <td>
                                            <input type="text" id="txtpvalue3" runat="server" style="width: 90%;" />
                                        </td>
                                    </tr>

                                    <tr>
                                        <td class="TdStyle">4</td>
                                        <td>
                                            <input type="text" id="txtpId4" runat="server" style="width: 90%;" />
                                        </td>
                                        <td>
                                            <input type="text" id="txtpvalue4" runat="server" style="width: 90%;" />
                                        </td>
                                    </tr>

                                    <tr>
                                        <td class="TdStyle">5</td>
                                        <td>
                                            <input type="text" id="txtpId5" runat="server" style="width: 90%;" />
                                        </td>
                                        <td>
                                            <input type="text" id="txtpvalue5" runat="server" style="width: 90%;" />
                                        </td>
                                    </tr>

                                </table>
                            </div>
                         <input id="btnSave" runat="server" type="button" value="Save [Alt+S]" title="Click to save" accesskey="S" style="height: 30px; width: 91px;" class="NewButton" />
                      
                    </div>
                </div>
            </ContentTemplate>
        </asp:UpdatePanel>
    </form>
</body>
</html>
