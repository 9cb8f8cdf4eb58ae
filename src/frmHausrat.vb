Imports C1.Win.C1Chart
Imports System.Drawing.Printing


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHausrat
	Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code "

	''' <summary>
	''' Components without a place in the Controls collection can be held in this container.
	''' Disposing the container disposes everything added to it, so a component left out of it needs
	''' its own Dispose call.
	''' </summary>
	Private components As System.ComponentModel.IContainer
  ''' <summary>
  ''' Declaring a field WithEvents lets Handles clauses bind to it; assigning another object to the
  ''' field moves those handlers to the new object, and setting it to Nothing detaches them.
  ''' </summary>
  Friend WithEvents p As System.Windows.Forms.TabPage
  Friend WithEvents q As System.Windows.Forms.TabPage
  Friend WithEvents r As System.Windows.Forms.TabPage
  Friend WithEvents s As System.Windows.Forms.TabPage
  Friend WithEvents t As System.Windows.Forms.TabPage
  Friend WithEvents u As System.Windows.Forms.TabPage
  Friend WithEvents v As System.Windows.Forms.TabPage
  Friend WithEvents w As System.Windows.Forms.TabPage
  Friend WithEvents x As System.Windows.Forms.TabPage
  Friend WithEvents y As System.Windows.Forms.TabPage
  Friend WithEvents z As System.Windows.Forms.TabPage
  ''' <summary>
  ''' A TabPage shows only once it is in a TabControl's TabPages collection, and removing it from
  ''' there hides its tab without disposing it.
  ''' </summary>
  Friend WithEvents NoAusw As System.Windows.Forms.TabPage
  Friend WithEvents mnuHilfeSchaetzWert As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuHelpSchW As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btnListeGar As System.Windows.Forms.Button
  ''' <summary>
  ''' Text in a TextBox is always a String, so any amount read from it must be converted, and CDbl
  ''' or Double.Parse follow the current culture's decimal separator, so "1,5" and "1.5" can parse
  ''' differently.
  ''' </summary>
  Friend WithEvents txtWaehrung As System.Windows.Forms.TextBox
  Friend WithEvents mnuAlleSchWertAus As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents txtWaehrung2 As System.Windows.Forms.TextBox
  Friend WithEvents btnHilfeSchW As System.Windows.Forms.Button
  Friend WithEvents btnUmrechnen As System.Windows.Forms.Button
  Friend WithEvents btnUmrFakAnp As System.Windows.Forms.Button
  Friend WithEvents mnuDiagrKat As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents tlbDiagramm As System.Windows.Forms.ToolStripButton
  ''' <summary>
  ''' Choices made in this dialog land in its PrinterSettings, so printing code has to read them
  ''' from there or hand them to a PrintDocument before printing.
  ''' </summary>
  Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
  Friend WithEvents mnuImpCsv As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SummenFürJedenDatensatzNeuBerechnenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btnRaum As System.Windows.Forms.Button
  Friend WithEvents btnKat As System.Windows.Forms.Button
  Friend WithEvents btnBeschr As System.Windows.Forms.Button
  Friend WithEvents mnuInfVers As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' Separators raise no useful Click, so they have no handlers and only group the entries around
  ''' them.
  ''' </summary>
  Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuKontakt As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuVersInfo As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuHsrInfo As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuVerwSchaetzWerte As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuSchaetzwert2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuZweiteWaehrung2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuNettoMwst2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuWaehrungBearb As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuEinkpreisToWaehrung2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuAlleSchtzwReset2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuUmrechnenWaehrung2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuUmrechFak2 As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' SelectedIndexChanged also fires when code changes SelectedIndex or the Items list, not only on
  ''' a user pick, so a handler can run while the list is being filled.
  ''' </summary>
  Friend WithEvents cboYear As System.Windows.Forms.ComboBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
  ''' <summary>
  ''' Status labels live in a StatusStrip's Items collection, not in the form's Controls, so loops
  ''' over Controls never reach them.
  ''' </summary>
  Friend WithEvents stbDsNum As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents stbDsNr As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents btnDatenFiltern As System.Windows.Forms.Button
  Friend WithEvents txtSuche As System.Windows.Forms.TextBox
  Friend WithEvents btnFormSuche As System.Windows.Forms.Button
  Friend WithEvents btnSuchen As System.Windows.Forms.Button
  Friend WithEvents mnuImpDS As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents chkSilb As System.Windows.Forms.CheckBox
	Friend WithEvents cboSuchen As System.Windows.Forms.ComboBox
  Friend WithEvents txtFind As System.Windows.Forms.TextBox
  Friend WithEvents btnFind As System.Windows.Forms.Button
  ''' <summary>
  ''' Setting PictureBox.Image to a new Image does not dispose the one it replaces, so the old one
  ''' needs its own Dispose call.
  ''' </summary>
  Friend WithEvents imgEdit As System.Windows.Forms.PictureBox
  Friend WithEvents mnuAlleBilder As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents sepAllBil As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents btnEdEkOrt As System.Windows.Forms.Button
  Friend WithEvents btnEdHersteller As System.Windows.Forms.Button
	''' <summary>
	''' Controls placed in a Panel belong to the panel's Controls collection, so hiding or disabling
	''' the panel affects all of them together.
	''' </summary>
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents mnuDsInZwSp As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents sepZwSp As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuRaeume As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuNewRaum As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuPrintAusw As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents tlbPrintAusw As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuDoksOrdnen As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuFontSizeAuto As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuSepFonts As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuOptFontTxt As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnufNameTxt As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' A ToolStripMenuItem has no radio-group behaviour, so checking one size entry leaves the other
  ''' size entries checked unless code clears them.
  ''' </summary>
  Friend WithEvents mnuf8 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuf9 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuf10 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents mnuf12 As System.Windows.Forms.ToolStripMenuItem
  ''' <summary>
  ''' This is the only combo box among the menu entries. It reports a choice through
  ''' SelectedIndexChanged or TextChanged, not through Click like the ToolStripMenuItems around it.
  ''' </summary>
  Friend WithEvents mnuFontTyp As System.Windows.Forms.ToolStripComboBox
  ''' <summary>
  ''' The menu entry and the toolbar button each raise their own Click event, so both must appear in
  ''' one Handles clause or one handler must call the other to get the same result.
  ''' </summary>
  Friend WithEvents mnuDrehen90 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents tlbDrehen90 As System.Windows.Forms.ToolStripButton
  Friend WithEvents sepDrehen As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents mnuNettoMwSt As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents btnNettoMwSt As System.Windows.Forms.Button
  ''' <summary>
  ''' An empty TextBox gives "", and CDbl("") throws InvalidCastException, so a rate read from here
  ''' needs a check or Double.TryParse first.
  ''' </summary>
  Friend WithEvents txtMwSt As System.Windows.Forms.TextBox
  Friend WithEvents tlbGolRed As System.Windows.Forms.ToolStripButton
  Friend WithEvents tlbGrau As System.Windows.Forms.ToolStripButton
	''' <summary>
	''' Like every other WithEvents menu entry here, this one does nothing on a click until a
	''' handler is bound to its Click event.
	''' </summary>
	Friend WithEvents mnuInfox As System.Windows.Forms.ToolStripMenuItem
#End Region 

	''' <summary>
	''' PfadNewFoto starts as Nothing, not as an empty string. VB's = operator treats Nothing and ""
	''' as equal, but calling a member such as Length or Trim on Nothing throws
	''' NullReferenceException.
	''' </summary>
	Dim PfadNewFoto As String
	''' <summary>
	''' A Boolean field starts as False, so any code that reads grpAusw before setting it sees
	''' False.
	''' </summary>
	Dim grpAusw As Boolean
	''' <summary>
	''' An Image holds unmanaged GDI+ memory. Overwriting this field or setting it to Nothing
	''' without first calling Dispose on the old value leaves that memory allocated until the object
	''' is finalized.
	''' </summary>
	Dim img As Image
End Class
