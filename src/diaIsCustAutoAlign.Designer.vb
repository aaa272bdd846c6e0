<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class diaIsCustAutoAlign
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkBalCh1 = New System.Windows.Forms.CheckBox()
        Me.chkDevCh1 = New System.Windows.Forms.CheckBox()
        Me.chkBalCh2 = New System.Windows.Forms.CheckBox()
        Me.chkDevCh2 = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 32)
        Me.Label1.Text = "These channels have customized Balance or Deviation data. Keep the checked ones; the others take the auto-aligned values."
        '
        'chkBalCh1
        '
        Me.chkBalCh1.Location = New System.Drawing.Point(20, 48)
        Me.chkBalCh1.Name = "chkBalCh1"
        Me.chkBalCh1.Size = New System.Drawing.Size(150, 20)
        Me.chkBalCh1.Text = "Channel 1 Balance"
        '
        'chkDevCh1
        '
        Me.chkDevCh1.Location = New System.Drawing.Point(180, 48)
        Me.chkDevCh1.Name = "chkDevCh1"
        Me.chkDevCh1.Size = New System.Drawing.Size(150, 20)
        Me.chkDevCh1.Text = "Channel 1 Deviation"
        '
        'chkBalCh2
        '
        Me.chkBalCh2.Location = New System.Drawing.Point(20, 72)
        Me.chkBalCh2.Name = "chkBalCh2"
        Me.chkBalCh2.Size = New System.Drawing.Size(150, 20)
        Me.chkBalCh2.Text = "Channel 2 Balance"
        '
        'chkDevCh2
        '
        Me.chkDevCh2.Location = New System.Drawing.Point(180, 72)
        Me.chkDevCh2.Name = "chkDevCh2"
        Me.chkDevCh2.Size = New System.Drawing.Size(150, 20)
        Me.chkDevCh2.Text = "Channel 2 Deviation"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(192, 104)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(265, 104)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'diaIsCustAutoAlign
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(344, 139)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkBalCh1)
        Me.Controls.Add(Me.chkDevCh1)
        Me.Controls.Add(Me.chkBalCh2)
        Me.Controls.Add(Me.chkDevCh2)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "diaIsCustAutoAlign"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Custom Balance and Deviation"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkBalCh1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDevCh1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBalCh2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkDevCh2 As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
