' The designer-maintained half of a Windows Forms main screen. It declares the form's controls,
' including tables of paired labels, buttons, rich text boxes, a radio button, a tooltip and a
' timer, and a thread reference used to search for the repeater's port. It also declares Win32
' calls for opening files through the shell, along with the shell's show and error codes. Controls
' declared WithEvents can be attached to handlers with Handles clauses in the other part of the
' partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components added to it, such as a timer or tooltip built with a container
    ''' argument, so they can be disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared Public while every other control here is Friend, so code outside this assembly can
    ''' also reach this tooltip.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnClearEvent As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The Tempon/Tempoff, Txon/Txoff and Percent labels come in numbered sets of six, from 1 to 6,
    ''' so code that fills them by index must stay within that range.
    ''' </summary>
    Friend WithEvents lblTempoff1 As System.Windows.Forms.Label
    Friend WithEvents lblTempon1 As System.Windows.Forms.Label
    Friend WithEvents lblTempoff2 As System.Windows.Forms.Label
    Friend WithEvents lblTempoff3 As System.Windows.Forms.Label
    Friend WithEvents lblTempon3 As System.Windows.Forms.Label
    Friend WithEvents lblTempon2 As System.Windows.Forms.Label
    Friend WithEvents lblTempon4 As System.Windows.Forms.Label
    Friend WithEvents lblTempon5 As System.Windows.Forms.Label
    Friend WithEvents lblTempon6 As System.Windows.Forms.Label
    Friend WithEvents lblTempoff4 As System.Windows.Forms.Label
    Friend WithEvents lblTempoff5 As System.Windows.Forms.Label
    Friend WithEvents lblTempoff6 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents lblTxon1 As System.Windows.Forms.Label
    Friend WithEvents lblTxon2 As System.Windows.Forms.Label
    Friend WithEvents lblTxon3 As System.Windows.Forms.Label
    Friend WithEvents lblTxon4 As System.Windows.Forms.Label
    Friend WithEvents lblTxon5 As System.Windows.Forms.Label
    Friend WithEvents lbl85 As System.Windows.Forms.Label
    Friend WithEvents lbl86 As System.Windows.Forms.Label
    Friend WithEvents lbl87 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff1 As System.Windows.Forms.Label
    Friend WithEvents lblPercent1 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff2 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff3 As System.Windows.Forms.Label
    Friend WithEvents lblPercent2 As System.Windows.Forms.Label
    Friend WithEvents lblPercent3 As System.Windows.Forms.Label
    Friend WithEvents lblPercent4 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff4 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff5 As System.Windows.Forms.Label
    Friend WithEvents lblPercent5 As System.Windows.Forms.Label
    Friend WithEvents lblPercent6 As System.Windows.Forms.Label
    Friend WithEvents lblTxoff6 As System.Windows.Forms.Label
    Friend WithEvents lblTxon6 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents btnClearUsage As System.Windows.Forms.Button
    Friend WithEvents btnRadioUsage As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Several labels here appear twice, once plain and once with a trailing 2. Any code that
    ''' updates one member of a pair by name has to update the other to match.
    ''' </summary>
    Friend WithEvents lblDateRead As System.Windows.Forms.Label
    Friend WithEvents lblDateRead2 As System.Windows.Forms.Label
    Friend WithEvents lblRadioOnTime2 As System.Windows.Forms.Label
    Friend WithEvents lblTotal_TX_Time2 As System.Windows.Forms.Label
    Friend WithEvents lblNumofPTTs2 As System.Windows.Forms.Label
    Friend WithEvents lblTOT_Act2 As System.Windows.Forms.Label
    Friend WithEvents lblRXSynthOOL2 As System.Windows.Forms.Label
    Friend WithEvents lblTXSynthOOL2 As System.Windows.Forms.Label
    Friend WithEvents lblTimesTurnOn2 As System.Windows.Forms.Label
    Friend WithEvents lblTimesTurnOff2 As System.Windows.Forms.Label
    Friend WithEvents lblRadioOnTime As System.Windows.Forms.Label
    Friend WithEvents lblTotal_TX_Time As System.Windows.Forms.Label
    Friend WithEvents lblNumofPTTs As System.Windows.Forms.Label
    Friend WithEvents lblTOT_Act As System.Windows.Forms.Label
    Friend WithEvents lblRXSynthOOL As System.Windows.Forms.Label
    Friend WithEvents lblTXSynthOOL As System.Windows.Forms.Label
    Friend WithEvents lblTimesTurnOn As System.Windows.Forms.Label
    Friend WithEvents lbl_WDT_count As System.Windows.Forms.Label
    Friend WithEvents tpSummary As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents lblSrcID As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents lblGRPorID As System.Windows.Forms.Label
    Friend WithEvents lblDestID As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents lblTxRAN As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCWID As System.Windows.Forms.Label
    Friend WithEvents lblSUM_CW_ID As System.Windows.Forms.Label
    Friend WithEvents lblCWIDInterval As System.Windows.Forms.Label
    Friend WithEvents lblSUM_ID_TX_Interval As System.Windows.Forms.Label
    Friend WithEvents lblSumVoiceMsgs1 As System.Windows.Forms.Label
    Friend WithEvents lblSumVoiceMsgs As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_TX_timeout As System.Windows.Forms.Label
    Friend WithEvents tlpSUM_RANS As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSUM_RxCminus As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSumCustomBal As System.Windows.Forms.Label
    Friend WithEvents lblSumCustomDev As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoBalHigh2 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoBalHigh As System.Windows.Forms.Label
    Friend WithEvents lblSumCustomDev1 As System.Windows.Forms.Label
    Friend WithEvents lblSumCustomBal1 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoDevHigh2 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoDevHigh As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoBalLow2 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_AutoBalLow As System.Windows.Forms.Label
    Friend WithEvents lblSUM_Autodevlow2 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_Autodevlow As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblSumMorseCodeTrim As System.Windows.Forms.Label
    Friend WithEvents lblSumMorseCodeTrim1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblSUM_IFtrim As System.Windows.Forms.Label
    Friend WithEvents lblSUM_RepeatAll As System.Windows.Forms.Label
    Friend WithEvents rtbABALH As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Because the timer is WithEvents, its Tick event fires on the UI thread, so a Tick handler
    ''' can update these labels directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents rbCentrFreq As System.Windows.Forms.RadioButton
    Friend WithEvents rtbFREQLOWLIM As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFREQHILIM As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAFreqHigh As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAFreqLow As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' The thread that searches for the repeater's port. Only one thread reference is kept, so
    ''' assigning a new thread drops the reference to the previous one.
    ''' </summary>
    Dim USBThread As Threading.Thread

    ''' <summary>
    ''' Uses the ANSI entry point through the Alias, so Declare marshals each String argument as an
    ''' ANSI string. The arguments are the owner window, the verb, the file, its parameters, the
    ''' working directory and a show command. By Win32 convention, a result greater than 32 means
    ''' success.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
