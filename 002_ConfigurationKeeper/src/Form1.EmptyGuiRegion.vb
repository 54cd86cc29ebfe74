Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.Management
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " GUI generated"

#End Region

End Class
