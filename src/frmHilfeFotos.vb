' SKELETON (temporary)
Public Class frmHilfeFotos
    Inherits System.Windows.Forms.Form

End Class
