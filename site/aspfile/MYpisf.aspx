<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYPISF" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>评语参考词汇</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="评语参考词汇库" /></h3>
<p><asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow" AutoPostBack="True">
  <asp:ListItem Selected="True">学习</asp:ListItem><asp:ListItem>印象</asp:ListItem><asp:ListItem>友爱</asp:ListItem><asp:ListItem>特长</asp:ListItem><asp:ListItem>班务</asp:ListItem><asp:ListItem>问题</asp:ListItem><asp:ListItem>希望</asp:ListItem></asp:RadioButtonList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
<p><asp:Label ID="Label2" runat="server" Text="词汇ID" /> <asp:TextBox ID="TextBox1" runat="server" Columns="4" />
<asp:Label ID="Label3" runat="server" Text="词汇" /> <asp:TextBox ID="TextBox2" runat="server" Columns="60" /></p>
<p><asp:Button ID="ADD_PISF" runat="server" Text="新增" />
<asp:Button ID="EDIT_PISF" runat="server" Text="编辑" />
<asp:Button ID="SAVE_PISF" runat="server" Text="保存" />
<asp:Button ID="CLEA_PISF" runat="server" Text="取消" />
<asp:Button ID="DELE_PISF" runat="server" Text="删除" />
<asp:Label ID="Label4" runat="server" /></p>
<h4><asp:Label ID="Label5" runat="server" /></h4>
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
