' Stands in for the WinNT: provider of System.DirectoryServices.DirectoryEntry, which Mono does not have (it has LDAP
' only). The network is the WMI stand-in's folder (CK_WMI_DIR): "WinNT:" lists each workgroup or domain named by the
' Domain of a computer's Win32_ComputerSystem, and a domain lists its computers (SchemaClassName "Computer").
Imports System.IO
Imports System.Management

Namespace Global.System.DirectoryServices

    Public Class DirectoryEntry
        Public Path As String = ""
        Public Name As String = ""
        Public SchemaClassName As String = "Domain"

        Public ReadOnly Property Children() As List(Of DirectoryEntry)
            Get
                Dim l As New List(Of DirectoryEntry)
                Dim dir As String = Environment.GetEnvironmentVariable("CK_WMI_DIR")
                If dir = "" OrElse Not Directory.Exists(dir) Then Return l
                For Each f As String In Directory.GetFiles(dir, "*.wmi")
                    Dim comp As String = IO.Path.GetFileNameWithoutExtension(f)
                    For Each o As ManagementObject In New ManagementClass("\\" & comp & "\Root\Cimv2:Win32_ComputerSystem").GetInstances()
                        Dim dom As String = o.Properties("Domain").Value.ToString
                        If Path = "WinNT:" AndAlso Not l.Exists(Function(x) String.Compare(x.Name, dom, True) = 0) Then
                            l.Add(New DirectoryEntry With {.Path = "WinNT://" & dom, .Name = dom})
                        ElseIf String.Compare(Path, "WinNT://" & dom, True) = 0 Then
                            l.Add(New DirectoryEntry With {.Path = Path & "/" & comp, .Name = comp, .SchemaClassName = "Computer"})
                        End If
                    Next
                Next
                Return l
            End Get
        End Property
    End Class

End Namespace
