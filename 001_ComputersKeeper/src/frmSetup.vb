' Fills the setup form's controls from stored application settings and from the depot table in the
' database. init_comp loads tblSprDepot through OleDb or SqlClient depending on TypeOfVersion, and
' puts depot names into a combo box while keeping their codes in a parallel array. It then reads
' values with GetSetting and GetEvent into check boxes, radio buttons and text boxes. Some check
' boxes decide whether dependent controls are enabled. For a few organization defaults, a missing
' setting is written back with SaveSetting, and the module-level P_ variables are assigned here as
' well as shown.
Imports System.Management
Imports System.Drawing.Printing
Imports Microsoft.Win32
Partial Public Class frmSetup
    Inherits parent
    ''' <summary>
    ''' Each set of dependent Enabled states is worked out after its source control has been loaded,
    ''' so the form opens with the enabling that matches the stored values.
    ''' </summary>
    Private Sub init_comp()
        Call set_check(name167, PEnableSn, CheckBox33)
        Call set_check(name110, PImportStart, CheckBox32)
        Call set_check(name111, PImportHide, CheckBox25)
        ' CheckBox25 can be edited only while CheckBox32 is checked; set_check has already loaded
        ' both from settings.
        If CheckBox32.Checked = True Then
            CheckBox25.Enabled = True
        Else
            CheckBox25.Enabled = False
        End If
        ' Both provider branches fill the same DataSet table name, so the code below works the
        ' same whichever branch ran. The command builders attach to the adapters so they can
        ' generate update commands for the filled table later.
        If TypeOfVersion = "0" Then
            c = New OleDb.OleDbConnection(S_Con)
            da = New OleDb.OleDbDataAdapter("select * from tblSprDepot order by fldName", c)
            cm = New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblSprDepot")
        End If
        If TypeOfVersion = "1" Then
            cSQL = New SqlClient.SqlConnection(S_Con1)
            daSQL = New SqlClient.SqlDataAdapter("select * from tblSprDepot order by fldName", cSQL)
            cmSQL = New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblSprDepot")
        End If
        Dim ss As String
        ' The saved depot code is used if present; otherwise the default comes from tblCommand1
        ' run on the depot-code query, ordered by name like the combo items.
        ss = GetSetting(MyName, MySection, name86, "")
        If ss <> "" Then
            PDepotDeviceDelete = ss.Trim
        Else
            PDepotDeviceDelete = tblCommand1("select fldKodDepot from tblSprDepot order by fldName")
        End If

        Dim i As Integer = 0
        If ds.Tables("tblSprDepot").Rows.Count > 0 Then
            ' Combo items and arrDepot are filled in the same row order, so combo index i
            ' corresponds to arrDepot(i); arrDepot must hold at least as many entries as there are
            ' rows. set_index then selects the entry that matches PDepotDeviceDelete.
            For Each dr In ds.Tables("tblSprDepot").Rows
                cmbDepot.Items.Add(dr("fldName"))
                arrDepot(i) = dr("fldKodDepot")
                i = i + 1
            Next
            set_index(arrDepot, PDepotDeviceDelete, cmbDepot)
        End If
        ' Each path text box shows the current value of its module-level directory variable, with
        ' the database path built from Cur_Dir and name_Data.
        t_DataBase.Text = Cur_Dir & "\" & name_Data
        t_conf.Text = Cfk_dir
        t_log.Text = Log_Dir
        t_UserXLT.Text = UserXLT_Dir
        t_XLt.Text = XLT_Dir
        TSheme.Text = User_Color
        tPicture.Text = User_Pictures
        tImgDev.Text = ImageDevices
        tImgOut.Text = ImageOutlay
        'Дополнительный
        Dim s As String
        ' The stored string is converted to Boolean by implicit conversion, so "True" or "False"
        ' work; any other text raises an exception that is swallowed, leaving the check box in its
        ' designer state.
        s = GetSetting(MyName, MySection, name7, "")
        Dim s1 As Boolean = False
        If s <> "" Then
            Try
                s1 = s
                cNet1.Checked = s1
            Catch ex As Exception
            End Try
        End If

        Dim s2 As String
        s2 = GetSetting(MyName, MySection, name8, "")
        Dim k As Boolean = False
        If s2 <> "" Then
            Try
                k = s2
                cNet2.Checked = k
            Catch ex As Exception
            End Try
        End If
        ' cNet2 can be changed only while cNet1 is checked.
        If cNet1.Checked = True Then
            cNet2.Enabled = True
        Else
            cNet2.Enabled = False
        End If
        Dim t As String
        t = GetSetting(MyName, MySection, name14, "")
        If t <> "" Then
            cmbServer.Text = t.Trim
        End If

        ' A missing name15 value defaults rbtNt to checked; a stored value that cannot be
        ' converted leaves rbtNt unchanged.
        t = GetSetting(MyName, MySection, name15, "")
        If t <> "" Then
            Try
                Dim m As Boolean
                m = t.Trim
                rbtNt.Checked = m
            Catch ex As Exception
            End Try
        Else
            rbtNt.Checked = True
        End If

        t = GetSetting(MyName, MySection, name16, "")
        If t <> "" Then
            txtUser.Text = t.Trim
        End If

        t = GetSetting(MyName, MySection, name17, "")
        If t <> "" Then
            Try
                ' The stored password text goes through tran with arguments 1, 1 and 10 before it
                ' is shown; if tran throws, the box stays empty.
                t = tran(1, 1, t, 10)
                txtPass.Text = t.Trim
            Catch ex As Exception
            End Try
        End If

        t = GetSetting(MyName, MySection, name18, "")
        If t <> "" Then
            cmbDatabase.Text = t
        End If


        Dim us As String
        us = GetSetting(MyName, MySection, name13, "")
        If us <> "" Then
            If us = "0" Then
                ckbSql.Checked = False : set_control(False)
            End If
            If us = "1" Then
                ckbSql.Checked = True : set_control(True)
            End If
        End If
        If ckbSql.Checked = False Then set_control(False)
        ' When bool_reg is set and JobSQL is not, the SQL option is forced off and locked.
        ' TypeOfVersion is saved as "0", overwriting the stored name13 value. The provider branch
        ' above has already run, so this affects later loads, not this one.
        If bool_reg = True And JobSQL = False Then
            ckbSql.Checked = False
            ckbSql.Enabled = False
            set_control(False)
            TypeOfVersion = "0" : SaveSetting(MyName, MySection, name13, TypeOfVersion)
        End If
        ' Button4 is usable only while the SQL option is checked.
        Button4.Enabled = ckbSql.Checked


        ' Each check box is set from the stored flag read by GetEvent under the setting name
        ' passed to it.
        CEnter.Checked = GetEvent(name23)
        CExit.Checked = GetEvent(name24)
        CEnterMenu.Checked = GetEvent(name25)
        CExitMenu.Checked = GetEvent(name26)
        CRead.Checked = GetEvent(name27)
        CMod.Checked = GetEvent(name28)
        CAdd.Checked = GetEvent(name29)
        CDele.Checked = GetEvent(name30)
        CEnterForm.Checked = GetEvent(name31)
        CExitForm.Checked = GetEvent(name32)
        CModF.Checked = GetEvent(name33)
        CAddF.Checked = GetEvent(name34)
        CDeleF.Checked = GetEvent(name35)
        CheckBox1.Checked = GetEvent(name37)
        CheckBox2.Checked = GetEvent(name38)
        CheckBox4.Checked = GetEvent(name39)
        CheckBox3.Checked = GetEvent(name40)
        CheckBox5.Checked = GetEvent(name41)
        CheckBox6.Checked = GetEvent(name42)
        CheckBox12.Checked = GetEvent(name43)
        CheckBox11.Checked = GetEvent(name44)
        CheckBox9.Checked = GetEvent(name45)
        CheckBox10.Checked = GetEvent(name46)
        CheckBox8.Checked = GetEvent(name47)
        CheckBox7.Checked = GetEvent(name48)
        CheckBox18.Checked = GetEvent(name49)
        CheckBox17.Checked = GetEvent(name50)
        CheckBox15.Checked = GetEvent(name51)
        CheckBox16.Checked = GetEvent(name52)
        CheckBox14.Checked = GetEvent(name53)
        CheckBox13.Checked = GetEvent(name54)
        CheckBox23.Checked = GetEvent(name55)
        CheckBox24.Checked = GetEvent(name56)
        CheckBox22.Checked = GetEvent(name57)
        CheckBox21.Checked = GetEvent(name58)
        CheckBox19.Checked = GetEvent(name59)
        CheckBox20.Checked = GetEvent(name60)
        CheckBox31.Checked = GetEvent(name61)
        CheckBox28.Checked = GetEvent(name62)
        CheckBox30.Checked = GetEvent(name63)
        CheckBox29.Checked = GetEvent(name64)
        CheckBox27.Checked = GetEvent(name65)
        CheckBox26.Checked = GetEvent(name66)

        checkType.Checked = GetEvent(name69)
        checkModel.Checked = GetEvent(name70)
        checkSerNom.Checked = GetEvent(name71)
        checkInvNom.Checked = GetEvent(name72)
        checkBillNom.Checked = GetEvent(name73)
        checkBillDate.Checked = GetEvent(name74)
        CheckPrice.Checked = GetEvent(name82)
        checkDatePost.Checked = GetEvent(name75)
        checkDatePlacing.Checked = GetEvent(name76)
        checkNote.Checked = GetEvent(name77)
        CheckWayBillNom.Checked = GetEvent(name78)
        CheckWayBillDate.Checked = GetEvent(name79)
        CheckPayNom.Checked = GetEvent(name80)
        CheckPayDate.Checked = GetEvent(name81)

        ' When no values are stored, the two text boxes show 30 and 20. Unlike the organization
        ' defaults below, these defaults are not saved back.
        cGarTo.Checked = GetEvent(name83)
        s = GetSetting(MyName, MySection, name84, "")
        If s <> "" Then
            txtGarTo1.Text = s.Trim
        Else
            txtGarTo1.Text = 30
        End If
        s = GetSetting(MyName, MySection, name85, "")
        If s <> "" Then
            txtGarTo2.Text = s.Trim
        Else
            txtGarTo2.Text = 20
        End If
        ' Both labels and both text boxes are enabled only while cGarTo is checked.
        Label14.Enabled = cGarTo.Checked
        Label15.Enabled = cGarTo.Checked
        txtGarTo1.Enabled = cGarTo.Checked
        txtGarTo2.Enabled = cGarTo.Checked
        Dim s3 As String
        s3 = GetSetting(MyName, MySection, name87, "")
        Dim s4 As Boolean = False
        If s3 <> "" Then
            Try
                s4 = s3
                cMerge1.Checked = s4
            Catch ex As Exception
            End Try
        End If

        Dim s5 As String
        s5 = GetSetting(MyName, MySection, name88, "")
        Dim s6 As Boolean = False
        If s5 <> "" Then
            Try
                s6 = s5
                cMerge2.Checked = s6
            Catch ex As Exception
            End Try
        End If
        If cMerge1.Checked = True Then
            cMerge2.Enabled = True
        Else
            cMerge2.Enabled = False
        End If
        ' Each value below follows the same rule. If the setting is missing, the default is
        ' assigned and saved, for example P_ONDS becomes 18 and "18" is stored under name115. If
        ' the stored text cannot be converted, the default is assigned but not saved, so the bad
        ' value stays in storage.
        Dim TextOrg As String = ""
        TextOrg = GetSetting(MyName, MySection, name113, "")
        If TextOrg <> "" Then
            Try
                P_ONP = TextOrg
            Catch ex As Exception
                P_ONP = 0
            End Try
        Else
            P_ONP = 0
            SaveSetting(MyName, MySection, name113, P_ONP.ToString)
        End If

        TextOrg = GetSetting(MyName, MySection, name114, "")
        If TextOrg <> "" Then
            Try
                P_OA = TextOrg
            Catch ex As Exception
                P_OA = 0
            End Try
        Else
            P_OA = 0
            SaveSetting(MyName, MySection, name114, P_OA.ToString)
        End If
        TextOrg = GetSetting(MyName, MySection, name115, "")
        If TextOrg <> "" Then
            Try
                P_ONDS = TextOrg
            Catch ex As Exception
                P_ONDS = 18
            End Try
        Else
            P_ONDS = 18
            SaveSetting(MyName, MySection, name115, P_ONDS.ToString)
        End If
        TextOrg = GetSetting(MyName, MySection, name116, "")
        If TextOrg <> "" Then
            Try
                P_OCountry = TextOrg
            Catch ex As Exception
                P_OCountry = "РФ"
            End Try
        Else
            P_OCountry = "РФ"
            SaveSetting(MyName, MySection, name116, P_OCountry.ToString)
        End If
        Dim TextOrg1 As String = ""
        ' P_Win defaults to True, and when the setting is missing that default is stored as
        ' "True".
        TextOrg1 = GetSetting(MyName, MySection, name117, "")
        If TextOrg1 <> "" Then
            Try
                P_Win = TextOrg1
            Catch ex As Exception
                P_Win = True
            End Try
        Else
            P_Win = True
            SaveSetting(MyName, MySection, name117, P_Win.ToString)
        End If
        ' The controls show the values resolved above, whether they came from storage or from
        ' defaults.
        c_PWin.Checked = P_Win
        txt_ONP.Text = P_ONP.ToString
        txt_OA.Text = P_OA.ToString
        txt_ONDS.Text = P_ONDS.ToString
        txt_OCountry.Text = P_OCountry

        ' Each cList check box takes its stored flag in order from name120 to name160, and cDevp
        ' takes name161.
        cList0.Checked = GetEvent(name120)
        cList1.Checked = GetEvent(name121)
        cList2.Checked = GetEvent(name122)
        cList3.Checked = GetEvent(name123)
        cList4.Checked = GetEvent(name124)
        cList5.Checked = GetEvent(name125)
        cList6.Checked = GetEvent(name126)
        cList7.Checked = GetEvent(name127)
        cList8.Checked = GetEvent(name128)
        cList9.Checked = GetEvent(name129)
        cList10.Checked = GetEvent(name130)
        cList11.Checked = GetEvent(name131)
        cList12.Checked = GetEvent(name132)
        cList13.Checked = GetEvent(name133)
        cList14.Checked = GetEvent(name134)
        cList15.Checked = GetEvent(name135)
        cList16.Checked = GetEvent(name136)
        cList17.Checked = GetEvent(name137)
        cList18.Checked = GetEvent(name138)
        cList19.Checked = GetEvent(name139)
        cList20.Checked = GetEvent(name140)
        cList21.Checked = GetEvent(name141)
        cList22.Checked = GetEvent(name142)
        cList23.Checked = GetEvent(name143)
        cList24.Checked = GetEvent(name144)
        cList25.Checked = GetEvent(name145)
        cList26.Checked = GetEvent(name146)
        cList27.Checked = GetEvent(name147)
        cList28.Checked = GetEvent(name148)
        cList29.Checked = GetEvent(name149)
        cList30.Checked = GetEvent(name150)
        cList31.Checked = GetEvent(name151)
        cList32.Checked = GetEvent(name152)
        cList33.Checked = GetEvent(name153)
        cList34.Checked = GetEvent(name154)
        cList35.Checked = GetEvent(name155)
        cList36.Checked = GetEvent(name156)
        cList37.Checked = GetEvent(name157)
        cList38.Checked = GetEvent(name158)
        cList39.Checked = GetEvent(name159)
        cList40.Checked = GetEvent(name160)
        cDevp.Checked = GetEvent(name161)

        ' rExcel is checked when ToExcel is True; otherwise rOpenOffice is checked instead.
        If ToExcel = True Then
            rExcel.Checked = ToExcel
        Else
            rOpenOffice.Checked = True
        End If
        CheckAutoHistory.Checked = GetEvent(name170)
        CheckSuppInvDevice.Checked = GetEvent(name171)
        ' These values come from module-level variables that are already set, not from GetSetting
        ' calls in this method.
        CheckInvNomDevice.Checked = P_InvNom

        CheckNumber.Checked = P_InvNumber
        ' tNumber can be edited only while CheckNumber is checked.
        tNumber.Enabled = CheckNumber.Checked
        tNumber.Text = P_TNumber
    End Sub
End Class
