<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.JWGLHUSJBY" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生毕业</title></head>
<body>
<form id="Form1" runat="server">
<h3>学生毕业</h3>
<p>年级 <asp:DropDownList ID="DropDownList1" runat="server" />
届别 <asp:TextBox ID="TextBox1" runat="server" Columns="6" />
<asp:Button ID="Button1" runat="server" Text="全级毕业" OnClientClick="return confirm('是否将该年级在校学生及其成绩转为毕业生?');" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
