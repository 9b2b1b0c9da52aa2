Imports System.Security
Imports Microsoft.Win32
Imports System.IO.Ports

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

End Class
