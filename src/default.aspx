<%@ Page Language="VB" %>
<!DOCTYPE html>
<html>
<head><title>Password Strength Policies</title><link rel="stylesheet" type="text/css" href="/App_Themes/stylesheet-8000.css"/></head>
<body><div class="paddingContainer"><div class="title">Password Strength Policies</div></div></body>
</html>
