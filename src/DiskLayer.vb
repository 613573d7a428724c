' Saves and loads repeater data files through shared open and save dialogs. A file is a 48-byte
' header followed by the 240 bytes of inbuf; the header holds ID text, a fixed name field, the
' firmware version text and flag bytes. saveRadioData writes inbuf and the version text box.
' readRadioData reads into inbuffer and checks the header ID, then copies into inbuf every byte in
' CC mode, or otherwise only the addresses CheckImportValue allows. Both dialogs share a
' remembered folder, which defaults to the application's startup folder.
Option Explicit On

Imports System
Imports System.Management
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft

Module DiskLayer
    Public OpenFileDialog1 As New OpenFileDialog
    Public SaveFileDialog1 As New SaveFileDialog
    Public FileName As String
    Public FileHeader(50) As Byte
    Public strFileID As String
    Public strTemp As String
    Public i As Byte

    ''' <summary>
    ''' Returns True whether the user saves or cancels; callers tell the two apart by FileCancel.
    ''' </summary>
    Public Function saveRadioData() As Boolean

        FileCancel = False
        If frmMainScrn.cbCCmode.Checked = True Then
            SaveFileDialog1.Filter = "Repeater Data Files (*.ccf)|*.ccf"

        Else
            SaveFileDialog1.Filter = "Repeater Data Files (*.rdf)|*.rdf"
        End If

        SaveFileDialog1.FilterIndex = 1
        If SaveFileDialog1.InitialDirectory = "" Then
            SaveFileDialog1.InitialDirectory = Application.StartupPath
            OpenFileDialog1.InitialDirectory = Application.StartupPath
        End If
        OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then


            FileName = SaveFileDialog1.FileName
            ' An extension is added only when the chosen path contains no dot at all.
            If InStr(FileName, ".") = 0 Then
                If frmMainScrn.cbCCmode.Checked = True Then
                    FileName = FileName & ".cc"
                Else
                    FileName = FileName & ".rdf"
                End If
            End If
            ' Any existing file is deleted first, and errors such as a missing file are ignored.
            Try
                Kill(FileName)
            Catch ex As Exception
            End Try
            Dim fs As New FileStream(FileName, FileMode.Create)
            ' Bytes 0–9 hold the ID padded with spaces to 10 characters; the first 5 of them are
            ' what readRadioData checks.
            strFileID = "RRCP4     "
            For i = 0 To 9
                FileHeader(i) = CByte(Asc(Mid(strFileID, i + 1, 1)))
            Next
            FileHeader(10) = &H14
            strTemp = "PRINERIO-460                       "
            ' Only the first 18 characters of strTemp fill bytes 11–28.
            For i = 11 To 28
                FileHeader(i) = CByte(Asc(Mid(strTemp, (i - 10), 1)))
            Next
            Dim strversion As String = frmMainScrn.TxtFirmwareVersion.Text
            If strversion = "" Then strversion = "0.00"
            ' Bytes 29–32 are written only for a version of exactly 4 characters, such as "1.05".
            ' For other lengths they keep whatever FileHeader held before, which is 0 until a save
            ' fills them, since the array lives in the module.
            If Len(strversion) = 4 Then
                FileHeader(29) = CByte(Asc(Mid(strversion, 1, 1)))
                FileHeader(30) = CByte(Asc(Mid(strversion, 2, 1)))
                FileHeader(31) = CByte(Asc(Mid(strversion, 3, 1)))
                FileHeader(32) = CByte(Asc(Mid(strversion, 4, 1)))
            End If
            For i = 33 To 43
                FileHeader(i) = &H0
            Next
            FileHeader(44) = &H0
            FileHeader(45) = &H0
            FileHeader(46) = &H0
            FileHeader(47) = &H2
            ' Writes the 48 header bytes and then the 240 data bytes, giving a 288-byte file.
            fs.Write(FileHeader, 0, &H30)
            fs.Write(inbuf, 0, 240)
            fs.Close()
            saveRadioData = True
        Else
            FileCancel = True
            saveRadioData = True
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the first 5 header bytes read RRCP4. A wrong ID or a cancelled dialog
    ''' returns False, and a wrong ID leaves inbuf and the version box unchanged.
    ''' </summary>
    Public Function readRadioData() As Boolean
        Dim magicHeader(&H30) As Byte
        Dim i As Integer
        FileCancel = False

        If frmMainScrn.cbCCmode.Checked = True Then
            OpenFileDialog1.Filter = "Repeater Data Files (*.ccf)|*.ccf"
        Else
            OpenFileDialog1.Filter = "Repeater Data Files (*.rdf)|*.rdf"
        End If
        OpenFileDialog1.FilterIndex = 1
        If OpenFileDialog1.InitialDirectory = "" Then
            If SaveFileDialog1.InitialDirectory = "" Then
                SaveFileDialog1.InitialDirectory = Application.StartupPath
                OpenFileDialog1.InitialDirectory = Application.StartupPath
            Else
                OpenFileDialog1.InitialDirectory = SaveFileDialog1.InitialDirectory
            End If
        End If
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Happens for any accepted file, even one whose header check then fails.
            StoredPW = ""
            LastPW = ""

            ' Both dialogs now start in the folder of the file just opened.
            SaveFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)
            OpenFileDialog1.InitialDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName)


            FileName = OpenFileDialog1.FileName
            ' The file is opened for reading only, so a read-only file loads too. Missing header
            ' and data bytes become 0 through the catches below, and a short header fails the ID
            ' check.
            Using fs As New BinaryReader(File.Open(FileName, FileMode.Open, FileAccess.Read))
                For i = 0 To &H2F
                    Try
                        magicHeader(i) = fs.ReadByte
                    Catch ex As Exception
                        magicHeader(i) = 0
                    End Try
                Next i
                For i = 0 To &HEF
                    Try
                        inbuffer(i) = fs.ReadByte
                    Catch ex As Exception
                        inbuffer(i) = 0  ' data might have been 0
                    End Try
                Next i
            End Using
            Dim a As String = ""
            For i = 0 To &H4
                a += Chr(magicHeader(i))
            Next i
            If a = "RRCP4" Then
                a = (Chr(magicHeader(29)) & Chr(magicHeader(30)) & Chr(magicHeader(31)) & Chr(magicHeader(32)))

                frmMainScrn.TxtFirmwareVersion.Text = a
                ' Skipped addresses keep their current inbuf value, so outside CC mode the ranges
                ' listed in CheckImportValue survive loading a file.
                For i = 0 To &HEF
                    If frmMainScrn.cbCCmode.Checked = True Then
                        inbuf(i) = inbuffer(i)
                    Else
                        If CheckImportValue(i) Then
                            inbuf(i) = inbuffer(i)
                        End If
                    End If
                Next i

                readRadioData = True

            End If

        Else
            FileCancel = True
        End If
    End Function
    ''' <summary>
    ''' Returns False for the address ranges below, which readRadioData then leaves untouched, and
    ''' True for every other address. For example, 100 lies in 92–125 and gives False, while 36 and
    ''' 37 give True.
    ''' </summary>
    Public Function CheckImportValue(ByVal address As Integer) As Boolean
        Dim returnvalue As Boolean = True

        If address = 3 Then returnvalue = False
        If address >= 30 And address <= 31 Then returnvalue = False 'Ping
        If address >= 32 And address <= 33 Then returnvalue = False 'Volume memorys
        If address = 34 Then returnvalue = False 'Public value and old temp
        If address = 35 Then returnvalue = False 'CHannel locks
        If address >= 38 And address <= 39 Then returnvalue = False 'Last channel
        If address >= 40 And address <= 41 Then returnvalue = False 'Current volume 
        If address = 46 Then returnvalue = False 'byte18
        If address >= 47 And address <= 56 Then returnvalue = False 'Power locked & CHannel names checksum
        If address >= 92 And address <= 125 Then returnvalue = False 'PC cpntrol 
        If address >= 126 And address <= 133 Then returnvalue = False 'Comms config
        If address >= 152 And address <= 153 Then returnvalue = False 'password
        If address >= 156 And address <= 157 Then returnvalue = False 'password enable etx
        If address = 160 Then returnvalue = False 'desktop mic

        If address >= 162 And address <= 163 Then returnvalue = False ' checksum
        If address >= 164 And address <= 165 Then returnvalue = False ' VFO frequencys
        Return returnvalue
    End Function
End Module
