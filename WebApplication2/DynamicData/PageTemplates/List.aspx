<%@ Page Language="VB" CodeBehind="List.aspx.vb" Inherits="WebApplication2.List" %>
<%@ Register Src="~/DynamicData/Content/DropDown.ascx" TagName="DropDown" TagPrefix="wa" %>
<html>
<body>
<form runat="server">
<asp:DynamicDataManager ID="DynamicDataManager1" runat="server" AutoLoadForeignKeys="true" />
<h2><%= table.DisplayName %></h2>
<asp:ValidationSummary runat="server" HeaderText="List of validation errors" />
<asp:DynamicValidator runat="server" ControlToValidate="GridView1" Display="None" />
<asp:FilterRepeater ID="FilterRepeater" runat="server">
    <ItemTemplate>
        <%# Eval("DisplayName") %>
        <wa:DropDown ID="DynamicFilter" runat="server" OnSelectedIndexChanged="OnFilterSelectedIndexChanged" />
    </ItemTemplate>
</asp:FilterRepeater>
<asp:GridView ID="GridView1" runat="server" DataSourceID="GridDataSource" AllowPaging="true" AllowSorting="true">
    <Columns>
        <asp:TemplateField>
            <ItemTemplate>
                <asp:HyperLink runat="server" NavigateUrl='<%# table.GetActionPath("Edit", GetDataItem()) %>' Text="Edit" />
                <asp:LinkButton runat="server" CommandName="Delete" CausesValidation="false" Text="Delete" OnClientClick='return confirm("Delete this item?");' />
                <asp:HyperLink runat="server" NavigateUrl='<%# table.GetActionPath("Details", GetDataItem()) %>' Text="Details" />
            </ItemTemplate>
        </asp:TemplateField>
    </Columns>
    <EmptyDataTemplate>There are no items in this table.</EmptyDataTemplate>
</asp:GridView>
<asp:LinqDataSource ID="GridDataSource" runat="server" EnableDelete="true">
    <WhereParameters>
        <asp:DynamicControlParameter ControlID="FilterRepeater" />
    </WhereParameters>
</asp:LinqDataSource>
<asp:HyperLink ID="InsertHyperLink" runat="server" Text="Insert new item" />
</form>
</body>
</html>
