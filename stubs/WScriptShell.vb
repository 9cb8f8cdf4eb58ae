' Stand-in for the Windows Script Host object "WScript.Shell" (COM), which the program creates
' late bound with CreateObject("WScript.Shell") to put a link to itself on the desktop
' (frmHausrat, menu "Verknüpfung auf dem Desktop einrichten"). Only the members the program calls:
' SpecialFolders("Desktop") and CreateShortcut(path), whose link object has TargetPath,
' WorkingDirectory, Description and Save. Instead of a Windows .lnk file, Save writes a
' freedesktop .desktop file beside it that starts the program under mono.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

  <ProgId("WScript.Shell")>
  Public Class WshShell

    ' The folder of the desktop; other names give "" as under Windows for unknown folders.
    Public ReadOnly Property SpecialFolders(ByVal name As String) As String
      Get
        If String.Equals(name, "Desktop", StringComparison.OrdinalIgnoreCase) Then
          Return Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        End If
        Return ""
      End Get
    End Property

    Public Function CreateShortcut(ByVal pathLink As String) As WshShortcut
      Return New WshShortcut(pathLink)
    End Function
  End Class

  Public Class WshShortcut
    ' The .lnk name with the extension .desktop.
    Private ReadOnly m_Datei As String

    Public Property TargetPath As String = ""
    Public Property WorkingDirectory As String = ""
    Public Property Description As String = ""

    Friend Sub New(ByVal pathLink As String)
      m_Datei = Path.ChangeExtension(pathLink, ".desktop")
    End Sub

    Public Sub Save()
      Dim text As String = "[Desktop Entry]" & vbLf &
                           "Type=Application" & vbLf &
                           "Name=" & Path.GetFileNameWithoutExtension(m_Datei) & vbLf &
                           "Comment=" & Description & vbLf &
                           "Exec=mono """ & TargetPath & """" & vbLf &
                           "Path=" & WorkingDirectory & vbLf &
                           "Terminal=false" & vbLf
      Directory.CreateDirectory(Path.GetDirectoryName(m_Datei))
      File.WriteAllText(m_Datei, text)
    End Sub
  End Class

End Namespace
