' SKELETON (temporary)
Public Class frmKarteikarte
    Inherits System.Windows.Forms.Form

End Class
