' Runs one import form's list-view command, its auto-import timer and the launch of the import
' worker thread. The command queries tblImportMag for the selected item's code through an OLE DB
' adapter or a SQL adapter, depending on whether TypeOfVersion is "0" or "1", and opens a detail
' dialog when related rows exist. The timer compares the last saved import time with the chosen
' hour interval and can also wait for a set time of day before it calls stImp. stImp disables the
' start controls and then starts job on a new thread.
Imports System.Data.OleDb
Imports System.Management
Imports System.Threading

Partial Public Class frmImportMag
    Inherits parent

#Region " Windows Form Designer generated code "
#End Region

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If lsv1.SelectedItems.Count > 0 Then
            ' Clearing first stops Fill from adding rows to those left by an earlier selection,
            ' because only row 0 is read below.
            ds.Tables("tblImportMag").Rows.Clear()
            If TypeOfVersion = "0" Then
                ' Doubling quotes keeps a tag such as O'K inside the SQL literal as O''K.
                Me.da.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                Me.da.Fill(ds, "tblImportMag")
            End If
            If TypeOfVersion = "1" Then
                Me.daSQL.SelectCommand.CommandText = "select * from tblImportMag where fldKodImportMag='" + Replace(CStr(lsv1.SelectedItems(0).Tag), "'", "''") + "' "
                Me.daSQL.Fill(ds, "tblImportMag")
            End If
            If ds.Tables("tblImportMag").Rows.Count > 0 Then
                Dim r As DataRow = ds.Tables("tblImportMag").Rows(0)
                ' A non-empty result from tblCommand1 is taken to mean that device or program rows
                ' exist for this code.
                If tblCommand1("select * from tblImportDevProg where fldKodImportMag='" + Replace(CType(r("fldKodImportMag"), String), "'", "''") + "' ") <> "" Then
                    StrKodImportMag = CType(r("fldKodImportMag"), String)
                    Dim ff As New frmShowDevProg
                    ff.ShowDialog(Me)
                Else
                    MsgBox("Данных нет.", 64, "Внимание ...")
                End If
            Else
                MsgBox("Данных нет.", 64, "Внимание ...")
            End If
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' stImp disables Button1, so a running import stops further automatic starts.
        If Me.Button1.Enabled And cAuto.Checked Then


            Dim tt As String
            ' An empty setting means no import time is stored, so nothing is scheduled yet.
            tt = GetSetting(MyName, MySection, name112, "")
            If tt = "" Then
                Exit Sub
            End If

            Try


                ' If the stored time is 08:00 and the selected value is 6, the import is due from
                ' 14:00. Bad dates or numbers fall to the empty Catch, and this tick does nothing.
                If CType(tt, DateTime).AddHours(CDbl(Up.SelectedItem)) <= Now Then
                    Dim TimeAuto As DateTime
                    If cTime.Checked Then

                        Try
                            ' Text that won't parse as a time falls back to 00:30 past midnight.
                            TimeAuto = CType((Today + " " + tTime.Text.Trim), DateTime)
                        Catch ex As Exception
                            TimeAuto = CType((Today + " 00:00:30"), DateTime)
                        End Try

                        ' CompareTo returns 0 or less until the target is passed, so with a 12:00
                        ' target the import starts only after 12:00.
                        If Now.TimeOfDay.CompareTo(TimeAuto.TimeOfDay) < 1 Then
                        Else
                            stImp()
                        End If

                    Else
                        stImp()
                    End If

                End If

            Catch ex As Exception

            End Try
        End If
    End Sub
    Private Sub stImp()
        ' Needs at least one comparison mode, at least one import kind, and then at least one
        ' action flag.
        If (PComparePlace Or PComparePeople) AndAlso (PDeviceImport Or PProgImport) Then
            If PDeviceNotFoundAdd Or PDeviceNotFoundMag Or PDeviceNotDelete Or PDeviceNotMag Or PProgNotFoundAdd Or PProgNotFoundMag Or PProgNotDelete Or PProgNotMag Then

                pgr1.Value = 0
                pgr2.Value = 0
                Button1.Enabled = False
                MenuItem1.Enabled = False
                MenuItem2.Enabled = False
                Button2.Enabled = True

                ' Reset before the thread starts so the new run does not see an earlier end flag.
                End_Import = False
                ThreadImport = New System.Threading.Thread(New ThreadStart(AddressOf job))
                ThreadImport.Start()

            End If
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        show_html(instr_fileOper)
    End Sub

    ''' <summary>
    ''' These delegate types take either nothing, an integer progress value, or the message and
    ''' tree-view arguments.
    ''' </summary>
    Public Delegate Sub CompleteEventHandler()
    Public Delegate Sub JHandler()
    Public Delegate Sub JPgr1Handler(ByVal k As Integer)
    Public Delegate Sub JPgr2Handler(ByVal k As Integer)
    Public Delegate Sub JSayHandler(ByVal kod As String, ByVal kodPlace As String, ByVal kodPeople As String, ByVal Pmess As String, ByVal mess As String, ByVal fldDo As Boolean, ByVal trv2Dev As System.Windows.Forms.TreeView, ByVal trv3Dev As System.Windows.Forms.TreeView, ByVal trv2Prog As System.Windows.Forms.TreeView, ByVal trv3Prog As System.Windows.Forms.TreeView)
    Public Delegate Sub SayEventHandler(ByVal kod As String, ByVal kodPlace As String, ByVal kodPeople As String, ByVal Pmess As String, ByVal mess As String, ByVal fldDo As Boolean, ByVal trv2Dev As System.Windows.Forms.TreeView, ByVal trv3Dev As System.Windows.Forms.TreeView, ByVal trv2Prog As System.Windows.Forms.TreeView, ByVal trv3Prog As System.Windows.Forms.TreeView)
    Public Delegate Sub SetPgr1EventHandler(ByVal k As Integer)
    Public Delegate Sub SetPgr2EventHandler(ByVal k As Integer)
End Class
