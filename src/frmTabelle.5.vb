' Exports the grdTabelle grid to an Excel file from three menu commands: the whole grid as .xls,
' or only the selected rows as .xls or .xlsx. Each handler asks for a target path in a save dialog
' and deletes any file already at that path. It then switches the grid to a plain export look,
' writes the file, and restores the look from the form's aktColor, Border and Linien values.
' Finally it shows the path and opens Explorer with the new file selected.
Imports C1.Win.C1FlexGrid
Partial Public Class frmTabelle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports every row of the grid, fixed header cells included, in the older binary .xls format.
    ''' </summary>
    Private Sub mnuExcelOld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcelOld.Click
        Dim xResult As Boolean
        Dim xFileName As String = ""
        Dim xDialog As New SaveFileDialog
        xDialog.DefaultExt = "xls"
        xDialog.Filter = "Excel Datei (*.xls)|*.xls"
        ' The suggested name ends with day, month and year appended as plain numbers, with no
        ' separators or zero padding.
        xDialog.FileName = "Hausrat Export Excel-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
        xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' Only an OK answer continues; cancelling the dialog leaves both the grid and the disk
        ' untouched.
        xResult = xDialog.ShowDialog() = DialogResult.OK

        If xResult = True Then
            xFileName = xDialog.FileName
            xResult = My.Computer.FileSystem.FileExists(xFileName)
            ' Any existing file at the chosen path is deleted first, so the export always writes a
            ' fresh file.
            If xResult = True Then Kill(xFileName)
            ' Export look: no alternate row shading, a single outer border and flat cell borders,
            ' set just before the save call and undone right after it.
            grdTabelle.Styles.Alternate.BackColor = Color.Transparent
            grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
            grdTabelle.Styles.Normal.Border.Style = BorderStyleEnum.Flat
            grdTabelle.SaveExcel(xFileName, "Hausrat", FileFlags.IncludeFixedCells)
            ' Restores the on-screen look from form state; these three lines must mirror the three
            ' changes above, or the grid stays in its export look.
            grdTabelle.Styles.Alternate.BackColor = aktColor
            grdTabelle.BorderStyle = Border
            grdTabelle.Styles.Normal.Border.Style = Linien
            MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xFileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Explorer's /e,/select, switches open the containing folder with the exported file
            ' highlighted.
            Process.Start("explorer", "/e,/select," + xFileName)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the full export, but the save is limited to the selected rows.
    ''' </summary>
    Private Sub mnuExpExcAusw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcAusw.Click
        ' With no selected rows, the user is told to select rows with the mouse and Ctrl, and
        ' nothing is exported.
        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu exportierenden Zeilen per Maus + [STRG]-Taste aus.", "Markierte Artikel exportieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim xResult As Boolean
            Dim xFileName As String = ""
            Dim xDialog As New SaveFileDialog
            xDialog.DefaultExt = "xls"
            xDialog.Filter = "Excel Datei (*.xls)|*.xls"
            xDialog.FileName = "Hausrat Export Excel-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
            xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            xResult = xDialog.ShowDialog() = DialogResult.OK

            If xResult = True Then
                xFileName = xDialog.FileName
                xResult = My.Computer.FileSystem.FileExists(xFileName)
                If xResult = True Then Kill(xFileName)
                grdTabelle.Styles.Alternate.BackColor = Color.Transparent
                grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
                grdTabelle.Styles.Normal.Border.Style = BorderStyleEnum.Flat
                ' The flags combine with Or, so the fixed cells are kept and only the selected
                ' rows are written.
                grdTabelle.SaveExcel(xFileName, "Hausrat", FileFlags.IncludeFixedCells Or FileFlags.SelectedRowsOnly)
                grdTabelle.Styles.Alternate.BackColor = aktColor
                grdTabelle.BorderStyle = Border
                grdTabelle.Styles.Normal.Border.Style = Linien
                MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xFileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Process.Start("explorer", "/e,/select," + xFileName)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selected-rows export in the Open XML .xlsx format, using SaveGrid instead of SaveExcel.
    ''' </summary>
    Private Sub mnuExpExcAuswNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExpExcAuswNew.Click
        If grdTabelle.Rows.Selected.Count = 0 Then
            MessageBox.Show("Es sind keine Zeilen ausgewählt! Wählen Sie zuerst die zu exportierenden Zeilen per Maus + [STRG]-Taste aus.", "Markierte Artikel exportieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim xResult As Boolean
            Dim xFileName As String = ""
            Dim xDialog As New SaveFileDialog
            xDialog.DefaultExt = "xlsx"
            xDialog.Filter = "Excel Datei (*.xlsx)|*.xlsx"
            xDialog.FileName = "Hausrat Export Excel-" + Now.Day.ToString + Now.Month.ToString + Now.Year.ToString
            xDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            xResult = xDialog.ShowDialog() = DialogResult.OK

            If xResult = True Then
                xFileName = xDialog.FileName
                xResult = My.Computer.FileSystem.FileExists(xFileName)
                If xResult = True Then Kill(xFileName)
                grdTabelle.Styles.Alternate.BackColor = Color.Transparent
                grdTabelle.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
                grdTabelle.Styles.Normal.Border.Style = BorderStyleEnum.Flat
                ' The OpenXml flag makes SaveGrid write the .xlsx format that matches the dialog's
                ' extension.
                grdTabelle.SaveGrid(xFileName, FileFormatEnum.Excel, FileFlags.IncludeFixedCells Or FileFlags.SelectedRowsOnly Or FileFlags.OpenXml)
                grdTabelle.Styles.Alternate.BackColor = aktColor
                grdTabelle.BorderStyle = Border
                grdTabelle.Styles.Normal.Border.Style = Linien
                MessageBox.Show("Hausrat wurden exportiert nach:" + vbCrLf + xFileName, "Export Hausrat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Process.Start("explorer", "/e,/select," + xFileName)
            End If
        End If
    End Sub
End Class
