' SKELETON (temporary)
Public Class frmHilfeBriefbox
    Inherits System.Windows.Forms.Form

End Class
