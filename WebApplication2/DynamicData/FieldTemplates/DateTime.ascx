<%@ Control Language="VB" CodeBehind="DateTime.ascx.vb" Inherits="WebApplication2.DateTimeField" %>
<asp:Literal ID="Literal1" runat="server" Text='<%# FieldValueString %>' />
