<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.ADDEDITHU" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学籍录入编辑</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<h3>学籍录入编辑</h3>
<p>年级 <asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="True" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="True" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
<table>
<tr><td rowspan="15" valign="top"><asp:ListBox ID="ListBox1" runat="server" AutoPostBack="True" Rows="24" /></td>
<td>学号</td><td><asp:TextBox ID="HUTEXT1" runat="server" /></td>
<td>密码</td><td><asp:TextBox ID="HUTEXT17" runat="server" /></td></tr>
<tr><td>姓名</td><td><asp:TextBox ID="HUTEXT3" runat="server" /></td>
<td>性别</td><td><asp:RadioButtonList ID="hubList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Selected="True">男</asp:ListItem><asp:ListItem>女</asp:ListItem></asp:RadioButtonList></td></tr>
<tr><td>出生</td><td><asp:TextBox ID="HUTEXT4" runat="server" /></td>
<td>年龄</td><td><asp:TextBox ID="HUTEXT5" runat="server" /></td></tr>
<tr><td>籍贯</td><td><asp:TextBox ID="HUTEXT6" runat="server" /></td>
<td>民族</td><td><asp:TextBox ID="HUTEXT16" runat="server" /></td></tr>
<tr><td>班别</td><td><asp:TextBox ID="hutext15" runat="server" /></td>
<td>政治面貌</td><td><asp:TextBox ID="HUTEXT14" runat="server" /></td></tr>
<tr><td>统编号</td><td><asp:TextBox ID="HUTEXT2" runat="server" /></td>
<td>考号</td><td><asp:TextBox ID="HUTEXT19" runat="server" /></td></tr>
<tr><td>身份证号</td><td><asp:TextBox ID="HUTEXT18" runat="server" /></td>
<td>户口类型</td><td><asp:TextBox ID="HUTEXT20" runat="server" /></td></tr>
<tr><td>入学时间</td><td><asp:TextBox ID="HUTEXT7" runat="server" /></td>
<td>入学方式</td><td><asp:DropDownList ID="HUList1" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>考试</asp:ListItem><asp:ListItem>推荐</asp:ListItem><asp:ListItem>转入</asp:ListItem><asp:ListItem>借读</asp:ListItem></asp:DropDownList></td></tr>
<tr><td>家长姓名</td><td><asp:TextBox ID="HUTEXT8" runat="server" /></td>
<td>家长职业</td><td><asp:DropDownList ID="HUList3" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>工人</asp:ListItem><asp:ListItem>农民</asp:ListItem><asp:ListItem>干部</asp:ListItem><asp:ListItem>教师</asp:ListItem><asp:ListItem>个体</asp:ListItem><asp:ListItem>其他</asp:ListItem></asp:DropDownList></td></tr>
<tr><td>家庭地址</td><td><asp:TextBox ID="HUTEXT9" runat="server" /></td>
<td>电话</td><td><asp:TextBox ID="HUTEXT10" runat="server" /></td></tr>
<tr><td>家庭详址</td><td><asp:TextBox ID="HUTEXT11" runat="server" /></td>
<td>户口所在地</td><td><asp:DropDownList ID="HUList2" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>本地</asp:ListItem><asp:ListItem>外地</asp:ListItem></asp:DropDownList></td></tr>
<tr><td>学籍变动</td><td><asp:DropDownList ID="HUList4" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>入</asp:ListItem><asp:ListItem>复</asp:ListItem><asp:ListItem>退</asp:ListItem><asp:ListItem>休</asp:ListItem><asp:ListItem>出</asp:ListItem></asp:DropDownList></td>
<td>变动时间</td><td><asp:TextBox ID="HUTEXT12" runat="server" /></td></tr>
<tr><td>变动去向</td><td><asp:TextBox ID="HUTEXT13" runat="server" /></td>
<td>变动原因</td><td><asp:DropDownList ID="HUList5" runat="server">
  <asp:ListItem></asp:ListItem><asp:ListItem>转学</asp:ListItem><asp:ListItem>病休</asp:ListItem><asp:ListItem>退学</asp:ListItem><asp:ListItem>其他</asp:ListItem></asp:DropDownList></td></tr>
<tr><td>备注</td><td colspan="3"><asp:TextBox ID="HUTEXT21" runat="server" Columns="60" /></td></tr>
<tr><td>相片</td><td colspan="3"><input id="File1" type="file" runat="server" /></td></tr>
</table>
<p><asp:Button ID="Button1" runat="server" Text="新增" />
<asp:Button ID="Button2" runat="server" Text="修改" />
<asp:Button ID="Button3" runat="server" Text="删除" OnClientClick="return confirm('是否删除所选学生?');" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
