' Edits where a device is placed and when it is removed, for the device whose code is in
' strKodDevice. init_comp fills three lookup combo boxes from the dataset and keeps each row's
' code in a parallel array at the same index as the shown name. It then loads the device row,
' selects the combo items that match the row's stored codes, and fills the text boxes. The ok
' method writes the selected codes and the text back into the row and passes it to update_table.
' ok runs from both Button1 and the form's Closing event.
Imports System.Data.OleDb

Partial Public Class frmPlacing

    ''' <summary>
    ''' Index i of each array holds the code for combo item i, so arr(SelectedIndex) is the code to
    ''' save. Unfilled slots stay Nothing, and set_index treats the first Nothing as the end of the
    ''' list.
    ''' </summary>
    Private arrState(2000) As String
    Private arrLiquidate(2000) As String
    Private arrPlacing(2000) As String
    ''' <summary>
    ''' Used as both the text and the caption of the box shown when no device row is loaded; it is
    ''' replaced when Lang is "2".
    ''' </summary>
    Private s2 As String = "Ошибка ..."

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        init_comp()
    End Sub

    Private Sub init_comp()
        'выбор языка
        If Lang = "2" Then
            s2 = "Mistake ..."
            Me.Text = "Make a mark about removal"
            Label22.Text = "Date placing"
            Label23.Text = "Name of employee"
            Label24.Text = "Reason of placing"
            Label17.Text = "Device status"
            Label20.Text = "Date liquidation"
            Label21.Text = "Reason liquidation"
            Label30.Text = "Note"
            Button1.Text = "Next >>"
        End If

        AddHandler txtFioPlacing.Leave, AddressOf RefrTxt
        AddHandler txtNote.Leave, AddressOf RefrTxt

        ' The connection string must be set before any of the Fill calls below.
        odc.ConnectionString = S_Con
        Ds_DevicePlacing1.Clear()

        'заполняем коллекцию состояний
        sdaState.Fill(Ds_DevicePlacing1)
        'заполняем коллекцию ликвидации
        sdaLiquidate.Fill(Ds_DevicePlacing1)
        'заполняем коллекцию причин установки
        sdaPlacing.Fill(Ds_DevicePlacing1)

        'запоняем комбобокс состояний
        If Ds_DevicePlacing1.tblSprState.Count > 0 Then
            Dim i As Integer

            ' Only the displayed name is trimmed; the code is stored as read, so set_index
            ' compares untrimmed codes.
            For i = 0 To Ds_DevicePlacing1.tblSprState.Count - 1
                cmbState.Items.Add(Trim(Ds_DevicePlacing1.tblSprState.Item(i).fldName))
                arrState(i) = Ds_DevicePlacing1.tblSprState.Item(i).fldKodState
            Next
            cmbState.SelectedIndex = 0
        Else
            ' An empty lookup table leaves the combo disabled with SelectedIndex -1, so ok leaves
            ' that code in the row unchanged.
            cmbState.Enabled = False
        End If

        'запоняем комбобокс ликвидации
        If Ds_DevicePlacing1.tblSprLiquidate.Count > 0 Then
            Dim i As Integer

            For i = 0 To Ds_DevicePlacing1.tblSprLiquidate.Count - 1
                cmbLiquidate.Items.Add(Trim(Ds_DevicePlacing1.tblSprLiquidate.Item(i).fldName))
                arrLiquidate(i) = Ds_DevicePlacing1.tblSprLiquidate.Item(i).fldKodLiquidate
            Next
            cmbLiquidate.SelectedIndex = 0
        Else
            cmbLiquidate.Enabled = False
        End If

        'запоняем комбобокс причин установки
        If Ds_DevicePlacing1.tblSprPlacing.Count > 0 Then
            Dim i As Integer
            For i = 0 To Ds_DevicePlacing1.tblSprPlacing.Count - 1
                cmbPlacing.Items.Add(Trim(Ds_DevicePlacing1.tblSprPlacing.Item(i).fldName))
                arrPlacing(i) = Ds_DevicePlacing1.tblSprPlacing.Item(i).fldKodPlacing
            Next
            cmbPlacing.SelectedIndex = 0
        Else
            cmbPlacing.Enabled = False
        End If

        'заполняем таблицу device
        sdaDevicePlacing.SelectCommand.Parameters("fldKodDevice").Value = strKodDevice
        ' The lookup arrays are filled first because set_index needs them once the device row is
        ' loaded.
        sdaDevicePlacing.Fill(Ds_DevicePlacing1)

        If Ds_DevicePlacing1.tblDevice.Count > 0 Then

            ' Each row is read at the binding position of tblDevice, and ok writes to the same
            ' position.
            set_index(arrState, Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodState, cmbState)
            set_index(arrPlacing, Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodPlacing, cmbPlacing)
            set_index(arrLiquidate, Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodLiquidate, cmbLiquidate)

            ' The placing date box always starts at today's date, not the stored fldDatePlacing,
            ' and ok writes that box back.
            Set_RecDate(Today, txtDatePlacing)
            txtFioPlacing.Text = Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldFioPlacing
            Set_RecDate(Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldLiquidate, txtLiquidate)
            txtNote.Text = Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldNote

        Else
            MsgBox(s2, MsgBoxStyle.Exclamation, s2)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ok()
        Me.Close()
    End Sub

    Private Sub ok()
        ' With no loaded row, nothing is written or saved.
        If Ds_DevicePlacing1.tblDevice.Count = 0 Then Exit Sub
        ' A SelectedIndex of -1 skips the assignment, so the row keeps its old code.
        If cmbLiquidate.SelectedIndex >= 0 Then Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodLiquidate = arrLiquidate(cmbLiquidate.SelectedIndex)
        If cmbState.SelectedIndex >= 0 Then Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodState = arrState(cmbState.SelectedIndex)
        If cmbPlacing.SelectedIndex >= 0 Then Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldKodPlacing = arrPlacing(cmbPlacing.SelectedIndex)

        Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldNote = txtNote.Text
        Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldDatePlacing = Add_RecDate(txtDatePlacing)
        Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldFioPlacing = txtFioPlacing.Text
        Ds_DevicePlacing1.tblDevice.Item(Me.BindingContext(Ds_DevicePlacing1, "tblDevice").Position).fldLiquidate = Add_RecDate(txtLiquidate)

        update_table(Ds_DevicePlacing1, sdaDevicePlacing, "tblDevice", "fldKodDevice")
    End Sub

    Private Sub set_index(ByVal m_s() As String, ByVal kod As String, ByRef cmb As ComboBox)
        Dim i As Integer = 0
        ' The scan stops at the end of the array or at the first Nothing. For example, with codes
        ' "1","2","5" and kod "5", it selects index 2.
        Do While i <= m_s.Length - 1 AndAlso Not m_s(i) Is Nothing
            If m_s(i) = kod Then
                cmb.SelectedIndex = i
                Exit Sub
            End If
            i = i + 1
        Loop
        ' An unknown code selects the first item, so the next ok call saves that item's code in
        ' place of the original.
        If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Any close, including the window's close box, saves the form's values.
    ''' </summary>
    Private Sub frmPlacing_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ok()
    End Sub
End Class
