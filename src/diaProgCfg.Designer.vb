<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class diaProgCfg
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
        Me.cbComPorts = New System.Windows.Forms.ComboBox()
        Me.cmdTest = New System.Windows.Forms.Button()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "Comm Port:"
        '
        'cbComPorts
        '
        Me.cbComPorts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbComPorts.Location = New System.Drawing.Point(95, 12)
        Me.cbComPorts.Name = "cbComPorts"
        Me.cbComPorts.Size = New System.Drawing.Size(140, 21)
        Me.cbComPorts.TabIndex = 0
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(95, 42)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(140, 25)
        Me.cmdTest.TabIndex = 1
        Me.cmdTest.Text = "Test"
        '
        'lblResult
        '
        Me.lblResult.Location = New System.Drawing.Point(12, 75)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(260, 20)
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(95, 105)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 2
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(168, 105)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 3
        Me.Cancel_Button.Text = "Cancel"
        '
        'diaProgCfg
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(284, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbComPorts)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Cancel_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "diaProgCfg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Programmer Configuration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbComPorts As System.Windows.Forms.ComboBox
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
