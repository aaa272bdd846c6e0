''' <summary>
''' An exit prompt with three outcomes returned through DialogResult: Save Config gives OK, Cancel
''' gives Cancel and Exit gives Yes. Each button sets its result and then closes the form.
''' </summary>
Public Class frmNormExit

    Private Sub cmdSaveCfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveCfg.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

End Class
