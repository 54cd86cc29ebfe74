' Lets the user move a record from one spot in a firm → shop → site hierarchy to another. The
' source is picked in cmbFirm, cmbShop, cmbSite, cmbPeople and cmbPlace, and the target in
' cmbFirm1, cmbShop1 and cmbSite1. Each combo is filled from one table of the shared DataSet
' Ds_replace1, and each record code is kept in a parallel array at the same index as its combo
' item. Setting a combo's SelectedIndex fires its SelectedValueChanged handler, which re-queries
' the next level and selects that level's first item, so one choice cascades down the chain.
' TypeOfVersion "0" routes every query through the OleDb adapters and "1" through the SqlClient
' adapters. Button1 to Button4 rewrite the parent codes of a shop, site, person or place and of
' the matching tblDevice rows.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class frmReplace : Inherits parent
    ''' <summary>
    ''' Running index shared by every fill loop. Each loop resets it to 0, so the code written to
    ''' arrX(i) sits at the same position as combo item i.
    ''' </summary>
    Dim intInd As Integer
    ''' <summary>
    ''' Codes for the source combos (no suffix) and the target combos (suffix 1), so that
    ''' arrX(combo.SelectedIndex) turns a chosen name into its code. arrFirm and arrFirm1 are filled
    ''' from the same rows and hold the same codes. The fixed sizes bound how many rows a single
    ''' fill loop can store; one more row would raise an index error.
    ''' </summary>
    Dim arrFirm(200000), arrFirm1(200000), arrShop(300000), arrShop1(300000), arrSite(300000), arrSite1(300000), arrPeople(500000), arrPlace(500000) As String

    ''' <summary>
    ''' Connection for TypeOfVersion "0". Each Fill opens and closes it as needed.
    ''' </summary>
    Dim odc As OleDbConnection
    ''' <summary>
    ''' Holds all five tables for both cascades. tblSprShop and tblSite are shared by the source and
    ''' target sides, so their rows reflect whichever handler filled them last. The buttons
    ''' therefore re-query before editing a row.
    ''' </summary>
    Dim Ds_replace1 As New DataSet
    ''' <summary>
    ''' Row variable shared by the fill loops and the buttons. A button points it at the single row
    ''' it is about to change.
    ''' </summary>
    Dim dr As DataRow


    ''' <summary>
    ''' One OleDb adapter per table. SetSelectCommand replaces the text and parameters of its
    ''' SelectCommand before each Fill.
    ''' </summary>
    Dim sdaFirm As OleDbDataAdapter
    Dim sdaShop As OleDbDataAdapter
    Dim sdaSite As OleDbDataAdapter
    Dim sdaPeople As OleDbDataAdapter
    Dim sdaPlace As OleDbDataAdapter


    ''' <summary>
    ''' Builders kept as fields so each adapter has generated update commands for the table its
    ''' SelectCommand reads.
    ''' </summary>
    Dim c1 As OleDbCommandBuilder
    Dim c2 As OleDbCommandBuilder
    Dim c3 As OleDbCommandBuilder
    Dim c4 As OleDbCommandBuilder
    Dim c5 As OleDbCommandBuilder

    ''' <summary>
    ''' SqlClient counterparts, used when TypeOfVersion is "1".
    ''' </summary>
    Dim odc1 As SqlConnection
    Dim sdaSQL As SqlDataAdapter
    Dim sdaSQLShop As SqlDataAdapter
    Dim sdaSQLSite As SqlDataAdapter
    Dim sdaSQLPeople As SqlDataAdapter
    Dim sdaSQLPlace As SqlDataAdapter

    Dim cb1 As SqlCommandBuilder
    Dim cb2 As SqlCommandBuilder
    Dim cb3 As SqlCommandBuilder
    Dim cb4 As SqlCommandBuilder
    Dim cb5 As SqlCommandBuilder

    ''' <summary>
    ''' InitializeComponent must run before init_comp, because init_comp fills and selects the
    ''' designer's combos.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        init_comp()

    End Sub

    ''' <summary>
    ''' Loads every firm and creates the other four DataTables. It then selects the first firm in
    ''' both firm combos, which starts both cascades.
    ''' </summary>
    Private Sub init_comp()
        If TypeOfVersion = "0" Then

            odc = New OleDbConnection(S_Con)

            ' All firms, ordered by name, so the combo order and the array order come from the
            ' same row sequence.
            sdaFirm = New OleDbDataAdapter("select * from tblSprFirm order by fldName", odc)
            c1 = New OleDbCommandBuilder(sdaFirm)
            sdaFirm.Fill(Ds_replace1, "tblSprFirm")

            ' The 'xxx' filter makes this first Fill create tblSprShop with its columns while
            ' bringing back only rows whose code is literally 'xxx'. The table must exist before
            ' any handler runs, since every change handler calls Clear on its table first.
            sdaShop = New OleDbDataAdapter("SELECT * FROM tblSprShop where fldKodShop='xxx' order by fldName", odc)
            c2 = New OleDbCommandBuilder(sdaShop)
            sdaShop.Fill(Ds_replace1, "tblSprShop")

            sdaSite = New OleDbDataAdapter("select * FROM tblSite where fldKodSite='xxx' order by fldNameSite", odc)
            c3 = New OleDbCommandBuilder(sdaSite)
            sdaSite.Fill(Ds_replace1, "tblSite")

            sdaPeople = New OleDbDataAdapter("select * FROM tblSprPeople where fldKodPeople='xxx' order by fldFio", odc)
            c4 = New OleDbCommandBuilder(sdaPeople)
            sdaPeople.Fill(Ds_replace1, "tblSprPeople")

            sdaPlace = New OleDbDataAdapter("select * FROM tblSprPlace where fldKodPlace='xxx' order by fldName", odc)
            c5 = New OleDbCommandBuilder(sdaPlace)
            sdaPlace.Fill(Ds_replace1, "tblSprPlace")

        End If



        ' Same five tables and filters as the OleDb branch, over the SqlClient connection.
        If TypeOfVersion = "1" Then

            odc1 = New SqlConnection(S_Con1)


            sdaSQL = New SqlDataAdapter("select * from tblSprFirm order by fldName", odc1)
            cb1 = New SqlCommandBuilder(sdaSQL)
            sdaSQL.Fill(Ds_replace1, "tblSprFirm")

            sdaSQLShop = New SqlDataAdapter("SELECT * FROM tblSprShop where fldKodShop='xxx' order by fldName ", odc1)
            cb2 = New SqlCommandBuilder(sdaSQLShop)
            sdaSQLShop.Fill(Ds_replace1, "tblSprShop")

            sdaSQLSite = New SqlDataAdapter("select * FROM tblSite where fldKodSite='xxx' order by fldNameSite", odc1)
            cb3 = New SqlCommandBuilder(sdaSQLSite)
            sdaSQLSite.Fill(Ds_replace1, "tblSite")

            sdaSQLPeople = New SqlDataAdapter("SELECT * FROM tblSprPeople where fldKodPeople='xxx' order by fldFio", odc1)
            cb4 = New SqlCommandBuilder(sdaSQLPeople)
            sdaSQLPeople.Fill(Ds_replace1, "tblSprPeople")


            sdaSQLPlace = New SqlDataAdapter("SELECT * FROM tblSprPlace  where fldKodPlace='xxx' order by fldName", odc1)
            cb5 = New SqlCommandBuilder(sdaSQLPlace)
            sdaSQLPlace.Fill(Ds_replace1, "tblSprPlace")


        End If

        ' Fills cmbFirm and arrFirm together from the same rows, in the same order.
        If Ds_replace1.Tables("tblSprFirm").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprFirm").Rows
                arrFirm(intInd) = dr("fldKodFirm")

                cmbFirm.Items.Add(dr("fldName"))
                intInd += 1
            Next
            ' Moving SelectedIndex from -1 to 0 raises cmbFirm_SelectedValueChanged. That loads
            ' shops, whose selection loads sites, whose selection loads people and places.
            cmbFirm.SelectedIndex = 0
            cmbFirm.Enabled = True
        Else
            ' With no firms, every source combo below is emptied. The buttons test these item
            ' counts or the Enabled flags before touching the arrays.
            cmbFirm.Enabled = False
            cmbFirm.Text = ""
            cmbShop.Items.Clear()
            cmbShop.Text = ""
            cmbSite.Items.Clear()
            cmbSite.Text = ""
            cmbPeople.Items.Clear()
            cmbPeople.Text = ""
            cmbPlace.Items.Clear()
            cmbPlace.Text = ""
        End If

        ' Second pass over the same firm rows, this time for the target cascade.
        If Ds_replace1.Tables("tblSprFirm").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprFirm").Rows
                arrFirm1(intInd) = dr("fldKodFirm")


                cmbFirm1.Items.Add(dr("fldName"))
                intInd += 1
            Next
            ' Raises cmbFirm1_SelectedValueChanged. That refills the shared tblSprShop for the
            ' target side, but leaves cmbShop and arrShop as the source handler left them.
            cmbFirm1.SelectedIndex = 0
            cmbFirm1.Enabled = True
        Else
            cmbFirm1.Enabled = False
            cmbFirm1.Text = ""
            cmbShop1.Items.Clear()
            cmbShop1.Text = ""
            cmbSite1.Items.Clear()
            cmbSite1.Text = ""


        End If
    End Sub

    ''' <summary>
    ''' Reloads the shops of the selected source firm. The table is cleared first, so rows of the
    ''' previously chosen firm do not remain beside the new ones.
    ''' </summary>
    Private Sub cmbFirm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirm.SelectedValueChanged
        Ds_replace1.Tables("tblSprShop").Clear()
        If TypeOfVersion = "0" Then
            ' The trimmed firm code is bound as the only ? parameter. The button handlers later
            ' compare the untrimmed array values.
            SetSelectCommand(sdaShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm=? order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)))
            sdaShop.Fill(Ds_replace1, "tblSprShop")

        End If
        If TypeOfVersion = "1" Then
            SetSelectCommand(sdaSQLShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm=@p0 order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)))
            sdaSQLShop.Fill(Ds_replace1, "tblSprShop")

        End If

        ' Cleared before refilling, so combo indices restart at 0 in step with intInd.
        cmbShop.Items.Clear()
        If Ds_replace1.Tables("tblSprShop").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprShop").Rows
                arrShop(intInd) = dr("fldKodShop")

                cmbShop.Items.Add(dr("fldName"))
                intInd += 1
            Next
            cmbShop.Enabled = True
            ' Raises cmbShop_SelectedValueChanged, which loads the sites of this shop.
            cmbShop.SelectedIndex = 0
        Else
            ' No shops: the lower source combos are emptied and cmbShop is disabled. Button2,
            ' Button3 and Button4 require cmbShop.Enabled, so they do nothing in this state.
            cmbShop.Enabled = False
            cmbShop.Text = ""
            cmbSite.Items.Clear()
            cmbSite.Text = ""
            cmbPeople.Items.Clear()
            cmbPeople.Text = ""
            cmbPlace.Items.Clear()
            cmbPlace.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Sites are filtered by both the firm code and the shop code.
    ''' </summary>
    Private Sub cmbShop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShop.SelectedValueChanged

        cmbSite.Items.Clear()

        Ds_replace1.Tables("tblSite").Clear()

        If TypeOfVersion = "0" Then
            ' The two ? placeholders are bound by position: the firm code first, then the shop
            ' code.
            SetSelectCommand(sdaSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=? AND fldKodShop=? order by fldNameSite", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)))
            sdaSite.Fill(Ds_replace1, "tblSite")
        End If

        If TypeOfVersion = "1" Then
            SetSelectCommand(sdaSQLSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=@p0 AND fldKodShop=@p1 order by fldNameSite", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)))
            sdaSQLSite.Fill(Ds_replace1, "tblSite")
        End If


        If Ds_replace1.Tables("tblSite").Rows.Count > 0 Then
            intInd = 0

            For Each dr In Ds_replace1.Tables("tblSite").Rows
                arrSite(intInd) = dr("fldKodSite")

                cmbSite.Items.Add(dr("fldNameSite"))
                intInd += 1
            Next

            cmbSite.Enabled = True
            ' Raises cmbSite_SelectedValueChanged, which loads people and places.
            cmbSite.SelectedIndex = 0
        Else
            ' No sites: people and places are emptied. cmbSite.Enabled = False then blocks Button3
            ' and Button4.
            cmbSite.Enabled = False
            cmbSite.Text = ""
            cmbPeople.Items.Clear()
            cmbPeople.Text = ""
            cmbPlace.Items.Clear()
            cmbPlace.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Loads both leaf lists, people and places, for the chosen firm, shop and site. Neither list
    ''' has a further cascade here.
    ''' </summary>
    Private Sub cmbSite_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSite.SelectedValueChanged
        cmbPeople.Items.Clear()

        Ds_replace1.Tables("tblSprPeople").Clear()
        If TypeOfVersion = "0" Then
            ' Three positional parameters: firm, shop and site, in the same order as the ? marks.
            SetSelectCommand(sdaPeople.SelectCommand, "SELECT * FROM tblSprPeople WHERE fldKodFirm=? AND fldKodShop=? AND fldKodSite=? order by fldFio", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)))
            sdaPeople.Fill(Ds_replace1, "tblSprPeople")
        End If
        If TypeOfVersion = "1" Then
            SetSelectCommand(sdaSQLPeople.SelectCommand, "SELECT * FROM tblSprPeople WHERE fldKodFirm=@p0 AND fldKodShop=@p1 AND fldKodSite=@p2 order by fldFio", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)))
            sdaSQLPeople.Fill(Ds_replace1, "tblSprPeople")
        End If

        ' Fills arrPeople in step with cmbPeople. Button3 reads the person code from arrPeople at
        ' cmbPeople.SelectedIndex.
        If Ds_replace1.Tables("tblSprPeople").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprPeople").Rows

                arrPeople(intInd) = dr("fldKodPeople")
                cmbPeople.Items.Add(dr("fldFio"))
                intInd += 1
            Next
            cmbPeople.Enabled = True
            cmbPeople.SelectedIndex = 0
        Else
            cmbPeople.Enabled = False
            cmbPeople.Text = ""

        End If

        ' The places query runs whether or not any people were found.
        cmbPlace.Items.Clear()

        Ds_replace1.Tables("tblSprPlace").Clear()
        If TypeOfVersion = "0" Then

            SetSelectCommand(sdaPlace.SelectCommand, "select * FROM tblSprPlace WHERE fldKodFirm=? AND fldKodShop=? AND fldKodSite=? order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)))
            sdaPlace.Fill(Ds_replace1, "tblSprPlace")
        End If

        If TypeOfVersion = "1" Then

            SetSelectCommand(sdaSQLPlace.SelectCommand, "select * FROM tblSprPlace WHERE fldKodFirm=@p0 AND fldKodShop=@p1 AND fldKodSite=@p2 order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)))
            sdaSQLPlace.Fill(Ds_replace1, "tblSprPlace")
        End If

        ' Fills arrPlace in step with cmbPlace, for Button4.
        If Ds_replace1.Tables("tblSprPlace").Rows.Count > 0 Then

            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprPlace").Rows
                arrPlace(intInd) = dr("fldKodPlace")
                cmbPlace.Items.Add(dr("fldName"))
                intInd += 1
            Next


            cmbPlace.Enabled = True

            cmbPlace.SelectedIndex = 0
        Else
            cmbPlace.Enabled = False
            cmbPlace.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Target side of the shop level. It reuses tblSprShop and the same adapters as the source
    ''' side, but writes only to arrShop1 and cmbShop1, so the source combos keep their entries.
    ''' </summary>
    Private Sub cmbFirm1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirm1.SelectedValueChanged
        Ds_replace1.Tables("tblSprShop").Clear()

        If TypeOfVersion = "0" Then
            SetSelectCommand(sdaShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm=? order by fldName", Trim(arrFirm1(cmbFirm1.SelectedIndex)))
            sdaShop.Fill(Ds_replace1, "tblSprShop")
        End If

        If TypeOfVersion = "1" Then
            SetSelectCommand(sdaSQLShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm=@p0 order by fldName", Trim(arrFirm1(cmbFirm1.SelectedIndex)))
            sdaSQLShop.Fill(Ds_replace1, "tblSprShop")
        End If


        cmbShop1.Items.Clear()
        If Ds_replace1.Tables("tblSprShop").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSprShop").Rows
                arrShop1(intInd) = dr("fldKodShop")

                cmbShop1.Items.Add(dr("fldName"))
                intInd += 1
            Next
            cmbShop1.Enabled = True
            ' Raises cmbShop1_SelectedValueChanged, which loads the target sites.
            cmbShop1.SelectedIndex = 0
        Else
            cmbShop1.Enabled = False
            cmbShop1.Text = ""

            cmbSite1.Items.Clear()
            cmbSite1.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Target sites for the chosen target firm and shop. This is the last target level, so nothing
    ''' cascades from it.
    ''' </summary>
    Private Sub cmbShop1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShop1.SelectedValueChanged

        cmbSite1.Items.Clear()

        Ds_replace1.Tables("tblSite").Clear()
        If TypeOfVersion = "0" Then
            SetSelectCommand(sdaSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=? AND fldKodShop=? order by fldNameSite", Trim(arrFirm1(cmbFirm1.SelectedIndex)), Trim(arrShop1(cmbShop1.SelectedIndex)))
            sdaSite.Fill(Ds_replace1, "tblSite")
        End If


        If TypeOfVersion = "1" Then
            SetSelectCommand(sdaSQLSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=@p0 AND fldKodShop=@p1 order by fldNameSite", Trim(arrFirm1(cmbFirm1.SelectedIndex)), Trim(arrShop1(cmbShop1.SelectedIndex)))
            sdaSQLSite.Fill(Ds_replace1, "tblSite")
        End If

        If Ds_replace1.Tables("tblSite").Rows.Count > 0 Then
            intInd = 0
            For Each dr In Ds_replace1.Tables("tblSite").Rows
                arrSite1(intInd) = dr("fldKodSite")
                cmbSite1.Items.Add(dr("fldNameSite"))
                intInd += 1
            Next
            cmbSite1.Enabled = True
            cmbSite1.SelectedIndex = 0
        Else
            cmbSite1.Enabled = False
            cmbSite1.Text = ""

        End If


    End Sub


    ''' <summary>
    ''' Moves the selected person to the target firm, shop and site. Every source level must have
    ''' items and the target shop and site must be selected. At least one of the three codes must
    ''' differ from the target, and the source firm, shop and site combos must be enabled.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (cmbFirm.Items.Count > 0) And (cmbShop.Items.Count > 0) And (cmbSite.Items.Count > 0) And (cmbPeople.Items.Count > 0) And (cmbShop1.SelectedIndex >= 0) And (cmbSite1.SelectedIndex >= 0) Then
            If ((arrFirm(cmbFirm.SelectedIndex) <> arrFirm1(cmbFirm1.SelectedIndex)) Or (arrShop(cmbShop.SelectedIndex) <> arrShop1(cmbShop1.SelectedIndex)) Or (arrSite(cmbSite.SelectedIndex) <> arrSite1(cmbSite1.SelectedIndex))) And (cmbFirm.Enabled And cmbShop.Enabled And cmbSite.Enabled) Then

                ' Re-queries by all four codes, so Rows(0) is exactly the selected person whatever
                ' tblSprPeople held before.
                Ds_replace1.Tables("tblSprPeople").Clear()
                If TypeOfVersion = "0" Then
                    SetSelectCommand(sdaPeople.SelectCommand, "SELECT * FROM tblSprPeople WHERE fldKodFirm=? AND fldKodShop=? AND fldKodSite=?  and fldKodPeople=? order by fldFio", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)), arrPeople(cmbPeople.SelectedIndex).Trim)
                    sdaPeople.Fill(Ds_replace1, "tblSprPeople")
                End If

                If TypeOfVersion = "1" Then
                    SetSelectCommand(sdaSQLPeople.SelectCommand, "SELECT * FROM tblSprPeople WHERE fldKodFirm=@p0 AND fldKodShop=@p1 AND fldKodSite=@p2  and fldKodPeople=@p3 order by fldFio", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)), arrPeople(cmbPeople.SelectedIndex).Trim)
                    sdaSQLPeople.Fill(Ds_replace1, "tblSprPeople")
                End If

                If Ds_replace1.Tables("tblSprPeople").Rows.Count > 0 Then
                    dr = Ds_replace1.Tables("tblSprPeople").Rows(0)
                    ' tblDevice rows of this person get the target codes. The values are put into
                    ' the SQL as quoted literals, with single quotes doubled by EscapeQuotes,
                    ' rather than as parameters.
                    tblCommand("update tblDevice set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex)) + "', fldKodShop='" + EscapeQuotes(arrShop1(cmbShop1.SelectedIndex)) + "', fldKodSite='" + EscapeQuotes(arrSite1(cmbSite1.SelectedIndex)) + "' where fldKodPeople='" + EscapeQuotes(dr("fldKodPeople")) + "' ")

                    ' The same three target codes are written into the person row. That row is
                    ' then passed to update_table with the adapter that matches TypeOfVersion.
                    dr("fldKodFirm") = arrFirm1(cmbFirm1.SelectedIndex)
                    dr("fldKodShop") = arrShop1(cmbShop1.SelectedIndex)
                    dr("fldKodSite") = arrSite1(cmbSite1.SelectedIndex)

                    If TypeOfVersion = "0" Then
                        update_table(Ds_replace1, sdaPeople, "tblSprPeople", "fldKodPeople", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(Ds_replace1, sdaSQLPeople, "tblSprPeople", "fldKodPeople", dr, 1)
                    End If

                    ' The form closes only when the person row was found. Otherwise it stays open.
                    Me.Close()

                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' Moves the selected place to the target firm, shop and site, under the same checks as Button3
    ''' but with cmbPlace in place of cmbPeople.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        If (cmbFirm.Items.Count > 0) And (cmbShop.Items.Count > 0) And (cmbSite.Items.Count > 0) And (cmbPlace.Items.Count > 0) And (cmbShop1.SelectedIndex >= 0) And (cmbSite1.SelectedIndex >= 0) Then
            If ((arrFirm(cmbFirm.SelectedIndex) <> arrFirm1(cmbFirm1.SelectedIndex)) Or (arrShop(cmbShop.SelectedIndex) <> arrShop1(cmbShop1.SelectedIndex)) Or (arrSite(cmbSite.SelectedIndex) <> arrSite1(cmbSite1.SelectedIndex))) And (cmbFirm.Enabled And cmbShop.Enabled And cmbSite.Enabled) Then

                ' Re-queries by firm, shop, site and place code, so Rows(0) is the selected place.
                Ds_replace1.Tables("tblSprPlace").Clear()

                If TypeOfVersion = "0" Then
                    SetSelectCommand(sdaPlace.SelectCommand, "SELECT * FROM tblSprPlace WHERE fldKodFirm=? AND fldKodShop=? AND fldKodSite=?  and fldKodPlace=? order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)), arrPlace(cmbPlace.SelectedIndex).Trim)
                    sdaPlace.Fill(Ds_replace1, "tblSprPlace")
                End If

                If TypeOfVersion = "1" Then
                    SetSelectCommand(sdaSQLPlace.SelectCommand, "SELECT * FROM tblSprPlace WHERE fldKodFirm=@p0 AND fldKodShop=@p1 AND fldKodSite=@p2  and fldKodPlace=@p3 order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), Trim(arrSite(cmbSite.SelectedIndex)), arrPlace(cmbPlace.SelectedIndex).Trim)
                    sdaSQLPlace.Fill(Ds_replace1, "tblSprPlace")
                End If

                If Ds_replace1.Tables("tblSprPlace").Rows.Count > 0 Then
                    dr = Ds_replace1.Tables("tblSprPlace").Rows(0)
                    ' tblDevice rows tied to this place get the target firm, shop and site codes.
                    tblCommand("update tblDevice set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex)) + "', fldKodShop='" + EscapeQuotes(arrShop1(cmbShop1.SelectedIndex)) + "', fldKodSite='" + EscapeQuotes(arrSite1(cmbSite1.SelectedIndex)) + "' where fldKodPlace='" + EscapeQuotes(dr("fldKodPlace")) + "' ")

                    dr("fldKodFirm") = arrFirm1(cmbFirm1.SelectedIndex)
                    dr("fldKodShop") = arrShop1(cmbShop1.SelectedIndex)
                    dr("fldKodSite") = arrSite1(cmbSite1.SelectedIndex)

                    If TypeOfVersion = "0" Then
                        update_table(Ds_replace1, sdaPlace, "tblSprPlace", "fldKodPlace", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(Ds_replace1, sdaSQLPlace, "tblSprPlace", "fldKodPlace", dr, 1)
                    End If
                    ' Closes only after a place row was found and updated.
                    Me.Close()
                End If
            End If
        End If



    End Sub

    ''' <summary>
    ''' Moves the selected shop under the target firm; only the firm code changes. AndAlso stops the
    ''' test when there are no shops, before any array is indexed by SelectedIndex. Example: shop S1
    ''' moved from firm F1 to F2 changes tblDevice rows with firm F1 and shop S1. After that, every
    ''' tblSite, tblSprPlace and tblSprPeople row with shop S1 gets firm F2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        If (cmbShop.Items.Count > 0) AndAlso (arrFirm(cmbFirm.SelectedIndex) <> arrFirm1(cmbFirm1.SelectedIndex)) And cmbFirm.Enabled Then
            Ds_replace1.Tables("tblSprShop").Clear()
            If TypeOfVersion = "0" Then
                ' Narrows tblSprShop to the one row with this firm and shop code. The shared table
                ' may hold target-side shops at this point.
                SetSelectCommand(sdaShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm =?  and fldKodShop=? order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), arrShop(cmbShop.SelectedIndex).Trim)
                sdaShop.Fill(Ds_replace1, "tblSprShop")
            End If

            If TypeOfVersion = "1" Then
                SetSelectCommand(sdaSQLShop.SelectCommand, "SELECT * FROM tblSprShop WHERE fldKodFirm =@p0  and fldKodShop=@p1 order by fldName", Trim(arrFirm(cmbFirm.SelectedIndex)), arrShop(cmbShop.SelectedIndex).Trim)
                sdaSQLShop.Fill(Ds_replace1, "tblSprShop")
            End If

            If Ds_replace1.Tables("tblSprShop").Rows.Count > 0 Then
                dr = Ds_replace1.Tables("tblSprShop").Rows(0)
                ' Only devices under both the old firm and this shop are moved to the new firm.
                tblCommand("update tblDevice set fldKodFirm='" & EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex)) & "' WHERE fldKodFirm ='" & EscapeQuotes(Trim(arrFirm(cmbFirm.SelectedIndex))) & "'  and fldKodShop='" & EscapeQuotes(arrShop(cmbShop.SelectedIndex).Trim) & "' ")

                dr("fldKodFirm") = arrFirm1(cmbFirm1.SelectedIndex)

                If TypeOfVersion = "0" Then
                    update_table(Ds_replace1, sdaShop, "tblSprShop", "fldKodShop", dr, True, 1)
                End If
                If TypeOfVersion = "1" Then
                    update_table(Ds_replace1, sdaSQLShop, "tblSprShop", "fldKodShop", dr, 1)
                End If


                ' Child tables are matched by shop code alone, so every site, place and person of
                ' this shop takes the new firm.
                tblCommand("update tblSite set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex).Trim) + "' where fldKodShop='" + EscapeQuotes(dr("fldKodShop")) + "' ")
                tblCommand("update tblSprPlace set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex).Trim) + "' where fldKodShop='" + EscapeQuotes(dr("fldKodShop")) + "' ")
                tblCommand("update tblSprPeople set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex).Trim) + "' where fldKodShop='" + EscapeQuotes(dr("fldKodShop")) + "' ")
            End If

            ' Closes once the outer test passes, even if the shop row was not found and nothing
            ' was changed.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected site under the target firm and shop. The target site combo is not used.
    ''' It runs when either the firm or the shop differs and the source firm and shop combos are
    ''' enabled.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click

        If (cmbFirm.Items.Count > 0) And (cmbShop.Items.Count > 0) And (cmbSite.Items.Count > 0) And (cmbShop1.SelectedIndex >= 0) Then
            If ((arrFirm(cmbFirm.SelectedIndex) <> arrFirm1(cmbFirm1.SelectedIndex)) Or (arrShop(cmbShop.SelectedIndex) <> arrShop1(cmbShop1.SelectedIndex))) And (cmbFirm.Enabled And cmbShop.Enabled) Then

                ' Re-queries by firm, shop and site code, so Rows(0) is the chosen site even if
                ' the target cascade last filled tblSite.
                Ds_replace1.Tables("tblSite").Clear()
                If TypeOfVersion = "0" Then
                    SetSelectCommand(sdaSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=? AND fldKodShop=?  and fldKodSite=? order by fldNameSite", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), arrSite(cmbSite.SelectedIndex).Trim)
                    sdaSite.Fill(Ds_replace1, "tblSite")
                End If


                If TypeOfVersion = "1" Then
                    SetSelectCommand(sdaSQLSite.SelectCommand, "SELECT * FROM tblSite WHERE fldKodFirm=@p0 AND fldKodShop=@p1  and fldKodSite=@p2 order by fldNameSite", Trim(arrFirm(cmbFirm.SelectedIndex)), Trim(arrShop(cmbShop.SelectedIndex)), arrSite(cmbSite.SelectedIndex).Trim)
                    sdaSQLSite.Fill(Ds_replace1, "tblSite")
                End If

                If Ds_replace1.Tables("tblSite").Rows.Count > 0 Then
                    dr = Ds_replace1.Tables("tblSite").Rows(0)
                    ' Only devices under the old firm, shop and this site take the target firm and
                    ' shop.
                    tblCommand("update tblDevice set fldKodFirm='" & EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex)) & "', fldKodShop='" & EscapeQuotes(arrShop1(cmbShop1.SelectedIndex)) & "'  WHERE fldKodFirm ='" & EscapeQuotes(Trim(arrFirm(cmbFirm.SelectedIndex))) & "'  and fldKodShop='" & EscapeQuotes(arrShop(cmbShop.SelectedIndex).Trim) & "'  and fldKodSite='" & EscapeQuotes(dr("fldKodSite")) & "' ")

                    ' The site row gets the target firm and shop. update_table then receives it
                    ' keyed by fldKodSite.
                    dr("fldKodFirm") = arrFirm1(cmbFirm1.SelectedIndex)
                    dr("fldKodShop") = arrShop1(cmbShop1.SelectedIndex)

                    If TypeOfVersion = "0" Then
                        update_table(Ds_replace1, sdaSite, "tblSite", "fldKodSite", dr, True, 1)
                    End If
                    If TypeOfVersion = "1" Then
                        update_table(Ds_replace1, sdaSQLSite, "tblSite", "fldKodSite", dr, 1)
                    End If

                    ' Places and people are matched by site code alone and take the target firm
                    ' and shop.
                    tblCommand("update tblSprPlace set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex).Trim) + "' , fldKodShop='" + EscapeQuotes(arrShop1(cmbShop1.SelectedIndex).Trim) + "'  where fldKodSite='" + EscapeQuotes(dr("fldKodSite")) + "' ")
                    tblCommand("update tblSprPeople set fldKodFirm='" + EscapeQuotes(arrFirm1(cmbFirm1.SelectedIndex).Trim) + "' , fldKodShop='" + EscapeQuotes(arrShop1(cmbShop1.SelectedIndex).Trim) + "'  where fldKodSite='" + EscapeQuotes(dr("fldKodSite")) + "' ")
                End If
                ' Closes whenever the code test passed, whether or not a site row was found.
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' OleDb binds parameters by position, so every parameter is named "?". The values must come in
    ''' the same order as the ? marks in sql. Old parameters are cleared first because the same
    ''' command is reused for every query. A Nothing value is bound as an empty string.
    ''' </summary>
    Private Sub SetSelectCommand(ByVal cmd As OleDbCommand, ByVal sql As String, ByVal ParamArray values() As String)
        cmd.Parameters.Clear()
        cmd.CommandText = sql
        For Each value As String In values
            cmd.Parameters.AddWithValue("?", If(value, String.Empty))
        Next
    End Sub

    Private Sub SetSelectCommand(ByVal cmd As SqlCommand, ByVal sql As String, ByVal ParamArray values() As String)
        cmd.Parameters.Clear()
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), String.Empty))
        Next
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a '…' SQL literal by doubling each single quote, so O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing and DBNull into an empty string.
    ''' </summary>
    Private Function EscapeQuotes(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Passes instr_fileStart to show_html.
        show_html(instr_fileStart)
    End Sub
End Class
