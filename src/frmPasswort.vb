Option Strict Off
Option Explicit On
Partial Public Class frmPasswort
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' A password gate that compares the text box entry with a password read from the file hsrt.psw
	''' under PfadUser and closes the form once they match. Each OK click or Return key rereads the
	''' file into PW before comparing. Closing the form ends the whole program unless the entered
	''' text equals PW, and Cancel ends it outright. x counts failed OK attempts on this form
	''' instance.
	''' </summary>
	Dim x As Short
	
	Private Sub PasswordLesen()
		Dim PrgName2 As Short
		Dim Test As Short
		' PW is reset on every call, so a value from an earlier read never survives a missing
		' file.
		PW = ""
		If My.Computer.FileSystem.FileExists(PfadUser & "hsrt.psw") Then
			Try 
				PrgName2 = FreeFile
                FileOpen(PrgName2, PfadUser & "hsrt.psw", OpenMode.Input)
                Input(PrgName2, PW)
                Input(PrgName2, Test)
                FileClose(PrgName2)
				' A second value of zero in the file closes the form.
				If Test = 0 Then
                    Me.Close()
				End If
			Catch eErrorLoad As Exception 
				' Releases the file number if Input fails partway through the read.
				FileClose(PrgName2)
				MessageBox.Show("Fehler bei Passwort lesen")
			End Try
		End If
	End Sub
	
	Private Sub txtAltPw_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
		' Return reuses the OK logic, which never reads its arguments, so Nothing is passed.
		If e.KeyCode = System.Windows.Forms.Keys.Return Then cmdOK_Click(Nothing, Nothing)
	End Sub
	
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.PasswordLesen()
		If txtPassword.Text.ToString = PW Then
            Me.Close()
        Else
            MessageBox.Show("Ungültiges Passwort, versuchen Sie es erneut!", "Eingabe Passwort", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Me.txtPassword.Focus()
            ' Selecting the whole entry lets the user overtype the rejected text.
            Me.txtPassword.SelectionStart = 0
            Me.txtPassword.SelectionLength = Me.txtPassword.Text.Length
            Me.x += 1
            ' Because x is never reset, the hint appears on the third failure and on every failure
            ' after it.
            If Me.x >= 3 Then MessageBox.Show("Wenn Sie Ihr Passwort vergessen haben, " & vbCrLf & "wenden Sie sich an unseren Kundendienst support@kundenservice.example !", "Eingabe Passwort", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
		End If
	End Sub
	
    Private Sub frmPasswort_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtPassword.Focus()
    End Sub

    Private Sub frmPasswort_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Hiding first means the window is gone before End stops the program.
        Me.Hide()
        If Not (Me.txtPassword.Text.ToString = PW) Then
            End
        End If
    End Sub

    Private Sub cmdAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbbrechen.Click
        End
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        ' Compares with PW as last loaded, without rereading the file, so a matching entry closes
        ' the form while it is being typed.
        If Me.txtPassword.Text.ToString = PW Then
            Me.Close()
        End If
    End Sub

End Class
