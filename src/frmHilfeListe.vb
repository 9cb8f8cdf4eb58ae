' SKELETON (temporary)
Public Class frmHilfeListe
    Inherits System.Windows.Forms.Form

End Class
