' SKELETON (temporary)
Public Class frmMeldung
    Inherits System.Windows.Forms.Form

End Class
