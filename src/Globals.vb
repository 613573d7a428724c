''' <summary>
''' The program's shared state.
''' </summary>
Public Module Globals
    Public FileCancel As Boolean
    Public RadioType As Byte
    Public USBComPort As Short
    Public LoadingFormData As Boolean
    Public Initializing As Boolean
    Public reading As Boolean
    Public MyLength As Integer
    Public ConnType As Integer
    Public Searching4Com As Boolean
    Public elapsedTime As Integer
    Public USBnotFoundwarn As Boolean
    Public Connected As Boolean
    Public In_Terminal_Mode As Boolean
    Public OneChar As String
    ''' <summary>
    ''' Off unless the program is started with the argument /debug, which keeps the Debug tab and
    ''' its jobs.
    ''' </summary>
    Public debugEn As Boolean = Environment.GetCommandLineArgs().Skip(1).Contains("/debug", StringComparer.OrdinalIgnoreCase)
    Public alignwarn As Boolean
    Public MyPath As String = Application.StartupPath
    Public AnyFreq As Boolean
    Public NXDN1031_flag As Boolean
    Public OldValue As String = ""
    Public InBoot As Boolean
    Public Flashing_process As Boolean
    Public Flash_result As Boolean
    Public StoredPW As String = ""
    Public LastPW As String = ""
    Public ModelName As String
    Public FWRev As Single
    Public MemMapID As Short
    Public EEModelNum(1) As String
    Public inbuffer(240) As Byte

    Public Structure t_DestRadio
        Public Buf() As Byte
        Public RadioType As Byte
        Public ModelName As String
        Public FWRev As Single
        Public BufLen As Integer
    End Structure

    Public DestRadio As t_DestRadio = New t_DestRadio With {.Buf = New Byte(240) {}}

    ''' <summary>
    ''' VB's Timer, seconds since midnight. The form library's Timer type would take the bare name.
    ''' </summary>
    Public ReadOnly Property Timer As Double
        Get
            Return DateAndTime.Timer
        End Get
    End Property
End Module
