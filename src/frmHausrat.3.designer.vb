Partial Class frmHausrat
    Inherits System.Windows.Forms.Form

    Public WithEvents tlbNewDs As System.Windows.Forms.ToolStripButton
    Public WithEvents _Toolbar1_Button4 As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbFotoHolen As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbBildAnzeigen As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbGebTag As System.Windows.Forms.ToolStripButton
    Public WithEvents _Toolbar1_Button10 As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbSeite As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbListeDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tbaBrief As System.Windows.Forms.ToolStripButton
    Public WithEvents tlbDokZeigen As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuNewDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents lblKategorie As System.Windows.Forms.TextBox
    Friend WithEvents lblRaum As System.Windows.Forms.TextBox
    Friend WithEvents lblHersteller As System.Windows.Forms.TextBox
    Friend WithEvents lblKaufdatum As System.Windows.Forms.TextBox
    Friend WithEvents lblGarAnfang As System.Windows.Forms.TextBox
    Friend WithEvents lblGarDauer As System.Windows.Forms.TextBox
    Friend WithEvents lblSumSchaetzw As System.Windows.Forms.TextBox
    Friend WithEvents lblSchaetzwert As System.Windows.Forms.TextBox
    Friend WithEvents lblModellTyp As System.Windows.Forms.TextBox
    Friend WithEvents lblModellNr As System.Windows.Forms.TextBox
    Friend WithEvents lblSerienNr As System.Windows.Forms.TextBox
    Friend WithEvents lblInventarNr As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceTel As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblInternet As System.Windows.Forms.TextBox
    Friend WithEvents lblDifferenz As System.Windows.Forms.TextBox
    Friend WithEvents lblAnmerkung As System.Windows.Forms.TextBox
    Friend WithEvents lblEinkOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtBeschreibung As System.Windows.Forms.TextBox
    Friend WithEvents txtKategorie As System.Windows.Forms.TextBox
    Friend WithEvents txtRaum As System.Windows.Forms.TextBox
    Friend WithEvents txtHersteller As System.Windows.Forms.TextBox
    Friend WithEvents txtKaufdatum As System.Windows.Forms.TextBox
End Class
