<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYBZN" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>班主任安排</title></head>
<body>
<form id="Form1" runat="server">
<h3>班主任安排</h3>
<p>学年度 <asp:DropDownList ID="DropDownList3" runat="server" AutoPostBack="True" />
<asp:LinkButton ID="LinkButton8" runat="server" Text="返回主菜单" /></p>
<table><tr><td valign="top"><asp:ListBox ID="ListBox1" runat="server" AutoPostBack="True" Rows="15" /><br />
<asp:Label ID="Label1" runat="server" /></td>
<td valign="top">
<p>年级 <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="True" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="True" />
班主任 <asp:DropDownList ID="DropDownList5" runat="server" /></p>
<p>人数 <asp:TextBox ID="TextBox1" runat="server" Columns="4" />
男生 <asp:TextBox ID="TextBox2" runat="server" Columns="4" />
女生 <asp:TextBox ID="TextBox3" runat="server" Columns="4" /></p>
<p><asp:Button ID="Button1" runat="server" Text="新增" />
<asp:Button ID="Button2" runat="server" Text="编辑" />
<asp:Button ID="Button3" runat="server" Text="保存" />
<asp:Button ID="Button4" runat="server" Text="取消" />
<asp:Button ID="Button5" runat="server" Text="删除" /></p>
<p><asp:Button ID="Button6" runat="server" Text="显示安排表" />
<asp:Button ID="Button7" runat="server" Text="导出Excel" />
<asp:Button ID="Button8" runat="server" Text="打印" /></p>
</td></tr></table>
<asp:GridView ID="GridView1" runat="server" AllowPaging="True" PageSize="20" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
