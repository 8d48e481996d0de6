Option Strict On
Option Explicit On

Partial Public Class MYMAIN

    '''<summary>
    '''Label2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label2 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label6 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label6 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label7 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label7 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label3 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label4 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''LinkButton12 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton12 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton12 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton2 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton17 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton17 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton17 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton3 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton3 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton13 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton13 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton13 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton8 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton8 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton26 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton26 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton26 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton6 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton6 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton6 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton14 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton14 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton14 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton5 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton5 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton27 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton27 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton27 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton23 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton23 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton23 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Label8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label8 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label9 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label9 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label11 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label11 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label11 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label12 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Label12 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''LinkButton1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton1 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton1 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton24 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton24 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton24 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton20 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton20 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton20 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton22 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton22 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton22 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton16 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton16 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton16 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton4 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton4 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton21 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton21 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton21 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton11 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton11 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton11 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton15 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton15 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton15 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton25 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton25 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton25 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton18 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton18 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton18 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton9 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton9 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton9 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton7 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton7 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton7 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton19 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Linkbutton19 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton19 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton10 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 LinkButton10 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton10 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Form1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改此行将 Form1 声明从 Designer 文件移动到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

End Class
