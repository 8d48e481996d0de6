<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.listdataLJSNEW3" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>毕业生学籍查询</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" /></h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="退出" /></p>
<table>
<tr><td><asp:Label ID="Label3" runat="server" Text="学号" /></td><td><asp:TextBox ID="HUTEXT1" runat="server" /></td>
<td><asp:Label ID="Label4" runat="server" Text="统编号" /></td><td><asp:TextBox ID="HUTEXT2" runat="server" /></td>
<td rowspan="5"><asp:Image ID="HUImage1" runat="server" Width="120" Height="150" /></td></tr>
<tr><td><asp:Label ID="Label5" runat="server" Text="姓名" /></td><td><asp:TextBox ID="HUTEXT3" runat="server" /></td>
<td><asp:Label ID="Label6" runat="server" Text="性别" /></td><td><asp:RadioButtonList ID="hubList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem>男</asp:ListItem><asp:ListItem>女</asp:ListItem></asp:RadioButtonList></td></tr>
<tr><td><asp:Label ID="Label7" runat="server" Text="出生" /></td><td><asp:TextBox ID="HUTEXT4" runat="server" /></td>
<td><asp:Label ID="Label8" runat="server" Text="年龄" /></td><td><asp:TextBox ID="HUTEXT5" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label9" runat="server" Text="籍贯" /></td><td><asp:TextBox ID="HUTEXT6" runat="server" /></td>
<td><asp:Label ID="Label10" runat="server" Text="民族" /></td><td><asp:TextBox ID="HUTEXT16" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label11" runat="server" Text="班别" /></td><td><asp:TextBox ID="hutext15" runat="server" /></td>
<td><asp:Label ID="Label12" runat="server" Text="政治面貌" /></td><td><asp:TextBox ID="HUTEXT14" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label13" runat="server" Text="入学时间" /></td><td><asp:TextBox ID="HUTEXT7" runat="server" /></td>
<td><asp:Label ID="Label14" runat="server" Text="入学方式" /></td><td><asp:DropDownList ID="HUList1" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>考试</asp:ListItem><asp:ListItem>推荐</asp:ListItem><asp:ListItem>转入</asp:ListItem><asp:ListItem>借读</asp:ListItem></asp:DropDownList></td></tr>
<tr><td><asp:Label ID="Label15" runat="server" Text="家长姓名" /></td><td><asp:TextBox ID="HUTEXT8" runat="server" /></td>
<td><asp:Label ID="Label16" runat="server" Text="家长职业" /></td><td><asp:DropDownList ID="HUList3" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>工人</asp:ListItem><asp:ListItem>农民</asp:ListItem><asp:ListItem>干部</asp:ListItem><asp:ListItem>教师</asp:ListItem><asp:ListItem>个体</asp:ListItem><asp:ListItem>其他</asp:ListItem></asp:DropDownList></td></tr>
<tr><td><asp:Label ID="Label17" runat="server" Text="家庭地址" /></td><td><asp:TextBox ID="HUTEXT9" runat="server" /></td>
<td><asp:Label ID="Label18" runat="server" Text="电话" /></td><td><asp:TextBox ID="HUTEXT10" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label19" runat="server" Text="家庭详址" /></td><td><asp:TextBox ID="HUTEXT11" runat="server" /></td>
<td><asp:Label ID="Label20" runat="server" Text="户口所在地" /></td><td><asp:DropDownList ID="HUList2" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>本地</asp:ListItem><asp:ListItem>外地</asp:ListItem></asp:DropDownList></td></tr>
<tr><td><asp:Label ID="Label21" runat="server" Text="届别" /></td><td><asp:TextBox ID="Textbox2" runat="server" /></td>
<td><asp:Label ID="Label22" runat="server" Text="毕业类别" /></td><td><asp:TextBox ID="Textbox1" runat="server" /></td></tr>
<tr><td><asp:Label ID="Label23" runat="server" Text="毕业去向" /></td><td><asp:TextBox ID="HUTEXT12" runat="server" /></td>
<td><asp:Label ID="Label26" runat="server" Text="去向地方" /></td><td><asp:TextBox ID="HUTEXT13" runat="server" /></td></tr>
</table>
<p><asp:LinkButton ID="LinkButton5" runat="server" Text="历年考试成绩" />
<asp:LinkButton ID="LinkButton6" runat="server" Text="获奖处分" />
<asp:LinkButton ID="LinkButton7" runat="server" Text="德育及评语" />
<asp:CheckBox ID="CheckBox1" runat="server" Text="只按姓名查" /></p>
<h4><asp:Label ID="Label28" runat="server" /></h4>
<asp:DataGrid ID="DataGrid1" runat="server" />
</form>
</body>
</html>
