Imports System.ComponentModel

''' <summary>
''' Öffnet ein Bild oder Dokument mit dem Programm, das das System mit seinem Dateityp verknüpft.
''' Fehler gehen an den Aufrufer, der sie meldet.
''' </summary>
Public Class ModulBildAnzeigen

    Public Sub StartEx(ByVal pfad As String)
        Dim psi As New ProcessStartInfo(pfad)
        psi.UseShellExecute = True
        ' Die Pfade des Programms sind mit "\" gebildet; unter Unix gilt "/".
        If Environment.OSVersion.Platform = PlatformID.Unix Then psi.FileName = pfad.Replace("\", "/")
        Try
            Process.Start(psi)
        Catch ex As Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
            ' Mono findet kein verknüpftes Programm: xdg-open wählt es aus.
            Process.Start("xdg-open", """" & psi.FileName & """")
        End Try
    End Sub

End Class
