<%@ Page AutoEventWireup="false" Inherits="CydeTec_LostPassword" %>
<html>
<head runat="server" />
<body>
<form runat="server">
<asp:ScriptManager runat="server" />
<asp:UpdatePanel ID="UpdatePanel2" runat="server"><ContentTemplate>
    <asp:PasswordRecovery ID="PasswordRecovery1" runat="server" />
</ContentTemplate></asp:UpdatePanel>
</form>
</body>
</html>
