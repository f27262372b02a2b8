Namespace WindowsApplication1
Partial Class Ubersicht
    Inherits System.Windows.Forms.Form

End Class
End Namespace
