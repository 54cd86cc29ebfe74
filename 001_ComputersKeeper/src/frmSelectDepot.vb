''' <summary>
''' A dialog for choosing a warehouse, date, quantity, note and two prices, which it returns to the
''' caller through shared variables rather than a return value. Construction translates captions
''' when Lang is "2", loads the warehouse list and fills cmbDepot. The Leave handlers check the
''' typed values, and Button1 copies every choice into the shared variables and closes the form.
''' enable_Depot is set False on load and True only in Button1, so it shows whether the user
''' confirmed.
''' </summary>
Public Class frmSelectDepot
    Inherits Computers_Keeper.parent
    ''' <summary>
    ''' Holds warehouse codes at the same index as the names in cmbDepot, so a combo index maps
    ''' straight to a code.
    ''' </summary>
    Dim arrDepot(2000) As String
    Dim s1 As String = "Количество не может превышать остаток в картотеке "
    Dim s2 As String = "Внимание ..."
    Dim s3 As String = "Количество не быть нулевым."
    Dim odc1 As System.Data.SqlClient.SqlConnection
    Dim sdaSQLSprDepot As System.Data.SqlClient.SqlDataAdapter
    Dim cb1 As System.Data.SqlClient.SqlCommandBuilder


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        init_comp()

    End Sub

#End Region

    Private Sub init_comp()
        txtNote.Text = EmptyString
        AddHandler txtNote.Leave, AddressOf RefrTxt
        If Lang = "2" Then

            s1 = "The quantity can not exceed the rest in a card file "
            s2 = "Attention ..."
            s3 = "Quantity to not be zero."

            Me.Text = "Choice of a warehouse"

            Label2.Text = "Date"
            Label1.Text = "Quantity"

            Label3.Text = "Note"

            Button1.Text = "Next >>"

        End If
        odc.ConnectionString = S_Con

        Ds_SelectDepot1.tblSprDepot.Clear()
        ' When TypeOfVersion is "0", the designer adapter fills the table. When it is "1", a
        ' SqlClient adapter reuses the same select text on S_Con1. Any other value leaves the
        ' table empty, so cmbDepot is disabled.
        If TypeOfVersion = "0" Then sdaSprDepot.Fill(Ds_SelectDepot1)
        If TypeOfVersion = "1" Then
            odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)
            sdaSQLSprDepot = New System.Data.SqlClient.SqlDataAdapter(sdaSprDepot.SelectCommand.CommandText, odc1)
            cb1 = New System.Data.SqlClient.SqlCommandBuilder(sdaSQLSprDepot)
            sdaSQLSprDepot.Fill(Ds_SelectDepot1, "tblSprDepot")
        End If

        If Ds_SelectDepot1.tblSprDepot.Count > 0 Then
            For i As Integer = 0 To Ds_SelectDepot1.tblSprDepot.Count - 1
                cmbDepot.Items.Add(Trim(Ds_SelectDepot1.tblSprDepot(i).fldName))
                arrDepot(i) = Ds_SelectDepot1.tblSprDepot(i).fldKodDepot
            Next
            ' Preselecting the first entry means Button1's index check passes unless the list was
            ' empty.
            cmbDepot.SelectedIndex = 0
        Else
            cmbDepot.Enabled = False
        End If

        enable_Depot = False

        txtQ.Text = showQ
        showDate = Today
        txtDate.Value = showDate.ToShortDateString

        txt_Price2.Text = ShowPrice2
        txt_Price3.Text = ShowPrice3
    End Sub
    Private Sub txtQ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQ.Leave
        test_int(txtQ)
        ' showQ enters as the upper limit and is later overwritten with the chosen quantity. With
        ' showQ = 5, typing 7 warns "…5." and restores the old text.
        If CDbl(txtQ.Text) > showQ Then
            MsgBox(s1 & Trim(Str(showQ)) & ".", MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
        End If
        If CDbl(txtQ.Text) = 0 Then
            MsgBox(s3, MsgBoxStyle.Exclamation, s2)
            undo_txt(txtQ)
            txtQ.Focus()
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbDepot.SelectedIndex < 0 Then Exit Sub
        ' Round-trips through the short date string to drop any time part.
        showDate = CDate(txtDate.Value.ToShortDateString)
        enable_Depot = True

        strKodDepot = arrDepot(cmbDepot.SelectedIndex)
        showQ = txtQ.Text
        showNote = txtNote.Text

        ShowPrice2 = txt_Price2.Text
        ShowPrice3 = txt_Price3.Text
        Me.Close()
    End Sub

    Private Sub txt_Price2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price2.Leave
        test_int(txt_Price2)
    End Sub

    Private Sub txt_Price3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_Price3.Leave
        test_int(txt_Price3)
    End Sub
End Class
