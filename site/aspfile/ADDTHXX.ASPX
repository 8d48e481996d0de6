<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.ADDTHXXJL" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>获奖情况录入</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<p><asp:Label ID="Label7" runat="server" Text="获奖情况录入" /></p>
<p><asp:Label ID="Label1" runat="server" Text="获奖名称" /> <asp:TextBox ID="TextBox1" runat="server" /></p>
<p><asp:Label ID="Label10" runat="server" Text="姓名" /> <asp:TextBox ID="Textbox4" runat="server" /></p>
<p><asp:Label ID="Label2" runat="server" Text="学年度" /> <asp:DropDownList ID="DropDownList1" runat="server" /></p>
<p><asp:Label ID="Label3" runat="server" Text="学期" />
<asp:DropDownList ID="DropDownList2" runat="server">
  <asp:ListItem>第一学期</asp:ListItem>
  <asp:ListItem>第二学期</asp:ListItem>
</asp:DropDownList></p>
<p><asp:Label ID="Label5" runat="server" Text="类别" />
<asp:DropDownList ID="DropDownList4" runat="server">
  <asp:ListItem>教师获奖</asp:ListItem>
  <asp:ListItem>学生获奖</asp:ListItem>
  <asp:ListItem>学校获奖</asp:ListItem>
</asp:DropDownList></p>
<p><asp:Label ID="Label4" runat="server" Text="奖级" />
<asp:DropDownList ID="DropDownList3" runat="server">
  <asp:ListItem>国家级</asp:ListItem>
  <asp:ListItem>省级</asp:ListItem>
  <asp:ListItem>市级</asp:ListItem>
  <asp:ListItem>区县级</asp:ListItem>
  <asp:ListItem>校级</asp:ListItem>
</asp:DropDownList></p>
<p><asp:Label ID="Label6" runat="server" Text="奖项" />
<asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem>一等奖</asp:ListItem>
  <asp:ListItem>二等奖</asp:ListItem>
  <asp:ListItem>三等奖</asp:ListItem>
  <asp:ListItem>优秀奖</asp:ListItem>
</asp:DropDownList></p>
<p><asp:Label ID="Label9" runat="server" Text="颁奖单位" /> <asp:TextBox ID="Textbox3" runat="server" /></p>
<p><asp:Label ID="Label8" runat="server" Text="颁奖时间" /> <asp:TextBox ID="Textbox2" runat="server" /></p>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="上传" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
