Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    Friend WithEvents rtbTXTimeOutTimer As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbIDTXInterval As System.Windows.Forms.RichTextBox
    Public WithEvents LblCustomerID As System.Windows.Forms.Label
    Public WithEvents LblRXUnits As System.Windows.Forms.Label
    Public WithEvents LblTXUnits As System.Windows.Forms.Label
    Public WithEvents LblRptRXFreq As System.Windows.Forms.Label
    Public WithEvents LblRptTXFreq As System.Windows.Forms.Label
    Friend WithEvents tpAutoAlignment As System.Windows.Forms.TabPage
    Friend WithEvents pnlTuneSel As System.Windows.Forms.Panel
    Friend WithEvents btnCD_Cal As System.Windows.Forms.Button
    Friend WithEvents btnFrequency As System.Windows.Forms.Button
    Friend WithEvents btnDevBal As System.Windows.Forms.Button
    Friend WithEvents btnMisc As System.Windows.Forms.Button
    Friend WithEvents btnRepeaterMode As System.Windows.Forms.Button
    Friend WithEvents btnRecallAux As System.Windows.Forms.Button
    Friend WithEvents btnTuneHelp As System.Windows.Forms.Button
    Friend WithEvents flpAlignment As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlFreqAlign As System.Windows.Forms.Panel
    Friend WithEvents rbLowPower As System.Windows.Forms.RadioButton
    Friend WithEvents gbLowPwrTblPot As System.Windows.Forms.GroupBox
    Friend WithEvents rtbLowPwrTblPot As System.Windows.Forms.RichTextBox
    Friend WithEvents hsLowPwrTblPot As System.Windows.Forms.HScrollBar
    Friend WithEvents rbczero1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbHighPower As System.Windows.Forms.RadioButton
    Friend WithEvents rbCplus1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbCminus1 As System.Windows.Forms.RadioButton
    Friend WithEvents gbCtrim1 As System.Windows.Forms.GroupBox
    Friend WithEvents gbRxTrim1 As System.Windows.Forms.GroupBox
    Friend WithEvents hsRXFreq1 As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbRXFreqTrim1 As System.Windows.Forms.RichTextBox
    Friend WithEvents gbTxTrim1 As System.Windows.Forms.GroupBox
    Friend WithEvents hsTXFreq1 As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbTXFreqTrim As System.Windows.Forms.RichTextBox
    Friend WithEvents gbPower As System.Windows.Forms.GroupBox
    Friend WithEvents rtbPwrTblPot As System.Windows.Forms.RichTextBox
    Friend WithEvents hsPwrTblPot As System.Windows.Forms.HScrollBar
    Friend WithEvents pnlDevBalAlign As System.Windows.Forms.Panel
    Friend WithEvents rbAutoDevU1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbCustomDev As System.Windows.Forms.RadioButton
    Friend WithEvents gbAAUBE As System.Windows.Forms.GroupBox
    Friend WithEvents gbADEVH1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblADEVH1 As System.Windows.Forms.Label
    Friend WithEvents hsADEVH1 As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbADEVH1 As System.Windows.Forms.RichTextBox
    Friend WithEvents gbABALH1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblABALH1 As System.Windows.Forms.Label


End Class
