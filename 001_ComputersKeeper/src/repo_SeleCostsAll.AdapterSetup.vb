' Builds the data-access layer for a costs report on one of two backends, chosen by TypeOfVersion:
' an OleDb connection for "0" or a SQL Server connection for "1". For any group other than the
' admin group, it first reads that group's firm and depot rows into the shared DataSet ds. It then
' turns their codes into an exclusion clause kept in sAdd. Next it creates one adapter per lookup
' list, a device adapter, two outlay adapters and several adapters with empty command text, each
' with typed date parameters that receive no values here. After whichever branch ran, it calls
' set_perN with d_x1 and d_x2 and ticks CheckNull.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class repo_SeleCostsAll
    Inherits parent

    ''' <summary>
    ''' At most one backend branch runs. If TypeOfVersion is neither "0" nor "1", no connection or
    ''' adapter is created, but set_perN and CheckNull still run at the end.
    ''' </summary>
    Private Sub init_comp()
        ' Attaching the image lists lets nodes in both trees pick icons from ImageDevice and
        ' ImageOutlay by ImageIndex or ImageKey.
        trvDevice.ImageList = ImageDevice
        trvOutlay.ImageList = ImageOutlay

        ' OleDb branch. The ? markers in these commands are positional, so parameters bind by the
        ' order of the Add calls, not by their names.
        If TypeOfVersion = "0" Then
            ' The connection is not opened here. DataAdapter.Fill opens a closed connection for
            ' the fill and closes it again afterwards.
            odc = New OleDbConnection(S_Con)

            ' The admin group skips the filter build, so no group rows are read and sAdd keeps
            ' whatever it already held.
            If NameGr <> Str_Name_Adm Then
                ' Only the rows for the current group code KodGr are read. AddWithValue takes the
                ' parameter type from the value of KodGr.
                sdaGrFirm = New OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", odc)
                sdaGrFirm.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                ' Fill does not clear ds's tblGrFirm table first, and the loop below walks every
                ' row that table holds.
                sdaGrFirm.Fill(ds, "tblGrFirm")
                Dim drt As DataRow
                For Each drt In ds.Tables("tblGrFirm").Rows
                    ' Each firm code adds one not-equal test, and IIf puts " and " in front only
                    ' once sAdd already has text. Example: with sAdd empty and firms A and B, sAdd
                    ' becomes " tblDevice.fldKodFirm<>'A'  and  tblDevice.fldKodFirm<>'B' ". Codes
                    ' are wrapped in quotes, so they are compared as text.
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drt.Item("fldKodFirm") + "' "
                Next

                ' Depot rows for the same group code go into ds's tblGrDepot table, read over the
                ' same connection.
                sdaGrDepot = New OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", odc)
                sdaGrDepot.SelectCommand.Parameters.AddWithValue("fldKodGr", KodGr)
                sdaGrDepot.Fill(ds, "tblGrDepot")
                For Each drt In ds.Tables("tblGrDepot").Rows
                    ' Depot codes extend the same chain, so firm and depot exclusions join into
                    ' one condition linked by and.
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drt.Item("fldKodDepot") + "' "
                Next
                ' The leading " and " is added only when at least one exclusion exists, so the
                ' text can follow an existing WHERE condition. With no firm or depot rows, sAdd
                ' stays as it was. Example: firms A, B and depot D give " and
                ' tblDevice.fldKodFirm<>'A'  and  tblDevice.fldKodFirm<>'B'  and
                ' tblDevice.fldKodDepot<>'D' ".
                If sAdd <> "" Then
                    sAdd = " and " & sAdd
                End If
            End If

            ' Firm names and codes for the payer list. Rows are limited to devices whose
            ' fldDatePost lies between the two bound dates, with both ends included.
            sdaPayer = New OleDbDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)", odc)

            ' The parameters are typed OleDbType.Date and carry no values yet. The first two in
            ' the collection feed the two ? markers in this text.
            sdaPayer.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaPayer.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaPayer.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaPayer.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)

            ' Firm names for the device side, with tblSprPlace also in the FROM list. The date
            ' window again comes from the first two parameters.
            sdaFirm = New OleDbDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm, tblSprPlace, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            sdaFirm.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaFirm.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaFirm.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaFirm.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)

            ' Depot names, limited by the same fldDatePost window.
            sdaDepot = New OleDbDataAdapter("SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)", odc)

            sdaDepot.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaDepot.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaDepot.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaDepot.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)

            ' Shop names from tblSprShop, limited by the same posting-date window.
            sdaShop = New OleDbDataAdapter("SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            sdaShop.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaShop.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaShop.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaShop.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)

            ' Site names from tblSite, limited by the same posting-date window.
            sdaSite = New OleDbDataAdapter("SELECT tblSite.fldNameSite FROM tblSite, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            sdaSite.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaSite.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaSite.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaSite.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)

            ' Names from tblSprDop, the table that the outlay queries below join on through
            ' fldKodAdd.
            sdaDop = New OleDbDataAdapter("SELECT tblSprDop.fldNameDop FROM tblSprDop, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            ' Eight date parameters are registered for this adapter, in the order post bounds
            ' first, then the fldDate pair.
            sdaDop.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDatePost4", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDatePost5", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaDop.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)

            ' Device type names within the posting-date window. Six date parameters follow.
            sdaType = New OleDbDataAdapter("SELECT tblSprType.fldNameType FROM tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            sdaType.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaType.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaType.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaType.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)
            sdaType.SelectCommand.Parameters.Add("fldDatePost4", OleDbType.Date)
            sdaType.SelectCommand.Parameters.Add("fldDatePost5", OleDbType.Date)

            ' Each row pairs a model name with a type name, within the posting-date window.
            sdaModel = New OleDbDataAdapter("SELECT tblSprModel.fldNameModel, tblSprType.fldNameType FROM tblSprModel, tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?) ", odc)

            sdaModel.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaModel.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaModel.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaModel.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)
            sdaModel.SelectCommand.Parameters.Add("fldDatePost4", OleDbType.Date)
            sdaModel.SelectCommand.Parameters.Add("fldDatePost5", OleDbType.Date)

            ' Device price, currency, payment-date and note fields, plus fldKodPayer. The literal
            ' 'x' columns give the filled DataTable text columns named fldNameType through Kod
            ' alongside the real device fields, without reading those values from other tables.
            sdaDevice = New OleDbDataAdapter("SELECT tblDevice.fldCourseU, tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, 'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, 'x' AS fldNameFirm, 'x' AS fldNameShop, 'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer FROM tblDevice, tblFirm WHERE (tblDevice.fldDatePost >= ?) AND (tblDevice.fldDatePost <= ?)", odc)

            sdaDevice.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost2", OleDbType.Date)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost3", OleDbType.Date)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost4", OleDbType.Date)
            sdaDevice.SelectCommand.Parameters.Add("fldDatePost5", OleDbType.Date)

            ' The command text is empty, so Fill on this adapter cannot run until its
            ' SelectCommand receives text.
            sdaPeople = New OleDbDataAdapter("", odc)

            ' One row per distinct outlay type name. Because the query groups by
            ' fldNameTypeOutlay, MAX returns that same name. The inner joins keep only arrivals
            ' dated within the window that have a motion row, a type row and a matching tblSprDop
            ' row. Example: qualifying arrivals of types Toner, Toner and Paper give two rows,
            ' Toner and Paper.
            sdaTypeOutlay = New OleDbDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY tblTypeOutlay.fldNameTypeOutlay", odc)
            sdaTypeOutlay.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaTypeOutlay.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)

            ' This uses the same joins plus tblModelOutlay and groups by type and model, giving
            ' one row per distinct type-model pair. A type with two qualifying models appears
            ' twice.
            sdaModelOutlay = New OleDbDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay, max(tblModelOutlay.fldNameModelOutlay) AS fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1)  GROUP BY tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay", odc)
            sdaModelOutlay.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaModelOutlay.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)

            ' The text is empty, but ten date parameters are registered. Since OleDb binds by
            ' position, any ? markers later given to this command are matched in this order: post
            ' pair, date pair, motion pair, second date pair, second motion pair.
            sdaAll = New OleDbDataAdapter("", odc)

            sdaAll.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDateMotion", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDateMotion1", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDate2", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDate3", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDateMotion2", OleDbType.Date)
            sdaAll.SelectCommand.Parameters.Add("fldDateMotion3", OleDbType.Date)


            ' sdaAllO is built like sdaAll: empty text and the same ten date parameters in the
            ' same order.
            sdaAllO = New OleDbDataAdapter("", odc)

            sdaAllO.SelectCommand.Parameters.Add("fldDatePost", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDatePost1", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDate", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDate1", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDateMotion", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDateMotion1", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDate2", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDate3", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDateMotion2", OleDbType.Date)
            sdaAllO.SelectCommand.Parameters.Add("fldDateMotion3", OleDbType.Date)

            ' The user adapter gets empty text and no parameters.
            sdaUser = New OleDbDataAdapter("", odc)

        End If

        ' SQL Server branch. It mirrors the OleDb branch adapter for adapter, but uses named @
        ' parameters, which SqlClient binds by name. Here the order of the Add calls does not
        ' decide which value fills which placeholder.
        If TypeOfVersion = "1" Then
            ' odc1 is a separate field from odc. Code that uses a connection must pick the one
            ' that matches TypeOfVersion.
            odc1 = New SqlConnection(S_Con1)

            ' This is the same filter build as the OleDb branch, read through odc1. It produces
            ' sAdd in the same format, so the clause reads the same whichever backend produced it.
            If NameGr <> Str_Name_Adm Then
                ' The name passed to AddWithValue must equal @fldKodGr in the text, because
                ' SqlClient matches parameters by name.
                sdaSQLGrFirm = New SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                sdaSQLGrFirm.Fill(ds, "tblGrFirm")
                Dim drt As DataRow
                ' Firm exclusions come first, then depot exclusions, joined by and exactly as in
                ' the OleDb branch.
                For Each drt In ds.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodFirm<>'" + drt.Item("fldKodFirm") + "' "
                Next

                sdaSQLGrDepot = New SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", odc1)
                sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                sdaSQLGrDepot.Fill(ds, "tblGrDepot")
                ' Depot codes continue the chain built from the firm codes.
                For Each drt In ds.Tables("tblGrDepot").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblDevice.fldKodDepot<>'" + drt.Item("fldKodDepot") + "' "
                Next
                ' The prefix rule is the same as in the OleDb branch: " and " is added only when
                ' at least one exclusion exists.
                If sAdd <> "" Then
                    sAdd = " and " & sAdd
                End If
            End If

            ' Payer firm list within the posting-date window, bounded by @fldDatePost and
            ' @fldDatePost1.
            sdaSQLPayer = New SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm AS fldKodFirm FROM tblSprFirm, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)

            ' Only @fldDatePost and @fldDatePost1 appear in this text. @fldDate and @fldDate1 are
            ' registered with SqlDbType.DateTime but the query does not reference them.
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLPayer.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ' Firm names with tblSprPlace in the FROM list, bounded by the two @fldDatePost
            ' parameters.
            sdaSQLFirm = New SqlDataAdapter("SELECT tblSprFirm.fldName AS fldNameFirm, tblSprFirm.fldKodFirm FROM tblSprFirm, tblSprPlace, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLFirm.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            sdaSQLDepot = New SqlDataAdapter("SELECT tblSprDepot.fldName AS fldNameDepot FROM tblSprDepot, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)

            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLDepot.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            sdaSQLShop = New SqlDataAdapter("SELECT tblSprShop.fldName AS fldNameShop FROM tblSprShop, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLShop.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            sdaSQLSite = New SqlDataAdapter("SELECT tblSite.fldNameSite FROM tblSite, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLSite.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)

            ' Eight parameters, @fldDatePost to @fldDatePost5 plus @fldDate and @fldDate1, match
            ' the OleDb Dop adapter one for one.
            sdaSQLDop = New SqlDataAdapter("SELECT tblSprDop.fldNameDop FROM tblSprDop, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLDop.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)


            ' Type names with six registered date parameters, matching the OleDb type adapter.
            sdaSQLType = New SqlDataAdapter("SELECT tblSprType.fldNameType FROM tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLType.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

            ' Model and type name pairs, matching the OleDb model adapter.
            sdaSQLModel = New SqlDataAdapter("SELECT tblSprModel.fldNameModel, tblSprType.fldNameType FROM tblSprModel, tblSprType, tblDevice WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1) ", odc1)

            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLModel.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)

            ' This uses the same constant 'x' columns as the OleDb device query, so both backends
            ' yield device tables with identical column names.
            sdaSQLDevice = New SqlDataAdapter("SELECT tblDevice.fldCourseU, tblDevice.fldPayDate, tblDevice.fldPrice, tblDevice.fldPriceU, tblDevice.fldNote, 'x' AS fldNameType, 'x' AS fldNameModel, 'x' AS fldNamePayer, 'x' AS fldNameFirm, 'x' AS fldNameShop, 'x' AS fldNameSite, 'x' AS fldNameDepot, 'x' AS fldFio, 'x' AS fldNamePlace, 'x' AS Kod, tblDevice.fldKodPayer FROM tblDevice, tblFirm WHERE (tblDevice.fldDatePost >= @fldDatePost) AND (tblDevice.fldDatePost <= @fldDatePost1)", odc1)

            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost2", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost3", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost4", SqlDbType.DateTime)
            sdaSQLDevice.SelectCommand.Parameters.Add("@fldDatePost5", SqlDbType.DateTime)


            ' The text is empty, so Fill cannot run on this adapter until its SelectCommand
            ' receives text.
            sdaSQLPeople = New SqlDataAdapter("", odc1)

            ' The query text is the same as the OleDb outlay-type adapter. Here @fldDate and
            ' @fldDate1 are matched by name to the two parameters below.
            sdaSQLTypeOutlay = New SqlDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1) GROUP BY tblTypeOutlay.fldNameTypeOutlay", odc1)
            sdaSQLTypeOutlay.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLTypeOutlay.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)

            ' One row per distinct outlay type and model pair within the arrival-date window.
            sdaSQLModelOutlay = New SqlDataAdapter("SELECT MAX(tblTypeOutlay.fldNameTypeOutlay) AS fldNameTypeOutlay, max(tblModelOutlay.fldNameModelOutlay) AS fldNameModelOutlay FROM tblMotionOutlay INNER JOIN tblArrivalOutlay ON tblMotionOutlay.fldKodArrivalOutlay=tblArrivalOutlay.fldKodArrivalOutlay INNER JOIN tblTypeOutlay ON tblArrivalOutlay.fldKodTypeOutlay = tblTypeOutlay.fldKodTypeOutlay INNER JOIN tblModelOutlay ON tblArrivalOutlay.fldKodModelOutlay = tblModelOutlay.fldKodModelOutlay INNER JOIN tblSprDop ON tblArrivalOutlay.fldKodAdd=tblSprDop.fldKodAdd WHERE (tblArrivalOutlay.fldDate >= @fldDate) AND (tblArrivalOutlay.fldDate <= @fldDate1)  GROUP BY tblTypeOutlay.fldNameTypeOutlay, tblModelOutlay.fldNameModelOutlay", odc1)
            sdaSQLModelOutlay.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLModelOutlay.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)


            ' The text is empty, with the same ten named parameters as sdaAll. Because binding is
            ' by name, any text given to this command may use them in any order.
            sdaSQLAll = New SqlDataAdapter("", odc1)

            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDate2", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDate3", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDateMotion2", SqlDbType.DateTime)
            sdaSQLAll.SelectCommand.Parameters.Add("@fldDateMotion3", SqlDbType.DateTime)

            ' sdaSQLAllO is built like sdaSQLAll, with the same ten named DateTime parameters.
            sdaSQLAllO = New SqlDataAdapter("", odc1)

            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDatePost", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDatePost1", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDate", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDate1", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDateMotion", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDateMotion1", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDate2", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDate3", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDateMotion2", SqlDbType.DateTime)
            sdaSQLAllO.SelectCommand.Parameters.Add("@fldDateMotion3", SqlDbType.DateTime)

            ' The user adapter gets empty text and no parameters.
            sdaSQLUser = New SqlDataAdapter("", odc1)

        End If

        ' This runs after whichever branch executed, so any adapters and the sAdd clause exist by
        ' this point. d_x1 and d_x2 are passed with whatever values they hold now.
        set_perN(d_x1, d_x2)
        ' Setting Checked raises CheckedChanged when the value actually changes, so any handler
        ' attached to CheckNull runs here, after the adapters are built.
        CheckNull.Checked = True

    End Sub

End Class
