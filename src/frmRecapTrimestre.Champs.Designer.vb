Partial Class frmRecapTrimestre
    Inherits System.Windows.Forms.Form

    Friend WithEvents tblyPnlValeurs As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlObservations As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlValeursLabels As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlValeursSécurité As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlValeursAccident As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlValeursTotal As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSécuritéAss As System.Windows.Forms.TextBox
    Friend WithEvents txtSécuritéAPayer As System.Windows.Forms.TextBox
    Friend WithEvents txtSécuritéTaux As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentTaux As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentAPayer As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentAss As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAPayer As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtObservations As System.Windows.Forms.TextBox
    Friend WithEvents tblyPnlEffectif As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblyPnlEffectifLigne01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tblyPnlEffectifLigne02 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtEffectifTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtEffectifOccasionnel As System.Windows.Forms.TextBox
    Friend WithEvents txtEffectifPermanent As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tlyPnlPaiement As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlyPnlPaiementLigMode As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbModePaiement As System.Windows.Forms.ComboBox
    Friend WithEvents tblyPnlFaitALe As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtFaitA As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpFaitLe As System.Windows.Forms.DateTimePicker
    Friend WithEvents tblyPnlChèque01 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtBanque As System.Windows.Forms.TextBox
End Class
