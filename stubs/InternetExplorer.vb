' Stand-in for the COM object "InternetExplorer.Application" (Internet Explorer automation) that
' frmExtras.cmdInternet_Click creates with CreateObject. It has the two members the program uses:
' Visible and Navigate2(url), which opens the address in the system's browser (Process.Start,
' which Mono hands to xdg-open).
Imports System.Runtime.InteropServices

<ProgId("InternetExplorer.Application")>
Public Class InternetExplorerApplication
    Public Property Visible As Boolean

    Public Sub Navigate2(ByVal url As Object)
        System.Diagnostics.Process.Start(CStr(url))
    End Sub
End Class
