' Moves records between the database and this form's controls. It loads single place or person
' rows into tree nodes with their icons, lists grouped values such as inventory numbers into text
' boxes, and copies row fields into the edit controls and back. It also shows the two attached
' pictures. Each query goes through OleDb when TypeOfVersion is "0" and through SqlClient when it
' is "1", with the same SQL apart from parameter markers. setPlace and setPeople share the form's
' ds and clear it before each fill, so rows left by one call are gone after the next. The load
' methods end in showPct, which takes picture file names from the form-level dr rather than from
' the row passed in.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSprPeopleNew
    Inherits Computers_Keeper.parent



    ''' <summary>
    ''' Looks up one place by its code and, if found, appends a tree node for it whose icon comes
    ''' from the fldIconPlace bytes. The icon is added to the end of im and both image indexes point
    ''' at Count - 1, so every successful call grows the list by one image. With no matching row,
    ''' nothing is added to the tree or the list.
    ''' </summary>
    Private Sub setPlace(ByRef trv As TreeView, ByVal kp As String, ByRef im As ImageList)
        Dim dr As DataRow

        ' ds is shared with setPeople; clearing it drops earlier lookups so that Rows(0) below is
        ' the row just fetched. Any error raised by Clear is swallowed.
        Try
            ds.Clear()
        Catch ex As Exception
        End Try


        If TypeOfVersion = "0" Then
            ' OleDb binds ? markers by position, so the parameter name is only a label; the
            ' parameters are cleared again after the fill so the adapter can be reused with other
            ' text.
            da5.SelectCommand.CommandText = ("select * from tblSprPlace where fldKodPlace=? ")
            da5.SelectCommand.Parameters.Clear()
            da5.SelectCommand.Parameters.AddWithValue("@kp", kp)
            da5.Fill(ds, "tblSprPlace")
            da5.SelectCommand.Parameters.Clear()
        End If

        If TypeOfVersion = "1" Then
            ' SqlClient binds by name, so the @kp marker must match the name given to
            ' AddWithValue.
            daSQL5.SelectCommand.CommandText = ("select * from tblSprPlace where fldKodPlace=@kp ")
            daSQL5.SelectCommand.Parameters.Clear()
            daSQL5.SelectCommand.Parameters.AddWithValue("@kp", kp)
            daSQL5.Fill(ds, "tblSprPlace")
            daSQL5.SelectCommand.Parameters.Clear()
        End If

        Dim mtr As New Module_main.MTr
        If ds.Tables("tblSprPlace").Rows.Count > 0 Then
            dr = ds.Tables("tblSprPlace").Rows(0)
            mtr.KodPlace = dr("fldKodPlace")
            mtr.SetString(dr)

            ' The icon column holds image bytes; they are wrapped in a memory stream and decoded
            ' with Image.FromStream.
            Dim IcoStream As New System.IO.MemoryStream(DirectCast(dr("fldIconPlace"), Byte()))
            im.Images.Add((System.Drawing.Image.FromStream(IcoStream)))
            mtr.Tag = dr("fldKodPlace")
            mtr.ImageIndex = im.Images.Count - 1
            mtr.SelectedImageIndex = im.Images.Count - 1

            trv.Nodes.Add(mtr)
        End If


    End Sub

    ''' <summary>
    ''' Same lookup as setPlace, but for a person row keyed by fldKodPeople, with its icon taken
    ''' from fldIco. It uses the da4/daSQL4 adapters and leaves its result in the shared ds.
    ''' </summary>
    Private Sub setPeople(ByRef trv As TreeView, ByVal kp As String, ByRef im As ImageList)
        Dim dr As DataRow

        Try
            ds.Clear()
        Catch ex As Exception
        End Try


        If TypeOfVersion = "0" Then
            da4.SelectCommand.CommandText = ("select * from tblSprPeople where fldKodPeople=? ")
            da4.SelectCommand.Parameters.Clear()
            da4.SelectCommand.Parameters.AddWithValue("@kp", kp)
            da4.Fill(ds, "tblSprPeople")
            da4.SelectCommand.Parameters.Clear()
        End If

        If TypeOfVersion = "1" Then
            daSQL4.SelectCommand.CommandText = ("select * from tblSprPeople where fldKodPeople=@kp ")
            daSQL4.SelectCommand.Parameters.Clear()
            daSQL4.SelectCommand.Parameters.AddWithValue("@kp", kp)
            daSQL4.Fill(ds, "tblSprPeople")
            daSQL4.SelectCommand.Parameters.Clear()
        End If

        Dim mtr As New Module_main.MTr
        If ds.Tables("tblSprPeople").Rows.Count > 0 Then
            dr = ds.Tables("tblSprPeople").Rows(0)
            mtr.KodPeople = dr("fldKodPeople")
            mtr.SetString(dr)

            Dim IcoStream As New System.IO.MemoryStream(DirectCast(dr("fldIco"), Byte()))
            im.Images.Add((System.Drawing.Image.FromStream(IcoStream)))
            mtr.Tag = dr("fldKodPeople")
            mtr.ImageIndex = im.Images.Count - 1
            mtr.SelectedImageIndex = im.Images.Count - 1

            trv.Nodes.Add(mtr)
        End If


    End Sub


    ''' <summary>
    ''' Appends to text a comma-separated list of the inventory numbers of devices tied to site k,
    ''' either through their person or through their place. Each half groups by fldInvNom, so max()
    ''' returns each distinct number, and UNION merges both halves without duplicates before
    ''' ordering by k.
    ''' </summary>
    Private Sub setNom1(ByVal k As String, ByRef text As TextBox)
        Dim ds1 As New DataSet
        Dim oledbDataSet As OleDbDataAdapter
        Dim oleDbcb As OleDbCommandBuilder
        Dim sqlcCommand As SqlDataAdapter
        Dim sqlDCommand As SqlCommandBuilder
        Dim dr As DataRow
        If TypeOfVersion = "0" Then

            oledbDataSet = New OleDbDataAdapter("select max(tblDevice.fldInvNom) as k from tblDevice, tblSprPeople where tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and tblSprPeople.fldKodSite=? group by tblDevice.fldInvNom ", New OleDbConnection(S_Con))
            oledbDataSet.SelectCommand.CommandText += (" UNION select max(tblDevice.fldInvNom) as k from tblDevice, tblSprPlace where tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and tblSprPlace.fldKodSite=? group by tblDevice.fldInvNom Order by k")
            ' The two ? markers are positional, so the same site code is bound twice, once for
            ' each half of the UNION.
            oledbDataSet.SelectCommand.Parameters.AddWithValue("@k1", k)
            oledbDataSet.SelectCommand.Parameters.AddWithValue("@k2", k)
            oleDbcb = New OleDbCommandBuilder(oledbDataSet)
            oledbDataSet.Fill(ds1)

        End If

        If TypeOfVersion = "1" Then
            sqlcCommand = New SqlDataAdapter("select max(tblDevice.fldInvNom) as k from tblDevice, tblSprPeople where tblDevice.fldKodPeople=tblSprPeople.fldKodPeople and tblSprPeople.fldKodSite=@k group by tblDevice.fldInvNom ", New SqlConnection(S_Con1))
            sqlcCommand.SelectCommand.CommandText += (" UNION select max(tblDevice.fldInvNom) as k from tblDevice, tblSprPlace where tblDevice.fldKodPlace=tblSprPlace.fldKodPlace and tblSprPlace.fldKodSite=@k group by tblDevice.fldInvNom Order by k")
            ' With named parameters, a single @k value serves both halves of the query.
            sqlcCommand.SelectCommand.Parameters.AddWithValue("@k", k)
            sqlDCommand = New SqlCommandBuilder(sqlcCommand)
            sqlcCommand.Fill(ds1, "tblDevice")
        End If

        Dim s As String = ""

        ' Example: numbers "10" and "12" give "Инвентарные номера: 10, 12"; with no devices the
        ' label is still appended, followed by an empty list.
        For Each dr In ds1.Tables(0).Rows
            s += IIf(s <> "", ", ", "") + dr("k")
        Next
        text.AppendText("Инвентарные номера: " + s)

    End Sub
    ''' <summary>
    ''' Generic form of setNom1: lists the distinct values of column Nf in table Nt whose Nk column
    ''' equals k, sorted, into text. Nt, Nf and Nk are spliced into the SQL text as table and column
    ''' names, while k is passed as a parameter. When b is True the box is cleared first; otherwise
    ''' values follow what is already there.
    ''' </summary>
    Private Sub setNom(ByVal Nt As String, ByVal Nf As String, ByVal Nk As String, ByVal k As String, ByRef text As TextBox, Optional b As Boolean = True)
        Dim ds1 As New DataSet
        Dim oledbDataSet As OleDbDataAdapter
        Dim oleDbcb As OleDbCommandBuilder
        Dim sqlcCommand As SqlDataAdapter
        Dim sqlDCommand As SqlCommandBuilder
        Dim dr As DataRow

        If b Then
            text.Clear()
        End If
        If TypeOfVersion = "0" Then

            oledbDataSet = New OleDbDataAdapter("select max(" + Nf + ") as " + Nf + " from " + Nt + " where " + Nk + "=? group by " + Nf + " order by " + Nf, New OleDbConnection(S_Con))
            oledbDataSet.SelectCommand.Parameters.AddWithValue("@k", k)
            oleDbcb = New OleDbCommandBuilder(oledbDataSet)
            oledbDataSet.Fill(ds1)
        End If

        If TypeOfVersion = "1" Then

            sqlcCommand = New SqlDataAdapter("select max(" + Nf + ") as " + Nf + " from " + Nt + " where " + Nk + "=@k group by " + Nf + " order by " + Nf, New SqlConnection(S_Con1))
            sqlcCommand.SelectCommand.Parameters.AddWithValue("@k", k)
            sqlDCommand = New SqlCommandBuilder(sqlcCommand)
            sqlcCommand.Fill(ds1, Nt)
        End If

        ' A separator is added only when the box already holds text, e.g. existing "A" with values
        ' "1" and "2" becomes "A, 1, 2".
        For Each dr In ds1.Tables(0).Rows
            text.Text += IIf(text.Text <> "", ", ", "") + dr(Nf)
        Next

    End Sub


    ''' <summary>
    ''' Runs comm on sc, a late-bound object so that either an OleDb or a Sql command can be passed,
    ''' and returns the scalar result to the caller through sexec. The connection is opened if
    ''' closed and left open afterwards.
    ''' </summary>
    Private Sub setText(ByRef sc As Object, ByVal comm As String, ByRef text As TextBox, ByRef sexec As String, ByVal sz As String, Optional b As Boolean = True)
        sc.CommandText = comm
        If sc.Connection.State = ConnectionState.Closed Then
            sc.Connection.Open()
        End If
        Dim res As Object = sc.ExecuteScalar
        ' DBNull becomes Nothing, so sexec ends up empty and the append below is skipped.
        If IsDBNull(res) Then res = Nothing
        sexec = res
        ' Example: sz "Tel: ", result "123" and b True append "Tel: 123" plus a newline; with b
        ' False successive values run together on one line.
        If sexec <> "" Then
            text.Text += sz + sexec + IIf(b, vbNewLine, "")
        End If
    End Sub


    ''' <summary>
    ''' Copies the listed columns of dr into the general text boxes through loadText, including the
    ''' shared tUser, tChange and tOperator boxes, then refreshes the pictures.
    ''' </summary>
    Private Sub setInfo(ByRef dr As DataRow)

        tXtBoss.Text = Module_main.loadText(dr, "fldKodBoss")
        TxtFax.Text = Module_main.loadText(dr, "fldFax")
        txtUAdr.Text = loadText(dr, "fldUAdr")
        txtPhone.Text = Module_main.loadText(dr, "fldPhone")
        txtNote.Text = loadText(dr, "fldNote")
        txtAdr.Text = Module_main.loadText(dr, "fldAdr")
        txtEmail.Text = Module_main.loadText(dr, "fldEmail")
        tUser.Text = Module_main.loadText(dr, "fldUser")
        tChange.Text = Module_main.loadText(dr, "fldChange")
        tOperator.Text = Module_main.loadText(dr, "fldOperator")
        ' showPct reads the form's own dr field, not this argument, so the pictures follow
        ' whichever row that field holds.
        showPct()

    End Sub


    ''' <summary>
    ''' Loads a person row into the person controls. Text columns go through loadText and dates
    ''' through Set_RecDate. The boolean columns and fldChange are read straight from the row.
    ''' </summary>
    Private Sub setInfoPeople(ByRef dr As DataRow)
        txtFio.Text = Module_main.loadText(dr, "fldFio")
        txtTn.Text = Module_main.loadText(dr, "fldTn")
        txtAdrS.Text = Module_main.loadText(dr, "fldAdr")
        txtNetName.Text = Module_main.loadText(dr, "fldNetName")
        txtPhoneS.Text = Module_main.loadText(dr, "fldPhone")
        txtDol.Text = Module_main.loadText(dr, "fldDol")
        txtNoteS.Text = Module_main.loadText(dr, "fldNote")
        Set_RecDate(Module_main.loadText(dr, "fldDatePr"), txtDatePr)

        Set_RecDate(Module_main.loadText(dr, "fldDateUv"), txtDateUv)

        txtInnS.Text = Module_main.loadText(dr, "fldInnS")
        txtOm.Checked = dr("fldOm")
        txtSm.Checked = dr("fldSm")
        txtDm.Checked = dr("fldDm")
        txtSot.Text = Module_main.loadText(dr, "fldSot")
        txtPad.Text = Module_main.loadText(dr, "fldPad")
        txtFaxS.Text = Module_main.loadText(dr, "fldFaxS")
        txtEMailS.Text = Module_main.loadText(dr, "fldEmailS")
        txtAddNetName.Text = Module_main.loadText(dr, "fldAddNetName")
        txtNFile.Text = Module_main.loadText(dr, "fldNFile")
        txtNFileI.Text = Module_main.loadText(dr, "fldNFileI")
        tUser.Text = Module_main.loadText(dr, "fldUser")
        tChange.Text = dr("fldChange")
        tOperator.Text = Module_main.loadText(dr, "fldOperator")
        CheckBox1.Checked = dr("fldE")
        showPct()
        Set_RecDate(Module_main.loadText(dr, "fldDateBirth"), txtDateBirth)
        ' fldSex True selects the first entry of cmbSex and anything else the second;
        ' setInfoPeople1 maps back the same way.
        If dr("fldSex") = True Then
            cmbSex.SelectedIndex = 0
        Else
            cmbSex.SelectedIndex = 1
        End If
        checkInternet.Checked = dr("fldInternet")
        CheckLocalEMail.Checked = dr("fldLocalEMail")
        CheckPublicEMail.Checked = dr("fldPublicEMail")


        txtPlaceRegistr.Text = Module_main.loadText(dr, "fldPlaceRegistr")
        txtPlaceResiden.Text = Module_main.loadText(dr, "fldPlaceResiden")
        Set_RecDate(Module_main.loadText(dr, "fldDatePrik"), txtDatePrik)
        txtR.Text = Module_main.loadText(dr, "fldR")
        txtNPrik.Text = Module_main.loadText(dr, "fldNPrik")
    End Sub

    ''' <summary>
    ''' Place counterpart of setInfoPeople, filling the place controls and CheckBox2; the audit
    ''' columns go to the same tUser, tChange and tOperator boxes used for people.
    ''' </summary>
    Private Sub setInfoPlace(ByRef dr As DataRow)
        txtNameP.Text = Module_main.loadText(dr, "fldName")
        txtHar.Text = Module_main.loadText(dr, "fldHar")
        txtAdrP.Text = Module_main.loadText(dr, "fldAdr")
        txtNetNameP.Text = Module_main.loadText(dr, "fldNetName")
        txtAddNetP.Text = Module_main.loadText(dr, "fldAddNetName")
        txtPhoneP.Text = Module_main.loadText(dr, "fldPhoneP")
        txtEMailP.Text = Module_main.loadText(dr, "fldEmailP")
        txtFaxP.Text = Module_main.loadText(dr, "fldFaxP")
        txtNoteP.Text = Module_main.loadText(dr, "fldNote")
        txtNFileP.Text = Module_main.loadText(dr, "fldNFile")
        txtNFileIP.Text = Module_main.loadText(dr, "fldNFileI")
        tUser.Text = Module_main.loadText(dr, "fldUser")
        tChange.Text = dr("fldChange")
        tOperator.Text = Module_main.loadText(dr, "fldOperator")
        CheckBox2.Checked = dr("fldE")
        showPct()

        CheckInterNetPlace.Checked = dr("fldInternet")
        CheckLocalEMailPlace.Checked = dr("fldLocalEMail")
        CheckPublicEMailPlace.Checked = dr("fldPublicEMail")

    End Sub

    ''' <summary>
    ''' Reverse of setInfoPeople: writes the person controls back into dr, including the four
    ''' file-name columns, with dates converted by Add_RecDate. The picture names come from
    ''' txtNFile1 and txtNFile2, which showPct filled.
    ''' </summary>
    Private Sub setInfoPeople1(ByRef dr As DataRow)
        dr("fldFio") = txtFio.Text
        dr("fldTn") = txtTn.Text
        dr("fldAdr") = txtAdrS.Text
        dr("fldNetName") = txtNetName.Text
        dr("fldPhone") = txtPhoneS.Text
        dr("fldDol") = txtDol.Text
        dr("fldNote") = txtNoteS.Text
        dr("fldDatePr") = Add_RecDate(txtDatePr)

        dr("fldDateUv") = Add_RecDate(txtDateUv)

        dr("fldInnS") = txtInnS.Text
        dr("fldOm") = txtOm.Checked
        dr("fldSm") = txtSm.Checked
        dr("fldDm") = txtDm.Checked
        dr("fldSot") = txtSot.Text
        dr("fldPad") = txtPad.Text
        dr("fldFaxS") = txtFaxS.Text
        dr("fldEmailS") = txtEMailS.Text
        dr("fldAddNetName") = txtAddNetName.Text
        dr("fldNFile") = txtNFile.Text
        dr("fldNFileI") = txtNFileI.Text
        dr("fldE") = CheckBox1.Checked
        dr("fldNFile1") = txtNFile1.Text
        dr("fldNFile2") = txtNFile2.Text

        dr("fldDateBirth") = Add_RecDate(txtDateBirth)

        ' Index 0 stores True; index 1 or no selection (-1) stores False.
        If cmbSex.SelectedIndex = 0 Then
            dr("fldSex") = True
        Else
            dr("fldSex") = False
        End If
        dr("fldInternet") = checkInternet.Checked
        dr("fldLocalEMail") = CheckLocalEMail.Checked
        dr("fldPublicEMail") = CheckPublicEMail.Checked

        dr("fldPlaceRegistr") = txtPlaceRegistr.Text
        dr("fldPlaceResiden") = txtPlaceResiden.Text
        dr("fldDatePrik") = Add_RecDate(txtDatePrik)
        dr("fldR") = txtR.Text
        dr("fldNPrik") = txtNPrik.Text
    End Sub

    ''' <summary>
    ''' Reverse of setInfoPlace, writing the place controls into dr. The picture file names come
    ''' from the same txtNFile1 and txtNFile2 boxes used for people.
    ''' </summary>
    Private Sub setInfoPlace1(ByRef dr As DataRow)
        dr("fldName") = txtNameP.Text
        dr("fldHar") = txtHar.Text
        dr("fldAdr") = txtAdrP.Text
        dr("fldNetName") = txtNetNameP.Text
        dr("fldAddNetName") = txtAddNetP.Text
        dr("fldPhoneP") = txtPhoneP.Text
        dr("fldEmailP") = txtEMailP.Text

        dr("fldNote") = txtNoteP.Text
        dr("fldFaxP") = txtFaxP.Text
        dr("fldNFile") = txtNFileP.Text
        dr("fldNFileI") = txtNFileIP.Text
        dr("fldE") = CheckBox2.Checked
        dr("fldNFile1") = txtNFile1.Text
        dr("fldNFile2") = txtNFile2.Text

        dr("fldInternet") = CheckInterNetPlace.Checked
        dr("fldLocalEMail") = CheckLocalEMailPlace.Checked
        dr("fldPublicEMail") = CheckPublicEMailPlace.Checked
    End Sub


    ''' <summary>
    ''' Fills dr from the person controls like setInfoPeople1, but sets fldSerP, fldNp, fldNv,
    ''' fldDateV, fldR, fldNPrik and fldLock to EmptyString. It does not write the four file-name
    ''' columns, so they keep whatever dr already holds.
    ''' </summary>
    Private Sub setdrPeople1(ByRef dr As DataRow)
        dr("fldFio") = txtFio.Text
        dr("fldTn") = txtTn.Text
        dr("fldAdr") = txtAdrS.Text
        dr("fldNetName") = txtNetName.Text
        dr("fldPhone") = txtPhoneS.Text
        dr("fldDol") = txtDol.Text
        dr("fldNote") = txtNoteS.Text
        dr("fldDatePr") = Add_RecDate(txtDatePr)

        dr("fldDateUv") = Add_RecDate(txtDateUv)

        dr("fldSerP") = EmptyString
        dr("fldNp") = EmptyString
        dr("fldNv") = EmptyString
        dr("fldDateV") = EmptyString


        dr("fldInnS") = txtInnS.Text
        dr("fldOm") = txtOm.Checked
        dr("fldSm") = txtSm.Checked
        dr("fldDm") = txtDm.Checked
        dr("fldSot") = txtSot.Text
        dr("fldPad") = txtPad.Text
        dr("fldFaxS") = txtFaxS.Text
        dr("fldEmailS") = txtEMailS.Text
        dr("fldAddNetName") = txtAddNetName.Text

        dr("fldE") = CheckBox1.Checked
        dr("fldDateBirth") = Add_RecDate(txtDateBirth)

        If cmbSex.SelectedIndex = 0 Then
            dr("fldSex") = True
        Else
            dr("fldSex") = False
        End If
        dr("fldInternet") = checkInternet.Checked
        dr("fldLocalEMail") = CheckLocalEMail.Checked
        dr("fldPublicEMail") = CheckPublicEMail.Checked

        dr("fldPlaceRegistr") = txtPlaceRegistr.Text
        dr("fldPlaceResiden") = txtPlaceResiden.Text
        dr("fldDatePrik") = Add_RecDate(txtDatePrik)
        dr("fldR") = EmptyString
        dr("fldNPrik") = EmptyString

        dr("fldLock") = EmptyString
    End Sub


    ''' <summary>
    ''' Like setInfoPlace1 but without the four file-name columns, so those keep whatever the row
    ''' already holds.
    ''' </summary>
    Private Sub setdrPlace1(ByRef dr As DataRow)
        dr("fldName") = txtNameP.Text
        dr("fldHar") = txtHar.Text
        dr("fldAdr") = txtAdrP.Text
        dr("fldPhoneP") = txtPhoneP.Text
        dr("fldEMailP") = txtEMailP.Text
        dr("fldFaxP") = txtFaxP.Text
        dr("fldNote") = txtNoteP.Text
        dr("fldAddNetName") = txtAddNetP.Text
        dr("fldNetName") = txtNetNameP.Text
        dr("fldE") = CheckBox2.Checked
        dr("fldInternet") = CheckInterNetPlace.Checked
        dr("fldLocalEMail") = CheckLocalEMailPlace.Checked
        dr("fldPublicEMail") = CheckPublicEMailPlace.Checked

    End Sub

    ''' <summary>
    ''' Takes the two picture file names from the form-level dr and shows each one in its picture
    ''' box, fitted to GroupBox1 and GroupBox3 respectively.
    ''' </summary>
    Private Sub showPct()
        txtNFile1.Text = Module_main.loadText(dr, "fldNFile1")
        txtNFile2.Text = Module_main.loadText(dr, "fldNFile2")
        Show_NPict1(txtNFile1, pNFile1, GroupBox1)
        Show_NPict1(txtNFile2, pNFile2, GroupBox3)

    End Sub

    ''' <summary>
    ''' Shows the file named in txt, from the User_Pictures folder, in pct, fitted inside gr with 16
    ''' pixels taken off each dimension. If the file is missing, the box is hidden. An empty name
    ''' leaves only the folder path, for which File.Exists is false, so the box is hidden too. If
    ''' the image cannot be read, the box is hidden as well.
    ''' </summary>
    Public Sub Show_NPict1(ByRef txt As TextBox, ByRef pct As PictureBox, ByRef gr As GroupBox)
        Dim im As Image
        Dim k As Double
        Dim s As String = User_Pictures + "\" + txt.Text
        If System.IO.File.Exists(s) Then
            Try
                ' Copying into a new Bitmap lets the Using block dispose the loaded image, which
                ' releases the lock Image.FromFile keeps on the file.
                Using fileIm As Image = Image.FromFile(s)
                    im = New Bitmap(fileIm)
                End Using
                ' Images larger than the reduced box in either direction are stretched; smaller
                ' ones are centred at their own size.
                If im.Width > gr.Width - 16 Or im.Height > gr.Height - 16 Then
                    pct.SizeMode = PictureBoxSizeMode.StretchImage
                Else
                    pct.SizeMode = PictureBoxSizeMode.CenterImage
                End If
                ' The box takes the full usable size along the image's longer side and keeps the
                ' aspect ratio on the other. Example: a 300x600 image in a group 216 high gives k
                ' = 0.5, height 200 and width 100.
                If im.Height >= im.Width Then
                    k = im.Width / im.Height
                    pct.Height = gr.Height - 16
                    pct.Width = CInt(Math.Round(pct.Height * k, 0))
                Else
                    k = im.Height / im.Width
                    pct.Width = gr.Width - 16
                    pct.Height = CInt(Math.Round(pct.Width * k, 0))
                End If

                ' The new image is assigned before the old one is disposed, so the box never holds
                ' a disposed image.
                Dim oldIm As Image = pct.Image
                pct.Image = im
                If oldIm IsNot Nothing Then oldIm.Dispose()
                pct.Visible = True
            Catch ex As Exception
                pct.Visible = False
            End Try
        Else
            Try
                pct.Visible = False
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The check runs when focus leaves the box, so the typed value is tested once editing moves
    ''' elsewhere rather than on every keystroke.
    ''' </summary>
    Private Sub txtCount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCount.Leave
        Module_main.test_int(txtCount)
    End Sub

End Class
