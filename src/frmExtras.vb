' Backs a multi-tab tool form that opens linked documents, loads snippet text files into an
' editing box, marks edits in the txtVers fields, hands field values to frmBrief, starts system
' tools, prepares an e-mail tab and opens a web address. Each txtBstN click handler stores a file
' path in txtPfad just before AuswahlBaustein reads it, so that handler and that method must run
' as a pair. EdTextBox and edVers are only ever set to True here. goBrief, VersToBrief and
' EmailAdr are written before the dialog or grid that follows them is shown.
Imports System.IO
Imports C1.Win.C1FlexGrid
Imports Hausratverwaltung.Globale_Variablen

Partial Public Class frmExtras
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The Process.Start calls below go through this name as a shared call, so the field needs no
	''' instance assigned for them to work.
	''' </summary>
	Private Process As System.Diagnostics.Process
	''' <summary>
	''' Set on every change to TextBox, including changes made in code by AuswahlBaustein, so it
	''' does not tell user typing apart from snippet insertion.
	''' </summary>
	Private EdTextBox As Boolean
	''' <summary>
	''' Folder prefix joined to a radio caption and ".txt" with no separator added, so it must end
	''' with a path separator: prefix "C:\Bst\" plus caption "Gruss" gives "C:\Bst\Gruss.txt".
	''' </summary>
	Private pfadTxtBst As String
	''' <summary>
	''' Path of the snippet chosen last. Each txtBstN click handler overwrites it right before
	''' calling AuswahlBaustein.
	''' </summary>
	Private txtPfad As String
	''' <summary>
	''' Becomes True on any key press or right-click in one of the txtVers_1 to txtVers_13 fields.
	''' The right-click case covers pasting through the context menu without a key press.
	''' </summary>
	Private edVers As Boolean

	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents txtBetreff As System.Windows.Forms.TextBox
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents List1 As C1.Win.C1FlexGrid.C1FlexGrid
	Friend WithEvents txtLink_10 As System.Windows.Forms.TextBox
	Friend WithEvents txtLink_9 As System.Windows.Forms.TextBox
	Friend WithEvents txtLink_8 As System.Windows.Forms.TextBox
	Friend WithEvents txtLink_7 As System.Windows.Forms.TextBox
	Friend WithEvents txtLink_6 As System.Windows.Forms.TextBox
	Friend WithEvents txtLink_5 As System.Windows.Forms.TextBox
	Friend WithEvents TextBox As System.Windows.Forms.TextBox
	Public WithEvents txtBst1 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst8 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst7 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst6 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst5 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst4 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst3 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst2 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst9 As System.Windows.Forms.RadioButton
	Public WithEvents txtBst10 As System.Windows.Forms.RadioButton
	Friend WithEvents chkTextBstAdd As System.Windows.Forms.CheckBox
	Friend WithEvents txtVers_2 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_1 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_6 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_5 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_9 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_13 As System.Windows.Forms.TextBox
	Friend WithEvents txtVers_12 As System.Windows.Forms.TextBox

	Private Sub btnOpenLink_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_5.Click
		' Open the associated file.
		Try
			' The text is handed to the shell, so a file path opens in the program registered for
			' its type. A bad or empty path raises an exception, which is shown instead of
			' propagated.
			Process.Start(txtLink_5.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	Private Sub btnOpenLink_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_6.Click
		' Open the associated file.
		Try
			Process.Start(txtLink_6.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	Private Sub btnOpenLink_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_7.Click
		' Open the associated file.
		Try
			Process.Start(txtLink_7.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	Private Sub btnOpenLink_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_8.Click
		' Open the associated file.
		Try
			Process.Start(txtLink_8.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	Private Sub btnOpenLink_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_9.Click
		' Open the associated file.
		Try
			Process.Start(txtLink_9.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	Private Sub btnOpenLink_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenLink_10.Click
		' Open the associated file.
		Try
			Process.Start(txtLink_10.Text)
		Catch ex As System.Exception
			MessageBox.Show("Fehler beim Öffnen des Dokuments! " & ex.Message)
		End Try
	End Sub

	''' <summary>
	''' TextChanged also fires when code assigns Text, so clearing or filling the box in
	''' AuswahlBaustein sets the flag too.
	''' </summary>
	Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox.TextChanged
		EdTextBox = True
	End Sub

	''' <summary>
	''' The radio button caption doubles as the snippet file's base name. Renaming a caption
	''' therefore changes which file is loaded.
	''' </summary>
	Private Sub txtBst1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst1.MouseClick
		txtPfad = pfadTxtBst & txtBst1.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst2.MouseClick
		txtPfad = pfadTxtBst & txtBst2.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst3.MouseClick
		txtPfad = pfadTxtBst & txtBst3.Text & ".txt"
		AuswahlBaustein()
	End Sub


	Private Sub txtBst4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst4.MouseClick
		txtPfad = pfadTxtBst & txtBst4.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst5.MouseClick
		txtPfad = pfadTxtBst & txtBst5.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst6.MouseClick
		txtPfad = pfadTxtBst & txtBst6.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst7_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst7.MouseClick
		txtPfad = pfadTxtBst & txtBst7.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst8.MouseClick
		txtPfad = pfadTxtBst & txtBst8.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst9_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst9.MouseClick
		txtPfad = pfadTxtBst & txtBst9.Text & ".txt"
		AuswahlBaustein()
	End Sub

	Private Sub txtBst10_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtBst10.MouseClick
		txtPfad = pfadTxtBst & txtBst10.Text & ".txt"
		AuswahlBaustein()
	End Sub

	''' <summary>
	''' Reads every line of the file named in txtPfad into a list before touching the box, then
	''' appends each line preceded by vbCrLf. The result therefore always starts with a line break.
	''' For example, lines "A" and "B" loaded into an empty box give vbCrLf &amp; "A" &amp; vbCrLf
	''' &amp; "B".
	''' </summary>
	Private Sub AuswahlBaustein()
		Dim TxtDatei As StreamReader
		Dim TxtZeile As String
		Dim alTexte As ArrayList
		' Unchecked means replace and checked means append. The clearing happens before the
		' existence check, so a missing file still empties the box in replace mode.
		If Not chkTextBstAdd.Checked Then TextBox.Text = ""
		If My.Computer.FileSystem.FileExists(txtPfad) Then
			' Encoding.Default is the system ANSI code page, so snippet files are expected in that
			' encoding rather than UTF-8.
			TxtDatei = New StreamReader(txtPfad, System.Text.Encoding.Default)
			TxtZeile = ""
			alTexte = New ArrayList()
			' ReadLine returns Nothing only at the end of the stream. Empty lines come back as ""
			' and are kept, so blank lines survive into the box.
			Do
				TxtZeile = TxtDatei.ReadLine()
				If Not TxtZeile Is Nothing Then
					alTexte.Add(TxtZeile)
				End If
			Loop Until TxtZeile Is Nothing
			TxtDatei.Close()
			For Each TxtZeile In alTexte
				' Each concatenation reassigns Text and fires TextChanged once per line, so large
				' files cause many repaint and event cycles.
				TextBox.Text = TextBox.Text & vbCrLf & TxtZeile
			Next
		Else
			' Reached when txtPfad names no existing file, including when the caption has no
			' matching file in the folder.
			MessageBox.Show("Kein Textbaustein vorhanden.")
		End If
	End Sub

	''' <summary>
	''' Each txtVers field has the same KeyDown and MouseDown pair; any key, even one that changes
	''' nothing, marks the data as edited.
	''' </summary>
	Private Sub txtVers_1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_1.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_1.MouseDown
		' A left click only places the cursor, so it is deliberately ignored; only the right
		' button, which opens the context menu, counts.
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_2.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_2.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_3.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_3.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_4.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_4.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_5.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_5.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_6.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_6.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_7.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_7.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_8.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_8_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_8.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_9.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_9_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_9.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_10.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_10.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_11.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_11.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_12.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_12.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	Private Sub txtVers_13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVers_13.KeyDown
		edVers = True
	End Sub

	Private Sub txtVers_13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtVers_13.MouseDown
		If e.Button = Windows.Forms.MouseButtons.Right Then
			edVers = True
		End If
	End Sub

	''' <summary>
	''' ReDim without Preserve discards the previous array and creates indices 0 to 5. Index 0 stays
	''' Nothing and slots 1 to 5 take the five fields in this order. The globals are filled before
	''' the modal ShowDialog call, so they are in place when frmBrief opens, and the call blocks
	''' until that form closes.
	''' </summary>
	Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
		' Bemerkung zum VN zum Brief
		ReDim goBrief(5)
		goBrief(1) = txtVers_1.Text
		goBrief(2) = txtVers_9.Text
		goBrief(3) = txtVers_12.Text
		goBrief(4) = txtVers_13.Text
		goBrief(5) = txtVers_2.Text
		VersToBrief = True
		frmBrief.ShowDialog()
	End Sub

	Private Sub Button9_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click
		' Running shell32's Control_RunDLL through rundll32 opens the Control Panel. Shell returns
		' at once without waiting and, with no style given, starts the window minimized with
		' focus.
		Shell("rundll32.exe shell32.dll,Control_RunDLL")
	End Sub

	Private Sub Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button10.Click
		' Starts Task Manager; the trailing arguments are passed to Taskmgr.exe unchanged, and
		' Shell again does not wait.
		Shell("Taskmgr.exe shell32.dll,Control_RunDLL")
	End Sub

	Private Sub cmdEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmail.Click
		' SelectTab takes a zero-based index, so 2 is the third tab page.
		TabControl1.SelectTab(2)
		EmailAdr = txtVers_6.Text
		TextBox1.Text = EmailAdr
		' The subject is the fixed prefix followed by the txtVers_2 text; for "12345" it becomes
		' "Vers.-Nr.: 12345".
		txtBetreff.Text = "Vers.-Nr.: " & txtVers_2.Text
		EmailListeLaden()
		' Focus moves to the editing box so the user can type or insert snippets at once.
		TextBox.Focus()
	End Sub

	''' <summary>
	''' The item list of the E-Mail tab: the rows of datBank that have a service e-mail, and the
	''' text snippets. Used by cmdEmail and by Load for Tag "Email".
	''' </summary>
	Private Sub EmailListeLaden()
		TabListeEinrichten()
		' Reloads the whole grid from the tab-separated Unicode text file named by datBank. Any
		' earlier contents, hidden rows and selection are replaced.
		List1.LoadGrid(datBank, FileFormatEnum.TextTab, FileFlags.AsDisplayed, System.Text.Encoding.Unicode)
		' Row is -1 when nothing is selected and 0 is the header row, so only a real data-row
		' selection on the main form is copied. Indices line up because both grids are filled from
		' the same file.
		If frmHausrat.List1.Row > 0 Then
			List1.Row = frmHausrat.List1.Row
			List1.RowSel = frmHausrat.List1.RowSel
			List1.Rows(List1.Row).Selected = True
		End If

		Dim i As Integer
		i = 0
		' Redraw is switched off so hiding many rows causes one repaint instead of one per row. It
		' must be switched back on afterwards, or the grid stops painting.
		List1.Redraw = False
		'  Filter  nach EmailAdressen
		For i = 1 To List1.Rows.Count - 1
			If List1.GetData(i, ServiceEmail) = "" Then
				List1.Rows(i).Visible = False
			End If
		Next
		List1.Redraw = True
		' Runs after the grid has been filtered, as the last step of preparing the tab.
		HoleTextbausteine()
	End Sub

	Private Sub cmdInternet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInternet.Click
		' Declared as Object so the COM calls below are late-bound and resolved only at run time.
		Dim myIE As Object = Nothing
		Try
			' erstellen des Application Objektes Internet Explorer
			myIE = CreateObject("InternetExplorer.Application")

			' setzen der Eigenschaft "Visible" = true um das Fenster anzeigen zu lassen.
			myIE.Visible = True

			' Aufruf der Url
			myIE.Navigate2(txtVers_5.Text)

		Catch ex As Exception
			' Covers a missing or unregistered InternetExplorer.Application class as well as a
			' failed Navigate2 call.
			MessageBox.Show("Fehler beim Aufruf der URL!" + vbCrLf + ex.Message, "Aufruf Internetseite", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
		Finally
			' wenn der Objektverweis auf den IE gesetzt wurde, wieder freigeben
			If Not IsNothing(myIE) Then myIE = Nothing
		End Try
	End Sub
End Class
