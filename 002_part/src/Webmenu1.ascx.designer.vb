Option Strict On
Option Explicit On

Partial Public Class Webmenu1

    '''<summary>
    '''Label1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''LinkButton1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton1 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton3 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton4 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton5 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton6 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton6 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton7 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton7 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton8 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton9 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton9 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''LinkButton10 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton10 As Global.System.Web.UI.WebControls.LinkButton
End Class
