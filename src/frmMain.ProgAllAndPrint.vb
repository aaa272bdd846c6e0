' Main-form handlers that write settings to a device through SendCmd. ProgAll identifies the model
' with ListenForModel and, once ReadEEFile succeeds, streams outBuf as "*47" write commands. Both
' combo handlers update entry SP = 0 of RadioData.NXDNPrefs and send squelch and call type
' together in one "*02" command. Both do nothing while the shared Reading flag is set.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reverts the box to OldValue on leaving unless the text equals OldValue or reads ALLCALL;
    ''' sender is Object, so Text is late-bound.
    ''' </summary>
    Private Sub rtb_Leave(sender As System.Object, e As System.EventArgs) Handles rtbDestID.Leave, rtbTXRAN.Leave, rtbRXRAN.Leave, rtbRXGroup.Leave, rtbGenUnitID.Leave, rtbDataTXDelay.Leave, rtbPreambleLength.Leave

        If sender.Text = "ALLCALL" Then
            'Do nothing
        ElseIf Not OldValue = sender.Text Then
            sender.Text = OldValue
        End If

        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub


    Private Sub ProgAll_Click(sender As System.Object, e As System.EventArgs) Handles cmdProgAll.Click

        Dim DataByte As String = ""
        Dim ModelRev As Single
        Dim value As String
        Dim j As Integer
        Dim Model As String = ""
        Dim ModelType As Byte


        Dim fSize As Integer

        ' Block address; after each mid-stream send it becomes the index of the next unsent byte.
        value = "0000"

        ProgressBar1.Value = 0

        ' On an unrecognized model nothing is written; the status panel is hidden and Reading is
        ' cleared.
        If Not ListenForModel(ModelType, Model, ModelRev, MemMapId) Then

            Beep()
            MsgBox("Model not recognized!", MsgBoxStyle.Critical, "Model Error!")

            gbStatus.SendToBack()
            gbStatus.Visible = False

            Cursor = Cursors.Default

            Reading = False
            Exit Sub

        End If

        If ReadEEFile() Then

            fSize = SZ_MODEM_DATA_STRUCT

            ' Each pass appends outBuf(j+1) before outBuf(j), with two hex digits per byte, and
            ' steps j past both. Blocks go out as "*47", a 4-digit hex address, the data, then CRLF.
            For j = 0 To fSize

                ' The extra j = j + 1 makes j step by 2. Trace: j = 0 sends bytes 0 and 1 at
                ' address 0000 and sets value to 2; j = 2 to 50 collect bytes 2 to 51, which are
                ' sent at j = 50, after which value becomes 52.
                DataByte = DataByte & formattedHex(outBuf(j + 1), 2)
                DataByte = DataByte & formattedHex(outBuf(j), 2)

                If j >= fSize Then
                    ' Each block is tried twice; a second failure shows an error and abandons the
                    ' remaining blocks, though the cursor is still reset after the loop.
                    If Not SendCmd("*47" & value & DataByte & vbCrLf, 1, 2, 1) Then
                        If Not SendCmd("*47" & value & DataByte & vbCrLf, 1, 2, 1) Then
                            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!") : Exit For
                        End If
                    End If
                    Label20.Text = CStr(j)
                    Label20.Refresh()
                    Exit For
                ElseIf j Mod 50 = 0 Then
                    If Not SendCmd("*47" & value & DataByte & vbCrLf, 1, 2, 1) Then
                        If Not SendCmd("*47" & value & DataByte & vbCrLf, 1, 2, 1) Then
                            MsgBox("Error Writing Data!", vbOKOnly + vbCritical, "Data Write Error!") : Exit For
                        End If
                    End If
                    DataByte = ""
                    Label20.Text = CStr(j)
                    Label20.Refresh()
                    j = j + 1
                    value = formattedHexint(j + 1, 4)
                Else
                    j = j + 1
                End If
            Next j

            Cursor = Cursors.Default

        End If

    End Sub

    Private Sub cmbCallType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCallType.SelectedIndexChanged

        ' While Reading is set, selection changes neither update RadioData nor send.
        If Not Reading Then

            SP = 0

            ' Index 0 stores call-type code 1 and index 1 stores code 4. A blank or 0 destination
            ' is refilled from the stored DestID, with &HFFFF shown as ALLCALL and a stored 0
            ' shown as 1.
            If Me.cmbCallType.SelectedIndex = 0 Then

                RadioData.NXDNPrefs.CallType(SP) = 1

                If Me.rtbDestID.Text = "" Or Me.rtbDestID.Text = "0" Then
                    If RadioData.NXDNPrefs.DestID(SP) = &HFFFF Then
                        Me.rtbDestID.Text = "ALLCALL"
                    Else
                        Me.rtbDestID.Text = RadioData.NXDNPrefs.DestID(SP).ToString
                    End If
                    If Me.rtbDestID.Text = "0" Then
                        Me.rtbDestID.Text = "1"
                    End If
                End If

            ElseIf Me.cmbCallType.SelectedIndex = 1 Then

                RadioData.NXDNPrefs.CallType(SP) = 4

                If Me.rtbDestID.Text = "" Or Me.rtbDestID.Text = "0" Then
                    If RadioData.NXDNPrefs.DestID(SP) = &HFFFF Then
                        Me.rtbDestID.Text = "ALLCALL"
                    Else
                        Me.rtbDestID.Text = RadioData.NXDNPrefs.DestID(SP).ToString
                    End If
                    If Me.rtbDestID.Text = "0" Then
                        Me.rtbDestID.Text = "1"
                    End If
                End If

            End If

            Me.rtbDestID.SelectionAlignment = HorizontalAlignment.Center

            Me.lblSumCallType.Text = Me.cmbCallType.Text

            ' Format: "*02", the 4-digit Ram_SQ_CallType address, SQType and CallType at one digit
            ' each, then CR; every send repeats the current value of the other field.
            SendCmd("*02" & formattedHexint(Ram_SQ_CallType, 4) & formattedHex(RadioData.NXDNPrefs.SQType(SP), 1) & formattedHex(RadioData.NXDNPrefs.CallType(SP), 1) & vbCr, 2, 2, 1)

            Me.Cursor = Cursors.Default

            ' Not binds tighter than And, so this fires when the index is not 1 and the
            ' destination is ALLCALL; setting index 1 re-enters this handler, which stores code 4
            ' and sends again.
            If Not Me.cmbCallType.SelectedIndex = 1 And Me.rtbDestID.Text = "ALLCALL" Then
                MsgBox("A Call Type of Individual with a Destination ID of All Call (65535) is not valid. The Call Type is being set to Group.")
                Me.cmbCallType.SelectedIndex = 1
            End If

        End If

    End Sub

    Private Sub cmbSQType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSQType.SelectedIndexChanged

        If Not Reading Then

            ' RX RAN is editable only for squelch indexes 1 and 3.
            If Me.cmbSQType.SelectedIndex = 1 Or Me.cmbSQType.SelectedIndex = 3 Then
                Me.rtbRXRAN.Enabled = True
            Else
                Me.rtbRXRAN.Enabled = False
            End If

            SP = 0

            RadioData.NXDNPrefs.SQType(SP) = CByte(Me.cmbSQType.SelectedIndex)

            lblSumSQ_Type.Text = cmbSQType.Text

            SendCmd("*02" & formattedHexint(Ram_SQ_CallType, 4) & formattedHex(RadioData.NXDNPrefs.SQType(SP), 1) & formattedHex(RadioData.NXDNPrefs.CallType(SP), 1) & vbCr, 2, 2, 1)

            Me.Cursor = Cursors.Default

        End If

    End Sub

    Private Sub mfilePageSetup_Click(sender As System.Object, e As System.EventArgs) Handles mfilePageSetup.Click
        Page_Setup(sender, e)
    End Sub

    Private Sub mfilePrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles mfilePrintPreview.Click
        Print_Preview(sender, e)
    End Sub

End Class
