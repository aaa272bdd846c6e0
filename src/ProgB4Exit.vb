''' <summary>
''' A dialog whose OK and Cancel buttons close it with DialogResult.OK or DialogResult.Cancel, so
''' the caller can tell from ShowDialog's result which button was pressed.
''' </summary>
Public Class ProgB4Exit

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
