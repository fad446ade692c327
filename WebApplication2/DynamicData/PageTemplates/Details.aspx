<%@ Page Language="VB" CodeBehind="Details.aspx.vb" Inherits="WebApplication2.Details" %>
<html>
<body>
<form runat="server">
<asp:DynamicDataManager ID="DynamicDataManager1" runat="server" AutoLoadForeignKeys="true" />
<h2>Entry from table <%= table.DisplayName %></h2>
<asp:DetailsView ID="DetailsView1" runat="server" DataSourceID="DetailsDataSource">
    <Fields>
        <asp:TemplateField>
            <ItemTemplate>
                <asp:HyperLink runat="server" NavigateUrl='<%# table.GetActionPath("Edit", GetDataItem()) %>' Text="Edit" />
            </ItemTemplate>
        </asp:TemplateField>
    </Fields>
</asp:DetailsView>
<asp:LinqDataSource ID="DetailsDataSource" runat="server">
    <WhereParameters>
        <asp:DynamicQueryStringParameter />
    </WhereParameters>
</asp:LinqDataSource>
<asp:HyperLink ID="ListHyperLink" runat="server" Text="Show all items" />
</form>
</body>
</html>
