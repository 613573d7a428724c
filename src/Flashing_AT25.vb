' Sends an S-record or hex text file to the device over frmMainScrn.SerialPort1 one character at a
' time. Process_srec_for_AT25 counts the lines, then rewrites each line starting with "S" to start
' with "N" and passes it to AT25SerialPort1_Write. That routine sends each character through
' SendFChar and clears the shared Flash_result flag when no echo comes back. The progress bar,
' status labels and form height change for the duration and are restored before the result
' message.
Option Explicit On

Module Flashing_AT25
    Public sData As String
    Private fileNo As Short
    Public buffer As String
    Public checksum, crc32Result, check_nonFF As Double
    Public crc32Table(256) As Double
    Public Start_of_App As Integer = 0
    Public PflashAddress As Integer
    Public Srec_image(4096) As Byte
    Public u32wantedcrc As String = "00000100"
    Public SerialPort1_Write_Length, LastRecord As Integer
    Public print_debug As Boolean
    Public gf As UInt32 = &HDB710641UI
    Public r_uinteger As UInt32
    Public OutFilename As String
    Private StatusBarUpdates As Boolean
    Public DoFlash As Boolean = True
    ''' <summary>
    ''' Pass one counts lines for the progress bar; pass two sends each record. A file with any
    ''' other extension sends nothing, and it or a character without an echo is reported as a
    ''' failure.
    ''' </summary>
    Public Sub Process_srec_for_AT25(ByVal Filename As String)
        Dim lcount As Integer
        Dim sequence As Integer
        Dim file As System.IO.StreamReader
        Dim sInputBuffer As String
        If Filename = "" Then Exit Sub
        Dim percentcomplete As Integer
        lcount = 0
        file = My.Computer.FileSystem.OpenTextFileReader(Filename)

        ' The extension test uses the last 3 or 4 characters, uppercased, so "fw.hex", "app.s19"
        ' and "image.srec" all pass.
        If UCase(Right(Filename, 4)) = "SREC" Or UCase(Right(Filename, 3)) = "HEX" Or UCase(Right(Filename, 3)) = "S19" Then
            Do While file.EndOfStream = False
                sInputBuffer = file.ReadLine()
                lcount += 1
            Loop
        End If
        file.Close()

        frmMainScrn.lblStatusBar.Text = "Flashing AT25 with NXDN voice Packets"
        frmMainScrn.LabelStatus.Text = "Flashing AT25"
        frmMainScrn.ProgressBar.Visible = True
        frmMainScrn.FrameStatus.Visible = True
        frmMainScrn.ProgressBar.Value = 0
        frmMainScrn.ProgressBar.Refresh()
        frmMainScrn.Refresh()
        frmMainScrn.Height = 600
        sequence = 0
        Flash_result = False
        file = My.Computer.FileSystem.OpenTextFileReader(Filename)
        If UCase(Right(Filename, 4)) = "SREC" Or UCase(Right(Filename, 3)) = "HEX" Or UCase(Right(Filename, 3)) = "S19" Then
            Flash_result = True
            Do While file.EndOfStream = False
                ' Counts every line, sent or not; at sequence 50 of 200 this gives Fix(0.25 × 100)
                ' = 25.
                percentcomplete = Fix((sequence / lcount) * 100)
                frmMainScrn.ProgressBar.Value = percentcomplete
                frmMainScrn.ProgressBar.Refresh()
                sInputBuffer = file.ReadLine()
                If Left(sInputBuffer, 1) = "S" Then
                    ' Only the first character changes, so "S1130000..." is sent as "N1130000...".
                    ' Lines not starting with S are skipped but still counted.
                    sInputBuffer = "N" + Right(sInputBuffer, Len(sInputBuffer) - 1)
                    AT25SerialPort1_Write(sInputBuffer)
                End If
                sequence += 1
            Loop
        End If
        file.Close()

        ' Restores the cursor that SendFChar set to the wait cursor.
        frmMainScrn.Cursor = Cursors.Default
        frmMainScrn.ProgressBar.Visible = False
        frmMainScrn.FrameStatus.Visible = False
        frmMainScrn.Height = 540

        If Flash_result Then
            MsgBox("Successfully flashed File.")
        Else
            MsgBox("Flashing File failed.", MsgBoxStyle.Critical)
        End If
    End Sub
    ''' <summary>
    ''' Sends one character per call, waiting up to 1 second for a 1-byte echo plus 2 ms. A
    ''' 40-character record takes at least 80 ms. A character without an echo clears Flash_result.
    ''' </summary>
    Public Sub AT25SerialPort1_Write(ByVal sbuffer As String)

        SerialPort1_Write_Length = Len(sbuffer)
        Dim iCount As Integer = 1
        Dim out As String
        ' An empty line sends nothing and leaves Flash_result as it was.
        If SerialPort1_Write_Length = 0 Then Exit Sub


Top:
        out = (Mid(sbuffer, iCount, 1))
        ' Echo is passed as Rsp, so the reply lands in the same shared variable that SendFChar
        ' clears first.
        SendFChar(out, 1, 1, Echo)
        If Echo = "" Then Flash_result = False

        Sleep(2)
        iCount = iCount + 1
        SerialPort1_Write_Length = SerialPort1_Write_Length - 1
        If SerialPort1_Write_Length = 0 Then Exit Sub
        GoTo Top

    End Sub
    ''' <summary>
    ''' Writes Out, then polls until count bytes have arrived or waittime seconds have passed,
    ''' measured with the seconds-since-midnight Timer. Every byte received goes into the global
    ''' Echo and, when any arrived, into Rsp. With no reply, Echo stays empty and Rsp is left as
    ''' passed.
    ''' </summary>
    Public Sub SendFChar(ByVal Out As String, Optional ByVal count As Integer = 2, Optional ByVal waittime As Integer = 1, Optional ByRef Rsp As String = "")
        Dim Bytes() As Byte
        Dim iCount, BytesToRead As Integer
        Dim currenttime, EndTime As Double
        Echo = ""
        frmMainScrn.Cursor = Cursors.WaitCursor
        If frmMainScrn.SerialPort1.IsOpen = True Then

        Else
            SetSerialPort()
        End If
        ' Clearing both buffers first keeps a late reply to an earlier character from counting as
        ' this echo.
        frmMainScrn.SerialPort1.DiscardInBuffer()
        frmMainScrn.SerialPort1.DiscardOutBuffer()
        frmMainScrn.SerialPort1.Write(Out)
        EndTime = Microsoft.VisualBasic.DateAndTime.Timer
        Do
            BytesToRead = frmMainScrn.SerialPort1.BytesToRead
            currenttime = Microsoft.VisualBasic.DateAndTime.Timer
        Loop Until BytesToRead >= count Or currenttime > EndTime + waittime

        BytesToRead = frmMainScrn.SerialPort1.BytesToRead
        ' ReDim with BytesToRead gives one spare element; only the first BytesToRead elements are
        ' filled and used.
        ReDim Bytes(BytesToRead)
        If BytesToRead = 0 Then

        Else
            frmMainScrn.SerialPort1.Read(Bytes, 0, BytesToRead)
            Echo = Chr(Bytes(0))
            For iCount = 1 To BytesToRead - 1
                Echo = Echo + Chr(Bytes(iCount))
            Next
            Rsp = Echo
        End If
    End Sub
End Module
