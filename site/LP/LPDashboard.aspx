<%@ Page MasterPageFile="~/LP/LabPortal.master" %>
<asp:Content ContentPlaceHolderID="ContentPlaceHolder1" runat="server">
    <h2>Dashboard</h2>
</asp:Content>
