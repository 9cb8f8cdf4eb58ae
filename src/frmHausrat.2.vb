' Declares the form-wide fields that the rest of this partial class shares and adds construction
' and disposal. The constructor only builds the designer controls. Dispose releases the designer's
' component container before the base form cleans itself up.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic

Partial Public Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "***** Declarations *****"
  Private aktRow As Int32 = 0
  Private _StartSearch As Boolean = False
  Private gef As Boolean = False
  Private oeffneHhb As Boolean = False
  Private feldEd As Boolean = False
  Private stckEd As Boolean = False
  Private preisEd As Boolean = False
  Private ListEdit As Boolean = False
  Private newDs As Boolean = False
  Private newItem As Boolean = False
  Private BetrText As String = ""
  Private sTel As String = ""
  Private AlteBreite As Single = 800	' Size der Form
  Private AlteHoehe As Single = 600	' Size der Form
  ' Größen-Faktor (100% = 1)
  Private SizeFaktor As Single = 1
  ''' <summary>
  ''' Unlike most flags here, this one and formLoad start out True.
  ''' </summary>
  Private noResize As Boolean = True
  Private fLoad As Boolean = False
  Private formLoad As Boolean = True
  ' für Suchen (Strg+F)
  Private suchRow As Int32 = 1
  ''' <summary>
  ''' Strg+F searching starts at row 1, column 35.
  ''' </summary>
  Private suchSpalte As Int32 = 35
  ' Zum steueren, ob beim DoubleClick aus Rechnungen die Rechnungs-Form
  ' aktiviert werden soll
  Private NoAktivate As Boolean = False
  Private fSich As Boolean = False
  Private GarDauerEd As Boolean = False
  Private GarAnfEd As Boolean = False
  Private newDok As String = ""
  Private SuSp As Int32 = 0	' gerade Spalte
  Private FotoOn As Boolean = False
  Private hAnm As Int32 = 44
  Private MldgSichern As Boolean = False
  Private OptFelderOld As String = ""
  Private mwst As Integer = 19
  Private xAlt As Boolean = False	' Kennzeichen, dass die alte Geräte-DB geöffnet wurde
#End Region

  ''' <summary>
  ''' InitializeComponent must run here, before any code touches the form's controls.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block makes sure that MyBase.Dispose still runs if disposing the components
    ' throws.
    Try
      ' Components are released only on an explicit Dispose call, when disposing is True.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
