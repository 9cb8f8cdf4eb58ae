Imports System.IO
Imports C1.Win.C1FlexGrid

''' <summary>
''' Opened by frmSplash before it deletes an inventory file; datBank holds the full path of that
''' file. Lists the documents its records name (columns PfadDok1 and PfadDok2) and deletes the
''' chosen ones, or all, from PfadDokumente. The inventory file itself is deleted by the caller.
''' </summary>
Public Class frmDelDokumente

    Private Sub frmDelDokumente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim sDok As String
        List1.Cols.Count = 33
        List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        For i = 1 To List1.Rows.Count - 1
            For Each sDok In New String() {List1.GetData(i, PfadDok1) & "", List1.GetData(i, PfadDok2) & ""}
                If sDok <> "" AndAlso Not lstDokumente.Items.Contains(sDok) Then lstDokumente.Items.Add(sDok)
            Next
        Next
        lblInfo.Text = "Dokumente der Datenbank  " & Path.GetFileName(datBank) & "  (" & lstDokumente.Items.Count & "):" & vbCrLf & "Haken Sie die Dokumente an, die gelöscht werden sollen."
    End Sub

    Private Sub btnDelAuswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAuswahl.Click
        Loeschen(lstDokumente.CheckedItems.Cast(Of String).ToList)
    End Sub

    Private Sub btnDelAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlle.Click
        Loeschen(lstDokumente.Items.Cast(Of String).ToList)
    End Sub

    Private Sub Loeschen(ByVal namen As List(Of String))
        If namen.Count = 0 Then
            MessageBox.Show("Es ist kein Dokument zum Löschen ausgewählt!", "Dokumente löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show(CStr(namen.Count) & "  Dokument(e) werden im Ordner  " & PfadDokumente & "  gelöscht!" & vbCrLf & "Wollen Sie die Dokumente wirklich löschen?", "Dokumente löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        For Each sDok As String In namen
            If File.Exists(PfadDokumente & sDok) Then File.Delete(PfadDokumente & sDok)
        Next
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
