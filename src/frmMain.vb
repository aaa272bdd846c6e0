' Declares the main window's controls and components as WithEvents fields, so event handlers in
' frmMain can attach to them with Handles clauses. The controls are a menu bar, a timer, a serial
' port, a terminal box and a status area with a progress bar and OK and Cancel buttons. A tab
' control holds pages of radio-button groups, scroll bars, rich text boxes and check boxes. The
' DesignerGenerated attribute marks the class for the Windows Forms designer, and Partial lets
' this declaration merge with frmMain's other declarations. After the designer region come six
' fields: four Public ones that other classes can read and write, and two private ones.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, but a long-running handler blocks the whole window until it returns.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A single ToolTip component serves every control on the form, with each control's text
    ''' attached through SetToolTip rather than a separate ToolTip per control.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separator items only draw dividers between menu entries and raise no useful click events,
    ''' which is why their generic names were never changed.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TerminalModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpgradeFirmwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioPersonalityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgramIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PTuneRadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTX_Freq As System.Windows.Forms.Label
    Friend WithEvents gbterminal As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Text that arrives on the serial port's background thread must reach this box through Invoke
    ''' or BeginInvoke, because Windows Forms controls may only be changed from the thread that
    ''' created them.
    ''' </summary>
    Friend WithEvents rtbTerminal As System.Windows.Forms.RichTextBox
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Setting Value outside the range from Minimum to Maximum throws ArgumentOutOfRangeException,
    ''' so any progress count must be clamped or scaled into that range first.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents SelcallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewAboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' SerialPort raises DataReceived on a thread-pool thread, not the UI thread, so a handler for
    ''' it has to marshal any control update back to the form.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents tpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents rtbRXFreq_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXFreq_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXFreq_1 As System.Windows.Forms.RichTextBox
    Friend WithEvents gbABPinType As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons placed in the same GroupBox are mutually exclusive on their own, so checking
    ''' one clears the others in that group without any code.
    ''' </summary>
    Friend WithEvents rbRNET As System.Windows.Forms.RadioButton
    Friend WithEvents rbHiLoPwr As System.Windows.Forms.RadioButton
    Friend WithEvents gbRXDisc As System.Windows.Forms.GroupBox
    Friend WithEvents rbDiscCoupDC As System.Windows.Forms.RadioButton
    Friend WithEvents rbDiscCoupAC As System.Windows.Forms.RadioButton
    Friend WithEvents gbSQEnabled As System.Windows.Forms.GroupBox
    Friend WithEvents rbSQ_En_Off As System.Windows.Forms.RadioButton
    Friend WithEvents rbSQ_En_On As System.Windows.Forms.RadioButton
    Friend WithEvents gbCDLogicLvl As System.Windows.Forms.GroupBox
    Friend WithEvents rbCarDetLo As System.Windows.Forms.RadioButton
    Friend WithEvents rbCarDetHi As System.Windows.Forms.RadioButton
    Friend WithEvents tpAlignment As System.Windows.Forms.TabPage
    Friend WithEvents gbRedLed As System.Windows.Forms.GroupBox
    Friend WithEvents rbTX As System.Windows.Forms.RadioButton
    Friend WithEvents rbRdOff As System.Windows.Forms.RadioButton
    Friend WithEvents gbGreenLed As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' When the user drags or pages an HScrollBar, the highest Value it reaches is Maximum minus
    ''' LargeChange plus one. For example, Maximum 255 with LargeChange 10 stops at 246, while code
    ''' can still set Value to anything up to Maximum.
    ''' </summary>
    Friend WithEvents hsABALL As System.Windows.Forms.HScrollBar
    Friend WithEvents lblABALL As System.Windows.Forms.Label
    Friend WithEvents rtbABALL As System.Windows.Forms.RichTextBox
    Friend WithEvents gbAAUBE As System.Windows.Forms.GroupBox
    Friend WithEvents gbADEVH As System.Windows.Forms.GroupBox
    Friend WithEvents hsADEVH As System.Windows.Forms.HScrollBar
    Friend WithEvents lblADEVH As System.Windows.Forms.Label
    Friend WithEvents rtbADEVH As System.Windows.Forms.RichTextBox
    Friend WithEvents gbABALH As System.Windows.Forms.GroupBox
    Friend WithEvents hsABALH As System.Windows.Forms.HScrollBar
    Friend WithEvents lblABALH As System.Windows.Forms.Label
    Friend WithEvents rtbABALH As System.Windows.Forms.RichTextBox
    Friend WithEvents rbRXSynthLock As System.Windows.Forms.RadioButton
    Friend WithEvents rbCarDet As System.Windows.Forms.RadioButton
    Friend WithEvents gbUartRate As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These five rates share gbUartRate, so exactly one of them stays checked once any is
    ''' selected, and code setting one Checked to True clears the rest.
    ''' </summary>
    Friend WithEvents rbUart2400 As System.Windows.Forms.RadioButton
    Friend WithEvents rbUart4800 As System.Windows.Forms.RadioButton
    Friend WithEvents rbUart9600 As System.Windows.Forms.RadioButton
    Friend WithEvents rbUart19200 As System.Windows.Forms.RadioButton
    Friend WithEvents rbUart38400 As System.Windows.Forms.RadioButton
    Friend WithEvents gbRXGain As System.Windows.Forms.GroupBox
    Friend WithEvents hsData_RX_Gain As System.Windows.Forms.HScrollBar
    Friend WithEvents lblData_RX_Gain As System.Windows.Forms.Label
    Friend WithEvents rtbData_RX_Gain As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTXFreq_2 As System.Windows.Forms.Label
    Friend WithEvents lblRXFreq_2 As System.Windows.Forms.Label
    Friend WithEvents tpModem As System.Windows.Forms.TabPage
    Friend WithEvents gbModemProtocol As System.Windows.Forms.GroupBox
    Friend WithEvents gbRalredorProt As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbRP_PartPacketTimeOut As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRP_DeadCarBefrSymSync As System.Windows.Forms.RichTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rtbRP_TimeOutTime As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRP_MsgRtyLim As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRetLim As System.Windows.Forms.Label
    Friend WithEvents lblTimeOutTime As System.Windows.Forms.Label
    ''' <summary>
    ''' Toggling Checked raises CheckedChanged both for user clicks and for code assignments, so
    ''' handlers cannot tell the two sources apart by the event alone.
    ''' </summary>
    Friend WithEvents chkAckReqd As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbRP_SUBUNIT_MASK As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRP_UNIT_MASK As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRP_GROUP_MASK As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRP_SYSTEM_MASK As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbTestPaterns2 As System.Windows.Forms.RadioButton
    Friend WithEvents flpModemTestPatterns2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpModemProtocol2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdProgAll As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' Public fields like this one are open to reads and writes from any class holding a reference
    ''' to the form, so no single method of frmMain controls when they change.
    ''' </summary>
    Public Warnformtxt As String
    Public alignwarn As Boolean
    Public tcMainIndex As Integer
    ''' <summary>
    ''' A VB Collection indexes from 1, not 0, and Dim at class level makes this field private to
    ''' frmMain.
    ''' </summary>
    Dim colRemovedTabs As Collection
    ''' <summary>
    ''' Declared with Dim at class level, so this TabPage reference is private and starts as Nothing
    ''' until something assigns it.
    ''' </summary>
    Dim TabPage1 As TabPage
    Public MyLength As Integer
End Class
