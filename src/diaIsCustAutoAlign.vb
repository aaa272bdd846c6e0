Public Class diaIsCustAutoAlign

    ''' <summary>
    ''' Bit 1 of CustModBAL and CustDev marks channel 1 and bit 2 channel 2. Only the channels that
    ''' keep custom data can be chosen, and each starts as kept.
    ''' </summary>
    Private Sub diaIsCustAutoAlign_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        chkBalCh1.Checked = (CustModBAL And &H1) <> 0
        chkBalCh2.Checked = (CustModBAL And &H2) <> 0
        chkDevCh1.Checked = (CustDev And &H1) <> 0
        chkDevCh2.Checked = (CustDev And &H2) <> 0
        chkBalCh1.Enabled = chkBalCh1.Checked
        chkBalCh2.Enabled = chkBalCh2.Checked
        chkDevCh1.Enabled = chkDevCh1.Checked
        chkDevCh2.Enabled = chkDevCh2.Checked
    End Sub

    ''' <summary>
    ''' A cleared box clears its bit, so Check4CustBalDev gives that channel the auto-aligned value.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        CustModBAL = IIf(chkBalCh1.Checked, &H1, 0) Or IIf(chkBalCh2.Checked, &H2, 0)
        CustDev = IIf(chkDevCh1.Checked, &H1, 0) Or IIf(chkDevCh2.Checked, &H2, 0)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
