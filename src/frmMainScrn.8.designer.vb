Partial Class frmMainScrn
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbRX_RAN_0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTX_RAN_2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRX_RAN_2 As System.Windows.Forms.ComboBox
    Friend WithEvents chkFilterPair_9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFilterPair_1 As System.Windows.Forms.CheckBox
    Friend WithEvents cmbTX_RAN_1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTX_RAN_0 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRX_RAN_1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbRepeatAll As System.Windows.Forms.CheckBox
    Friend WithEvents rtbCustID As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRxFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTxFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSerialNumber1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Friend WithEvents btnRecPlay As System.Windows.Forms.Button
    Friend WithEvents chkVoiceMsgs As System.Windows.Forms.CheckBox
    Friend WithEvents gbTXIDs As System.Windows.Forms.GroupBox
    Friend WithEvents lblCallType As System.Windows.Forms.Label
    Friend WithEvents cmbTXRAN As System.Windows.Forms.ComboBox


    Friend WithEvents rbID As System.Windows.Forms.RadioButton
    Friend WithEvents rbGrp As System.Windows.Forms.RadioButton
    Friend WithEvents rtbDESTID As System.Windows.Forms.RichTextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lblSUID As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents rtbGenUnitID As System.Windows.Forms.RichTextBox
    Friend WithEvents btnSendMorseCode As System.Windows.Forms.Button
    Public WithEvents LblTXTimeOutTimerUnits As System.Windows.Forms.Label
    Public WithEvents LblMorseCodeID As System.Windows.Forms.Label
    Public WithEvents LblIDTXInterval As System.Windows.Forms.Label
    Public WithEvents LblIDTXIntervalUnits As System.Windows.Forms.Label
    Public WithEvents LblTXTimeOutTimer As System.Windows.Forms.Label
    Friend WithEvents rtbMorseCodeID As System.Windows.Forms.RichTextBox
End Class
