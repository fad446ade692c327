<%@ Control Language="VB" CodeBehind="Boolean.ascx.vb" Inherits="WebApplication2.BooleanField" %>
<asp:CheckBox ID="CheckBox1" runat="server" Enabled="false" />
