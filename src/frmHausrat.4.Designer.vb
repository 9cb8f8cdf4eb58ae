Partial Class frmHausrat
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code "

    Friend WithEvents txtEinkaufsort As System.Windows.Forms.TextBox
    Friend WithEvents txtModTyp As System.Windows.Forms.TextBox
    Friend WithEvents txtModNr As System.Windows.Forms.TextBox
    Friend WithEvents txtSerienNr As System.Windows.Forms.TextBox
    Friend WithEvents txtGarDauer As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceTel As System.Windows.Forms.TextBox
    Friend WithEvents txtGarAnfang As System.Windows.Forms.TextBox
    Friend WithEvents txtInventarNr As System.Windows.Forms.TextBox
    Friend WithEvents txtDiff As System.Windows.Forms.TextBox
    Friend WithEvents txtAnm As System.Windows.Forms.TextBox
    Friend WithEvents txtGarRest As System.Windows.Forms.TextBox
    Friend WithEvents txtGarEnde As System.Windows.Forms.TextBox
    Friend WithEvents lblSumGes As System.Windows.Forms.TextBox
    Friend WithEvents txtInternet As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblSumSchWert As System.Windows.Forms.TextBox
    Friend WithEvents txtSchWert As System.Windows.Forms.TextBox
    Friend WithEvents txtKennung As System.Windows.Forms.TextBox
    Friend WithEvents lblSumGesamt As System.Windows.Forms.TextBox
    Friend WithEvents lblGarEnde As System.Windows.Forms.TextBox
    Friend WithEvents lblGarRest As System.Windows.Forms.TextBox
    Friend WithEvents cboKategorie As System.Windows.Forms.ComboBox
    Friend WithEvents delGarantie As System.Windows.Forms.Button
    Friend WithEvents lblStck As System.Windows.Forms.TextBox
    Friend WithEvents txtStck As System.Windows.Forms.TextBox
    Friend WithEvents lblEinkPreis As System.Windows.Forms.TextBox
    Friend WithEvents lblPreisJeStck As System.Windows.Forms.TextBox
    Friend WithEvents txtEinkPreis As System.Windows.Forms.TextBox
    Friend WithEvents txtPreisJeStck As System.Windows.Forms.TextBox
#End Region

End Class
