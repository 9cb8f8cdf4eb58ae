' SKELETON (temporary)
Public Class frmShowAnmerkung
    Inherits System.Windows.Forms.Form

End Class
