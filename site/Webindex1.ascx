<%@ Control Language="C#" AutoEventWireup="false" Inherits="校园资源信息管理系统.Webindex1" %>
<div>
<embed src="IMGE/AJWFLASH.swf" type="application/x-shockwave-flash" width="760" height="120" />
<h2><asp:Label ID="Label1" runat="server" /></h2>
<asp:LinkButton ID="LinkButton1" runat="server" Text="首页" />
| <asp:LinkButton ID="LinkButton2" runat="server" Text="学校领导" />
| <asp:LinkButton ID="LinkButton3" runat="server" Text="教师风采" />
| <asp:LinkButton ID="LinkButton4" runat="server" Text="教师获奖" />
| 教学资源: <asp:LinkButton ID="LinkButton5" runat="server" Text="教案" />
<asp:LinkButton ID="LinkButton6" runat="server" Text="课件" />
<asp:LinkButton ID="LinkButton7" runat="server" Text="试题" />
<asp:LinkButton ID="LinkButton8" runat="server" Text="论文" />
<asp:LinkButton ID="LinkButton9" runat="server" Text="素材" />
| <a runat="server" href="~/aspfile/addbwwj.ASPX">上传文件</a>
| <a runat="server" href="~/aspfile/ADDTHXX.ASPX">录入获奖</a>
| <asp:LinkButton ID="LinkButton10" runat="server" Text="教务管理" />
</div>
<hr />
