Partial Class frmPpal
    Inherits System.Windows.Forms.Form

    Friend WithEvents grpSk4 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSk3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSk2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSk1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpCfgGral As System.Windows.Forms.GroupBox
    Friend WithEvents grpSignaltest As System.Windows.Forms.GroupBox
    Friend WithEvents llFinCfgGral As System.Windows.Forms.LinkLabel
    Friend WithEvents llReadCfgGral As System.Windows.Forms.LinkLabel
    Friend WithEvents llSaveCfg As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblvalDbm As System.Windows.Forms.Label
    Friend WithEvents lblDBM As System.Windows.Forms.Label
    Friend WithEvents tmrSenal As System.Windows.Forms.Timer
    Friend WithEvents txtSocket3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSocket4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSocket2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtSocket1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtVentanaTx As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPeriodoTX As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHabilitado3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHabilitado4 As System.Windows.Forms.CheckBox
    Friend WithEvents gbSocket1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbSocket4 As System.Windows.Forms.GroupBox
End Class
