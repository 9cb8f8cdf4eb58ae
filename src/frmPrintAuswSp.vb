' SKELETON (temporary)
Public Class frmPrintAuswSp
    Inherits System.Windows.Forms.Form

End Class
