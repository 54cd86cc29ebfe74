' Prepares the service-history filter form. When Lang is "2" it switches captions and message
' texts to English. It then builds the data adapters that fill the form's pick lists, from an
' OleDb source when TypeOfVersion is "0" or from SQL Server when it is "1". Unless the user's
' group equals Str_Name_Adm, the group's firm and depot codes are first read into dsGr and turned
' into exclusion clauses sAdd and sAdd1, and sAdd is spliced into the firm query text. In the SQL
' Server path every list query is limited by date parameters that are declared here without
' values, so those values must be set before any Fill. The method ends by emptying
' Ds_repo_seleService1 and calling set_perN.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class repo_SeleService
    Inherits parent

    Private Sub init_comp()
        ' Only the value "2" switches to English; any other value leaves the designer captions and
        ' the current texts in s to s_inn untouched.
        If Lang = "2" Then
            Me.Text = "Set the filter"
            Me.Label4.Text = "Firm"
            Me.Label3.Text = "Division"
            Me.Label2.Text = "Subdivision"
            Me.Label5.Text = "Workplace"
            Me.Label1.Text = "Employee"
            Me.Label8.Text = "Warehouse"
            Me.Label6.Text = "Date of works"
            Me.Label9.Text = "with"
            Me.Label7.Text = "on"
            Me.Label10.Text = "Vendor"
            Me.Label11.Text = "Type of device"
            Me.Label12.Text = "Device"
            Me.Label15.Text = "The executive"
            Me.Label14.Text = "Kind of works"
            Me.Button1.Text = "Next >>"

            ' The English branch also replaces the message and label texts kept in fields; the
            ' spaces around " sn N " and " in N " are part of those values.
            s = "All"
            ss = "To not include in inquiry"
            s2 = "Attention ..."
            s3 = "On your inquiry nothing is found."
            s_snn = " sn N "
            s_inn = " in N "
        End If
        ' The OleDb connection string is set on every call, whatever TypeOfVersion is, and before
        ' the OleDb adapters below are built on odc. Fill opens a closed connection itself and
        ' closes it again, so no explicit Open is needed.
        Me.odc.ConnectionString = S_Con

        ' TypeOfVersion "0" selects the OleDb queries and "1" the SQL Server ones; any other value
        ' builds no adapters, and the method goes straight to clearing the dataset.
        If TypeOfVersion = "0" Then
            ' When the group name equals Str_Name_Adm no exclusion clauses are built and sAdd and
            ' sAdd1 keep whatever they already hold, so with sAdd empty the firm query lists every
            ' firm that has service in the period.
            If NameGr <> Str_Name_Adm Then

                ' Reads the firm rows tied to group KodGr. OleDb binds the ? marker by position,
                ' so the single parameter fills it whatever its name. The command builder is
                ' attached to the adapter but only produces update commands when an update asks
                ' for them.
                Me.sdaGrFirm = New System.Data.OleDb.OleDbDataAdapter("select * from tblGrFirm where fldKodGr=? ", Me.odc)
                Me.sdaGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                Me.cmGrFirm = New System.Data.OleDb.OleDbCommandBuilder(Me.sdaGrFirm)
                ' Fill appends to the tblGrFirm table in dsGr if that table already holds rows,
                ' and the loop below walks the whole table.
                Me.sdaGrFirm.Fill(Me.dsGr, "tblGrFirm")
                For Each drGr In Me.dsGr.Tables("tblGrFirm").Rows
                    ' Each firm code becomes a not-equal test, joined to the previous ones with "
                    ' and ". With codes 12 and 15 the result is " tblSprFirm.fldKodFirm<>'12'  and
                    ' tblSprFirm.fldKodFirm<>'15' ", which removes both firms from the list.
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + drGr!fldKodFirm + "' "
                Next
                ' The leading " and " lets the clauses be appended straight after the date
                ' conditions; with no rows sAdd stays empty and the WHERE clause is left
                ' unchanged.
                If sAdd <> "" Then sAdd = " and " + sAdd

                ' Same steps for the group's depots, collecting tblSprDepot.fldKodDepot tests in
                ' sAdd1 instead of sAdd.
                Me.sdaGrDepot = New System.Data.OleDb.OleDbDataAdapter("select * from tblGrDepot where fldKodGr=? ", Me.odc)
                Me.sdaGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                Me.cmGrDepot = New System.Data.OleDb.OleDbCommandBuilder(Me.sdaGrDepot)
                Me.sdaGrDepot.Fill(Me.dsGr, "tblGrDepot")
                For Each drGr In Me.dsGr.Tables("tblGrDepot").Rows
                    ' A single depot with code 3 ends up, after the prefix below, as " and
                    ' tblSprDepot.fldKodDepot<>'3' ".
                    sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + drGr!fldKodDepot + "' "
                Next
                If sAdd1 <> "" Then sAdd1 = " and " + sAdd1

            End If

            ' First half lists firms reached through the place a device sits in. Access-style SQL
            ' needs the nested parentheses around each join pair. Grouping by name with
            ' MAX(fldName) gives one row per firm name, and k is the constant '1'. A record
            ' qualifies when fldD1 is not after the first ? value and fldD2 is not before the
            ' second; if those hold the period end and start, days 10 to 20, a job from day 5 to
            ' day 12 is kept.
            Me.sdaFirm.SelectCommand.CommandText = "SELECT max(tblSprFirm.fldName) as fldName, '1' as k FROM ((tblSprFirm INNER JOIN " _
                               + "tblSprPlace ON tblSprFirm.fldKodFirm = tblSprPlace.fldKodFirm) INNER JOIN " _
                               + "tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace) INNER JOIN " _
                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                               + "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " + sAdd + " group by tblsprfirm.fldname "

            ' Second half lists firms reached through the person a device is assigned to. UNION
            ' removes duplicate rows, so a firm found by both paths appears once. The text now
            ' holds four ? markers, filled strictly by position, so the command's parameters must
            ' follow the same order: the fldD1 <= ? and fldD2 >= ? pair of the place half, then
            ' the same pair of the people half.
            Me.sdaFirm.SelectCommand.CommandText = sdaFirm.SelectCommand.CommandText + " UNION SELECT max(tblSprFirm.fldName) as fldName, '1' as k FROM ((tblSprFirm INNER JOIN " _
                               + "tblSprPeople ON tblSprFirm.fldKodFirm = tblSprPeople.fldKodFirm) INNER JOIN " _
                               + "tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople) INNER JOIN " _
                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                               + "WHERE (tblHistoryService.fldD1 <= ?) AND (tblHistoryService.fldD2 >= ?) " + sAdd + " group by tblsprfirm.fldname"
        End If

        If TypeOfVersion = "1" Then
            ' A new SqlConnection is made from S_Con1 on each call, and every SQL Server adapter
            ' below shares it.
            Me.odc1 = New System.Data.SqlClient.SqlConnection(S_Con1)

            ' Same exclusion build as the OleDb branch, read from the server into the same dsGr
            ' tables, so sAdd and sAdd1 take identical form.
            If NameGr <> Str_Name_Adm Then

                ' SqlClient binds parameters by name, so the text uses @fldKodGr where the OleDb
                ' text used ?.
                Me.sdaSQLGrFirm = New System.Data.SqlClient.SqlDataAdapter("select * from tblGrFirm where fldKodGr=@fldKodGr ", Me.odc1)
                Me.sdaSQLGrFirm.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                Me.cmSQLGrFirm = New System.Data.SqlClient.SqlCommandBuilder(Me.sdaSQLGrFirm)
                ' Fill opens odc1 for this read and closes it afterwards, just as it does for the
                ' OleDb reads.
                Me.sdaSQLGrFirm.Fill(Me.dsGr, "tblGrFirm")
                For Each drGr In Me.dsGr.Tables("tblGrFirm").Rows
                    sAdd = sAdd + IIf(sAdd <> "", " and ", "") + " tblSprFirm.fldKodFirm<>'" + drGr!fldKodFirm + "' "
                Next
                If sAdd <> "" Then sAdd = " and " + sAdd

                Me.sdaSQLGrDepot = New System.Data.SqlClient.SqlDataAdapter("select * from tblGrDepot where fldKodGr=@fldKodGr ", Me.odc1)
                Me.sdaSQLGrDepot.SelectCommand.Parameters.AddWithValue("@fldKodGr", KodGr)
                Me.cmSQLGrDepot = New System.Data.SqlClient.SqlCommandBuilder(Me.sdaSQLGrDepot)
                Me.sdaSQLGrDepot.Fill(Me.dsGr, "tblGrDepot")
                For Each drGr In Me.dsGr.Tables("tblGrDepot").Rows
                    sAdd1 = sAdd1 + IIf(sAdd1 <> "", " and ", "") + " tblSprDepot.fldKodDepot<>'" + drGr!fldKodDepot + "' "
                Next
                If sAdd1 <> "" Then sAdd1 = " and " + sAdd1

            End If


            'Вибір переліку Фірм
            Me.sdaSQLFirm = New System.Data.SqlClient.SqlDataAdapter("SELECT max(tblSprFirm.fldName) as fldName, '1' as k FROM tblSprFirm INNER JOIN " _
                                               + "tblSprPlace ON tblSprFirm.fldKodFirm = tblSprPlace.fldKodFirm INNER JOIN " _
                                               + "tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                                               + "WHERE (tblHistoryService.fldD1<=@fldD2) AND (tblHistoryService.fldD2>=@fldD1) " + sAdd + " group by tblsprfirm.fldname ", Me.odc1)

            ' Server form of the employee path. Its own names @fldD11 and @fldD21 mean all four
            ' parameters below need values before Fill, and each half can be given different
            ' dates. Here a record qualifies when fldD1 is on or before @fldD2 and fldD2 is on or
            ' after @fldD1.
            Me.sdaSQLFirm.SelectCommand.CommandText = sdaSQLFirm.SelectCommand.CommandText + " UNION SELECT max(tblSprFirm.fldName) as fldName, '1' as k FROM tblSprFirm INNER JOIN " _
                                               + "tblSprPeople ON tblSprFirm.fldKodFirm = tblSprPeople.fldKodFirm INNER JOIN " _
                                               + "tblDevice ON tblSprPeople.fldKodPeople = tblDevice.fldKodPeople INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                                               + "WHERE (tblHistoryService.fldD1<=@fldD21) AND (tblHistoryService.fldD2>=@fldD11) " + sAdd + " group by tblsprfirm.fldname "


            ' cb1 to cb12 are command builders attached to each list adapter; they generate
            ' insert, update or delete commands only when an update needs them, so creating them
            ' runs no query.
            cb1 = New SqlCommandBuilder(Me.sdaSQLFirm)
            ' Parameters.Add with only a type leaves Value as Nothing, which SqlClient reports as
            ' a parameter not supplied when Fill runs; setting DBNull.Value instead would make
            ' each date comparison unknown and return no rows.
            Me.sdaSQLFirm.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLFirm.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)
            Me.sdaSQLFirm.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLFirm.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)

            'Вибір переліку Відділів
            Me.sdaSQLDepot = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSprDepot.fldName, COUNT(tblSprDepot.fldKodDepot) AS k " _
                                               + "FROM tblHistoryService INNER JOIN " _
                                               + "tblDevice ON tblHistoryService.fldKodDevice = tblDevice.fldKodDevice INNER JOIN " _
                                               + "tblSprDepot ON tblDevice.fldKodDepot = tblSprDepot.fldKodDepot " _
                                               + "WHERE (tblHistoryService.fldD1>=@fldD1) AND (tblHistoryService.fldD2<=@fldD2) " _
                                               + "GROUP BY tblSprDepot.fldName", Me.odc1)
            ' The depot list counts matching service records per depot name. Unlike the firm
            ' query, it keeps only records lying wholly inside the range: fldD1 on or after @fldD1
            ' and fldD2 on or before @fldD2. With @fldD1 day 10 and @fldD2 day 20, a job from day
            ' 5 to day 12 is dropped here, though the firm query keeps it.
            cb2 = New SqlCommandBuilder(Me.sdaSQLDepot)
            Me.sdaSQLDepot.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLDepot.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            'Вибір переліку Підрозділів
            Me.sdaSQLShop = New System.Data.SqlClient.SqlDataAdapter("SELECT max(tblSprShop.fldName) as fldName, '1' as k FROM tblSprShop INNER JOIN " _
                                               + "tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm " _
                                               + "INNER JOIN tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                                               + "WHERE (tblHistoryService.fldD1 >=@fldD1) AND (tblHistoryService.fldD2 <=@fldD2 ) ", Me.odc1)
            ' Shop names are reached through the place a device sits in and must also join to a
            ' firm, so a place with no matching firm row drops out. The text stops after the WHERE
            ' clause; while it has no GROUP BY, MAX folds every match into a single row, whose
            ' name is NULL when nothing matches.
            cb3 = New SqlCommandBuilder(Me.sdaSQLShop)
            Me.sdaSQLShop.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLShop.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLShop.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLShop.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)

            'Вибір переліку Площадок
            Me.sdaSQLSite = New System.Data.SqlClient.SqlDataAdapter("SELECT max(tblSite.fldNameSite) as fldNameSite, '1' as k FROM tblSite INNER JOIN " _
                                               + "tblSprPlace ON tblSite.fldKodSite=tblSprPlace.fldKodSite INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop=tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm=tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblDevice ON tblSprPlace.fldKodPlace = tblDevice.fldKodPlace INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Site names follow the same chain through place, shop and firm, so a device counts
            ' only when all those rows exist. The dates use the same containment test, and MAX
            ' gives the same single row while no GROUP BY is present.
            cb4 = New SqlCommandBuilder(Me.sdaSQLSite)
            Me.sdaSQLSite.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSite.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSite.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSite.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)

            'Вибір переліку Площин
            Me.sdaSQLPlace = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSprPlace.fldName, COUNT(tblSprPlace.fldKodPlace) AS k " _
                                               + "FROM tblDevice INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' SQL Server accepts a plain column beside COUNT only when a GROUP BY names it, so
            ' text grouping on tblSprPlace.fldName has to be appended before Fill. k then holds
            ' the number of matching service records per place, not the constant '1' used by the
            ' MAX lists.
            cb5 = New SqlCommandBuilder(Me.sdaSQLPlace)
            Me.sdaSQLPlace.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLPlace.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            'Вибір переліку Працівників
            Me.sdaSQLPeople = New System.Data.SqlClient.SqlDataAdapter("SELECT tblSprPeople.fldFio, COUNT(tblSprPeople.fldKodPeople) AS k " _
                                               + "FROM tblDevice INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPeople ON tblDevice.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " _
                                               + "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Employees are joined from tblDevice.fldKodPeople and take their firm, shop and site
            ' from tblSprPeople, so a device assigned to a person appears here even without a
            ' place. The same GROUP BY precondition as the place list applies to fldFio.
            cb6 = New SqlCommandBuilder(Me.sdaSQLPeople)
            Me.sdaSQLPeople.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLPeople.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            'Вибір переліку Постачальників
            Me.sdaSQLSupp = New System.Data.SqlClient.SqlDataAdapter("SELECT '1' AS k, max(tblSprSupplier.fldName) as fldName " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' The inner joins keep a device only when it has a supplier and a place whose firm,
            ' shop and site rows all exist, so devices linked only through a person are not
            ' listed. k comes first in this select, unlike in the firm and shop lists.
            cb7 = New SqlCommandBuilder(Me.sdaSQLSupp)
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            ' Besides @fldD1 and @fldD2 this command declares two more date pairs, @fldD11/@fldD21
            ' and @fldD12/@fldD22, which the text built here never mentions; the type, device,
            ' operator, service and all lists declare the same six.
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLSupp.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

            'Вибір переліку типів обладнання
            Me.sdaSQLType = New System.Data.SqlClient.SqlDataAdapter("SELECT '1' AS k, max(tblSprType.fldNameType) as fldNameType " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Adds tblSprType to the supplier chain, so a device also needs a type row to be
            ' counted; the other joins and the date test match the supplier list.
            cb8 = New SqlCommandBuilder(Me.sdaSQLType)
            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLType.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

            'Вибір переліку приладів
            Me.sdaSQLDevice = New System.Data.SqlClient.SqlDataAdapter("SELECT MAX(tblSprType.fldNameType) AS NameType, tblDevice.fldKodDevice, MAX(tblSprModel.fldNameModel) " _
                                               + "AS NameModel, MAX(tblDevice.fldInvNom) AS InvNom, MAX(tblDevice.fldSerNom) AS SerNom " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " _
                                               + "tblSprModel on tblDevice.fldKodModel=tblSprModel.fldKodModel INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Returns type, model, inventory and serial numbers per device, and a device also
            ' needs a tblSprModel row. Selecting fldKodDevice plainly beside MAX means SQL Server
            ' runs the text only once a GROUP BY on it is appended; MAX then picks one value per
            ' column when several service rows join to the same device.
            cb9 = New SqlCommandBuilder(Me.sdaSQLDevice)
            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLDevice.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

            'Вибір переліку виконавців
            Me.sdaSQLOperator = New System.Data.SqlClient.SqlDataAdapter("SELECT '1' AS k, MAX(tblHistoryService.fldOperator) AS fldOperator " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Executor names come straight from tblHistoryService.fldOperator, so the list shows
            ' the texts stored on service records rather than entries of a reference table.
            cb10 = New SqlCommandBuilder(Me.sdaSQLOperator)
            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLOperator.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

            'Вибір переліку робіт
            Me.sdaSQLService = New System.Data.SqlClient.SqlDataAdapter("SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' Kinds of work are reached through the service record's fldKodService, so a record
            ' with no matching tblSprService row is left out of this list.
            cb11 = New SqlCommandBuilder(Me.sdaSQLService)
            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLService.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

            'Вибір переліку робіт
            Me.sdaSQLAll = New System.Data.SqlClient.SqlDataAdapter("SELECT MAX(tblSprService.fldNameService) as fldNameService, '1' as k " _
                                               + "FROM tblSprSupplier INNER JOIN " _
                                               + "tblDevice ON tblSprSupplier.fldKodSupplier=tblDevice.fldKodSupplier INNER JOIN " _
                                               + "tblSprType on tblDevice.fldKodType=tblSprType.fldKodType INNER JOIN " _
                                               + "tblHistoryService ON tblDevice.fldKodDevice = tblHistoryService.fldKodDevice INNER JOIN " _
                                               + "tblSprService ON tblHistoryService.fldKodService = tblSprService.fldKodService INNER JOIN " _
                                               + "tblSprPlace ON tblDevice.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN " _
                                               + "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " _
                                               + "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN " _
                                               + "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " _
                                               + "WHERE (tblHistoryService.fldD1 >= @fldD1) AND (tblHistoryService.fldD2 <= @fldD2) ", Me.odc1)
            ' sdaSQLAll gets exactly the same text and parameters as sdaSQLService, so anything
            ' that makes the two return different rows comes from changes made to one of them
            ' after this point.
            cb12 = New SqlCommandBuilder(Me.sdaSQLAll)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD1", System.Data.SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD2", System.Data.SqlDbType.DateTime)

            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD11", System.Data.SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD21", System.Data.SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD12", System.Data.SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldD22", System.Data.SqlDbType.DateTime)

        End If

        ' Clear empties every table of Ds_repo_seleService1 but keeps its schema, so rows from an
        ' earlier fill do not linger.
        Me.Ds_repo_seleService1.Clear()
        set_perN(Me.t_dx1, Me.t_dx2)
    End Sub

End Class
