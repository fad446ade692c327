<%@ Page Language="VB" CodeBehind="Edit.aspx.vb" Inherits="WebApplication2.Edit" %>
<html>
<body>
<form runat="server">
<asp:DynamicDataManager ID="DynamicDataManager1" runat="server" AutoLoadForeignKeys="true" />
<h2>Edit entry from table <%= table.DisplayName %></h2>
<asp:ValidationSummary runat="server" HeaderText="List of validation errors" />
<asp:DynamicValidator runat="server" ControlToValidate="DetailsView1" Display="None" />
<asp:DetailsView ID="DetailsView1" runat="server" DataSourceID="DetailsDataSource" DefaultMode="Edit" AutoGenerateEditButton="true"
    OnItemCommand="DetailsView1_ItemCommand" OnItemUpdated="DetailsView1_ItemUpdated" />
<asp:LinqDataSource ID="DetailsDataSource" runat="server" EnableUpdate="true">
    <WhereParameters>
        <asp:DynamicQueryStringParameter />
    </WhereParameters>
</asp:LinqDataSource>
</form>
</body>
</html>
