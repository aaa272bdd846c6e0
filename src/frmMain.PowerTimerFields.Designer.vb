Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents rbSQUARE_GEN2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbLowLatPro2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbBER2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTestPinModePacket2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXCarrierMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbRalredorProt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbStrProt2 As System.Windows.Forms.RadioButton
    Friend WithEvents tlpPower As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPerChVal2 As System.Windows.Forms.Label
    Friend WithEvents rtbPWRLCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblPWRLCh As System.Windows.Forms.Label
    Friend WithEvents rtbPWRLCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblPerChVal1 As System.Windows.Forms.Label
    Friend WithEvents rtbPWRHCh2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPWRHCh1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblPerChVal As System.Windows.Forms.Label
    Friend WithEvents gbCOMNHIPWR As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents hsCOMNHIPWR As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbCOMNHIPWR As System.Windows.Forms.RichTextBox
    Friend WithEvents gbCOMNLOPWR As System.Windows.Forms.GroupBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents hsCOMNLOPWR As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbCOMNLOPWR As System.Windows.Forms.RichTextBox
    Friend WithEvents gbRXDeEmphasis As System.Windows.Forms.GroupBox
    Friend WithEvents rbRXFlat As System.Windows.Forms.RadioButton
    Friend WithEvents rbRXDE As System.Windows.Forms.RadioButton
    Friend WithEvents gbTXTimeOutTimer As System.Windows.Forms.GroupBox
    Friend WithEvents rtbTXTimeOut As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTXTimeOut As System.Windows.Forms.Label
    Friend WithEvents rbTXTimerOff As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXTimerOn As System.Windows.Forms.RadioButton
    Friend WithEvents gbTX_BCLO As System.Windows.Forms.GroupBox
    Friend WithEvents rbBCLO_Off As System.Windows.Forms.RadioButton
    Friend WithEvents rbBCLO_On As System.Windows.Forms.RadioButton
    Friend WithEvents gbTXPreEmphasis As System.Windows.Forms.GroupBox
    Friend WithEvents rbTXFlat As System.Windows.Forms.RadioButton
    Friend WithEvents rbTXPre As System.Windows.Forms.RadioButton
    Friend WithEvents gbRXFreq As System.Windows.Forms.GroupBox
    Friend WithEvents hsRXFreq As System.Windows.Forms.HScrollBar
    Friend WithEvents lblRXFreq As System.Windows.Forms.Label
    Friend WithEvents rtbRXFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents gbTXFreq As System.Windows.Forms.GroupBox
    Friend WithEvents lblTXFreq As System.Windows.Forms.Label
    Friend WithEvents hsTXFreq As System.Windows.Forms.HScrollBar
    Friend WithEvents rtbTXFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents gbFlowCntl As System.Windows.Forms.GroupBox
    Friend WithEvents rbFloCntlXonXoff As System.Windows.Forms.RadioButton

End Class
