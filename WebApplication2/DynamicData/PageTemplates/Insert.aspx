<%@ Page Language="VB" CodeBehind="Insert.aspx.vb" Inherits="WebApplication2.Insert" %>
<html>
<body>
<form runat="server">
<asp:DynamicDataManager ID="DynamicDataManager1" runat="server" AutoLoadForeignKeys="true" />
<h2>Add new entry to table <%= table.DisplayName %></h2>
<asp:ValidationSummary runat="server" HeaderText="List of validation errors" />
<asp:DynamicValidator runat="server" ControlToValidate="DetailsView1" Display="None" />
<asp:DetailsView ID="DetailsView1" runat="server" DataSourceID="DetailsDataSource" DefaultMode="Insert" AutoGenerateInsertButton="true"
    OnItemCommand="DetailsView1_ItemCommand" OnItemInserted="DetailsView1_ItemInserted" />
<asp:LinqDataSource ID="DetailsDataSource" runat="server" EnableInsert="true" />
</form>
</body>
</html>
