' Repairs and migrates database tables from the setup form. Some routines give blank or null
' columns default values, and one adds missing post records from the positions people hold. Others
' copy whole tables from an OLE DB source into a SQL Server table. Each routine builds its own
' adapter over "select * from" a table with a command builder attached, edits rows in a DataSet,
' and passes that DataSet and adapter to update_table to write the changes back. test_fieldStrNew
' calls add_Field to fill a table's other columns for each repaired row. Most failures are
' swallowed; a few are shown in a message box.
Imports System.Management

Partial Public Class frmSetup
    Inherits parent

    ''' <summary>
    ''' Fills column nF with EmptyString in every row of nT, but only when the first row's value is
    ''' blank or cannot be read as text. kF is passed to update_table as the key field.
    ''' </summary>
    Private Sub test_s(ByVal nT As String, ByVal nF As String, ByVal kF As String)
        Dim myConnection As New SqlClient.SqlConnection(S_Con1)
        Dim dataAdapt As System.Data.SqlClient.SqlDataAdapter
        Dim myCommand As New System.Data.SqlClient.SqlCommandBuilder
        Dim ds As System.Data.DataSet
        Dim dataR As DataRow
        Dim tmpS As String

        dataR = Nothing
        ds = New DataSet
        ' The table name is joined into the SQL as given. Fill opens and closes the connection
        ' itself.
        dataAdapt = New SqlClient.SqlDataAdapter("select * from " & nT & " ", myConnection)
        ' The builder gives dataAdapt the insert, update and delete commands that update_table
        ' needs to write the edited rows back.
        myCommand = New System.Data.SqlClient.SqlCommandBuilder(dataAdapt)
        dataAdapt.Fill(ds, nT)
        '-------------------------------
        If ds.Tables(nT).Rows.Count > 0 Then
            ' Only the first row is examined, and its value decides for the whole table. An empty
            ' table is left alone.
            dataR = ds.Tables(nT).Rows(0)
            Try
                ' A DBNull value cannot convert to String and throws, so a null first value goes
                ' to the Catch branch below. A missing column also throws.
                tmpS = dataR(nF)
                If tmpS = "" Then
                    Try
                        ' Every row gets EmptyString and is written at once, not only the blank
                        ' ones. A failure on any row ends the loop silently, and rows already
                        ' written stay written.
                        For Each dataR In ds.Tables(nT).Rows
                            dataR(nF) = EmptyString
                            update_table(ds, dataAdapt, nT, kF, dataR, 1)
                        Next
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
                ' This is the same fill as above, for a first value that is null or unreadable.
                Try
                    For Each dataR In ds.Tables(nT).Rows
                        dataR(nF) = EmptyString
                        update_table(ds, dataAdapt, nT, kF, dataR, 1)
                    Next
                Catch ex1 As Exception
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Sets column nF to False in every row of nT when the first row's value cannot be read as a
    ''' Boolean. A readable value, True or False, leaves the table unchanged.
    ''' </summary>
    Private Sub test_b(ByVal nT As String, ByVal nF As String)
        Dim myConnection As New SqlClient.SqlConnection(S_Con1)
        Dim dataAdapt As System.Data.SqlClient.SqlDataAdapter
        Dim myCommand As New System.Data.SqlClient.SqlCommandBuilder
        Dim ds As System.Data.DataSet
        Dim dataR As DataRow
        Dim tmpB As Boolean

        dataR = Nothing
        ds = New DataSet
        dataAdapt = New SqlClient.SqlDataAdapter("select * from " & nT & " ", myConnection)
        myCommand = New System.Data.SqlClient.SqlCommandBuilder(dataAdapt)
        dataAdapt.Fill(ds, nT)
        '-------------------------------
        If ds.Tables(nT).Rows.Count > 0 Then
            dataR = ds.Tables(nT).Rows(0)
            Try
                ' DBNull, or text that does not convert to a Boolean, throws here and leads to the
                ' fill below.
                tmpB = dataR(nF)
            Catch ex As Exception
                Try
                    For Each dataR In ds.Tables(nT).Rows
                        dataR(nF) = False
                        update_table(ds, dataAdapt, nT, nF, dataR, 1)
                    Next
                Catch ex1 As Exception
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Makes sure every distinct position in tblSprPeople.fldDol has a tblSprPost row with that
    ''' name, creating and saving the missing ones one at a time.
    ''' </summary>
    Private Sub test_SprPeopleDol(ByVal sc As String)
        Dim myConnection As New SqlClient.SqlConnection(sc)
        Dim dataAdapt, dataAdapt1 As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim dr, dr1 As DataRow
        Dim myCommand As New SqlClient.SqlCommandBuilder
        Dim myCommand1 As SqlClient.SqlCommandBuilder

        dr = Nothing : dr1 = Nothing

        ds = New DataSet
        ' Returns one row per distinct fldDol value, including one group for NULL.
        dataAdapt = New SqlClient.SqlDataAdapter("select count(fldKodPeople) as k, fldDol from tblSprPeople group by fldDol ", myConnection)
        myCommand = New SqlClient.SqlCommandBuilder(dataAdapt)
        ' This query creates the tblSprPost table with its columns in ds before the loop, so
        ' Rows.Clear on the first pass has a table to act on.
        dataAdapt1 = New SqlClient.SqlDataAdapter("Select * from tblSprPost where fldKodPost='xxx' ", myConnection)
        myCommand1 = New SqlClient.SqlCommandBuilder(dataAdapt1)

        dataAdapt1.Fill(ds, "tblSprPost")
        dataAdapt.Fill(ds, "tblSprPeople")

        For Each dr In ds.Tables("tblSprPeople").Rows
            ' Clearing first makes the Count check below see only the matches for this position.
            ' Rows from earlier passes, including new ones already saved, are dropped from the
            ' DataSet.
            ds.Tables("tblSprPost").Rows.Clear()
            ' Quotes are doubled, so O'Neil becomes 'O''Neil'. A NULL fldDol gives "" through
            ' ToString and is looked up as an empty name.
            dataAdapt1.SelectCommand.CommandText = "select * from tblSprPost where fldName='" + dr("fldDol").ToString.Replace("'", "''") + "' "
            dataAdapt1.Fill(ds, "tblSprPost")

            ' A row is added only when no post has this name, so a second run adds nothing for
            ' names already present.
            If ds.Tables("tblSprPost").Rows.Count = 0 Then
                dr1 = ds.Tables("tblSprPost").NewRow
                add_tmp(dr1, "fldKodPost")
                dr1("fldName") = dr("fldDol")
                dr1("fldNote") = EmptyString
                add_Row(ds, dr1, "tblSprPost", "fldKodPost")
                ' Each new post is written as soon as it is added, before the next position is
                ' checked.
                update_table(ds, dataAdapt1, "tblSprPost", "fldKodPost", dr1, 1)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Replaces all rows of n_T on the SQL connection sc1 with the rows of n_T read through OLE DB
    ''' from sc2. An error in the copy is shown in a message and leaves the target as it was.
    ''' </summary>
    Private Sub rnmNew(ByVal sc1 As String, ByVal sc2 As String, ByVal n_T As String, ByVal itm As String)
        Dim myConnection As New SqlClient.SqlConnection(sc1)
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(sc2)
        ' The same table name is read on both sides: from the SQL target through sc1 and from the
        ' OLE DB source through sc2.
        Dim dataAdapt As New SqlClient.SqlDataAdapter("select * from " & n_T & " ", myConnection)
        Dim dataAdapt1 As New System.Data.OleDb.OleDbDataAdapter("select * from " & n_T & " ", myConnection1)
        Dim dr As DataRow
        Dim ds, ds1 As New DataSet
        Dim k As Integer

        Try
            Dim myCommand As New SqlClient.SqlCommandBuilder(dataAdapt)
            Try
                ' If the source builder cannot be created, a TypeOfVersion of "0" sends a delete
                ' of all rows of n_T through tblCommand, and the method then leaves without
                ' copying.
                Dim myCommand1 As New System.Data.OleDb.OleDbCommandBuilder(dataAdapt1)
            Catch ex As Exception
                If TypeOfVersion = "0" Then tblCommand("delete * from " & n_T)
                Exit Sub
            End Try
            dataAdapt.Fill(ds, n_T)


            Try
                ' ds1 is filled without a table name, so its only table is named "Table" and is
                ' reached as Tables(0). A failed read with TypeOfVersion "1" sends a truncate
                ' through tblCommand and then leaves.
                dataAdapt1.Fill(ds1)
            Catch ex As Exception
                If TypeOfVersion = "1" Then tblCommand("truncate table " & n_T)
                Exit Sub
            End Try

            For k = 0 To ds.Tables(0).Rows.Count - 1
                ' Delete only marks these filled rows as Deleted and keeps them in the collection,
                ' so index k stays valid. For example, three rows stay at 0, 1 and 2.
                ds.Tables(0).Rows(k).Delete()
            Next

            Try
                For k = 0 To ds1.Tables(0).Rows.Count - 1
                    dr = ds.Tables(0).NewRow
                    ' Values are copied by position, so both tables need the same column order. If
                    ' the source row has more values than the target has columns, this throws and
                    ' the copy stops; the error goes on to the message below and update_table is
                    ' not run, so the target rows marked deleted above stay.
                    dr.ItemArray = ds1.Tables(0).Rows(k).ItemArray
                    ds.Tables(0).Rows.Add(dr)
                Next
            Catch ex As Exception
                ' The rethrow reaches the outer Catch, which shows the message.
                Throw
            End Try
            ' This runs only after a full copy, and sends the target rows marked deleted above
            ' together with the rows added.
            update_table(ds, dataAdapt, n_T, itm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets column field to def in every row of n_T where it is null, unreadable or blank after
    ''' trimming. It also lets add_Field give that row the table's other defaults.
    ''' </summary>
    Private Sub test_fieldStrNew(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As String)
        Dim myConnection As New SqlClient.SqlConnection(sc1)
        Dim dataAdapt As New SqlClient.SqlDataAdapter("select * from " & n_T & " ", myConnection)
        Dim ds As New DataSet
        Dim k As Integer
        Dim tmpS As String

        Try
            Dim myCommand As New SqlClient.SqlCommandBuilder(dataAdapt)
            dataAdapt.Fill(ds, n_T)

            For k = 0 To ds.Tables(0).Rows.Count - 1
                Try
                    tmpS = ds.Tables(0).Rows(k)(field)
                    ' Whitespace counts as blank, so "   " gets def while "abc" is left as it is.
                    If tmpS.Trim = "" Then
                        Try
                            ds.Tables(0).Rows(k)(field) = def
                            ' A failure inside add_Field is swallowed. Columns it set before
                            ' failing keep their new values.
                            add_Field(n_T, ds.Tables(0).Rows(k), def)
                        Catch ex As Exception
                        End Try
                    End If
                Catch
                    ' This is the path for a null or unreadable value. It applies the same
                    ' defaults as a blank one.
                    Try
                        ds.Tables(0).Rows(k)(field) = def
                        add_Field(n_T, ds.Tables(0).Rows(k), def)
                    Catch ex As Exception
                    End Try
                End Try
                ' update_table runs once per row inside the loop. A failing update jumps to the
                ' outer Catch, ends the loop and shows an exclamation message.
                update_table(ds, dataAdapt, n_T, itm)
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Ошибка ...")
        End Try

    End Sub

    ''' <summary>
    ''' Gives a row table-specific defaults: def for text, Today for dates, 0 for numbers and fixed
    ''' flags. It then stamps the operator, two random codes, the change time and the user.
    ''' </summary>
    Private Sub add_Field(ByVal n_T As String, ByRef dr As DataRow, ByVal def As String)
        Dim kPl, kPe, kSit As String
        Select Case n_T
            Case "tblArrivalOutlay"
                dr("fldKONDog") = def
                dr("fldKODateDog") = Today
                dr("fldKONP") = 0
                dr("fldKOA") = 0
                dr("fldKONDS") = 0
                dr("fldKOCountry") = def
                dr("fldKONGtd") = def
                dr("fldKOBillNom") = def
                dr("fldKOBillDate") = Today
                dr("fldKONote") = def
                dr("fldPrice2") = 0
                dr("fldPrice3") = 0
            Case "tblMotionOutlay"
                dr("fldPrice2") = 0
                dr("fldPrice3") = 0
            Case "tblCfk"
                dr("fldColumnRasd1") = 0
            Case "tblDevice"
                dr("fldKodMol") = "xxx"
                dr("fldKodServicePeople") = "xxx"
                dr("fldDateInput") = Today
                dr("fldServiceLife") = 5
                dr("fldOKFO") = def
                dr("fldPasport") = def
                dr("fldAmortization") = 0
                dr("fldPrice2") = 0
                dr("fldPrice3") = 0
                dr("fldIzn") = 0

                ' A tblDevice row takes firm, shop and site from its person. If the person is
                ' "xxx" or the firm lookup comes back empty, all three become "xxx". Only the firm
                ' result is checked; shop and site are copied whatever comes back.
                If dr("fldKodPeople") <> "xxx" Then
                    kPl = tblCommand1("select fldKodFirm from tblSprPeople where fldKodPeople='" & dr("fldKodPeople").ToString.Replace("'", "''") & "' ")
                    kPe = tblCommand1("select fldKodShop from tblSprPeople where fldKodPeople='" & dr("fldKodPeople").ToString.Replace("'", "''") & "' ")
                    kSit = tblCommand1("select fldKodSite from tblSprPeople where fldKodPeople='" & dr("fldKodPeople").ToString.Replace("'", "''") & "' ")
                    If Not kPl = "" Then
                        dr("fldKodFirm") = kPl
                        dr("fldKodShop") = kPe
                        dr("fldKodSite") = kSit
                    Else : dr("fldKodFirm") = "xxx" : dr("fldKodShop") = "xxx" : dr("fldKodSite") = "xxx"
                    End If
                Else : dr("fldKodFirm") = "xxx" : dr("fldKodShop") = "xxx" : dr("fldKodSite") = "xxx"
                End If

                ' A place code overrides what the person gave. For example, person firm F1 and
                ' place firm F2 leave F2.
                If dr("fldKodPlace") <> "xxx" Then
                    kPl = tblCommand1("select fldKodFirm from tblSprPlace where fldKodPlace='" & dr("fldKodPlace").ToString.Replace("'", "''") & "' ")
                    kPe = tblCommand1("select fldKodShop from tblSprPlace where fldKodPlace='" & dr("fldKodPlace").ToString.Replace("'", "''") & "' ")
                    kSit = tblCommand1("select fldKodSite from tblSprPlace where fldKodPlace='" & dr("fldKodPlace").ToString.Replace("'", "''") & "' ")
                    If Not kPl = "" Then
                        dr("fldKodFirm") = kPl
                        dr("fldKodShop") = kPe
                        dr("fldKodSite") = kSit
                    Else : dr("fldKodFirm") = "xxx" : dr("fldKodShop") = "xxx" : dr("fldKodSite") = "xxx"
                    End If
                    ' With no place code, the firm, shop and site found through the person stay.
                ElseIf dr("fldKodPeople") = "xxx" Then : dr("fldKodFirm") = "xxx" : dr("fldKodShop") = "xxx" : dr("fldKodSite") = "xxx"
                End If

                ' A depot code wins over both person and place and resets all three to "xxx".
                If dr("fldKodDepot") <> "xxx" Then
                    dr("fldKodFirm") = "xxx" : dr("fldKodShop") = "xxx" : dr("fldKodSite") = "xxx"
                End If

                dr("fldOName") = def
                dr("fldONDog") = def
                dr("fldODateDog") = Today
                dr("fldONP") = 0
                dr("fldOA") = 0
                dr("fldONDS") = 0
                dr("fldOCountry") = def
                dr("fldONGtd") = def
                dr("fldOBillNom") = def
                dr("fldOBillDate") = Today
                dr("fldONote") = def
            Case "tblGrTables"
                dr("fldItemRead") = True
                dr("fldItemDel") = True
                dr("fldItemAdd") = True
                dr("fldItemMod") = True
            Case "tblHistoryService"
                ' fldOperator is copied before the stamp below overwrites it with user_fio, so
                ' fldOperator1 keeps the earlier operator.
                dr("fldOperator1") = dr("fldOperator")
                dr("fldKodPlan") = "xxx"
                dr("fldPrice") = 0
                dr("fldPay1") = 0
            Case "tblImportGr"
                dr("fldColumnGr") = 0
            Case "tblImportPar"
                dr("fldColumnPar") = 0
                dr("fldColumn") = 0
                dr("fldDT") = False
                dr("fldRemove") = " "
                dr("fldEndString") = False
                dr("fldAdd") = " "
                dr("fldT1") = False
                dr("fldAddColumn") = 0
            Case "tblModelOutlay"
                dr("fldNFile") = def
            Case "tblSite"
                dr("fldFax") = def
                dr("fldUAdr") = def
                dr("fldNFile1") = def
                dr("fldNFile2") = def
            Case "tblSprFirm"
                dr("fldKodBoss") = def
                dr("fldFax") = def
                dr("fldRegDate") = Today
                dr("fldUAdr") = def
                dr("fldINN") = def
                dr("fldOKPO") = def
                dr("fldOKOHX") = def
                dr("fldKPP") = def
                dr("fldCount") = 0
                dr("fldBank") = def
                dr("fldRS") = def
                dr("fldBik") = def
                dr("fldKS") = def
                dr("fldBux") = def
                dr("fldNFile1") = def
                dr("fldNFile2") = def
            Case "tblSprModel"
                dr("fldCapacity") = 0
                dr("fldNFile") = def
            Case "tblSprPeople"
                dr("fldDatePr") = def
                dr("fldDateUv") = def
                dr("fldSerP") = def
                dr("fldNp") = def
                dr("fldNv") = def
                dr("fldDateV") = def
                dr("fldInnS") = def
                dr("fldOm") = True
                dr("fldSm") = True
                dr("fldDm") = True
                dr("fldSot") = def
                dr("fldPad") = def
                dr("fldFaxS") = def
                dr("fldEmailS") = def
                dr("fldAddNetName") = def
                dr("fldNFile1") = def
                dr("fldNFile2") = def
                dr("fldNFile") = def
                dr("fldNFileI") = def
                dr("fldE") = True
            Case "tblSprPlace"
                dr("fldPhoneP") = def
                dr("fldAddNetName") = def
                dr("fldEmailP") = def
                dr("fldFaxP") = def
                dr("fldNFile1") = def
                dr("fldNFile2") = def
                dr("fldNFile") = def
                dr("fldNFileI") = def
                dr("fldE") = True
            Case "tblSprShop"
                dr("fldKodBoss") = def
                dr("fldFax") = def
                dr("fldUAdr") = def
                dr("fldNFile1") = def
                dr("fldNFile2") = def
            Case "tblSprSupplier"
                dr("fldInn") = def
                dr("fldOknx") = def
                dr("fldOkpo") = def
                dr("fldKpp") = def
                dr("fldBank") = def
                dr("fldBik") = def
                dr("fldRs") = def
                dr("fldKs") = def
                dr("fldEMailSu") = def
                dr("fldBux") = def
                dr("fldKodBoss") = def
                dr("fldUAdr") = def
            Case "tblUsers"
                dr("fldDisabled") = False
                dr("fldShow") = True
                dr("fldMod") = True
                dr("fldDele") = True

        End Select

        Try
            ' The name is cut to 29 characters, so a 35-character name keeps its first 29. A table
            ' without this column throws, and the error is swallowed.
            If user_fio.Length > 29 Then dr("fldOperator") = user_fio.Substring(0, 29) Else dr("fldOperator") = user_fio
        Catch ex As Exception
        End Try

        Try
            ' Rnd is in [0,1), so Int(9999*Rnd()+1) lies from 1 to 9999; fldKod200 likewise lies
            ' from 1 to 99999. Trim removes the leading space Str puts before positive numbers.
            dr("fldKod100") = Trim(Str(CInt(Int(9999 * Rnd() + 1))))
            dr("fldKod200") = Trim(Str(CInt(Int(99999 * Rnd() + 1))))
            dr("fldChange") = Now.ToString
            ' All four stamps share one Try, so a missing column stops the stamps after it.
            If UsName.Length > 29 Then dr("fldUser") = UsName.Substring(0, 29) Else dr("fldUser") = UsName
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same copy as rnmNew without its fallbacks: any failure before update_table leaves the target
    ''' unchanged and is shown in a message.
    ''' </summary>
    Private Sub rnm(ByVal sc1 As String, ByVal sc2 As String, ByVal n_T As String, ByVal itm As String)
        Dim myConnection As New SqlClient.SqlConnection(sc1)
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(sc2)
        Dim dataAdapt As New SqlClient.SqlDataAdapter("select * from " & n_T & " ", myConnection)
        Dim dataAdapt1 As New System.Data.OleDb.OleDbDataAdapter("select * from " & n_T & " ", myConnection1)
        Dim dr As DataRow
        Dim ds, ds1 As New DataSet
        Dim k As Integer

        Try
            Dim myCommand As New SqlClient.SqlCommandBuilder(dataAdapt)
            Dim myCommand1 As New System.Data.OleDb.OleDbCommandBuilder(dataAdapt1)
            dataAdapt.Fill(ds, n_T)
            dataAdapt1.Fill(ds1)
            ' Filled rows are marked Deleted and stay in place, so k indexes them safely, as in
            ' rnmNew.
            For k = 0 To ds.Tables(0).Rows.Count - 1
                ds.Tables(0).Rows(k).Delete()
            Next
            For k = 0 To ds1.Tables(0).Rows.Count - 1
                dr = ds.Tables(0).NewRow
                ' The copy is by position, so the source and target columns must be in the same
                ' order.
                dr.ItemArray = ds1.Tables(0).Rows(k).ItemArray
                ds.Tables(0).Rows.Add(dr)
            Next
            update_table(ds, dataAdapt, n_T, itm)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces values of column field that cannot be read as a Date, including nulls, with def in
    ''' the OLE DB table n_T. It writes the table once and swallows every error without a message.
    ''' </summary>
    Private Sub test_fieldDate(ByVal sc1 As String, ByVal n_T As String, ByVal itm As String, ByVal field As String, ByVal def As Date)
        Dim myConnection As New System.Data.OleDb.OleDbConnection(sc1)
        Dim dataAdapt As New System.Data.OleDb.OleDbDataAdapter("select * from " & n_T & " ", myConnection)
        Dim ds As New DataSet
        Dim k As Integer
        Dim tmpD As Date

        Try
            Dim myCommand As New System.Data.OleDb.OleDbCommandBuilder(dataAdapt)
            ' Filled without a table name, so the only table is "Table" and is reached as
            ' Tables(0), while n_T is what update_table receives.
            dataAdapt.Fill(ds)

            For k = 0 To ds.Tables(0).Rows.Count - 1
                Try
                    ' No blank check is made here. Only a conversion failure leads to the default.
                    tmpD = ds.Tables(0).Rows(k)(field)
                Catch
                    Try
                        ds.Tables(0).Rows(k)(field) = def
                    Catch ex As Exception
                    End Try
                End Try
            Next

            ' update_table runs once after all rows are set.
            update_table(ds, dataAdapt, n_T, itm)
        Catch ex As Exception

        End Try
    End Sub

End Class
