Option Strict On
Option Explicit On

Partial Public Class Webindex2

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
    '''Linkbutton4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton4 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Linkbutton2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Label2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''ltlAlert 控件。
    '''</summary>
    '''<remarks>
    '''自动生成的字段定义。
    '''若要进行修改，请将字段定义从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents ltlAlert As Global.System.Web.UI.WebControls.Literal

    '''<summary>
    '''Page 的 Profile 属性。
    '''</summary>
    '''<remarks>
    '''自动生成的属性定义。
    '''</remarks>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    '''<summary>
    '''Application 的 ApplicationInstance 属性。
    '''</summary>
    '''<remarks>
    '''自动生成的属性定义。
    '''</remarks>
    Protected ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property
End Class
