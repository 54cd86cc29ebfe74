Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Public Class repo_programms
    Inherits Computers_Keeper.parent_repo
    ''' <summary>
    ''' These fifteen captions are report labels passed into the Crystal report as string
    ''' parameters. They start with Russian text, and init_comp replaces s1 to s14 with English text
    ''' when Lang is "2".
    ''' </summary>
    Dim s1 As String = "Список программного обеспечения"
    Dim s2 As String = "Дата установки"
    Dim s3 As String = "по"
    Dim s4 As String = "Организация, рабочее место, дата установки программы, наименование"
    Dim s5 As String = "Сотрудник - "
    Dim s6 As String = "Описание программного обеспечения"
    Dim s7 As String = "№"
    Dim s8 As String = "Наименование"
    Dim s9 As String = "Данные о разработчике (поставщике)"
    Dim s10 As String = "Ключ"
    Dim s11 As String = "Примечание"
    Dim s12 As String = "Подпись"
    Dim s13 As String = "Дата"
    Dim s14 As String = "Лист"
    Dim s15 As String = "Раб.место - "


    ''' <summary>
    ''' These connection, adapter and command-builder fields are only created in init_comp when
    ''' TypeOfVersion is "1". In that mode they stand in for the designer adapters sda1, sdaAll and
    ''' sdaPeople, and run on their own SqlConnection built from S_Con1.
    ''' </summary>
    Private odc1 As SqlConnection
    Private sdaSQL1 As SqlDataAdapter
    Private sdaSQLPeople As SqlDataAdapter
    Private sdaSQLAll As SqlDataAdapter

    Private cb1 As SqlCommandBuilder
    Private cb2 As SqlCommandBuilder
    Private cb3 As SqlCommandBuilder

    ''' <summary>
    ''' init_comp must run after InitializeComponent, because it reads and changes designer-created
    ''' members such as odc, sda1, sdaAll, sdaPeople, Ds_repo_programms1 and rv1.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()
        init_comp()
        'Добавьте все инициализирующие действия после вызова InitializeComponent()

    End Sub

    ''' <summary>
    ''' Builds the whole report once per form instance. It picks the captions, builds the detail and
    ''' summary queries for the active TypeOfVersion, binds the date range, fills
    ''' Ds_repo_programms1, then hands the report and its parameters to the viewer. The date and
    ''' filter globals d_x1, d_x2, s_where and s_where1 must be set before the form is constructed.
    ''' </summary>
    Private Sub init_comp()
        ' Only the value "2" switches to English; any other Lang value keeps the Russian defaults,
        ' including s15.
        If Lang = "2" Then
            Me.Text = "The list of the software"
            s1 = "The list of the software"
            s2 = "Date of setup with"
            s3 = "on"
            s4 = "Organization, workplace, installation date of the program, name program"
            s5 = "Employee"
            s6 = "The description of the software"
            s7 = "N"
            s8 = "Name"
            s9 = "Data on the developer (vendor)"
            s10 = "Key"
            s11 = "Note"
            s12 = "Signature"
            s13 = "Date"
            s14 = "Page"

        End If

        ' The designer connection is pointed at S_Con on every run, even in mode "1", where the
        ' queries run on odc1 instead.
        Me.odc.ConnectionString = S_Con
        ' In mode "0" the base detail query uses positional ? markers. This assignment resets
        ' sda1's text on each run, so the appends further down always start from this fresh base.
        ' The query lists programs installed at workplaces, joined to firm, shop, site and domain.
        If TypeOfVersion = "0" Then

            ' The column list and its aliases (Expr1..Expr5, fldKodPlace, fldIconPlace and others)
            ' must stay in step with the people half appended later. UNION ALL requires the same
            ' column count and order in both halves.
            Me.sda1.SelectCommand.CommandText = "SELECT tblSprFirm.fldName, tblSprShop.fldName AS Expr1, " & _
                "tblSite.fldNameSite, tblSprPlace.fldName AS Expr2, tblSprPlace.fldNetName as fldNetName, " & _
                "tblDomain.fldName AS Expr3, tblSprPlace.fldNote as fldNote, " & _
                "tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, " & _
                "tblSprProgramms.fldNameProg, tblProgramms.fldDateSetup, " & _
                "tblProgramms.fldNote AS Expr4, tblDomain.fldKodDomain as fldKodDomain, tblProgramms.fldKodProg, tblSite.fldKodSite, " & _
                "tblSprFirm.fldKodFirm, tblSprPlace.fldKodPlace as fldKodPlace, tblSprProgramms.fldKodProgramm, " & _
                "tblSprShop.fldKodShop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprPlace.fldOperator as fldOperator, tblProgramms.fldOperator AS Expr5, tblSprPlace.fldIconPlace as fldIconPlace " & _
            "FROM (((((tblProgramms INNER JOIN tblSprProgramms ON " & _
                "tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm) INNER JOIN " & _
                "tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace) INNER JOIN " & _
                "tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                "tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                "tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite) INNER JOIN " & _
                "tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain WHERE " & _
                "(tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?)"
        End If

        ' Mode "1" builds fresh SQL Server objects on each run. Their queries use named @
        ' parameters instead of ? markers.
        If TypeOfVersion = "1" Then
            Me.odc1 = New SqlConnection(S_Con1)

            ' This is the same workplace detail query as mode "0", written with plain INNER JOIN
            ' chains and bound to the @fldDateSetup/@fldDateSetup1 range.
            Me.sdaSQL1 = New SqlDataAdapter("SELECT tblSprFirm.fldName, tblSprShop.fldName AS Expr1, " & _
                    "tblSite.fldNameSite, tblSprPlace.fldName AS Expr2, tblSprPlace.fldNetName as fldNetName, " & _
                    "tblDomain.fldName AS Expr3, tblSprPlace.fldNote as fldNote, " & _
                    "tblSprPlace.fldHar as fldHar, tblSprPlace.fldAdr as fldAdr, " & _
                    "tblSprProgramms.fldNameProg, tblProgramms.fldDateSetup, " & _
                    "tblProgramms.fldNote AS Expr4, tblDomain.fldKodDomain as fldKodDomain, tblProgramms.fldKodProg, tblSite.fldKodSite, " & _
                    "tblSprFirm.fldKodFirm, tblSprPlace.fldKodPlace as fldKodPlace, tblSprProgramms.fldKodProgramm, " & _
                    "tblSprShop.fldKodShop, tblSprPlace.fldKodPeople as fldKodPeople, tblSprPlace.fldOperator as fldOperator, tblProgramms.fldOperator AS Expr5, tblSprPlace.fldIconPlace as fldIconPlace " & _
                "FROM tblProgramms INNER JOIN tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                    "INNER JOIN tblSprPlace ON tblProgramms.fldKodPlace = tblSprPlace.fldKodPlace INNER JOIN tblSprFirm ON tblSprPlace.fldKodFirm = tblSprFirm.fldKodFirm " & _
                    "INNER JOIN tblSprShop ON tblSprPlace.fldKodShop = tblSprShop.fldKodShop INNER JOIN tblSite ON tblSprPlace.fldKodSite = tblSite.fldKodSite " & _
                    "INNER JOIN tblDomain ON tblSprPlace.fldKodDomain = tblDomain.fldKodDomain WHERE (tblProgramms.fldDateSetup >= @fldDateSetup) AND (tblProgramms.fldDateSetup <= @fldDateSetup1)", Me.odc1)
            ' The command builder is tied to the adapter so insert, update and delete commands can
            ' be generated from the select; this form itself only reads through it.
            Me.cb1 = New SqlCommandBuilder(Me.sdaSQL1)
            ' Four date parameters are declared now, although the base text references only two.
            ' @fldDateSetup2 and @fldDateSetup3 belong to the people half that is appended later.
            ' Starts go into @fldDateSetup and @fldDateSetup2, ends into @fldDateSetup1 and
            ' @fldDateSetup3.
            Me.sdaSQL1.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            Me.sdaSQL1.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            Me.sdaSQL1.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            Me.sdaSQL1.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)
            ' The summary adapter is created with an initial text. That text is replaced at the
            ' fill stage, so only the parameter list declared here carries over to the actual
            ' query.
            Me.sdaSQLAll = New SqlDataAdapter("SELECT MAX(tblSprProgramms.fldNameProg) AS n, MAX(tblSprProgramms.fldCorp) AS corp, MAX(tblSprProgramms.fldKey) AS k, MAX(tblSprProgramms.fldOperator) AS o,MAX(tblSprProgramms.fldNote) AS n1 " & _
                                              "FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                                              "tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN " & _
                                              "tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN " & _
                                              "tblProgramms ON tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace INNER JOIN " & _
                                              "tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                                              "WHERE  (tblProgramms.fldDateSetup >= @fldDateSetup) AND " & _
                                              "(tblProgramms.fldDateSetup <= @fldDateSetup1) " & s_where & _
                                              " GROUP BY tblSprProgramms.fldKodProgramm", Me.odc1)
            Me.cb2 = New SqlCommandBuilder(Me.sdaSQLAll)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldDateSetup", SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldDateSetup1", SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldDateSetup2", SqlDbType.DateTime)
            Me.sdaSQLAll.SelectCommand.Parameters.Add("@fldDateSetup3", SqlDbType.DateTime)
            ' The people query reuses the designer adapter's command text but runs on the SQL
            ' Server connection odc1.
            Me.sdaSQLPeople = New SqlDataAdapter(Me.sdaPeople.SelectCommand.CommandText, Me.odc1)
            Me.cb3 = New SqlCommandBuilder(Me.sdaSQLPeople)

        End If
        ' d, pfd and cv are only scratch variables handed by reference into app_par and
        ' app_par_sub, which overwrite them on each call.
        Dim d As ParameterDiscreteValue
        Dim pfd As ParameterFieldDefinition
        Dim cv As ParameterValues

        Dim x As String
        x = ""
        ' A blank start date falls back to d_Def for both start parameters. For example, with d_x1
        ' = "  " the detail and summary queries both use d_Def as the lower bound for workplace
        ' rows and for people rows.
        If Trim(d_x1) = "" Then
            If TypeOfVersion = "0" Then
                ' Each adapter needs the start value twice, once per half of its union, so
                ' fldDateSetup and fldDateSetup2 always receive the same start.
                Me.sda1.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                Me.sda1.SelectCommand.Parameters("fldDateSetup2").Value = d_Def
                Me.sdaAll.SelectCommand.Parameters("fldDateSetup").Value = d_Def
                Me.sdaAll.SelectCommand.Parameters("fldDateSetup2").Value = d_Def

            End If
            If TypeOfVersion = "1" Then
                Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup").Value = d_Def
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup2").Value = d_Def

            End If


        Else
            ' In mode "0" the raw d_x1 string is passed through, and conversion is left to the
            ' parameter. In mode "1" it is trimmed and converted with CDate, which uses the
            ' current culture and throws on text that is not a date.
            If TypeOfVersion = "0" Then
                Me.sda1.SelectCommand.Parameters("fldDateSetup").Value = d_x1
                Me.sda1.SelectCommand.Parameters("fldDateSetup2").Value = d_x1
                Me.sdaAll.SelectCommand.Parameters("fldDateSetup").Value = d_x1
                Me.sdaAll.SelectCommand.Parameters("fldDateSetup2").Value = d_x1
            End If

            If TypeOfVersion = "1" Then
                Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup").Value = CDate(d_x1.Trim)
                Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(d_x1.Trim)
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup").Value = CDate(d_x1.Trim)
                Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup2").Value = CDate(d_x1.Trim)

            End If

        End If

        ' The end date has no blank fallback. d_x2 goes into both end parameters (fldDateSetup1
        ' and fldDateSetup3) of each adapter, and in mode "1" it must convert with CDate.
        If TypeOfVersion = "0" Then
            Me.sda1.SelectCommand.Parameters("fldDateSetup1").Value = d_x2
            Me.sda1.SelectCommand.Parameters("fldDateSetup3").Value = d_x2
            Me.sdaAll.SelectCommand.Parameters("fldDateSetup1").Value = d_x2
            Me.sdaAll.SelectCommand.Parameters("fldDateSetup3").Value = d_x2


            ' The s_where filter text is appended straight after the workplace half's WHERE
            ' clause, so it must begin with AND or be empty. s_where1 plays the same role for the
            ' people half.
            Me.sda1.SelectCommand.CommandText = Me.sda1.SelectCommand.CommandText & s_where
            ' The people half makes employee-assigned installations look like workplace rows. The
            ' employee's name fills Expr2, and the position fills fldHar. The literals ' ' and
            ' 'xxx' fill the domain columns, which have no people counterpart. fldKodPeople is
            ' aliased as fldKodPlace so the shared ORDER BY and the report grouping treat each
            ' employee like a workplace.
            Me.sda1.SelectCommand.CommandText = Me.sda1.SelectCommand.CommandText & " UNION ALL SELECT " & _
                "tblSprFirm.fldName, " & _
                       "tblSprShop.fldName AS Expr1, tblSite.fldNameSite, tblSprPeople.fldFio AS Expr2, tblSprPeople.fldNetName as fldNetName, " & _
                       "' ' AS Expr3, tblSprPeople.fldNote as fldNote, " & _
                       "tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, " & _
                       "tblSprProgramms.fldNameProg, tblProgramms.fldDateSetup, " & _
                       "tblProgramms.fldNote AS Expr4, 'xxx' as fldKodDomain, tblProgramms.fldKodProg, tblSite.fldKodSite, " & _
                       "tblSprFirm.fldKodFirm, tblSprPeople.fldKodPeople as fldKodPlace, tblSprProgramms.fldKodProgramm, " & _
                       "tblSprShop.fldKodShop, tblSprPeople.fldKodPeople as fldKodPeople, tblSprPeople.fldOperator as fldOperator, tblProgramms.fldOperator AS Expr5, tblSprPeople.fldIco as fldIconPlace " & _
                "FROM ((((tblProgramms INNER JOIN tblSprProgramms ON " & _
                       "tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm) INNER JOIN " & _
                       "tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople) INNER JOIN " & _
                       "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                       "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop) INNER JOIN " & _
                       "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE " & _
                       "(tblProgramms.fldDateSetup >= ?) AND (tblProgramms.fldDateSetup <= ?) " & s_where1
            ' The ORDER BY is appended after both halves, so it sorts the combined union. It sorts
            ' by firm, shop, site and workplace-or-person, then program name, which is the
            ' grouping order the report relies on.
            Me.sda1.SelectCommand.CommandText = Me.sda1.SelectCommand.CommandText & " ORDER BY tblSprFirm.fldKodFirm, tblSprShop.fldKodShop, tblSite.fldKodSite,fldKodPlace, tblSprProgramms.fldNameProg "

        End If

        ' This branch mirrors the mode "0" assembly with named parameters. Both ends receive
        ' CDate(d_x2.Trim), and the people half reads @fldDateSetup2/@fldDateSetup3, which were
        ' declared when the adapter was created.
        If TypeOfVersion = "1" Then
            Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(d_x2.Trim)
            Me.sdaSQL1.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(d_x2.Trim)
            Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup1").Value = CDate(d_x2.Trim)
            Me.sdaSQLAll.SelectCommand.Parameters("@fldDateSetup3").Value = CDate(d_x2.Trim)
            Me.sdaSQL1.SelectCommand.CommandText = Me.sdaSQL1.SelectCommand.CommandText & s_where
            Me.sdaSQL1.SelectCommand.CommandText = Me.sdaSQL1.SelectCommand.CommandText & " UNION ALL SELECT " & _
                "tblSprFirm.fldName, " & _
                       "tblSprShop.fldName AS Expr1, tblSite.fldNameSite, tblSprPeople.fldFio AS Expr2, tblSprPeople.fldNetName as fldNetName, " & _
                       "' ' AS Expr3, tblSprPeople.fldNote as fldNote, " & _
                       "tblSprPeople.fldDol as fldHar, tblSprPeople.fldAdr as fldAdr, " & _
                       "tblSprProgramms.fldNameProg, tblProgramms.fldDateSetup, " & _
                       "tblProgramms.fldNote AS Expr4, 'xxx' as fldKodDomain, tblProgramms.fldKodProg, tblSite.fldKodSite, " & _
                       "tblSprFirm.fldKodFirm, tblSprPeople.fldKodPeople as fldKodPlace, tblSprProgramms.fldKodProgramm, " & _
                       "tblSprShop.fldKodShop, tblSprPeople.fldKodPeople as fldKodPeople, tblSprPeople.fldOperator as fldOperator, tblProgramms.fldOperator AS Expr5, tblSprPeople.fldIco as fldIconPlace " & _
                "FROM tblProgramms INNER JOIN tblSprProgramms ON " & _
                       "tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm INNER JOIN " & _
                       "tblSprPeople ON tblProgramms.fldKodPeople = tblSprPeople.fldKodPeople INNER JOIN " & _
                       "tblSprFirm ON tblSprPeople.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                       "tblSprShop ON tblSprPeople.fldKodShop = tblSprShop.fldKodShop INNER JOIN " & _
                       "tblSite ON tblSprPeople.fldKodSite = tblSite.fldKodSite WHERE " & _
                       "(tblProgramms.fldDateSetup >= @fldDateSetup2) AND (tblProgramms.fldDateSetup <= @fldDateSetup3) " & s_where1
            Me.sdaSQL1.SelectCommand.CommandText = Me.sdaSQL1.SelectCommand.CommandText & " ORDER BY tblSprFirm.fldKodFirm, tblSprShop.fldKodShop, tblSite.fldKodSite,fldKodPlace, tblSprProgramms.fldNameProg "

        End If
        ' A new report instance is created on each run, so parameter values added below start from
        ' an empty current-value list.
        Dim rp As New rp_programms

        ' The dataset is cleared before filling so detail and summary rows from an earlier fill
        ' are not duplicated.
        Me.Ds_repo_programms1.Clear()
        If TypeOfVersion = "0" Then
            ' In mode "0" the designer adapters fill the dataset without an explicit table name,
            ' so they rely on their own configuration to land in the tables the report reads.
            Me.sda1.Fill(Me.Ds_repo_programms1)
            Me.sdaPeople.Fill(Me.Ds_repo_programms1)
            ' The summary query lists each program installed in the date range once per half. Rows
            ' are grouped by fldKodProgramm, and every row in a group comes from the same
            ' tblSprProgramms record, so MAX simply returns that program's name, vendor, key,
            ' operator and note.
            Me.sdaAll.SelectCommand.CommandText = "SELECT MAX(tblSprProgramms.fldNameProg) AS n, " & _
                "MAX(tblSprProgramms.fldCorp) AS corp, MAX(tblSprProgramms.fldKey) AS k, " & _
                "MAX(tblSprProgramms.fldOperator) AS o,MAX(tblSprProgramms.fldNote) AS n1 " & _
                "FROM ((((tblSprShop INNER JOIN tblSprFirm ON " & _
                "tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                "tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop) INNER JOIN " & _
                "tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop) INNER JOIN " & _
                "tblProgramms ON tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace) INNER JOIN " & _
                "tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                "WHERE  (tblProgramms.fldDateSetup >= ?) AND " & _
                "(tblProgramms.fldDateSetup <= ?) " & s_where & _
                " GROUP BY tblSprProgramms.fldKodProgramm"

            ' Plain UNION, not UNION ALL, removes identical rows. A program installed both at a
            ' workplace and for an employee therefore appears once in the description list. The
            ' final "order by n" sorts the merged result by program name.
            Me.sdaAll.SelectCommand.CommandText = Me.sdaAll.SelectCommand.CommandText & _
                 " UNION SELECT MAX(tblSprProgramms.fldNameProg) AS n, " & _
                "MAX(tblSprProgramms.fldCorp) AS corp, MAX(tblSprProgramms.fldKey) AS k, " & _
                "MAX(tblSprProgramms.fldOperator) AS o,MAX(tblSprProgramms.fldNote) AS n1 " & _
                "FROM ((((tblSprShop INNER JOIN tblSprFirm ON " & _
                "tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm) INNER JOIN " & _
                "tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop) INNER JOIN " & _
                "tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop) INNER JOIN " & _
                "tblProgramms ON tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople) INNER JOIN " & _
                "tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                "WHERE  (tblProgramms.fldDateSetup >= ?) AND " & _
                "(tblProgramms.fldDateSetup <= ?) " & s_where1 & _
                " GROUP BY tblSprProgramms.fldKodProgramm order by n"
            ' The summary rows feed the description subreport whose captions s6 to s13 are applied
            ' below.
            Me.sdaAll.Fill(Me.Ds_repo_programms1)


        End If
        If TypeOfVersion = "1" Then
            ' In mode "1" the table names are given explicitly. tblProgramms holds the detail
            ' rows, tblSprPeople the people list, and tblSprProgramms the summary that
            ' MenuItem1_Click later exports.
            Me.sdaSQL1.Fill(Me.Ds_repo_programms1, "tblProgramms")
            Me.sdaSQLPeople.Fill(Me.Ds_repo_programms1, "tblSprPeople")
            ' This text replaces the one set when sdaSQLAll was created. It is the same two-half
            ' summary as mode "0", with the people half bound to @fldDateSetup2/@fldDateSetup3.
            Me.sdaSQLAll.SelectCommand.CommandText = "SELECT MAX(tblSprProgramms.fldNameProg) AS n, " & _
                "MAX(tblSprProgramms.fldCorp) AS corp, MAX(tblSprProgramms.fldKey) AS k, " & _
                "MAX(tblSprProgramms.fldOperator) AS o,MAX(tblSprProgramms.fldNote) AS n1 " & _
                "FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                            "tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN " & _
                            "tblSprPlace ON tblSprShop.fldKodShop = tblSprPlace.fldKodShop INNER JOIN " & _
                            "tblProgramms ON tblSprPlace.fldKodPlace=tblProgramms.fldKodPlace INNER JOIN " & _
                            "tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                "WHERE  (tblProgramms.fldDateSetup >= @fldDateSetup) AND " & _
                "(tblProgramms.fldDateSetup <= @fldDateSetup1) " & s_where & _
                " GROUP BY tblSprProgramms.fldKodProgramm"

            ' UNION here likewise merges identical program rows found through workplaces and
            ' through employees, and orders them by name.
            Me.sdaSQLAll.SelectCommand.CommandText = Me.sdaSQLAll.SelectCommand.CommandText & _
                 " UNION SELECT MAX(tblSprProgramms.fldNameProg) AS n, " & _
                "MAX(tblSprProgramms.fldCorp) AS corp, MAX(tblSprProgramms.fldKey) AS k, " & _
                "MAX(tblSprProgramms.fldOperator) AS o,MAX(tblSprProgramms.fldNote) AS n1 " & _
                "FROM tblSprShop INNER JOIN tblSprFirm ON tblSprShop.fldKodFirm = tblSprFirm.fldKodFirm INNER JOIN " & _
                "tblSite ON tblSprShop.fldKodShop = tblSite.fldKodShop INNER JOIN " & _
                "tblSprPeople ON tblSprShop.fldKodShop = tblSprPeople.fldKodShop INNER JOIN " & _
                "tblProgramms ON tblSprPeople.fldKodPeople=tblProgramms.fldKodPeople INNER JOIN " & _
                "tblSprProgramms ON tblProgramms.fldKodProgramm = tblSprProgramms.fldKodProgramm " & _
                "WHERE  (tblProgramms.fldDateSetup >= @fldDateSetup2) AND " & _
                "(tblProgramms.fldDateSetup <= @fldDateSetup3) " & s_where1 & _
                " GROUP BY tblSprProgramms.fldKodProgramm order by n"
            Me.sdaSQLAll.Fill(Me.Ds_repo_programms1, "tblSprProgramms")

        End If
        ' s_where is cleared once both queries have consumed it, so a later report built without
        ' setting it again runs unfiltered on the workplace side. s_where1 is left as it is.
        s_where = ""

        ' The whole dataset is bound to the report's first table; the report picks the tables it
        ' reads by name from that dataset.
        rp.Database.Tables(0).SetDataSource(Me.Ds_repo_programms1)
        ' The main report receives the date range as the original text of d_x1 and d_x2, not as
        ' converted dates. A blank d_x1 therefore reaches the heading as blank even though the
        ' query used d_Def.
        app_par(d, pfd, "d_x1", d_x1, cv, rp)
        app_par(d, pfd, "d_x2", d_x2, cv, rp)
        app_par(d, pfd, "s1", s1, cv, rp)
        app_par(d, pfd, "s2", s2, cv, rp)
        app_par(d, pfd, "s3", s3, cv, rp)
        app_par(d, pfd, "s4", s4, cv, rp)

        app_par(d, pfd, "s14", s14, cv, rp)
        app_par(d, pfd, "s5", s5, cv, rp)
        app_par(d, pfd, "s15", s15, cv, rp)

        ' The captions for the program description block belong to the subreport
        ' rp_programms_sub2, so they are looked up inside that subreport rather than in the main
        ' report.
        app_par_sub(d, pfd, "s6", s6, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s7", s7, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s8", s8, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s9", s9, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s10", s10, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s11", s11, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s12", s12, cv, rp, "rp_programms_sub2")
        app_par_sub(d, pfd, "s13", s13, cv, rp, "rp_programms_sub2")

        ' The report is handed to the viewer only after every parameter has a current value, and
        ' the viewer's side tool panel is hidden.
        rv1.ReportSource = rp
        rv1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

    End Sub

    ''' <summary>
    ''' Looks up the named parameter field of the main report, wraps the string in a new discrete
    ''' value, adds it to the field's current values and applies them. A name that is not a
    ''' parameter of the report makes the lookup fail. d and pfd return to the caller by reference,
    ''' and cv is only reassigned locally.
    ''' </summary>
    Private Sub app_par(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_programms)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()

        pfd = r.DataDefinition.ParameterFields(name)

        d.Value = v

        cv = pfd.CurrentValues

        cv.Add(d)

        pfd.ApplyCurrentValues(cv)
    End Sub
    ''' <summary>
    ''' Works like app_par, but resolves the parameter inside the subreport named rname. The same
    ''' parameter name can exist in both the main report and a subreport.
    ''' </summary>
    Private Sub app_par_sub(ByRef d As CrystalDecisions.Shared.ParameterDiscreteValue, ByRef pfd As CrystalDecisions.CrystalReports.Engine.ParameterFieldDefinition, ByVal name As String, ByVal v As String, ByVal cv As CrystalDecisions.Shared.ParameterValues, ByRef r As rp_programms, ByVal rname As String)
        d = New CrystalDecisions.Shared.ParameterDiscreteValue()
        pfd = r.DataDefinition.ParameterFields(name, rname)
        d.Value = v
        cv = pfd.CurrentValues
        cv.Add(d)
        pfd.ApplyCurrentValues(cv)
    End Sub

    ''' <summary>
    ''' Exports the data already loaded by init_comp to two Excel templates. First come the detail
    ''' rows of tblProgramms with a date header, then the merged program list of tblSprProgramms.
    ''' Nothing is queried again, so the export matches what the viewer shows.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim a As String(,)
        Dim x As Integer = 2
        ' ReDim a(2, 2) gives a 3 by 3 array with indices 0..2. Rows 0 and 1 carry a label in
        ' column 0 and its value in column 2, for example ("Date1", "", trimmed d_x1). Column 1
        ' and row 2 stay Nothing, and x = 2 is passed along as the count of header rows.
        ReDim a(x, 2)
        a(0, 0) = "Date1"
        a(0, 2) = d_x1.Trim
        a(1, 0) = "Date2"
        a(1, 2) = d_x2
        Me.Cursor = Cursors.WaitCursor
        ' The first call passes the header array a and its row count x. The second call to
        ' Export_At_Excel uses the shorter argument list, with no header array.
        Export_At_Excel("ListOfPrograms.xlt", "List", Me.Ds_repo_programms1, "tblProgramms", 12, 12, True, 12, 12, a, x, False)
        Me.Cursor = Cursors.Default
        Me.Cursor = Cursors.WaitCursor
        Export_At_Excel("Programs.xlt", "Programs", Me.Ds_repo_programms1, "tblSprProgramms", 12, 12, True, False)
        Me.Cursor = Cursors.Default

    End Sub
End Class
