' Adds two public controls to the partial form frmHausrat, declared WithEvents so the form's
' methods can handle their events through Handles clauses.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Drawing.Drawing2D
Imports C1.Win.C1Chart
Imports HilfeClass
Imports System.Collections.Concurrent
Imports System.Data.SqlClient

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    Public WithEvents imgSperre As System.Windows.Forms.PictureBox
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem

End Class
