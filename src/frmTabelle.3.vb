' Controls which columns of the grid grdTabelle are shown, and keeps one menu item per column in
' step with that choice. LadeMenuSpalten reads 32 Boolean flags from SpaltenOnOff.dat in an
' Optionen folder under PfadADR. If the file is read fully, the flags set column visibility and
' the menu checks then copy the grid. If not, the current menu checks decide visibility. It also
' copies each menu caption from the matching label on frmHausrat. One integer per column
' (Beschreibung, Kategorie and so on) serves as the grid column index, the flag array index and
' the Select Case value, so all three must agree. Dragging a column to width 1 hides it and
' unchecks its menu item. Resizing the Anmerkung column turns on word wrap and refits all row
' heights. A double-click selects the same row in frmHausrat.List1 and closes the form.
Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disabled or enabled elsewhere, but any column resize in grdTabelle switches it back on.
    ''' </summary>
    Public WithEvents btnAutosize As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Each of these menu items stands for one grid column, and its Checked state is kept equal to
    ''' that column's Visible flag.
    ''' </summary>
    Friend WithEvents mnuBeschreibung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKategorie As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRaum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHersteller As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinkaufsort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKaufdatum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModellTyp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModellNr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSerienNr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventarNr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInternet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServiceEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuServiceTel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFrei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStueck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEinkPreis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSchaetzwert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDifferenz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSumGes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSumSchaetzw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnmerkung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreisJeStck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGarAnfang As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGarEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGarRest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGarLaufzeit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPfadDok1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPfadDok2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPfadFoto As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Enabled only while the Anmerkung column is visible, as set at the end of LadeMenuSpalten.
    ''' </summary>
    Friend WithEvents tlbZeilenUmbr As System.Windows.Forms.ToolStripButton

    Private Sub LadeMenuSpalten()
        ' Holds 33 flags, indexed 0 to 32 by the column constants, but only indices 0 to 31 are
        ' filled from the file. Index 32 therefore always stays False.
        Dim markieren(32) As Boolean
        Dim ADRPfad As String = PfadADR
        Dim Datei As Integer  'Text Datei

        ' Adds a trailing backslash only when missing. For example, PfadADR "D:\Inventar" and
        ' "D:\Inventar\" both become "D:\Inventar\Optionen".
        If ADRPfad.EndsWith("\") = False Then ADRPfad &= "\"
        ADRPfad &= "Optionen"
        'Prüfen ob Option existiert:
        If My.Computer.FileSystem.DirectoryExists(ADRPfad) = False Then
            My.Computer.FileSystem.CreateDirectory(ADRPfad)
        End If
        ADRPfad &= "\SpaltenOnOff.dat"
        Datei = FreeFile()
        Dim i As Short = 0
        Dim gelesen As Boolean = False
        ' If the file does not exist, gelesen stays False and the grid follows the menu instead.
        If My.Computer.FileSystem.FileExists(ADRPfad) = True Then
            Try
                Datei = FreeFile()
                ' Opened with the legacy VB file functions. Input parses one value per call into
                ' the Boolean it is given, in the order the flags were stored.
                FileOpen(Datei, ADRPfad, OpenMode.Input)
                ' Reads exactly 32 values. A file with fewer values throws at end of file, which
                ' lands in the Catch, so gelesen stays False.
                For i = 0 To 31
                    Input(Datei, markieren(i))
                Next
                FileClose(Datei)
                gelesen = True
            Catch ex As Exception
                ' Releases the file number before reporting the error, so a partly read file does
                ' not stay open.
                FileClose(Datei)
                MessageBox.Show("Fehler beim lesen in Label.dat")
            End Try
        End If
        ' Only a fully read file is used. Any read error falls back to the menu state, so
        ' half-read flags are never applied.
        If gelesen Then
            ' The grid is set from the flags first, and the menu checks are then copied from the
            ' grid. Both end up with the same values from the file.
            With grdTabelle
                .Cols(Beschreibung).Visible = markieren(Beschreibung)
                .Cols(Kategorie).Visible = markieren(Kategorie)
                .Cols(Raum).Visible = markieren(Raum)
                .Cols(Hersteller).Visible = markieren(Hersteller)
                .Cols(Einkaufsort).Visible = markieren(Einkaufsort)
                .Cols(Kaufdatum).Visible = markieren(Kaufdatum)
                .Cols(ModellTyp).Visible = markieren(ModellTyp)
                .Cols(ModellNr).Visible = markieren(ModellNr)
                .Cols(SerienNr).Visible = markieren(SerienNr)
                .Cols(InventarNr).Visible = markieren(InventarNr)
                .Cols(ServiceEmail).Visible = markieren(ServiceEmail)
                .Cols(Internet).Visible = markieren(Internet)
                .Cols(FreiX).Visible = markieren(FreiX)
                .Cols(ServiceTel).Visible = markieren(ServiceTel)
                .Cols(Stueck).Visible = markieren(Stueck)
                .Cols(PreisJeStck).Visible = markieren(PreisJeStck)
                .Cols(EinkPreis).Visible = markieren(EinkPreis)
                .Cols(Schaetzwert).Visible = markieren(Schaetzwert)
                .Cols(Differenz).Visible = markieren(Differenz)
                .Cols(SumGes).Visible = markieren(SumGes)
                .Cols(SumSchaetzw).Visible = markieren(SumSchaetzw)
                .Cols(GarAnfang).Visible = markieren(GarAnfang)
                .Cols(GarDauer).Visible = markieren(GarDauer)
                .Cols(GarRest).Visible = markieren(GarRest)
                .Cols(GarEnde).Visible = markieren(GarEnde)
                .Cols(Anmerkung).Visible = markieren(Anmerkung)
                .Cols(PfadDok1).Visible = markieren(PfadDok1)
                .Cols(PfadDok2).Visible = markieren(PfadDok2)
                .Cols(PfadFoto).Visible = markieren(PfadFoto)
                ' Reading back from .Cols(...).Visible rather than from markieren keeps each menu
                ' check exactly equal to what the grid now shows.
                mnuBeschreibung.Checked = .Cols(Beschreibung).Visible
                mnuKategorie.Checked = .Cols(Kategorie).Visible
                mnuRaum.Checked = .Cols(Raum).Visible
                mnuHersteller.Checked = .Cols(Hersteller).Visible
                mnuEinkaufsort.Checked = .Cols(Einkaufsort).Visible
                mnuKaufdatum.Checked = .Cols(Kaufdatum).Visible
                mnuModellTyp.Checked = .Cols(ModellTyp).Visible
                mnuModellNr.Checked = .Cols(ModellNr).Visible
                mnuSerienNr.Checked = .Cols(SerienNr).Visible
                mnuInventarNr.Checked = .Cols(InventarNr).Visible
                mnuInternet.Checked = .Cols(Internet).Visible
                mnuServiceEmail.Checked = .Cols(ServiceEmail).Visible
                mnuFrei.Checked = .Cols(FreiX).Visible
                mnuServiceTel.Checked = .Cols(ServiceTel).Visible
                mnuStueck.Checked = .Cols(Stueck).Visible
                mnuPreisJeStck.Checked = .Cols(PreisJeStck).Visible
                mnuEinkPreis.Checked = .Cols(EinkPreis).Visible
                mnuSumGes.Checked = .Cols(SumGes).Visible
                mnuSchaetzwert.Checked = .Cols(Schaetzwert).Visible
                mnuDifferenz.Checked = .Cols(Differenz).Visible
                mnuSumSchaetzw.Checked = .Cols(SumSchaetzw).Visible
                mnuGarAnfang.Checked = .Cols(GarAnfang).Visible
                mnuGarLaufzeit.Checked = .Cols(GarDauer).Visible
                mnuGarRest.Checked = .Cols(GarRest).Visible
                mnuGarEnde.Checked = .Cols(GarEnde).Visible
                mnuAnmerkung.Checked = .Cols(Anmerkung).Visible
                mnuPfadDok1.Checked = .Cols(PfadDok1).Visible
                mnuPfadDok2.Checked = .Cols(PfadDok2).Visible
                mnuPfadFoto.Checked = .Cols(PfadFoto).Visible
            End With
        Else
            'Keine Einstellung vorhanden: Einstellung übernehmen
            With grdTabelle
                ' No usable file was read here, so the menu is left as it is and only the grid follows it.
                .Cols(Beschreibung).Visible = mnuBeschreibung.Checked
                .Cols(Kategorie).Visible = mnuKategorie.Checked
                .Cols(Raum).Visible = mnuRaum.Checked
                .Cols(Hersteller).Visible = mnuHersteller.Checked
                .Cols(Einkaufsort).Visible = mnuEinkaufsort.Checked
                .Cols(Kaufdatum).Visible = mnuKaufdatum.Checked
                .Cols(ModellTyp).Visible = mnuModellTyp.Checked
                .Cols(ModellNr).Visible = mnuModellNr.Checked
                .Cols(SerienNr).Visible = mnuSerienNr.Checked
                .Cols(InventarNr).Visible = mnuInventarNr.Checked
                .Cols(Internet).Visible = mnuInternet.Checked
                .Cols(ServiceEmail).Visible = mnuServiceEmail.Checked
                .Cols(FreiX).Visible = mnuFrei.Checked
                .Cols(ServiceTel).Visible = mnuServiceTel.Checked
                .Cols(Stueck).Visible = mnuStueck.Checked
                .Cols(PreisJeStck).Visible = mnuPreisJeStck.Checked
                .Cols(EinkPreis).Visible = mnuEinkPreis.Checked
                .Cols(SumGes).Visible = mnuSumGes.Checked
                .Cols(Schaetzwert).Visible = mnuSchaetzwert.Checked
                .Cols(Differenz).Visible = mnuDifferenz.Checked
                .Cols(SumSchaetzw).Visible = mnuSumSchaetzw.Checked
                .Cols(GarAnfang).Visible = mnuGarAnfang.Checked
                .Cols(GarDauer).Visible = mnuGarLaufzeit.Checked
                .Cols(GarRest).Visible = mnuGarRest.Checked
                .Cols(GarEnde).Visible = mnuGarEnde.Checked
                .Cols(Anmerkung).Visible = mnuAnmerkung.Checked
                .Cols(PfadFoto).Visible = mnuPfadFoto.Checked
                .Cols(PfadDok1).Visible = mnuPfadDok1.Checked
                .Cols(PfadDok2).Visible = mnuPfadDok2.Checked
            End With
        End If
        ' Captions come from the labels on frmHausrat, so the menu matches the field names used
        ' there. The three path items (PfadDok1, PfadDok2, PfadFoto) are not set here and keep
        ' their own text.
        With frmHausrat  'Alle Texte setzen
            mnuBeschreibung.Text = .lblBeschreibung.Text
            mnuKategorie.Text = .lblKategorie.Text
            mnuRaum.Text = .lblRaum.Text
            mnuHersteller.Text = .lblHersteller.Text
            mnuEinkaufsort.Text = .lblEinkOrt.Text
            mnuKaufdatum.Text = .lblKaufdatum.Text
            mnuModellTyp.Text = .lblModellTyp.Text
            mnuModellNr.Text = .lblModellNr.Text
            mnuSerienNr.Text = .lblSerienNr.Text
            mnuInventarNr.Text = .lblInventarNr.Text
            mnuServiceEmail.Text = .lblServiceEmail.Text
            mnuInternet.Text = .lblInternet.Text
            mnuServiceTel.Text = .lblServiceTel.Text
            mnuFrei.Text = .lblFreiX.Text
            mnuStueck.Text = .lblStck.Text
            mnuPreisJeStck.Text = .lblPreisJeStck.Text
            mnuEinkPreis.Text = .lblEinkPreis.Text
            mnuSumGes.Text = .lblSumGesamt.Text
            mnuSchaetzwert.Text = .lblSchaetzwert.Text
            mnuDifferenz.Text = .lblDifferenz.Text
            mnuSumSchaetzw.Text = .lblSumSchaetzw.Text
            mnuGarAnfang.Text = .lblGarAnfang.Text
            mnuGarLaufzeit.Text = .lblGarDauer.Text
            mnuGarRest.Text = .lblGarRest.Text
            mnuGarEnde.Text = .lblGarEnde.Text
            mnuAnmerkung.Text = .lblAnmerkung.Text
        End With
        ' Checked after both branches, so it reflects the final visibility of Anmerkung whichever
        ' source was used.
        tlbZeilenUmbr.Enabled = grdTabelle.Cols(Anmerkung).Visible 'Nur wenn Anmerkung sichtbar zeilenumbruch möglich
    End Sub

    ''' <summary>
    ''' Runs after the user finishes dragging a column border. It treats a width of exactly 1 as the
    ''' request to switch the column off.
    ''' </summary>
    Private Sub grdTabelle_AfterResizeColumn(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdTabelle.AfterResizeColumn
        Dim zeile As Integer
        ' Only the exact width 1 counts. A column dragged to 2 stays visible and keeps its menu
        ' check.
        If grdTabelle.Cols(e.Col).Width = 1 Then 'Evtl Spalten ausschalten
            ' Hides the column first, then unchecks the matching menu item so the menu keeps
            ' mirroring visibility. A column index with no Case is hidden without any menu change.
            grdTabelle.Cols(e.Col).Visible = False
            Select Case e.Col
                Case Kaufdatum : mnuKaufdatum.Checked = False
                Case Stueck : mnuStueck.Checked = False
                Case ServiceEmail : mnuServiceEmail.Checked = False
                Case ModellNr : mnuModellNr.Checked = False
                Case InventarNr : mnuInventarNr.Checked = False
                Case EinkPreis : mnuEinkPreis.Checked = False
                Case Anmerkung : mnuAnmerkung.Checked = False
                Case PreisJeStck : mnuPreisJeStck.Checked = False
                Case FreiX : mnuFrei.Checked = False
                Case ModellTyp : mnuModellTyp.Checked = False
                Case Einkaufsort : mnuEinkaufsort.Checked = False
                Case ServiceTel : mnuServiceTel.Checked = False
                Case Internet : mnuInternet.Checked = False
                Case Differenz : mnuDifferenz.Checked = False
                Case SerienNr : mnuSerienNr.Checked = False
                Case Kategorie : mnuKategorie.Checked = False
                Case SumGes : mnuSumGes.Checked = False
                Case SumSchaetzw : mnuSumSchaetzw.Checked = False
                Case GarAnfang : mnuGarAnfang.Checked = False
                Case GarDauer : mnuGarLaufzeit.Checked = False
                Case GarRest : mnuGarRest.Checked = False
                Case GarEnde : mnuGarEnde.Checked = False
                Case Hersteller : mnuHersteller.Checked = False
                Case Raum : mnuRaum.Checked = False
                Case Schaetzwert : mnuSchaetzwert.Checked = False
                Case Beschreibung : mnuBeschreibung.Checked = False
                Case PfadDok1 : mnuPfadDok1.Checked = False
                Case PfadDok2 : mnuPfadDok2.Checked = False
                Case PfadFoto : mnuPfadFoto.Checked = False
            End Select
        End If
        ' Applies to any resize of Anmerkung, including the width-1 case that has just hidden it.
        If e.Col = Anmerkung Then
            ' Word wrap is set both on the Normal style, which affects all cells, and on the
            ' Anmerkung column's display style.
            grdTabelle.Styles.Normal.WordWrap = True  'Wenn Anmerkung umgebrochen wird auch alle anderen umbrechen?!
            grdTabelle.Cols(Anmerkung).StyleDisplay.WordWrap = True
            zeile = 0
            ' Redraw is switched off during the loop so the grid repaints once instead of once per
            ' row. For example, 200 rows give 199 AutoSizeRow calls and one repaint.
            grdTabelle.Redraw = False
            ' Starts at 1 and leaves row 0 out, so only the rows below it are refitted to their
            ' wrapped text height.
            For zeile = 1 To grdTabelle.Rows.Count - 1
                grdTabelle.AutoSizeRow(zeile)
            Next
            grdTabelle.Redraw = True
        End If
        ' Any column resize, wide or narrow, enables the autosize button again.
        btnAutosize.Enabled = True
    End Sub

    Private Sub grdTabelle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTabelle.MouseClick

    End Sub

    ''' <summary>
    ''' Passes the grid's current row index straight to List1. This only selects the same record if
    ''' both grids list their rows in the same order.
    ''' </summary>
    Private Sub grdTabelle_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTabelle.MouseDoubleClick
        ' Tabelle schliessen und Datensatz auf Hauptform markieren
        frmHausrat.List1.Row = grdTabelle.Row
        ' Setting RowSel to the same value as Row makes the selection a single row rather than a
        ' range from an earlier selection.
        frmHausrat.List1.RowSel = grdTabelle.Row
        ' The form is closed only after List1 has been updated, so the main form already shows the
        ' chosen row.
        Me.Close()
    End Sub

    Private Sub grdTabelle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTabelle.MouseMove

    End Sub
End Class
