Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.ComponentModel
Partial Public Class frmMerge : Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMerge))
        Me.trv1 = New System.Windows.Forms.TreeView
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.trv2 = New System.Windows.Forms.TreeView
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.p1 = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.PictureBox
        Me.lsv1 = New System.Windows.Forms.ListView
        Me.Label3 = New System.Windows.Forms.Label
        Me.pgr1 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Up = New System.Windows.Forms.DomainUpDown
        Me.cAuto = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.pct1 = New System.Windows.Forms.PictureBox
        Me.pct2 = New System.Windows.Forms.PictureBox
        Me.pct3 = New System.Windows.Forms.PictureBox
        Me.pct4 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cTime = New System.Windows.Forms.CheckBox
        Me.tTime = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'trv1
        '
        Me.trv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trv1.CheckBoxes = True
        Me.trv1.FullRowSelect = True
        Me.trv1.HideSelection = False
        Me.trv1.HotTracking = True
        Me.trv1.ImageIndex = -1
        Me.trv1.Location = New System.Drawing.Point(8, 24)
        Me.trv1.Name = "trv1"
        Me.trv1.SelectedImageIndex = -1
        Me.trv1.Size = New System.Drawing.Size(656, 240)
        Me.trv1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(680, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(56, 32)
        Me.Button1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Button1, "Добавить базу Access")
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(112, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Базы для объединения"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(680, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Button2, "Удалить базу")
        '
        'trv2
        '
        Me.trv2.CheckBoxes = True
        Me.trv2.FullRowSelect = True
        Me.trv2.HideSelection = False
        Me.trv2.HotTracking = True
        Me.trv2.ImageIndex = -1
        Me.trv2.Location = New System.Drawing.Point(24, 32)
        Me.trv2.Name = "trv2"
        Me.trv2.SelectedImageIndex = -1
        Me.trv2.Size = New System.Drawing.Size(24, 16)
        Me.trv2.TabIndex = 4
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(680, 64)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(56, 32)
        Me.Button4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Button4, "Добавить базу SQL")
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(680, 360)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 32)
        Me.Button5.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Button5, "Объединение баз")
        '
        'p1
        '
        Me.p1.Image = CType(resources.GetObject("p1.Image"), System.Drawing.Image)
        Me.p1.Location = New System.Drawing.Point(464, 264)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(24, 24)
        Me.p1.TabIndex = 10
        Me.p1.TabStop = False
        Me.p1.Visible = False
        '
        'p2
        '
        Me.p2.Image = CType(resources.GetObject("p2.Image"), System.Drawing.Image)
        Me.p2.Location = New System.Drawing.Point(440, 264)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(24, 24)
        Me.p2.TabIndex = 11
        Me.p2.TabStop = False
        Me.p2.Visible = False
        '
        'lsv1
        '
        Me.lsv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lsv1.FullRowSelect = True
        Me.lsv1.GridLines = True
        Me.lsv1.HideSelection = False
        Me.lsv1.Location = New System.Drawing.Point(8, 288)
        Me.lsv1.MultiSelect = False
        Me.lsv1.Name = "lsv1"
        Me.lsv1.Size = New System.Drawing.Size(656, 96)
        Me.lsv1.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(120, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Журнал текущих операций"
        '
        'pgr1
        '
        Me.pgr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgr1.Location = New System.Drawing.Point(8, 392)
        Me.pgr1.Name = "pgr1"
        Me.pgr1.Size = New System.Drawing.Size(656, 16)
        Me.pgr1.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Location = New System.Drawing.Point(672, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Повтор через"
        '
        'Up
        '
        Me.Up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Up.Location = New System.Drawing.Point(688, 200)
        Me.Up.Name = "Up"
        Me.Up.ReadOnly = True
        Me.Up.Size = New System.Drawing.Size(48, 20)
        Me.Up.TabIndex = 9
        '
        'cAuto
        '
        Me.cAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cAuto.Image = CType(resources.GetObject("cAuto.Image"), System.Drawing.Image)
        Me.cAuto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cAuto.Location = New System.Drawing.Point(696, 160)
        Me.cAuto.Name = "cAuto"
        Me.cAuto.Size = New System.Drawing.Size(40, 24)
        Me.cAuto.TabIndex = 7
        Me.cAuto.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(680, 312)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.Button3, "Просмотр журнала объединения баз")
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(720, 312)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 32)
        Me.Button6.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Button6, "Подготовка базы для филиала")
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(720, 107)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(26, 26)
        Me.Button7.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.Button7, "Помощь")
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'pct1
        '
        Me.pct1.Image = CType(resources.GetObject("pct1.Image"), System.Drawing.Image)
        Me.pct1.Location = New System.Drawing.Point(512, 264)
        Me.pct1.Name = "pct1"
        Me.pct1.Size = New System.Drawing.Size(24, 24)
        Me.pct1.TabIndex = 18
        Me.pct1.TabStop = False
        Me.pct1.Visible = False
        '
        'pct2
        '
        Me.pct2.Image = CType(resources.GetObject("pct2.Image"), System.Drawing.Image)
        Me.pct2.Location = New System.Drawing.Point(488, 264)
        Me.pct2.Name = "pct2"
        Me.pct2.Size = New System.Drawing.Size(24, 24)
        Me.pct2.TabIndex = 19
        Me.pct2.TabStop = False
        Me.pct2.Visible = False
        '
        'pct3
        '
        Me.pct3.Image = CType(resources.GetObject("pct3.Image"), System.Drawing.Image)
        Me.pct3.Location = New System.Drawing.Point(560, 264)
        Me.pct3.Name = "pct3"
        Me.pct3.Size = New System.Drawing.Size(24, 24)
        Me.pct3.TabIndex = 20
        Me.pct3.TabStop = False
        Me.pct3.Visible = False
        '
        'pct4
        '
        Me.pct4.Image = CType(resources.GetObject("pct4.Image"), System.Drawing.Image)
        Me.pct4.Location = New System.Drawing.Point(536, 264)
        Me.pct4.Name = "pct4"
        Me.pct4.Size = New System.Drawing.Size(24, 24)
        Me.pct4.TabIndex = 21
        Me.pct4.TabStop = False
        Me.pct4.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(696, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "часов"
        '
        'cTime
        '
        Me.cTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cTime.Location = New System.Drawing.Point(688, 248)
        Me.cTime.Name = "cTime"
        Me.cTime.Size = New System.Drawing.Size(64, 16)
        Me.cTime.TabIndex = 11
        Me.cTime.Text = "Время"
        '
        'tTime
        '
        Me.tTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tTime.Location = New System.Drawing.Point(688, 272)
        Me.tTime.MaxLength = 8
        Me.tTime.Name = "tTime"
        Me.tTime.Size = New System.Drawing.Size(56, 20)
        Me.tTime.TabIndex = 12
        Me.tTime.Text = ""
        '
        'frmMerge
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(760, 419)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button7, Me.Button6, Me.tTime, Me.cTime, Me.Label2, Me.Button3, Me.trv1, Me.pct4, Me.pct3, Me.pct2, Me.pct1, Me.Label4, Me.Up, Me.cAuto, Me.pgr1, Me.Label3, Me.lsv1, Me.p2, Me.p1, Me.Button5, Me.Button4, Me.trv2, Me.Button2, Me.Label1, Me.Button1})
        Me.Name = "frmMerge"
        Me.Text = "Объединение баз"
        Me.ResumeLayout(False)

    End Sub

    '###############################################################################################
    '############################## Управляющие объекты ############################################
    '###############################################################################################

    Public Sub J1Handler(ByVal a As Boolean)
        ' Runs on the UI thread via JobHandler. It re-enables every input the merge run locks and
        ' resets the progress bar to zero.
        MessageSet1("002", "Завершение процедуры объединения баз")
        ' The argument a is not read, so every completion re-enables the same nine controls
        ' whatever flag the worker raised.
        trv1.Enabled = True
        Button1.Enabled = True
        Button4.Enabled = True
        cAuto.Enabled = True
        Up.Enabled = True
        Button5.Enabled = True
        Button2.Enabled = True
        cTime.Enabled = True
        tTime.Enabled = True
        pgr1.Value = 0
    End Sub

    ''' <summary>
    ''' Handles the Message event: the log row raised by the merge is passed unchanged to MessageSet
    ''' once the UI thread is free.
    ''' </summary>
    Protected Sub MessHandler(ByVal drMerge As DataRow)
        ' Worker-thread events must not touch controls directly, so each handler posts to the UI
        ' thread with BeginInvoke, which returns without waiting for the update.
        Me.BeginInvoke(New MessageHandler(AddressOf MessageSet), New Object() {drMerge})
    End Sub

    ''' <summary>
    ''' Handles the Compl event, so J1Handler, which unlocks the form, runs on the UI thread after
    ''' the worker signals the end of the run.
    ''' </summary>
    Protected Sub JobHandler(ByVal a As Boolean)
        Me.BeginInvoke(New JHandler(AddressOf J1Handler), New Object() {a})
    End Sub

    Public Sub ThreadMergeStart()
        ' The merge runs on its own thread. Its progress, messages and completion come back only
        ' through the SetPgr, Message and Compl handlers attached in init_comp.
        ThreadMerge = New Threading.Thread(AddressOf job)
        ' Each call starts a fresh thread, and ThreadMerge then refers to the newest one.
        ThreadMerge.Start()
    End Sub

    ''' <summary>
    ''' Handles the SetPgr event: the worker's progress value z is handed to SetPgrValue on the UI
    ''' thread.
    ''' </summary>
    Protected Sub PHandler(ByVal z As Integer)
        Me.BeginInvoke(New PgrHandler(AddressOf SetPgrValue), New Object() {z})
    End Sub

    Public Sub SetPgrValue(ByVal z As Integer)
        ' The value must lie between pgr1.Minimum and pgr1.Maximum, or the ProgressBar throws
        ' ArgumentOutOfRangeException.
        pgr1.Value = z
    End Sub
    '##############################################################################################
    '############################# Горизонт ########################################################
    '############################################################################################

    Private Sub init_comp()
        ' a receives the converted Boolean for cAuto first and then for cTime.
        Dim a As Boolean = False
        ' GetSetting returns the given default "" when nothing is stored. The test b = "" = False
        ' reads as (b = "") = False, which is true only for a non-empty value.
        Dim b As String = GetSetting(MyName, MySection, name89, "")
        If b = "" = False Then
            Try
                ' The stored string is converted to Boolean. A value that cannot be converted
                ' throws, is caught, and leaves the checkbox unchanged.
                a = b
                cAuto.Checked = a
            Catch ex As Exception

            End Try
        End If
        ' The cTime flag is restored under name91 by the same rule as cAuto.
        b = GetSetting(MyName, MySection, name91, "")
        If b = "" = False Then
            Try
                a = b
                cTime.Checked = a
            Catch ex As Exception

            End Try
        End If
        ' This default stays unless the stored time converts to a Date together with today's date.
        ' A bad value throws before tTime is overwritten.
        tTime.Text = "00:00:30"
        b = GetSetting(MyName, MySection, name92, "")
        If b = "" = False Then
            Try
                Dim d As Date = Today
                ' f serves only as a parse check: the text "today's short date + space + stored
                ' value" must convert to a Date, or the Catch skips the next line.
                Dim f As Date = d.ToShortDateString & " " & b
                tTime.Text = b
            Catch ex As Exception

            End Try
        End If

        Dim i As Integer
        ' The list holds 0 to 24 hours, then whole days as hours: 2*24 = 48 up to 90*24 = 2160,
        ' 114 items in all.
        For i = 0 To 24
            Up.Items.Add(i)
        Next
        For i = 2 To 90
            Up.Items.Add(i * 24)
        Next
        ' The stored repeat interval under name90 is matched against the list items built above.
        b = GetSetting(MyName, MySection, name90, "")
        If b = "" = False Then
            Try
                ' A non-numeric stored value throws here and falls back to the first item.
                Dim k As Integer = b
                For i = 0 To Up.Items.Count - 1
                    ' Items are Integers compared with the stored string. For example, "5" selects
                    ' index 5, and "48" selects index 25 because 0 to 24 fill indexes 0 to 24. A
                    ' number not in the list, such as 30, leaves no item selected.
                    If Up.Items(i) = b Then
                        Up.SelectedIndex = i
                        ' Stops at the first matching entry.
                        GoTo m1
                    End If
                Next
            Catch ex As Exception
                Up.SelectedIndex = 0
            End Try
        Else
            Up.SelectedIndex = 0
        End If
