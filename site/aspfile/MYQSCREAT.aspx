<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myqsCREAT" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>创建成绩库</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="创建学生成绩库" /></h3>
<p><asp:Label ID="Label2" runat="server" Text="学年度" /> <asp:DropDownList ID="DropDownList3" runat="server" />
<asp:DropDownList ID="DropDownList4" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:Label ID="Label3" runat="server" Text="考试类型" /> <asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem>中段</asp:ListItem><asp:ListItem>期末</asp:ListItem></asp:DropDownList>
<asp:Label ID="Label4" runat="server" Text="年级" /> <asp:DropDownList ID="DropDownList1" runat="server" />
<asp:DropDownList ID="DropDownList2" runat="server" />
<asp:Label ID="Label5" runat="server" Text="科目" /> <asp:DropDownList ID="DropDownList6" runat="server" /></p>
<p><asp:Label ID="Label6" runat="server" Text="科别" />
<asp:RadioButtonList ID="RadioButtonList2" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Selected="True">普通</asp:ListItem><asp:ListItem>文科</asp:ListItem><asp:ListItem>理科</asp:ListItem></asp:RadioButtonList></p>
<p><asp:Label ID="Label7" runat="server" Text="考号排序" />
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" AutoPostBack="True">
  <asp:ListItem Value="1" Selected="True">按学号</asp:ListItem>
  <asp:ListItem Value="2">按姓名</asp:ListItem>
  <asp:ListItem Value="3">按全级总分</asp:ListItem>
  <asp:ListItem Value="4">全级随机考号</asp:ListItem>
</asp:RadioButtonList></p>
<asp:Panel ID="Panel1" runat="server">
<p><asp:Label ID="Label8" runat="server" Text="按此前考试的全级总分排考号:" />
<asp:DropDownList ID="Dropdownlist8" runat="server" />
<asp:DropDownList ID="Dropdownlist9" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="Dropdownlist10" runat="server">
  <asp:ListItem>中段</asp:ListItem><asp:ListItem>期末</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="Dropdownlist7" runat="server" />
<asp:RadioButtonList ID="Radiobuttonlist3" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Selected="True">普通</asp:ListItem><asp:ListItem>文科</asp:ListItem><asp:ListItem>理科</asp:ListItem></asp:RadioButtonList>
<asp:RadioButtonList ID="Radiobuttonlist4" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Selected="True">原始分</asp:ListItem><asp:ListItem>标准分</asp:ListItem></asp:RadioButtonList></p>
<asp:DataGrid ID="Datagrid1" runat="server" AutoGenerateColumns="False">
  <Columns>
    <asp:TemplateColumn HeaderText="选择"><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="科目"><ItemTemplate><asp:Label ID="objkimname" runat="server" Text='<%# Eval("科目") %>' /></ItemTemplate></asp:TemplateColumn>
  </Columns>
</asp:DataGrid>
</asp:Panel>
<p><asp:Button ID="Button2" runat="server" Text="创建成绩库" />
<asp:Button ID="Button3" runat="server" Text="删除成绩库" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="返回主菜单" /></p>
<p><asp:Label ID="Label9" runat="server" Text="增加一个学生:" />
<asp:Label ID="Label10" runat="server" Text="姓名" /> <asp:TextBox ID="TextBox1" runat="server" Columns="8" />
<asp:Label ID="Label11" runat="server" Text="性别" /> <asp:TextBox ID="TextBox2" runat="server" Columns="2" />
考号 <asp:TextBox ID="TextBox3" runat="server" Columns="6" />
学号 <asp:TextBox ID="TextBox4" runat="server" Columns="10" />
<asp:Button ID="Button1" runat="server" Text="增加" />
<asp:Button ID="Button4" runat="server" Text="清除" Visible="false" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
