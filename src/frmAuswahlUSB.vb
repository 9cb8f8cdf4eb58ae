' SKELETON (temporary)
Public Class frmAuswahlUSB
    Inherits System.Windows.Forms.Form

End Class
