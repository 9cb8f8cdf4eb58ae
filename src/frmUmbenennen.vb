' SKELETON (temporary)
Public Class frmUmbenennen
    Inherits System.Windows.Forms.Form
    Friend txtBenutzer As New TextBox
End Class
