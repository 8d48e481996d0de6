<%@ Page Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.MYMAIN" %>
<html>
<head><meta http-equiv="Content-Type" content="text/html; charset=utf-8" /><title>教务管理</title></head>
<body>
<form id="Form1" runat="server">
<h2><asp:Label ID="Label2" runat="server" /></h2>
<p><asp:Label ID="Label1" runat="server" /><asp:Label ID="Label9" runat="server" /><asp:Label ID="Label11" runat="server" /><asp:Label ID="Label12" runat="server" /></p>
<table border="1" cellpadding="4"><tr>
<td valign="top"><b><asp:Label ID="Label6" runat="server" Text="学籍管理" /></b><br />
<asp:LinkButton ID="LinkButton5" runat="server" Text="学籍查询统计" /><br />
<asp:LinkButton ID="LinkButton2" runat="server" Text="学籍录入编辑" /><br />
<asp:LinkButton ID="LinkButton3" runat="server" Text="毕业生录入编辑" /><br />
<asp:LinkButton ID="LinkButton6" runat="server" Text="毕业生查询" /><br />
<asp:LinkButton ID="LinkButton15" runat="server" Text="升级与毕业" /><br />
</td>
<td valign="top"><b><asp:Label ID="Label7" runat="server" Text="成绩管理" /></b><br />
<asp:LinkButton ID="LinkButton24" runat="server" Text="创建成绩表" /><br />
<asp:LinkButton ID="LinkButton4" runat="server" Text="成绩录入" /><br />
<asp:LinkButton ID="Linkbutton7" runat="server" Text="成绩统计" /><br />
<asp:LinkButton ID="Linkbutton25" runat="server" Text="成绩分数线" /><br />
<asp:LinkButton ID="Linkbutton21" runat="server" Text="成绩年度统计" /><br />
<asp:LinkButton ID="Linkbutton20" runat="server" Text="Excel数据导入" /><br />
</td>
<td valign="top"><b><asp:Label ID="Label3" runat="server" Text="德育管理" /></b><br />
<asp:LinkButton ID="Linkbutton8" runat="server" Text="德育评语" /><br />
<asp:LinkButton ID="Linkbutton9" runat="server" Text="评语词库" /><br />
<asp:LinkButton ID="Linkbutton23" runat="server" Text="奖罚查询" /><br />
<asp:LinkButton ID="Linkbutton27" runat="server" Text="班主任安排" /><br />
</td>
<td valign="top"><b><asp:Label ID="Label8" runat="server" Text="教师管理" /></b><br />
<asp:LinkButton ID="Linkbutton17" runat="server" Text="教师档案" /><br />
<asp:LinkButton ID="Linkbutton26" runat="server" Text="任课安排" /><br />
<asp:LinkButton ID="Linkbutton18" runat="server" Text="计划总结录入" /><br />
<asp:LinkButton ID="Linkbutton19" runat="server" Text="计划总结查询" /><br />
</td>
<td valign="top"><b><asp:Label ID="Label4" runat="server" Text="系统设置" /></b><br />
<asp:LinkButton ID="LinkButton1" runat="server" Text="学校基本情况" /><br />
<asp:LinkButton ID="LinkButton12" runat="server" Text="科目设置" /><br />
<asp:LinkButton ID="LinkButton13" runat="server" Text="年级设置" /><br />
<asp:LinkButton ID="LinkButton14" runat="server" Text="班级设置" /><br />
<asp:LinkButton ID="Linkbutton11" runat="server" Text="新学年数据" /><br />
<asp:LinkButton ID="LinkButton16" runat="server" Text="教务用户管理" /><br />
<asp:LinkButton ID="Linkbutton22" runat="server" Text="修改密码" /><br />
</td>
</tr></table>
<p><asp:LinkButton ID="LinkButton10" runat="server" Text="退出登陆" /></p>
</form>
</body>
</html>
