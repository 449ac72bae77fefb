<%@ Control Inherits="Alerts" %>
<asp:UpdatePanel ID="upAlerts" runat="server">
    <ContentTemplate><div id="divAlert" runat="server" class="Alert"></div></ContentTemplate>
</asp:UpdatePanel>
