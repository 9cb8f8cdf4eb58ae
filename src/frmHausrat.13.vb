' SKELETON (temporary)
Partial Public Class frmHausrat
    Friend Sub Savelist1()
    End Sub
    Friend Sub SaveLabels()
    End Sub
    Friend Sub AlleAnzeigen()
    End Sub
    Friend Sub SaveOptionen()
    End Sub
    Friend Sub LadeOptionen()
    End Sub
    Friend Sub NewAddress()
    End Sub
    Friend Sub MenueAlleschWertAus()
    End Sub
    Friend Sub MenueZweiteWaehrung()
    End Sub
    Friend Sub MenueSchaetzwert()
    End Sub
    Friend Sub MenueNettoMwSt()
    End Sub
    Friend Sub GarEndeBerechnen()
    End Sub
    Friend Sub FotoResize()
    End Sub
    Friend Sub AlternateStyleList()
    End Sub
    Friend Sub mnuDatCopy_Click(sender As Object, e As EventArgs)
    End Sub
    Friend Sub btnNettoMwSt_Click(sender As Object, e As EventArgs)
    End Sub
    Friend Sub frmHausrat_Resize(sender As Object, e As EventArgs)
    End Sub
    Friend Sub cboGruppen_Read()
    End Sub
    Friend Sub ResizePicture()
    End Sub
    Friend Sub ResetTextBox(ctl As Control, rekursiv As Boolean)
    End Sub
    Friend Sub Loeschen()
    End Sub
    Friend Sub ListeJahr()
    End Sub
    Friend Sub LadeMwst()
    End Sub
    Friend Sub FontTextfelderAnp(ctl As Control, manuell As Boolean)
    End Sub
    Friend Sub FelderSpeichern()
    End Sub
    Friend Sub ErmittleInvNr()
    End Sub
End Class
