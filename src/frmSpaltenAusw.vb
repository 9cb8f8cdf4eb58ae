' SKELETON (temporary)
Public Class frmSpaltenAusw
    Inherits System.Windows.Forms.Form

End Class
