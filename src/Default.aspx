<%@ Page Language="vb" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="RenvoVan._Default" %>
<!DOCTYPE html>
<html>
<head><title>RenvoVan</title></head>
<body>
    <form id="Form1" method="post" runat="server">
        <p>Please sign in through the logon site.</p>
    </form>
</body>
</html>
