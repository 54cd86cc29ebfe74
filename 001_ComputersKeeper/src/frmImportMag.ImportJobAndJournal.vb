' Imports hardware and software configuration files for workplaces and employees, and logs each
' step of the import. job loads the workplace and employee reference rows and maps each record's
' file extension to a tblCfk configuration row. It then decodes the file with decod into offscreen
' tree views and passes the trees to the compare routines, reporting through the SetPgr1, SetPgr2,
' Say and Complete events. add_Mag writes one tblImportMag log row and shows it in lsv1, and
' through set_ImpDevDr it writes one linked tblImportDevProg row per device or program node passed
' in. Every database step branches on TypeOfVersion: "0" uses OleDb adapters with positional
' parameters, and "1" uses SqlClient adapters with named ones.
Imports System.Data.SqlClient
Imports System.IO
Imports Computers_Keeper.Module_main

Partial Public Class frmImportMag
    Inherits Computers_Keeper.parent

    Public Sub job()

        ' Stores the current time, as culture-formatted text, under the name112 setting before any
        ' data is loaded, so the setting holds the moment this run began.
        SaveSetting(MyName, MySection, name112, Now.ToString)

        Dim dr1 As DataRow

        Dim strF As String

        Dim strMyObject As String = Nothing

        ' These controls are created here and never placed on the form; they only hold data. decod
        ' fills trv and trv1 with their image lists, and the compare routines receive trv2 to
        ' trv7, trv14, ImageList14 and lsv, which are emptied at the start of every record.
        Dim trv As New TreeView
        Dim ImageList1 As New ImageList
        trv.ImageList = ImageList1

        Dim trv1 As New TreeView
        Dim ImageList2 As New ImageList
        trv1.ImageList = ImageList2

        Dim trvNode As MytreeNode = Nothing

        Dim trv2 As New TreeView
        Dim trv3 As New TreeView
        Dim trv4 As New TreeView
        Dim trv14 As New TreeView

        Dim ImageList14 As New ImageList
        trv2.ImageList = ImageList14

        Dim trv5 As New TreeView
        Dim trv6 As New TreeView
        Dim trv7 As New TreeView

        Dim lsv As New ListView

        ' Employees are loaded before workplaces so their row count, where they are compared,
        ' exists when the overall progress total is set below.
        If PComparePeople Then

            Try
                ' When the table does not exist yet, the lookup yields Nothing and Clear throws;
                ' the exception is ignored and Fill creates the table.
                ds.Tables("tblSprPeople").Clear()
            Catch ex As Exception
            End Try

            ' Only the adapter matching TypeOfVersion fills the table; with any other value the
            ' table stays empty, or missing if it was never created.
            If TypeOfVersion = "0" Then

                daPeople.Fill(ds, "tblSprPeople")

            End If

            If TypeOfVersion = "1" Then

                daSQLPeople.Fill(ds, "tblSprPeople")

            End If

        End If

        If PComparePlace Then

            Try
                ds.Tables("tblSprPlace").Clear()
            Catch ex As Exception
            End Try

            If TypeOfVersion = "0" Then

                daPlace.Fill(ds, "tblSprPlace")

            End If

            If TypeOfVersion = "1" Then

                daSQLPlace.Fill(ds, "tblSprPlace")

            End If

            ' Each record's own bar runs from 0 to 100, so the overall total is 100 per record;
            ' for example, 3 employees and 5 workplaces give (3 + 5) * 100 = 800. If() only
            ' evaluates the people count when PComparePeople is set, so the possibly missing
            ' people table is never touched otherwise.
            RaiseEvent SetPgr2((If(PComparePeople, ds.Tables("tblSprPeople").Rows.Count, 0) + ds.Tables("tblSprPlace").Rows.Count) * 100)

            If ds.Tables("tblSprPlace").Rows.Count > 0 Then

                RaiseEvent Say("00001", "xxx", "xxx", "", "Старт импорта ( рабочие места ) ", False, Nothing, Nothing, Nothing, Nothing)

                For Each dr1 In ds.Tables("tblSprPlace").Rows

                    ' The result trees are cleared first so compare_Place and compare_progPlace
                    ' see no nodes left over from the previous workplace.
                    trv2.Nodes.Clear()
                    trv3.Nodes.Clear()
                    trv4.Nodes.Clear()
                    trv14.Nodes.Clear()
                    ImageList14.Images.Clear()

                    trv5.Nodes.Clear()
                    trv6.Nodes.Clear()
                    trv7.Nodes.Clear()
                    lsv.Items.Clear()

                    RaiseEvent SetPgr1(0)

                    ' End_Import is checked once per record, so a stop request ends the loop
                    ' before the next record starts but never inside one; the completion message
                    ' below is still raised.
                    If End_Import Then Exit For

                    RaiseEvent SetPgr1(10)

                    If TypeOfVersion = "0" Then

                        ' The OleDb query returns table-qualified column names for firm, shop and
                        ' place, while the SQL query returns them as fldName1, fldName2 and
                        ' fldName; the label only feeds the Say messages.
                        strMyObject = dr1("tblSprFirm.fldName").ToString.Trim + "-" + dr1("tblSprShop.fldName").ToString.Trim + "-" + dr1("fldNameSite").ToString.Trim + _
                        " Рабочее место: " + dr1("tblSprPlace.fldName")

                    End If

                    If TypeOfVersion = "1" Then

                        strMyObject = dr1("fldName1").ToString.Trim + "-" + dr1("fldName2").ToString.Trim + "-" + dr1("fldNameSite").ToString.Trim + _
                        " Рабочее место: " + dr1("fldName")

                    End If

                    RaiseEvent Say("00013", dr1("fldKodPlace"), "xxx", strMyObject, "Анализ данных по рабочему месту ", False, Nothing, Nothing, Nothing, Nothing)

                    ds.Tables("tblCfk").Rows.Clear()

                    ' Only the text after the last dot is used as the lookup key; for example
                    ' "pc01.abc" gives "abc", and a name without a dot gives "xxx".
                    strF = dr1("fldNFileI").ToString.Trim

                    If strF.LastIndexOf(".") >= 0 Then

                        Try
                            strF = strF.Substring(strF.LastIndexOf(".") + 1)
                        Catch ex As Exception
                            strF = "xxx"

                        End Try

                    Else

                        strF = "xxx"

                    End If

                    ds.Tables("tblCfk").Rows.Clear()

                    If TypeOfVersion = "0" Then

                        ' OleDb uses the positional '?' placeholder, so the parameter name is
                        ' ignored and only the parameter order counts; the SqlClient branch binds
                        ' by the name @fldF.
                        daCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=? "
                        daCfk.SelectCommand.Parameters.Clear()
                        daCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)

                        daCfk.Fill(ds, "tblCfk")

                    End If

                    If TypeOfVersion = "1" Then

                        daSQLCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=@fldF "
                        daSQLCfk.SelectCommand.Parameters.Clear()
                        daSQLCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)

                        daSQLCfk.Fill(ds, "tblCfk")

                    End If

                    ' If several configuration rows share the extension, only the first one
                    ' returned is used.
                    If ds.Tables("tblCfk").Rows.Count > 0 Then

                        Dim dr2 As DataRow = ds.Tables("tblCfk").Rows(0)

                        ' Rasd1, Cur_Coding, StrKodCfk and S_fn are module-level values, assigned
                        ' fresh for every record just before decod is called.
                        Rasd1 = Trim(dr2("fldRasd1"))
                        Cur_Coding = Trim(dr2("fldCoding"))

                        StrKodCfk = dr2("fldKodCfk")

                        ' The path joins Cfk_dir with the full file name, not just the extension.
                        S_fn = Cfk_dir & "\" & dr1("fldNFileI").ToString.Trim

                        ' When the file is missing, the code skips decoding and comparing, raises
                        ' no message, and still advances the record's bar to 100.
                        If File.Exists(S_fn) Then

                            decod(trv, trv1, trvNode, ImageList1, ImageList2)

                            RaiseEvent SetPgr1(60)

                            If PDeviceImport Then compare_Place(trv, ImageList1, dr1, trv2, trv3, trv4, trv14, ImageList14, strMyObject)

                            RaiseEvent SetPgr1(70)

                            If PProgImport Then compare_progPlace(dr1, lsv, trv1, trv5, trv6, trv7, strMyObject)

                        End If

                    Else

                        ' This message is raised when no tblCfk row matches the file's extension.
                        RaiseEvent Say("00013", dr1("fldKodPlace"), "xxx", strMyObject, "Файл " + dr1("fldNFileI") + " не найден ", False, Nothing, Nothing, Nothing, Nothing)


                    End If

                    RaiseEvent SetPgr1(100)

                Next

                RaiseEvent SetPgr1(0)

                RaiseEvent Say("00002", "xxx", "xxx", "", "Завершение импорта ( рабочие места ) ", False, Nothing, Nothing, Nothing, Nothing)

            Else

                RaiseEvent Say("00013", "xxx", "xxx", "", "Данные по местам не обнаружены ", False, Nothing, Nothing, Nothing, Nothing)

            End If

        End If

        RaiseEvent SetPgr1(0)

        If PComparePeople Then

            If ds.Tables("tblSprPeople").Rows.Count > 0 Then

                RaiseEvent Say("00001", "xxx", "xxx", "", "Старт импорта ( сотрудники ) ", False, Nothing, Nothing, Nothing, Nothing)

                ' This loop mirrors the workplace loop. It differs in the column names, in event
                ' code 00014 carrying the employee key in the third argument, and in calling
                ' compare_People and compare_progPeople.
                For Each dr1 In ds.Tables("tblSprPeople").Rows

                    trv2.Nodes.Clear()
                    trv3.Nodes.Clear()
                    trv4.Nodes.Clear()
                    trv14.Nodes.Clear()
                    ImageList14.Images.Clear()

                    trv5.Nodes.Clear()
                    trv6.Nodes.Clear()
                    trv7.Nodes.Clear()
                    lsv.Items.Clear()

                    RaiseEvent SetPgr1(0)

                    If End_Import Then Exit For

                    If TypeOfVersion = "0" Then

                        strMyObject = dr1("tblSprFirm.fldName").ToString.Trim + "-" + dr1("tblSprShop.fldName").ToString.Trim + "-" + dr1("fldNameSite").ToString.Trim + _
                        " Сотрудник: " + dr1("fldFio")

                    End If

                    If TypeOfVersion = "1" Then

                        ' In the SQL branch the first part of the label comes from fldName and the
                        ' second from fldName1, the reverse order of the workplace labels.
                        strMyObject = dr1("fldName").ToString.Trim + "-" + dr1("fldName1").ToString.Trim + "-" + dr1("fldNameSite").ToString.Trim + _
                        " Сотрудник: " + dr1("fldFio")

                    End If


                    RaiseEvent Say("00014", "xxx", dr1("fldKodPeople"), strMyObject, "Анализ данных по сотруднику ", False, Nothing, Nothing, Nothing, Nothing)

                    ds.Tables("tblCfk").Rows.Clear()

                    strF = dr1("fldNFileI").ToString.Trim

                    If strF.LastIndexOf(".") >= 0 Then

                        Try
                            strF = strF.Substring(strF.LastIndexOf(".") + 1)
                        Catch ex As Exception
                            strF = "xxx"

                        End Try

                    Else

                        strF = "xxx"

                    End If


                    ds.Tables("tblCfk").Rows.Clear()

                    If TypeOfVersion = "0" Then

                        daCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=? "
                        daCfk.SelectCommand.Parameters.Clear()
                        daCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)

                        daCfk.Fill(ds, "tblCfk")

                    End If

                    If TypeOfVersion = "1" Then

                        daSQLCfk.SelectCommand.CommandText = "select * from tblCfk where fldF=@fldF "
                        daSQLCfk.SelectCommand.Parameters.Clear()
                        daSQLCfk.SelectCommand.Parameters.AddWithValue("@fldF", strF)

                        daSQLCfk.Fill(ds, "tblCfk")

                    End If

                    If ds.Tables("tblCfk").Rows.Count > 0 Then

                        Dim dr2 As DataRow = ds.Tables("tblCfk").Rows(0)

                        Rasd1 = Trim(dr2("fldRasd1"))
                        Cur_Coding = Trim(dr2("fldCoding"))

                        StrKodCfk = dr2("fldKodCfk")

                        S_fn = Cfk_dir & "\" & dr1("fldNFileI").ToString.Trim

                        ' Here the 10% step is reported only after a configuration row is found,
                        ' not before the lookup as in the workplace loop.
                        RaiseEvent SetPgr1(10)

                        ' decod is called here without the File.Exists test that guards it in the
                        ' workplace loop.
                        decod(trv, trv1, trvNode, ImageList1, ImageList2)

                        RaiseEvent SetPgr1(60)

                        If PDeviceImport Then compare_People(trv, ImageList1, dr1, trv2, trv3, trv4, trv14, ImageList14, strMyObject)

                        RaiseEvent SetPgr1(70)

                        If PProgImport Then compare_progPeople(dr1, lsv, trv1, trv5, trv6, trv7, strMyObject)

                    Else

                        RaiseEvent Say("00014", "xxx", dr1("fldKodPeople"), strMyObject, "Файл " + dr1("fldNFileI") + " не найден ", False, Nothing, Nothing, Nothing, Nothing)

                    End If

                    RaiseEvent SetPgr1(100)

                Next

                RaiseEvent SetPgr1(0)

                RaiseEvent Say("00002", "xxx", "xxx", "", "Завершение импорта ( сотрудники ) ", False, Nothing, Nothing, Nothing, Nothing)


            Else

                RaiseEvent Say("00014", "xxx", "xxx", "", "Данные по сотрудникам не обнаружены ", False, Nothing, Nothing, Nothing, Nothing)

            End If

        End If

        ' Complete is raised after both phases, including when End_Import stopped them early or
        ' neither comparison flag was set.
        RaiseEvent Complete()

    End Sub

    Private Sub add_Mag(ByVal kod As String, ByVal kodPlace As String, ByVal kodPeople As String, ByVal Pmess As String, ByVal mess As String, _
    ByVal fldDo As Boolean, ByVal trv2Dev As TreeView, ByVal trv3Dev As TreeView, ByVal trv2Prog As TreeView, ByVal trv3Prog As TreeView)

        ' A local DataSet shadows the form's ds, so log rows never mix with the reference tables
        ' loaded in job.
        Dim ds As New DataSet

        Dim da As OleDb.OleDbDataAdapter = Nothing
        Dim da_1 As OleDb.OleDbDataAdapter

        Dim daSQL As SqlClient.SqlDataAdapter = Nothing
        Dim daSQL_1 As SqlClient.SqlDataAdapter

        If TypeOfVersion = "0" Then

            Dim cn As New OleDb.OleDbConnection(S_Con)

            ' The query filters on a literal key so Fill supplies the column schema; any rows it
            ' returns are dropped by the Clear below. The CommandBuilder derives the INSERT that
            ' update_table uses.
            da = New OleDb.OleDbDataAdapter("select * from tblImportMag where fldKodImportMag='xxx' ", cn)

            Dim cb As New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblImportMag")

            da_1 = New OleDb.OleDbDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", cn)

            Dim cb_1 As New OleDb.OleDbCommandBuilder(da_1)
            da_1.Fill(ds, "tblImportDevProg")

        End If

        If TypeOfVersion = "1" Then

            Dim cn1 As New SqlClient.SqlConnection(S_Con1)

            daSQL = New SqlClient.SqlDataAdapter("select * from tblImportMag where fldKodImportMag='xxx' ", cn1)
            Dim cmd As New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblImportMag")

            daSQL_1 = New SqlClient.SqlDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", cn1)
            Dim cmd_1 As New SqlClient.SqlCommandBuilder(daSQL_1)
            daSQL_1.Fill(ds, "tblImportDevProg")

        End If

        ds.Tables("tblImportMag").Clear()

        Dim dr As DataRow

        dr = ds.Tables("tblImportMag").NewRow

        add_tmp(dr, "fldKodImportMag")

        ' kod must have at least five characters or Substring throws; only the first five are
        ' stored as the event code.
        dr("fldKodMgEvent") = kod.Substring(0, 5)
        dr("fldKodPlace") = kodPlace
        dr("fldKodPeople") = kodPeople
        dr("fldMgMessage") = mess
        dr("fldDo") = fldDo

        add_Row(ds, dr, "tblImportMag", "fldKodImportMag")

        ' Save errors are swallowed, so the list item below is still added from whatever the row
        ' holds.
        Try

            If TypeOfVersion = "0" Then

                ' The lock covers only the OleDb save; the SqlClient save runs unlocked.
                SyncLock Me

                    update_table(ds, da, "tblImportMag", "fldKodImportMag", dr, True, 1)

                End SyncLock

            End If

            If TypeOfVersion = "1" Then

                update_table(ds, daSQL, "tblImportMag", "fldKodImportMag", dr, 1)

            End If

        Catch ex As Exception

        End Try

        ' The array has six elements, indexes 0 to 5, one for each list column.
        Dim l_s(5) As String

        ' These three columns are not set in this method; they carry whatever add_tmp, add_Row and
        ' update_table left in the row.
        l_s(0) = dr("fldChange")
        l_s(1) = dr("fldUser")
        l_s(2) = dr("fldOperator")
        l_s(3) = Pmess
        l_s(4) = mess

        Dim ir As Integer

        ' kod picks the image index in lsv1's image list and the status text. 00001 gives 0 and
        ' 00002 gives 1. From 00003 to 00010 with fldDo set, odd codes are labelled "Добавлены"
        ' and even codes "Удалены", both with image 5, for example 00006 gives "Удалены" and 5;
        ' with fldDo cleared they get image 3. Every other code gives 4.
        Select Case kod

            Case "00001"

                l_s(5) = ""
                ir = 0

            Case "00002"

                l_s(5) = ""
                ir = 1

            Case "00003"

                If fldDo Then
                    l_s(5) = "Добавлены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If

            Case "00004"

                If fldDo Then
                    l_s(5) = "Удалены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If


            Case "00005"

                If fldDo Then
                    l_s(5) = "Добавлены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If


            Case "00006"

                If fldDo Then
                    l_s(5) = "Удалены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If

            Case "00007"

                If fldDo Then
                    l_s(5) = "Добавлены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If


            Case "00008"

                If fldDo Then
                    l_s(5) = "Удалены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If

            Case "00009"

                If fldDo Then
                    l_s(5) = "Добавлены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If


            Case "00010"

                If fldDo Then
                    l_s(5) = "Удалены"
                    ir = 5
                Else
                    l_s(5) = ""
                    ir = 3
                End If

            Case "00011"

                l_s(5) = ""
                ir = 4

            Case "00012"

                l_s(5) = ""
                ir = 4

            Case "00013"

                l_s(5) = ""
                ir = 4

            Case "00014"

                l_s(5) = ""
                ir = 4

            Case Else

                l_s(5) = ""
                ir = 4


        End Select

        Dim itm As New ListViewItem(l_s, ir)

        ' The tag keeps the log row's key so a selected item can be traced back to its
        ' tblImportMag row.
        itm.Tag = dr("fldKodImportMag")

        lsv1.Items.Add(itm)

        ' Each non-null tree adds one tblImportDevProg row per top-level node; child nodes are not
        ' visited.
        If Not trv2Dev Is Nothing Or Not trv3Dev Is Nothing Or Not trv2Prog Is Nothing Or Not trv3Prog Is Nothing Then

            If Not trv2Dev Is Nothing Then

                Dim ico As Image

                With trv2Dev

                    For Each node As MytreeNode In .Nodes

                        ' The icon is taken from the tree's own ImageList by the node's
                        ' ImageIndex, so the tree needs an ImageList and each node a valid index.
                        ico = .ImageList.Images(node.ImageIndex)

                        set_ImpDevDr(dr, kod, True, node.NameType, node.NameModel, ico, node.SerNom, EmptyString)

                    Next

                End With

            End If

            If Not trv3Dev Is Nothing Then

                With trv3Dev

                    ' The typed loop variable casts every node to MDev, so a node of any other
                    ' type throws InvalidCastException; all of these rows get pp2.Image as their
                    ' icon.
                    For Each node As MDev In .Nodes

                        set_ImpDevDr(dr, kod, True, node.SType, node.SModel, pp2.Image, node.SSerNom, EmptyString)

                    Next

                End With

            End If

            If Not trv2Prog Is Nothing Then

                With trv2Prog

                    For Each node As MytreeNode In .Nodes

                        ' Program rows pass Nothing as the icon, so set_ImpDevDr stores pp1.Image
                        ' for them.
                        set_ImpDevDr(dr, kod, False, EmptyString, EmptyString, Nothing, EmptyString, node.NameProg)

                    Next

                End With

            End If

            If Not trv3Prog Is Nothing Then

                With trv3Prog

                    ' Plain TreeNode is accepted here, and the node's Text serves as the program
                    ' name.
                    For Each node As Windows.Forms.TreeNode In .Nodes

                        set_ImpDevDr(dr, kod, False, EmptyString, EmptyString, Nothing, EmptyString, node.Text)

                    Next

                End With

            End If

        End If

    End Sub

    Private Sub set_ImpDevDr(ByVal dr As DataRow, ByVal kod As String, ByVal Dev As Boolean, ByVal NameType As String, ByVal NameModel As String, _
        ByVal IcoType As Image, ByVal SerNom As String, ByVal NameProg As String)

        ' Each detail row uses its own DataSet and adapter, built and filled on every call.
        Dim ds As New DataSet

        Dim da As OleDb.OleDbDataAdapter = Nothing
        Dim daSQL As SqlClient.SqlDataAdapter = Nothing

        If TypeOfVersion = "0" Then

            Dim cn As New OleDb.OleDbConnection(S_Con)

            da = New OleDb.OleDbDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", cn)

            Dim cb_1 As New OleDb.OleDbCommandBuilder(da)
            da.Fill(ds, "tblImportDevProg")

        End If

        If TypeOfVersion = "1" Then

            Dim cn1 As New SqlClient.SqlConnection(S_Con1)

            daSQL = New SqlClient.SqlDataAdapter("select * from tblImportDevProg where fldKodImportDevProg='xxx' ", cn1)
            Dim cmd_1 As New SqlClient.SqlCommandBuilder(daSQL)
            daSQL.Fill(ds, "tblImportDevProg")

        End If

        ds.Tables("tblImportDevProg").Clear()

        Dim dr1 As DataRow

        dr1 = ds.Tables("tblImportDevProg").NewRow

        add_tmp(dr1, "fldKodImportDevProg")

        dr1("fldDev") = Dev
        ' Copying the parent's key links this detail row to the log row just written by add_Mag.
        dr1("fldKodImportMag") = dr("fldKodImportMag")

        ' Only 00003 and 00005 mark the row as imported; 00004, 00006 and every other code,
        ' including 00007 to 00010, store False.
        Select Case kod

            Case "00003"
                dr1("fldImp") = True

            Case "00004"
                dr1("fldImp") = False

            Case "00005"
                dr1("fldImp") = True

            Case "00006"
                dr1("fldImp") = False


            Case Else
                dr1("fldImp") = False

        End Select

        dr1("fldNameTypeI") = NameType
        dr1("fldNameTypeI") = NameType

        Dim img As Image

        If Not IcoType Is Nothing Then

            img = IcoType

        Else

            ' pp1.Image is the fallback icon whenever the caller passes none.
            img = pp1.Image

        End If

        ' GetTempFileName creates an empty file, which Image.Save then overwrites; the file is
        ' read back and deleted so the icon reaches the row as raw bytes.
        Dim fnishFileName As String = Path.GetTempFileName()

        img.Save(fnishFileName)

        ' The buffer is resized to the saved icon file's length, so the row gets exactly its bytes.
        Dim jpegImage() As Byte = New Byte(1500) {}

        Dim fs As New FileStream(fnishFileName, FileMode.OpenOrCreate, FileAccess.Read)

        ReDim jpegImage(CInt(fs.Length) - 1)
        fs.Read(jpegImage, 0, fs.Length)

        dr1("fldIcoTypeI") = jpegImage

        fs.Close()

        File.Delete(fnishFileName)

        dr1("fldNameModelI") = NameModel
        dr1("fldSerNomI") = SerNom
        dr1("fldNameProgI") = NameProg

        add_Row(ds, dr1, "tblImportDevProg", "fldKodImportDevProg")

        ' No Try surrounds this save, so a database error propagates out of set_ImpDevDr and
        ' add_Mag to their caller.
        If TypeOfVersion = "0" Then

            update_table(ds, da, "tblImportDevProg", "fldKodImportDevProg", dr1, True, 1)

        End If

        If TypeOfVersion = "1" Then

            update_table(ds, daSQL, "tblImportDevProg", "fldKodImportDevProg", dr1, 1)

        End If


    End Sub

    Private Sub lsv1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsv1.ColumnClick

        ' A new comparer is built for each click on the chosen column; assigning
        ' ListViewItemSorter makes the ListView re-sort right away.
        lsv1.ListViewItemSorter = New MListViewItemComparer(e.Column)

        Mset_header(e.Column, CType(sender, ListView))

    End Sub

End Class
