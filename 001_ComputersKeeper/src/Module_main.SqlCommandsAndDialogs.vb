' Holds shared helpers for the module's forms: file-pick dialogs limited to one folder, single SQL
' statements, registry-backed settings, combo box search, control layout, device archiving and
' report periods. Each command helper builds a new command and connection, runs one statement and
' closes the connection in a Finally block. The provider is chosen by TypeOfVersion or by an Ole
' argument: "0" uses OLE DB with S_Con and "1" uses SqlClient with S_Con1. setZn reads through
' tblCommand1, and Save_RecycleDevice passes the row it builds to update_table. The dialog helpers
' call themselves again when a file is picked outside the allowed folder.
Imports System.Data.OleDb
Imports System.Management
Partial Module Module_main

    ''' <summary>
    ''' Builds the dialog filter from the tblCfk rows and writes only the bare file name into txt.
    ''' txt is set only when the chosen file exists and sits directly in Cfk_dir.
    ''' </summary>
    Sub open_NfileImport(ByRef txt As TextBox)
        Dim dataSet1 As New DataSet
        If TypeOfVersion = "0" Then
            Dim oleDbConnection1 As New OleDbConnection(S_Con)
            Dim oleDbDataAdapter1 As New OleDbDataAdapter("select * from tblCfk order by fldName ", oleDbConnection1)
            Dim oleDbCommandBuilder1 As New OleDbCommandBuilder(oleDbDataAdapter1)
            oleDbDataAdapter1.Fill(dataSet1, "tblCfk")
        End If
        If TypeOfVersion = "1" Then
            Dim myConnectionSQL As New SqlClient.SqlConnection(S_Con1)
            Dim SqlDataAdapter1 As New SqlClient.SqlDataAdapter("select * from tblCfk order by fldName ", myConnectionSQL)
            Dim SqlCommandBuilder1 As New SqlClient.SqlCommandBuilder(SqlDataAdapter1)
            SqlDataAdapter1.Fill(dataSet1, "tblCfk")
        End If

        'открытие диалога выбора файла
        Dim riDialog As New OpenFileDialog

        ' An empty tblCfk falls back to the single .cfk filter.
        If dataSet1.Tables("tblCfk").Rows.Count > 0 Then
            riDialog.Filter = ""
            Dim rj As DataRow
            For Each rj In dataSet1.Tables("tblCfk").Rows
                ' The separator is added only before the second and later entries. Rows ("A","x")
                ' and ("B","y") give "A (*.x )|*.x|B (*.y )|*.y".
                riDialog.Filter = riDialog.Filter + IIf(riDialog.Filter <> "", "|", "") + _
                    rj("fldName").trim + " (*." + rj("fldF").trim + " )|*." + rj("fldF").trim
            Next
        Else
            riDialog.Filter = "Файлы конфигурации (*.cfk)|*.cfk"
        End If
        'получение пути к папке файлов конфигурации
        Dim dirName As String = Cfk_dir
        riDialog.Title = "Настройка. Укажите путь к файлу для импорта из папки файлов конфигурации."
        riDialog.InitialDirectory = dirName
        riDialog.Multiselect = False
        riDialog.ShowDialog()
        ' Cancelling leaves FileName empty, so nothing below runs and txt keeps its text.
        Dim NamFl As String = Trim(riDialog.FileName)
        Dim FlName As String = ""
        If Len(NamFl) > 0 Then
            'проверка того, чтобы файл был из папки файлов конфигурации
            If NamFl.Substring(0, NamFl.LastIndexOf(IO.Path.DirectorySeparatorChar)) = Cfk_dir Then
                If System.IO.File.Exists(NamFl) Then
                    FlName = NamFl.Substring(NamFl.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1).Trim
                    txt.Text = FlName
                Else
                    MsgBox("Файл не найден.", 64 + 0, "Внимание ...")
                End If
            Else
                ' 32 + 1 shows a question icon with OK and Cancel. OK opens a fresh dialog that
                ' fills txt itself, and Cancel leaves txt unchanged.
                If MsgBox("Файлы могут быть только из папки для файлов конфигураций!" & Chr(13) & _
                    "Будете продолжать выбор?", 32 + 1, "Внимание ...") = MsgBoxResult.Ok Then
                    'продолжение выбора файла рекурсией
                    open_NfileImport(txt)
                Else
                    riDialog.Dispose()
                    Exit Sub
                End If
            End If
        End If
        riDialog.Dispose()
    End Sub
    ''' <summary>
    ''' Runs a non-query on a new connection. Any failure, including a failed Open, only shows a
    ''' message box, so the caller gets no sign of it.
    ''' </summary>
    Sub tblCommand(ByVal cm As String)
        Try
            ' objcmd is typed Object, so CommandText, Connection and Execute calls are resolved at
            ' run time for whichever command class was created.
            Dim objcmd = Nothing
            If TypeOfVersion = "0" Then objcmd = New OleDbCommand(" ", New OleDbConnection(S_Con))
            If TypeOfVersion = "1" Then objcmd = New SqlClient.SqlCommand(" ", New SqlClient.SqlConnection(S_Con1))
            objcmd.CommandText = cm
            If objcmd.Connection.State = ConnectionState.Closed Then objcmd.Connection.Open()
            Try
                objcmd.ExecuteNonQuery()
            Finally
                objcmd.Connection.Close()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first column of the first row. On any error it shows the message and returns "".
    ''' </summary>
    Function tblCommand1(ByVal cm As String) As String

        Dim z As String
        Try
            Dim objcmd = Nothing
            If TypeOfVersion = "0" Then objcmd = New OleDbCommand(" ", New OleDbConnection(S_Con))
            If TypeOfVersion = "1" Then objcmd = New SqlClient.SqlCommand(" ", New SqlClient.SqlConnection(S_Con1))
            objcmd.CommandText = cm
            If objcmd.Connection.State = ConnectionState.Closed Then objcmd.Connection.Open()
            Dim x = Nothing
            Try
                x = objcmd.ExecuteScalar
            Finally
                objcmd.Connection.Close()
            End Try
            ' The scalar is converted to String here, still inside the Try block. A query with no
            ' rows gives Nothing.
            z = x
        Catch ex As Exception
            MsgBox(ex.Message)
            z = ""
        End Try
        tblCommand1 = z
    End Function
    ''' <summary>
    ''' Same flow as tblCommand, but with caller-given connection strings and no Catch, so
    ''' exceptions reach the caller.
    ''' </summary>
    Sub tblCommandC(ByVal cm As String, ByVal scon As String, ByVal sconSQL As String)
        Dim objcmd = Nothing
        If TypeOfVersion = "0" Then objcmd = New OleDbCommand(" ", New OleDbConnection(scon))
        If TypeOfVersion = "1" Then objcmd = New SqlClient.SqlCommand(" ", New SqlClient.SqlConnection(sconSQL))
        objcmd.CommandText = cm

        If objcmd.Connection.State = ConnectionState.Closed Then objcmd.Connection.Open()
        Try
            objcmd.ExecuteNonQuery()
        Finally
            objcmd.Connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Picks the provider from the Ole argument instead of TypeOfVersion, so a caller can target
    ''' either kind of database.
    ''' </summary>
    Sub tblCommandC1(ByVal cm As String, ByVal scon As String, ByVal sconSQL As String, ByVal Ole As String)
        Dim objcmd = Nothing
        If Ole = "0" Then objcmd = New OleDbCommand(" ", New OleDbConnection(scon))
        If Ole = "1" Then objcmd = New SqlClient.SqlCommand(" ", New SqlClient.SqlConnection(sconSQL))
        objcmd.CommandText = cm

        If objcmd.Connection.State = ConnectionState.Closed Then objcmd.Connection.Open()
        Try
            objcmd.ExecuteNonQuery()
        Finally
            objcmd.Connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Scalar form of tblCommandC1. The value is converted to String on return, and exceptions
    ''' propagate.
    ''' </summary>
    Function tblCommandC11(ByVal cm As String, ByVal scon As String, ByVal sconSQL As String, ByVal Ole As String) As String
        Dim objcmd = Nothing
        If Ole = "0" Then objcmd = New OleDbCommand(" ", New OleDbConnection(scon))
        If Ole = "1" Then objcmd = New SqlClient.SqlCommand(" ", New SqlClient.SqlConnection(sconSQL))
        objcmd.CommandText = cm

        If objcmd.Connection.State = ConnectionState.Closed Then objcmd.Connection.Open()
        Try
            tblCommandC11 = objcmd.ExecuteScalar
        Finally
            objcmd.Connection.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same flow as open_NfileImport, but with a fixed image filter and the folder Sd given by the
    ''' caller.
    ''' </summary>
    Sub open_NfileDO(ByRef txt As TextBox, ByRef Sd As String)
        'открытие диалога выбора файла
        Dim riDialog As New OpenFileDialog
        ' The first filter entry lists all four extensions together, and the rest list one each.
        riDialog.Filter = "Image Files (*.bmp;*.jpg;*.gif;*.pcx)|*.bmp;*.jpg;*.gif;*.pcx|Format GIF (*.gif)|*.gif|Bitmap files (*.bmp)|*.bmp|Jpeg files (*.jpg)|*.jpg|Format PCX (*.pcx)|*.pcx"
        'получение пути к папке рисунков
        Dim dirName As String = Sd
        riDialog.Title = "Настройка. Укажите путь к файлу с рисунком."
        riDialog.InitialDirectory = dirName
        riDialog.Multiselect = False

        riDialog.ShowDialog()
        Dim NamFl As String = Trim(riDialog.FileName)

        If Len(NamFl) > 0 Then
            'проверка того, чтобы файл был из папки рисунков
            If NamFl.Substring(0, NamFl.LastIndexOf(IO.Path.DirectorySeparatorChar)) = Sd Then
                If System.IO.File.Exists(NamFl) Then
                    txt.Text = NamFl.Substring(NamFl.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1).Trim
                Else
                    MsgBox("Файл не найден.", 64 + 0, "Внимание ...")
                End If
            Else
                If MsgBox("Файлы могут быть только из папки для рисунков!" & Chr(13) & _
                "Будете продолжать выбор?", 32 + 1, "Внимание ...") = MsgBoxResult.Ok Then
                    'продолжение выбора файла рекурсией
                    open_NfileDO(txt, Sd)
                Else
                    riDialog.Dispose()
                    Exit Sub
                End If
            End If
        End If
        riDialog.Dispose()
    End Sub
    ''' <summary>
    ''' Replaces an empty result with "xxx". A query with no rows yields Nothing, which VB compares
    ''' equal to "", so it also becomes "xxx".
    ''' </summary>
    Function setZn(ByVal cmd As String) As String
        Dim z As String = tblCommand1(cmd)
        If z = "" Then z = "xxx"
        setZn = z
    End Function
    ''' <summary>
    ''' Reads a Boolean setting into z and check. A missing value, or one CBool rejects such as
    ''' "abc", becomes True and is written back. A stored "False" leaves the box unchecked.
    ''' </summary>
    Sub set_check(ByVal name As String, ByRef z As Boolean, ByRef check As CheckBox)

        Dim s_1 As String = GetSetting(MyName, MySection, name, "")
        If s_1 <> "" Then
            Try
                z = CBool(s_1)
            Catch ex As Exception
                z = True
                SaveSetting(MyName, MySection, name, z.ToString())
            End Try
        Else
            z = True
            SaveSetting(MyName, MySection, name, z.ToString())
        End If
        check.Checked = z
    End Sub
    ''' <summary>
    ''' The flag is cleared before the dialog opens, so a True left over from an earlier search
    ''' cannot start a search. The shared values are read after the modal form closes.
    ''' </summary>
    Sub cmbSeek(ByRef cmb As ComboBox)
        pEnableSeekValue = False
        Dim f As New frmSeekValue
        f.ShowDialog()

        If pEnableSeekValue Then
            pEnableSeekValue = False
            If PSeekValue <> "" Then
                Dim i As Integer
                Dim z1 As Boolean = False
                For i = 0 To cmb.Items.Count - 1
                    ' Both sides are upper-cased, so the search ignores case. "dell" in "Monitor
                    ' DELL" gives position 8. The first matching item is selected and the loop
                    ' ends.
                    Dim position As Integer = cmb.Items(i).ToString.ToUpper.IndexOf(PSeekValue.ToUpper)
                    If position >= 0 Then
                        ' PCheckToch chooses an exact match. Otherwise PCheckPerv chooses a match
                        ' at the start, and with neither set any position counts.
                        If PCheckToch = False Then
                            If PCheckPerv = True Then
                                If position = 0 Then
                                    cmb.SelectedIndex = i : z1 = True : Exit For
                                Else
                                    Continue For
                                End If
                            Else
                                If position >= 0 Then
                                    cmb.SelectedIndex = i : z1 = True : Exit For
                                End If
                            End If
                        Else
                            ' An exact match needs position 0 and equal trimmed lengths. "PC"
                            ' matches "pc " but not "PC-1".
                            If (position = 0 And cmb.Items(i).ToString.Trim.Length = PSeekValue.Trim.Length) Then
                                cmb.SelectedIndex = i : z1 = True : Exit For
                            End If
                        End If
                    End If
                Next
                If z1 = False Then MsgBox("Значение поля не найдено.", 64 + 0, "Внимание ...")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the stored integer, or -1 when the value is missing or CInt rejects it. A stored
    ''' "-1" therefore looks the same as a missing one. The MyName and MySection parameters take
    ''' precedence over the same names that set_check uses.
    ''' </summary>
    Function getSet(ByVal MyName As String, ByVal MySection As String, ByVal s_name As String) As Integer
        Dim z As Boolean = False
        Dim s_razmer As String = ""
        s_razmer = GetSetting(MyName, MySection, s_name, "")
        If s_razmer <> "" Then
            Try
                getSet = CInt(s_razmer)
            Catch ex As Exception
                z = True
            End Try
        Else
            z = True
        End If
        If z Then getSet = -1
    End Function
    ''' <summary>
    ''' Splits the width left after l, l1 and ll into two halves, rounded up. With mz=500, l=10,
    ''' l1=20 and ll=10, each half is 230, so t1 starts at 10+230+20=260.
    ''' </summary>
    Sub rez_obj(ByRef txtNote As TextBox, ByRef t1 As TextBox, ByVal mz As Integer, ByVal l As Integer, ByVal l1 As Integer, ByVal ll As Integer)
        txtNote.Size = New Size(Math.Ceiling((mz - (l) - (l1) - (ll)) / 2), txtNote.Height)
        t1.Location = New Point(CInt(l + Math.Ceiling((mz - l - l1 - ll) / 2) + l1), t1.Location.Y)
        t1.Size = New Size(txtNote.Size.Width, t1.Height)

    End Sub
    ''' <summary>
    ''' Copies the tblDevice row with the given code into tblRecycleDevice. A null code is searched
    ''' as "".
    ''' </summary>
    Sub Save_RecycleDevice(ByVal kodDevice As String)
        Dim DataSet11 As New DataSet
        Dim oleDbDataAdapter2 As OleDbDataAdapter = Nothing
        Dim SqlDataAdapter2 As SqlClient.SqlDataAdapter = Nothing
        If TypeOfVersion = "0" Then
            ' OLE DB binds the positional ? placeholder, while the SqlClient branch below uses the
            ' named @kodDevice.
            Dim oleDbDataAdapter11 As New OleDbDataAdapter("select * from tblDevice where fldKodDevice=? ", S_Con)
            oleDbDataAdapter11.SelectCommand.Parameters.AddWithValue("?", If(kodDevice, ""))
            Dim oleDbCommandBuilder11 As New OleDbCommandBuilder(oleDbDataAdapter11)
            oleDbDataAdapter11.Fill(DataSet11, "tblDevice")
            ' Filtering on 'xxx' fills the archive table with its columns, which lets NewRow build
            ' a row of the right shape.
            oleDbDataAdapter2 = New OleDbDataAdapter("select * from tblRecycleDevice where fldKodDevice='xxx' ", S_Con)
            Dim oleDbCommandBuilder2 As New OleDbCommandBuilder(oleDbDataAdapter2)
            oleDbDataAdapter2.Fill(DataSet11, "tblRecycleDevice")
        End If
        If TypeOfVersion = "1" Then
            Dim SqlDataAdapter11 As New SqlClient.SqlDataAdapter("select * from tblDevice where fldKodDevice=@kodDevice ", S_Con1)
            SqlDataAdapter11.SelectCommand.Parameters.AddWithValue("@kodDevice", If(kodDevice, ""))
            Dim SqlCommandBuilder11 As New SqlClient.SqlCommandBuilder(SqlDataAdapter11)
            SqlDataAdapter11.Fill(DataSet11, "tblDevice")
            SqlDataAdapter2 = New SqlClient.SqlDataAdapter("select * from tblRecycleDevice where fldKodDevice='xxx' ", S_Con1)
            Dim SqlCommandBuilder2 As New SqlClient.SqlCommandBuilder(SqlDataAdapter2)
            SqlDataAdapter2.Fill(DataSet11, "tblRecycleDevice")
        End If


        If DataSet11.Tables("tblDevice").Rows.Count > 0 Then
            ' Rows.Clear removes any fetched rows instead of marking them deleted. The adapter
            ' then sends only the copied row and deletes nothing.
            DataSet11.Tables("tblRecycleDevice").Rows.Clear()
            Dim drow2 As DataRow = DataSet11.Tables("tblRecycleDevice").NewRow
            ' Only the first matching device row is copied. ItemArray assigns the values by
            ' position, so both tables need the same column order and count.
            drow2.ItemArray = DataSet11.Tables("tblDevice").Rows(0).ItemArray
            DataSet11.Tables("tblRecycleDevice").Rows.Add(drow2)
            'сохранение в архивной таблице
            If TypeOfVersion = "0" Then update_table(DataSet11, oleDbDataAdapter2, "tblRecycleDevice", "fldKodDevice", drow2, True, 1)
            If TypeOfVersion = "1" Then update_table(DataSet11, SqlDataAdapter2, "tblRecycleDevice", "fldKodDevice", drow2, 1)

        End If
    End Sub
    ''' <summary>
    ''' Sets the period bounds as strings according to PRadioValue. "0" has an open start, "1" is
    ''' today, "2" covers the last PQuantityDay days, "3" is the current month and "4" uses the
    ''' stored dates. Any other value leaves d1 and d2 unchanged.
    ''' </summary>
    Sub set_per(ByRef d1 As String, ByRef d2 As String)
        Select Case PRadioValue
            Case "0"
                d1 = "" : d2 = CStr(Today())
            Case "1"
                d1 = CStr(Today()) : d2 = CStr(Today())
            Case "2"
                ' With PQuantityDay = 7, d1 is seven days before today. CStr formats the dates
                ' with the current culture.
                d1 = CStr(Today().AddDays(-1 * PQuantityDay)) : d2 = CStr(Today())
            Case "3"
                d1 = CStr(New Date(Today().Year, Today().Month, 1))
                ' The last day is the first of the next month minus one day, which gives 30 for a
                ' 30-day month. December takes the other branch because month 13 would throw.
                If Today().Month < 12 Then
                    d2 = CStr(New Date(Today().Year, Today().Month, (New Date(Today.Year, Today.Month + 1, 1).AddDays(-1)).Day))
                Else
                    d2 = CStr(New Date(Today.Year, Today.Month, (New Date(Today.Year + 1, 1, 1).AddDays(-1)).Day))
                End If
            Case "4"
                d1 = PDatePeriod1 : d2 = PDatePeriod2
        End Select
    End Sub
End Module
