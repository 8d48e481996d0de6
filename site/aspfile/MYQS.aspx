<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myqs" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>成绩录入</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="学生成绩录入" /></h3>
<p><asp:DropDownList ID="DropDownList3" runat="server" AutoPostBack="True" />
<asp:DropDownList ID="DropDownList4" runat="server" AutoPostBack="True">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="DropDownList5" runat="server" AutoPostBack="True">
  <asp:ListItem>中段</asp:ListItem><asp:ListItem>期末</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="DropDownList1" runat="server" AutoPostBack="True" />
<asp:DropDownList ID="DropDownList2" runat="server" AutoPostBack="True" />
<asp:DropDownList ID="DropDownList6" runat="server" AutoPostBack="True" />
<asp:Button ID="BUTTON1" runat="server" Text="录入成绩" />
<asp:LinkButton ID="LinkButton2" runat="server" Text="返回主菜单" /></p>
<p><asp:Label ID="Label2" runat="server" Text="科别" />
<asp:RadioButtonList ID="RadioButtonList2" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" AutoPostBack="True">
  <asp:ListItem Selected="True">普通</asp:ListItem><asp:ListItem>文科</asp:ListItem><asp:ListItem>理科</asp:ListItem></asp:RadioButtonList>
<asp:RadioButtonList ID="Radiobuttonlist3" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" AutoPostBack="True">
  <asp:ListItem Value="1">全级按考号</asp:ListItem><asp:ListItem Value="2" Selected="True">本班按姓名</asp:ListItem></asp:RadioButtonList></p>
<asp:Panel ID="Panel2" runat="server" Visible="False">
<p><asp:Label ID="Label4" runat="server" Text="考号" /> <asp:TextBox ID="TextBox4" runat="server" Columns="6" />
<asp:Label ID="Label6" runat="server" Text="成绩" /> <asp:TextBox ID="TextBox5" runat="server" Columns="6" />
<asp:Button ID="Button5" runat="server" Text="保存" /></p>
</asp:Panel>
<asp:Panel ID="Panel1" runat="server" Visible="False">
<p><asp:LinkButton ID="OBJQSKMSAVE" runat="server" Text="保存成绩" />
<asp:LinkButton ID="LinkButton3" runat="server" Text="删除选定" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="关闭" />
<asp:Label ID="Label3" runat="server" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="False">
  <Columns>
    <asp:TemplateColumn HeaderText="学号"><ItemTemplate><asp:Label ID="OBJXFLabel" runat="server" Text='<%# Eval("学号") %>' /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="姓名"><ItemTemplate><asp:Label ID="objkimname" runat="server" Text='<%# Eval("姓名") %>' /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="考号"><ItemTemplate><asp:Label ID="OBJKFM" runat="server" Text='<%# Eval("考号") %>' /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="成绩"><ItemTemplate><asp:TextBox ID="OBJQSEDITKM" runat="server" Columns="6" Text='<%# Eval("科目") %>' /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="选择"><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:BoundColumn DataField="班别" HeaderText="班别" />
  </Columns>
</asp:DataGrid>
</asp:Panel>
<asp:Button ID="Button4" runat="server" Text="删除本班成绩" Visible="False" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
