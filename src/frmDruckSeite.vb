''' <summary>
''' Der aktuelle Artikel als Seite DIN A4: seine Felder mit den Bezeichnungen der Labels des
''' Hauptfensters und sein Bild. "Drucken" druckt das Fenster über clsPrintForm mit Vorschau.
''' </summary>
Public Class frmDruckSeite

    ' Die Seite wird im Paint des Fensters gezeichnet, nicht aus Steuerelementen gebaut:
    ' DrawToBitmap (clsPrintForm) zeichnet unter Mono nur das Fenster selbst, keine Kinder.
    Private Sub frmDruckSeite_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim oben As Integer = If(tlsSeite.Visible, tlsSeite.Height, 0)
        ZeichneArtikel(e.Graphics, New RectangleF(30, oben + 20, ClientSize.Width - 60, ClientSize.Height - oben - 40), 200)
    End Sub

    ' Das Fenster ist nicht modal (frmHausrat.Show): beim Aktivieren zeigt es den Artikel, der
    ' gerade im Hauptfenster steht.
    Private Sub frmDruckSeite_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Zeichnet den aktuellen Artikel des Hauptfensters in rand: die Beschreibung als Titel,
    ''' darunter Bezeichnung und Wert jedes Feldes, das Bild oben rechts (höchstens bildMax groß)
    ''' und die Anmerkung. Auch die Karteikarte (frmKarteikarte) druckt damit.
    ''' </summary>
    Friend Shared Sub ZeichneArtikel(ByVal g As Graphics, ByVal rand As RectangleF, ByVal bildMax As Single)
        Dim y As Single = rand.Top
        Dim bild As Image = frmHausrat.Image1.Image
        Dim xWert As Single = rand.Left + 140

        Using fntTitel As New Font("Microsoft Sans Serif", 14, FontStyle.Bold), fntFett As New Font("Microsoft Sans Serif", 9, FontStyle.Bold), fnt As New Font("Microsoft Sans Serif", 9)
            g.DrawString(frmHausrat.txtBeschreibung.Text, fntTitel, Brushes.Black, New RectangleF(rand.Left, y, rand.Width, fntTitel.GetHeight(g)))
            y += fntTitel.GetHeight(g) + 4
            g.DrawLine(Pens.Black, rand.Left, y, rand.Right, y)
            y += 10

            Dim bildUnten As Single = y
            If bild IsNot Nothing Then
                Dim f As Single = Math.Min(bildMax / bild.Width, bildMax / bild.Height)
                g.DrawImage(bild, rand.Right - bild.Width * f, y, bild.Width * f, bild.Height * f)
                bildUnten = y + bild.Height * f
            End If

            ' Neben dem Bild bleibt die Spalte der Werte schmaler; lange Werte brechen um.
            For Each feld As String() In Felder()
                Dim breite As Single = rand.Right - xWert
                If y < bildUnten Then breite -= bildMax + 10
                Dim hoehe As Single = Math.Max(g.MeasureString(feld(1), fnt, CInt(breite)).Height, fnt.GetHeight(g))
                g.DrawString(LTrim(feld(0)), fntFett, Brushes.Black, rand.Left, y)
                g.DrawString(feld(1), fnt, Brushes.Black, New RectangleF(xWert, y, breite, hoehe))
                y += hoehe + 3
            Next

            y = Math.Max(y, bildUnten) + 10
            g.DrawString(LTrim(frmHausrat.lblAnmerkung.Text), fntFett, Brushes.Black, rand.Left, y)
            y += fnt.GetHeight(g) + 3
            g.DrawString(frmHausrat.txtAnm.Text, fnt, Brushes.Black, New RectangleF(rand.Left, y, rand.Width, rand.Bottom - y))
        End Using
    End Sub

    ' Bezeichnung (Label des Hauptfensters) und Wert der Felder, wie frmHausrat sie zeigt.
    Private Shared Function Felder() As List(Of String())
        Dim liste As New List(Of String())
        With frmHausrat
            liste.Add({.lblKategorie.Text, .txtKategorie.Text})
            liste.Add({.lblRaum.Text, .txtRaum.Text})
            liste.Add({.lblHersteller.Text, .txtHersteller.Text})
            liste.Add({.lblEinkOrt.Text, .txtEinkaufsort.Text})
            liste.Add({.lblKaufdatum.Text, .txtKaufdatum.Text})
            liste.Add({.lblModellTyp.Text, .txtModTyp.Text})
            liste.Add({.lblModellNr.Text, .txtModNr.Text})
            liste.Add({.lblSerienNr.Text, .txtSerienNr.Text})
            liste.Add({.lblInventarNr.Text, .txtInventarNr.Text})
            liste.Add({.lblServiceTel.Text, .txtServiceTel.Text})
            liste.Add({.lblServiceEmail.Text, .txtEmail.Text})
            liste.Add({.lblInternet.Text, .txtInternet.Text})
            liste.Add({.lblFreiX.Text, .txtFrei.Text})
            liste.Add({.lblStck.Text, .txtStck.Text})
            liste.Add({.lblPreisJeStck.Text, .txtPreisJeStck.Text})
            liste.Add({.lblEinkPreis.Text, .txtEinkPreis.Text})
            liste.Add({.lblSchaetzwert.Text, .txtSchWert.Text})
            liste.Add({.lblGarAnfang.Text, .txtGarAnfang.Text})
            liste.Add({.lblGarDauer.Text, .txtGarDauer.Text})
            liste.Add({.lblGarEnde.Text, .txtGarEnde.Text})
            liste.Add({.lblGarRest.Text, .txtGarRest.Text})
        End With
        Return liste
    End Function

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click
        ' clsPrintForm druckt das Bild des Fensters; die Werkzeugleiste gehört nicht auf die Seite.
        ' Zoom 140 % mit automatischem Einpassen füllt die Seite.
        tlsSeite.Visible = False
        Dim druck As New clsPrintForm(Me, 10, 10, False, "Hausratverwaltung")
        druck.Print(140, True, True, True)
        tlsSeite.Visible = True
    End Sub

    Private Sub btnSchliessen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub

End Class
