Imports System.Net.Sockets
Imports System.IO.Path
Imports System.Math
Imports System.text
Imports System.Security.Cryptography
Imports System.Text.encoding
Imports System.Management


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

End Class
