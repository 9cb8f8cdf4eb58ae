' Searches, filters and positions rows in the List1 grid, and opens the helper dialogs of the
' household-goods form. The search paths share form-level state. aktRow holds the last hit of the
' step-by-step search: btnSuchen_Click finds the first hit and hands later clicks to WeiterSuchen,
' and any key press in txtSuche sets aktRow back to 0 so the next search starts from the top. The
' filter hides rows that don't match and saves the alternate row colour in actColor before it
' overwrites it. Several dialog handlers call Savelist1 first and reload the grid from datBank
' afterwards when xDel was set.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Imports System.Runtime.InteropServices


Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Hides every data row, then shows each row where any cell in columns 2 to 27 contains
    ''' txtSuche's text, ignoring case. For example, the search term "seh" matches "Fernseher" at
    ''' position 5. gef here is the form-level field, not a local variable.
    ''' </summary>
    Private Sub btnDatenFiltern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatenFiltern.Click
        Dim r As Row
        Dim strData As String
        Dim intSuchPos As Integer = 0
        Dim intR As Integer
        Dim intSP As Integer

        NoRowColChange = True ' um RowColChange auszuschalten
        gef = False

        'Visible zurücksetzen
        List1.Redraw = False
        ' The loop starts at 1, so the header row 0 is never hidden.
        For intR = 1 To List1.Rows.Count - 1
            List1.Rows(intR).Visible = False
        Next
        List1.Redraw = True

        List1.Redraw = False
        ' For Each also visits row 0, so a match in a header cell also sets gef.
        For Each r In List1.Rows
            ' Only columns 2 to 27 are searched. Columns 0, 1 and any column after 27 never
            ' produce a match.
            For intSP = 2 To 27
                If Not IsNothing(List1.GetData(r.Index, intSP)) Then
                    strData = List1.GetData(r.Index, intSP).ToString
                    If strData <> "" Then
                        ' InStr with CompareMethod.Text compares without regard to case and
                        ' returns the 1-based position of the match, or 0 when there is none.
                        intSuchPos = InStr(1, strData, txtSuche.Text, CompareMethod.Text)
                        If intSuchPos > 0 Then
                            gef = True
                            List1.Rows(r.Index).Visible = True
                            ' Exit For leaves only the column loop, so the row loop goes on and
                            ' every matching row becomes visible.
                            Exit For '--> nächste row
                        End If
                    End If
                End If
            Next
        Next
        List1.Redraw = True
        NoRowColChange = False

        ' If nothing matched, all rows are shown again so the grid is not left empty.
        If gef = False Then ' nichts gefunden
            List1.Redraw = False
            For intR = 1 To List1.Rows.Count - 1 ' Datensätze wieder anzeigen, da nichts gefunden wurden
                List1.Rows(intR).Visible = True
            Next
            List1.Redraw = True
            MessageBox.Show("Keine Daten mit dem Suchwort [" & vbCrLf &
                   Me.txtSuche.Text & "] gefunden.", "Suchen",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else ' es wurden Datensätze gefunden

            'Farbe merken und Alternate-Farbe löschen --> Zuweisung in btnAlle_Click aufheben
            For intR = 1 To List1.Rows.Count - 1
                ' Only the first visible row gets past this test. The cursor moves to it, the
                ' alternate colour is saved in actColor and replaced with white, the show-all
                ' controls are enabled, and Exit For ends the loop.
                If List1.Rows(intR).Visible = True Then
                    List1.Row = intR
                    actColor = List1.Styles.Alternate.BackColor
                    List1.Styles.Alternate.BackColor = Color.White
                    mnuListShowAlle.Enabled = True
                    btnAlle.Enabled = True
                    btnAlle.BackColor = Color.LightGreen

                    TabControl1.SelectedIndex = -1
                    Exit For
                End If
            Next
        End If ' gef

        List1.Redraw = True

        btnDatenFiltern.BackColor = Color.WhiteSmoke
    End Sub

    ''' <summary>
    ''' Selects the whole search text so that typing replaces the previous term.
    ''' </summary>
    Private Sub txtSuche_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSuche.GotFocus
        Me.txtSuche.SelectionStart = 0
        Me.txtSuche.SelectionLength = txtSuche.TextLength
    End Sub

    ''' <summary>
    ''' Any key press makes the search buttons available again. Setting aktRow to 0 makes the next
    ''' btnSuchen click start a new search from the first row instead of continuing.
    ''' </summary>
    Private Sub txtSuche_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuche.KeyPress
        btnDatenFiltern.Enabled = True
        btnDatenFiltern.BackColor = Color.LightGreen
        btnSuchen.Enabled = True
        btnSuchen.BackColor = Color.LightGreen
        btnSuchen.Text = "Suchen"
        aktRow = 0
    End Sub

    Private Sub txtSuche_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSuche.MouseClick
        Me.txtSuche.SelectionStart = 0
        Me.txtSuche.SelectionLength = txtSuche.TextLength
    End Sub

    ''' <summary>
    ''' Searches only column SuSp, which falls back to Beschreibung when it is 0, starting at the
    ''' row below the cursor. The local gef here hides the form-level field.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim r As Integer = -1
        Dim c As Integer
        Dim rowx As Integer
        Dim str As String
        Dim gef As Integer

        If SuSp = 0 Then SuSp = Beschreibung
        rowx = List1.Row + 1
        For c = rowx To List1.Rows.Count - 1
            str = List1.GetData(c, SuSp)
            gef = InStr(1, str, txtFind.Text, CompareMethod.Text)
            If gef > 0 Then
                Exit For
            End If
        Next c

        ' If nothing matched, the For loop leaves c at Rows.Count and the selection stays as it
        ' was. For example, with Rows.Count 10 and the cursor on row 3, rows 4 to 9 are checked
        ' and c ends at 10.
        If c < List1.Rows.Count Then
            List1.TopRow = c
            List1.Row = c
            List1.RowSel = c
        End If

    End Sub

    ''' <summary>
    ''' Finds the first non-fixed row whose SuSp cell contains txtFind's text and scrolls to it. If
    ''' no row matches, intRow keeps its default of 0 and the grid is placed on row 0.
    ''' </summary>
    Private Sub TeilSuche()
        Dim r As Integer = -1
        Dim intRow As Integer
        If SuSp = 0 Then SuSp = Beschreibung
        For Each rowx As Row In List1.Rows
            If rowx.Index < List1.Rows.Fixed Then Continue For ' Überschriftzeile
            Dim str As String = List1.GetData(rowx.Index, SuSp)
            r = InStr(1, str, txtFind.Text, CompareMethod.Text)
            If r > 0 Then
                intRow = rowx.Index
                Exit For
            End If
        Next rowx

        List1.TopRow = intRow
        List1.Row = intRow
        List1.RowSel = intRow

    End Sub


    ''' <summary>
    ''' The alternate colour is saved and the grid written with Savelist1 before the search dialog
    ''' opens modally.
    ''' </summary>
    Private Sub btnFormSuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormSuche.Click
        actColor = List1.Styles.Alternate.BackColor

        Savelist1()

        SuchForm = New frmSuchen
        SuchForm.ShowDialog()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMeldung.ShowDialog()
    End Sub


    ''' <summary>
    ''' Works in two phases. While aktRow is above 0, a click continues the search in WeiterSuchen.
    ''' Otherwise the rows from 1 onward are scanned, and the first hit is stored in aktRow and
    ''' selected.
    ''' </summary>
    Private Sub btnSuchen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuchen.Click
        If aktRow > 0 Then
            WeiterSuchen()
            Exit Sub
        End If

        Dim gef As Boolean = False
        Dim r As Row
        Dim strData As String
        Dim intSuchPos As Integer = 0
        Dim intR As Integer
        Dim intSP As Integer

        List1.Row = 1
        List1.Redraw = False
        For Each r In List1.Rows

            If r.Index > 0 Then
                For intSP = 2 To 27
                    If Not IsNothing(List1.GetData(r.Index, intSP)) Then
                        strData = List1.GetData(r.Index, intSP).ToString
                        If strData <> "" Then
                            ' Both sides are lowered so that case is ignored. If txtSuche is
                            ' empty, Contains("") is True, so the first row with any non-empty
                            ' cell counts as a hit.
                            If strData.ToLower.Contains(txtSuche.Text.ToLower) Then

                                gef = True
                                aktRow = r.Index
                                ' Exit For leaves only the column loop. The gef test after it is
                                ' what stops the row loop at the first hit.
                                Exit For '--> nächste row
                            End If
                        End If
                    End If
                Next
            End If
            If gef = True Then
                Exit For
            End If
        Next
        List1.Redraw = True

        If gef = True Then

            ' TopRow is set again after Row and RowSel, so the row that was found ends up as the
            ' top row once the selection has been applied.
            List1.TopRow = aktRow
            List1.Row = aktRow
            List1.RowSel = aktRow ' ganze Zeile anzeigen

            List1.TopRow = aktRow

            ' The new caption shows that the next click continues from aktRow.
            btnSuchen.Text = "Weitersuchen"

        Else ' nichts gefunden
            MessageBox.Show("Keine Daten mit dem Suchwort [" & vbCrLf &
                   Me.txtSuche.Text & "] gefunden.", "Suchen",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' When nothing is found, the button colours, aktRow and the caption go back to their
            ' starting state.
            btnDatenFiltern.BackColor = Color.WhiteSmoke
            btnSuchen.BackColor = Color.WhiteSmoke
            aktRow = 0
            btnSuchen.Text = "Suchen"
        End If

    End Sub

    ''' <summary>
    ''' Continues the search from the row after aktRow, using the same columns and case-insensitive
    ''' test as btnSuchen_Click. For example, with aktRow 5 the scan starts at row 6. When there are
    ''' no more hits, aktRow goes back to 0, so the next click searches again from the top.
    ''' </summary>
    Private Sub WeiterSuchen()

        Dim gef As Boolean = False
        Dim r As Integer
        Dim strData As String
        Dim intSuchPos As Integer = 0
        Dim intR As Integer
        Dim intSP As Integer
        Dim intRow As Integer = aktRow + 1

        List1.Redraw = False
        ' Unlike btnSuchen_Click, this scan sets NoRowColChange while it runs.
        NoRowColChange = True
        For r = intRow To List1.Rows.Count - 1
            If r > 0 Then
                For intSP = 2 To 27
                    If Not IsNothing(List1.GetData(r, intSP)) Then
                        strData = List1.GetData(r, intSP).ToString
                        If strData <> "" Then
                            If strData.ToLower.Contains(txtSuche.Text.ToLower) Then
                                gef = True
                                aktRow = r
                                Exit For '--> nächste row
                            End If
                        End If
                    End If
                Next
            End If
            If gef = True Then
                Exit For
            End If
        Next

        NoRowColChange = False
        List1.Redraw = True

        If gef = True Then

            List1.TopRow = aktRow
            List1.Row = aktRow
            List1.RowSel = aktRow ' ganze Zeile anzeigen
            List1.TopRow = aktRow
        Else ' nichts gefunden
            MessageBox.Show("Keine weiteren Daten mit dem Suchwort [" & vbCrLf &
                   Me.txtSuche.Text & "] gefunden.", "Suchen",
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            aktRow = 0
            btnSuchen.Text = "Suchen"
        End If

    End Sub

    Private Sub mnuImpDS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImpDS.Click

        Dim frmX As frmImpVorhandenDs
        frmX = New frmImpVorhandenDs
        frmX.ShowDialog()
        frmX.Close()
    End Sub


    ''' <summary>
    ''' When xDel is True after the dialog closes, the flag is cleared and List1 is reloaded from
    ''' the file named in datBank, read as Unicode tab-separated text.
    ''' </summary>
    Private Sub mnuAlleBilder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAlleBilder.Click

        Dim frmX As frmAlleBilder
        frmX = New frmAlleBilder
        frmX.ShowDialog()
        frmX.Close()
        If xDel = True Then
            xDel = False
            List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
    End Sub

    ''' <summary>
    ''' On OK, and only when NewAdr is set, copies the text box values into the current grid row for
    ''' each column whose lstEd flag is True, then writes the grid with Savelist1.
    ''' </summary>
    Private Sub btnEdHersteller_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdHersteller.Click

        Dim frmX As frmDialog
        frmX = New frmDialog
        If frmX.ShowDialog() = DialogResult.OK Then
            ' NewAdr is cleared here, so a later OK without it set writes nothing.
            If NewAdr = True Then
                NewAdr = False
                If lstEdB = True Then
                    List1.SetData(List1.Row, Beschreibung, txtBeschreibung.Text)
                End If

                If lstEdK = True Then
                    List1.SetData(List1.Row, Kategorie, txtKategorie.Text)
                End If

                If lstEdR = True Then
                    List1.SetData(List1.Row, Raum, txtRaum.Text)
                End If

                If lstEdH = True Then
                    List1.SetData(List1.Row, Hersteller, txtHersteller.Text)
                End If

                If lstEdO = True Then
                    List1.SetData(List1.Row, Einkaufsort, txtEinkaufsort.Text)
                End If

                Call Savelist1()

            End If
        End If
        frmX.Close()
    End Sub

    ''' <summary>
    ''' Does the same steps as btnEdHersteller_Click_1: the same dialog, flags and columns.
    ''' </summary>
    Private Sub btnEdEkOrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdEkOrt.Click
        Dim frmX As frmDialog
        frmX = New frmDialog
        If frmX.ShowDialog() = DialogResult.OK Then
            If NewAdr = True Then
                NewAdr = False
                If lstEdB = True Then
                    List1.SetData(List1.Row, Beschreibung, txtBeschreibung.Text)
                End If

                If lstEdK = True Then
                    List1.SetData(List1.Row, Kategorie, txtKategorie.Text)
                End If

                If lstEdR = True Then
                    List1.SetData(List1.Row, Raum, txtRaum.Text)
                End If

                If lstEdH = True Then
                    List1.SetData(List1.Row, Hersteller, txtHersteller.Text)
                End If

                If lstEdO = True Then
                    List1.SetData(List1.Row, Einkaufsort, txtEinkaufsort.Text)
                End If

                Call Savelist1()

            End If
        End If
        frmX.Close()
    End Sub

    ''' <summary>
    ''' Builds "caption: value" lines for every field that isn't empty and copies them to the
    ''' clipboard. Captions are taken from the labels with leading spaces removed. If every field is
    ''' empty, strText stays empty, and Clipboard.SetText raises ArgumentNullException for an empty
    ''' string.
    ''' </summary>
    Private Sub mnuDsInZwSp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDsInZwSp.Click ' Datensatz in Zwischenablage
        Dim strText As String = ""
        Dim strTextUnten As String = ""

        If txtBeschreibung.Text <> "" Then strText += "Beschreibung: " + txtBeschreibung.Text + vbCrLf

        If txtKategorie.Text <> "" Then strText += "Kategorie: " + txtKategorie.Text + vbCrLf

        If txtRaum.Text <> "" Then strText += "Raum: " + txtRaum.Text + vbCrLf

        If txtHersteller.Text <> "" Then strText += "Hersteller: " + txtHersteller.Text + vbCrLf

        If txtKaufdatum.Text <> "" Then strText += LTrim(lblKaufdatum.Text) + ": " + txtKaufdatum.Text + vbCrLf

        If txtEinkaufsort.Text <> "" Then strText += LTrim(lblEinkOrt.Text) + ": " + txtEinkaufsort.Text + vbCrLf

        If txtModTyp.Text <> "" Then strText += LTrim(lblModellTyp.Text) + ": " + txtModTyp.Text + vbCrLf

        If txtModNr.Text <> "" Then strText += LTrim(lblModellNr.Text) + ": " + txtModNr.Text + vbCrLf

        If txtSerienNr.Text <> "" Then strText += LTrim(lblSerienNr.Text) + ": " + txtSerienNr.Text + vbCrLf

        If txtInventarNr.Text <> "" Then strText += LTrim(lblInventarNr.Text) + ": " + txtInventarNr.Text + vbCrLf

        If txtServiceTel.Text <> "" Then strText += LTrim(lblServiceTel.Text) + ": " + txtServiceTel.Text + vbCrLf

        If txtEmail.Text <> "" Then strText += LTrim(lblServiceEmail.Text) + ": " + txtEmail.Text + vbCrLf

        If txtInternet.Text <> "" Then strText += LTrim(lblInternet.Text) + ": " + txtInternet.Text + vbCrLf

        If txtFrei.Text <> "" Then strText += LTrim(lblFreiX.Text) + ": " + txtFrei.Text + vbCrLf
        If txtStck.Text <> "" Then strText += LTrim(lblStck.Text) + ": " + txtStck.Text + vbCrLf

        If txtPreisJeStck.Text <> "" Then strText += LTrim(lblPreisJeStck.Text) + ": " + txtPreisJeStck.Text + vbCrLf

        If txtEinkPreis.Text <> "" Then strText += LTrim(lblEinkPreis.Text) + ": " + txtEinkPreis.Text + vbCrLf

        If Me.lblSumGes.Text <> "" Then strText += LTrim(lblSumGesamt.Text) + ": " + lblSumGes.Text + vbCrLf

        ' The copy is taken before the remark is added, so the message box shows every copied line
        ' except Anmerkung.
        strTextUnten = strText

        If txtAnm.Text <> "" Then strText += LTrim(lblAnmerkung.Text) + ": " + txtAnm.Text + vbCrLf


        Clipboard.SetText(strText)

        MessageBox.Show("Datensatz wurde in den Zwischenspeicher übertragen!" _
                        & vbCrLf & vbCrLf & strTextUnten,
               "Zwischenablage",
               MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


    Private Sub mnuNewRaum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewRaum.Click
        Dim frmR As frmRaeume

        frmR = New frmRaeume
        frmR.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reads the database path into PfadDatenbank from PfadDatenHsr.dat in the user's Daten folder.
    ''' Any exception while reading clears the path. If the file was read but the folder it names
    ''' doesn't exist, a message is shown and the path is cleared. When the file doesn't exist,
    ''' PfadDatenbank keeps whatever value it already had.
    ''' </summary>
    Private Sub LadePfadDaten()
        Dim fd As Boolean = False
        Try

            ' FreeFile returns an unused file number for the VB file functions FileOpen, Input and
            ' FileClose.
            fnr = FreeFile()
            If My.Computer.FileSystem.FileExists(PfadUser + "Daten\PfadDatenHsr.dat") Then
                fd = True
                FileOpen(fnr, PfadUser + "Daten\PfadDatenHsr.dat", OpenMode.Input)
                ' Input reads one delimited field, so only the first value in the file is used.
                Input(fnr, PfadDatenbank)
                FileClose(fnr)
            End If

        Catch ex As Exception
            PfadDatenbank = ""
            fd = False
        End Try

        ' An empty path needs no folder check, so only a path that is not empty goes on to the
        ' test below.
        If PfadDatenbank = "" Then
        Else
            If fd = True Then
                If Not My.Computer.FileSystem.DirectoryExists(PfadDatenbank) Then
                    Dim strMeld As String
                    strMeld = "Der Pfad zur  Datenbank: " & vbCrLf
                    strMeld += PfadDatenbank & vbCrLf
                    strMeld += "konnte nicht gefunden werden!" & vbCrLf
                    strMeld += vbCrLf + "Stellen Sie eine Verbindung zu dem Pfad her und starten Sie das Programm erneut oder setzen Sie auf den Standardpfad zurück. " & vbCrLf
                    strMeld += vbCrLf + "Benutzen Sie dafür das Menü: [Pfad Datenbanken anpassen / Standardpfad...]  im Startfenster der Hausratverwaltung."

                    MessageBox.Show(strMeld)
                    PfadDatenbank = ""


                End If
            End If
        End If


    End Sub

    ''' <summary>
    ''' Opens the same print dialog as tlbPrintAusw_Click, so the menu and the toolbar behave the
    ''' same.
    ''' </summary>
    Private Sub mnuPrintAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintAusw.Click

        Dim frmX As frmPrintAuswSp
        frmX = New frmPrintAuswSp
        frmX.ShowDialog()
        frmX.Close()

    End Sub


    Private Sub tlbPrintAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbPrintAusw.Click
        Dim frmX As frmPrintAuswSp
        frmX = New frmPrintAuswSp
        frmX.ShowDialog()
        frmX.Close()
    End Sub

    ''' <summary>
    ''' The grid is saved before the document dialog opens. If the dialog leaves xDel set, the grid
    ''' is reloaded from datBank afterwards.
    ''' </summary>
    Private Sub mnuDoksOrdnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoksOrdnen.Click
        Savelist1()
        Dim frmX As frmDoksImport
        frmX = New frmDoksImport
        frmX.ShowDialog()
        frmX.Close()
        If xDel = True Then
            xDel = False
            List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
        End If
    End Sub

End Class
