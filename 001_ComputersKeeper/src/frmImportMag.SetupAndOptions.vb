' Sets up the import form and keeps its options in step with stored settings. init_comp wires the
' worker events to their handlers, builds the event log list view, and restores each option
' checkbox, the hour interval and the time text from settings. It then creates the adapters,
' command builders and dataset tables that the class shares, for either OleDb or SqlClient as
' TypeOfVersion selects. The checkbox, spinner and time handlers keep the P* fields and the stored
' settings in step after each user change. Button1_Click checks the chosen options and starts job
' on ThreadImport, and J1Handler later undoes its UI locking.
Imports System.Threading


Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Partial Public Class frmImportMag
    Inherits Computers_Keeper.parent

    ''' <summary>
    ''' Restores the idle UI state that Button1_Click changes before it starts the import thread.
    ''' Both progress bars go back to zero, End_Import is set, Start and the menus are enabled
    ''' again, and Button2 is disabled.
    ''' </summary>
    Public Sub J1Handler()
        pgr1.Value = 0
        pgr2.Value = 0
        End_Import = True
        Button1.Enabled = True
        Button2.Enabled = False
        MenuItem1.Enabled = True
        MenuItem2.Enabled = True
    End Sub
    ''' <summary>
    ''' Passes all its arguments through to add_Mag without changing them, so the parameter order
    ''' must stay the same as add_Mag's.
    ''' </summary>
    Public Sub J2Handler(ByVal kod As String _
      , ByVal kodPlace As String _
      , ByVal kodPeople As String _
      , ByVal Pmess As String _
      , ByVal mess As String _
      , ByVal fldDo As Boolean _
      , ByVal trv2Dev As TreeView _
      , ByVal trv3Dev As TreeView _
      , ByVal trv2Prog As TreeView _
      , ByVal trv3Prog As TreeView)
        add_Mag(kod, kodPlace, kodPeople, Pmess, mess, fldDo, trv2Dev, trv3Dev, trv2Prog, trv3Prog)
    End Sub
    ''' <summary>
    ''' k is the new position of pgr1, and pgr2 moves forward by the same step (k minus the old pgr1
    ''' value), capped at its Maximum. Example: pgr1=3, k=5, pgr2=10, pgr2.Maximum=12 gives 10+2=12,
    ''' which is allowed, so pgr2 becomes 12. With pgr2.Maximum=11 it would be capped at 11.
    ''' </summary>
    Public Sub J3Handler(ByVal k As Integer)
        ' pgr2 only changes for a positive k. A zero k changes pgr1 alone, so pgr1 can be reset
        ' without moving the overall bar.
        If k > 0 Then
            If pgr2.Value < pgr2.Maximum Then
                ' Only the upper bound is clamped. If k is below the current pgr1 value, the step
                ' is negative and pgr2 moves back.
                If pgr2.Value + (k - pgr1.Value) <= pgr2.Maximum Then
                    pgr2.Value = pgr2.Value + (k - pgr1.Value)
                Else
                    pgr2.Value = pgr2.Maximum
                End If
            End If
        End If
        ' pgr1 is clamped to its Maximum in the same way. Its lower bound is not checked.
        If k <= pgr1.Maximum Then
            pgr1.Value = k
        Else
            pgr1.Value = pgr1.Maximum
        End If
    End Sub
    ''' <summary>
    ''' Sets the total range of the overall bar. If this is below the current Value, the ProgressBar
    ''' lowers Value to the new Maximum.
    ''' </summary>
    Public Sub J4Handler(ByVal k As Integer)
        pgr2.Maximum = k
    End Sub
    ''' <summary>
    ''' Runs once to set up the form. Event wiring, list view layout, settings restore and data
    ''' adapter creation all happen here, and the timer is only turned on at the end, after all of
    ''' these are ready.
    ''' </summary>
    Private Sub init_comp()

        ' These four events are routed to the job* handlers, not straight to the J* methods above.
        AddHandler Complete, AddressOf jobHandler
        AddHandler Say, AddressOf jobSayHandler
        AddHandler SetPgr1, AddressOf jobPgr1Handler
        AddHandler SetPgr2, AddressOf jobPgr2Handler
        Button2.Enabled = False
        ' The images go into iml in order, so p1..p8 become image indices 0..7. Anything that
        ' picks a log icon by index depends on this order.
        iml.Images.Add(p1.Image)
        iml.Images.Add(p2.Image)
        iml.Images.Add(p3.Image)
        iml.Images.Add(p4.Image)
        iml.Images.Add(p5.Image)
        iml.Images.Add(p6.Image)
        iml.Images.Add(p7.Image)
        iml.Images.Add(p8.Image)
        lsv1.SmallImageList = iml
        ' The details view has six columns, in this order: date/time, user, operator,
        ' workplace/employee, event, extra. Log rows must supply their subitems in the same order.
        lsv1.View = View.Details
        lsv1.Columns.Add("Дата, время", 130, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 180, HorizontalAlignment.Left)
        lsv1.Columns.Add("Рабочее место/Сотрудник", 400, HorizontalAlignment.Left)
        lsv1.Columns.Add("Событие", 300, HorizontalAlignment.Left)
        lsv1.Columns.Add("Дополнительно", 120, HorizontalAlignment.Left)
        ' Each call pairs a settings key with the P* field and the checkbox for that option. The
        ' key used for a checkbox must match the one its CheckedChanged handler saves, for example
        ' name98 with CheckBox15.
        set_check(name94, PComparePlace, CheckBox1)
        set_check(name95, PComparePeople, CheckBox2)
        set_check(name96, PDeviceImport, CheckBox3)
        set_check(name97, PDeviceNotFoundAdd, CheckBox4)
        set_check(name98, PDeviceNotFoundMag, CheckBox15)
        set_check(name99, PDeviceNotDelete, CheckBox5)
        set_check(name100, PDeviceNotMag, CheckBox16)
        set_check(name101, PProgImport, CheckBox8)
        set_check(name102, PProgNotFoundAdd, CheckBox9)
        set_check(name103, PProgNotFoundMag, CheckBox7)
        set_check(name104, PProgNotDelete, CheckBox17)
        set_check(name105, PProgNotMag, CheckBox6)
        set_check(name106, PCompareAuto, cAuto)
        set_check(name108, PCompareTime, cTime)

        Dim k As Integer
        ' The hour spinner lists 0 to 24 first, then whole days from 48 (2×24) up to 2160 (90×24).
        ' That is 25 + 89 = 114 entries.
        For k = 0 To 24
            Up.Items.Add(k)
        Next
        For k = 2 To 90
            Up.Items.Add(k * 24)
        Next
        Dim m As String
        ' Restores the hour interval. A stored value that cannot be converted to an integer is
        ' replaced by 0, and 0 is written back to the settings.
        m = GetSetting(MyName, MySection, name107, "")
        If Not m = "" Then
            Try
                PCompareHour = CInt(m)
                Dim i As Integer
                For i = 0 To Up.Items.Count - 1
                    ' This compares the Integer item with the stored String, so "48" matches the
                    ' item 48. If the stored number is not in the list, no entry is selected, but
                    ' PCompareHour still keeps the number.
                    If Up.Items(i) = m Then
                        ' Changing SelectedIndex raises Up_SelectedItemChanged, which saves the
                        ' same value again.
                        Up.SelectedIndex = i
                        Exit For
                    End If
                Next
            Catch ex As Exception
                Up.SelectedIndex = 0
                PCompareHour = 0
                SaveSetting(MyName, MySection, name107, CStr(PCompareHour))
            End Try
        Else
            Up.SelectedIndex = 0
            PCompareHour = 0
            SaveSetting(MyName, MySection, name107, CStr(PCompareHour))
        End If

        ' Sets the default first, so tTime already shows 30 seconds if the stored time is missing
        ' or invalid.
        tTime.Text = "00:00:30"

        m = GetSetting(MyName, MySection, name109, "")
        If Not m = "" Then
            Try
                Dim tmp As Date
                ' The stored time is checked by joining it to today's date and converting the
                ' result with CDate. Only text that forms a valid time gets past this line. tmp is
                ' not used after that.
                tmp = CDate(Today.ToShortDateString & " " & m)
                tTime.Text = CStr(m)
                PCompareTTime = m
            Catch ex As Exception
                PCompareTTime = "00:00:30"
                SaveSetting(MyName, MySection, name109, PCompareTTime)
            End Try
        Else
            PCompareTTime = "00:00:30"
            SaveSetting(MyName, MySection, name109, PCompareTTime)
        End If


        ' TypeOfVersion "0" uses OleDb with connection c, and "1" uses SqlClient with cSQL. For
        ' any other value no adapters are created. Both branches build the same set of dataset
        ' tables under the same names.
        If TypeOfVersion = "0" Then
            c = New System.Data.OleDb.OleDbConnection(S_Con)

            ' Each query filters on the key 'xxx', so Fill mostly loads the table's column layout
            ' and few or no rows. The command builder then creates the insert, update and delete
            ' commands from the select.
            da = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportMag where fldKodImportMag='xxx' ", c)
            cm = New System.Data.OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblImportMag")

            da1 = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", c)
            cm1 = New System.Data.OleDb.OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblImportDevProg")


            ' The people and place adapters are only created here, not filled. They keep only rows
            ' whose fldNFileI differs from EmptyString and whose fldE is true. They are sorted by
            ' firm, shop, site, then name.
            daPeople = New System.Data.OleDb.OleDbDataAdapter("select tblSprPeople.*, tblSprFirm.*, tblSprShop.*, tblSite.* from tblSprPeople, tblSprFirm, tblSprShop, tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and tblSprPeople.fldNFileI<>'" & EmptyString & "' and tblSprPeople.fldE=true order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPeople.fldFio ", c)
            cmPeople = New System.Data.OleDb.OleDbCommandBuilder(daPeople)

            daPlace = New System.Data.OleDb.OleDbDataAdapter("select tblSprPlace.*, tblSprFirm.*, tblSprShop.*, tblSite.* from tblSprPlace, tblSprFirm, tblSprShop, tblSite where tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPlace.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite and tblSprPlace.fldNFileI<>'" & EmptyString & "' and tblSprPlace.fldE=true order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPlace.fldName ", c)
            cmPlace = New System.Data.OleDb.OleDbCommandBuilder(daPlace)

            daCfk = New System.Data.OleDb.OleDbDataAdapter("select * from tblCfk where fldKodCfk='xxx'", c)
            cmCfk = New System.Data.OleDb.OleDbCommandBuilder(daCfk)
            daCfk.Fill(ds, "tblCfk")

            daImportGr = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportGr where fldKodGr='xxx'", c)
            cmImportGr = New System.Data.OleDb.OleDbCommandBuilder(daImportGr)
            daImportGr.Fill(ds, "tblImportGr")

            daImportPar = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportPar where fldKodPar='xxx'", c)
            cmImportPar = New System.Data.OleDb.OleDbCommandBuilder(daImportPar)
            daImportPar.Fill(ds, "tblImportPar")

            ' A second adapter over tblImportGr fills a separate DataTable named tblImportGr1, so
            ' two group tables can be held in ds at once. tblImportPar1 below does the same for
            ' tblImportPar.
            daImportGr1 = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportGr where fldKodGr='xxx'", c)
            cmImportGr1 = New System.Data.OleDb.OleDbCommandBuilder(daImportGr1)
            daImportGr1.Fill(ds, "tblImportGr1")

            daImportPar1 = New System.Data.OleDb.OleDbDataAdapter("select * from tblImportPar where fldKodPar='xxx'", c)
            cmImportPar1 = New System.Data.OleDb.OleDbCommandBuilder(daImportPar1)
            daImportPar1.Fill(ds, "tblImportPar1")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)

            daSQL = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportMag where fldKodImportMag='xxx' ", cSQL)
            cmSQL = New System.Data.SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblImportMag")

            daSQL1 = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", cSQL)
            cmSQL1 = New System.Data.SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblImportDevProg")

            ' Same as the OleDb people query, except the SQL Server form writes the flag test as
            ' fldE=1, not true.
            daSQLPeople = New System.Data.SqlClient.SqlDataAdapter("select tblSprPeople.*, tblSprFirm.*, tblSprShop.*, tblSite.* from tblSprPeople, tblSprFirm, tblSprShop, tblSite where tblSprPeople.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPeople.fldKodShop=tblSprShop.fldKodShop and tblSprPeople.fldKodSite=tblSite.fldKodSite and fldNFileI<>'" & EmptyString & "' and tblSprPeople.fldE=1 order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPeople.fldFio ", cSQL)
            cmSQLPeople = New System.Data.SqlClient.SqlCommandBuilder(daSQLPeople)

            daSQLPlace = New System.Data.SqlClient.SqlDataAdapter("select tblSprPlace.*, tblSprFirm.*, tblSprShop.*, tblSite.* from tblSprPlace, tblSprFirm, tblSprShop, tblSite where tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm and tblSprPlace.fldKodShop=tblSprShop.fldKodShop and tblSprPlace.fldKodSite=tblSite.fldKodSite and tblSprPlace.fldNFileI<>'" & EmptyString & "' and tblSprPlace.fldE=1 order by tblSprFirm.fldName, tblSprShop.fldName, tblSite.fldNameSite, tblSprPlace.fldName ", cSQL)
            cmSQLPlace = New System.Data.SqlClient.SqlCommandBuilder(daSQLPlace)

            daSQLCfk = New System.Data.SqlClient.SqlDataAdapter("select * from tblCfk where fldKodCfk='xxx'", cSQL)
            cmSQLCfk = New System.Data.SqlClient.SqlCommandBuilder(daSQLCfk)
            daSQLCfk.Fill(ds, "tblCfk")

            daSQLImportGr = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportGr where fldKodGr='xxx'", cSQL)
            cmSQLImportGr = New System.Data.SqlClient.SqlCommandBuilder(daSQLImportGr)
            daSQLImportGr.Fill(ds, "tblImportGr")

            daSQLImportPar = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportPar where fldKodPar='xxx'", cSQL)
            cmSQLImportPar = New System.Data.SqlClient.SqlCommandBuilder(daSQLImportPar)
            daSQLImportPar.Fill(ds, "tblImportPar")

            daSQLImportGr1 = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportGr where fldKodGr='xxx'", cSQL)
            cmSQLImportGr1 = New System.Data.SqlClient.SqlCommandBuilder(daSQLImportGr1)
            daSQLImportGr1.Fill(ds, "tblImportGr1")

            daSQLImportPar1 = New System.Data.SqlClient.SqlDataAdapter("select * from tblImportPar where fldKodPar='xxx'", cSQL)
            cmSQLImportPar1 = New System.Data.SqlClient.SqlCommandBuilder(daSQLImportPar1)
            daSQLImportPar1.Fill(ds, "tblImportPar1")
        End If


        If TypeOfVersion = "0" Then
            ' The device query joins state colours, type and model into tblDevice. Filtering on
            ' the place, people and depot key 'xxx' gives the columns without real device rows.
            daDev = New System.Data.OleDb.OleDbDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace='xxx' and tblDevice.fldKodPeople='xxx' and tblDevice.fldKodDepot='xxx' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", c)
            cmDev = New System.Data.OleDb.OleDbCommandBuilder(daDev)
            daDev.Fill(ds, "tblDevice")

            daDev1 = New System.Data.OleDb.OleDbDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", c)
            cmDev1 = New System.Data.OleDb.OleDbCommandBuilder(daDev1)
            daDev1.Fill(ds, "tblSprCorp")

            daDev2 = New System.Data.OleDb.OleDbDataAdapter("select * from tblSprType where fldKodType='xxx' ", c)
            cmDev2 = New System.Data.OleDb.OleDbCommandBuilder(daDev2)
            daDev2.Fill(ds, "tblSprType")

            daDev3 = New System.Data.OleDb.OleDbDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", c)
            cmDev3 = New System.Data.OleDb.OleDbCommandBuilder(daDev3)
            daDev3.Fill(ds, "tblSprModel")

            ' This fills the same tblDevice table a second time. Fill adds any columns the table
            ' does not have yet, so the table ends up with the joined columns plus all plain
            ' tblDevice columns.
            daDev4 = New System.Data.OleDb.OleDbDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", c)
            cmDev4 = New System.Data.OleDb.OleDbCommandBuilder(daDev4)
            daDev4.Fill(ds, "tblDevice")
        End If
        If TypeOfVersion = "1" Then
            daSQLDev = New System.Data.SqlClient.SqlDataAdapter("select tblSprState.fldR, tblSprState.fldG, tblSprState.fldB, tblSprState.fldColor, tblDevice.*,tblSprType.*,tblSprModel.* from tblDevice, tblSprType, tblSprModel, tblSprState where tblDevice.fldKodPlace='xxx' and tblDevice.fldKodPeople='xxx' and tblDevice.fldKodDepot='xxx' and tblDevice.fldKodType=tblSprType.fldKodType and tblDevice.fldKodModel=tblSprModel.fldKodModel and tblDevice.fldKodState=tblSprState.fldKodState ", cSQL)
            cmSQLDev = New System.Data.SqlClient.SqlCommandBuilder(daSQLDev)
            daSQLDev.Fill(ds, "tblDevice")

            daSQLDev1 = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprCorp where fldKodCorp='xxx' ", cSQL)
            cmSQLDev1 = New System.Data.SqlClient.SqlCommandBuilder(daSQLDev1)
            daSQLDev1.Fill(ds, "tblSprCorp")

            daSQLDev2 = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprType where fldKodType='xxx' ", cSQL)
            cmSQLDev2 = New System.Data.SqlClient.SqlCommandBuilder(daSQLDev2)
            daSQLDev2.Fill(ds, "tblSprType")

            daSQLDev3 = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprModel where fldKodModel='xxx' ", cSQL)
            cmSQLDev3 = New System.Data.SqlClient.SqlCommandBuilder(daSQLDev3)
            daSQLDev3.Fill(ds, "tblSprModel")

            daSQLDev4 = New System.Data.SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice='xxx' ", cSQL)
            cmSQLDev4 = New System.Data.SqlClient.SqlCommandBuilder(daSQLDev4)
            daSQLDev4.Fill(ds, "tblDevice")
        End If

        If TypeOfVersion = "0" Then
            ' Program rows are joined to their catalogue entries and sorted by setup date, then by
            ' program name. The 'xxx' place and people keys make this a column-layout load only.
            daProg = New System.Data.OleDb.OleDbDataAdapter("select tblProgramms.*, tblSprProgramms.* from tblProgramms, tblSprProgramms where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblProgramms.fldKodPlace='xxx' AND tblProgramms.fldKodPeople='xxx' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg ", c)
            cmProg = New System.Data.OleDb.OleDbCommandBuilder(daProg)
            daProg.Fill(ds, "tblProgramms")
        End If

        If TypeOfVersion = "1" Then
            daSQLProg = New System.Data.SqlClient.SqlDataAdapter("select tblProgramms.*, tblSprProgramms.* from tblProgramms, tblSprProgramms where tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm and tblProgramms.fldKodPlace='xxx' AND tblProgramms.fldKodPeople='xxx' order by tblProgramms.fldDateSetup, tblSprProgramms.fldNameProg ", cSQL)
            cmSQLProg = New System.Data.SqlClient.SqlCommandBuilder(daSQLProg)
            daSQLProg.Fill(ds, "tblProgramms")
        End If
        ' The timer is started only after the adapters and settings are ready.
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Checks the edited time the same way init_comp does. Only a value that converts is saved and
    ''' copied into PCompareTTime.
    ''' </summary>
    Private Sub tTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tTime.Leave
        Try
            Dim tmp As Date
            tmp = CDate(Today.ToShortDateString & " " & tTime.Text.Trim)
            SaveSetting(MyName, MySection, name109, tTime.Text.Trim)
            PCompareTTime = tTime.Text.Trim
        Catch ex As Exception
            ' On a bad value the user is asked for hours:minutes:seconds. Undo reverts the last
            ' edit and Select puts focus back, so the box is not left holding an invalid time.
            MsgBox("Введите время в формате Часы:Минуты:Секунды.", MsgBoxStyle.Information, "Время определено не верно ...")
            tTime.Undo()
            tTime.Select()
        End Try
    End Sub
    ''' <summary>
    ''' Each option checkbox handler copies Checked into its P* field first and then saves it as
    ''' "True" or "False" under that option's key, so the field and the stored setting stay the
    ''' same.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        PComparePlace = CheckBox1.Checked
        SaveSetting(MyName, MySection, name94, CheckBox1.Checked.ToString)

    End Sub
    ''' <summary>
    ''' Keeps PComparePeople and its stored setting (name95) in step with CheckBox2.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        PComparePeople = CheckBox2.Checked
        SaveSetting(MyName, MySection, name95, CheckBox2.Checked.ToString)

    End Sub

    ''' <summary>
    ''' Device import switch, stored under name96. Button1_Click needs this or PProgImport to be on.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        PDeviceImport = CheckBox3.Checked
        SaveSetting(MyName, MySection, name96, CheckBox3.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Stored under name97. This is one of the eight operation flags, and at least one of them must
    ''' be set before an import can start.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        PDeviceNotFoundAdd = CheckBox4.Checked
        SaveSetting(MyName, MySection, name97, CheckBox4.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox5 maps to name99, which is not in numeric order with its checkbox number.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        PDeviceNotDelete = CheckBox5.Checked
        SaveSetting(MyName, MySection, name99, CheckBox5.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Program import switch, stored under name101. It is the other half of the device/program
    ''' choice in Button1_Click.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        PProgImport = CheckBox8.Checked
        SaveSetting(MyName, MySection, name101, CheckBox8.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox15 maps to name98, which matches the set_check call in init_comp.
    ''' </summary>
    Private Sub CheckBox15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        PDeviceNotFoundMag = CheckBox15.Checked
        SaveSetting(MyName, MySection, name98, CheckBox15.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox16 maps to name100.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        PDeviceNotMag = CheckBox16.Checked
        SaveSetting(MyName, MySection, name100, CheckBox16.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Stored under name106, the same key init_comp reads back into cAuto.
    ''' </summary>
    Private Sub cAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cAuto.CheckedChanged
        PCompareAuto = cAuto.Checked
        SaveSetting(MyName, MySection, name106, cAuto.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Stored under name108. The time itself is kept separately under name109.
    ''' </summary>
    Private Sub cTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cTime.CheckedChanged
        PCompareTime = cTime.Checked
        SaveSetting(MyName, MySection, name108, cTime.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox6 maps to name105.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        PProgNotMag = CheckBox6.Checked
        SaveSetting(MyName, MySection, name105, CheckBox6.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox7 maps to name103.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        PProgNotFoundMag = CheckBox7.Checked
        SaveSetting(MyName, MySection, name103, CheckBox7.Checked.ToString)
    End Sub

    ''' <summary>
    ''' CheckBox17 maps to name104.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        PProgNotDelete = CheckBox17.Checked
        SaveSetting(MyName, MySection, name104, CheckBox17.Checked.ToString)

    End Sub

    ''' <summary>
    ''' CheckBox9 maps to name102.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        PProgNotFoundAdd = CheckBox9.Checked
        SaveSetting(MyName, MySection, name102, CheckBox9.Checked.ToString)
    End Sub

    ''' <summary>
    ''' Saves the chosen interval before setting PCompareHour. Items are always whole numbers, so
    ''' CInt does not fail for a listed entry.
    ''' </summary>
    Private Sub Up_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Up.SelectedItemChanged
        SaveSetting(MyName, MySection, name107, CStr(Up.SelectedItem))
        PCompareHour = CInt(Up.SelectedItem)
    End Sub

    ''' <summary>
    ''' Starts the import only after three checks pass, each with its own message: at least one
    ''' object to compare (place or people), at least one of device or program import, and at least
    ''' one of the eight operation flags.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If PComparePlace = True Or PComparePeople = True Then
            If PDeviceImport = True Or PProgImport = True Then
                If PDeviceNotFoundAdd = True Or PDeviceNotFoundMag = True Or PDeviceNotDelete = True Or PDeviceNotMag = True Or PProgNotFoundAdd = True Or PProgNotFoundMag = True Or PProgNotDelete = True Or PProgNotMag = True Then
                    ' Resets progress, locks the start controls and enables Button2, then clears
                    ' End_Import before starting the thread, so the new run does not begin already
                    ' marked as ended. J1Handler reverses every one of these changes.
                    pgr1.Value = 0
                    pgr2.Value = 0
                    Button1.Enabled = False
                    MenuItem1.Enabled = False
                    MenuItem2.Enabled = False
                    Button2.Enabled = True
                    End_Import = False
                    ' job runs on a new Thread that is not marked as background, so it can keep
                    ' the process running until it returns.
                    ThreadImport = New Thread(AddressOf job)
                    ThreadImport.Start()
                Else
                    MsgBox("Вы не указали характер операций.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                MsgBox("Вы не выбрали устройства или программы.", MsgBoxStyle.Information, "Внимание ...")
            End If
        Else
            MsgBox("Вы не выбрали объекты для сравнения.", MsgBoxStyle.Information, "Внимание ...")
        End If
    End Sub
End Class
