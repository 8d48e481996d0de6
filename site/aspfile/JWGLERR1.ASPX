<%@ Page Language="C#" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>试用期已满</title></head>
<body>
<h3>试用期已满</h3>
<p>本系统的试用次数已经用完，请注册后再使用。</p>
<p><a runat="server" href="~/aspfile/JWGLADDJUS.ASPX">注册</a></p>
</body>
</html>