' A match jumps here, and a loop with no match falls through to here.
m1:
        ' These handlers must be attached before ThreadMergeStart can run, or worker events raised
        ' before then are lost.
        AddHandler Compl, AddressOf JobHandler
        AddHandler Message, AddressOf MessHandler
        AddHandler SetPgr, AddressOf PHandler


        ' With "0" the file list is read through OleDb on S_Con, and with "1" through SqlClient on
        ' S_Con1. The adapter kept in db1 or dbSQL1 is the one Button1 and Button4 later pass to
        ' update_table.
        If TypeOfVersion = "0" Then
            c = New OleDbConnection(S_Con)
            db1 = New OleDbDataAdapter("select * from tblFiles ", c)
            ' The command builder derives the insert, update and delete commands for db1 from its
            ' select, so saves through this adapter depend on it. dbc1 keeps it referenced.
            dbc1 = New OleDbCommandBuilder(db1)
            db1.Fill(ds1, "tblFiles")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            dbSQL1 = New SqlClient.SqlDataAdapter("select * from tblFiles ", cSQL)
            dbcSQL1 = New SqlClient.SqlCommandBuilder(dbSQL1)

            dbSQL1.Fill(ds1, "tblFiles")
        End If
        ' The order of Add fixes the image indexes 0 to 3 used by log entries in lsv1.
        iml2 = New ImageList
        iml2.Images.Add(pct1.Image)
        iml2.Images.Add(pct2.Image)
        iml2.Images.Add(pct3.Image)
        iml2.Images.Add(pct4.Image)
        lsv1.SmallImageList = iml2
        lsv1.View = View.Details
        lsv1.Columns.Add("Дата, время", 130, HorizontalAlignment.Center)
        lsv1.Columns.Add("Пользователь", 120, HorizontalAlignment.Left)
        lsv1.Columns.Add("Оператор", 180, HorizontalAlignment.Left)
        lsv1.Columns.Add("Событие", 500, HorizontalAlignment.Left)
        ' p1 becomes index 0 and p2 index 1. Nodes with an empty Patch get index 1, all others
        ' index 0.
        iml1 = New ImageList
        iml1.Images.Add(p1.Image)
        iml1.Images.Add(p2.Image)
        trv1.ImageList = iml1
        ' Each stored row becomes one mFiles node built from that row by setP.
        For Each dr In ds1.Tables("tblFiles").Rows
            Dim n As New mFiles
            n.setP(dr)
            If n.Patch = EmptyString Then
                n.ImageIndex = 1
                n.SelectedImageIndex = 1
            Else
                n.ImageIndex = 0
                n.SelectedImageIndex = 0
            End If
            trv1.Nodes.Add(n)
        Next
        ' The timer is started only after the list and icons are in place. With its 10000 ms
        ' interval, the first tick comes about ten seconds later.
        Timer1.Enabled = True


    End Sub

    '############################################################################################
    'Добавление объявляемой  db в панель объединения
    '############################################################################################
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Clear drops the cached rows without marking them deleted, so the update that follows
            ' does not remove them from the table. The tree keeps showing the full list.
            ds1.Tables("tblFiles").Clear()
        Catch ex As Exception

        End Try

        Dim dr As DataRow
        ' The dialog opens in Cur_Dir and lists only .mdb files, so the working database's folder
        ' is the first one shown.
        Dim o As New OpenFileDialog
        o.Filter = "mdb file|*.mdb"
        Dim s As String = Cur_Dir
        Dim s1 As String = ""
        o.Title = "Укажите путь к файлу Computers Keeper.mdb"
        Dim str As String
        o.InitialDirectory = s
        ' The dialog result is ignored. On cancel FileName stays empty and the length check below
        ' stops the add.
        o.ShowDialog()
        ' Trimming means a name of only spaces counts as empty, the same as a cancelled dialog.
        str = Trim(o.FileName)
        If Len(str) > 0 Then
            ' Only a file whose name equals name_Data exactly is accepted. The one in Cur_Dir is
            ' the working database and is refused.
            If str.Substring(str.LastIndexOf(IO.Path.DirectorySeparatorChar) + 1) = name_Data Then
                ' The refused path is built from Cur_Dir, the platform separator and name_Data,
                ' and is compared exactly.
                If str <> Cur_Dir & IO.Path.DirectorySeparatorChar & name_Data Then
                    For Each node As mFiles In trv1.Nodes
                        ' Duplicates are found by trimmed path. The comparison is case-sensitive.
                        If node.Patch.Trim = str.Trim Then
                            MsgBox("Эта база уже есть в списке.", MsgBoxStyle.Information, "Внимание ...")
                            Exit Sub
                        End If
                    Next

                    'Добавление новой строки
                    dr = ds1.Tables("tblFiles").NewRow
                    add_tmp(dr, "fldKodFiles")
                    dr("fldPatch") = str
                    dr("fldChecked") = False
                    ' An Access entry needs no SQL server fields, so they stay empty. Its
                    ' non-empty path gives it icon 0.
                    dr("fldNameSQL") = EmptyString
                    dr("fldNameUser") = EmptyString
                    dr("fldPass") = EmptyString
                    dr("fldDataBase") = EmptyString
                    dr("fldNT") = False
                    ' ds1 was cleared at the top, so when update_table runs, the new row is the
                    ' only one in the table.
                    add_Row(ds1, dr, "tblFiles", "fldKodFiles")
                    ' Only one of these two saves runs, chosen by TypeOfVersion. With any other
                    ' value the node is still added below but the row is not stored.
                    If TypeOfVersion = "0" Then update_table(ds1, db1, "tblFiles", "fldKodFiles", dr, True, 1)
                    If TypeOfVersion = "1" Then update_table(ds1, dbSQL1, "tblFiles", "fldKodFiles", dr, 1)

                    Dim n As New mFiles
                    n.setP(dr)

                    ' The same rule as in init_comp, so added nodes and loaded nodes get icons the
                    ' same way.
                    If n.Patch = EmptyString Then
                        n.ImageIndex = 1
                        n.SelectedImageIndex = 1
                    Else
                        n.ImageIndex = 0
                        n.SelectedImageIndex = 0
                    End If
                    trv1.Nodes.Add(n)

                Else
                    MsgBox("Нельзя выбирать рабочую базу.", MsgBoxStyle.Information, "Внимание ...")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The stored row is deleted before the node is removed. tblCommand has no Try around it, so an
    ''' exception it throws leaves the node in the list.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not trv1.SelectedNode Is Nothing Then
            If MsgBox("Таблица будет удалена из списка баз для объединения." & Chr(13) & _
                                                   "Вы уверены, что действительно хотите это сделать?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Внимание ...") = MsgBoxResult.Ok Then
                ' The node's Tag is used as the fldKodFiles key. Single quotes are doubled so the
                ' value stays one string literal.
                tblCommand("Delete from tblFiles where fldKodFiles='" & Replace(CStr(trv1.SelectedNode.Tag), "'", "''") & "' ")
                trv1.SelectedNode.Remove()
            End If

        End If
    End Sub

    Private Sub trv1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv1.MouseDown
        ' Selecting the node under the cursor on any mouse button makes Button2 act on the node
        ' the user last clicked.
        mySelNodeTRV1 = trv1.GetNodeAt(e.X, e.Y)

        ' A click on empty space sets mySelNodeTRV1 to Nothing but leaves the previous selection
        ' in place, so Button2 still acts on that node.
        If Not mySelNodeTRV1 Is Nothing Then
            trv1.SelectedNode = mySelNodeTRV1
            trv1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Same selection rule for trv2: the node under the cursor is selected on any button, and
    ''' mySelNodeTRV2 keeps the last hit or Nothing.
    ''' </summary>
    Private Sub trv2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trv2.MouseDown
        mySelNodeTRV2 = trv2.GetNodeAt(e.X, e.Y)

        If Not mySelNodeTRV2 Is Nothing Then
            trv2.SelectedNode = mySelNodeTRV2
            trv2.Select()
        End If
    End Sub

End Class
