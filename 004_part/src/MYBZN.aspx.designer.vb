Option Strict On
Option Explicit On

Partial Public Class MYBZN

    '''<summary>
    '''LinkButton8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents LinkButton8 As Global.System.Web.UI.WebControls.LinkButton

    '''<summary>
    '''DropDownList3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents DropDownList3 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''DropDownList1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents DropDownList1 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''DropDownList2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents DropDownList2 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''ListBox1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents ListBox1 As Global.System.Web.UI.WebControls.ListBox

    '''<summary>
    '''DropDownList5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents DropDownList5 As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''TextBox1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents TextBox1 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents TextBox2 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''TextBox3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents TextBox3 As Global.System.Web.UI.WebControls.TextBox

    '''<summary>
    '''Button1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button1 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button2 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button2 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button3 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button3 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button4 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button4 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button5 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button5 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Label1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label

    '''<summary>
    '''Button6 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button6 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button7 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button7 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''Button8 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Button8 As Global.System.Web.UI.WebControls.Button

    '''<summary>
    '''GridView1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents GridView1 As Global.System.Web.UI.WebControls.GridView

    '''<summary>
    '''Form1 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
    '''</remarks>
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    '''<summary>
    '''ltlAlert 控件。
    '''</summary>
    '''<remarks>
    '''自动生成。
    '''修改它，请将其从设计器文件移到代码文件后置文件中。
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
