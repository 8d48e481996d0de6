<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.mydeyepy1" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学生德育与评语录入</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label3" runat="server" /></h3>
<p><asp:LinkButton ID="LinkButton8" runat="server" Text="返回" /></p>
<table>
<tr><td rowspan="2" valign="top"><asp:ListBox ID="ListBox2" runat="server" AutoPostBack="True" Rows="20" /></td>
<td valign="top">
<p><asp:Label ID="Label4" runat="server" Text="德育量化" /> <asp:TextBox ID="TextBox1" runat="server" Columns="5" />
<asp:Label ID="Label5" runat="server" Text="德育考核" /> <asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>优秀</asp:ListItem><asp:ListItem>良好</asp:ListItem><asp:ListItem>合格</asp:ListItem><asp:ListItem>不合格</asp:ListItem></asp:DropDownList>
<asp:Label ID="Label11" runat="server" Text="班主任" /> <asp:TextBox ID="TextBox6" runat="server" Columns="8" /></p>
<p><asp:Label ID="Label6" runat="server" Text="请假" /> <asp:TextBox ID="TextBox2" runat="server" Columns="4" />
<asp:Label ID="Label7" runat="server" Text="早退" /> <asp:TextBox ID="TextBox3" runat="server" Columns="4" />
<asp:Label ID="Label8" runat="server" Text="旷课" /> <asp:TextBox ID="TextBox4" runat="server" Columns="4" />
<asp:Label ID="Label9" runat="server" Text="迟到" /> <asp:TextBox ID="TextBox5" runat="server" Columns="4" /></p>
<p><asp:Label ID="Label10" runat="server" Text="班主任评语" /><br />
<asp:TextBox ID="TextBox7" runat="server" TextMode="MultiLine" Rows="6" Columns="60" /></p>
<p><asp:Button ID="ADD_PI" runat="server" Text="新增" />
<asp:Button ID="EDIT_PI" runat="server" Text="编辑" />
<asp:Button ID="SAVE_PI" runat="server" Text="保存" />
<asp:Button ID="CLEA_PI" runat="server" Text="取消" />
<asp:Button ID="DEL_PI" runat="server" Text="删除" /></p>
</td></tr>
<tr><td valign="top">
<p><asp:Label ID="Label1" runat="server" Text="参考词汇:" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="学习" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="印象" />
<asp:LinkButton ID="LinkButton3" runat="server" Text="友爱" />
<asp:LinkButton ID="LinkButton4" runat="server" Text="特长" />
<asp:LinkButton ID="LinkButton5" runat="server" Text="班务" />
<asp:LinkButton ID="LinkButton6" runat="server" Text="问题" />
<asp:LinkButton ID="LinkButton7" runat="server" Text="希望" /></p>
<p><asp:Label ID="Label2" runat="server" /></p>
<asp:ListBox ID="ListBox1" runat="server" Rows="8" />
<asp:Button ID="Button1" runat="server" Text="加入评语" />
<asp:Label ID="Label12" runat="server" />
</td></tr>
</table>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
