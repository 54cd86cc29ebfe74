' Parses a shop report file into two tree views: one for hardware nodes and one for program nodes.
' The file is either plain text in one of several encodings or an Excel workbook read through COM
' automation. decod makes two passes: the first counts rows to scale the progress event, and the
' second feeds every row to section and fill. section finds group header lines and loads that
' group's rows from tblImportGr and tblImportPar, then starts a new pending node t. prov finishes
' each pending node with its icon and defaults, places it in trv or trv1, and releases t.
' TypeOfVersion picks the OleDb adapters for "0" or the SqlClient adapters for "1".
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Text
Imports System.Globalization

Partial Public Class frmImportMag
    Inherits parent
#Region "Declarations Section"
#End Region

#Region "Sub Section"
    ''' <summary>
    ''' Loads the file named by S_fn in the format chosen by Cur_Coding, where sccc6 means an Excel
    ''' workbook. It makes a counting pass, then a parsing pass that calls section and fill for each
    ''' row. Afterwards it flushes the still-pending node and nests the hardware tree by parent
    ''' code. t is shared ByRef with section and prov, so each call sees the node the others created
    ''' or released.
    ''' </summary>
    Private Sub decod(ByRef trv As TreeView, ByVal trv1 As TreeView, ByRef t As MytreeNode, ByRef iml1 As ImageList,
                      ByRef iml2 As ImageList)
        'подгот вля процедуры расчёта индикатора процесса загрузки коллекции из файла магазина
        Dim k_fr, k_fr2 As Integer
        Dim j_fr As Object
        Dim bk_ex As Boolean
        Dim ci2 As CultureInfo
        Dim S_fn1 As String

        Dim myread As StreamReader = Nothing
        S_fn1 = S_fn
        Dim myreadCP As StreamReader = Nothing
        ' This reader is used only to count lines for the progress scale, so it is opened only for
        ' text codings.
        If Cur_Coding <> sccc6 Then myreadCP = New StreamReader(S_fn1)
        j_fr = Nothing
        Dim i_fr As Integer = 0
        Dim S1_fr As String = ""
        Dim S1_fr1 As String = ""
        ' For a workbook, k_fr1 consecutive blank rows mark the end of the data, and a row counts
        ' as blank when its first ikl_fr cells are empty.
        Dim k_fr1 As Integer = 10
        Dim ikl_fr As Integer = 5
        Dim i_fr1 As Integer = 0
        Dim i_fr2 As Integer = 0
        bk_ex = False

        ci2 = System.Threading.Thread.CurrentThread.CurrentCulture

        If Cur_Coding = sccc6 Then

            j_fr = CreateObject("Excel.Application")
            If j_fr Is Nothing Then Exit Sub

            j_fr.Visible = False

            Try
                j_fr.WorkBooks.Open(S_fn1)
            Catch ex As Exception
                Try
                    ' A failed open is retried once under the en-US culture. bk_ex records the
                    ' change so the original culture ci2 is restored after all Excel work is done.
                    System.Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                    bk_ex = True
                    j_fr.WorkBooks.Open(S_fn1)
                Catch ex1 As Exception
                    System.Threading.Thread.CurrentThread.CurrentCulture = ci2
                    j_fr.quit()
                    j_fr = Nothing
                    ' The trees still hold the previous file's nodes: emptied, they compare nothing.
                    trv.Nodes.Clear()
                    trv1.Nodes.Clear()
                    MsgBox(ex1.Message)
                    Exit Sub
                End Try
            End Try

            Try
                j_fr.Sheets(1).select
                Try
                    k_fr = 1
                    ' This pass only counts rows: it concatenates the first five cells of each row
                    ' and tracks the run of blank rows, and cell read errors count as empty.
                    Do
                        S1_fr1 = ""
                        For k_fr2 = 1 To ikl_fr
                            Try
                                S1_fr1 = S1_fr1 + j_fr.ActiveSheet.Cells(k_fr, k_fr2).value
                            Catch ex As Exception
                                S1_fr1 = S1_fr1 + ""
                            End Try
                        Next

                        If S1_fr1 = "" Then
                            i_fr1 = i_fr1 + 1
                        Else
                            i_fr1 = 0
                        End If
                        If i_fr1 >= k_fr1 Then
                            ' The last data row is the current row minus the blank run. For
                            ' example, data in rows 1 to 25 reaches ten blanks at row 35, giving
                            ' i_fr = 35 - 10 = 25.
                            i_fr = k_fr - i_fr1
                            Exit Do
                        End If
                        k_fr = k_fr + 1
                    Loop
                Catch ex As Exception
                End Try

            Catch ex As Exception
            End Try
        End If

        If Cur_Coding <> sccc6 Then
            ' Every line is counted, empty ones included, because the parsing pass advances i_fr3
            ' on each line too, so the ratio reaches 1 at the last line.
            While myreadCP.Peek > -1
                myreadCP.ReadLine()
                i_fr = i_fr + 1
            End While
            myreadCP.Close()
        End If

        ' If Cur_Coding matches none of these cases and is not sccc6, myread stays Nothing.
        Select Case Cur_Coding
            Case sccc1
                myread = New StreamReader(S_fn1, System.Text.Encoding.Default)
            Case sccc2
                myread = New StreamReader(S_fn1, System.Text.Encoding.UTF8)
            Case sccc3
                myread = New StreamReader(S_fn1, System.Text.Encoding.UTF7)
            Case sccc4
                myread = New StreamReader(S_fn1, System.Text.Encoding.ASCII)
            Case sccc5
                myread = New StreamReader(S_fn1, System.Text.Encoding.Unicode)
        End Select

        trv.Nodes.Clear()
        trv1.Nodes.Clear()
        Dim i_fr3 As Integer = 0
        ' StrKodGr is reset per file so no group code carries over from the previously loaded
        ' file.
        StrKodGr = ""
        Dim fl_time As Boolean = False

        If Cur_Coding <> sccc6 Then
            While myread.Peek > -1
                S_r = myread.ReadLine()
                i_fr3 = i_fr3 + 1
                If S_r <> "" Then
                    ' When Rasd1 is "?", section runs only for the first non-empty line, so the
                    ' whole file is treated as a single section. Otherwise every non-empty line is
                    ' offered to section as a possible header.
                    If (Rasd1 <> "?") Or (fl_time = False) Then
                        section(S_r, t, trv, trv1, iml1, iml2)
                        fl_time = True
                    End If
                    fill(S_r, trv, trv1, t, iml1, iml2)
                    'после заполнения коллекции будем поднимать делегата
                    If i_fr > 0 Then
                        RaiseEvent SetPgr1(Math.Round(i_fr3 / i_fr * 100 / 2, 0) + 10)
                    End If
                End If
            End While
        End If

        If Cur_Coding = sccc6 Then
            Try
                k_fr = 1
                Do
                    k_fr2 = 1
                    S1_fr = ""
                    i_fr2 = 0
                    S_r = ""
                    ' Cells are read left to right until five empty cells occur in a row, so a row
                    ' may contain gaps of up to four empty cells.
                    Do
                        Try
                            S1_fr = j_fr.ActiveSheet.Cells(k_fr, k_fr2).value
                        Catch ex As Exception
                            S1_fr = ""
                        End Try
                        If S1_fr = "" Then
                            i_fr2 = i_fr2 + 1
                        Else
                            i_fr2 = 0
                        End If
                        ' Each cell is followed by a space. For example, cells "A", empty, "B"
                        ' then five empties produce "A  B" followed by six more spaces.
                        S_r = S_r + S1_fr + " "
                        k_fr2 = k_fr2 + 1
                    Loop While i_fr2 < ikl_fr
                    ' Trim is needed here because S_r always holds separator spaces, even for a
                    ' row with no values.
                    If Trim(S_r) = "" Then
                        i_fr1 = i_fr1 + 1
                    Else
                        i_fr1 = 0
                    End If
                    i_fr3 = i_fr3 + 1
                    If S_r <> "" Then
                        If (Rasd1 <> "?") Or (fl_time = False) Then
                            section(S_r, t, trv, trv1, iml1, iml2)
                            fl_time = True
                        End If
                        fill(S_r, trv, trv1, t, iml1, iml2)
                        'после заполнения коллекции будем поднимать делегата
                        If i_fr > 0 Then
                            RaiseEvent SetPgr1(Math.Round(i_fr3 / i_fr * 100 / 2, 0) + 10)
                        End If
                    End If
                    ' The parsing pass ends on the same ten-blank-row rule used by the counting
                    ' pass.
                    If i_fr1 >= k_fr1 Then
                        i_fr = k_fr - i_fr1
                        Exit Do
                    End If
                    k_fr = k_fr + 1
                Loop
            Catch ex As Exception

            End Try

            ' Excel is quit here even if reading failed, because the exceptions above are
            ' swallowed before this point.
            j_fr.quit()
            j_fr = Nothing
        End If

        If bk_ex Then System.Threading.Thread.CurrentThread.CurrentCulture = ci2
        ' No later header completes the node still pending at the end of the file, so it is added to a tree here.
        If Not t Is Nothing Then
            prov(trv, trv1, t, iml1, iml2)
        End If

        If Cur_Coding <> sccc6 Then myread.Close()
        ' Only the hardware tree trv is rearranged into a hierarchy; program nodes in trv1 stay
        ' flat.
        If trv.GetNodeCount(False) > 0 Then setup_tree(trv)
    End Sub

    ''' <summary>
    ''' Treats s1 as a group header when it begins with Rasd1. The whole line, not the text after
    ''' the marker, is looked up as fldGr for the current StrKodCfk. On a match, the previous node
    ''' is flushed, the group's parameter rows are loaded in group and parameter order, Arr is sized
    ''' to that row count, and a fresh t is created. All exceptions are swallowed.
    ''' </summary>
    Private Sub section(ByVal s1 As String, ByRef t As MytreeNode, ByRef trv As TreeView, ByRef trv1 As TreeView,
                        ByRef iml1 As ImageList, ByRef iml2 As ImageList)
        Try
            If (s1.IndexOf(Rasd1) = 0) Or (Rasd1 = "?") Then
                ' In "?" mode the group named "?" is looked up, whatever text the line holds.
                If Rasd1 = "?" Then s1 = "?"
                Try
                    ds.Tables("tblImportGr").Rows.Clear()
                Catch ex As Exception
                End Try
                Try
                    ds.Tables("tblImportPar").Rows.Clear()
                Catch ex As Exception
                End Try
                If TypeOfVersion = "0" Then
                    ' OleDb binds ? markers by position, so parameters must be added in the order
                    ' the markers appear; the "@" names are not used for matching.
                    daImportGr.SelectCommand.CommandText = " select * from tblImportGr where fldGr=? and fldKodCfk=? "
                    daImportGr.SelectCommand.Parameters.Clear()
                    daImportGr.SelectCommand.Parameters.AddWithValue("@fldGr", s1)
                    daImportGr.SelectCommand.Parameters.AddWithValue("@fldKodCfk", If(StrKodCfk, ""))
                    daImportGr.Fill(ds, "tblImportGr")
                End If
                If TypeOfVersion = "1" Then
                    daSQLImportGr.SelectCommand.CommandText = " select * from tblImportGr where fldGr=@fldGr" +
                                                              " and fldKodCfk=@fldKodCfk "
                    daSQLImportGr.SelectCommand.Parameters.Clear()
                    daSQLImportGr.SelectCommand.Parameters.AddWithValue("@fldGr", s1)
                    daSQLImportGr.SelectCommand.Parameters.AddWithValue("@fldKodCfk", If(StrKodCfk, ""))
                    daSQLImportGr.Fill(ds, "tblImportGr")
                End If
                If ds.Tables("tblImportGr").Rows.Count > 0 Then
                    Name_Section = ds.Tables("tblImportGr").Rows(0).Item("fldGr")
                    StrKodGr = ""
                    ' The node collected under the previous header must be placed in a tree before
                    ' t is replaced.
                    If Not t Is Nothing Then prov(trv, trv1, t, iml1, iml2)
                    Try
                        If TypeOfVersion = "0" Then
                            daImportPar.SelectCommand.CommandText = " SELECT tblImportPar.* from tblImportPar, " +
                                                                    "tblImportGr where tblImportGr.fldKodCfk=?" +
                                                                    " and tblImportPar.fldKodGr=tblImportGr.fldKodGr" _
                                                                    + " and tblImportGr.fldGr=?" +
                                                                    "  order by tblImportPar.fldKodGr, " +
                                                                    "tblImportPar.fldKodPar "
                            daImportPar.SelectCommand.Parameters.Clear()
                            daImportPar.SelectCommand.Parameters.AddWithValue("@fldKodCfk", If(StrKodCfk, ""))
                            daImportPar.SelectCommand.Parameters.AddWithValue("@fldGr", If(Name_Section, ""))
                            daImportPar.Fill(ds, "tblImportPar")
                        End If
                        If TypeOfVersion = "1" Then
                            daSQLImportPar.SelectCommand.CommandText = " SELECT tblImportPar.* from tblImportPar, " +
                                                                    "tblImportGr where tblImportGr.fldKodCfk=@fldKodCfk" +
                                                                    " and tblImportPar.fldKodGr=tblImportGr.fldKodGr" _
                                                                    + " and tblImportGr.fldGr=@fldGr" +
                                                                    "  order by tblImportPar.fldKodGr, " +
                                                                    "tblImportPar.fldKodPar "
                            daSQLImportPar.SelectCommand.Parameters.Clear()
                            daSQLImportPar.SelectCommand.Parameters.AddWithValue("@fldKodCfk", If(StrKodCfk, ""))
                            daSQLImportPar.SelectCommand.Parameters.AddWithValue("@fldGr", If(Name_Section, ""))
                            daSQLImportPar.Fill(ds, "tblImportPar")
                        End If
                        Try
                            ' This Try absorbs the exception Array.Clear throws when Arr is still
                            ' Nothing or shorter than k_Arr.
                            Array.Clear(Arr, 0, k_Arr)
                        Catch ex As Exception
                        End Try
                        k_Arr = ds.Tables("tblImportPar").Rows.Count
                        ' With zero parameter rows this declares Arr(-1), an empty array, rather
                        ' than failing.
                        ReDim Arr(k_Arr - 1)
                        cur_Arr = 0
                        t = New MytreeNode
                    Catch ex As Exception
                    End Try

                Else
                    ' When a header-like line matches no group, the pending node is still flushed,
                    ' and clearing Name_Section marks that no known section is open.
                    If Not t Is Nothing Then prov(trv, trv1, t, iml1, iml2)
                    Name_Section = ""
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Completes the pending node t from its group row, found by t.KodGr in tblImportGr. It loads
    ''' the group icon into iml1 for hardware or iml2 for programs, records the parent code, fills
    ''' placeholder fields with defaults, and adds the node to trv or trv1. If the group is not
    ''' found or anything fails, the node is silently dropped.
    ''' </summary>
    Private Sub prov(ByRef trv As TreeView, ByRef trv1 As TreeView, ByRef t As MytreeNode, ByRef iml1 As ImageList,
                     ByVal iml2 As ImageList)
        Dim b() As Byte
        Dim mstr As MemoryStream

        Try
            Try
                ds.Tables("tblImportGr1").Rows.Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then
                daImportGr1.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr=? "
                daImportGr1.SelectCommand.Parameters.Clear()
                daImportGr1.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(t.KodGr, ""))
                daImportGr1.Fill(ds, "tblImportGr1")
            End If
            If TypeOfVersion = "1" Then
                daSQLImportGr1.SelectCommand.CommandText = "select * from tblImportGr where fldKodGr=@fldKodGr "
                daSQLImportGr1.SelectCommand.Parameters.Clear()
                daSQLImportGr1.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(t.KodGr, ""))
                daSQLImportGr1.Fill(ds, "tblImportGr1")
            End If
            If ds.Tables("tblImportGr1").Rows.Count > 0 Then
                ReDim b(1500)
                ' The icon bytes are kept in t.image as well, while a decoded copy goes into the
                ' image list.
                b = ds.Tables("tblImportGr1").Rows(0).Item("fldIcoGr")
                mstr = New MemoryStream(b)
                t.Pgr = CBool(ds.Tables("tblImportGr1").Rows(0).Item("fldPgr"))
                If t.Pgr = False Then
                    ' Each node adds its own image, so its index is the last position in the list
                    ' at that moment.
                    iml1.Images.Add(Image.FromStream(mstr))
                    t.SelectedImageIndex = iml1.Images.Count - 1
                    t.ImageIndex = iml1.Images.Count - 1
                Else
                    iml2.Images.Add(Image.FromStream(mstr))
                    t.SelectedImageIndex = iml2.Images.Count - 1
                    t.ImageIndex = iml2.Images.Count - 1
                End If
                t.image = b

                ' KodGr1 is the parent group code that setup_tree1 later matches against another
                ' node's KodGr.
                t.KodGr1 = ds.Tables("tblImportGr1").Rows(0).Item("fldKodGr1")
                prov1(t)

                t.Checked = True
                If t.Pgr = False Then
                    t.Text = t.NameType + " ( " + t.NameModel + " )"
                    trv.Nodes.Add(t)
                Else
                    t.Text = t.NameProg
                    trv1.Nodes.Add(t)

                End If
            End If
        Catch ex As Exception
        End Try
        ' Because t is ByRef, this clears the caller's variable as well, so decod and section see
        ' no pending node afterwards, whether or not it was added.
        t = Nothing
    End Sub

    ''' <summary>
    ''' Runs prov2 on each of the ten text fields of t, each paired with its type code s_Tip1 to
    ''' s_Tip10.
    ''' </summary>
    Private Sub prov1(ByRef t As MytreeNode)
        prov2(t.NameType, s_Tip1, t)
        prov2(t.NameModel, s_Tip2, t)
        prov2(t.SerNom, s_Tip3, t)
        prov2(t.NameCorp, s_Tip4, t)
        prov2(t.Note, s_Tip5, t)
        prov2(t.NameProg, s_Tip6, t)
        prov2(t.Corp, s_Tip7, t)
        prov2(t.Key, s_Tip8, t)
        prov2(t.NoteProg, s_Tip9, t)
        prov2(t.DateSetup, s_Tip10, t)
    End Sub

    ''' <summary>
    ''' If s holds the s_Not placeholder, it is replaced with the trimmed fldDefault stored for this
    ''' group and type code. A blank default leaves the placeholder unchanged. When s is a property
    ''' passed ByRef, VB copies it in and writes the result back after the call, so the change still
    ''' reaches t.
    ''' </summary>
    Private Sub prov2(ByRef s As String, ByVal s2 As String, ByRef t As MytreeNode)
        If s = s_Not Then
            Try
                ds.Tables("tblImportPar1").Rows.Clear()
            Catch ex As Exception
            End Try
            If TypeOfVersion = "0" Then
                daImportPar1.SelectCommand.CommandText = "select * from tblImportPar where fldKodGr=? and fldTip=? "
                daImportPar1.SelectCommand.Parameters.Clear()
                daImportPar1.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(t.KodGr, ""))
                daImportPar1.SelectCommand.Parameters.AddWithValue("@fldTip", If(s2, ""))
                daImportPar1.Fill(ds, "tblImportPar1")

            End If
            If TypeOfVersion = "1" Then
                daSQLImportPar1.SelectCommand.CommandText = "select * from tblImportPar where fldKodGr=@fldKodGr" +
                                                            " and fldTip=@fldTip "
                daSQLImportPar1.SelectCommand.Parameters.Clear()
                daSQLImportPar1.SelectCommand.Parameters.AddWithValue("@fldKodGr", If(t.KodGr, ""))
                daSQLImportPar1.SelectCommand.Parameters.AddWithValue("@fldTip", If(s2, ""))
                daSQLImportPar1.Fill(ds, "tblImportPar1")

            End If


            If ds.Tables("tblImportPar1").Rows.Count > 0 Then
                If Trim(ds.Tables("tblImportPar1").Rows(0).Item("fldDefault")) <> "" Then
                    s = Trim(ds.Tables("tblImportPar1").Rows(0).Item("fldDefault"))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the root nodes of trv and lets setup_tree1 pull each node's children under it. The
    ''' root count is recomputed on each step because moved nodes leave the root level.
    ''' </summary>
    Private Sub setup_tree(ByRef trv As TreeView)
        Dim k As Integer = trv.GetNodeCount(False) - 1
        ij = 0
        While ij <= k
            Dim tn As MytreeNode
            tn = CType(trv.Nodes(ij), MytreeNode)
            setup_tree1(tn, trv)
            k = trv.GetNodeCount(False) - 1
            ' Resuming from tn's current index skips correctly even after nodes before tn were
            ' moved away and the indexes shifted down.
            ij = tn.Index + 1
        End While
    End Sub

    ''' <summary>
    ''' Moves every root node whose KodGr1 equals tt.KodGr under tt, then recurses so each moved
    ''' node collects its own children. For example, roots A (KodGr 1), B (KodGr1 1, KodGr 2) and C
    ''' (KodGr1 2) end up as A &gt; B &gt; C. Nodes whose parent code matches nothing stay at the
    ''' root.
    ''' </summary>
    Private Sub setup_tree1(ByRef tt As MytreeNode, ByRef trv As TreeView)
        Dim i As Integer
        Dim k As Integer = trv.GetNodeCount(False) - 1
        i = 0
        While i <= k
            Dim t As MytreeNode
            t = CType(trv.Nodes(i), MytreeNode)
            If tt.KodGr = t.KodGr1 Then
                t.Remove()
                tt.Nodes.Add(t)
                setup_tree1(t, trv)
                ' After a move the root indexes shift, so the scan restarts from index 0.
                i = -1
            End If
            k = trv.GetNodeCount(False) - 1
            i = i + 1
        End While
    End Sub

#End Region

End Class
