<%@ Page Theme="KendoUI" %>
<html>
<head runat="server"><title>KendoUI</title></head>
<body>The KendoUI theme links its sheets above.</body>
</html>
