' SKELETON (temporary)
Public Class frmGebDatum
    Inherits System.Windows.Forms.Form

End Class