(ByVal hWnd As Integer, _
ByVal lpszOp As String, _
ByVal lpszFile As String, _
ByVal lpszParams As String, _
ByVal lpszDir As String, _
ByVal FsShowCmd As Integer) As Integer

    ''' <summary>
    ''' Returns the handle of the desktop window. That handle is a valid owner hWnd to pass as
    ''' ShellExecute's first argument when no form handle is wanted.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer


    ''' <summary>
    ''' Passed as FsShowCmd to ask the shell to show the opened window at its normal size and
    ''' position.
    ''' </summary>
    Private Const SW_SHOWNORMAL As Short = 1
    ''' <summary>
    ''' The SE_ERR and ERROR constants are the failure results ShellExecute can return, and all of
    ''' them are 32 or less. A result of 2 means the file was not found, while a result of 33 or
    ''' higher counts as success.
    ''' </summary>
    Private Const SE_ERR_FNF As Short = 2
    Private Const SE_ERR_PNF As Short = 3
    Private Const SE_ERR_ACCESSDENIED As Short = 5
    Private Const SE_ERR_OOM As Short = 8
    ''' <summary>
    ''' Its value of 32 sits exactly on the success boundary. Since success requires a result
    ''' strictly greater than 32, a result of 32 still counts as a failure.
    ''' </summary>
    Private Const SE_ERR_DLLNOTFOUND As Short = 32
    ''' <summary>
    ''' Codes 26 to 31 cover sharing violations, incomplete or missing file associations, and DDE
    ''' timeouts, failures or busy states. These happen when the shell cannot hand the file to the
    ''' program registered for it.
    ''' </summary>
    Private Const SE_ERR_SHARE As Short = 26
    Private Const SE_ERR_ASSOCINCOMPLETE As Short = 27
    Private Const SE_ERR_DDETIMEOUT As Short = 28
    Private Const SE_ERR_DDEFAIL As Short = 29
    Private Const SE_ERR_DDEBUSY As Short = 30
    Private Const SE_ERR_NOASSOC As Short = 31
    ''' <summary>
    ''' A result of 11 means the target is not a valid executable image. Like the others, it is 32
    ''' or less and so counts as a failure.
    ''' </summary>
    Private Const ERROR_BAD_FORMAT As Short = 11

End Class
