' SKELETON (temporary)
Public Class frmDruckSeite
    Inherits System.Windows.Forms.Form

End Class
