' Stand-in for the Windows Script Host object "WScript.Shell" (COM), which the program creates
' late bound with CreateObject("WScript.Shell") to put a link to itself on the desktop
' (frmHausrat, menu "Verknüpfung auf dem Desktop einrichten"). Only the members the program calls:
' SpecialFolders("Desktop") and CreateShortcut(path), whose link object has TargetPath, Arguments,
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
    Private ReadOnly m_Pfad As String

    Public Property TargetPath As String = ""
    Public Property Arguments As String = ""
    Public Property WorkingDirectory As String = ""
    Public Property Description As String = ""

    Friend Sub New(ByVal pathLink As String)
      m_Pfad = pathLink
    End Sub

    ' The .lnk name with the extension .desktop.
    Public ReadOnly Property FullName As String
      Get
        Return Path.ChangeExtension(m_Pfad, ".desktop")
      End Get
    End Property

    Public Sub Save()
      Dim name As String = Path.GetFileNameWithoutExtension(m_Pfad)
      Dim befehl As String = "mono """ & TargetPath & """"
      If Arguments <> "" Then befehl &= " " & Arguments
      Dim text As String = "[Desktop Entry]" & vbLf &
                           "Type=Application" & vbLf &
                           "Name=" & name & vbLf &
                           "Comment=" & Description & vbLf &
                           "Exec=" & befehl & vbLf &
                           "Path=" & WorkingDirectory & vbLf &
                           "Terminal=false" & vbLf
      Directory.CreateDirectory(Path.GetDirectoryName(FullName))
      File.WriteAllText(FullName, text)
    End Sub
  End Class

End Namespace
