<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.addblyda" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu1" Src="Webmenu1.ascx" %>
<%@ Register TagPrefix="uc1" TagName="Webmenu2" Src="Webmenu2.ascx" %>
<%@ Register TagPrefix="FTB" Namespace="FreeTextBoxControls" Assembly="FreeTextBox" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>学校领导档案</title></head>
<body>
<form id="Form1" runat="server" enctype="multipart/form-data">
<uc1:Webmenu1 ID="Webmenu1" runat="server" />
<p><asp:Label ID="Label1" runat="server" Text="学校领导档案" /></p>
<p><asp:Label ID="Label18" runat="server" Text="姓名" /> <asp:TextBox ID="Textbox1" runat="server" /> <asp:Label ID="Label7" runat="server" /></p>
<p><asp:Label ID="Label10" runat="server" Text="录入人" /> <asp:TextBox ID="Textbox2" runat="server" /> <asp:Label ID="Label14" runat="server" /></p>
<p><asp:Label ID="Label4" runat="server" Text="部门" /> <asp:TextBox ID="Textbox3" runat="server" /> <asp:Label ID="Label31" runat="server" /></p>
<p><asp:Label ID="Label16" runat="server" Text="性别" />
<asp:RadioButtonList ID="RadioButtonList1" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Selected="True">男</asp:ListItem>
  <asp:ListItem>女</asp:ListItem>
</asp:RadioButtonList>
<asp:Label ID="Label2" runat="server" Text="现职" />
<asp:RadioButtonList ID="RadioButtonList2" runat="server" RepeatDirection="Horizontal" RepeatLayout="Flow">
  <asp:ListItem Value="1" Selected="True">现任</asp:ListItem>
  <asp:ListItem Value="0">往届</asp:ListItem>
</asp:RadioButtonList></p>
<p><asp:Label ID="Label22" runat="server" Text="职务及任职期限" /> <asp:TextBox ID="Textbox4" runat="server" /> <asp:Label ID="Label32" runat="server" /></p>
<p><asp:Label ID="Label28" runat="server" Text="领导次序" /> <asp:TextBox ID="Textbox5" runat="server" Text="1" /> <asp:Label ID="Label9" runat="server" /></p>
<p><asp:Label ID="Label6" runat="server" Text="相片" /> <input id="File1" type="file" runat="server" /> <asp:Label ID="Label5" runat="server" /></p>
<asp:Image ID="Image1" runat="server" />
<div id="Div1" runat="server"></div>
<p><asp:Label ID="Label13" runat="server" Text="简历" /></p>
<FTB:FreeTextBox ID="FreeTextBox1" runat="server" />
<p><asp:Button ID="Button2" runat="server" Text="保存" /></p>
<uc1:Webmenu2 ID="Webmenu21" runat="server" />
</form>
<script type="text/javascript"><asp:Literal ID="ltlAlert" runat="server" EnableViewState="false" /></script>
</body>
</html>
