<%@ Page Language="VB" %>
<!DOCTYPE html>
<html>
<head><title>Access Denied</title><link rel="stylesheet" type="text/css" href="/App_Themes/stylesheet-8000.css"/></head>
<body><div class="paddingContainer"><div class="title">Access Denied</div>
You are not a security administrator with access to this page.</div></body>
</html>
