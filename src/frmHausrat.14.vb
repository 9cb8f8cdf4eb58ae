Option Strict Off
Option Explicit On

Imports System.IO
Imports C1.Win.C1FlexGrid

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Ansicht / Diagramm"
    Private Sub mnuTabellenansicht_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTabellenansicht.Click, _Toolbar1_Button10.Click
        ' The table view reads datBank from disk, so the list is saved first.
        Savelist1()
        Dim frmX As New frmTabelle
        frmX.ShowDialog()
        frmX.Close()
        ' xDel is set by the table view when it changed and saved datBank.
        If xDel = True Then
            xDel = False
            Dim zeile As Integer = List1.Row
            ListeNeuLaden()
            If zeile > 0 And zeile < List1.Rows.Count Then List1.Row = zeile
        End If
        ' A double click in the table sets List1.Row, and the row change shows that record.
    End Sub

    Private Sub mnuDiagrKat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDiagrKat.Click, tlbDiagramm.Click
        Savelist1()
        Dim frmX As New frmDiagramme
        frmX.ShowDialog()
        frmX.Close()
    End Sub
#End Region

#Region "Brief / Versicherung / Info"
    Private Sub mnuBrief_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBrief.Click, tbaBrief.Click
        ' True only when frmExtras hands the insurance data to the letter.
        VersToBrief = False
        frmBrief.ShowDialog()
    End Sub

    Private Sub mnuInfVers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInfVers.Click, mnuVersInfo.Click
        Me.Opacity = 0.75
        Dim frm As New frmExtras
        frm.Tag = "Versicherung"
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
    End Sub

    Private Sub mnuHilfeSchaetzWert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHilfeSchaetzWert.Click, mnuHelpSchW.Click, btnHilfeSchW.Click
        Me.Opacity = 0.75
        frmHilfeSchaetzwert.ShowDialog()
        Me.Opacity = 1
    End Sub
#End Region

#Region "Felder Beschreibung, Kategorie, Raum editieren"
    Private Sub btnBeschr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBeschr.Click
        FeldEditieren(txtBeschreibung, Beschreibung)
    End Sub

    Private Sub btnKat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat.Click
        FeldEditieren(txtKategorie, Kategorie)
    End Sub

    Private Sub btnRaum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRaum.Click
        FeldEditieren(txtRaum, Raum)
    End Sub

    ''' <summary>
    ''' The three fields are read-only, so frmEditListe is the way to change them. It takes and
    ''' returns the text in edListe.
    ''' </summary>
    Private Sub FeldEditieren(ByVal feld As TextBox, ByVal spalte As Integer)
        If List1.Row <= 0 Then Exit Sub
        edListe = feld.Text
        Dim frmX As New frmEditListe
        If frmX.ShowDialog() = DialogResult.OK Then
            feld.Text = edListe
            List1.SetData(List1.Row, spalte, edListe)
            Savelist1()
            cboGruppen_Read()
        End If
        frmX.Close()
    End Sub
#End Region

#Region "Umrechnungsfaktor"
    Private Sub btnUmrFakAnp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUmrFakAnp.Click, mnuUmrechFak2.Click
        FaktorAbfragen()
    End Sub

    ''' <summary>
    ''' frmUrechnFaktor sets optUmrFaktor and optWaehrung; on OK the currency fields show the
    ''' currency and both are stored. Returns True on OK.
    ''' </summary>
    Private Function FaktorAbfragen() As Boolean
        Dim frmX As New frmUrechnFaktor
        FaktorAbfragen = (frmX.ShowDialog() = DialogResult.OK)
        frmX.Close()
        If FaktorAbfragen Then
            ' SaveEinstZusatzfelder takes the currency from txtWaehrung, so it is set first.
            txtWaehrung.Text = optWaehrung
            txtWaehrung2.Text = optWaehrung
            SaveEinstZusatzfelder()
        End If
    End Function
#End Region

#Region "Garantie"
    Private Sub btnRechnGar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRechnGar.Click
        GarEndeBerechnen()
        GarLaufzeitBerechnen()
    End Sub
#End Region

#Region "Farben"
    Private Sub tlbGolRed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbGolRed.Click
        Me.List1.Styles.Alternate.BackColor = Color.PaleGoldenrod
        TabColor = "GolRed"
        actColor = Me.List1.Styles.Alternate.BackColor
    End Sub

    Private Sub tlbGrau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbGrau.Click
        Me.List1.Styles.Alternate.BackColor = Color.Gainsboro
        TabColor = "Grau"
        actColor = Me.List1.Styles.Alternate.BackColor
    End Sub
#End Region

#Region "Import / Neue Datenbank / Beenden"
    Private Sub mnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
        ' The import copies inventory files into the data folder, possibly over the open one, so
        ' the list is saved before and read again after.
        Savelist1()
        Me.Opacity = 0.75
        Dim frm As New frmImportOldVersion
        frm.ShowDialog()
        frm.Close()
        Me.Opacity = 1
        ListeNeuLaden()
        ' The imported files can now be chosen through "Datenbank öffnen".
        If DateienAnzahl() > 1 Then mnuOpen.Enabled = True
    End Sub

    Private Sub mnuImpCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpCsv.Click
        ' frmSeperator reads frmImportKunden.txtDelimiter through the default instance. The import
        ' appends to List1 and saves it itself.
        Me.Opacity = 0.75
        frmImportKunden.ShowDialog()
        Me.Opacity = 1
    End Sub

    Private Sub mnuNewDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewDB.Click
        Dim altDatBank As String = datBank
        ' datBank still names the open file here; frmAnlegen sets it to the new one.
        Savelist1()
        SaveOptionen()
        SaveEinstZusatzfelder()
        Dim frm As New frmAnlegen
        frm.ShowDialog()
        frm.Close()
        ' Nothing created: the open file stays.
        If datBank = altDatBank Then Exit Sub
        datBank = Path.GetFileName(datBank)
        If Path.GetExtension(datBank).ToLower = ".dvw" Then
            db = "dvw"
        Else
            db = "ivw"
        End If
        mnuOpen.Enabled = True
        DatenbankLaden()
    End Sub

    Private Sub mnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnde.Click, tlbEnde.Click
        ' FormClosed saves the list and the options and ends the program.
        Me.Close()
    End Sub
#End Region

#Region "Hilfsroutinen"
    ''' <summary>
    ''' The number of inventory files in the data folder, counted as frmHausrat_Load counts them.
    ''' </summary>
    Private Function DateienAnzahl() As Integer
        Return My.Computer.FileSystem.GetFiles(sPfad, FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.dvw", "*.ivw").Count
    End Function

    ''' <summary>
    ''' Reads datBank again into the list (after a form that may have written it) and shows the
    ''' first record.
    ''' </summary>
    Private Sub ListeNeuLaden()
        NoRowColChange = True
        If File.Exists(datBank) Then
            List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
        List1.Sort(SortFlags.Ascending, CInt(Beschreibung))
        If List1.Rows.Count > 1 Then List1.Row = 1
        NoRowColChange = False
        cboGruppen_Read()
        SummenErmitteln()
        FelderLaden()
        Me.stbAnzDs.Text = "       Anzahl Datensätze: " & List1.Rows.Count - 1
    End Sub
#End Region

End Class
