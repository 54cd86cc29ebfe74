' Partial code of the setup form that fills missing or bad database field values and stores folder
' and option choices. Each database helper loads the whole of one table through an adapter that
' has a SqlCommandBuilder attached. It puts a default into each row whose field is empty or
' unreadable, then saves through update_table with the table and key column names. The folder
' pickers use an OpenFileDialog to pick any file and keep only that file's folder. Each stores the
' folder in a shared field and persists it with SaveSetting under its own name key; a button
' handler then copies that field into a text box. The checkbox handlers each pass a setting key, a
' field and the new checked state to set_EventValue.
Imports System.Data.SqlClient
Imports System.IO

Partial Public Class frmSetup
    Inherits parent

    ''' <summary>
    ''' Used to seed tblSprDop: the table gets one placeholder row only when it holds no rows at
    ''' all, so calling this again adds nothing.
    ''' </summary>
    Private Sub test_db_SprDop(ByVal sc1 As String)
        'Проверяем справочные таблицы на наличие строк. Если строк нет - задаем одну строку по умолчанию
        Dim conDB As New SqlConnection(sc1)

        ' Fill names the DataTable "tblSprDop", the same name later passed to update_table, so the
        ' saved table and the loaded one match.
        Dim da_V As New SqlDataAdapter("select * from " & "tblSprDop" & " ", conDB)

        Dim cb_V As SqlCommandBuilder
        Dim ds_V As New DataSet

        Dim dr_V As DataRow
        Try
            ' The builder attaches to da_V, so saving through the adapter can generate the INSERT
            ' from the select. Any failure here or below is shown in a message box, and the
            ' table stays empty.
            cb_V = New SqlCommandBuilder(da_V)
            ' Fill opens conDB itself when it is closed and closes it again afterwards, so no
            ' explicit Open or Close is needed around it.
            da_V.Fill(ds_V, "tblSprDop")

            ' Any existing row, even one with other values, skips the whole block, so a non-empty
            ' table is neither read further nor saved.
            If ds_V.Tables(0).Rows.Count <= 0 Then
                dr_V = ds_V.Tables(0).NewRow

                ' add_tmp is given the new row and the key column name, the same column name that
                ' update_table receives on the save below.
                add_tmp(dr_V, "fldKodAdd")

                dr_V.Item("fldNameDop") = "-"
                ' The operator field records user_fio, while the name and note fields get the "-"
                ' placeholder.
                dr_V.Item("fldOperator") = user_fio
                dr_V.Item("fldNote") = "-"

                ' The row must be in the table before the save; NewRow alone leaves it detached,
                ' and the adapter would then find nothing to insert.
                ds_V.Tables(0).Rows.Add(dr_V)
                update_table(ds_V, da_V, "tblSprDop", "fldKodAdd")
            End If

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try
    End Sub

    ''' <summary>
    ''' Sets field to def in every row of n_T where it can't be read as an Integer, then saves
    ''' through update_table with itm. Errors at any step end the method with a message box.
    ''' </summary>
    Private Sub test_fieldInt(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As Integer)
        'Проверяем таблицу на наличие поля
        Dim conDB As New SqlConnection(sc1)

        ' Every column of every row of n_T is loaded, so the whole table is scanned in memory and
        ' saved back in one call.
        Dim da_V As New SqlDataAdapter("select * from " & n_T & " ", conDB)

        Dim cb_V As SqlCommandBuilder
        Dim ds_V As New DataSet
        ' i_K only receives each value as a conversion probe; what decides the branch is whether
        ' that conversion throws.
        Dim i_K As New Integer

        Try
            cb_V = New SqlCommandBuilder(da_V)
            da_V.Fill(ds_V, n_T)

            '______________________________________________________
            '
            'Делаем проверку наличия значения по умолчанию
            '
            '_____________________________________________________
            For i As Integer = 0 To ds_V.Tables(0).Rows.Count - 1
                Try
                    ' An Object is converted to Integer late-bound here: a stored 5 or "5"
                    ' converts and the row is left alone, while DBNull or text such as "abc"
                    ' throws and falls into the catch that writes def.
                    i_K = ds_V.Tables(0).Rows(i).Item(field)
                Catch ex As Exception
                    Try
                        ' If field is not a column of n_T, the read and this write both throw;
                        ' this empty catch lets the loop go on, and the save below then has no
                        ' changes to send.
                        ds_V.Tables(0).Rows(i).Item(field) = def
                    Catch ex1 As Exception
                    End Try
                End Try
            Next
            ' Called once after the loop, so every changed row goes out in one save; rows that
            ' were never written stay unchanged and are not sent.
            update_table(ds_V, da_V, n_T, itm)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try
    End Sub

    ''' <summary>
    ''' Fills field in each row of n_T where it holds no readable value, using the itm1 value from
    ''' the first row of n_T1; the save uses itm as the key name.
    ''' </summary>
    Private Sub test_field(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal n_T1 As String, ByVal itm1 As String)
        'Проверяем таблицу на наличие поля
        Dim conDB As New SqlConnection(sc1)

        ' Both adapters share conDB; each Fill opens and closes it in turn, so the two loads run
        ' one after the other on the same connection.
        Dim da_V As New SqlDataAdapter("select * from " & n_T & " ", conDB)

        Dim cb_V As SqlCommandBuilder
        Dim ds_V As New DataSet
        Dim s_K As String

        'Для имени подразделения и должности по умолчанию
        Dim da_V1 As New SqlDataAdapter("select * from " & n_T1 & " ", conDB)

        Dim cb_V1 As SqlCommandBuilder
        Dim ds_V1 As New DataSet
        Dim s_V1 As String

        Try
            cb_V = New SqlCommandBuilder(da_V)
            da_V.Fill(ds_V, n_T)

            'Получаем наименование и должность по умолчанию
            cb_V1 = New SqlCommandBuilder(da_V1)
            ' n_T1 is only read in this method; its first row supplies the single fill value used
            ' for every row of n_T.
            da_V1.Fill(ds_V1, n_T1)
            ' If n_T1 has no rows, or that cell is DBNull, this line throws. The outer catch then
            ' shows the message, and n_T is neither changed nor saved.
            s_V1 = ds_V1.Tables(n_T1).Rows(0).Item(itm1)

            '______________________________________________________
            '
            'Делаем проверку наличия значения по умолчанию
            '
            '_____________________________________________________
            For i As Integer = 0 To ds_V.Tables(n_T).Rows.Count - 1
                Try
                    ' Converting to String succeeds for text and numbers, so only DBNull, or a
                    ' missing column, reaches the catch and gets s_V1.
                    s_K = ds_V.Tables(n_T).Rows(i).Item(field)
                Catch ex As Exception
                    Try
                        ds_V.Tables(n_T).Rows(i).Item(field) = s_V1
                    Catch ex1 As Exception
                    End Try
                End Try
            Next
            ' Rows of n_T that already held a value are unchanged, so only the filled rows are
            ' written by this save.
            update_table(ds_V, da_V, n_T, itm)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try
    End Sub

    ''' <summary>
    ''' Like test_fieldInt, but treats blank text as missing too. DBNull goes to def through the
    ''' catch, "  " trims to "" and goes to def, and "abc" is kept.
    ''' </summary>
    Private Sub test_fieldStr(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As String)
        'Проверяем таблицу на наличие поля
        Dim conDB As New SqlConnection(sc1)

        Dim da_V As New SqlDataAdapter("select * from " & n_T & " ", conDB)

        Dim cb_V As SqlCommandBuilder
        Dim ds_V As New DataSet
        Dim s_V As String

        Try
            cb_V = New SqlCommandBuilder(da_V)
            da_V.Fill(ds_V, n_T)

            '______________________________________________________
            '
            'Делаем проверку наличия значения по умолчанию
            '
            '_____________________________________________________
            For i As Integer = 0 To ds_V.Tables(0).Rows.Count - 1
                Try
                    s_V = ds_V.Tables(0).Rows(i).Item(field)
                    ' Trim only serves the test; a value such as " abc " is kept as it was, spaces
                    ' and all.
                    If s_V.Trim = "" Then
                        Try
                            ds_V.Tables(0).Rows(i).Item(field) = def
                        Catch ex1 As Exception
                        End Try
                    End If
                Catch ex As Exception
                    Try
                        ds_V.Tables(0).Rows(i).Item(field) = def
                    Catch ex1 As Exception
                    End Try
                End Try
            Next
            ' A failure inside the loop never stops it, since both catch paths end quietly; only a
            ' failure in Fill or in this save reaches the message box.
            update_table(ds_V, da_V, n_T, itm)
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try
    End Sub

    ''' <summary>
    ''' The text box is refreshed from XLT_Dir whether or not a folder was chosen, so a cancelled
    ''' dialog just shows the previous value again.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        open_XLT()
        t_XLt.Text = XLT_Dir
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        open_UserXLT()
        t_UserXLT.Text = UserXLT_Dir
    End Sub

    ''' <summary>
    ''' Picks the folder of user templates by having the user choose any file in it. On success the
    ''' folder goes to UserXLT_Dir and is saved under name20; on cancel nothing changes.
    ''' </summary>
    Sub open_UserXLT()
        'Создаем объект OpenFileDialog
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.*|*.*"
        Dim s_df As String
        s_df = UserXLT_Dir
        dlg.Title = "Укажите путь к папке с файлами пользовательских шаблонов."
        '-------------------------------------------
        'Указываем папку, открываемую в окне поиска
        '-------------------------------------------
        dlg.InitialDirectory = s_df
        ' The dialog result is not checked. A new dialog starts with an empty FileName, so a
        ' cancel leaves s empty and the Len test below skips all changes.
        dlg.ShowDialog()
        Dim s As String = Trim(dlg.FileName)
        If Len(s) > 0 Then
            ' The dialog picks a file, and the folder is everything before its last separator:
            ' "C:\Rep\a.xlt" gives "C:\Rep". No trailing separator is stored.
            If Directory.Exists(s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                UserXLT_Dir = s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, name20, UserXLT_Dir)
            Else
                ' Choosing OK opens a fresh dialog through a recursive call. This dialog is
                ' disposed only after that call returns, and each retry adds one level of nesting.
                If (MsgBox("Эта папка не найдена." & Chr(13) & "Продолжать выбор", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Ошибка ...")) = MsgBoxResult.Ok Then
                    open_UserXLT()
                End If
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Same flow as open_UserXLT, but for XLT_Dir under key name19. The dialog title text is also
    ''' the same as in that method.
    ''' </summary>
    Sub open_XLT()
        'Создаем объект OpenFileDialog
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.*|*.*"
        Dim s_df As String
        s_df = XLT_Dir
        dlg.Title = "Укажите путь к папке с файлами пользовательских шаблонов."
        '-------------------------------------------
        'Указываем папку, открываемую в окне поиска
        '-------------------------------------------
        dlg.InitialDirectory = s_df
        dlg.ShowDialog()
        Dim s As String = Trim(dlg.FileName)
        If Len(s) > 0 Then
            ' The folder is cut from the path twice, once for the test and once for the value
            ' stored; both cuts must stay the same.
            If Directory.Exists(s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                XLT_Dir = s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, name19, XLT_Dir)
            Else
                If (MsgBox("Эта папка не найдена." & Chr(13) & "Продолжать выбор", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Ошибка ...")) = MsgBoxResult.Ok Then
                    open_XLT()
                End If
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Shows User_Color after the picker returns; as with the other folder buttons, a cancel leaves
    ''' the old value in the box.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        open_color()
        TSheme.Text = User_Color
    End Sub

    ''' <summary>
    ''' Same file-to-folder flow, storing the colour scheme folder in User_Color and persisting it
    ''' under name21.
    ''' </summary>
    Private Sub open_color()
        'Создаем объект OpenFileDialog
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.*|*.*"
        Dim s_df As String
        s_df = User_Color
        dlg.Title = "Укажите путь к папке с файлами цветовых схем."
        '-------------------------------------------
        'Указываем папку, открываемую в окне поиска
        '-------------------------------------------
        dlg.InitialDirectory = s_df
        dlg.ShowDialog()
        Dim s As String = Trim(dlg.FileName)
        If Len(s) > 0 Then
            ' A chosen path with no separator would make LastIndexOf return -1 and Substring
            ' throw; this method has no handler for that.
            If Directory.Exists(s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                User_Color = s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, name21, User_Color)
            Else
                If (MsgBox("Эта папка не найдена." & Chr(13) & "Продолжать выбор", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Ошибка ...")) = MsgBoxResult.Ok Then
                    open_color()
                End If
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Each checkbox handler from here to the end passes a setting key, the field it drives and the
    ''' new checked state to set_EventValue. Only the key, field and box differ from one handler to
    ''' the next.
    ''' </summary>
    Private Sub CEnter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEnter.CheckedChanged
        set_EventValue(name23, BEnter, CEnter.Checked)
    End Sub

    Private Sub CExit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CExit.CheckedChanged
        set_EventValue(name24, BExit, CExit.Checked)
    End Sub

    Private Sub CEnterMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEnterMenu.CheckedChanged
        set_EventValue(name25, BEnterMenu, CEnterMenu.Checked)
    End Sub

    Private Sub CExitMenu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CExitMenu.CheckedChanged
        set_EventValue(name26, BExitMenu, CExitMenu.Checked)
    End Sub

    Private Sub CRead_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRead.CheckedChanged
        set_EventValue(name27, BRead, CRead.Checked)
    End Sub

    Private Sub CMod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMod.CheckedChanged
        set_EventValue(name28, BMod, CMod.Checked)
    End Sub

    Private Sub CAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAdd.CheckedChanged
        set_EventValue(name29, BAdd, CAdd.Checked)
    End Sub

    Private Sub CDele_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDele.CheckedChanged
        set_EventValue(name30, BDele, CDele.Checked)
    End Sub

    Private Sub CEnterForm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CEnterForm.CheckedChanged
        set_EventValue(name31, BEnterForm, CEnterForm.Checked)
    End Sub

    Private Sub CExitForm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CExitForm.CheckedChanged
        set_EventValue(name32, BExitForm, CExitForm.Checked)
    End Sub

    Private Sub CModF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CModF.CheckedChanged
        set_EventValue(name33, BModF, CModF.Checked)
    End Sub

    Private Sub CAddF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAddF.CheckedChanged
        set_EventValue(name34, BAddF, CAddF.Checked)
    End Sub

    Private Sub CDeleF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CDeleF.CheckedChanged
        set_EventValue(name35, BDeleF, CDeleF.Checked)
    End Sub

    ''' <summary>
    ''' Refreshes tPicture from User_Pictures after the picker, the same way the template and colour
    ''' buttons refresh their boxes.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        open_pictures()
        tPicture.Text = User_Pictures
    End Sub

    ''' <summary>
    ''' Same flow again, for the pictures folder: the result goes to User_Pictures and is persisted
    ''' under name36.
    ''' </summary>
    Private Sub open_pictures()
        'Создаем объект OpenFileDialog
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.*|*.*"
        Dim s_df As String
        s_df = User_Pictures
        dlg.Title = "Укажите путь к папке с файлами рисунков."
        '-------------------------------------------
        'Указываем папку, открываемую в окне поиска
        '-------------------------------------------
        dlg.InitialDirectory = s_df
        dlg.ShowDialog()
        Dim s As String = Trim(dlg.FileName)
        If Len(s) > 0 Then
            If Directory.Exists(s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                User_Pictures = s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, name36, User_Pictures)
            Else
                If (MsgBox("Эта папка не найдена." & Chr(13) & "Продолжать выбор", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Ошибка ...")) = MsgBoxResult.Ok Then
                    open_pictures()
                End If
            End If
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' The firm block pairs keys with fields, not with box numbers: CheckBox3 drives EFirmFax with
    ''' name40, and CheckBox4 drives EFirmPhone with name39.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        set_EventValue(name37, EFirmAdr, CheckBox1.Checked)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        set_EventValue(name38, EFirmUAdr, CheckBox2.Checked)
    End Sub

    ''' <summary>
    ''' name40 goes with the fax field here, and name39 with the phone field in CheckBox4; swapping
    ''' them would cross the two saved settings.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        set_EventValue(name40, EFirmFax, CheckBox3.Checked)
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        set_EventValue(name39, EFirmPhone, CheckBox4.Checked)
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        set_EventValue(name41, EFirmEMail, CheckBox5.Checked)
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        set_EventValue(name42, EFirmBoss, CheckBox6.Checked)
    End Sub

    ''' <summary>
    ''' The shop boxes run in reverse number order, from CheckBox12 down to CheckBox7. Again phone
    ''' takes name45 and fax takes name46.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        set_EventValue(name43, EShopAdr, CheckBox12.Checked)
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged
        set_EventValue(name44, EShopUAdr, CheckBox11.Checked)
    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        set_EventValue(name46, EShopFax, CheckBox10.Checked)
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        set_EventValue(name45, EShopPhone, CheckBox9.Checked)
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        set_EventValue(name47, EShopEMail, CheckBox8.Checked)
    End Sub

    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        set_EventValue(name48, EShopBoss, CheckBox7.Checked)
    End Sub

    ''' <summary>
    ''' The site block repeats the firm and shop pattern with CheckBox18 down to CheckBox13 and keys
    ''' name49 to name54, with phone and fax crossed as before.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        set_EventValue(name49, ESiteAdr, CheckBox18.Checked)
    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        set_EventValue(name50, ESiteUAdr, CheckBox17.Checked)
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        set_EventValue(name52, ESiteFax, CheckBox16.Checked)
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        set_EventValue(name51, ESitePhone, CheckBox15.Checked)
    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        set_EventValue(name53, ESiteEMail, CheckBox14.Checked)
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        set_EventValue(name54, ESiteBoss, CheckBox13.Checked)
    End Sub

    ''' <summary>
    ''' In the people block, CheckBox24 takes name56 and CheckBox23 takes name55, and email and
    ''' position are crossed the same way; keep each key with its field.
    ''' </summary>
    Private Sub CheckBox24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox24.CheckedChanged
        set_EventValue(name56, EPeopleAdr, CheckBox24.Checked)
    End Sub

    Private Sub CheckBox23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox23.CheckedChanged
        set_EventValue(name55, EPeopleTn, CheckBox23.Checked)
    End Sub

    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        set_EventValue(name57, EPeopleNetName, CheckBox22.Checked)
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        set_EventValue(name58, EPeoplePhone, CheckBox21.Checked)
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        set_EventValue(name60, EPeopleEmail, CheckBox20.Checked)
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        set_EventValue(name59, EPeopleDol, CheckBox19.Checked)
    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        set_EventValue(name61, EPeopleSot, CheckBox31.Checked)
    End Sub

    ''' <summary>
    ''' In the place block, CheckBox28 holds the net name with key name62, which is the lowest key
    ''' in this block.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox30.CheckedChanged
        set_EventValue(name63, EPlaceAdr, CheckBox30.Checked)
    End Sub

    Private Sub CheckBox29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox29.CheckedChanged
        set_EventValue(name64, EPlaceHar, CheckBox29.Checked)
    End Sub

    Private Sub CheckBox27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox27.CheckedChanged
        set_EventValue(name65, EPlacePhoneP, CheckBox27.Checked)
    End Sub

    Private Sub CheckBox26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox26.CheckedChanged
        set_EventValue(name66, EPlaceEmailP, CheckBox26.Checked)
    End Sub

    Private Sub CheckBox28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox28.CheckedChanged
        set_EventValue(name62, EPlaceNetName, CheckBox28.Checked)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' ImageOutlay is passed ByRef, so the folder chosen in open_pictures1 comes back in it;
        ' the next line shows the result, or the old value after a cancel.
        open_pictures1(ImageOutlay, name68)
        tImgOut.Text = ImageOutlay
    End Sub

    ''' <summary>
    ''' A general form of open_pictures: sp is both the starting folder and, ByRef, where the chosen
    ''' folder is written, and ns is the key it is persisted under.
    ''' </summary>
    Private Sub open_pictures1(ByRef sp As String, ByVal ns As String)
        'Создаем объект OpenFileDialog
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.*|*.*"
        Dim s_df As String
        s_df = sp
        dlg.Title = "Укажите путь к папке с файлами рисунков."
        '-------------------------------------------
        'Указываем папку, открываемую в окне поиска
        '-------------------------------------------
        dlg.InitialDirectory = s_df
        dlg.ShowDialog()
        Dim s As String = Trim(dlg.FileName)
        If Len(s) > 0 Then
            If Directory.Exists(s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))) Then
                ' Writing to sp changes the caller's variable at once. A retry passes the same sp
                ' down, so a folder chosen in a nested call also reaches the first caller.
                sp = s.Substring(0, s.LastIndexOf(IO.Path.DirectorySeparatorChar))
                SaveSetting(MyName, MySection, ns, sp)
            Else
                If (MsgBox("Эта папка не найдена." & Chr(13) & "Продолжать выбор", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "Ошибка ...")) = MsgBoxResult.Ok Then
                    ' The retry keeps the same sp and ns, so a later success is saved under the
                    ' same key as the first attempt.
                    open_pictures1(sp, ns)
                End If
            End If
        End If
        dlg.Dispose()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Same picker as Button9, but the folder is stored in ImageDevices and saved under name67.
        open_pictures1(ImageDevices, name67)
        tImgDev.Text = ImageDevices
    End Sub

    ''' <summary>
    ''' The device boxes take keys name69 to name72 in the same order as their fields: type, model,
    ''' serial number, then inventory number.
    ''' </summary>
    Private Sub checkType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkType.CheckedChanged
        set_EventValue(name69, EDeviceType, checkType.Checked)
    End Sub

    Private Sub checkModel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkModel.CheckedChanged
        set_EventValue(name70, EDeviceModel, checkModel.Checked)
    End Sub

    Private Sub checkSerNom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkSerNom.CheckedChanged
        set_EventValue(name71, EDeviceSerNom, checkSerNom.Checked)
    End Sub

    Private Sub checkInvNom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkInvNom.CheckedChanged
        set_EventValue(name72, EDeviceInvNom, checkInvNom.Checked)
    End Sub

End Class
