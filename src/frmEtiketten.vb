' Builds a label sheet in the tabDrucken grid from the List1 grid, with lists filled from
' frmHausrat. Category items and field captions are copied from frmHausrat into this form's combo
' boxes. The font name f and size sf are shared between the two list-box click handlers. Each
' handler sets one of them and then reapplies both to the same 64 rows by 3 columns of cells.
' Choosing a field in cboZeile6 reads that field from the List1 row held in the row field. It then
' copies the value into every label position marked in tabDrucken.
Partial Public Class frmEtiketten
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabDrucken As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents btnAlle As System.Windows.Forms.Button
    Friend WithEvents chkFontSize As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cboZeile6 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTxtZeile6 As System.Windows.Forms.Label

    ''' <summary>
    ''' List1 row whose field values fill line six of the labels. The font handlers declare a local
    ''' row that shadows this field.
    ''' </summary>
    Private row As Integer
    ''' <summary>
    ''' Font family name set from ListBox1 and reused when the size changes.
    ''' </summary>
    Private f As String
    ''' <summary>
    ''' Font size in points set from chkFontSize and reused when the font family changes.
    ''' </summary>
    Private sf As Integer

    ''' <summary>
    ''' Clears the local list first so that repeated calls do not duplicate entries, then copies the
    ''' frmHausrat categories in their order. An exception shows a message and leaves any items
    ''' added so far.
    ''' </summary>
    Private Sub cboGruppen_Read()

        Dim Kategorie As Integer = 0
        Dim hP As String = ""

        Try
            cboKategorie.Items.Clear()
            For Kategorie = 0 To frmHausrat.cboKategorie.Items.Count - 1
                hP = frmHausrat.cboKategorie.Items(Kategorie)
                cboKategorie.Items.Add(hP)
            Next
        Catch ex As Exception
            MessageBox.Show("Fehler beim Lesen der Liste Gruppe")
        End Try

    End Sub

    Private Sub chkFontSize_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chkFontSize.MouseClick

        Dim CR As C1.Win.C1FlexGrid.CellRange
        '--- Suchschema    für die Label (ohne Zusatzfelder) : x=7, 15,       ,63 ->(64-4) Zeilen*1,  y=0,2
        ' sf = Schriftgröße
        Select Case (chkFontSize.SelectedIndex)
            ' Indexes 0, 1 and 2 map to 8, 9 and 10 points. Any other index, including -1 with
            ' nothing selected, leaves sf as it was.
            Case 0 : sf = 8
            Case 1 : sf = 9
            Case 2 : sf = 10
        End Select

        Dim row As Integer = 0, col As Integer = 0

        Dim tR As C1.Win.C1FlexGrid.C1FlexGrid  'neu gegenüber Vorgaben 19.08.10
        tR = Me.tabDrucken

        ' Covers 64 rows by 3 columns, so 192 cells. StyleNew gives each cell range its own style,
        ' so setting the font here changes only these cells.
        For row = 1 To 64
            For col = 0 To 2
                CR = tR.GetCellRange(row, col)
                CR.StyleNew.Font = New Font(f, sf, FontStyle.Regular)
            Next
        Next

        ' Only the pair Verdana or Tahoma at 10 points raises this notice. The other list-box
        ' handler repeats the same check.
        If f = "Verdana" Or f = "Tahoma" Then
            If sf = 10 Then
                MessageBox.Show("Prüfen Sie ob die Schriftgröße 10 in den Zeilen korrekt angezeigt wird. " & _
                                "Reduzieren Sie die Schriftgröße  bei unkorrekter Anzeige.", "Schriftgröße", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If


    End Sub

    Private Sub ListBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick

        Dim CR As C1.Win.C1FlexGrid.CellRange
        '--- Suchschema    für die Label (ohne Zusatzfelder) : x=7, 15,       ,63 ->(64-4) Zeilen*1,  y=0,2
        ' sf = Schriftgröße

        If ListBox1.SelectedIndex = -1 Then Exit Sub

        ' The font applied below uses this name together with whatever size sf currently holds.
        f = ListBox1.Items(ListBox1.SelectedIndex) 'Schriftart Testform

        Dim row As Integer = 0, col As Integer = 0

        Dim tL As C1.Win.C1FlexGrid.C1FlexGrid
        tL = Me.tabDrucken

        For row = 1 To 64
            For col = 0 To 2
                CR = tL.GetCellRange(row, col)
                CR.StyleNew.Font = New Font(f, sf, FontStyle.Regular)
            Next
        Next

        If f = "Verdana" Or f = "Tahoma" Then
            If sf = 10 Then
                MessageBox.Show("Prüfen Sie ob die Schriftgröße 10 in den Zeilen korrekt angezeigt wird. " & _
                                "Reduzieren Sie die Schriftgröße  bei unkorrekter Anzeige.", "Schriftgröße", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub


    Private Sub btnHilfe_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles btnHilfe.Click

        ' Shown modally. Close and Dispose run only after the dialog returns.
        Dim hilfe As New frmHilfeEtiketten
        hilfe.ShowDialog()
        hilfe.Close()
        hilfe.Dispose()

    End Sub


    Private Sub FilterLaden()

        ' Seven captions are added in a fixed order. cboZeile6_DropDownClosed matches the selected
        ' text against these same captions, so both lists must name the same labels.
        cboZeile6.Items.Clear()

        With frmHausrat

            Try
                cboZeile6.Items.Add(.lblModellNr.Text)
                cboZeile6.Items.Add(.lblKategorie.Text)
                cboZeile6.Items.Add(.lblSerienNr.Text)
                cboZeile6.Items.Add(.lblKaufdatum.Text)
                cboZeile6.Items.Add(.lblEinkOrt.Text)
                cboZeile6.Items.Add(.lblEinkPreis.Text)
                cboZeile6.Items.Add(.lblServiceTel.Text)


            Catch ex As Exception
                MessageBox.Show("Fehler beim Laden der Listbox Auswahl" & vbNewLine & ex.Message)
            End Try
        End With
    End Sub


    Private Sub cboZeile6_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboZeile6.DropDownClosed
        'Mit Click wird bereits bei der "Überschrift" ausgelöst

        Dim x, y As Integer
        If cboZeile6.SelectedIndex = -1 Then 'wenn kein Eintrag weiter unten der Fall
            Exit Sub
        End If

        FilterName = cboZeile6.SelectedItem.ToString()
        If FilterName = "" Then Exit Sub

        With frmHausrat
            ' Compares the selected text with each caption in turn. If two captions had the same
            ' text, the first matching case would win. Text matching no caption leaves
            ' lblTxtZeile6 unchanged, and that old text is still written below.
            Select Case (FilterName)
                Case (.lblModellNr.Text)
                    lblTxtZeile6.Text = List1.GetData(row, ModellNr)
                Case (.lblKategorie.Text)
                    lblTxtZeile6.Text = List1.GetData(row, Kategorie)
                Case (.lblSerienNr.Text)
                    lblTxtZeile6.Text = List1.GetData(row, SerienNr)
                Case (.lblKaufdatum.Text)
                    lblTxtZeile6.Text = List1.GetData(row, Kaufdatum)
                Case (.lblEinkOrt.Text)
                    lblTxtZeile6.Text = List1.GetData(row, Einkaufsort)
                Case (.lblEinkPreis.Text)
                    lblTxtZeile6.Text = List1.GetData(row, EinkPreis)
                Case (.lblServiceTel.Text)
                    lblTxtZeile6.Text = List1.GetData(row, ServiceTel)
            End Select
        End With


        y = 0
        x = 0
        ' y takes the values 7, 15, …, 63, which is 8 blocks of 8 rows. In each block, the cell
        ' four rows up (3, 11, …, 59) marks whether that column holds a label. Example: y=15, x=1
        ' checks cell (11,1) and writes into (15,1). At most 24 cells are filled.
        For y = 7 To 64 Step 8 ' 64 Zeilen
            For x = 0 To 2
                If tabDrucken.GetData(y - 4, x) <> "" Then 'sobald in der tabelle ein Label eingetragen werden soll,muss
                    '                                            in dieser Zelle eine Ziffer > 0 stehen
                    tabDrucken.SetData(y, x, lblTxtZeile6.Text)
                End If
            Next
        Next

    End Sub

    Private Sub btnAlle_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAlle.MouseClick

        Dim i As Integer = 0

        ' Unhides every List1 row from index 1 to the last. The button then hides itself until
        ' something makes it visible again.
        For i = 1 To Me.List1.Rows.Count - 1
            List1.Rows(i).Visible = True
        Next

        Me.btnAlle.Visible = False

    End Sub
End Class
