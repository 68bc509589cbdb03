<%@ Page Inherits="LP_LPLogin" %>
<!DOCTYPE html>
<html>
<head runat="server">
    <title>Lab Portal :: Sign in</title>
</head>
<body>
    <form id="form1" runat="server">
        <table>
            <tr><td>User code</td><td><input type="text" id="txtUserCode" runat="server" /></td></tr>
            <tr><td>Password</td><td><input type="password" id="txtPassword" runat="server" /></td></tr>
            <tr><td></td><td><input type="submit" id="btnLogin" runat="server" value="Sign in" onserverclick="btnLogin_ServerClick" /></td></tr>
        </table>
        <span id="lblMessage" runat="server" style="color:red;"></span>
    </form>
</body>
</html>
