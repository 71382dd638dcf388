<%-- The page holds no code, so the class that ASP.NET generates from it may be C#: Mono has no Visual Basic compiler for pages. --%>
<%@ Page Language="C#" AutoEventWireup="false" Inherits="KargomNeredeWeb._Default" %>
<!DOCTYPE html>
<html>
<head>
    <meta charset="utf-8" />
    <title>Kargom Nerede?</title>
</head>
<body>
    <form id="form1" runat="server">
        <asp:TextBox ID="tbTakipNo" runat="server" />
        <asp:Button ID="btnAra" runat="server" Text="Ara" />
        <asp:DetailsView ID="dvDetay" runat="server" />
        <asp:GridView ID="gvDokum" runat="server" />
    </form>
</body>
</html>
