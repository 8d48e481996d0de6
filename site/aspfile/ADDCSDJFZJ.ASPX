<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.ADDCSDJFZJ" %>
<%@ Register TagPrefix="FTB" Namespace="FreeTextBoxControls" Assembly="FreeTextBox" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>上传计划总结</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<h3><asp:Label ID="Label7" runat="server" Text="上传教师计划与总结" /></h3>
<p><asp:Label ID="Label1" runat="server" Text="姓名" /> <asp:TextBox ID="TextBox1" runat="server" Columns="10" />
<asp:Label ID="Label8" runat="server" Text="(必填)" /></p>
<p><asp:Label ID="Label2" runat="server" Text="学年度" /> <asp:DropDownList ID="DropDownList1" runat="server" />
<asp:Label ID="Label3" runat="server" Text="学期" /> <asp:DropDownList ID="DropDownList2" runat="server">
  <asp:ListItem>第一学期</asp:ListItem><asp:ListItem>第二学期</asp:ListItem></asp:DropDownList>
<asp:Label ID="Label5" runat="server" Text="类型" /> <asp:DropDownList ID="DropDownList4" runat="server">
  <asp:ListItem>工作计划</asp:ListItem><asp:ListItem>工作总结</asp:ListItem></asp:DropDownList></p>
<p><asp:Label ID="Label4" runat="server" Text="科目" /> <asp:DropDownList ID="DropDownList3" runat="server" />
<asp:Label ID="Label6" runat="server" Text="部门" /> <asp:DropDownList ID="DropDownList5" runat="server">
  <asp:ListItem>教导处</asp:ListItem><asp:ListItem>政教处</asp:ListItem><asp:ListItem>总务处</asp:ListItem><asp:ListItem>办公室</asp:ListItem><asp:ListItem>教研组</asp:ListItem></asp:DropDownList></p>
<p><asp:Label ID="Label9" runat="server" Text="内容" /></p>
<FTB:FreeTextBox ID="FreeTextBox1" runat="server" />
<p>附件 <input id="File1" type="file" runat="server" /></p>
<p><asp:LinkButton ID="LinkButton1" runat="server" Text="上传" />
<asp:LinkButton ID="Linkbutton2" runat="server" Text="返回主菜单" /></p>
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
