<%@ Control Language="VB" CodeBehind="Children.ascx.vb" Inherits="WebApplication2.ChildrenField" %>
<asp:HyperLink ID="HyperLink1" runat="server" NavigateUrl='<%# GetChildrenPath() %>' />
