Imports System.IO
Imports C1.Win.C1FlexGrid

''' <summary>
''' Opened by frmSplash before it deletes an inventory file; datBank holds the full path of that
''' file. Lists the documents its records name (columns PfadDok1 and PfadDok2) and deletes the
''' chosen ones, or all, from PfadDokumente. The inventory file itself is deleted by the caller.
''' frmDelBilder does the same for the pictures.
''' </summary>
Public Class frmDelDokumente

    ' Die Spalten, der Ordner und die Wörter der Texte; frmDelBilder setzt sie für die Bilder.
    Protected Spalten() As Integer = {PfadDok1, PfadDok2}
    Protected Ordner As String = PfadDokumente
    Protected Einzahl As String = "Dokument"
    Protected Mehrzahl As String = "Dokumente"
    Protected Anzahl As String = "Dokument(e)"

    Private Sub frmDelDokumente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim spalte As Integer
        Dim sDatei As String
        List1.Cols.Count = 33
        List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        For i = 1 To List1.Rows.Count - 1
            For Each spalte In Spalten
                sDatei = List1.GetData(i, spalte) & ""
                If sDatei <> "" AndAlso Not lstDateien.Items.Contains(sDatei) Then lstDateien.Items.Add(sDatei)
            Next
        Next
        lblInfo.Text = Mehrzahl & " der Datenbank  " & Path.GetFileName(datBank) & "  (" & lstDateien.Items.Count & "):" & vbCrLf & "Haken Sie die " & Mehrzahl & " an, die gelöscht werden sollen."
    End Sub

    Private Sub btnDelAuswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAuswahl.Click
        Loeschen(lstDateien.CheckedItems.Cast(Of String).ToList)
    End Sub

    Private Sub btnDelAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlle.Click
        Loeschen(lstDateien.Items.Cast(Of String).ToList)
    End Sub

    Private Sub Loeschen(ByVal namen As List(Of String))
        If namen.Count = 0 Then
            MessageBox.Show("Es ist kein " & Einzahl & " zum Löschen ausgewählt!", Mehrzahl & " löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show(CStr(namen.Count) & "  " & Anzahl & " werden im Ordner  " & Ordner & "  gelöscht!" & vbCrLf & "Wollen Sie die " & Mehrzahl & " wirklich löschen?", Mehrzahl & " löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        For Each sDatei As String In namen
            If File.Exists(Ordner & sDatei) Then File.Delete(Ordner & sDatei)
        Next
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
