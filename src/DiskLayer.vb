''' <summary>
''' Lets the user pick an .srec firmware file and returns its path only when the file's first line
''' names the expected radio type; otherwise it returns an empty string.
''' </summary>
Module DiskLayer
    Public Function GetFirmwareFile() As String
        Dim FileNameString As String = ""


        Open_FW_FileDialog.Filter = "Radio Data Files (*.srec)|*.srec"
        Open_FW_FileDialog.FilterIndex = 1

        If Open_FW_FileDialog.ShowDialog() = DialogResult.OK Then
            ' Strips the file name and separator, so C:\fw\a.srec (12 characters, name 6) keeps 5,
            ' C:\fw, and the dialog opens there next time.
            Open_FW_FileDialog.InitialDirectory = Mid(Open_FW_FileDialog.FileName, 1, Len(Open_FW_FileDialog.FileName) - Len(Open_FW_FileDialog.SafeFileName) - 1)
            Dim objReader As StreamReader
            objReader = My.Computer.FileSystem.OpenTextFileReader(Open_FW_FileDialog.FileName)
            Dim FirmwareInfo As String = objReader.ReadLine()
            objReader.Close()
            ' Only the first line is compared, as an exact, case-sensitive match.
            If FirmwareInfo = "RADIOTYPE=DTXMNX" Then
                FileNameString = Open_FW_FileDialog.FileName
            Else
                MsgBox("Cannot Upgrade Firmware!,wrong radio type or older hardware version", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
            End If
        End If
        Return FileNameString
    End Function

End Module
