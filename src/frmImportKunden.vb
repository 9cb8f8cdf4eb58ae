Imports System.IO
''' <summary>
''' Import aus einer CSV-Datei. Die 1. Zeile enthält die Feldnamen; jeder wird der Spalte von
''' List1 mit derselben Überschrift zugeordnet. Die übrigen Zeilen werden als neue Datensätze
''' angehängt, innerhalb der DEMO-Grenze von 5 Datensätzen. frmSeperator liest txtDelimiter über
''' die Standardinstanz, daher wird dieses Formular als frmImportKunden.ShowDialog() geöffnet.
''' </summary>
Public Class frmImportKunden
    ''' <summary>
    ''' Holds the folder last used for a CSV import; it is filled from oldPfad.dat on each click of
    ''' btnDatei and written back there after a file is chosen.
    ''' </summary>
    Dim oldPfad As String = ""

    Private Sub btnDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatei.Click
        Dim UserFile As Integer
        ' PfadADR and the file name are joined with no separator added, so the file is PfadADR
        ' followed directly by oldPfad.dat.
        Dim Filename As String = PfadADR & "oldPfad.dat"

        ' Der zuletzt benutzte Ordner steht als eine Zeichenkette in oldPfad.dat (wie frmSeperator sie liest).
        If File.Exists(Filename) Then
            UserFile = FreeFile()
            FileOpen(UserFile, Filename, OpenMode.Input)
            ' Input reads back the one quoted string that WriteLine below writes, so the two calls
            ' must keep the same format.
            Input(UserFile, oldPfad)
            FileClose(UserFile)
        End If
        OpenFileDialog1.Filter = "CSV-Dateien (*.csv)|*.csv"
        OpenFileDialog1.Title = "Import aus CSV-Datei"
        OpenFileDialog1.FileName = ""
        ' An empty oldPfad means there is no saved folder yet, so the dialog starts in the user's
        ' documents folder.
        If oldPfad = "" Then
            OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            OpenFileDialog1.InitialDirectory = oldPfad
        End If
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtDatei.Text = OpenFileDialog1.FileName
            ' Only the folder of the chosen file is remembered, not the file itself.
            oldPfad = Path.GetDirectoryName(OpenFileDialog1.FileName)
            UserFile = FreeFile()
            FileOpen(UserFile, Filename, OpenMode.Output)
            WriteLine(UserFile, oldPfad)
            FileClose(UserFile)
        End If
    End Sub

    Private Sub btnSeperator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeperator.Click
        ' A new instance is used for each click, and Close after ShowDialog ends it; the separator
        ' it sets is read back from txtDelimiter on this form's default instance.
        Dim frmS As New frmSeperator
        frmS.ShowDialog()
        frmS.Close()
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim kopf() As String, felder() As String
        Dim spalte() As Integer
        Dim i As Integer, c As Integer, neu As Integer
        Dim zeile As Integer = 1, anz As Integer = 0
        Dim kenn As String, kurz As String = "", ohne As String = ""

        ' Both checks are made (Or, not OrElse); a missing file or an empty delimiter stops the
        ' import before the file is opened.
        If Not File.Exists(txtDatei.Text) Or txtDelimiter.Text = "" Then
            MessageBox.Show("Wählen Sie eine CSV-Datei aus und geben Sie das Trennzeichen an!", "Import aus CSV-Datei", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' One prefix is built for the whole import, and each row gets this prefix plus its record
        ' number, so rows from one import differ only in that number: record 3 gets kenn & "3".
        kenn = String.Concat(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second, Now.Millisecond)
        Using csv As New FileIO.TextFieldParser(txtDatei.Text, System.Text.Encoding.Default)
            ' The whole text of txtDelimiter is used as the delimiter, for example ";" or ",".
            csv.SetDelimiters(txtDelimiter.Text)
            csv.HasFieldsEnclosedInQuotes = True
            ' An empty file ends the import silently, so frmHausrat is not re-sorted or saved and
            ' no message appears.
            If csv.EndOfData Then Exit Sub

            ' Feldnamen der 1. Zeile den Spaltenüberschriften zuordnen; -1 = keine Spalte.
            kopf = csv.ReadFields()
            ' spalte runs parallel to kopf: spalte(i) is the List1 column for header field i.
            ReDim spalte(kopf.Length - 1)
            For i = 0 To kopf.Length - 1
                spalte(i) = -1
                For c = 1 To frmHausrat.List1.Cols.Count - 1
                    ' The match trims the header and ignores case, so " beschreibung" matches the
                    ' caption "Beschreibung"; the search starts at column 1, so column 0 is never
                    ' a target.
                    If String.Compare(kopf(i).Trim, frmHausrat.List1.Cols(c).Caption, True) = 0 Then
                        spalte(i) = c
                        Exit For
                    End If
                Next
                ' Unmatched names are collected as " [Name1] [Name2]" for the messages below.
                If spalte(i) = -1 Then ohne = ohne & " [" & kopf(i) & "]"
            Next
            ' A maximum of -1 means that no header field matched, so nothing could be filled and
            ' the import stops.
            If spalte.Max = -1 Then
                MessageBox.Show("Keiner der Feldnamen in der 1. Zeile passt zu einer Spaltenüberschrift:" & vbCrLf & ohne, "Import aus CSV-Datei", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            With frmHausrat.List1
                While Not csv.EndOfData
                    felder = csv.ReadFields()
                    ' Counts records with the header as 1, so the first data record is 2; this
                    ' number goes into the short-row list and into Kennung.
                    zeile = zeile + 1
                    ' Eine Zeile mit weniger Feldern als die Kopfzeile passt nicht zu den Spalten.
                    If felder.Length < kopf.Length Then
                        ' Gives a list such as " 4 7"; rows with more fields than the header are
                        ' imported, and their extra fields are ignored.
                        kurz = kurz & " " & zeile
                        Continue While
                    End If
                    ' Rows.Count zählt die Kopfzeile mit: 6 heißt, 5 Datensätze sind schon da.
                    If .Rows.Count > 5 Then
                        DemoGrenzeMelden()
                        Exit While
                    End If
                    ' Adds one row at the end; neu is its index, because index 0 is the header
                    ' row.
                    .Rows.Count = .Rows.Count + 1
                    neu = .Rows.Count - 1
                    For i = 0 To kopf.Length - 1
                        ' Only matched fields are written, trimmed; columns with no header field
                        ' stay empty.
                        If spalte(i) > 0 Then .SetData(neu, spalte(i), felder(i).Trim)
                    Next
                    .SetData(neu, Kennung, kenn & zeile)
                    ' Nr receives the new row's index at insertion time, before the sort below.
                    .SetData(neu, Nr, neu)
                    anz = anz + 1
                End While
            End With
        End Using

        ' This step runs even when no record was added, so sums, groups, the Beschreibung sort and
        ' the saved file are always refreshed after an import.
        With frmHausrat
            .SummenErmitteln()
            .cboGruppen_Read()
            .List1.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Beschreibung)
            .Savelist1()
            ' Subtracting 1 leaves out the header row.
            .stbAnzDs.Text = "       Anzahl Datensätze: " & .List1.Rows.Count - 1
        End With

        Dim msg As String = anz & " Datensätze wurden importiert."
        If ohne <> "" Then msg = msg & vbCrLf & "Ohne passende Spalte:" & ohne
        If kurz <> "" Then msg = msg & vbCrLf & "Nicht importiert (weniger Felder als die 1. Zeile): Zeile" & kurz
        MessageBox.Show(msg, "Import aus CSV-Datei", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Setting DialogResult closes the modal form and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
