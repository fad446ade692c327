<%@ Page Language="VB" CodeBehind="Default.aspx.vb" Inherits="WebApplication2._Default" %>
<html>
<body>
<form runat="server">
<h2>Northwind tables</h2>
<asp:GridView ID="Menu1" runat="server" AutoGenerateColumns="false">
    <Columns>
        <asp:TemplateField HeaderText="Table">
            <ItemTemplate>
                <asp:HyperLink runat="server" NavigateUrl='<%# Eval("ListActionPath") %>' Text='<%# Eval("DisplayName") %>' />
            </ItemTemplate>
        </asp:TemplateField>
    </Columns>
</asp:GridView>
</form>
</body>
</html>
