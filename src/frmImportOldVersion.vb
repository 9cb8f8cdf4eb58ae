' SKELETON (temporary)
Public Class frmImportOldVersion
    Inherits System.Windows.Forms.Form

End Class
