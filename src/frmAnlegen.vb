' SKELETON (temporary)
Public Class frmAnlegen
    Inherits System.Windows.Forms.Form

End Class
