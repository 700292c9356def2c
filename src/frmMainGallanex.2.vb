Partial Public Class frmMainGallanex
    Inherits System.Windows.Forms.Form

End Class
