''' <summary>
''' Opened by frmSplash before it deletes an inventory file; datBank holds the full path of that
''' file. Lists the pictures its records name (column PfadFoto) and deletes the chosen ones, or all,
''' from PfadFotos, the way frmDelDokumente does it for the documents.
''' </summary>
Public Class frmDelBilder
    Inherits frmDelDokumente

    Public Sub New()
        Spalten = {PfadFoto}
        Ordner = PfadFotos
        Einzahl = "Bild"
        Mehrzahl = "Bilder"
        Anzahl = "Bild(er)"
        Me.Text = "Bilder der Datenbank löschen"
        btnDelAlle.Text = "A&lle Bilder löschen"
    End Sub
End Class
