Imports System.Drawing.Printing
Imports System.Drawing.Imaging

Public Class clsPrintForm

#Region "Klassenvariablen/Ctor"

    Private WithEvents Doc As New PrintDocument
    Private WithEvents PrnPreview As New PrintPreviewDialog
    '------------------------------------------------

    Private m_Frm As Form
    Private m_LeftMargin As Single
    Private m_TopMargin As Single
    Private m_Header As String
    Private m_Zoom As Single                           'in % = 100 > 1:1
    Private m_AutoZoom As Boolean = True           'passt das Bild auf die Seite
    Private m_Preview As Boolean   'wird als Vorschau angezeigt?
    Private m_FontName As String   'z.B. Arial
    Private m_FontSize As Integer  'in pt
    Private m_FontBold As Boolean
    Private m_ImageHorizontalCenter As Boolean 'Bild horizontal zentrieren?

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="mFrm">Formularinstanz</param>
    ''' <param name="mLeftMargin">Linker Rand in mm (Default: 5mm)</param>
    ''' <param name="mTopMargin">Oberer Rand in mm (Default: 5mm)</param>
    ''' <param name="mLandscape">Druck im Querformat? (Default: false > Portrait)</param>
    ''' <param name="mHeader">Kopfzeile (Default: Kein Kopf)</param>
    ''' <param name="mHeaderFontName">Schriftart (Default: Arial)</param>
    ''' <param name="mHeaderFontSize">Schriftgrösse in pt (Default: 10pt)</param>
    ''' <param name="mHeaderFontBold">Schriftart fett? (Default: ja)</param>
    Public Sub New(ByVal mFrm As Form, _
                   Optional ByVal mLeftMargin As Single = 5, _
                   Optional ByVal mTopMargin As Single = 5, _
                   Optional ByVal mLandscape As Boolean = False, _
                   Optional ByVal mHeader As String = Nothing, _
                   Optional ByVal mHeaderFontName As String = "Arial", _
                   Optional ByVal mHeaderFontSize As Integer = 10, _
                   Optional ByVal mHeaderFontBold As Boolean = True)

        ' mm > inch (Faktor 1 Inch = 25.4 mm)
        ' durch 0.254 teilen > ergibt den Rand in 1/100 Inch
        m_Frm = mFrm
        ' Converts millimetres to hundredths of an inch, the unit of the page bounds and margins,
        ' so 5 mm becomes about 19.7.
        m_LeftMargin = mLeftMargin / 0.254
        m_TopMargin = mTopMargin / 0.254
        '------------------------------------------
        m_Header = mHeader
        m_FontName = mHeaderFontName
        m_FontSize = mHeaderFontSize
        m_FontBold = mHeaderFontBold
        '------------------------------------------
        Doc.DefaultPageSettings.Landscape = mLandscape
        Doc.DocumentName = "PrintForm_" & m_Frm.Name
        PrnPreview.Document = Doc

    End Sub

#End Region

#Region "Drucken (public)"

    ''' <summary>
    ''' Druckt das Formular oder öffnet die Druckvorschau
    ''' </summary>
    ''' <param name="AsPreview">Als Vorschau anzeigen? (Default: Nein)</param>
    ''' <param name="PrinterName">Name des Druckers (Default: Standard-Drucker)</param>
    Public Sub Print(Optional ByVal mZoom As Single = 100, Optional ByVal mZoomAutomatic As Boolean = True, Optional ByVal mImageHorizontalCenter As Boolean = True, Optional ByVal AsPreview As Boolean = False, Optional ByVal PrinterName As String = Nothing)

        m_Preview = AsPreview
        m_Zoom = mZoom
        m_AutoZoom = mZoomAutomatic
        m_ImageHorizontalCenter = mImageHorizontalCenter
        ' Nothing or an empty name keeps the printer already set, and a name set here stays for
        ' later calls on this instance.
        If Not String.IsNullOrEmpty(PrinterName) Then Doc.PrinterSettings.PrinterName = PrinterName

        'Vorschaudialog
        If AsPreview Then
            ' The preview renders the page through Doc_PrintPage.
            Vorschau(PrnPreview) 'ruft Event Doc_PrintPage auf
        Else
            ' Prints straight away with no printer dialog.
            Doc.Print()             'druckt ohne Dialog, danach Event Doc_PrintPage
        End If

    End Sub

    ''' <summary>
    ''' Speichert als Jpg-Datei
    ''' </summary>
    ''' <param name="mFrm">Formular-Objekt</param>
    ''' <param name="Filename">Dateiname inkl. Pfad</param>
    ''' <param name="Ratio">Qualität des JPGs (0 - 100, standard: 85)</param>
    Public Sub SaveAsJpg(ByVal mFrm As Form, ByVal Filename As String, Optional ByVal Ratio As Integer = 85)

        Try
            Using bmp As New Bitmap(mFrm.Width, mFrm.Height)

                Dim rec As New Rectangle

                rec.Size = mFrm.Size
                mFrm.DrawToBitmap(bmp, rec)

                ' Jpeg image quality
                Dim ep As New EncoderParameters(1)
                ' The JPEG quality value is passed as a Long, 0 to 100.
                ep.Param(0) = New EncoderParameter(Encoder.Quality, CLng(Ratio))
                ' Get image codec
                Dim ici As ImageCodecInfo = GetEncoderInfo("image/jpeg")

                bmp.Save(Filename, ici, ep)
            End Using
        Catch ex As Exception
            ' Errors only show a message box; the caller is not told that saving failed.
            MessageBox.Show(ex.ToString)
        End Try

    End Sub

