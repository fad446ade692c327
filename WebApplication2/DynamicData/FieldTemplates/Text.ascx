<%@ Control Language="VB" CodeBehind="Text.ascx.vb" Inherits="WebApplication2.TextField" %>
<asp:Literal ID="Literal1" runat="server" Text='<%# FieldValueString %>' />
