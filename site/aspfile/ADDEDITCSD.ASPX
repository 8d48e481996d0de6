<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.ADDEDITCSD" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教师档案</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<h3>教师档案</h3>
<table><tr><td valign="top">教师<br />
<asp:ListBox ID="ListBox1" runat="server" AutoPostBack="True" Rows="15" /></td>
<td valign="top"><p>姓名 <asp:TextBox ID="TextBox1" runat="server" Columns="10" /> (必填)
科组 <asp:TextBox ID="TextBox2" runat="server" Columns="8" />
变动情况 <asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem>在岗教工</asp:ListItem><asp:ListItem>调离</asp:ListItem><asp:ListItem>退休</asp:ListItem></asp:DropDownList></p>
<p>备注<br /><asp:TextBox ID="TextBox3" runat="server" TextMode="MultiLine" Columns="50" Rows="5" /></p>
<p>相片 <input id="File1" type="file" runat="server" /></p>
<p><asp:Button ID="Button1" runat="server" Text="新增" />
<asp:Button ID="Button2" runat="server" Text="保存修改" />
<asp:Button ID="Button3" runat="server" Text="删除" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p></td></tr></table>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