#End Region

#Region "Private Methoden"

    Private Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo

        Dim index As Integer

        Dim codecs() As ImageCodecInfo = ImageCodecInfo.GetImageEncoders()

        For index = 0 To codecs.Length - 1

            If codecs(index).MimeType = mimeType Then
                Return codecs(index)
            End If

        Next index

        Return Nothing

    End Function
#End Region

#Region "Druck-Events"

    'Event beim Anwählen des Dialogs. Da sonst Zeilenumbrüche das Porimage verschieben
    Private Sub PrnPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrnPreview.Load
        PrnPreview.WindowState = FormWindowState.Maximized
        ' Zoom 1 with AutoZoom off keeps the preview at full size instead of fitting it to the
        ' window.
        PrnPreview.PrintPreviewControl.Zoom = 1
        PrnPreview.PrintPreviewControl.AutoZoom = False
    End Sub

    'Wird gestartet wenn der Vorschaudialog oder der Druckdialog geöffnet wird
    'sollte es ein Vorschaudialog sein, so werden die Ränder nicht beachtet
    Private Sub Doc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Doc.PrintPage

        Dim g As Graphics = e.Graphics
        ' On a printer the Display unit is 1/100 inch, so margins, page bounds and drawn sizes all
        ' share one unit.
        g.PageUnit = GraphicsUnit.Display
        Dim mHardMargin_X As Single = Doc.DefaultPageSettings.HardMarginX     'Erlaubter Rand X
        Dim mHardMargin_Y As Single = Doc.DefaultPageSettings.HardMarginY      'Erlaubter Rand Y
        ' The preview draws from the paper edge, so the printable-area offset is only subtracted
        ' for real printing.
        If m_Preview Then mHardMargin_X = 0
        If m_Preview Then mHardMargin_Y = 0

        Dim rec As Rectangle = Doc.DefaultPageSettings.Bounds 'Papier Fromgrösse (z.B. for A4 = 827.28 * 1150.56 )

        ' A new FontStyle is Regular unless bold is requested.
        Dim fntStyle As New FontStyle
        If m_FontBold Then fntStyle = FontStyle.Bold
        Using fnt As New Font(m_FontName, m_FontSize, fntStyle)

            Dim mHGHead As Single = 0

            If Not String.IsNullOrEmpty(m_Header) Then
                ' Establish Positon where text will print.
                g.DrawString(m_Header, fnt, Brushes.Black, m_LeftMargin - mHardMargin_X, m_TopMargin - mHardMargin_Y)
                ' The image is pushed down by three text-line heights whenever there is a header.
                mHGHead = g.MeasureString("x", fnt).Height * 3
                '------------------------------------------------------
                'Datum in Kopfzeile rechtsbündig (PageWidth - MeasureString.Width - RechterRand the DateString)
                Dim mDate As String = Date.Now.ToString("dd.MM.yyyy")
                ' Right-aligns the date, inset from the right edge by the left margin.
                Dim x As Single = rec.Width - g.MeasureString(mDate, fnt).Width
                g.DrawString(mDate, fnt, Brushes.Black, x - m_LeftMargin - mHardMargin_X, m_TopMargin - mHardMargin_Y)
            End If

            Using bmp As New Bitmap(m_Frm.Width, m_Frm.Height)

                Dim rec1 As New Rectangle
                rec1.Size = m_Frm.Size
                m_Frm.DrawToBitmap(bmp, rec1)

                ' Zoom is in percent, so 800 px at 50 gives 400 units wide.
                Dim mW As Single = bmp.Width * (m_Zoom / 100)
                Dim mH As Single = bmp.Height * (m_Zoom / 100)

                'nur Zoom automatic
                If m_AutoZoom Then
                    Dim mZoom As Single = 0
                    Dim mW1 As Single = rec.Width - (m_LeftMargin * 2)
                    ' mZoom stays 0 when the image already fits, so auto zoom only ever shrinks
                    ' and otherwise keeps the manual zoom.
                    If mW > mW1 Then mZoom = mW1 / bmp.Width

                    ' Height left for the image after the top margin, the header block and a fixed
                    ' reserve of 50 units.
                    Dim mH1 As Single = rec.Height - m_TopMargin - mHGHead - 50
                    ' When both width and height overflow, the smaller factor wins so the image
                    ' fits both ways.
                    If mH > mH1 Then If mZoom = 0 Or (mH1 / bmp.Height) < mZoom Then mZoom = mH1 / bmp.Height

                    If mZoom > 0 Then
                        ' Takes off a further 0.02 of the scale as slack; a 1000 px wide form with
                        ' 800 usable gets 0.8, then 0.78, so 780 wide.
                        mZoom -= 0.02
                        mW = bmp.Width * mZoom
                        mH = bmp.Height * mZoom
                    End If
                End If

                'Bild horizontal zentrieren
                Dim mLeft As Single = m_LeftMargin - mHardMargin_X
                ' Centres on the full page width, so the left margin is ignored here.
                If m_ImageHorizontalCenter Then mLeft = (rec.Width - mW) / 2 - mHardMargin_X

                g.DrawImage(bmp, mLeft, m_TopMargin - mHardMargin_Y + mHGHead, mW, mH)

            End Using

        End Using

    End Sub

#End Region

End Class
