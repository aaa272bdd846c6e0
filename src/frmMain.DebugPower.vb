' Pressing Enter in the power box sends its text inside a write command, sends a follow-up command
' only if that write succeeds, and shows the result in a label; a failed write raises an error
' box.
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Data and dialog handlers"
    Private Sub rtbPower_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbPower.KeyPress
        If e.KeyChar = vbCr Then
            ' Blanking the key keeps the carriage return out of the box's text.
            e.KeyChar = ""
            sender.MaxLength = MyLength
            If SendCmd("*020052" & sender.text & Chr(13), 2, 2, 1) Then
                SendCmd("*04" & Chr(13), 1, 2, 1)
                lbl_Power.Visible = True
                ' Shows the character whose code hex2num returns for the entered text.
                lbl_Power.Text = Chr(hex2num(sender.text))

            Else
                MsgBox("Error Writing Data!", MsgBoxStyle.Critical, "Data Write Error!")
            End If
            rtbPower.SelectionAlignment = HorizontalAlignment.Center
        End If
        ' Runs on every keypress, not only Enter.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#End Region

End Class
