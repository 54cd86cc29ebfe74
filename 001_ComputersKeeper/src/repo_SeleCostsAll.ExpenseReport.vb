' Builds a cost report for one period. It reads the current user's surname and binds the period's
' date bounds to two data adapters. It then rebuilds their SELECT text as three UNION ALL
' branches, fills the DataSet tables tblAll and tblAllO, copies the CostsAll.xls template into the
' user's Personal folder and hands the DataSet to Export_At_Excel. TypeOfVersion picks the
' provider: "0" uses the OleDb adapters sdaAll/sdaAllO with positional ? markers and Access-style
' parenthesised joins, and "1" uses the SqlClient adapters sdaSQLAll/sdaSQLAllO with @-named
' parameters. Each table is cleared before its Fill so rows from an earlier run are not kept, and
' the surname, year and month are written into the SQL text as literals shared by both tables.
Imports System.IO
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class repo_SeleCostsAll
    Inherits parent

    ''' <summary>
    ''' Takes no arguments and reads everything from the form: the pickers d_x1, d_x2, txt_d_x1_r
    ''' and txt_d_x2_r, the filter fragments strWhere and s_where, KodUs and TypeOfVersion. When
    ''' TypeOfVersion is neither "0" nor "1", no adapter is filled and existing tables only have
    ''' their rows cleared. The template is still copied and the export still runs.
    ''' </summary>
    Private Sub ToExcel()
        Dim strParam(,) As String
        Dim iParamCount As Integer
        ' Looks up the full name of the person linked to the user code KodUs through
        ' tblUsersPeople. An empty result is taken to mean that no person is linked.
        Dim aFio As String = tblCommand1("SELECT TOP 1 tblSprPeople.fldFio FROM tblSprPeople, tblUsers, tblUsersPeople WHERE tblSprPeople.fldKodPeople=tblUsersPeople.fldKodPeople AND tblUsers.fldKodUsers=tblUsersPeople.fldKodUsers AND tblUsers.fldKodUsers='" & KodUs & "'")
        If aFio <> "" Then
            ' Appending a space guarantees that IndexOf finds one on the next line, so a value
            ' with no space is kept whole instead of making Substring fail with a length of -1.
            If aFio.IndexOf(" ") < 0 Then aFio = aFio & " "
            ' Keeps only the text before the first space and removes commas. For example, "ABC
            ' DEF" gives "ABC", and "ABC," becomes "ABC, " after the step above, is cut to "ABC,"
            ' and ends as "ABC".
            aFio = aFio.Substring(0, aFio.IndexOf(" ")).Replace(",", "")
        Else
            ' Fixed fallback text, used both in the report rows and in the output file name when
            ' no name was found.
            aFio = "Фамилия"
        End If
        ' Apostrophes are doubled because the surname is spliced into the SQL text as a quoted
        ' literal. aFio itself stays unescaped and is used later for the file name.
        Dim xfio As String = aFio.Replace("'", "''")
        Dim Xgod, Xm_rep As String
        ' The report month comes from the end date d_x2. A single-digit month is padded, so 3
        ' becomes "03" while 11 stays "11", which keeps xm_rep and the month part of the file name
        ' at two characters.
        Xm_rep = d_x2.Value.Month.ToString
        If Xm_rep.Length < 2 Then
            Xm_rep = "0" & Xm_rep
        End If
        Xgod = d_x2.Value.Year.ToString
        ' Fill adds rows to an existing DataTable instead of replacing it, so old rows are dropped
        ' first. On the first run the table does not exist yet and Fill creates it.
        If ds.Tables.Contains("tblAll") = True Then
            ds.Tables("tblAll").Rows.Clear()
        End If
        ' Sets the start of the period on fldDatePost and fldDate. When the start picker's check
        ' box is ticked its date is used; otherwise d_Def is bound to every lower bound. Each
        ' adapter gets three copies of the same value, one for each UNION ALL branch that tests
        ' it.
        If d_x1.Checked = True Then
            ' OleDb parameter names only choose the collection item. Values are bound by position,
            ' so the collection order must match the order of the unquoted ? markers in the
            ' command text built below.
            If TypeOfVersion = "0" Then
                ' CDate of ToShortDateString drops the time part: a picker value at 14:30 becomes
                ' midnight of that day, so the >= test includes the whole start day. The round
                ' trip uses the current culture's short date format in both directions.
                sdaAll.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaAll.SelectCommand.Parameters("fldDate").Value = CDate(d_x1.Value.ToShortDateString)
                sdaAll.SelectCommand.Parameters("fldDate2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaAllO.SelectCommand.Parameters("fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaAllO.SelectCommand.Parameters("fldDate").Value = CDate(d_x1.Value.ToShortDateString)
                sdaAllO.SelectCommand.Parameters("fldDate2").Value = CDate(d_x1.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                ' SqlClient binds by name, so each @ parameter set here must appear in the
                ' SqlClient command text below. @fldDatePost feeds the device branch, @fldDate the
                ' person branch and @fldDate2 the place branch.
                sdaSQLAll.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLAll.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLAll.SelectCommand.Parameters("@fldDate2").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLAllO.SelectCommand.Parameters("@fldDatePost").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLAllO.SelectCommand.Parameters("@fldDate").Value = CDate(d_x1.Value.ToShortDateString)
                sdaSQLAllO.SelectCommand.Parameters("@fldDate2").Value = CDate(d_x1.Value.ToShortDateString)
            End If
        Else
            ' With the start picker unticked, d_Def goes to all six lower-bound parameters of the
            ' active provider's two adapters.
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaAll.SelectCommand.Parameters("fldDate").Value = d_Def
                sdaAll.SelectCommand.Parameters("fldDate2").Value = d_Def
                sdaAllO.SelectCommand.Parameters("fldDatePost").Value = d_Def
                sdaAllO.SelectCommand.Parameters("fldDate").Value = d_Def
                sdaAllO.SelectCommand.Parameters("fldDate2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters("@fldDate").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters("@fldDate2").Value = d_Def
                sdaSQLAllO.SelectCommand.Parameters("@fldDatePost").Value = d_Def
                sdaSQLAllO.SelectCommand.Parameters("@fldDate").Value = d_Def
                sdaSQLAllO.SelectCommand.Parameters("@fldDate2").Value = d_Def
            End If
        End If
        ' Upper bounds always come from d_x2, which has no check-box test. They go to the same
        ' three branches, and d_x2 also supplies the report month and year.
        If TypeOfVersion = "0" Then
            sdaAll.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaAll.SelectCommand.Parameters("fldDate1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaAll.SelectCommand.Parameters("fldDate3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaAllO.SelectCommand.Parameters("fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaAllO.SelectCommand.Parameters("fldDate1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaAllO.SelectCommand.Parameters("fldDate3").Value = CDate(d_x2.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLAll.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSQLAll.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSQLAll.SelectCommand.Parameters("@fldDate3").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSQLAllO.SelectCommand.Parameters("@fldDatePost1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSQLAllO.SelectCommand.Parameters("@fldDate1").Value = CDate(d_x2.Value.ToShortDateString)
            sdaSQLAllO.SelectCommand.Parameters("@fldDate3").Value = CDate(d_x2.Value.ToShortDateString)
        End If
        ' A second, independent period, on tblMotionOutlay.fldDateMotion, taken from the
        ' txt_d_x1_r and txt_d_x2_r pickers. It only affects the two outlay branches, never the
        ' device branch.
        If txt_d_x1_r.Checked = True Then
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters("fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaAll.SelectCommand.Parameters("fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaAllO.SelectCommand.Parameters("fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaAllO.SelectCommand.Parameters("fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.Parameters("@fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaSQLAll.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
                sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion2").Value = CDate(txt_d_x1_r.Value.ToShortDateString)
            End If
        Else
            If TypeOfVersion = "0" Then
                sdaAll.SelectCommand.Parameters("fldDateMotion").Value = d_Def
                sdaAll.SelectCommand.Parameters("fldDateMotion2").Value = d_Def
                sdaAllO.SelectCommand.Parameters("fldDateMotion").Value = d_Def
                sdaAllO.SelectCommand.Parameters("fldDateMotion2").Value = d_Def
            End If
            If TypeOfVersion = "1" Then
                sdaSQLAll.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
                sdaSQLAll.SelectCommand.Parameters("@fldDateMotion2").Value = d_Def
                sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion").Value = d_Def
                sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion2").Value = d_Def
            End If
        End If
        ' Like d_x2, the motion end date is always taken from its picker, whether or not the start
        ' picker is ticked.
        If TypeOfVersion = "0" Then
            sdaAll.SelectCommand.Parameters("fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaAll.SelectCommand.Parameters("fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaAllO.SelectCommand.Parameters("fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaAllO.SelectCommand.Parameters("fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
        End If
        If TypeOfVersion = "1" Then
            sdaSQLAll.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaSQLAll.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion1").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
            sdaSQLAllO.SelectCommand.Parameters("@fldDateMotion3").Value = CDate(txt_d_x2_r.Value.ToShortDateString)
        End If
        ' Device branch of tblAll: one row per group of type and model name, tblSprDop entry,
        ' price and shop note. xkol_vo counts the devices and xei is a fixed unit text. Because
        ' price is a grouping key, three matching devices priced 100, 100 and 150 give two rows,
        ' with xkol_vo of 2 and 1. The quoted '?' is literal text compared with fldBillNom, not a
        ' marker, so this branch holds two markers, for the fldDatePost start and end values.
        If TypeOfVersion = "0" Then
            sdaAll.SelectCommand.CommandText = "SELECT 'шт.' AS xei, '" & xfio & "' AS xfio, '" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "COUNT(tblDevice.fldKodType) AS xkol_vo, tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblDevice.fldPrice AS xcena, tblSprShop.fldNote AS xkoduch " & _
                "FROM (((tblDevice LEFT OUTER JOIN " & _
                "tblSprShop ON tblDevice.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                "tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN " & _
                "tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN " & _
                "tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd " & _
                "WHERE tblDevice.fldDatePost>=? " & _
                "AND tblDevice.fldDatePost<=? AND tblDevice.fldBillNom='?' " & strWhere & _
                " GROUP BY 'шт.', '" & xfio & "','" & Xgod & "','" & Xm_rep & "', " & _
                "tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote,tblDevice.fldPrice, tblSprShop.fldNote "
            ' Second branch: outlay movements issued to a person, summing fldQMotion per group.
            ' The shop is reached through tblSprPeople.fldKodShop with inner joins, so only
            ' movements whose person has a shop row remain. Its four markers are, in order,
            ' arrival start, arrival end, motion start and motion end. s_where and strWhere are
            ' appended right after the last date condition, so a non-empty fragment must continue
            ' the WHERE clause, for example with a leading AND.
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & "UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, '" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprShop.fldNote AS xkoduch FROM ((((((tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER " & _
                "JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd) " & _
                "INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm) " & _
                "INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople=tblSprPeople.fldKodPeople) " & _
                "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop " & _
                "WHERE tblArrivalOutlay.fldBillNom='?' AND " & _
                "(tblArrivalOutlay.fldDate >= ?) AND " & _
                "(tblArrivalOutlay.fldDate <= ?) AND " & _
                "(tblMotionOutlay.fldDateMotion>=?) AND (tblMotionOutlay.fldDateMotion<=?) " & s_where & _
                " GROUP BY tblEdizm.fldName, '" & xfio & "','" & Xgod & "','" & Xm_rep & "', " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, tblSprShop.fldNote "

            ' Third branch: movements whose fldKodPeople is the literal 'xxx'. Here the shop is
            ' found through the movement's place with LEFT OUTER JOINs, so a movement with no
            ' place or shop still appears, with a null xkoduch. Its four markers follow the second
            ' branch's order, for a total of ten in the command, matching the ten OleDb parameters
            ' set above.
            sdaAll.SelectCommand.CommandText = sdaAll.SelectCommand.CommandText & "UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, '" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprShop.fldNote AS xkoduch FROM ((((((tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER " & _
                "JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd) " & _
                "INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm) " & _
                "LEFT OUTER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                "LEFT OUTER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop " & _
                "WHERE tblMotionOutlay.fldKodPeople='xxx' AND " & _
                "tblArrivalOutlay.fldBillNom='?' AND " & _
                "(tblArrivalOutlay.fldDate >= ?) AND " & _
                "(tblArrivalOutlay.fldDate <= ?) AND " & _
                "(tblMotionOutlay.fldDateMotion>=?) AND (tblMotionOutlay.fldDateMotion<=?) " & s_where & _
                " GROUP BY tblEdizm.fldName, '" & xfio & "','" & Xgod & "','" & Xm_rep & "', " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, tblSprShop.fldNote "

            ' Runs the combined three-branch query into tblAll of the shared DataSet ds. Every
            ' branch must return the same ten columns in the same order: xei, xfio, xgod, xm_rep,
            ' xkol_vo, xprim, xnamestr, xstr, xcena, xkoduch.
            sdaAll.Fill(ds, "tblAll")
        End If

        If TypeOfVersion = "1" Then

            ' SqlClient version of the device branch, with comma joins and the join conditions in
            ' WHERE. *= is SQL Server's non-ANSI left outer join and does the work of the LEFT
            ' OUTER JOIN to tblSprShop. strWhere follows fldKodShop with no space between them, so
            ' a non-empty fragment has to start with one. GROUP BY lists the underlying name
            ' columns instead of the concatenated xprim expression.
            sdaSQLAll.SelectCommand.CommandText = "SELECT 'шт.' AS xei, '" & xfio & "' AS xfio, " & _
                "'" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "COUNT(tblDevice.fldKodType) AS xkol_vo, " & _
                "tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblDevice.fldPrice AS xcena, tblSprShop.fldNote as xkoduch " & _
                "FROM tblDevice, tblSprType, tblSprModel, tblSprDop, tblSprShop " & _
                "WHERE tblDevice.fldDatePost>=@fldDatePost AND tblDevice.fldDatePost<=@fldDatePost1 " & _
                "AND tblDevice.fldKodType = tblSprType.fldKodType " & _
                "And tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                "And tblDevice.fldKodAdd = tblSprDop.fldKodAdd AND tblDevice.fldBillNom='?' " & _
                "AND tblDevice.fldKodShop*=tblSprShop.fldKodShop" & strWhere & _
                " GROUP BY tblSprType.fldNameType, tblSprModel.fldNameModel, tblSprDop.fldNameDop, tblSprDop.fldNote, " & _
                "tblDevice.fldPrice, tblSprShop.fldNote "

            ' Person branch with comma joins, using @fldDate, @fldDate1, @fldDateMotion and
            ' @fldDateMotion1. Its plain equality conditions act as inner joins, so movements
            ' whose person or shop has no row are left out.
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & _
                " UNION ALL SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                "'" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprShop.fldNote AS xkoduch FROM tblMotionOutlay, tblArrivalOutlay, " & _
                "tblTypeOutlay, tblModelOutlay, tblSprDop, tblEdizm, tblSprShop, " & _
                "tblSprPeople WHERE " & _
                "tblMotionOutlay.fldKodPeople=tblSprPeople.fldKodPeople AND " & _
                "tblSprPeople.fldKodShop=tblSprShop.fldKodShop AND " & _
                "tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay AND " & _
                "tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm AND " & _
                "tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay AND " & _
                "tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay AND " & _
                "tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd AND tblArrivalOutlay.fldBillNom='?' AND " & _
                "(tblArrivalOutlay.fldDate >= @fldDate) AND " & _
                "(tblArrivalOutlay.fldDate <= @fldDate1) AND (tblMotionOutlay.fldDateMotion>=@fldDateMotion) AND " & _
                "(tblMotionOutlay.fldDateMotion<=@fldDateMotion1) " & s_where & _
                " GROUP BY tblEdizm.fldName, tblTypeOutlay.fldNameTypeOutlay, " & _
                "tblModelOutlay.fldNameModelOutlay, tblSprDop.fldNameDop, tblSprDop.fldNote, " & _
                "tblArrivalOutlay.fldPrice, tblSprShop.fldNote"

            ' Place branch written with ANSI joins. It uses the third parameter set (@fldDate2,
            ' @fldDate3, @fldDateMotion2, @fldDateMotion3), which is why separate copies of the
            ' same dates were assigned above.
            sdaSQLAll.SelectCommand.CommandText = sdaSQLAll.SelectCommand.CommandText & _
                " UNION ALL SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                "'" & Xgod & "' AS xgod,'" & Xm_rep & "' AS xm_rep, " & _
                "SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprShop.fldNote AS xkoduch FROM tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN " & _
                "tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN " & _
                "tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd = tblSprDop.fldKodAdd " & _
                "LEFT OUTER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace " & _
                "LEFT OUTER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " & _
                "WHERE tblMotionOutlay.fldKodPeople='xxx' AND tblArrivalOutlay.fldBillNom='?' AND " & _
                "(tblArrivalOutlay.fldDate >= @fldDate2) AND (tblArrivalOutlay.fldDate <= @fldDate3) AND " & _
                "(tblMotionOutlay.fldDateMotion>=@fldDateMotion2) AND " & _
                "(tblMotionOutlay.fldDateMotion<=@fldDateMotion3) " & s_where & _
                " GROUP BY tblEdizm.fldName, tblTypeOutlay.fldNameTypeOutlay, " & _
                "tblModelOutlay.fldNameModelOutlay, tblSprDop.fldNameDop, tblSprDop.fldNote, " & _
                "tblArrivalOutlay.fldPrice, tblSprShop.fldNote"

            ' Fill opens the adapter's connection itself when it is closed and closes it again
            ' afterwards.
            sdaSQLAll.Fill(ds, "tblAll")
        End If

        ' The second table is cleared the same way before either provider fills it.
        If ds.Tables.Contains("tblAllO") = True Then
            ds.Tables("tblAllO").Rows.Clear()
        End If

        ' tblAllO mirrors tblAll but uses the opposite fldBillNom test (<> the literal '?'). It
        ' drops the xgod and xm_rep columns and adds the supplier name as xseller and the payer
        ' firm name as xbyer. Supplier and firm are inner joins, so devices lacking either
        ' reference are left out. The ten markers bind to the values set on sdaAllO above, in the
        ' same positional order as for sdaAll.
        If TypeOfVersion = "0" Then

            sdaAllO.SelectCommand.CommandText = "SELECT 'шт.' AS xei, '" & xfio & "' AS xfio, " & _
                "COUNT(tblDevice.fldKodType) AS xkol_vo, " & _
                "tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblDevice.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, tblSprShop.fldNote as xkoduch " & _
                "FROM (((((tblDevice INNER JOIN " & _
                "tblSprType ON tblDevice.fldKodType=tblSprType.fldKodType) INNER JOIN " & _
                "tblSprModel ON tblDevice.fldKodModel=tblSprModel.fldKodModel) INNER JOIN " & _
                "tblSprDop ON tblDevice.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN " & _
                "tblSprSupplier ON tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                "tblSprFirm ON tblDevice.fldKodPayer=tblSprFirm.fldKodFirm) " & _
                "LEFT OUTER JOIN tblSprShop ON tblDevice.fldKodShop=tblSprShop.fldKodShop " & _
                "WHERE tblDevice.fldDatePost>=? " & _
                "AND tblDevice.fldDatePost<=? AND tblDevice.fldBillNom<>'?' " & strWhere & _
                " GROUP BY 'шт.', '" & xfio & "', " & _
                "tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote,tblDevice.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "

            ' Person branch of tblAllO. Its column list must stay aligned with the device branch:
            ' xei, xfio, xkol_vo, xprim, xnamestr, xstr, xcena, xseller, xbyer, xkoduch.
            sdaAllO.SelectCommand.CommandText = sdaAllO.SelectCommand.CommandText & " UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                " SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, " & _
                "tblSprShop.fldNote AS xkoduch FROM " & _
                "((((((((tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER " & _
                "JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) " & _
                "INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN " & _
                "tblSprSupplier ON tblArrivalOutlay.fldKodSupplier=tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                "tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm) " & _
                "INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm) " & _
                "INNER JOIN tblSprPeople ON tblMotionOutlay.fldKodPeople=tblSprPeople.fldKodPeople) " & _
                "INNER JOIN tblSprShop ON tblSprPeople.fldKodShop=tblSprShop.fldKodShop " & _
                "WHERE tblArrivalOutlay.fldBillNom<>'?' AND " & _
                "(tblArrivalOutlay.fldDate >= ?) AND " & _
                "(tblArrivalOutlay.fldDate <= ?) AND " & _
                "(tblMotionOutlay.fldDateMotion>=?) AND (tblMotionOutlay.fldDateMotion<=?) " & s_where & _
                " GROUP BY tblEdizm.fldName, '" & xfio & "', '', " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "

            ' Place branch of tblAllO. The outer joins keep rows that have no place or shop, while
            ' supplier and payer rows are still required.
            sdaAllO.SelectCommand.CommandText = sdaAllO.SelectCommand.CommandText & " UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                " SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, " & _
                "tblSprShop.fldNote AS xkoduch FROM ((((((((tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay) INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay) INNER " & _
                "JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay) INNER JOIN " & _
                "tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd) INNER JOIN " & _
                "tblSprSupplier ON tblArrivalOutlay.fldKodSupplier=tblSprSupplier.fldKodSupplier) INNER JOIN " & _
                "tblSprFirm ON tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm) " & _
                "INNER JOIN tblEdizm ON tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm) " & _
                "LEFT OUTER JOIN tblSprPlace ON tblMotionOutlay.fldKodPlace=tblSprPlace.fldKodPlace) " & _
                "LEFT OUTER JOIN tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop " & _
                "WHERE tblMotionOutlay.fldKodPeople='xxx' AND " & _
                "tblArrivalOutlay.fldBillNom<>'?' AND " & _
                "(tblArrivalOutlay.fldDate >= ?) AND " & _
                "(tblArrivalOutlay.fldDate <= ?) AND " & _
                "(tblMotionOutlay.fldDateMotion>=?) AND (tblMotionOutlay.fldDateMotion<=?) " & s_where & _
                " GROUP BY tblEdizm.fldName, '" & xfio & "', '', " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ', " & _
                "tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "

            ' Fills tblAllO from the OleDb adapter, using the same DataSet as tblAll.
            sdaAllO.Fill(ds, "tblAllO")
        End If

        If TypeOfVersion = "1" Then
            ' SqlClient device branch for tblAllO. The supplier and payer links are equality
            ' conditions and so act as inner joins, while *= keeps devices that have no shop.
            sdaSQLAllO.SelectCommand.CommandText = "SELECT 'шт.' AS xei, '" & xfio & "' AS xfio, " & _
                "COUNT(tblDevice.fldKodType) AS xkol_vo, " & _
                "tblSprType.fldNameType + ' ( ' + tblSprModel.fldNameModel + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblDevice.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, " & _
                "tblSprShop.fldNote AS xkoduch FROM tblDevice, tblSprType, " & _
                "tblSprModel, tblSprDop, tblSprSupplier, tblSprFirm, tblSprShop " & _
                "WHERE tblDevice.fldDatePost>=@fldDatePost AND tblDevice.fldDatePost<=@fldDatePost1 " & _
                "AND tblDevice.fldKodType = tblSprType.fldKodType " & _
                "And tblDevice.fldKodModel = tblSprModel.fldKodModel " & _
                "And tblDevice.fldKodAdd = tblSprDop.fldKodAdd " & _
                "AND tblDevice.fldBillNom<>'?' AND tblDevice.fldKodSupplier=tblSprSupplier.fldKodSupplier AND " & _
                "tblDevice.fldKodPayer=tblSprFirm.fldKodFirm AND tblDevice.fldKodShop*=tblSprShop.fldKodShop " & _
                strWhere & _
                " GROUP BY tblSprType.fldNameType, " & _
                "tblSprModel.fldNameModel, tblSprDop.fldNameDop, " & _
                " tblSprDop.fldNote, tblDevice.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "

            ' Person branch using @fldDate, @fldDate1, @fldDateMotion and @fldDateMotion1, with
            ' supplier and payer required as in the device branch.
            sdaSQLAllO.SelectCommand.CommandText = sdaSQLAllO.SelectCommand.CommandText & " UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                " SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, tblSprShop.fldNote AS xkoduch " & _
                "FROM tblMotionOutlay, tblArrivalOutlay, " & _
                "tblTypeOutlay, tblModelOutlay, tblSprDop, tblSprSupplier, tblSprFirm, " & _
                "tblEdizm, tblSprShop, tblSprPeople WHERE " & _
                "tblMotionOutlay.fldKodPeople=tblSprPeople.fldKodPeople AND " & _
                "tblSprPeople.fldKodShop=tblSprShop.fldKodShop AND " & _
                "tblArrivalOutlay.fldKodArrivalOutlay=tblMotionOutlay.fldKodArrivalOutlay AND " & _
                "tblArrivalOutlay.fldKodEdizm=tblEdizm.fldKodEdizm AND " & _
                "tblArrivalOutlay.fldKodTypeOutlay=tblTypeOutlay.fldKodTypeOutlay AND " & _
                "tblArrivalOutlay.fldKodModelOutlay=tblModelOutlay.fldKodModelOutlay AND " & _
                "tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd AND " & _
                "tblArrivalOutlay.fldBillNom<>'?' AND " & _
                "tblArrivalOutlay.fldKodSupplier=tblSprSupplier.fldKodSupplier AND " & _
                "tblArrivalOutlay.fldKodPayer=tblSprFirm.fldKodFirm AND " & _
                "(tblArrivalOutlay.fldDate >= @fldDate) AND " & _
                "(tblArrivalOutlay.fldDate <= @fldDate1) AND (tblMotionOutlay.fldDateMotion>=@fldDateMotion) AND " & _
                "(tblMotionOutlay.fldDateMotion<=@fldDateMotion1) " & s_where & _
                " GROUP BY tblEdizm.fldName, tblTypeOutlay.fldNameTypeOutlay, " & _
                "tblModelOutlay.fldNameModelOutlay, tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "


            ' Place branch using the third parameter set. Supplier and payer are inner joins,
            ' while place and shop are outer joins, so xkoduch may be null.
            sdaSQLAllO.SelectCommand.CommandText = sdaSQLAllO.SelectCommand.CommandText & " UNION ALL " & _
                "SELECT tblEdizm.fldName AS xei, '" & xfio & "' AS xfio, " & _
                " SUM(tblMotionOutlay.fldQMotion) AS xkol_vo, " & _
                "tblTypeOutlay.fldNameTypeOutlay + ' ( ' + tblModelOutlay.fldNameModelOutlay + ' ) ' AS xprim, " & _
                "tblSprDop.fldNameDop AS xnamestr,  " & _
                "tblSprDop.fldNote AS xstr, " & _
                "tblArrivalOutlay.fldPrice AS xcena, " & _
                "tblSprSupplier.fldName AS xseller, tblSprFirm.fldName AS xbyer, tblSprShop.fldNote AS xkoduch " & _
                "FROM  tblMotionOutlay INNER JOIN " & _
                "tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay = tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN " & _
                "tblEdizm ON tblArrivalOutlay.fldKodEdizm = tblEdizm.fldKodEdizm INNER JOIN " & _
                "tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN " & _
                "tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN " & _
                "tblSprDop ON tblArrivalOutlay.fldKodAdd = tblSprDop.fldKodAdd INNER JOIN " & _
                "tblSprSupplier ON tblArrivalOutlay.fldKodSupplier = tblSprSupplier.fldKodSupplier INNER JOIN " & _
                "tblSprFirm ON tblArrivalOutlay.fldKodPayer = tblSprFirm.fldKodFirm LEFT OUTER JOIN " & _
                "tblSprPlace ON tblMotionOutlay.fldKodPlace = tblSprPlace.fldKodPlace LEFT OUTER JOIN " & _
                "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop " & _
                "WHERE tblMotionOutlay.fldKodPeople='xxx' AND  " & _
                "tblArrivalOutlay.fldBillNom<>'?' AND " & _
                "(tblArrivalOutlay.fldDate >= @fldDate2) AND " & _
                "(tblArrivalOutlay.fldDate <= @fldDate3) AND " & _
                "(tblMotionOutlay.fldDateMotion>=@fldDateMotion2) AND " & _
                "(tblMotionOutlay.fldDateMotion<=@fldDateMotion3) " & s_where & _
                " GROUP BY tblEdizm.fldName, tblTypeOutlay.fldNameTypeOutlay, " & _
                "tblModelOutlay.fldNameModelOutlay, tblSprDop.fldNameDop, tblSprDop.fldNote, tblArrivalOutlay.fldPrice, " & _
                "tblSprSupplier.fldName, tblSprFirm.fldName, tblSprShop.fldNote "


            ' Fills tblAllO from the SqlClient adapter.
            sdaSQLAllO.Fill(ds, "tblAllO")
        End If
        Dim fnu As String
        ' The output name joins a fixed prefix, the end date's year, the padded month, an
        ' underscore and the unescaped surname. For a period ending in March and the surname
        ' "ABC", the name ends in "03_ABC.xls".
        fnu = "Затраты_" & d_x2.Value.Year.ToString & Xm_rep & "_" & aFio & ".xls"
        ' Copies the CostsAll.xls template from XLT_Dir into the user's Personal folder under the
        ' generated name. The True argument overwrites a file left by an earlier run for the same
        ' month and surname, and a missing template makes File.Copy throw before the export
        ' starts.
        File.Copy(XLT_Dir & "\" & "CostsAll.xls", Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\" & fnu, True)
        ' ReDim with upper bounds (1, 2) gives two rows of three cells, indexed 0..1 and 0..2.
        ' iParamCount is therefore the last row index, not a row count, and column 1 is never
        ' assigned here, so it stays Nothing.
        iParamCount = 1
        ReDim strParam(iParamCount, 2) 'строки: имя поля в XLT, поля на замену в XLT, значение для замены
        ' Row 0 pairs a label text with the generated file name.
        strParam(0, 0) = "Имя файла:"
        strParam(0, 2) = fnu
        strParam(1, 0) = "NamePeople" 'меняем текст в XLT (*)
        ' The NamePeople entry is given an empty replacement string.
        strParam(1, 2) = ""

        ' The wait cursor is shown only around the export call, after all queries have run.
        Me.Cursor = Cursors.WaitCursor
        ' Passes the file name, a title text, the whole DataSet with tblAll as the named table,
        ' the two-row parameter array and its last index. The numeric and Boolean arguments are
        ' passed as written.
        Export_At_Excel(fnu, "Авансовый отчет", ds, "tblAll", 20, 20, True, 20, 20, strParam, iParamCount, False)
        Me.Cursor = Cursors.Default
    End Sub

End Class
