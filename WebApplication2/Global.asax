<%@ Application Language="VB" CodeBehind="Global.asax.vb" Inherits="WebApplication2.Global_asax" %>
