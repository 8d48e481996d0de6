<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.LISTQSWEBVIEW" %>
<%@ Register TagPrefix="uc1" TagName="Webindex1" Src="Webindex1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webindex2" Src="homepage3_1.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title id="PageTitle" runat="server">校园资源信息网</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webindex1 ID="Webindex11" runat="server" />
<table width="100%"><tr><td valign="top" width="25%">
<p><b><asp:Label ID="Label4" runat="server" /></b><br />
<asp:Label ID="Label2" runat="server" Text="帐户" /> <asp:TextBox ID="TextBox1" runat="server" Columns="12" /><br />
<asp:Label ID="Label3" runat="server" Text="密码" /> <asp:TextBox ID="TextBox2" runat="server" Columns="12" TextMode="Password" /><br />
<asp:Label ID="Label12" runat="server" Text="验证码" /> <asp:TextBox ID="TextBox3" runat="server" Columns="4" /> <asp:Button ID="Button3" runat="server" /><br />
<asp:Button ID="Button1" runat="server" Text="登陆" /> <asp:Button ID="Button2" runat="server" Text="注册" /> <a runat="server" href="~/aspfile/LISTuser.aspx">我的帐户</a></p>
<p><b>友情链接</b></p>
<asp:DataGrid ID="DataGrid6" runat="server" AutoGenerateColumns="false" ShowHeader="false">
  <Columns>
    <asp:HyperLinkColumn DataTextField="友情单位" DataNavigateUrlField="链接地址" Target="_blank" />
  </Columns>
</asp:DataGrid>
</td><td valign="top">
<h3><asp:Label ID="Label8" runat="server" Text="校园新闻" /> <asp:LinkButton ID="LinkButton1" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid1" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<h3><asp:Label ID="Label9" runat="server" Text="图片新闻" /> <asp:LinkButton ID="LinkButton2" runat="server" Text="更多..." /></h3>
<asp:DataList ID="DataList1" runat="server" RepeatColumns="4" RepeatDirection="Horizontal">
  <ItemTemplate>
    <asp:Image ID="Image1" runat="server" ImageUrl='<%# Eval("相片路径") %>' Width="160" /><br />
    <asp:LinkButton ID="LinkButton1" runat="server" CommandName="Select" Text='<%# Eval("文件标题") %>' /><br />
    <%# Eval("相片内容") %>
    <asp:Label ID="Label5" runat="server" Text='<%# Eval("ID") %>' Visible="false" />
  </ItemTemplate>
</asp:DataList>
<h3><asp:Label ID="Label6" runat="server" Text="教育教学制度" /> <asp:LinkButton ID="LinkButton4" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid3" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<h3><asp:Label ID="Label7" runat="server" Text="德育工作" /> <asp:LinkButton ID="LinkButton3" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid4" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<h3><asp:Label ID="Label1" runat="server" Text="教学工作" /> <asp:LinkButton ID="Linkbutton5" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid5" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<h3><asp:Label ID="Label10" runat="server" Text="总务工作" /> <asp:LinkButton ID="Linkbutton7" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid2" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
<h3><asp:Label ID="Label11" runat="server" Text="党工团工作" /> <asp:LinkButton ID="Linkbutton8" runat="server" Text="更多..." /></h3>
<asp:DataGrid ID="Datagrid7" runat="server" AutoGenerateColumns="false">
  <Columns>
    <asp:ButtonColumn DataTextField="文件标题" HeaderText="文件标题" CommandName="Select" />
    <asp:BoundColumn DataField="文件部门" HeaderText="发文部门" />
    <asp:BoundColumn DataField="文件作者" HeaderText="文件作者" />
    <asp:BoundColumn DataField="发布日期" HeaderText="发布日期" />
    <asp:BoundColumn DataField="点击次数" HeaderText="点击次数" />
    <asp:BoundColumn DataField="ID" HeaderText="ID" />
  </Columns>
</asp:DataGrid>
</td></tr></table>
<uc1:Webindex2 ID="Webindex21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
