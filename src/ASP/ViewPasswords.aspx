<%@ Page Title="" Language="VB" MasterPageFile="~/Reporting.Master" AutoEventWireup="false" CodeFile="ViewPasswords.aspx.vb" Inherits="passwords_Shared_viewpasswords" EnableEventValidation="false" maintainScrollPositionOnPostBack="true" %>


<%@ Register Assembly="HtmlSanitizer" Namespace="Passwordstate.HtmlSanitization" TagPrefix="cc1" %>
<%@ Register Assembly="System.Web.Extensions" Namespace="System.Web.UI" TagPrefix="asp" %>


<asp:Content ID="Content1" ContentPlaceHolderID="ContentPlaceHolder1" Runat="Server">

    <asp:PlaceHolder ID="MainHeadingAdminPlaceHolder" runat="server" Visible="false"><h1>Shared Password Administration - Manage Shared Passwords and Folders</h1></asp:PlaceHolder>
    <asp:PlaceHolder ID="MainHeadingReportingPlaceHolder" runat="server" Visible="false"><h1>Shared Password Reporting</h1></asp:PlaceHolder>


        <div class="reporting-area nobackground">

        <div class="left-indent">
            
            <asp:UpdatePanel runat="Server" ID="UpdatePanel7" UpdateMode="Conditional">
            <ContentTemplate>

            <div id="savedSearches" runat="server">
                <font color="#8c9daf"><b>Saved Searches</b></font>
                <telerik:RadGrid id="savedSearchGrid" runat="server" Width="100%" allowpaging="False" AllowSorting="False" GridLines="None"                     
                    onitemcreated="savedSearchGrid_ItemCreated" onitemdatabound="savedSearchGrid_ItemDataBound">

                    <HeaderContextMenu CssClass="GridContextMenu GridContextMenu_Default"></HeaderContextMenu>

                    <SortingSettings EnableSkinSortStyles="False" />
                    <ClientSettings EnablePostBackOnRowClick="False" AllowColumnsReorder="false">
                        <ClientEvents OnColumnHidden="ColumnHiddenHandler" OnColumnShown="ColumnShownHandler" OnCommand="OnCommandHandler" />
                        <Scrolling AllowScroll="false" UseStaticHeaders="true" />
                    </ClientSettings>

                </telerik:RadGrid>
                <br />
            </div>     


            <!-- Filters -->
            <div class="report-generation">

                <div>
                    
                    <table width="100%">
                        <tr>
                            <td colspan="2">
                                <table>
                                    <tr>
                                        <td style="width: 165px;">
                                            <asp:CheckBox ID="chkDisplayAllPasswords" runat="server" Text=""></asp:CheckBox>
                                            <asp:Label ID="lblShowAllPasswords" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Display All Results"></asp:Label>
                                        </td>
                                        <td>
                                            <asp:PlaceHolder ID="phSavedSearches" runat="server"></asp:PlaceHolder>

                                        </td>
                                    </tr>
                                </table>
                            </td>
                        </tr>
                        <tr>
                            <td><br /></td>
                        </tr>
                            
                        <tr style="vertical-align: top;">

                            <td style="width: 50%">
                                <div class="navigation-bar">
                                    <asp:Label ID="Label1" Text="Tree View" ForeColor="#8C9DAF" Font-Bold="true" Font-Italic="false" Font-Underline="false" runat="server" />
                                </div>

                                <div style="margin: auto; vertical-align: top;">

                                    <div style="width: 100%; padding: 10px; float: left;">

                                        <div class="reporting-filter-tree-area">
                                            <table style="width: 100%; height: auto; table-layout: fixed; word-break: break-all; word-wrap: break-word;">
                                                <tr>
                                                    <td style="width: 50px; vertical-align: top; padding-top: 3px;">
                                                        <asp:Label ID="Label2" runat="server" Text="Search:" Font-Bold="true" ForeColor="#8C9DAF"></asp:Label>
                                                    </td>

                                                    <td>
                                                        <div style="width: 100%;">
                                                            <div style="float: left; width: 100%;">
                                                                <telerik:RadTextBox EmptyMessage="" ID="treeViewPasswordSearch" Width="60%" runat="server"></telerik:RadTextBox>
                                                                <asp:Button runat="server" Text="Search Treeview" ID="searchTreeBtn" OnClick="searchTreeBtn_OnClick"></asp:Button>
                                                            </div>
                                                        </div>
                                                    </td>

                                                </tr>
                                            </table>
                                            <asp:Button ID="btnExpandAllFolders" runat="server" Text="Expand All" OnClick="btnExpandAllFolders_Click"></asp:Button>

                                            <p></p>

                                            <telerik:RadTreeView ID="treeViewPasswordFolders" CssClass="treeViewMain" runat="server" OnNodeClick="Node_Click" CausesValidation="false" ></telerik:RadTreeView>

                                        </div>

                                    </div>

                                </div>
                            </td>

                            <td style="width: 50%">
                                <div style="padding-right: 40px;">

                                    <div class="navigation-bar">
                                        <asp:Label ID="Label4" Text="Filter Results" ForeColor="#8C9DAF" Font-Bold="true" Font-Italic="false" Font-Underline="false" runat="server" />
                                    </div>

                                    <div style="margin-left: 10px;">

                                        <table>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 140px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label7" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Password Strength" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbPasswordStrength" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="140px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 140px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label3" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Expires" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbExpirySearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="140px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 140px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label14" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Last Modified" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbModifySearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="140px" />
                                                </td>
                                            </tr>
                                        </table>

                                    </div>

                                </div>
                                
                                <div style="margin-left: 10px; text-align: right; margin-top: 10px;">
                                
                                    <asp:Button ID="btnSavedSearch" runat="server" OnClientClick="showSavedSearchPopup(); return false;" Text="Save Search" />
                                                
                                    <asp:Button ID="btnClearSearchFilters" runat="server" OnClientClick="ClearFilters(); return false;" Text="Clear Filters" />
                                    <asp:Button ID="btnLoadSearchFilters" runat="server" OnClick="LoadSearchFilters" Width="120" Text="Load Filters" style="padding: 0; border-width: 0; background-color: Transparent; position: absolute; left: -9999px;" />
                                    <asp:Button ID="btnRunReport" Text="Run Report" runat="server" OnClientClick="DisplayPleaseWaitMessage(this, 'Generating report, please wait...', false);" />
                                </div>

                            </td>
                                
                        </tr>
                    </table>

                </div>
                    

                <div class="height20"></div>


                <!-- Advanced Filters -->
                <div id="modifySearchTools" style="display: none" >

                    <asp:UpdatePanel runat="Server" ID="UpdatePanel26" UpdateMode="Conditional">
                        <ContentTemplate>
                            <table>
                                <tr>

                                    <td>  <!-- column 1 -->
                                        <table>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label5" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Password List" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbPasswordBreachSearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label16" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Description" />
                                                </td>
                                                <td>
                                                    <asp:TextBox ID="txtDescriptionSearchText" runat="server"></asp:TextBox>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbDescriptionSearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="UsernameLabel2" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Username" />
                                                </td>
                                                <td>
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbUsernameSearchText" runat="server"></telerik:RadTextBox>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbUserNameSearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label22" Text="Url" runat="server" Font-Bold="true" ForeColor="#8C9DAF" />
                                                </td>
                                                <td>
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbUrlSearchText" runat="server"></telerik:RadTextBox>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbUrlSearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 120px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label52" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Account Type"></asp:Label>
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbAccountType" runat="server" Width="120px"></telerik:RadComboBox>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbAccountTypeSearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="lblManagedAccountSearch" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Managed Account" />
                                                </td>
                                                <td>
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbManagedAccountSearch" runat="server" />
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbManagedAccountSearchType" runat="server" Width="120px" EnableViewState="true" ViewStateMode="Enabled" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="lblHostAccountSearch" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Host/IP Address" />
                                                </td>
                                                <td>
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbHostAccountSearch" runat="server" />
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbHostAccountSearchType" runat="server" Width="120px" EnableViewState="true" ViewStateMode="Enabled" />
                                                </td>
                                            </tr>

                                        </table>

                                    </td>

                                    <td style="width: 50px;">&nbsp;</td>

                                    <td>    <!-- column 2 -->
                                        <table>
                                            
                                            <tr style="vertical-align: central;">
                                                <td style="width: 100px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="SecurityGroup" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Authorized Groups" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="DropCriteria3" runat="server" DataTextField="SecurityGroupName" DataValueField="SecurityGroupID"></telerik:RadComboBox>
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 120px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label23" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Authorized Users / As Gui" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbAuthorizedUserID" runat="server" DataTextField="FullName" DataValueField="UserID" Width="260px" RenderMode="Lightweight" AllowCustomText="false"></telerik:RadComboBox>
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 120px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="lblAuthorizedUsersAPI" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Authorized Users / API" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbAuthorizedUsersAPI" runat="server" DataTextField="FullName" DataValueField="UserID" Width="260px" RenderMode="Lightweight" AllowCustomText="false"></telerik:RadComboBox>
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 100px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label18" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text=" " />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGroupsOrUsers" runat="server" Width="140" AutoPostBack="true" OnSelectedIndexChanged="rcbGroupsOrUsers_SelectedIndexChanged" CausesValidation="false">
                                                        <Items>
                                                            <telerik:RadComboBoxItem Selected="true" Text="Any Group Or User" Value="0" />
                                                            <telerik:RadComboBoxItem Text="Any Group" Value="1" />
                                                            <telerik:RadComboBoxItem Text="All Groups" Value="2" />
                                                            <telerik:RadComboBoxItem Text="Any User" Value="3" />
                                                            <telerik:RadComboBoxItem Text="All Users" Value="4" />
                                                        </Items>
                                                    </telerik:RadComboBox>
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 100px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label9" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Only Show This Group" />
                                                </td>
                                                <td>
                                                   <telerik:RadComboBox EmptyMessage="" ID="DropCriteria4" runat="server" DataTextField="GroupName" DataValueField="GroupID" Width="260px"  RenderMode="Lightweight"></telerik:RadComboBox>
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;"> 
                                                <td style="width: 100px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label10" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Only Show These Users" />
                                                </td>
                                                <td>
                                                    <telerik:RadComboBox EmptyMessage="" ID="DropCriteria5" runat="server" DataTextField="FullName" DataValueField="UserID" Width="260px" RenderMode="Lightweight"></telerik:RadComboBox>
                                                </td>
                                            </tr>

                                        </table>

                                    </td>

                                    <td style="width: 50px;">&nbsp;</td>
                                            
                                    <td>    <!-- column 3 -->
                                        <table>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label6" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 1" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField1" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField1SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label8" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 2" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField2" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField2SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label15" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 3" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField3" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField3SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label12" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 4" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField4" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField4SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label13" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 5" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField5" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField5SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                            <tr style="vertical-align: central;">
                                                <td style="width: 150px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label19" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Field 6" />
                                                </td>
                                                <td style="width: 160px;">
                                                    <telerik:RadTextBox EmptyMessage="" ID="rtbGenericField6" runat="server"></telerik:RadTextBox>
                                                </td>
                                                <td style="width: 120px">
                                                    <telerik:RadComboBox EmptyMessage="" ID="rcbGenericField6SearchType" runat="server" EnableViewState="true" ViewStateMode="Enabled" Width="120px" />
                                                </td>
                                            </tr>
                                        </table>

                                    </td>
                                
                                    <td>&nbsp;</td>

                                    <td>    <!-- column 4 -->
                                        <table>

                                            <tr style="vertical-align: central;">
                                                <td style="width: 100px; height: 30px; vertical-align: central;">
                                                    <asp:Label ID="Label21" runat="server" Font-Bold="true" ForeColor="#8C9DAF" Text="Show Session<br/>Initiation Sessions" />
                                                </td>
                                                <td>
                                                   <asp:CheckBox ID="chkShowSessionInitiationCredentials" runat="server" Text=" " Checked="true"></asp:CheckBox>
                                                </td>
                                            </tr>

                                        </table>
                                    </td>

                                </tr>
                            </table>
                        </ContentTemplate>
                        <Triggers>
                            <asp:AsyncPostBackTrigger ControlID="rcbGroupsOrUsers" EventName="SelectedIndexChanged" />
                        </Triggers>
                    </asp:UpdatePanel>

                    <br/>
                </div>
             
            </div> 
            </ContentTemplate>
            </asp:UpdatePanel>
            

            <div class="left-indent">
                <asp:UpdatePanel runat="server" ID="UpdatePanel6" UpdateMode="Conditional">
                    <ContentTemplate>

                        <asp:Panel ID="pnlPermissionDetails" runat="server">
                            <div id="permissionDetails" style="text-align: center">

                                <asp:Label runat="server" ID="lblSharedAccessTotalCredentials" text=" " Font-Bold="True" ForeColor="#8C9DAF" />

                                <div class="height10"></div>

                                <div style="color: #8C9dAf; float: left; width: 100%;">
                                    <a class="expand_collapse_collasped" href="javascript:NEWexpandcollapse('div_accesslists_sharedaccess', 'one');"></a>
                                    <asp:Label ID="lblAccessListExpandCollapse" Text="Access Lists" Font-Bold="true" ForeColor="#8C9dAf" runat="server"></asp:Label>
                                </div>

                                <div id="div_accesslists_sharedaccess" class="dropshadow hideexpandcollapsedebug" style="padding: 3px 3px 10px 3px;">
                                    <telerik:RadGrid id="radGridAccessList" runat="server" Width="100%" AllowPaging="False" AllowSorting="False" OnItemDatabound="radGridAccessList_DataBound" OnItemCreated="radGridAccessList_ItemCreated" CssClass="GridRemovePadding" HeaderStyle-Font-Bold="true" ItemStyle-CssClass="LeftAlign" FilterItemStyle-CssClass="LeftAlign" AlternatingItemStyle-CssClass="LeftAlign">
                                                                                                
                                        <FilterMenu CssClass="RadFilterMenu GridFilterMenu_Default"></FilterMenu>
                                        <SortingSettings EnableSkinSortStyles="False" />
                                        <ClientSettings EnablePostBackOnRowClick="false">
                                            <Scrolling AllowScroll="false" UseStaticHeaders="true" />
                                        </ClientSettings>

                                    </telerik:RadGrid>
                                </div>

                                <div class="height20"></div>

                                <div style="color: #8C9dAf;">
                                    <a class="expand_collapse_collasped" href="javascript:NEWexpandcollapse('div_accessrights_sharedaccess', 'one');"></a>
                                    <asp:Label ID="Label11" Text="Access Rights" Font-Bold="true" ForeColor="#8C9dAf" runat="server"></asp:Label>
                                    <font style="color: #8C9DAF">(granted to users in the Access Lists above)</font>
                                </div>

                                <div id="div_accessrights_sharedaccess" class="dropshadow hideexpandcollapsedebug" style="padding: 3px 3px 10px 3px;">
                                    <telerik:RadGrid id="radGridPermissions" runat="server" Width="100%" AllowPaging="False" AllowSorting="False" OnItemDatabound="radGridPermissions_DataBound" OnItemCreated="radGridPermissions_ItemCreated" CssClass="GridRemovePadding" HeaderStyle-Font-Bold="true" ItemStyle-CssClass="LeftAlign" FilterItemStyle-CssClass="LeftAlign" AlternatingItemStyle-CssClass="LeftAlign">
                                                                                                
                                        <FilterMenu CssClass="RadFilterMenu GridFilterMenu_Default"></FilterMenu>
                                        <SortingSettings EnableSkinSortStyles="False" />
                                        <ClientSettings EnablePostBackOnRowClick="false">
                                            <Scrolling AllowScroll="false" UseStaticHeaders="true" />
                                        </ClientSettings>

                                    </telerik:RadGrid>

                                </div>

                            </div>
                        </asp:Panel>

                    </ContentTemplate>
                </asp:UpdatePanel>

            </div>

            <div id="singlepassword" style="vertical-align: top; display: none; padding-left: 20px; padding-right: 10px; width:100%;">
            
                <div style="float: right; text-align: right; height: 23px; margin-right: 4px; margin-top: 5px;">
                    <table>
                        <tr>
                            <td style="padding-right: 10px;">
                                <asp:Button ID="btnHideSinglePassword" runat="server" OnClientClick="hideSinglePassword(); return false;" Text="Close" />
                            </td>
                            <td>
                                <asp:ImageButton ID="MaximizeButtonSinglePassword" runat="server" ImageUrl="~/images/maximize.gif" OnClientClick="maximizeSinglePassword(); return false;" ToolTip="Maximize" Visible="false" Style="padding-top: 3px;" />
                                <asp:ImageButton ID="MinimizeButtonSinglePassword" runat="server" ImageUrl="~/images/minimize.gif" OnClientClick="minimizeSinglePassword(); return false;" ToolTip="Minimize" Visible="False"  Style="padding-top: 3px;" />
                            </td>
                        </tr>
                    </table>
                </div>

                <asp:PlaceHolder ID="phSinglePasswordView" runat="server"></asp:PlaceHolder>

            </div>

        </div>

        <asp:UpdatePanel runat="server" ID="UpdatedPanel3" UpdateMode="Conditional">
            <ContentTemplate>
                <asp:PlaceHolder ID="phResultsGrid" Visible="true" runat="server">

                    <asp:HiddenField runat="server" ID="hfSortBy" Value="RowNumber" />
                    <asp:HiddenField runat="server" ID="hfSortBySearch" Value="" />
                    <asp:HiddenField runat="server" ID="hfOrderBySearch" Value="" />

                    <asp:HiddenField runat="server" ID="hfPageNumberSearch" Value="0" />
                    <asp:HiddenField runat="server" ID="hfPageSizeSearch" Value="0" />
                    
                    <asp:HiddenField runat="server" ID="hfSqlToOrderResults" />
                    <asp:HiddenField runat="server" ID="hfSqlForNextQuery" />

                    <asp:HiddenField ID="hfTotalRecords" Value="0" runat="server" />

                    <asp:PlaceHolder ID="rptResultsPlaceHolder" runat="server">

                        <div class="report-area">

                            <asp:UpdatePanel runat="server" ID="UpdatePanel19" UpdateMode="Conditional">
                                <ContentTemplate>

                                    <div id="resultsGridID" runat="server" style="margin-top:20px;">

                                        <div class="report-header">

                                            <table style="width: 100%;">
                                                <tr>
                                                    <td style="width: 100%;" align="left">
                                                        <div id="numberOfPasswordsDisplayed" style="width: 100%;">
                                                            <asp:Label ID="lblTotalRecords" Text="" runat="server" Font-Bold="false" ForeColor="#8C9DAF" />
                                                        </div>
                                                    </td>
                                                    <td>&nbsp;&nbsp;&nbsp;</td>

                                                </tr>
                                            </table>
                                            
                                        </div>

                                        <div class="report-grid">

                                            <div style="text-align: right; width: 100%;">
                                                <div style="padding-right: 60px; float: left; width: 20%;">
                                                    <asp:Label ID="lblGridNoRecords" runat="server" Visible="False" Font-Bold="True" Text="No records found" ForeColor="#8C9DAF" />
                                                </div>
                                            </div>

                                            <div class="height10"></div>


                                            <telerik:RadGrid id="radGridResultsGrid" runat="server" Width="100%" AllowPaging="True" AllowSorting="True" 
                                                             OnItemCreated="radGridMainPasswords_ItemCreatedSearch" 
                                                             OnItemCommand="radGridMainPasswords_ItemCommandSearch" 
                                                             OnPreRender="radGridMainPasswords_PreRender" 
                                                             OnItemDataBound="radGridResultsGrid_DataBound" 
                                                             OnDataBound="radGridResultsGrid_DataBound2"
                                                             >
                                                
                                                <GroupingSettings ShowUnGroupButton="True" />
                                                <HeaderContextMenu CssClass="GridContextMenu GridContextMenu_Default"></HeaderContextMenu>

                                                <ClientSettings EnablePostBackOnRowClick="false" AllowColumnsReorder="false">
                                                    <Scrolling AllowScroll="True" UseStaticHeaders="true" FrozenColumnsCount="3"  SaveScrollPosition="True" />
                                                    <Selecting EnableDragToSelectRows="False" />
                                                    <ClientEvents OnGridCreated="GridCreated" OnColumnHidden="ColumnHiddenHandler" OnColumnShown="ColumnShownHandler" OnCommand="OnCommandHandler" OnRowExpanded="RowToggle" OnRowCollapsed="RowToggle" />
                                                </ClientSettings>
                                                
                                                <PagerStyle Mode="NextPrevAndNumeric" ShowPagerText="False" />
                                            </telerik:RadGrid>

                                            <div class="height10"></div>

                                            <div style="clear: both;">

                                                <asp:HiddenField runat="server" ID="hidGridCurrentPage" />
                                                <asp:HiddenField runat="server" ID="hidNavigateRecordFromGrid" />
                                                <asp:HiddenField runat="server" ID="hidGridColumnList" Value="-1" />

                                                <div style="float: left; text-align: left;">
                                                    <asp:LinkButton runat="server" ID="btnPreviousPageItem" OnClick="btnPreviousPageItem_Click" ToolTip="Navigate to the Previous Record">
                                                        <span class="previous"></span>
                                                    </asp:LinkButton>
                                                    <asp:LinkButton runat="server" ID="btnNextPageItem" OnClick="btnNextPageItem_Click" ToolTip="Navigate to the Next Record">
                                                        <span class="next"></span>
                                                    </asp:LinkButton>
                                                </div>

                                                <div id="masterPassEntry" class="floatLeft ml10 mt2"></div>
                                                
                                                <div style="text-align: right; float: right;">

                                                    <telerik:RadComboBox EmptyMessage="" OnSelectedIndexChanged="ddlExportType_SelectedIndexChanged" AutoPostBack="true" EnableViewState="true" RenderMode="Lightweight" ID="ddlExportType" Width="170" runat="server" Visible="false">
                                                        <Items>
                                                            <telerik:RadComboBoxItem Text="- Export to File Options -" Value="-1" Selected="True" />
                                                            <telerik:RadComboBoxItem Text="XML, retain all data" Value="1XML" />
                                                            <telerik:RadComboBoxItem Text="CSV, retain all data" Value="1CSV" />
                                                            <telerik:RadComboBoxItem Text="XML, hide sensitive data" Value="2XML" />
                                                            <telerik:RadComboBoxItem Text="CSV, hide sensitive data" Value="2CSV" />
                                                        </Items>
                                                    </telerik:RadComboBox>
                                                    <asp:Button runat="server" ID="btnExportToFilePreConfigured" Text="Export" Visible="False" />

                                                    <!-- The Export to spread sheet Options -->
                                                    <telerik:RadComboBox EmptyMessage="" OnSelectedIndexChanged="btnExportToExcel_SelectedIndexChanged" AutoPostBack="True" EnableViewState="true" RenderMode="Lightweight" ID="ddlExportToSpreadsheet" runat="server" Width="180" Visible="false">
                                                        <Items>
                                                            <telerik:RadComboBoxItem Text="- Export to Excel Options -" Value="-1" />
                                                            <telerik:RadComboBoxItem Text="Export without passwords" Value="ExportExcelWithoutPasswords" />
                                                            <telerik:RadComboBoxItem Text="Export without mask" Value="ExportExcelWithUnmask" />
                                                        </Items>
                                                    </telerik:RadComboBox>

                                                    <asp:LinkButton runat="Server" ID="btnExportToExcel" OnClientClick="DisplayPleaseWaitMessage(this, 'Generating spreadsheet, please wait...', false);" OnClick="btnExportToExcel_Click" Visible="false">
                                                        <img alt="" title="Export To Excel" style="height: 13px; vertical-align: top;" src="../../images/ExcelIcon.png" />
                                                    </asp:LinkButton>

                                                    <asp:LinkButton runat="Server" ID="btnExportToPDF" OnClientClick="openExportToPDFPopup(); return false;" Visible="False">
                                                        <img alt="" title="Export To PDF" style="height: 13px; vertical-align: top;" src="../../images/pdf.png" />
                                                    </asp:LinkButton>
                                                    <div style="float: right;">
                                                        <asp:Button ID="btnSelectColumns" runat="Server" OnClick="btnSelectColumns_Click" Text="Columns" Visible="False" OnClientClick="setModifyTableColumnsHeight(); return false;" />
                                                    </div>

                                                </div>

                                            </div>

                                        </div>

                                        <div class="height150"></div>


                                    </div>


                                </ContentTemplate>
                            </asp:UpdatePanel>

                        </div>

                    </asp:PlaceHolder>

                </asp:PlaceHolder>
            </ContentTemplate>
        </asp:UpdatePanel>

    </div>

    <%-- Save Search Form --%>
    <script type="text/javascript">
        var accountId = "";
        var isAdmin = <%= Session()("AdminLevel") = "Admin" %>;
        var searchAlertDialog;

        // save id of search if loading a saved search
        function bindSearchIdWithAccount(searchId) {
            accountId = searchId;
        }

        function showSavedSearchPopup() {
            $("#savedSearchGrid_ctl00").find("tr.rgNoRecords").parent().hide();

            setTimeout(function () {
                $("#searchFormPopup").modal({
                    autoResize: true
                });
            }, 200);
            return false;
        }

        function beginSaveSearch() {

            var sharedSearch = $("#sharedSearch").is(":checked");
            var searchName = $("#searchName").val();

            // add in parameters you need to display the correct modal
            if (!isAdmin) {
                savePrivateSearch(searchName);
            } else {
                // check if user wants to save as private or shared search
                if (!sharedSearch) {
                    savePrivateSearch(searchName);
                } else {
                    // must save as shared search
                    saveSharedSearch(searchName);
                }
            }
            $("#searchName").val("");
            $("#sharedSearch").prop("checked", false);
            return false;  // to prevent postback
        }

        function savePrivateSearch(searchName) {

            $.modal.close();
            resetSearchTimeoutTracker();
            $.get('Handlers/ReportingHandler.ashx?action=save-private-search&pageName=credentialReporting&searchFields=' + accountId + '&name=' + searchName,
                    function (data) {

                        $("#savedSearchGrid").html(data);
                        loadSearchGridTooltips('#savedSearchGrid');

                        changeMainMarginHeightByHtml('savedSearchGrid');
                    });
        }

        function saveSharedSearch(searchName) {
            $.modal.close();
            resetSearchTimeoutTracker();
            $.get('Handlers/ReportingHandler.ashx?action=save-shared-search&pageName=credentialReporting&searchFields=' + accountId + '&name=' + searchName,
                    function (data) {
                        $("#savedSearchGrid").html(data);
                        loadSearchGridTooltips('#savedSearchGrid');

                        changeMainMarginHeightByHtml('savedSearchGrid');
                    });
        }

    </script>

    <div id="searchFormPopup" class="modal small-modal" style="display: none;">

        <div id="topOfForm"></div>
        
        <div class="modal-box">
            <header>
                <div class="titleText">Save Search</div>
                <div class="button-box">
                    <button class="button close-btn" onclick="$.modal.close(); return false;"><i class="material-icons icon-close"></i></button>
                </div>
            </header>
            
            <div class="content">


                <div id="searchButtons" style="float: right; text-align: right; height: 23px; margin-right: 4px;">
                    <table>
                        <tr>
                            <td style="padding-right: 10px;">
                                <button id="btnhideSavedSearch" runat="server" type="button" onclick="$.modal.close(); return false;"><span class="material-icons">close</span></button>
                            </td>
                        </tr>
                    </table>
                </div>

                <div class="main-form description-label-spacing no-wrap" runat="Server"> 

                    <table style="min-width: 500px;">
                        <tr>
                            <td>Enter your search name:</td>
                            <td><input id="searchName" type="text" style="width: 200px;"/></td>
                        </tr>
                        <tr>
                            <td class="text-top">Only show search to yourself (hide from other Admins):</td>
                            <td class="text-top"><div class="checkboxStyle"><input type="checkbox" runat="server" name="chkGlobal" onchange="initiateHideFromOtherAdmins(this.id + checked);" id="sharedSearch" value="true" size="35"/></div></td>
                        </tr>
                        <tr>
                            <td class="text-top">
                                <a href="javascript:void(0)" onclick="startDeleteSavedSearchCheck(); return false;">Delete a Saved Search</a>
                                <br />...saved searches shared with all admins
                            </td>
                            <td class="text-top">
                                <button id="btnSaveSearch" type="button" onclick="beginSaveSearch();">Save Search</button>
                            </td>
                        </tr>
                    </table>    
                </div>
            </div>
        </div>
    </div>
    


</asp:Content>
