<%@ Control Language="VB" CodeBehind="Decimal_Edit.ascx.vb" Inherits="WebApplication2.Decimal_EditField" %>
<asp:TextBox ID="TextBox1" runat="server" Text='<%# FieldValueEditString %>' />
<asp:RequiredFieldValidator ID="RequiredFieldValidator1" runat="server" ControlToValidate="TextBox1" Display="Dynamic" Enabled="false" />
<asp:CompareValidator ID="CompareValidator1" runat="server" ControlToValidate="TextBox1" Display="Dynamic" Enabled="false" Operator="DataTypeCheck" Type="Double" />
<asp:RegularExpressionValidator ID="RegularExpressionValidator1" runat="server" ControlToValidate="TextBox1" Display="Dynamic" Enabled="false" />
<asp:RangeValidator ID="RangeValidator1" runat="server" ControlToValidate="TextBox1" Display="Dynamic" Enabled="false" Type="Double" />
<asp:DynamicValidator ID="DynamicValidator1" runat="server" ControlToValidate="TextBox1" Display="Dynamic" />
