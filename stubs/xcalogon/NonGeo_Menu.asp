<!-- Stand-in for the logon site's menu (classic ASP, not part of this code): a static page that hands users in. -->
<!DOCTYPE html>
<html>
<head><title>Non-Geographic Codes - Menu (stand-in)</title></head>
<body>
    <h3>Menu (logon site stand-in)</h3>
    <ul>
        <li><a href="/RenvoVan/Default.aspx?Auth=drasalix&amp;UserID=1&amp;Page=Backup">Date Calculator</a></li>
        <li><a href="/RenvoVan/Default.aspx?Auth=drasalix&amp;UserID=1&amp;Page=CodeValidator">Code Validator</a></li>
        <li><a href="/RenvoVan/Default.aspx?Auth=drasalix&amp;UserID=1&amp;Page=NonGeo_RqstViewCode">View a Non-Geographic Code</a></li>
        <li><a href="/RenvoVan/Default.aspx?Auth=drasalix&amp;UserID=1&amp;Page=NonGeo_FormA_FillForm">New Form A</a></li>
        <li><a href="/RenvoVan/Default.aspx?Auth=drasalix&amp;UserID=1&amp;Page=NonGeo_FormC_FillForm">New Form C</a></li>
    </ul>
</body>
</html>
