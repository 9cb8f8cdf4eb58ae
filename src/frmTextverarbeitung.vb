' SKELETON (temporary)
Public Class frmTextverarbeitung
    Inherits System.Windows.Forms.Form

End Class
