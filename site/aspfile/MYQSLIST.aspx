<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYQSLIST" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>成绩统计</title></head>
<body>
<form id="Form1" runat="server">
<h3>成绩统计</h3>
<p>考试 <asp:DropDownList ID="DropDownList3" runat="server" />
<asp:DropDownList ID="DropDownList4" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem>中段</asp:ListItem><asp:ListItem>期末</asp:ListItem></asp:DropDownList>
年级 <asp:DropDownList ID="DropDownList1" runat="server" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" /></p>
<p>对比考试 <asp:DropDownList ID="DropDownList6" runat="server" />
<asp:DropDownList ID="DropDownList7" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:DropDownList ID="DropDownList8" runat="server">
  <asp:ListItem>中段</asp:ListItem><asp:ListItem>期末</asp:ListItem></asp:DropDownList>
年级 <asp:DropDownList ID="DropDownList9" runat="server" /></p>
<p><asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Value="QS" Selected="True">在校生成绩</asp:ListItem><asp:ListItem Value="LJS_QS">毕业生成绩</asp:ListItem></asp:RadioButtonList>
每页行数 <asp:TextBox ID="TextBox1" runat="server" Columns="4" Text="20" /></p>
<p>统计科目 <asp:CheckBoxList ID="CheckBoxList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" /></p>
<p><asp:Button ID="Button1" runat="server" Text="成绩表(总分、名次)" CommandArgument="listdataQSnewview.aspx" />
<asp:Button ID="Button2" runat="server" Text="原始成绩表" CommandArgument="listdataQSnewview1.aspx" />
<asp:Button ID="Button3" runat="server" Text="两次考试对比" CommandArgument="listdataQSnewview2.aspx" />
<asp:Button ID="Button4" runat="server" Text="班级对比" CommandArgument="listdataQSnew2.aspx" />
<asp:Button ID="Button5" runat="server" Text="各班各科统计" CommandArgument="listdataQSnew3.aspx" />
<asp:Button ID="Button6" runat="server" Text="历年成绩走势图" />
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
