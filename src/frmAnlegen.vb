Imports System.IO

''' <summary>
''' Creates a new, empty inventory file in PfadUser (Hausrat ".ivw" or the reduced ".dvw") and
''' sets datBank to its name. An existing file of that name is never overwritten.
''' </summary>
Public Class frmAnlegen

    Private Sub btnAnlegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnlegen.Click
        Dim sName As String = txtName.Text.Trim
        Dim sExt As String = ".ivw"
        If optDvw.Checked Then sExt = ".dvw"
        If sName = "" Then
            MessageBox.Show("Geben Sie einen Namen für die neue Datenbank ein!", "Neue Datenbank anlegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtName.Focus()
            Exit Sub
        End If
        If Not sName.ToLower.EndsWith(sExt) Then sName += sExt
        If File.Exists(PfadUser & sName) Then
            MessageBox.Show("Die Datenbank  " & sName & "  ist bereits vorhanden!" & vbCrLf & "Wählen Sie einen anderen Namen.", "Neue Datenbank anlegen", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtName.SelectAll()
            txtName.Focus()
            Exit Sub
        End If
        ' An empty grid file: Unicode text without any line, as SaveGrid writes a grid without records.
        File.WriteAllText(PfadUser & sName, "", System.Text.Encoding.Unicode)
        datBank = sName
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
