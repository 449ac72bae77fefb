<%@ Control Inherits="Alerts" %>
<asp:UpdatePanel ID="upAlerts" runat="server">
    <ContentTemplate><div id="divAlert" runat="server" class="Alert" enableviewstate="false"></div></ContentTemplate>
</asp:UpdatePanel>
