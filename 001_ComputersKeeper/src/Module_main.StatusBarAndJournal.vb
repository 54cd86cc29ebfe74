' Supports the main module with status bar drawing, font parsing, colour scheme loading,
' registry-stored event flags, an activity journal and helpers for text boxes and picture or
' configuration file pickers. SetMagazine is the central journal writer, and setMagazineRead and
' setMagazineDele find a table's caption in Arr_TableInfo and pass it to it. SetMagazine works
' with an OleDb or a SQL Server connection, chosen by TypeOfVersion. The event flags read by
' set_Event decide which journal events are written. open_Nfile stores only a file name, which
' Show_NPict later resolves against User_Pictures.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Partial Module Module_main
    'Тип версии

#Region "Статус-Панель"
    'Переменные внешнего вида статус панели

    Public Function split_Font(ByVal sf As String) As Font
        ' Parses a string such as "[Font: Name=Arial, Size=8.25, Units=3, GdiCharSet=204,
        ' GdiVerticalFont=False, Style=1]". The keys must come in exactly this order with Style
        ' last, because each step cuts the string after the separator that ended the previous
        ' value.
        sf = sf.Replace("[Font:", "")
        sf = sf.Replace("]", "")
        sf = sf.Trim()
        Dim pos As Integer
        Dim fName As String
        Dim key As String = "Name="
        Dim delim As String = ","
        pos = sf.IndexOf(key) + key.Length
        ' The name ends at the first comma, so "Name=Arial, Size=..." gives "Arial". After this
        ' cut, sf starts with " Size=8.25, Units=3, ...".
        fName = sf.Substring(pos, sf.IndexOf(delim) - pos).Trim()
        sf = sf.Substring(sf.IndexOf(delim) + delim.Length)
        key = "Size="
        ' From here on, values are separated by "&" instead of ", ". A decimal comma with no space
        ' after it, as in "8,25", stays inside the Size value.
        sf = sf.Replace(", ", "&")
        delim = "&"
        pos = sf.IndexOf(key) + key.Length
        Dim fCharSet, fVertical As String
        Dim fSize As String = sf.Substring(pos, sf.IndexOf(delim) - pos).Trim()
        sf = sf.Substring(sf.IndexOf(delim) + delim.Length)
        key = "Units="
        pos = sf.IndexOf(key) + key.Length
        Dim fStyle As String
        Dim fUnits As String = sf.Substring(pos, sf.IndexOf(delim) - pos).Trim()
        sf = sf.Substring(sf.IndexOf(delim) + delim.Length)
        key = "GdiCharSet="
        pos = sf.IndexOf(key) + key.Length
        fCharSet = sf.Substring(pos, sf.IndexOf(delim) - pos).Trim()
        sf = sf.Substring(sf.IndexOf(delim) + delim.Length)
        key = "GdiVerticalFont="
        pos = sf.IndexOf(key) + key.Length
        fVertical = sf.Substring(pos, sf.IndexOf(delim) - pos).Trim()
        sf = sf.Substring(sf.IndexOf(delim) + delim.Length)
        key = "Style="
        pos = sf.IndexOf(key) + key.Length
        ' Style is the last field, so it runs to the end of the string rather than to a separator.
        fStyle = sf.Substring(pos).Trim()
        ' Size goes through CSng, so a fractional part is kept. Units and Style are read
        ' as numbers, e.g. Units=3 is GraphicsUnit.Point and Style=1 is Bold.
        Return New Font(fName, CSng(fSize), CInt(fStyle), CInt(fUnits), CByte(fCharSet), CBool(fVertical))
    End Function

    Private Sub Load_CurrentSheme()
        ' "xxx" marks that there is no current scheme file, and it makes this method do nothing.
        If NameFileLoadSheme <> "xxx" Then
            Dim FullName_set As String = User_Color & "\" & NameFileLoadSheme
            If File.Exists(FullName_set) Then
                open_FileColor(FullName_set, "2", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
            Else
                'Открываем файл текущей схемы по умолчанию
                FullName_set = User_Color & "\" & DefaultNameFileLoadSheme
                ' Falls back to the default scheme file in the same User_Color folder when the
                ' named file is gone.
                If File.Exists(FullName_set) Then
                    open_FileColor(FullName_set, "2", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                Else
                    ' Setting the marker makes later calls skip the file checks entirely.
                    NameFileLoadSheme = "xxx" ' нет файла текущей схемы
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Owner-draw handler for a StatusBar panel. It fills the panel with a two-colour gradient and
    ''' then draws the panel's trimmed text on top.
    ''' </summary>
    Public Sub Draw_ItMeSt1(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarDrawItemEventArgs)
        ' Status_TypeFill "1" gives vertical, "2" horizontal and "3" forward diagonal. Any other
        ' value gives backward diagonal.
        Dim SPanel As StatusBar = sender
        'цвет градиентной заливки
        Dim LGBr As Drawing2D.LinearGradientBrush
        'Направление градиентной заливки
        Dim GradMode As Drawing2D.LinearGradientMode = CType(IIf(Status_TypeFill = "1", Drawing2D.LinearGradientMode.Vertical, _
                                                                                            IIf(Status_TypeFill = "2", Drawing2D.LinearGradientMode.Horizontal, _
                                                                                                        IIf(Status_TypeFill = "3", Drawing2D.LinearGradientMode.ForwardDiagonal, Drawing2D.LinearGradientMode.BackwardDiagonal))), System.Drawing.Drawing2D.LinearGradientMode)
        'Задание правоугольника и назначение градиентного цвета заливки 
        Dim R As New RectangleF(e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        ' The gradient covers exactly the panel bounds, so every panel gets the full colour sweep
        ' from Status_BackColor1 to Status_BackColor2.
        LGBr = New Drawing2D.LinearGradientBrush(R, Status_BackColor1, Status_BackColor2, GradMode)
        'Закрашивание
        'Освобождение памяти от объекта градиенной заливки
        e.Graphics.FillRectangle(LGBr, R) : LGBr.Dispose()

        'Задание текста статус панели
        Dim TextLine As String = Trim(SPanel.Panels.Item(e.Index).Text)

        ' Text is left-aligned and vertically centred within the panel rectangle.
        Dim LPFormat As New StringFormat
        LPFormat.Alignment = StringAlignment.Near
        LPFormat.LineAlignment = StringAlignment.Center

        ' Both ends of this brush use Status_ForeColor, so the text is drawn in one solid colour.
        LGBr = New Drawing2D.LinearGradientBrush(R, Status_ForeColor, Status_ForeColor, GradMode)

        e.Graphics.DrawString(TextLine, Status_Font, LGBr, R, LPFormat)

        'Освобождение памяти от объекта градиенной заливки
        LGBr.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Loads a journal event flag from the registry through VB's GetSetting. A stored value
    ''' overrides the flag. If nothing is stored, the flag's current value is written, so the first
    ''' run seeds the registry with the defaults.
    ''' </summary>
    Public Sub set_Event(ByRef name As String, ByRef BEvent As Boolean)
        Dim val As String = "" 'значение
        val = GetSetting(MyName, MySection, name, "") 'читавем из реестра
        If val <> "" Then 'если нашли
            ' CBool accepts the "True"/"False" text that BEvent.ToString writes in the else
            ' branch.
            BEvent = CBool(val.Trim())
        Else 'если не нашли
            SaveSetting(MyName, MySection, name, BEvent.ToString) 'записываем в реестр
        End If
    End Sub


    Public Function GetEvent(ByRef name As String) As String
        ' Returns "" when the key has never been saved.
        Return GetSetting(MyName, MySection, name, "") 'читавем из реестра
    End Function


    ''' <summary>
    ''' Saves the new value to the registry and to the in-memory flag together, so both agree until
    ''' the next change.
    ''' </summary>
    Public Sub set_EventValue(ByRef name As String, ByRef BEvent As Boolean, ByRef Value As Boolean)
        SaveSetting(MyName, MySection, name, Value.ToString) 'записываем в реестр
        BEvent = Value
    End Sub

    ''' <summary>
    ''' Writes one row to tblMagazine. For the enter event it also first replaces the current user's
    ''' row in tblActiveUsers. TypeOfVersion "0" uses OleDb with S_Con and "1" uses SqlClient with
    ''' S_Con1.
    ''' </summary>
    Public Sub SetMagazine(ByVal SEvent1 As String, ByVal SObject1 As String, ByVal SAddition1 As String)
        Dim drm As DataRow
        Dim tblAdapterM, tblAdapterA As OleDb.OleDbDataAdapter
        Dim tblAdapterM1, tblAdapterA1 As SqlDataAdapter
        Dim ds As New DataSet
        Dim dsU As New DataSet
        If TypeOfVersion = "0" Then
            Dim Con As New OleDb.OleDbConnection(S_Con)
            ' Filling with the 'xxx' key loads the table's columns into the DataSet, and the
            ' command builder gives the adapter the commands that update_table uses later.
            tblAdapterM = New OleDb.OleDbDataAdapter("select * from tblMagazine where fldKodMagazine='xxx' ", Con)
            Dim cmd As New OleDb.OleDbCommandBuilder(tblAdapterM)
            tblAdapterM.Fill(ds, "tblMagazine")
            tblAdapterA = New OleDb.OleDbDataAdapter("select * from tblActiveUsers where fldKodActiveUsers='xxx' ", Con)
            Dim cmdU As New OleDb.OleDbCommandBuilder(tblAdapterA)
            tblAdapterA.Fill(dsU, "tblActiveUsers")
        End If
        If TypeOfVersion = "1" Then
            Dim Con1 As New SqlConnection(S_Con1)
            tblAdapterM1 = New SqlDataAdapter("select * from tblMagazine where fldKodMagazine='xxx' ", Con1)
            Dim cmd As New SqlClient.SqlCommandBuilder(tblAdapterM1)
            tblAdapterM1.Fill(ds, "tblMagazine")
            tblAdapterA1 = New SqlDataAdapter("select * from tblActiveUsers where fldKodActiveUsers='xxx' ", Con1)
            Dim cmdU As New SqlClient.SqlCommandBuilder(tblAdapterA1)
            tblAdapterA1.Fill(dsU, "tblActiveUsers")
        End If

        Dim SEvent As String = SEvent1
        Dim SObject As String = SObject1
        Dim SAddition As String = SAddition1

        ' Each event is journalled only when its B flag is set, otherwise the method exits. An
        ' event string that matches no case has no flag check and is always journalled.
        Select Case SEvent
            Case SEnter
                Try
                    dsU.Clear()
                Catch ex As Exception
                End Try
                ' Deletes any earlier row for this user name and operator before adding a new one,
                ' so repeated logins do not pile up rows.
                tblCommand("delete from tblActiveUsers where fldUser='" & Replace(UsName, "'", "''") & "' and fldOperator='" & Replace(user_fio, "'", "''") & "' ")
                drm = dsU.Tables("tblActiveUsers").NewRow
                add_tmp(drm, "fldKodActiveUsers")
                add_Row(dsU, drm, "tblActiveUsers", "fldKodActiveUsers")
                If TypeOfVersion = "0" Then
                    ' The OleDb and SQL update_table calls take different argument lists. Each is
                    ' paired with the adapter of its own provider.
                    update_table(dsU, tblAdapterA, "tblActiveUsers", "fldKodActiveUsers", drm, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(dsU, tblAdapterA1, "tblActiveUsers", "fldKodActiveUsers", drm, 1)
                End If

                ' The active-user row is written even when logging of the enter event is off. Only
                ' the journal row depends on BEnter.
                If Not BEnter Then Exit Sub
            Case SExit
                ' On exit, the user's active-user rows are removed whether or not BExit allows a
                ' journal entry.
                tblCommand("delete from tblActiveUsers where fldUser='" & Replace(UsName, "'", "''") & "' and fldOperator='" & Replace(user_fio, "'", "''") & "' ")
                If Not BExit Then Exit Sub
            Case SEnterMenu
                If Not BEnterMenu Then Exit Sub
            Case SExitMenu
                If Not BExitMenu Then Exit Sub
            Case SEnterForm
                If Not BEnterForm Then Exit Sub
            Case SExitForm
                If Not BExitForm Then Exit Sub
            Case SRead
                If Not BRead Then Exit Sub
            Case SMod
                If Not BMod Then Exit Sub
            Case SAdd
                If Not BAdd Then Exit Sub
            Case SDele
                If Not BDele Then Exit Sub
        End Select

        Try
            ' Clears any rows the 'xxx' query returned, so the update deals only with the new row.
            ds.Tables("tblMagazine").Clear()
        Catch ex As Exception
        End Try
        drm = ds.Tables("tblMagazine").NewRow

        SEvent = SEvent.Trim
        SObject = SObject.Trim
        SAddition = SAddition.Trim
        ' Caps the values at 49, 49 and 249 characters after trimming. For example, a 60-character
        ' object name keeps its first 49 characters.
        If SEvent.Length > 49 Then SEvent = SEvent.Substring(0, 49)
        If SObject.Length > 49 Then SObject = SObject.Substring(0, 49)
        If SAddition.Length > 249 Then SAddition = SAddition.Substring(0, 249)

        add_tmp(drm, "fldKodMagazine")
        drm.Item("fldEvent") = SEvent
        drm.Item("fldObject") = SObject
        drm.Item("fldAddition") = SAddition

        add_Row(ds, drm, "tblMagazine", "fldKodMagazine")
        If TypeOfVersion = "0" Then
            update_table(ds, tblAdapterM, "tblMagazine", "fldKodMagazine", drm, True, 1)
        End If
        If TypeOfVersion = "1" Then
            update_table(ds, tblAdapterM1, "tblMagazine", "fldKodMagazine", drm, 1)
        End If
    End Sub

    ''' <summary>
    ''' Arr_TableInfo is read in groups of three rows: row i column 0 holds a table name, and row
    ''' i+1 column 0 holds the caption logged as the object. The search stops at the first row whose
    ''' column 0 is "". If nt is not found, nothing is logged.
    ''' </summary>
    Public Sub setMagazineRead(ByVal nt As String)
        Dim i As Integer
        If BRead Then
            i = 0
            Do While (Arr_TableInfo(i, 0) <> "")
                If Arr_TableInfo(i, 0) = nt Then
                    ' For example, a match at i=3 logs the caption stored in row 4.
                    SetMagazine(SRead, Arr_TableInfo(i + 1, 0), "")
                    Exit Do
                End If
                i += 3
            Loop
        End If
    End Sub


    ''' <summary>
    ''' Logs a delete for table nt. If BDeleF is set, it adds a "caption=value" list built from the
    ''' deleted row. In that row group, row i columns 1 and onward name the fields and row i+1 holds
    ''' their captions in the same columns.
    ''' </summary>
    Public Sub setMagazineDele(ByVal nt As String, ByVal dr As DataRow, ByVal kod As String)
        Dim i As Integer
        Dim dr1 As DataRow
        If BDele Then
            i = 0
            Do While (Arr_TableInfo(i, 0) <> "")
                If Arr_TableInfo(i, 0) = nt Then
                    dr1 = Nothing
                    Dim addition As String = ""
                    'Дополнение списка удаленных значений
                    If BDeleF Then
                        ' With a key, the row is read back from the database using the field in
                        ' Arr_TableInfo(i, 1) as the key column.
                        If Not kod Is Nothing Then
                            Dim ds_l As New DataSet
                            If TypeOfVersion = "0" Then
                                Dim Con As New OleDb.OleDbConnection(S_Con)
                                Dim tblAdapterDel As New OleDb.OleDbDataAdapter("select * from " & nt & " where " & Arr_TableInfo(i, 1) & "='" & Replace(kod, "'", "''") & "' ", Con)
                                Dim cmd As New OleDb.OleDbCommandBuilder(tblAdapterDel)
                                tblAdapterDel.Fill(ds_l)
                            End If

                            If TypeOfVersion = "1" Then
                                Dim Con1 As New SqlConnection(S_Con1)
                                Dim tblAdapterDel As New SqlClient.SqlDataAdapter("select * from " & nt & " where " & Arr_TableInfo(i, 1) & "='" & Replace(kod, "'", "''") & "' ", Con1)
                                Dim cmd As New SqlClient.SqlCommandBuilder(tblAdapterDel)
                                tblAdapterDel.Fill(ds_l, nt)
                            End If

                            If ds_l.Tables(0).Rows.Count > 0 Then dr1 = ds_l.Tables(0).Rows(0)
                        End If
                        ' A DataRow passed by the caller replaces the one just read, so dr wins
                        ' when both are given.
                        If Not dr Is Nothing Then dr1 = dr

                        Dim j As Integer = 0
                        If Not dr1 Is Nothing Then
                            ' Entries follow the table's column order, not the order in
                            ' Arr_TableInfo, and only columns listed in row i appear. For example,
                            ' with two listed fields this gives "Name=PC-01, Room=12".
                            For Each col As DataColumn In dr1.Table.Columns
                                j = 1
                                Do While (Arr_TableInfo(i, j) <> "")
                                    If col.ColumnName.ToString = Arr_TableInfo(i, j) Then
                                        addition += IIf(addition <> "", ", ", "") & Arr_TableInfo(i + 1, j) & "=" & dr1.Item(Arr_TableInfo(i, j)).ToString
                                        Exit Do
                                    End If
                                    j += 1
                                Loop
                            Next
                        End If
                    End If
                    ' The delete is journalled even when BDeleF is off, just with an empty
                    ' addition.
                    SetMagazine(SDele, Arr_TableInfo(i + 1, 0), addition)
                    Exit Do
                End If
                i += 3
            Loop
        End If
    End Sub

    ''' <summary>
    ''' The globals are set before frmSpr is created, so they are already in place when the new MDI
    ''' child loads.
    ''' </summary>
    Public Sub ShowSpr(ByVal nametable As String, ByRef f As Form)
        PEnableSprSele = False
        SprNameTable = nametable
        Dim F_Spr As New frmSpr
        F_Spr.MdiParent = f
        F_Spr.Show()
    End Sub

    Public Sub RefrTxt(ByVal sender As Object, ByVal e As EventArgs)
        Dim txt As TextBox = sender
        ' An empty box or one showing ErrorEmptyString is reset to EmptyString when this handler
        ' runs.
        If txt.Text = "" Or txt.Text = ErrorEmptyString Then txt.Text = EmptyString
    End Sub

    Public Sub RefrTxtSpace(ByVal sender As Object, ByVal e As EventArgs)
        Dim txt As TextBox = sender
        ' Same as RefrTxt, but the placeholder is a single space.
        If txt.Text = "" Or txt.Text = ErrorEmptyString Then txt.Text = " "
    End Sub


    ''' <summary>
    ''' Returns a field value as text. If reading or converting it throws, for example on a DBNull
    ''' value or a missing column, it falls back to a default chosen from the field name.
    ''' </summary>
    Public Function loadText(ByRef dr As DataRow, ByVal NF As String) As String
        Try
            loadText = dr.Item(NF)
        Catch ex As Exception
            ' Field names containing DATE, CHANGE or FLDGARTO, in any letter case, default to
            ' today's date. All other fields default to EmptyString.
            If NF.ToUpper.IndexOf("DATE") >= 0 Or NF.ToUpper.IndexOf("CHANGE") >= 0 Or NF.ToUpper.IndexOf("FLDGARTO") >= 0 Then
                loadText = CDate(Today.ToShortDateString)
            Else
                loadText = EmptyString
            End If
        End Try
    End Function

    Public Function loadTextSpace(ByRef dr As DataRow, ByVal NF As String) As String
        Try
            loadTextSpace = dr.Item(NF)
        Catch ex As Exception
            ' A failed read gives a single space instead of EmptyString.
            loadTextSpace = " "
        End Try
    End Function


    Public Function loadDateText(ByRef dr As DataRow, ByVal NF As String) As String
        Try
            loadDateText = dr.Item(NF)
        Catch ex As Exception
            loadDateText = EmptyString
        End Try
    End Function

    Public Function loadInt(ByRef dr As DataRow, ByVal NF As String) As String
        Try
            loadInt = dr.Item(NF)
        Catch ex As Exception
            ' The result type is String, so this fallback comes back as "0".
            loadInt = 0
        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick an image, but accepts only files directly inside User_Pictures. It stores
    ''' just the file name in txt, which Show_NPict later joins back onto User_Pictures.
    ''' </summary>
    Public Sub open_Nfile(ByRef txt As TextBox, ByRef pct As PictureBox)
        Dim openFD As New OpenFileDialog()
        openFD.Filter = "Image Files (*.bmp;*.jpg;*.gif;*.pcx)|*.bmp;*.jpg;*.gif;*.pcx|Format GIF (*.gif)|*.gif|Bitmap files (*.bmp)|*.bmp|Jpeg files (*.jpg)|*.jpg|Format PCX (*.pcx)|*.pcx"
        Dim dir As String = User_Pictures
        openFD.Title = "Настройка. Укажите путь к файлу с рисунком."
        openFD.InitialDirectory = dir
        openFD.Multiselect = False
        openFD.ShowDialog()
        Dim FullName_set As String = Trim(openFD.FileName)
        ' Cancelling the dialog leaves FileName empty, so nothing changes.
        If Len(FullName_set) > 0 Then
            ' The folder part before the last separator must equal User_Pictures exactly as a
            ' string. Files in a subfolder are rejected the same as files elsewhere.
            If FullName_set.Substring(0, FullName_set.LastIndexOf(IO.Path.DirectorySeparatorChar)) = User_Pictures Then
                If File.Exists(FullName_set) Then
                    txt.Text = FullName_set.Substring(FullName_set.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1).Trim
                    If File.Exists(FullName_set) Then
                        Try
                            pct.Image = System.Drawing.Image.FromFile(FullName_set)
                            pct.Visible = True
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                ' Choosing OK reopens the dialog through a recursive call. Cancel ends the method.
                If MsgBox("Файлы могут быть только из папки для рисунков!" & Chr(13) & "Будете продолжать выбор?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    open_Nfile(txt, pct)
                Else
                    openFD.Dispose()
                    Exit Sub
                End If
            End If
        End If
        openFD.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the picture named in txt from User_Pictures, or hides the box when that file does not
    ''' exist.
    ''' </summary>
    Public Sub Show_NPict(ByRef txt As TextBox, ByRef pct As PictureBox)
        Dim FullName_set As String = User_Pictures & "\" & txt.Text
        If File.Exists(FullName_set) Then
            Try
                Dim oldImage As System.Drawing.Image = pct.Image
                pct.Image = System.Drawing.Image.FromFile(FullName_set)
                ' The old image is disposed only after the new one is set. Image.FromFile keeps
                ' its source file open until the image is disposed.
                If oldImage IsNot Nothing Then oldImage.Dispose()
                pct.Visible = True
            Catch ex As Exception
            End Try
        Else
            Try
                pct.Visible = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same folder-restricted picking as open_Nfile, but for .cfk files in Cfk_dir. It writes the
    ''' name without its extension, so "office.cfk" puts "office" into txt.
    ''' </summary>
    Public Sub open_NfileCfk(ByRef txt As TextBox)
        Dim openFD As New OpenFileDialog()
        openFD.Filter = "Файлы конфигурации (*.cfk)|*.cfk"
        Dim dir As String = Cfk_dir
        openFD.Title = "Настройка. Укажите путь к файлу *.cfk из папки файлов конфигурации."
        openFD.InitialDirectory = dir
        openFD.Multiselect = False
        openFD.ShowDialog()
        Dim FullName_set As String = Trim(openFD.FileName)
        Dim FileName_set As String = ""
        If Len(FullName_set) > 0 Then
            ' The chosen file must sit directly in Cfk_dir, compared as an exact string.
            If FullName_set.Substring(0, FullName_set.LastIndexOf(IO.Path.DirectorySeparatorChar)) = Cfk_dir Then
                If File.Exists(FullName_set) Then
                    FileName_set = FullName_set.Substring(FullName_set.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1).Trim
                    txt.Text = FileName_set.Substring(0, FileName_set.LastIndexOf("."))
                    If File.Exists(FullName_set) Then
                        Try
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    MsgBox("Файл не найден.", MsgBoxStyle.Information, "Внимание ...")
                End If
            Else
                ' Choosing OK reopens the dialog through a recursive call. Cancel ends the method.
                If MsgBox("Файлы могут быть только из папки для файлов конфигураций!" & Chr(13) & "Будете продолжать выбор?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                    open_NfileCfk(txt)
                Else
                    openFD.Dispose()
                    Exit Sub
                End If
            End If
        End If
        openFD.Dispose()
    End Sub

End Module
