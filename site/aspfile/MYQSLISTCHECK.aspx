<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.myqslistcheck" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>成绩统计标准</title></head>
<body>
<form id="Form1" runat="server">
<h3><asp:Label ID="Label1" runat="server" Text="各科成绩统计标准(优分、良分、合格分、差分)" /></h3>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="返回主菜单" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="False">
  <Columns>
    <asp:TemplateColumn HeaderText="选择"><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
    <asp:EditCommandColumn EditText="编辑" UpdateText="保存" CancelText="取消" />
    <asp:TemplateColumn HeaderText="科目"><ItemTemplate><asp:Label ID="objkimname" runat="server" Text='<%# Eval("科目") %>' /></ItemTemplate></asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="优分">
      <ItemTemplate><asp:Label ID="OBJLABK1" runat="server" Text='<%# Eval("优分") %>' /></ItemTemplate>
      <EditItemTemplate><asp:TextBox ID="TextBox2" runat="server" Columns="4" Text='<%# Eval("优分") %>' /></EditItemTemplate>
    </asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="良分">
      <ItemTemplate><asp:Label ID="OBJLABK2" runat="server" Text='<%# Eval("良分") %>' /></ItemTemplate>
      <EditItemTemplate><asp:TextBox ID="TextBox3" runat="server" Columns="4" Text='<%# Eval("良分") %>' /></EditItemTemplate>
    </asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="合格分">
      <ItemTemplate><asp:Label ID="OBJLABK3" runat="server" Text='<%# Eval("合分") %>' /></ItemTemplate>
      <EditItemTemplate><asp:TextBox ID="TextBox4" runat="server" Columns="4" Text='<%# Eval("合分") %>' /></EditItemTemplate>
    </asp:TemplateColumn>
    <asp:TemplateColumn HeaderText="差分">
      <ItemTemplate><asp:Label ID="OBJLABK4" runat="server" Text='<%# Eval("差分") %>' /></ItemTemplate>
      <EditItemTemplate><asp:TextBox ID="TextBox5" runat="server" Columns="4" Text='<%# Eval("差分") %>' /></EditItemTemplate>
    </asp:TemplateColumn>
  </Columns>
</asp:DataGrid>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
