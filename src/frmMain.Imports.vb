Imports System.Math
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Security.AccessControl


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

End Class
