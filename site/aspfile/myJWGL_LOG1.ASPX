<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myJWGL_LOG1" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教务管理用户</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label3" runat="server" Text="教务管理用户" /></h3>
<p><asp:Label ID="Label9" runat="server" Text="用户名" /> <asp:TextBox ID="TextBox1" runat="server" Columns="12" />
<asp:Label ID="Label5" runat="server" Text="密码" /> <asp:TextBox ID="TextBox2" runat="server" Columns="10" />
使用权限 <asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Value="T">全部</asp:ListItem><asp:ListItem Value="F" Selected="True">限定</asp:ListItem></asp:RadioButtonList></p>
<p>年级 <asp:DropDownList ID="DropDownList1" runat="server" />
班级 <asp:DropDownList ID="DropDownList2" runat="server" />
科目 <asp:DropDownList ID="DropDownList3" runat="server" /></p>
<p><asp:Button ID="ADD_PI" runat="server" Text="新增" />
<asp:Button ID="EDIT_PI" runat="server" Text="编辑" />
<asp:Button ID="SAVE_PI" runat="server" Text="保存" Enabled="False" />
<asp:Button ID="CLEA_PI" runat="server" Text="取消" Enabled="False" />
<asp:Button ID="DEL_PI" runat="server" Text="删除" />
<asp:LinkButton ID="LinkButton8" runat="server" Text="返回主菜单" />
<asp:Label ID="Label1" runat="server" /></p>
<asp:DataGrid ID="DataGrid1" runat="server">
  <Columns>
    <asp:ButtonColumn CommandName="Select" Text="选择" />
  </Columns>
  <SelectedItemStyle BackColor="Khaki" />
</asp:DataGrid>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
