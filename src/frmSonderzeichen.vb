Imports System.Text

Partial Public Class frmSonderzeichen

    ''' <summary>
    ''' Holds the cell that is highlighted between a click and the next Timer1 tick; Nothing when no
    ''' cell is highlighted.
    ''' </summary>
    Private markiert As TextBox

    Private Sub frmSonderzeichen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Code page 1252 is the Windows ANSI page whose bytes 1 to 255 fill the grid.
        Dim ansi As Encoding = Encoding.GetEncoding(1252)
        Dim zeichen As String
        For Each fam As FontFamily In FontFamily.Families
            ' The Contains test adds each family name only once.
            If Not cboFont.Items.Contains(fam.Name) Then cboFont.Items.Add(fam.Name)
        Next
        ' Ein Zeichen je Zelle: Codes 1-255 der ANSI-Codepage, nicht druckbare bleiben leer.
        For n As Integer = 1 To 255
            ' The cells must be named TextBox1 to TextBox255 inside TableLayoutPanel1; a missing
            ' name would give Nothing here.
            Dim zelle As TextBox = CType(TableLayoutPanel1.Controls("TextBox" & n), TextBox)
            ' Decodes the single byte n, so 65 gives "A".
            zeichen = ansi.GetString(New Byte() {CByte(n)})
            ' Control characters such as codes 1 to 31 are left out, and their cells stay empty.
            If Char.IsControl(zeichen, 0) Then zeichen = ""
            zelle.Text = zeichen
            zelle.ReadOnly = True
            AddHandler zelle.Click, AddressOf Zelle_Click
        Next
        Text1.Text = ""
    End Sub

    ' Ein Klick auf eine Zelle hängt ihr Zeichen an Text1 an und hebt die Zelle kurz hervor.
    Private Sub Zelle_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim zelle As TextBox = CType(sender, TextBox)
        ' Empty cells add nothing and are not highlighted.
        If zelle.Text = "" Then Exit Sub
        Text1.Text &= zelle.Text
        ' Calling the tick handler first removes the highlight from a cell that is still marked,
        ' so only one cell is ever highlighted.
        Timer1_Tick(Nothing, Nothing)
        markiert = zelle
        zelle.BackColor = Color.LightSkyBlue
        ' The next tick restores the normal color and stops the timer again.
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        If markiert IsNot Nothing Then markiert.BackColor = SystemColors.Control
        markiert = Nothing
    End Sub

    Private Sub cboFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFont.SelectedIndexChanged
        ' SelectedIndex is -1 when no entry is chosen.
        If cboFont.SelectedIndex < 0 Then Exit Sub
        ' One 10-point Font object is shared by all 255 cells and Text1.
        Dim schrift As New Font(cboFont.Text, 10)
        For n As Integer = 1 To 255
            TableLayoutPanel1.Controls("TextBox" & n).Font = schrift
        Next
        Text1.Font = schrift
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The result is set before Close, so the caller receives OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
