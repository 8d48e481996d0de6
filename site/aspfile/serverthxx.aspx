<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.serverthxx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>获奖情况</title></head>
<body>
<form id="Form1" runat="server">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<h3><asp:Label ID="Label1" runat="server" Text="获奖情况" /></h3>
<p><asp:DropDownList ID="DropDownList1" runat="server">
  <asp:ListItem>教师获奖</asp:ListItem>
  <asp:ListItem>学生获奖</asp:ListItem>
  <asp:ListItem>学校获奖</asp:ListItem>
</asp:DropDownList>
<asp:DropDownList ID="Dropdownlist4" runat="server" />
<asp:DropDownList ID="DropDownList3" runat="server">
  <asp:ListItem>第一学期</asp:ListItem>
  <asp:ListItem>第二学期</asp:ListItem>
</asp:DropDownList>
<asp:LinkButton ID="LinkButton1" runat="server" Text="查询" />
<asp:LinkButton ID="Linkbutton2" runat="server" Text="导出Excel" />
<asp:LinkButton ID="Linkbutton3" runat="server" Text="打印" />
<asp:LinkButton ID="DELEDATA" runat="server" Text="删除选定" /></p>
<asp:DataGrid ID="DataGrid1" runat="server" AutoGenerateColumns="true">
  <Columns>
    <asp:TemplateColumn><ItemTemplate><asp:CheckBox ID="CHKSELECT" runat="server" /></ItemTemplate></asp:TemplateColumn>
  </Columns>
</asp:DataGrid>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
