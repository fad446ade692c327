<%@ Control Language="VB" CodeBehind="Boolean_Edit.ascx.vb" Inherits="WebApplication2.Boolean_EditField" %>
<asp:CheckBox ID="CheckBox1" runat="server" />
