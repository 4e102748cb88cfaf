<%@ Page Title="Passwords" Language="VB" MasterPageFile="~/masterpages/PasswordFramework.Master" AutoEventWireup="true" CodeBehind="default.aspx.vb" Inherits="passwords_shared_default" Async="true" MaintainScrollPositionOnPostback="true" %>

<%@ Import Namespace="PasswordFramework" %>

<%@ Register Assembly="HtmlSanitizer" Namespace="Ganss.XSS" TagPrefix="ganss" %>
<%@ Register Src="~/modals/SavedPasswordSearches.ascx" TagPrefix="local" TagName="SavedPasswordSearches" %>
<%@ Register Src="~/modals/ChangeLogs.ascx" TagPrefix="local" TagName="ChangeLogs" %>
<%@ Register Src="~/modals/EventLog.ascx" TagPrefix="local" TagName="EventLog" %>
<%@ Register Src="~/modals/QueryPasswordsByCustomField.ascx" TagPrefix="local" TagName="QueryPasswordsByCustomField" %>
<%@ Register TagName="PasswordListPickerForMoves" TagPrefix="local" Src="~/controls/PasswordListPickerForMoves.ascx" %>
<%@ Register TagName="SecurityGroupPicker" TagPrefix="local" Src="~/controls/SecurityGroupPicker.ascx" %>
<%@ Register TagName="TextTemplatePicker" TagPrefix="local" Src="~/controls/TextTemplatePicker.ascx" %>
<%@ Register TagName="CommentsControl" TagPrefix="local" Src="~/controls/CommentsControl.ascx" %>
<%@ Register TagName="BulkPasswordScriptRunnerControl" TagPrefix="local" Src="~/controls/BulkPasswordScriptRunnerControl.ascx" %>
<%@ Register TagName="UserPicker" TagPrefix="local" Src="~/controls/UserPicker.ascx" %>
<%@ Register TagName="UserGroupPicker" TagPrefix="local" Src="~/controls/UserGroupPicker.ascx" %>

<asp:Content ID="Content1" ContentPlaceHolderID="MainContentPlaceholder" runat="server">
    <% If SecurityHelper.CurrentUserHasPasswordListAccess() = False Then %>

    <div class="row bg-body-tertiary">
        <div id="NoAccessMessage_Div" runat="server">

            <div class="col">
                <div class="alert alert-danger" role="alert" style="white-space: pre-line; word-break: break-all;">
                    <div style="font-weight: bold; font-size: 1.3em;">Error</div>
                    You do not have access to any Password Lists. Contact an Administrator for access.
                </div>
            </div>

        </div>
    </div>

    <% Else %>

    <div style="padding-top: 5px;">
        <asp:HiddenField ID="ExpandedPanels_HiddenValueField" runat="server" />
        <asp:HiddenField ID="SecurityOverrideEnabled_HiddenField" runat="server" />
        <asp:HiddenField ID="ClearSelectedRowHiddenField" runat="server" />
        <asp:HiddenField ID="ShowFavoritesOnly_HiddenField" runat="server" />
        <asp:HiddenField ID="RestoreState_HiddenField" runat="server" />
        <asp:HiddenField ID="AutoExportState_HiddenField" runat="server" />
        <asp:HiddenField ID="FullScreenPasswordList_HiddenField" runat="server" />
        <asp:HiddenField ID="KeyValuesByColumn_HiddenField" runat="server" />
        <asp:HiddenField ID="ColumnVisibilitiesByColumn_HiddenField" runat="server" />
        <asp:HiddenField ID="SelectedPasswordTotal_HiddenField" runat="server" />
        <asp:HiddenField ID="KeyValuesByAutoComplete_HiddenField" runat="server" />
        <asp:HiddenField ID="SavedUserSearches_HiddenValueField" runat="server" />
        <asp:Button ID="RefreshPasswordGrid_Button" runat="server" Text="Refresh" Style="display: none;" />
    </div>

    <div class="row bg-body-tertiary">


        <%-- START Recent Passwords--%>
        <div class="row" id="RecentPasswords_ListContainer_Div" runat="server" visible="true">
            <div class="col-xs-12 col-sm-12 col-md-12 col-lg-12 col-xl-12 col-xxl-12">

                <telerik:RadDockZone ID="Zone3" runat="server" Orientation="Vertical" EnableAnimation="true" BorderStyle="None" style="z-index: 10 !important;">
                    <telerik:RadDock ID="RecentPasswordsDock" runat="server" Title="Recent Passwords" Width="100%" DockMode="Docked" DockHandle="TitleBar" DefaultCommands="None" AllowedZones="Zone1,Zone2,Zone3,Zone4" CssClass="rdDisabled" Style="border: 0px;">
                        <ContentTemplate>
                            <div id="RecentPasswords_Div" runat="server" style="word-break: break-all;">
                                <div>
                                    <div style="float: left; width: 100%; font-weight: bold; padding-left: 5px; text-shadow: 1px 1px 3px silver;">
                                        <asp:Image ID="Image2" runat="server" ImageUrl="~/Images/black-clock-16.png" Style="padding-left: 3px; padding-right: 3px;" />&nbsp;Recent Passwords
                                                    </div>
                                                </div>

                                            <telerik:RadAjaxPanel ID="RecentPasswordsPanel" runat="server">
                                                    <telerik:RadGrid ID="RecentPasswordsGrid" runat="server" AllowPaging="true" AllowSorting="true" Skin="Metro" AutoGenerateColumns="False" AllowColumnResize="True" ShowStatusBar="True" EnableLinqExpressions="False" PageSize="10" style="margin-top: -5px;">
                                                        <HeaderStyle Wrap="false" />
                                                        <MasterTableView NoRecordsTemplate="You have no Recent Passwords." DataKeyNames="PasswordID,PasswordListID,PasswordList,Title,Description,Permissions,LinkID,PrivatePasswordList,UserName,ProvideAccessReason,PasswordResetEnabled,ScriptID,AccountType,CheckInAt,RequiresCheckOut,CheckOutUserID,CheckOutUserName,ChangeOnCheckin,PropagatePermissions,Notes,HidePasswords" ClientDataKeyNames="PasswordID,PasswordListID,PasswordList,Title,Description,Permissions,LinkID,PrivatePasswordList,UserName,ProvideAccessReason,PasswordResetEnabled,ScriptID,AccountType,CheckInAt,RequiresCheckOut,CheckOutUserID,CheckOutUserName,ChangeOnCheckin,PropagatePermissions,HidePasswords">
                                                            <Columns>

                                                            </Columns>
                                                        </MasterTableView>
                                                        <GroupingSettings CaseSensitive="false" />
                                                        <ClientSettings AllowColumnsReorder="false" EnableRowHoverStyle="True">
                                                            <Selecting AllowRowSelect="false" />
                                                            <Resizing AllowResizeToFit="True" AllowColumnResize="True" AllowRowResize="False" ResizeGridOnColumnResize="False" ClipCellContentOnResize="False" EnableRealTimeResize="False" />
                                                        </ClientSettings>
                                                        <FilterMenu Skin="Metro" EnableTheming="True">
                                                            <CollapseAnimation Type="OutQuint" Duration="200"></CollapseAnimation>
                                                        </FilterMenu>
                                                        <PagerStyle Mode="NextPrevAndNumeric" />
                                                    </telerik:RadGrid>
                                                </telerik:RadAjaxPanel>
                                        </div>

                        </ContentTemplate>
                    </telerik:RadDock>
                </telerik:RadDockZone>

            </div>
        </div>
        <%-- END Recent Passwords --%>


    </div>

    <% End If %>


</asp:Content>
