' Shows a record's placing details in an editable form and hands the edited values back through
' shared StrShow and EShow variables. On construction, init_comp loads three lookup tables through
' OleDb or SqlClient, depending on TypeOfVersion. It fills each combo with names and keeps a
' parallel array of codes, then preselects items from the incoming StrShow values. When the form
' closes, ok turns the selected combo positions back into codes and stores them with the text
' fields and checkbox flags.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class frmShowPlacing
    Inherits parent

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()
    End Sub

    ''' <summary>
    ''' The slot index equals the item position in cmbState. Slots past the last loaded row stay
    ''' Nothing, and set_index treats the first Nothing as the end of the list.
    ''' </summary>
    Dim arrState(200000) As String 'Массив для хранения кодов состояний.
    Dim arrLiquidate(200000) As String 'Массив для хранения кодов ликвидации.
    Dim arrPlacing(200000) As String 'Массив для хранения кодов установки.

    Dim c As OleDbConnection
    Dim da, da1, da2 As OleDbDataAdapter
    Dim cm, cm1, cm2 As OleDbCommandBuilder
    Dim ds As New DataSet
    Dim dr As DataRow

    Dim cSQL As System.Data.SqlClient.SqlConnection
    Dim daSQL, daSQL1, daSQL2 As SqlDataAdapter
    Dim cmSQL, cmSQL1, cmSQL2 As SqlCommandBuilder

    Private Sub init_comp()

        AddHandler txtFioPlacing.Leave, AddressOf Module_main.RefrTxt
        AddHandler txtNote.Leave, AddressOf Module_main.RefrTxt


        If TypeOfVersion = "0" Then
            'Открываем БД. Начало.
            c = New OleDbConnection(S_Con)
            'Таблицы для загрузки в ComboBox.
            da = New OleDbDataAdapter("select * from tblSprPlacing ", c)
            cm = New OleDbCommandBuilder(da)
            ' Fill without a table name gives the table a default name. That is why the placing
            ' rows are read through Tables(0) below, which also holds in the SqlClient branch
            ' because that table is filled first.
            da.Fill(ds)
            da1 = New OleDbDataAdapter("select * from tblSprState ", c)
            cm1 = New OleDbCommandBuilder(da1)
            da1.Fill(ds, "tblSprState")

            da2 = New OleDbDataAdapter("select * from tblSprLiquidate", c)
            cm2 = New OleDbCommandBuilder(da2)
            da2.Fill(ds, "tblSprLiquidate")
        End If
        If TypeOfVersion = "1" Then
            'Открываем БД. Начало.
            cSQL = New System.Data.SqlClient.SqlConnection(S_Con1)
            'Таблицы для загрузки в ComboBox.
            daSQL = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprPlacing ", cSQL)
            cmSQL = New System.Data.SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprPlacing")
            daSQL1 = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprState ", cSQL)
            cmSQL1 = New System.Data.SqlClient.SqlCommandBuilder(daSQL1)
            daSQL1.Fill(ds, "tblSprState")

            daSQL2 = New System.Data.SqlClient.SqlDataAdapter("select * from tblSprLiquidate", cSQL)
            cmSQL2 = New System.Data.SqlClient.SqlCommandBuilder(daSQL2)
            daSQL2.Fill(ds, "tblSprLiquidate")
        End If
        ' J advances in step with Items.Add, so arrPlacing(J) holds the code for combo item J.
        Dim J As Integer = 0
        If ds.Tables(0).Rows.Count > 0 Then
            For Each dr In ds.Tables(0).Rows
                cmbPlacing.Items.Add(dr("fldName"))
                arrPlacing(J) = dr("fldKodPlacing")
                J = J + 1
            Next
            cmbPlacing.SelectedIndex = 0
        Else
            ' An empty table leaves the combo with no items and SelectedIndex -1, and ok then
            ' keeps the previous StrShowKodPlacing.
            cmbPlacing.Enabled = False
        End If

        J = 0

        If ds.Tables("tblSprState").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblSprState").Rows
                'Настраиваем выпадающий список состояние.
                cmbState.Items.Add(dr("fldName"))
                arrState(J) = dr("fldKodState")   'Делаем массив зеркальным выпадающему списку.
                J = J + 1
            Next
            cmbState.SelectedIndex = 0
        Else
            cmbState.Enabled = False
        End If

        J = 0

        If ds.Tables("tblSprLiquidate").Rows.Count > 0 Then
            For Each dr In ds.Tables("tblSprLiquidate").Rows
                cmbLiquidate.Items.Add(dr("fldName"))
                arrLiquidate(J) = dr("fldKodLiquidate")    'Делаем массив зеркальным выпадающему списку.
                J = J + 1
            Next
            cmbLiquidate.SelectedIndex = 0
        Else
            cmbLiquidate.Enabled = False
        End If

        'Заполняем даные полями из AddNoteInDb1.
        Dim dtPlacing As Date
        ' If the stored date string does not parse, the picker keeps its default value rather than
        ' failing.
        If Date.TryParse(StrShowDatePlacing, dtPlacing) Then txtDatePlacing.Value = dtPlacing
        txtFioPlacing.Text = StrShowFioPlacing
        set_index(arrPlacing, StrShowKodPlacing, cmbPlacing)
        set_index(arrState, StrShowKodState, cmbState)
        'состояние ликвидации
        Set_RecDate(StrShowLiquidate, txtLiquidate)
        set_index(arrLiquidate, StrShowKodLiquidate, cmbLiquidate)
        txtNote.Text = StrShowNote

    End Sub

    ''' <summary>
    ''' Linear search for kod among the loaded codes, stopping at the first Nothing entry. For
    ''' example, with codes {"3","7"} and kod "7", index 1 is selected. With kod "9", the scan
    ''' reaches the Nothing at slot 2 and the first item is selected instead.
    ''' </summary>
    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim ii As Integer = 0
        While ii <= m_s.Length - 1 AndAlso Not m_s(ii) Is Nothing
            If m_s(ii) = kod Then
                cmb.SelectedIndex = ii
                Exit Sub
            End If
            ii = ii + 1
        End While

        ' A missing or unmatched code falls back to the first item, unless the combo is empty.
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Closing the form any way, including the window close box, runs ok, so edits are always
    ''' written back to the shared variables.
    ''' </summary>
    Private Sub frmShowPlacing_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Подготовка к закрытию формы Добавления оборудования -> ok
        ok()
    End Sub

    Private Sub ok()
        'Подготовка к закрытию формы Добавления оборудования
        StrShowDatePlacing = txtDatePlacing.Value.ToShortDateString
        StrShowFioPlacing = txtFioPlacing.Text
        ' The guard skips the lookup when the combo has no selection, so a -1 index never reaches
        ' the array.
        If cmbPlacing.SelectedIndex >= 0 Then StrShowKodPlacing = arrPlacing(cmbPlacing.SelectedIndex)
        If cmbState.SelectedIndex >= 0 Then StrShowKodState = arrState(cmbState.SelectedIndex)
        StrShowLiquidate = Add_RecDate(txtLiquidate)
        If cmbLiquidate.SelectedIndex >= 0 Then StrShowKodLiquidate = arrLiquidate(cmbLiquidate.SelectedIndex)
        StrShowNote = txtNote.Text

        ' The checkbox flags are copied whatever their state and are kept separately from the
        ' values above.
        EShowDatePlacing = CDatePlacing.Checked
        EShowFioPlacing = CFioPlacing.Checked
        EShowKodPlacing = cKodPlacing.Checked
        EShowKodState = cKodState.Checked
        EShowLiquidate = cLiquidate.Checked
        EShowKodLiquidate = CKodLiquidate.Checked
        EShowNote = cNote.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Close raises Closing, which calls ok a second time with the same control values, so the
        ' result is the same.
        ok()
        Me.Close()
    End Sub
End Class
