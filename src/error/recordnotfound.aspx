<%@ Page Language="VB" %>
<!DOCTYPE html>
<html>
<head><title>Record Not Found</title><link rel="stylesheet" type="text/css" href="/App_Themes/stylesheet-8000.css"/></head>
<body><div class="paddingContainer"><div class="title">Record Not Found</div>
The record that was asked for could not be found.<br />
<%= Server.HtmlEncode(CStr(Session("FunctionCall"))) %></div></body>
</html>
