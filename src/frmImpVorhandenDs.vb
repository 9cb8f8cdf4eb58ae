Imports System.IO
''' <summary>
''' Hängt die Datensätze einer anderen Inventardatei (*.ivw, *.dvw, *.dat) an die geöffnete Liste
''' an, jeder mit neuer Kennung und Nr. Die DEMO-Grenze von 5 Datensätzen gilt auch hier.
''' </summary>
Public Class frmImpVorhandenDs

    Private Sub btnDatei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatei.Click
        OpenFileDialog1.Title = "Datenbank für den Import auswählen"
        OpenFileDialog1.Filter = "Datenbanken (*.ivw;*.dvw;*.dat)|*.ivw;*.dvw;*.dat"
        OpenFileDialog1.InitialDirectory = PfadUser
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtDatei.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim i As Integer, c As Integer, neu As Integer, anz As Integer = 0
        Dim kenn As String

        If Not File.Exists(txtDatei.Text) Then
            MessageBox.Show("Wählen Sie zuerst eine vorhandene Datenbank aus!", "Datensätze importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        List1.Cols.Count = frmHausrat.List1.Cols.Count
        List1.LoadGrid(txtDatei.Text, C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.AsDisplayed, System.Text.Encoding.Unicode)

        kenn = String.Concat(Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second, Now.Millisecond)
        With frmHausrat.List1
            For i = 1 To List1.Rows.Count - 1
                ' Rows.Count zählt die Kopfzeile mit: 6 heißt, 5 Datensätze sind schon da.
                If .Rows.Count > 5 Then
                    DemoGrenzeMelden()
                    Exit For
                End If
                .Rows.Count = .Rows.Count + 1
                neu = .Rows.Count - 1
                For c = 1 To List1.Cols.Count - 1
                    .SetData(neu, c, List1.GetData(i, c))
                Next
                ' Die Zeit allein wäre bei mehreren Datensätzen je Millisekunde gleich, daher die
                ' laufende Nummer dahinter.
                .SetData(neu, Kennung, kenn & i)
                .SetData(neu, Nr, neu)
                anz = anz + 1
            Next
        End With

        With frmHausrat
            .SummenErmitteln()
            .cboGruppen_Read()
            .List1.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, Beschreibung)
            .Savelist1()
            .stbAnzDs.Text = "       Anzahl Datensätze: " & .List1.Rows.Count - 1
        End With
        MessageBox.Show(anz & " Datensätze wurden importiert.", "Datensätze importieren", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
