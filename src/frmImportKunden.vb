' SKELETON (temporary)
Public Class frmImportKunden
    Inherits System.Windows.Forms.Form
    Friend txtDelimiter As New TextBox
End Class
