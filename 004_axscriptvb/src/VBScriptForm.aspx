<%@ Page AutoEventWireup="false" Inherits="axscriptvb.VBScriptForm" %>
<!DOCTYPE html>
<html>
<head>
    <title>VBScript Demo</title>
</head>
<body>
    <form id="form1" runat="server">
        <p><asp:Label ID="Label20" runat="server" Text="Component:" /> <asp:Label ID="ctlInfo" runat="server" /></p>
        <p><asp:Label ID="Label1" runat="server" Text="Script file:" /> <asp:TextBox ID="ctlScriptFile" runat="server" Columns="80" /></p>
        <p><asp:Label ID="Label2" runat="server" Text="Function:" /> <asp:TextBox ID="ctlFunction" runat="server" /></p>
        <p><asp:Label ID="Label3" runat="server" Text="Timeout (ms):" /> <asp:TextBox ID="ctlTimeout" runat="server" /></p>
        <p><asp:Label ID="Label14" runat="server" Text="Parameter 1:" /> <asp:TextBox ID="ctlParameter1" runat="server" /></p>
        <p><asp:Label ID="Label15" runat="server" Text="Parameter 2:" /> <asp:TextBox ID="ctlParameter2" runat="server" /></p>
        <p><asp:Label ID="Label16" runat="server" Text="Parameter 3:" /> <asp:TextBox ID="ctlParameter3" runat="server" /></p>
        <p><asp:Label ID="Label17" runat="server" Text="Parameter 4:" /> <asp:TextBox ID="ctlParameter4" runat="server" /></p>
        <p><asp:Label ID="Label18" runat="server" Text="Parameter 5:" /> <asp:TextBox ID="ctlParameter5" runat="server" /></p>
        <p><asp:Label ID="Label19" runat="server" Text="Parameter 6:" /> <asp:TextBox ID="ctlParameter6" runat="server" /></p>
        <p><asp:Label ID="Label4" runat="server" Text="Run the function:" /> <asp:Button ID="ctlRun" runat="server" Text="Run" /></p>
        <p><asp:Label ID="Label5" runat="server" Text="Run result:" /> <asp:TextBox ID="ctlRunResult" runat="server" Columns="60" /></p>
        <p><asp:Label ID="Label6" runat="server" Text="Function return number:" /> <asp:TextBox ID="ctlFunctionReturnNumber" runat="server" /></p>
        <p><asp:Label ID="Label7" runat="server" Text="Function return string:" /> <asp:TextBox ID="ctlFunctionReturnString" runat="server" Columns="60" /></p>
        <p><asp:Label ID="Label8" runat="server" Text="Function return info:" /> <asp:TextBox ID="ctlFunctionReturnInfo" runat="server" /></p>
        <p><asp:Label ID="Label9" runat="server" Text="Error source:" /> <asp:TextBox ID="ctlErrorSource" runat="server" Columns="60" /></p>
        <p><asp:Label ID="Label10" runat="server" Text="Error description:" /> <asp:TextBox ID="ctlErrorDescription" runat="server" Columns="60" /></p>
        <p><asp:Label ID="Label11" runat="server" Text="Error line:" /> <asp:TextBox ID="ctlErrorLineNum" runat="server" /></p>
        <p><asp:Label ID="Label12" runat="server" Text="Error character position:" /> <asp:TextBox ID="ctlErrorCharPos" runat="server" /></p>
        <p><asp:Label ID="Label13" runat="server" Text="Error code:" /> <asp:TextBox ID="ctlErrorCode" runat="server" /></p>
    </form>
</body>
</html>
