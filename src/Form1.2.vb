Imports System.Threading
Imports ClockNet.Tools
Imports AxWMPLib
Imports VistaControls
Imports Microsoft.Win32
Imports System.Security.Cryptography


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
