Imports System.IO
Imports C1.Win.C1FlexGrid

''' <summary>
''' Opened by frmSplash before it deletes an inventory file; datBank holds the full path of that
''' file. Lists the pictures its records name (column PfadFoto) and deletes the chosen ones, or all,
''' from PfadFotos. The inventory file itself is deleted by the caller.
''' </summary>
Public Class frmDelBilder

    Private Sub frmDelBilder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim sFoto As String
        List1.Cols.Count = 33
        List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.None, System.Text.Encoding.Unicode)
        For i = 1 To List1.Rows.Count - 1
            sFoto = List1.GetData(i, PfadFoto) & ""
            If sFoto <> "" AndAlso Not lstBilder.Items.Contains(sFoto) Then lstBilder.Items.Add(sFoto)
        Next
        lblInfo.Text = "Bilder der Datenbank  " & Path.GetFileName(datBank) & "  (" & lstBilder.Items.Count & "):" & vbCrLf & "Haken Sie die Bilder an, die gelöscht werden sollen."
    End Sub

    Private Sub btnDelAuswahl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAuswahl.Click
        Loeschen(lstBilder.CheckedItems.Cast(Of String).ToList)
    End Sub

    Private Sub btnDelAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAlle.Click
        Loeschen(lstBilder.Items.Cast(Of String).ToList)
    End Sub

    Private Sub Loeschen(ByVal namen As List(Of String))
        If namen.Count = 0 Then
            MessageBox.Show("Es ist kein Bild zum Löschen ausgewählt!", "Bilder löschen", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show(CStr(namen.Count) & "  Bild(er) werden im Ordner  " & PfadFotos & "  gelöscht!" & vbCrLf & "Wollen Sie die Bilder wirklich löschen?", "Bilder löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If
        For Each sFoto As String In namen
            If File.Exists(PfadFotos & sFoto) Then File.Delete(PfadFotos & sFoto)
        Next
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
