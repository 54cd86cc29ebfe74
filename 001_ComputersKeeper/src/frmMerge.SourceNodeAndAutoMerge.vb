' Runs the merge form's source list and automatic merge schedule. mFiles tree nodes hold each
' source's connection fields, filled from a DataRow. The checkbox, spinner and time box handlers
' save the schedule to settings as the user edits it. Timer1_Tick compares that schedule with a
' saved timestamp and calls merge() when a merge is due. Closing the form aborts ThreadMerge if it
' exists.
Option Explicit On
Imports System.Xml, System.Data
Imports System.Data.SqlClient, System.Drawing
Imports System.Management, System.Threading
Partial Public Class frmMerge
    Inherits parent

    Public Delegate Sub ComplEventHandler(ByVal a As Boolean)
    Public Delegate Sub JHandler(ByVal a As Boolean)
    Public Delegate Sub MessageEventHandler(ByVal drMerge As System.Data.DataRow)
    Public Delegate Sub MessageHandler(ByVal drMerge As System.Data.DataRow)
    Public Delegate Sub PgrHandler(ByVal z As Integer)
    Public Delegate Sub SetPgrEventHandler(ByVal z As Integer)

    ''' <summary>
    ''' A tree node for one merge source; setP copies the source's file path, SQL server, login,
    ''' database and NT flag from a DataRow.
    ''' </summary>
    Public Class mFiles
        Inherits TreeNode
        Public Patch As String = ""
        Public NameSQL As String = ""
        Public NameUser As String = ""
        Public Pass As String = ""
        Public DataBase As String = ""
        Public NT As Boolean = False
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub setP(ByVal dr As DataRow)
            Patch = loadText(dr, "fldPatch")
            NameSQL = loadText(dr, "fldNameSQL")
            NameUser = loadText(dr, "fldNameUser")
            Pass = loadText(dr, "fldPass")
            DataBase = loadText(dr, "fldDataBase")
            ' CBool throws if the field text is neither a Boolean nor a numeric string.
            NT = CBool(loadText(dr, "fldNT"))
            ' With no file path, the node shows the server and database; otherwise it shows the
            ' path. Tag keeps the fldKodFiles key for later lookup.
            If Patch = EmptyString Then
                Text = "SQL Сервер: " + NameSQL.Trim + " - База: " + DataBase.Trim
            Else
                Text = Patch
            End If
            Tag = dr("fldKodFiles")
            Checked = CBool(dr("fldChecked"))
        End Sub
    End Class
    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick
        ' A new comparer is assigned on each click, so the list re-sorts by the clicked column.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)
        Mset_header(e.Column, CType(sender, Windows.Forms.ListView))
    End Sub
    Private Sub frmMerge_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Aborting the thread stops a merge still running in the background when the form closes.
        If ThreadMerge IsNot Nothing Then ThreadMerge.Abort()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim MyNewChild As New frmShowMerge
        MyNewChild.MdiParent = Me.ParentForm
        MyNewChild.Show()
    End Sub
    Private Sub tTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tTime.Leave
        Dim d As Date
        Try
            ' CDate throws on text that is not a valid time, so the setting is saved only for a
            ' valid value; otherwise the box reverts and keeps focus.
            d = CDate(Today.ToShortDateString + " " + tTime.Text.Trim)
            SaveSetting(MyName, MySection, name92, tTime.Text.Trim)
        Catch ex As Exception
            MsgBox("Введите время в формате Часы:Минуты:Секунды.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Время определено не верно ...")
            tTime.Undo()
            tTime.Select()
        End Try
    End Sub

    Private Sub cAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cAuto.CheckedChanged
        SaveSetting(MyName, MySection, name89, cAuto.Checked.ToString)
    End Sub
    Private Sub cTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cTime.CheckedChanged
        SaveSetting(MyName, MySection, name91, cTime.Checked.ToString)
    End Sub
    Private Sub Up_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Up.SelectedItemChanged
        SaveSetting(MyName, MySection, name90, CStr(Up.SelectedItem))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Worked case: saved timestamp 10:00 and Up set to 2 make the merge due at 12:00 or later.
        ' If cTime is checked, the current time of day must also be strictly later than tTime.
        If Button5.Enabled And cAuto.Checked Then
            Dim s As String = GetSetting(MyName, MySection, name93, "")
            If s <> "" Then
                Dim d1 As DateTime
                Try
                    If CDate(s).AddHours(CDbl(Up.SelectedItem)).CompareTo(Now) <= 0 Then

                        If cTime.Checked Then
                            Try
                                d1 = CDate(CStr(Today) + " " + tTime.Text.Trim)
                            Catch ex As Exception
                                ' An unparsable tTime falls back to 00:00:30, so the time-of-day
                                ' condition still applies.
                                d1 = CDate(CStr(Today) + " 00:00:30")
                            End Try
                            If Now.TimeOfDay.CompareTo(d1.TimeOfDay) >= 1 Then
                                merge()
                            End If
                        Else
                            merge()
                        End If


                    End If

                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Shown modally with this form as owner, so this form waits until the dialog closes.
        Dim mdl As New frmMakeData
        mdl.ShowDialog(Me)
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        show_html(instr_fileMerge)
    End Sub

End Class
