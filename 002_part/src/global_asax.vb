' The class ASP.NET names after the site's Global.asax (the designer files' ApplicationInstance type);
' the application itself is [Global] (Global.asax.vb).
Namespace Global.ASP
    Public Class global_asax
        Inherits Global.校园资源信息管理系统.Global
    End Class
End Namespace
