<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.typelyjw" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>历年成绩走势图</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="历年期末考试成绩走势图" /></h3>
<p><asp:DropDownList ID="DropDownList1" runat="server" />
<asp:DropDownList ID="DropDownList2" runat="server">
  <asp:ListItem>第一</asp:ListItem><asp:ListItem>第二</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="DropDownList3" runat="server" />
<asp:DropDownList ID="DropDownList4" runat="server" />
<asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem>平均分</asp:ListItem><asp:ListItem>合格率</asp:ListItem><asp:ListItem>优秀率</asp:ListItem><asp:ListItem>学生人数</asp:ListItem></asp:DropDownList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="显示" />
<asp:LinkButton ID="RETUPAGE" runat="server" Text="返回" /></p>
<asp:Image ID="Image1" runat="server" />
</form>
</body>
</html>
