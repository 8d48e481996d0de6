' Webindex1: the home page's header, the same header and menu as the aspfile pages' Webmenu1.
Public Class Webindex1
    Inherits Webmenu1
End Class
