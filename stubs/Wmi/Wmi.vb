' Stands in for System.Management (WMI, Windows Management Instrumentation), which Mono ships but does not implement.
' The network is a folder named by the environment variable CK_WMI_DIR, with one file per computer, <name>.wmi
' ("." and this machine's own name read the file of this machine). In a file, a line [Win32_Class] starts an instance
' of that class and "Property = value" lines follow; a value with ";" in it is an array, its items split at ";"
' ("10.0.0.5;" is an array of one item). Values are text as WMI gives them (sizes in bytes, dates as
' yyyyMMddHHmmss.ffffff+zzz). A computer with no file cannot be reached, as on a network.
Imports System.IO
Imports System.Collections.ObjectModel
Imports System.Runtime.InteropServices

Namespace Global.System.Management

    Public Class ObjectQuery
        Public ReadOnly QueryString As String
        Public Sub New(ByVal query As String)
            QueryString = query
        End Sub
    End Class

    ''' <summary>"select * from Class" on this machine.</summary>
    Public Class ManagementObjectSearcher
        Private q As ObjectQuery
        Public Sub New(ByVal query As ObjectQuery)
            q = query
        End Sub
        Public Function [Get]() As ManagementObjectCollection
            Dim w() As String = q.QueryString.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Return ManagementObjectCollection.Read(".", w(Array.FindIndex(w, Function(x) x.ToLower = "from") + 1))
        End Function
        ''' <summary>Nothing is held open: the file is read whole.</summary>
        Public Sub Dispose()
        End Sub
    End Class

    ''' <summary>Path "\\host\Root\Cimv2:Class".</summary>
    Public Class ManagementClass
        Private host, cls As String
        Public Sub New(ByVal path As String)
            host = path.TrimStart("\"c).Split("\"c)(0)
            cls = path.Substring(path.LastIndexOf(":") + 1)
        End Sub
        Public Function GetInstances() As ManagementObjectCollection
            Return ManagementObjectCollection.Read(host, cls)
        End Function
        ''' <summary>Nothing is held open: the file is read whole.</summary>
        Public Sub Dispose()
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)

        Friend Shared Function Read(ByVal host As String, ByVal cls As String) As ManagementObjectCollection
            If host = "." Then host = Environment.MachineName
            Dim dir As String = Environment.GetEnvironmentVariable("CK_WMI_DIR")
            Dim f As String = Nothing
            If dir <> "" AndAlso Directory.Exists(dir) Then
                f = Array.Find(Directory.GetFiles(dir, "*.wmi"), Function(x) String.Compare(Path.GetFileNameWithoutExtension(x), host, True) = 0)
            End If
            If f Is Nothing Then Throw New COMException("The RPC server is unavailable. (" & host & ")", &H800706BA)
            Dim c As New ManagementObjectCollection, o As ManagementObject = Nothing
            For Each l As String In File.ReadAllLines(f)
                l = l.Trim
                If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                    o = Nothing
                    If String.Compare(l.Substring(1, l.Length - 2).Trim, cls, True) = 0 Then o = New ManagementObject : c.Add(o)
                ElseIf o IsNot Nothing AndAlso l.IndexOf("=") > 0 Then
                    Dim v As String = l.Substring(l.IndexOf("=") + 1).Trim
                    o.Properties.Add(New PropertyData(l.Substring(0, l.IndexOf("=")).Trim, If(v.IndexOf(";") >= 0, CObj(Array.ConvertAll(v.TrimEnd(";"c).Split(";"c), Function(x) x.Trim)), v)))
                End If
            Next
            Return c
        End Function
        ''' <summary>Nothing is held open: the file is read whole.</summary>
        Public Sub Dispose()
        End Sub
    End Class

    Public Class ManagementObject
        Public ReadOnly Properties As New PropertyDataCollection
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Properties(name).Value
            End Get
        End Property
        ''' <summary>Nothing is held open: the file is read whole.</summary>
        Public Sub Dispose()
        End Sub
    End Class

    ''' <summary>Property names, as in WMI, are matched without regard to case.</summary>
    Public Class PropertyDataCollection
        Inherits KeyedCollection(Of String, PropertyData)
        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub
        Protected Overrides Function GetKeyForItem(ByVal p As PropertyData) As String
            Return p.Name
        End Function
    End Class

    Public Class PropertyData
        Public ReadOnly Name As String
        Public ReadOnly Value As Object
        Friend Sub New(ByVal n As String, ByVal v As Object)
            Name = n : Value = v
        End Sub
    End Class

End Namespace
