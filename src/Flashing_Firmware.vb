Imports System.Threading

Module Flashing_Firmware

    Public Srec_image(1048576) As Byte
    Public crc32Table(256) As Double
    Public Start_of_App As Integer = &H8000
    Public crc32Result As Double
    Public checksum As Double
    Public sData As String
    Public buffer As String
    Public check_nonFF As Double
    Public PflashAddress As Integer
    Public SerialPort1_Write_Length As Integer
    Public LastRecord As Integer
    Private fileNo As Short
    Private StatusBarUpdates As Boolean
    Public u32wantedcrc As String = "00000100"
    Public r_uinteger As UInt32
    Public gf As UInt32 = &HDB710641UI
    Public OutFilename As String
    Public path As String
    Public print_debug As Boolean
    Public DoFlash As Boolean = True


    Sub Process_Ethernet_srec(ByVal File_name As String)
        Dim xByte As Byte
        Dim CheckSum_line, i As Integer
        Dim srecReader As StreamReader
        Dim clearIndex As Integer

        For clearIndex = 0 To 1048575
            Srec_image(clearIndex) = 255
        Next

        LastRecord = 0
        DoFlash = True
        xByte = 0
        i = 0
        FileName = UCase(File_name)
        srecReader = My.Computer.FileSystem.OpenTextFileReader(File_name)

        Dim n, offset, lineNumber, dataCount As Integer
        Dim lineAddress As Integer
        Dim [sByte] As String
        Dim byteValue As Integer
        Dim sLine As String = srecReader.ReadLine()
        sLine = srecReader.ReadLine()
        lineNumber = 1

        If Right(FileName, 4) = "SREC" Or Right(FileName, 3) = "HEX" Or Right(FileName, 3) = "S19" Then
            While Not srecReader.EndOfStream
                sLine = srecReader.ReadLine()
                lineNumber = lineNumber + 1
                If LastRecord < 524284 Then
                    If Mid(sLine, 1, 2) = "S2" Then
                        dataCount = hex2num(Mid(sLine, 3, 2)) - 4
                        PflashAddress = hex2num(UCase(Mid(sLine, 5, 6)))
                        CheckSum_line = hex2num(Mid(sLine, 3, 2)) + hex2num(Mid(sLine, 5, 2)) + hex2num(Mid(sLine, 7, 2)) + hex2num(Mid(sLine, 9, 2))
                        offset = 0
                        For n = 0 To dataCount - 1
                            [sByte] = Mid(sLine, 11 + offset, 2)
                            byteValue = hex2num([sByte])
                            CheckSum_line = CheckSum_line + byteValue
                            Srec_image(PflashAddress) = CByte(hex2num(UCase(Mid(sLine, 11 + offset, 2))))
                            If PflashAddress > LastRecord Then
                                LastRecord = PflashAddress
                            End If
                            PflashAddress = PflashAddress + 1
                            offset = offset + 2
                        Next
                        [sByte] = Mid(sLine, 11 + offset, 2)
                        byteValue = hex2num([sByte])
                        CheckSum_line = (CheckSum_line + byteValue + 1) And 255
                        If CheckSum_line <> 0 Then
                            MsgBox("Failed Checksum at line =" & Str(lineNumber) & ". Address =0x" & Hex(lineAddress), MsgBoxStyle.OkOnly)
                            DoFlash = False
                            Exit Sub
                        End If
                    ElseIf Mid(sLine, 1, 2) = "S3" Then
                        dataCount = hex2num(Mid(sLine, 3, 2)) - 5
                        PflashAddress = hex2num(UCase(Mid(sLine, 5, 8)))
                        If PflashAddress <= &H1FF00000 Then
                            CheckSum_line = hex2num(Mid(sLine, 3, 2)) + hex2num(Mid(sLine, 5, 2)) + hex2num(Mid(sLine, 7, 2)) + hex2num(Mid(sLine, 9, 2)) + hex2num(Mid(sLine, 11, 2))
                            lineAddress = PflashAddress
                            offset = 0
                            For n = 0 To dataCount - 1
                                [sByte] = Mid(sLine, 13 + offset, 2)
                                byteValue = hex2num([sByte])
                                CheckSum_line = CheckSum_line + byteValue
                                Srec_image(PflashAddress) = CByte(hex2num(UCase(Mid(sLine, 13 + offset, 2))))
                                If PflashAddress > LastRecord Then
                                    LastRecord = PflashAddress
                                End If
                                PflashAddress = PflashAddress + 1
                                offset = offset + 2
                            Next
                            [sByte] = Mid(sLine, 13 + offset, 2)
                            byteValue = hex2num([sByte])
                            CheckSum_line = (CheckSum_line + byteValue + 1) And 255
                            If CheckSum_line <> 0 Then
                                MsgBox("Failed Checksum at line =" & Str(lineNumber) & ". Address =0x" & Hex(lineAddress), MsgBoxStyle.OkOnly)
                                DoFlash = False
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End While

            Replace_CRC32()
            ProcessFlash()
        End If

    End Sub

    Sub Replace_CRC32()
        Dim BufferLength As Integer
        Dim xByte As Byte
        Dim crcByte0, crcByte1, crcByte2, crcByte3 As Long
        Dim CrcOffset As Integer
        Dim BinFile As String = MyPath & "\crc32.bin"

        CRC32Initialize()
        CalcSrec_imageCrc32()

        Dim CheckValue, imageIndex As Long
        Dim crcString As String

        Try
            Kill(BinFile)
        Catch ex As Exception
        End Try

        FileOpen(3, BinFile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        For imageIndex = Start_of_App To LastRecord
            xByte = Srec_image(imageIndex)
            FilePut(3, xByte)
        Next
        FileClose(3)

        funcGetfile(BinFile)
        BufferLength = Len(buffer)
        CrcOffset = BufferLength - 7

        crcString = Right("00000000" & u32wantedcrc, 8)
        Mid(buffer, CrcOffset - 4, 1) = Chr(hex2decimal(Mid(crcString, 1, 2)))
        Mid(buffer, CrcOffset - 3, 1) = Chr(hex2decimal(Mid(crcString, 3, 2)))
        Mid(buffer, CrcOffset - 2, 1) = Chr(hex2decimal(Mid(crcString, 5, 2)))
        Mid(buffer, CrcOffset - 1, 1) = Chr(hex2decimal(Mid(crcString, 7, 2)))
        Srec_image(LastRecord - 4 - 7) = hex2decimal(Mid(crcString, 1, 2))
        Srec_image(LastRecord - 3 - 7) = hex2decimal(Mid(crcString, 3, 2))
        Srec_image(LastRecord - 2 - 7) = hex2decimal(Mid(crcString, 5, 2))
        Srec_image(LastRecord - 1 - 7) = hex2decimal(Mid(crcString, 7, 2))

        crcString = Right("00000000" & Hex(Start_of_App), 8)
        Mid(buffer, CrcOffset - 8, 1) = Chr(hex2decimal(Mid(crcString, 1, 2)))
        Mid(buffer, CrcOffset - 7, 1) = Chr(hex2decimal(Mid(crcString, 3, 2)))
        Mid(buffer, CrcOffset - 6, 1) = Chr(hex2decimal(Mid(crcString, 5, 2)))
        Mid(buffer, CrcOffset - 5, 1) = Chr(hex2decimal(Mid(crcString, 7, 2)))
        Srec_image(LastRecord - 8 - 7) = hex2decimal(Mid(crcString, 1, 2))
        Srec_image(LastRecord - 7 - 7) = hex2decimal(Mid(crcString, 3, 2))
        Srec_image(LastRecord - 6 - 7) = hex2decimal(Mid(crcString, 5, 2))
        Srec_image(LastRecord - 5 - 7) = hex2decimal(Mid(crcString, 7, 2))

        r_uinteger = &HFFFFFFFFUI
        crcupdate(buffer, BufferLength)
        r_uinteger = Not r_uinteger
        r_uinteger = r_uinteger Xor hex2decimal(Right("00000000" & u32wantedcrc, 8))

        For CheckValue = 1 To (BufferLength - (CrcOffset - 1)) * 8
            clkrev()
        Next

        crcString = Right("00000000" & Hex(r_uinteger), 8)
        crcByte0 = CInt("&h" & Mid(crcString, 7, 2)) Xor Asc(Mid(buffer, CrcOffset + 0, 1))
        crcByte1 = CInt("&h" & Mid(crcString, 5, 2)) Xor Asc(Mid(buffer, CrcOffset + 1, 1))
        crcByte2 = CInt("&h" & Mid(crcString, 3, 2)) Xor Asc(Mid(buffer, CrcOffset + 2, 1))
        crcByte3 = CInt("&h" & Mid(crcString, 1, 2)) Xor Asc(Mid(buffer, CrcOffset + 3, 1))

        Mid(buffer, CrcOffset + 0, 1) = Chr(crcByte0)
        Mid(buffer, CrcOffset + 1, 1) = Chr(crcByte1)
        Mid(buffer, CrcOffset + 2, 1) = Chr(crcByte2)
        Mid(buffer, CrcOffset + 3, 1) = Chr(crcByte3)

        crcString = Right("00 " & Hex(crcByte3), 2) & Right("00 " & Hex(crcByte2), 2) & Right("00 " & Hex(crcByte1), 2) & Right("00 " & Hex(crcByte0), 2)

        Srec_image(LastRecord + 0 - 7) = crcByte0
        Srec_image(LastRecord + 1 - 7) = crcByte1
        Srec_image(LastRecord + 2 - 7) = crcByte2
        Srec_image(LastRecord + 3 - 7) = crcByte3

        BinFile = MyPath & "\Newcrc32.bin"
        Try
            Kill(BinFile)
        Catch ex As Exception
        End Try

        FileOpen(3, BinFile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
        FilePut(3, buffer)
        FileClose(3)

        funcGetfile(BinFile)
        CRC32Initialize()
        GetBufferCrc32()
        CheckValue = crc32Result

    End Sub

    ' Sub to set up the CRC-32 table.  Tweaked from public domain code seen at http://www.w3.org/TR/PNG/#D-CRCAppendix
    Sub CRC32Initialize()

        Dim LocalCRC As Long, n As Integer
        Dim c As Long

        Dim k As Integer

        LocalCRC = &HEDB88320

        ReDim crc32Table(256)

        For n = 0 To 255
            c = n
            For k = 8 To 1 Step -1
                If (c And 1) Then
                    c = (c And &HFFFFFFFE) \ 2 And &H7FFFFFFF ' This is a bitwise logical shift
                    c = c Xor LocalCRC
                Else
                    c = (c And &HFFFFFFFE) \ 2 And &H7FFFFFFF ' This is a bitwise logical shift
                End If
            Next k
            crc32Table(n) = c
        Next n

    End Sub

    Sub CalcSrec_imageCrc32()
        Dim tempCharCode As Long
        Dim tempBufferCharCodeIndex As Long
        Dim tempCrcIndex As Long

        crc32Result = &HFFFFFFFF
        For tempBufferCharCodeIndex = 0 To LastRecord
            tempCharCode = Srec_image(tempBufferCharCodeIndex)
            tempCrcIndex = (crc32Result And &HFF) Xor tempCharCode
            crc32Result = ((crc32Result And &HFFFFFF00) \ &H100) And &HFFFFFF
            crc32Result = crc32Result Xor crc32Table(tempCrcIndex)
        Next
        crc32Result = Not crc32Result

    End Sub

    Sub Calc_Crc32(ByVal Start As Long, ByVal LastRecord As Long)
        Dim tempCharCode As Long
        Dim tempBufferCharCodeIndex As Long
        Dim tempCrcIndex As Long

        crc32Result = &HFFFFFFFF
        For tempBufferCharCodeIndex = Start To LastRecord
            tempCharCode = Srec_image(tempBufferCharCodeIndex)
            tempCrcIndex = (crc32Result And &HFF) Xor tempCharCode
            crc32Result = ((crc32Result And &HFFFFFF00) \ &H100) And &HFFFFFF
            crc32Result = crc32Result Xor crc32Table(tempCrcIndex)
        Next
        crc32Result = Not crc32Result

    End Sub

    Public Function funcGetfile(ByVal sFile As String) As Boolean
        Dim fNO As Short
        fNO = FreeFile()
        Try
            FileOpen(fNO, sFile, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)
            buffer = New String(" ", LOF(fNO))
            FileGet(fNO, buffer, -1, False)
            FileClose(fNO)

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function


    Function hex2decimal(ByRef hex As String) As Double
        Dim base As Integer
        Dim i As Integer = 1
        Dim ch As Integer
        base = 0
        For i = 1 To Len(hex)
            ch = InStr("0123456789ABCDEF", Mid(hex, i, 1))
            If ch Then
                base = 16 * base + ch - 1
            Else
                base = -9999
                Exit For
            End If
        Next

        hex2decimal = base
    End Function

    ' Used for the result of the flash memory - CRC-32 method
    Sub crcupdate(ByVal pbuf As String, ByVal len As Integer)
        Dim data As Integer
        Dim count As Integer
        Dim k As Integer = 1

        While len <> 0
            data = Asc(Mid(pbuf, k, 1))
            k += 1
            For count = 0 To 7
                clk(data And &H1)
                data = (data And &HFFFFFFFE&) \ 2 And &H7FFFFFFF
            Next
            len -= 1
        End While
    End Sub
    Sub clk(ByVal i As UInt32)
        r_uinteger = (r_uinteger Xor i)
        If (&H1UL And r_uinteger) Then
            r_uinteger = (r_uinteger Xor gf)
            r_uinteger = (r_uinteger And &HFFFFFFFEUL) \ 2 And &H7FFFFFFF
            r_uinteger = (r_uinteger Or &H80000000UL)
        Else
            r_uinteger = (r_uinteger And &HFFFFFFFEUL) \ 2 And &H7FFFFFFF
        End If
    End Sub
    Sub clkrev()
        If (r_uinteger And &H80000000UL) = &H80000000UL Then
            r_uinteger = r_uinteger And &H7FFFFFFFUL
            r_uinteger = r_uinteger * 2
            r_uinteger = r_uinteger Xor gf
        Else
            r_uinteger = r_uinteger * 2
        End If
    End Sub
    Sub GetBufferCrc32()
        Dim tempCharCode As Long
        Dim tempBufferCharCodeIndex As Long
        Dim tempCrcIndex As Long

        crc32Result = &HFFFFFFFF
        For tempBufferCharCodeIndex = 1 To Len(buffer)
            tempCharCode = Asc(Mid(buffer, tempBufferCharCodeIndex, 1))
            tempCrcIndex = (crc32Result And &HFF) Xor tempCharCode
            crc32Result = ((crc32Result And &HFFFFFF00) \ 256) And &HFFFFFF
            crc32Result = crc32Result Xor crc32Table(tempCrcIndex)
        Next

        crc32Result = Not crc32Result
    End Sub

    Sub ProcessFlash()
        Dim i As Integer
        Dim AddressString As String
        Dim ByteCount As Integer
        Dim xByte As Integer
        Dim Srec_image_string As String
        Dim One_FF As String
        One_FF = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"

        Dim SrecImageFile As String
        SrecImageFile = MyPath & "\Srec_image.txt"
        Try
            Kill(SrecImageFile)
        Catch ex As Exception
        End Try

        Using sw As StreamWriter = New StreamWriter(MyPath & "\Srec_image.txt")
            xByte = 0
            Srec_image_string = ""
            ' Runs on to the end of the block that holds LastRecord (FF-filled), so the CRC patch is sent.
            For i = Start_of_App To LastRecord + 23

                If xByte = 0 Then Srec_image_string = "S31D" & Right("00000" & Hex(i), 8)
                Srec_image_string &= Right("00" & Hex(Srec_image(i)), 2)
                If xByte = 23 Then

                    If Right(Srec_image_string, Len(One_FF)) = One_FF Then
                    Else
                        ByteCount = (Len(Srec_image_string) - 12) / 2 + 5
                        AddressString = Right("00" & Hex(ByteCount), 2)
                        Mid$(Srec_image_string, 3, 2) = AddressString

                        ByteCount = 0
                        For xByte = 0 To Len(Srec_image_string) Step 2
                            ByteCount += hex2decimal(Mid(Srec_image_string, xByte + 3, 2))
                        Next
                        ByteCount = ByteCount And &HFF
                        ByteCount = 0 - ByteCount - 1
                        AddressString = Right("00" & Hex(ByteCount), 2)
                        Srec_image_string &= AddressString
                        sw.WriteLine(Srec_image_string)
                    End If
                    xByte = 0
                Else
                    xByte += 1
                End If
            Next
            sw.WriteLine("S70500001FFDDE")
            sw.Close()
        End Using

    End Sub
    ' Used for section computing the CRC-32 on PC
    Sub crcupdate_array(ByVal pbuf() As Byte, ByVal len As Integer)
        Dim data As Integer
        Dim count As Integer
        Dim k As Integer = 0

        While len <> 0
            data = pbuf(k)
            k += 1
            For count = 0 To 7
                clk(data And &H1)
                data = (data And &HFFFFFFFE&) \ 2 And &H7FFFFFFF
            Next
            len -= 1
        End While
    End Sub

    Function UpgradeDispFirmwareEthernet(ByVal fWareName As String) As Boolean
        Dim endloop, endtime As Double
        Dim fileNumber As Integer
        Dim fWare(40000) As String
        Dim SrecCount As Integer
        Dim lineCount As Integer
        Dim response As Integer
        Dim flashline As String
        Dim ProgressBarPercent As Integer
        Dim percentComplete As Single
        Dim ch As String
        Dim bSuccess As Boolean
        bSuccess = False

        Process_Ethernet_srec(fWareName)

        If debugBoot Then
            Return True
        End If

        fWareName = MyPath & "\Srec_image.txt"

Re_Process:
        fileNumber = FreeFile() ' Get unused file number.

        ' Start by initing the string array to empty strings
        SrecCount = 0

        FileOpen(fileNumber, fWareName, OpenMode.Input)

        ' Counts the number of lines in the file.
        While Not EOF(fileNumber)
            fWare(SrecCount) = LineInput(fileNumber)
            SrecCount = SrecCount + 1

        End While

        FileClose(fileNumber)

        percentComplete = (SrecCount / 100) + 0.2

        FileOpen(fileNumber, fWareName, OpenMode.Input)

        ' Setup the status bar.
        frmMain.ProgressBar1.Visible = True

        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Refresh()

        ' Make sure we are talking to the boot block
        For lineCount = 1 To 8
            frmMain.SerialPort1.Write("?")

            endloop = (DateAndTime.Timer)
            Do
                Echo = frmMain.SerialPort1.ReadExisting()
                endtime = (DateAndTime.Timer)
            Loop Until Echo = "?" Or endtime > endloop + 0.5
            If Echo = "?" Then _
            Exit For

            Thread.Sleep(200)
        Next

        ' Update the status bar.
        UpdateStatusBarText("Programming firmware", "Sending Ethernet Data to Radio...")

        lineCount = 0
        While fWare(lineCount) <> ""

            flashline = ""
            For lineCount_char = 1 To Len(fWare(lineCount))
                ch = Mid(fWare(lineCount), lineCount_char, 1)
                If ch = "S" Or (ch >= "0" And ch <= "9") Or (UCase(ch) >= "A" And UCase(ch) <= "F") Then
                    flashline += ch
                End If
            Next

            frmMain.SerialPort1.Write(flashline & vbCrLf)

            endloop = (DateAndTime.Timer)
            Do
                Echo = frmMain.SerialPort1.ReadExisting()
                endtime = (DateAndTime.Timer)
                Application.DoEvents()
            Loop Until Echo <> "" Or endtime > endloop + 1

            If Right(Echo, 1) <> "g" And Left(flashline, 2) <> "S7" Then
                response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Firmware Update Error")
                If response = MsgBoxResult.Ok Then
                    ' Retry
                    lineCount = 0
                    Continue While
                ElseIf response = MsgBoxResult.Cancel Then
                    FileClose(fileNumber)
                    Exit Function
                End If
            ElseIf Right(Echo, 1) <> "G" And Left(flashline, 2) = "S7" Then
                response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Firmware Update Error")
                If response = MsgBoxResult.Ok Then
                    ' Retry
                    FileClose(fileNumber)
                    GoTo Re_Process
                ElseIf response = MsgBoxResult.Cancel Then
                    FileClose(fileNumber)
                    Exit Function
                End If
            End If

            lineCount += 1

            ' Update the progress bar.
            ProgressBarPercent = CInt(lineCount / percentComplete)
            If ProgressBarPercent > 100 Then ProgressBarPercent = 100
            frmMain.ProgressBar1.Value = ProgressBarPercent

        End While

        FileClose(fileNumber)

        ResetStatusBar()
        MsgBox("Upgrade firmware complete. Cycle the power on the radio.", MsgBoxStyle.OkOnly, "Upgrade Successful!")

        bSuccess = True

        Return bSuccess
    End Function

    Public Sub UpdateStatusBarText(ByRef inTxt As String, ByRef inTxt2 As String)
        frmMain.gbStatus.Visible = True
        frmMain.gbStatus.BringToFront()
        frmMain.lblStatus.Text = inTxt
        frmMain.lblStatus2.Text = inTxt2
        frmMain.gbStatus.Refresh()
        frmMain.Refresh()
    End Sub

    Public Sub SetStatusBar()
        ' Turn the status bar on and set it to 0%        
        frmMain.ProgressBar1.Visible = True
        frmMain.ProgressBar1.Value = 0
        frmMain.Refresh()

        StatusBarUpdates = True
    End Sub

    Public Sub ResetStatusBar()
        ' Turn the status bar off and reset it to 0%                
        frmMain.ProgressBar1.Visible = False
        frmMain.ProgressBar1.Value = 0
        StatusBarUpdates = False
    End Sub

    Public Sub HideStatusBar()
        ' Turn the status bar off and reset it to 0%                
        frmMain.ProgressBar1.Visible = False
        frmMain.ProgressBar1.Value = 0
        frmMain.Refresh()
    End Sub
    Function UpgradeFirmwareMK10FX512(ByVal fWareName As String) As Boolean
        Dim endloop, endtime As Double
        Dim fileNumber As Integer
        Dim fWare(40000) As String
        Dim SrecCount As Integer
        Dim lineCount As Integer
        Dim response As Integer
        Dim flashline As String
        Dim ProgressBarPercent As Integer
        Dim percentComplete As Single
        Dim ch As String
        Dim strTmp As String = ""
        Dim bSuccess As Boolean

        ' start of newer logic using mk10
        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Visible = True

        UpdateStatusBarText("Programming firmware", "")
        Process_Ethernet_srec(fWareName)

        ' A record that failed its checksum ends the upgrade before anything is sent to the radio.
        If Not DoFlash Then
            ResetStatusBar()
            frmMain.gbStatus.Visible = False
            Return False
        End If

        If debugBoot Then
            Return True
        End If

        fWareName = MyPath & "\Srec_image.txt"

        bSuccess = False

        If BootInProcess = False Then
            ' Set the baud rate to 38400
            ChangeBaudRate(38400)
            frmMain.SerialPort1.Write("*77" & vbCr)
            Thread.Sleep(500)

            PingRadio()

            BootInProcess = True
        End If
Re_Process:

        fileNumber = FreeFile() ' Get unused file number

        ' Start by initing the string array to empty strings
        SrecCount = 0

        FileOpen(fileNumber, fWareName, OpenMode.Input)

        ' Counts the number of lines in the file.
        While Not EOF(fileNumber)
            fWare(SrecCount) = LineInput(fileNumber)
            SrecCount = SrecCount + 1

        End While

        FileClose(fileNumber)

        percentComplete = (SrecCount / 100) + 0.2

        FileOpen(fileNumber, fWareName, OpenMode.Input)

        ' Setup the status bar.
        frmMain.ProgressBar1.Visible = True

        frmMain.ProgressBar1.Value = 0
        frmMain.ProgressBar1.Refresh()

        ' Make sure we are talking to the boot block
        For lineCount = 1 To 8
            frmMain.SerialPort1.Write("?")

            endloop = (DateAndTime.Timer)
            Do
                ' Under Mono ReadExisting with nothing waiting blocks until a byte comes, so a silent radio hung here.
                Echo = ""
                If frmMain.SerialPort1.BytesToRead > 0 Then Echo = frmMain.SerialPort1.ReadExisting()
                endtime = (DateAndTime.Timer)
            Loop Until Echo = "?" Or endtime > endloop + 0.5
            If Echo = "?" Then _
            Exit For

            Thread.Sleep(200)
        Next

        ' Update the status bar.
        UpdateStatusBarText("Programming firmware", "Sending Data to Radio...")

        lineCount = 0
        While fWare(lineCount) <> ""

            flashline = ""
            For lineCount_char = 1 To Len(fWare(lineCount))
                ch = Mid(fWare(lineCount), lineCount_char, 1)
                If ch = "S" Or (ch >= "0" And ch <= "9") Or (UCase(ch) >= "A" And UCase(ch) <= "F") Then
                    flashline += ch
                End If
            Next

            frmMain.SerialPort1.Write(flashline & vbCrLf)

            Thread.Sleep(20)
            endloop = (DateAndTime.Timer)
            Do
                Echo = ""
                If frmMain.SerialPort1.BytesToRead > 0 Then Echo = frmMain.SerialPort1.ReadExisting()
                endtime = (DateAndTime.Timer)
                Application.DoEvents()
            Loop Until Echo <> "" Or endtime > endloop + 1

            Thread.Sleep(20)
            If Right(Echo, 1) <> "g" And Left(flashline, 2) <> "S7" Then
                response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Firmware Update Error")
                If response = MsgBoxResult.Ok Then
                    ' Retry
                    lineCount = 0
                    Continue While
                ElseIf response = MsgBoxResult.Cancel Then
                    FileClose(fileNumber)
                    Exit Function
                End If
            ElseIf Right(Echo, 1) <> "G" And Left(flashline, 2) = "S7" Then
                response = MsgBox("Error updating firmware. Do you want to retry? (Do not power down radio until you are finished retrying.)", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Firmware Update Error")
                If response = MsgBoxResult.Ok Then
                    ' Retry
                    FileClose(fileNumber)
                    GoTo Re_Process
                ElseIf response = MsgBoxResult.Cancel Then
                    FileClose(fileNumber)
                    BootInProcess = False
                    Exit Function
                End If
            End If

            lineCount += 1

            ' Update the progress bar.
            ProgressBarPercent = CInt(lineCount / percentComplete)
            If ProgressBarPercent > 100 Then ProgressBarPercent = 100
            frmMain.ProgressBar1.Value = ProgressBarPercent

        End While

        FileClose(fileNumber)

        frmMain.ProgressBar1.Value = 0

        BootInProcess = False

        SetSerialPort(ComSpeed)
        MsgBox("Upgrade firmware complete. Cycle the power on the radio" & vbCrLf & "and wait 3 seconds before continuing.", MsgBoxStyle.OkOnly, "Upgrade Successful!")

        ResetStatusBar()

        frmMain.gbStatus.Visible = False

        bSuccess = True

        Return bSuccess

    End Function


    Function ChangeBaudRate(ByVal NewBaudRate As String) As Boolean

        Dim boudParameter As String
        Dim Response As Boolean

        boudParameter = ""
        Response = True

        Select Case NewBaudRate
            Case Is = "38400"
                boudParameter = Modem_Baud_Rate.BR_38400
            Case Is = "19200"
                boudParameter = Modem_Baud_Rate.BR_19200
            Case Is = "9600"
                boudParameter = Modem_Baud_Rate.BR_9600
            Case Is = "4800"
                boudParameter = Modem_Baud_Rate.BR_4800
            Case Is = "2400"
                boudParameter = Modem_Baud_Rate.BR_2400

        End Select

        SendCmd("*02" & formattedHexint(Ram_modem_baud_rate, 4) & formattedHex(boudParameter, 2) & vbCr, 1, 2, 1)
        frmMain.SerialPort1.BaudRate = CInt(NewBaudRate)

        ' UPDATED TO ADDRESS CABLE INHERENT DELAYS WITH USB BASED VIRTUAL COM PORTS:
        Thread.Sleep(1000)

        SendCmd("*06" & vbCr, 10, 2, 1)

        Return Response
    End Function

End Module
