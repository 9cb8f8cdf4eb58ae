Imports System.IO

Partial Public Class frmExtras

	''' <summary>
	''' The caller sets Tag before ShowDialog: "Programme", "Email", "Links" or "Versicherung"
	''' chooses the tab. The links and the insurance data are loaded from their files every time.
	''' </summary>
	Private Sub frmExtras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LinksLaden()
		VersLaden()
		Select Case CStr(Me.Tag)
			Case "Programme"
				TabControl1.SelectTab(TabPage2)
			Case "Email"
				TabControl1.SelectTab(TabPage5)
				TextBox1.Text = EmailAdr
				txtBetreff.Text = rEmail
				EmailListeLaden()
			Case "Links"
				TabControl1.SelectTab(TabPage6)
			Case "Versicherung"
				TabControl1.SelectTab(TabVers)
		End Select
	End Sub

	''' <summary>
	''' List1 shows only Beschreibung, Hersteller and the service e-mail of each item.
	''' </summary>
	Private Sub TabListeEinrichten()
		Dim i As Integer
		With List1
			.Cols.Fixed = 1
			.Cols.Count = 33
			For i = 1 To .Cols.Count - 1
				.Cols(i).Visible = False
			Next
			.Cols(0).Width = 17
			.Cols(Beschreibung).Visible = True
			.Cols(Beschreibung).Caption = "Beschreibung"
			.Cols(Beschreibung).Width = 110
			.Cols(Hersteller).Visible = True
			.Cols(Hersteller).Caption = "Hersteller"
			.Cols(Hersteller).Width = 80
			.Cols(ServiceEmail).Visible = True
			.Cols(ServiceEmail).Caption = "Service-Email"
			.ExtendLastCol = True
		End With
	End Sub

	''' <summary>
	''' Every "*.txt" file in PfadADR\Textbausteine\ is a snippet; its name without ".txt" is the
	''' caption of one of the ten buttons (txtBst1..10), in name order. Unused buttons are hidden.
	''' </summary>
	Private Sub HoleTextbausteine()
		Dim knoepfe() As RadioButton = {txtBst1, txtBst2, txtBst3, txtBst4, txtBst5, txtBst6, txtBst7, txtBst8, txtBst9, txtBst10}
		Dim dateien As New List(Of String)
		Dim i As Integer
		pfadTxtBst = PfadADR & "Textbausteine\"
		If Not Directory.Exists(pfadTxtBst) Then Directory.CreateDirectory(pfadTxtBst)
		For Each datei As String In My.Computer.FileSystem.GetFiles(pfadTxtBst, FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
			dateien.Add(Path.GetFileNameWithoutExtension(datei))
		Next
		dateien.Sort()
		For i = 0 To 9
			If i < dateien.Count Then
				knoepfe(i).Text = dateien(i)
				knoepfe(i).Visible = True
			Else
				knoepfe(i).Visible = False
			End If
		Next
		fraText.Visible = dateien.Count > 0
	End Sub

	Private Sub List1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles List1.Click
		If List1.Row > 0 Then TextBox1.Text = List1.GetData(List1.Row, ServiceEmail) & ""
	End Sub

	Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
		Button8.Enabled = TextBox1.Text <> ""
	End Sub

	Private Sub DelVorname_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelVorname.Click
		TextBox1.Text = ""
		txtBetreff.Text = ""
		TextBox.Text = ""
		TextBox3.Text = ""
	End Sub

	''' <summary>
	''' The message goes to the system's mail program as a mailto: link; TextBox3 shows it.
	''' </summary>
	Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
		TextBox3.Text = "mailto:" & TextBox1.Text & "?subject=" & Uri.EscapeDataString(txtBetreff.Text) & "&body=" & Uri.EscapeDataString(TextBox.Text)
		Try
			Process.Start(TextBox3.Text)
		Catch ex As Exception
			MessageBox.Show("Das Emailprogramm konnte nicht gestartet werden!" & vbCrLf & ex.Message, "Email senden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		End Try
	End Sub

	Private Sub ProgrammStarten(ByVal programm As String, ByVal name As String)
		Try
			Process.Start(programm)
		Catch ex As Exception
			MessageBox.Show("Das Programm " & name & " wurde auf diesem Computer nicht gefunden!", "Programm starten", MessageBoxButtons.OK, MessageBoxIcon.Information)
		End Try
	End Sub

	Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
		ProgrammStarten("calc.exe", "Rechner")
	End Sub

	Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
		ProgrammStarten("excel.exe", "Excel")
	End Sub

	Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
		ProgrammStarten("winword.exe", "Word")
	End Sub

	Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
		ProgrammStarten("wordpad.exe", "WordPad")
	End Sub

	''' <summary>
	''' Copies the selected text, or the whole text when nothing is selected.
	''' </summary>
	Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
		If RichTextBox1.SelectionLength = 0 Then RichTextBox1.SelectAll()
		RichTextBox1.Copy()
	End Sub

	Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
		RichTextBox1.Paste()
	End Sub

	''' <summary>
	''' The links 1 to 4 open like 5 to 10: the link's text goes to Process.Start.
	''' </summary>
	Private Sub btnOpenLink_1bis4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_1.Click, btnOpenLink_2.Click, btnOpenLink_3.Click, btnOpenLink_4.Click
		Dim link As TextBox = {txtLink_1, txtLink_2, txtLink_3, txtLink_4}(Array.IndexOf({btnOpenLink_1, btnOpenLink_2, btnOpenLink_3, btnOpenLink_4}, sender))
		Try
			Process.Start(link.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' PfadADR\Hyperlinks.dat holds 20 fields written with WriteLine: caption and link of each of
	''' the ten rows.
	''' </summary>
	Private Function LinkFelder() As TextBox()
		Return New TextBox() {lblText_1, txtLink_1, lblText_2, txtLink_2, lblText_3, txtLink_3, lblText_4, txtLink_4, lblText_5, txtLink_5, _
			lblText_6, txtLink_6, lblText_7, txtLink_7, lblText_8, txtLink_8, lblText_9, txtLink_9, lblText_10, txtLink_10}
	End Function

	Private Sub btnSaveLinks_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveLinks.Click
		Dim nr As Integer = FreeFile()
		Try
			FileOpen(nr, PfadADR & "Hyperlinks.dat", OpenMode.Output)
			For Each feld As TextBox In LinkFelder()
				WriteLine(nr, feld.Text)
			Next
			FileClose(nr)
			MessageBox.Show("Die Hyperlinks wurden gespeichert.", "Hyperlinks speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
		Catch ex As Exception
			FileClose(nr)
			MessageBox.Show("Fehler beim Schreiben der Datei Hyperlinks.dat " & ex.Message)
		End Try
	End Sub

	Private Sub LinksLaden()
		Dim nr As Integer = FreeFile()
		Dim s As String = ""
		If Not File.Exists(PfadADR & "Hyperlinks.dat") Then Exit Sub
		Try
			FileOpen(nr, PfadADR & "Hyperlinks.dat", OpenMode.Input)
			For Each feld As TextBox In LinkFelder()
				Input(nr, s)
				feld.Text = s
			Next
			FileClose(nr)
		Catch ex As Exception
			FileClose(nr)
			MessageBox.Show("Fehler beim Lesen der Datei Hyperlinks.dat " & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' PfadADR\DatenVersicherung.dat holds txtVers_1..13 in this order, written with WriteLine, so
	''' that frmBrief's LoadAdrVers reads them back with Input.
	''' </summary>
	Private Function VersFelder() As TextBox()
		Return New TextBox() {txtVers_1, txtVers_2, txtVers_3, txtVers_4, txtVers_5, txtVers_6, txtVers_7, txtVers_8, txtVers_9, txtVers_10, txtVers_11, txtVers_12, txtVers_13}
	End Function

	Private Sub VersSpeichern()
		Dim nr As Integer = FreeFile()
		Try
			FileOpen(nr, PfadADR & "DatenVersicherung.dat", OpenMode.Output)
			For Each feld As TextBox In VersFelder()
				WriteLine(nr, feld.Text)
			Next
			FileClose(nr)
			edVers = False
		Catch ex As Exception
			FileClose(nr)
			MessageBox.Show("Fehler beim Schreiben der Datei DatenVersicherung.dat " & ex.Message)
		End Try
	End Sub

	Private Sub VersLaden()
		Dim nr As Integer = FreeFile()
		Dim s As String = ""
		If Not File.Exists(PfadADR & "DatenVersicherung.dat") Then Exit Sub
		Try
			FileOpen(nr, PfadADR & "DatenVersicherung.dat", OpenMode.Input)
			For Each feld As TextBox In VersFelder()
				Input(nr, s)
				feld.Text = s
			Next
			FileClose(nr)
		Catch ex As Exception
			FileClose(nr)
			MessageBox.Show("Fehler beim Lesen der Datei DatenVersicherung.dat " & ex.Message)
		End Try
	End Sub

	Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
		If edVers Then VersSpeichern()
		Me.Close()
	End Sub

End Class
