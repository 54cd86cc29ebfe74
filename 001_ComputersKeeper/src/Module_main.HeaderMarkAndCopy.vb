' Marks one ListView column header with a leading asterisk and strips the asterisk from every
' other header. The two copy routines mirror a relative path f from Cur_Dir into
' App_Dir\Manufacturer\Product\f. CopyFolder copies a folder's top-level files, and CopyFile
' copies one file.
Imports System.IO
Partial Module Module_main
    'البيانات العامة
    'اظهار العمود الحالى
    Public Sub Mset_header(ByVal i As Integer, ByRef l As ListView)
        Dim h As ColumnHeader
        For Each h In l.Columns
            If h.Index <> i Then
                ' Substring(0, 1) throws when a header's text is empty.
                If h.Text.Substring(0, 1) = "*" Then
                    h.Text = h.Text.Substring(1)
                End If
            Else
                ' An already marked column is skipped so it never becomes "**".
                If h.Text.Substring(0, 1) = "*" Then
                    Continue For
                End If
                h.Text = "*" & h.Text
            End If
        Next
    End Sub
    'نسخ المجلد
    Public Sub CopyFolder(ByVal f As String)
        Dim ds As String
        Dim sf As String
        ds = Path.Combine(App_Dir, Manufacturer)
        ds = Path.Combine(ds, Product)
        ds = Path.Combine(ds, f)
        sf = Path.Combine(Cur_Dir, f)
        ' A missing source folder is silently ignored, and no target folder is created.
        If Directory.Exists(sf) = True Then
            If Not Directory.Exists(ds) Then
                Directory.CreateDirectory(ds)
            End If
            Dim us As String
            For Each us In Directory.GetFiles(sf)
                ' File.Copy overwrites a file that already exists in the target
                ' folder; only top-level files are copied, and subfolders are skipped.
                File.Copy(Path.Combine(sf, Path.GetFileName(us)), Path.Combine(ds, Path.GetFileName(us)), True)
            Next
        End If
    End Sub
    'نسخ الملف

    Public Sub CopyFile(ByVal f As String)
        Dim ds As String
        Dim sf As String
        ds = Path.Combine(App_Dir, Manufacturer)
        ds = Path.Combine(ds, Product)
        ds = Path.Combine(ds, f)
        sf = Path.Combine(Cur_Dir, f)
        If File.Exists(sf) = True Then
            ' This creates any missing parent folders of the target, because f may include
            ' subfolders; it does nothing when they already exist.
            Directory.CreateDirectory(Path.GetDirectoryName(ds))
            File.Copy(sf, ds, True)
        End If
    End Sub

End Module
