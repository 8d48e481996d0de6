Option Strict On
Option Explicit On


Partial Public Class ADDCSDJFZJ

    '''<summary>
    '''Linkbutton2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Linkbutton2 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Label7 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''TextBox1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Label8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label8 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents DropDownList2 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents DropDownList4 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents DropDownList3 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''Label9 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label9 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Label6 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''DropDownList5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents DropDownList5 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''FreeTextBox1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents FreeTextBox1 As Global.FreeTextBoxControls.FreeTextBox

    '''<summary>
    '''File1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents File1 As Global.System.Web.UI.HtmlControls.HtmlInputFile

    '''<summary>
    '''LinkButton1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents LinkButton1 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''Form1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''ltlAlert 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改前，请将控件的声明从设计器文件移到代码隐藏文件。
    '''</remarks>
    Protected WithEvents ltlAlert As Global.System.Web.UI.WebControls.Literal


    '''<summary>
    '''Profile 属性。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''</remarks>
    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property


    '''<summary>
    '''ApplicationInstance 属性。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''</remarks>
    Protected Shadows ReadOnly Property ApplicationInstance() As Global.ASP.global_asax
        Get
            Return CType(Me.Context.ApplicationInstance, Global.ASP.global_asax)
        End Get
    End Property
End Class
