' Main form's constructor, dispose override and menu fields, which InitializeComponent fills in
' during construction so the menu exists before the form is shown.
Partial Friend Class frmMainScrn
    Inherits System.Windows.Forms.Form

    'Windows device change constant
    Private WM_DEVICECHANGE As Integer = &H219

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base Form constructor must run before InitializeComponent so the controls have a
        ' form to be added to.
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not when the finalizer runs.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Base disposal always runs, whatever Disposing is, so the form's own resources are
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer

    Public WithEvents tsmOpenFile As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' WithEvents lets Handles clauses hook and unhook handlers whenever these fields are assigned.
    ''' </summary>
    Public WithEvents tsmSaveFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents divider As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsmPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents divider1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Quit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmRead_Repeater As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents tsmProgram_Repeater As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mRadio_3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Terminal_Mode As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRepeater As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
End Class
