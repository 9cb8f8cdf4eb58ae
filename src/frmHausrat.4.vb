' Handles the form's activation, closing and key-press events. On activation it lays out the form
' once after loading and refits the photo. On closing it saves the list, window position and
' settings, optionally offers a backup, then ends the program. Enter is swallowed in text boxes.
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

    Public WithEvents tlbEnde As System.Windows.Forms.ToolStripButton


    Private Sub frmHausrat_Activated(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                Handles Me.Activated

        NoRowColChange = False
        ' Set at the end of this handler, so later activations exit here unless it is cleared.
        If NoAktivate Then Exit Sub
        If fLoad Then
            fLoad = False
            ' Only the first activation after loading forces a full layout pass.
            frmHausrat_Resize(Nothing, Nothing)
        End If
        noResize = False
        FotoResize()
        NoAktivate = True

    End Sub


    Private Sub frmHausrat_FormClosed(ByVal sender As Object, _
                       ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                               Handles Me.FormClosed

        ' End stops the whole program at once, skipping every save below.
        If NoSave Then End
        If oeffneHhb Then
            oeffneHhb = False
            ' Returns without saving and without End, so the program keeps running.
            Exit Sub ' Bei neuer Datei-Übernahme kein Daten-Donnerwetter
        End If

        Savelist1()
        ' The window geometry is copied into shared fields before SaveOptionen runs.
        frmW = Me.Width
        frmH = Me.Height
        frmT = Me.Top
        frmL = Me.Left
        frmState = Me.WindowState
        SaveOptionen()
        SaveEinstZusatzfelder()

        If mnuSicherungBeiEnde.Checked Then
            If MessageBox.Show("Soll jetzt eine Sicherungskopie aller Daten erstellt werden?", _
                               "Daten-Sicherung erstellen", MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                SichernBeiEnde()
            End If
        End If
        End

    End Sub


    Private Sub frmHausrat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' txtAnm is left out, so Enter still reaches it. In any other TextBox, Enter (character
        ' 13) is marked handled and dropped.
        If Me.ActiveControl Is txtAnm Then Exit Sub
        If TypeOf Me.ActiveControl Is TextBox Then
            If e.KeyChar = Convert.ToChar(13) Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
