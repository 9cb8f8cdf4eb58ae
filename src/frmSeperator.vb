' Lets the user pick a CSV file, shows its lines and full text, and hints which field separator
' the file uses. The import button reads a remembered folder, opens the file dialog there and
' stores the chosen path in SvFilename. EinlesenCsv then loads that file twice: line by line into
' the txtVerwendung list, and as one text into txtSource. StringCount counts semicolons or tabs in
' that text to decide whether to show a separator message. On load the form copies the separator
' from the customer import form, and its OK button closes it with an OK result.
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Public Class frmSeperator
    ''' <summary>
    ''' Stays empty until a folder is read or picked, so the dialog falls back to My Documents.
    ''' </summary>
    Dim oldPfad As String = ""
    Dim SvFilename As String = ""

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim UserFile As Integer
        Dim Filename As String = Globale_Variablen.PfadADR & "oldPfad.dat"

        Label1.Visible = True
        Try
            If My.Computer.FileSystem.FileExists(Filename) Then
                UserFile = FreeFile()
                FileOpen(UserFile, Filename, OpenMode.Input)
                Input(UserFile, oldPfad)
                FileClose(UserFile)
            End If
        Catch ex As Exception
            ' Closing here frees the file number when Input fails; a missing or unreadable file
            ' leaves oldPfad unchanged.
            FileClose(UserFile)
        End Try

        Try
            OpenFileDialog1.Filter = "Kontoauszüge (*.csv)|*.csv"
            If oldPfad = "" Then
                OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                OpenFileDialog1.InitialDirectory = oldPfad
            End If
            OpenFileDialog1.Title = "Import aus CSV-Datei"
            ' Cancel returns before anything is loaded, so the list and text box keep their
            ' previous content.
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            SvFilename = OpenFileDialog1.FileName
            oldPfad = Path.GetDirectoryName(SvFilename)
        Catch ex As Exception
            MessageBox.Show("Fehler bei Import OpenFileDialog   " & Err.Description)
        End Try

        ' If the dialog threw, the error is shown and this still runs with the previous
        ' SvFilename.
        Call EinlesenCsv()

        Dim strValue As String = txtSource.Text
        Dim numRows As Integer = txtSource.Lines.Length

        Dim numColumns As Integer = 0
        ' Text to search:
        numColumns = StringCount(strValue, ";")

        ' More semicolons than lines means more than one per line on average. For example, 40
        ' semicolons in 10 lines passes. The message only appears while the import screen uses
        ' another separator.
        If numColumns > numRows Then
            If txtDelimiter.Text <> ";" Then
                Dim msg As String
                msg = "Das Trennzeichen in der CSV-Datei ist Semikolon"
                MessageBox.Show(msg, "Ermittlung Trennzeichen", MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            End If
        End If
        ' Tabs are counted only when no semicolon was found at all; 12 tabs would exceed 10 and
        ' show the tab message.
        If numColumns = 0 Then
            numColumns = StringCount(strValue, vbTab)
            If numColumns > 10 Then
                If txtDelimiter.Text <> vbTab Then
                    MessageBox.Show("Das Trennzeichen in der CSV-Datei ist TABULATOR", "Ermittlung Trennzeichen", MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub EinlesenCsv()
        Dim alleZeilen As String = ""

        txtVerwendung.Items.Clear()
        Try
            Dim UserFile As Integer
            ' When the file is missing this block is skipped, but the StreamReader below still
            ' opens the path and its exception ends in the error message.
            If My.Computer.FileSystem.FileExists(SvFilename) Then
                UserFile = FreeFile()
                FileOpen(UserFile, SvFilename, OpenMode.Input)
                Dim aktZeile As String
                While Not EOF(UserFile)
                    aktZeile = LineInput(UserFile).ToString
                    ' Empty lines are left out of the list but still take part in the joined text.
                    If aktZeile <> "" Then
                        txtVerwendung.Items.Add(aktZeile)
                    End If
                    If alleZeilen = "" Then
                        alleZeilen = alleZeilen & aktZeile
                    Else
                        alleZeilen = alleZeilen & vbCr & aktZeile
                    End If
                End While
                FileClose(UserFile)
            End If
            ' The second read keeps empty lines too, ending each line with a new line in
            ' txtSource.
            Using reader As New StreamReader(SvFilename, System.Text.Encoding.Default)
                Dim s As New StringBuilder()
                While Not reader.EndOfStream
                    s.AppendLine(reader.ReadLine())
                End While
                txtSource.Text = s.ToString
            End Using
        Catch ex As Exception
            MessageBox.Show("Fehler bei EinlesenCsvFile  " & Err.Description)
        End Try
    End Sub
    Public Function StringCount(ByVal Text As String, ByVal Find As String) As Integer
        ' Invariant-culture case-insensitive comparison does not change the counts for ";" or a
        ' tab.
        Return StringCount(Text, Find, System.StringComparison.InvariantCultureIgnoreCase) 'If it's not specified, that's the default value
    End Function
    Public Function StringCount(ByVal Text As String, ByVal Find As String, ByVal CompareType As StringComparison) As Integer
        ' An empty or missing search text gives -1 rather than 0.
        If IsNothing(Find) OrElse Find.Length = 0 Then Return -1
        Dim index As Integer = -1, total As Integer = 0
        Do
            ' The search restarts one character after the last hit, so overlapping matches count:
            ' "aa" in "aaa" gives 2.
            index = Text.IndexOf(Find, index + 1, CompareType)
            If index >= 0 Then total += 1
        Loop Until index < 0
        Return total

    End Function
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' The caller of ShowDialog reads this OK result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmSeperator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The check in btnImport_Click compares against this value, taken from frmImportKunden's
        ' default instance.
        txtDelimiter.Text = frmImportKunden.txtDelimiter.Text
        Label1.Text = "Bei dem Zeichen zwischen den einzelnen Feldern handelt es sich um den Seperator (auch Trennzeichen oder Delimiter benannt)" & vbNewLine
        Label1.Text = Label1.Text & "Beispiel  [  ; ] Semikolon    oder [  , ] Komma     oder [    ] Tabulator (Leerzeichen zwischen den Feldnamen." & vbNewLine & "Die 1. Zeile beinhaltet die Feldnamen!"
    End Sub
End Class
