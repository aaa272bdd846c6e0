Imports System.IO.Ports
Imports System.Security.Cryptography
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

End Class
