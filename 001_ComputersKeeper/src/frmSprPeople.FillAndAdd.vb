' Maintains an employee list through a cascade of selections: company, then a tblSprShop entry,
' then a tblSite entry, then the employees at that site. Setup loads companies and domains either
' through the form's existing adapters (TypeOfVersion "0") or through SqlDataAdapters built at run
' time (TypeOfVersion "1"). Selecting index 0 in each combo raises the next combo's handler, so
' one change refills every level below it. Each handler first saves pending edits of the bound
' employee through updatePeople, then clears the dependent tables. arrFirm, arrShop and arrSite
' hold the key values at the same indexes as the combo items.
Option Strict Off
Option Explicit On
Imports System.Drawing
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSprPeople
	Inherits parent
	
	Private Sub init_comp()
		' fff holds the Access result for tblSprPeople; besides the button visibility set here, it
		' decides whether btnAdd and updatePeople write rows back to the database.
		fff = Access("tblSprPeople")
		btnAdd.Visible = fff
		btnDel.Visible = fff
		btnPlace.Visible = fff
		btnNone.Visible = fff
		txtFio.Text = EmptyString
		txtTn.Text = EmptyString
		txtNetName.Text = EmptyString
		txtAdr.Text = EmptyString
		txtDol.Text = EmptyString
		txtPhone.Text = EmptyString
		txtNote.Text = EmptyString
		AddHandler txtFio.Leave, AddressOf RefrTxt
		AddHandler txtTn.Leave, AddressOf RefrTxt
		AddHandler txtNetName.Leave, AddressOf RefrTxt
		AddHandler txtAdr.Leave, AddressOf RefrTxt
		AddHandler txtDol.Leave, AddressOf RefrTxt
		AddHandler txtPhone.Leave, AddressOf RefrTxt
		AddHandler txtNote.Leave, AddressOf RefrTxt
		' Only Lang "2" replaces captions and message strings here; sx becomes the placeholder
		' text for new rows and s1 the list column header.
		If Lang = "2" Then
			sx = "?"
			s1 = "Employees"
			s2 = "Mistake ..."
			s3 = "Company is not determined."
			s4 = "Number of the employees is exceeded"
			s5 = "Number of the employees for the given version = "
			s6 = "The removal is impossible ..."
			s7 = "The record is not found."
			s8 = "The wares are given to the employee, delete at first them."
			s9 = "The employee has devices, delete at first them."
			s10 = "Attention ..."
			s11 = "The record will be deleted. Are you sure?"
			Me.Text = "List of the employees of company"
			GroupBox1.Text = "Detail"
			Label1.Text = "Name"
			Label3.Text = "Number"
			Label4.Text = "Address"
			Label9.Text = "Post"
			Label7.Text = "Phone"
			Label8.Text = "The data on a workplace"
			Label6.Text = "Note"
			Label2.Text = "Name in a network"
			Label11.Text = "Company"
			Label12.Text = "Division"
			Label13.Text = "Subdivision"
			ToolTip1.SetToolTip(btnAdd, "Add record")
			ToolTip1.SetToolTip(btnDel, "Delete record")
			ToolTip1.SetToolTip(btnPlace, "To choose a workplace")
			ToolTip1.SetToolTip(btnNone, "The employee does not have workplace")
		End If
		odc.ConnectionString = S_Con
		' Version "0" fills the firm and domain tables through the preconfigured adapters.
		If TypeOfVersion = "0" Then
			sdaSprFirm.Fill(Ds_People1)
			sdaSprDomain.Fill(Ds_People1)
		End If
		' Version "1" reuses the firm, domain and test adapters' SELECT text on a SqlConnection;
		' each SqlCommandBuilder lets its adapter generate insert, update and delete commands; the
		' shop, site and people queries are rewritten with filters in the combo handlers before
		' use.
		If TypeOfVersion = "1" Then
			odc1 = New SqlConnection(S_Con1)
			sdaSQL = New SqlDataAdapter(sdaSprFirm.SelectCommand.CommandText, odc1)
			cb1 = New SqlCommandBuilder(sdaSQL)
			sdaSQL.Fill(Ds_People1, "tblSprFirm")
			sdaSQLDomain = New SqlDataAdapter(sdaSprDomain.SelectCommand.CommandText, odc1)
			cb2 = New SqlCommandBuilder(sdaSQLDomain)
			sdaSQLDomain.Fill(Ds_People1, "tblDomain")
			sdaSQlShop = New SqlDataAdapter("SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, fldPhone FROM tblSprShop ORDER BY fldName", odc1)
			cb3 = New SqlCommandBuilder(sdaSQlShop)
			sdaSQLSite = New SqlDataAdapter("SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, fldPhone FROM tblSprShop ORDER BY fldName", odc1)
			cb4 = New SqlCommandBuilder(sdaSQLSite)
			sdaSQLPeople = New SqlDataAdapter("SELECT fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn FROM tblSprPeople ORDER BY fldFio", odc1)
			cb5 = New SqlCommandBuilder(sdaSQLPeople)
			sdaSQLTest = New SqlDataAdapter(sdaTest.SelectCommand.CommandText, odc1)
			cb6 = New SqlCommandBuilder(sdaSQLTest)
			sdaSQlSelectPeople = New SqlDataAdapter("SELECT fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn FROM tblSprPeople ", odc1)
			cb7 = New SqlCommandBuilder(sdaSQlSelectPeople)
			sdaSQLSelectPlace = New SqlDataAdapter("SELECT fldAdr, fldHar, fldIconPlace, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldName, fldNetName, fldNote, fldOperator FROM tblSprPlace ", odc1)
			cb8 = New SqlCommandBuilder(sdaSQLSelectPlace)
		End If
		Dim i As Integer
		' arrDomain(i) is the key of cmbDomain item i; with no domains the combo stays disabled.
		If Ds_People1.tblDomain.Count > 0 Then
			For i = 0 To Ds_People1.tblDomain.Count - 1
				cmbDomain.Items.Add(Ds_People1.tblDomain(i).fldName)
				arrDomain(i) = Ds_People1.tblDomain(i).fldKodDomain
			Next i
		Else
			cmbDomain.Enabled = False
		End If
		lsv1.View = View.Details
		' One column, 1.5 times the list width, carries the whole comma-joined text of each
		' employee.
		lsv1.Columns.Add(s1, CInt(lsv1.Width * 1.5), HorizontalAlignment.Center)
		If Ds_People1.tblSprFirm.Count > 0 Then
			For i = 0 To Ds_People1.tblSprFirm.Count - 1
				arrFirm(i) = Ds_People1.tblSprFirm(i).fldKodFirm
				cmbFirm.Items.Add(Ds_People1.tblSprFirm(i).fldName)
			Next i
		Else
			' Without any company nothing below can be filled, so a warning is shown and the form
			' is closed.
			MsgBox(s3, MsgBoxStyle.Exclamation, s2)
			Me.Close()
		End If
		If cmbFirm.Items.Count > 0 Then
			' Setting index 0 raises cmbFirm_SelectedValueChanged and starts the cascade down to
			' the employee list.
			cmbFirm.SelectedIndex = 0
		End If
		lsv1.SmallImageList = il
		' Employee items use image index 0, which is this pct1 image.
		il.Images.Add(pct1.Image)
		enable_select = False
		' Edit fields stay disabled until an employee list with entries is loaded.
		controltxt(False)
	End Sub
	Private Sub control(ByVal l As Boolean)
		controltxt(l)
		controlbtn(l)
	End Sub
	Private Sub controltxt(ByVal l As Boolean)
		txtFio.Enabled = l
		txtNetName.Enabled = l
		txtDol.Enabled = l
		txtTn.Enabled = l
		txtPhone.Enabled = l
		txtAdr.Enabled = l
		txtNote.Enabled = l
		cmbDomain.Enabled = l
		btnPlace.Enabled = l
		btnNone.Enabled = l
		' Disabling also clears the workplace text so no stale value remains on screen.
		If l = False Then txtPlace.Text = ""
	End Sub
	Private Sub controlbtn(ByVal l As Boolean)
		lsv1.Enabled = l
		btnAdd.Enabled = l
		' When both bool_reg and L1 are False, btnAdd stays disabled even if l is True.
		If Not bool_reg And Not L1 Then btnAdd.Enabled = False
		btnDel.Enabled = l
	End Sub
	Private Sub cmbFirm_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFirm.SelectedValueChanged
		' Pending edits of the bound employee are saved before Ds_selectPeople11 is cleared below;
		' otherwise they would be lost.
		If Ds_selectPeople11.tblSprPeople.Count > 0 Then updatePeople()
		cmbShop.Items.Clear()
		cmbShop.Text = ""
		Ds_People1.tblSprShop.Clear()
		Ds_selectPeople11.Clear()
		If TypeOfVersion = "0" Then
			' Shops are filtered by the trimmed key of the selected company.
			sdaSprShop.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
			sdaSprShop.Fill(Ds_People1)
		End If
		If TypeOfVersion = "1" Then
			sdaSQlShop.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIcoShop, fldKodFirm, fldKodShop, fldName, fldNote, fldOperator, fldPhone FROM tblSprShop WHERE fldKodFirm=@fldKodFirm ORDER BY fldName"
			' Parameters are cleared first so repeated selections do not add a second @fldKodFirm.
			sdaSQlShop.SelectCommand.Parameters.Clear()
			sdaSQlShop.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
			sdaSQlShop.Fill(Ds_People1, "tblSprShop")
		End If
		' arrShop(i) lines up with cmbShop item i; selecting index 0 raises the site handler. With
		' no shops, the site combo, the list and editing are shut off.
		If Ds_People1.tblSprShop.Count > 0 Then
			Dim i As Integer
			For i = 0 To Ds_People1.tblSprShop.Count - 1
				arrShop(i) = Ds_People1.tblSprShop(i).fldKodShop
				cmbShop.Items.Add(Ds_People1.tblSprShop(i).fldName)
			Next i
			cmbShop.Enabled = True
			cmbShop.SelectedIndex = 0

		Else
			control(False)
			cmbShop.Enabled = False
			cmbSite.Enabled = False
			cmbSite.Text = ""
			lsv1.Items.Clear()
		End If
	End Sub
	Private Sub cmbShop_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShop.SelectedValueChanged
		If Ds_selectPeople11.tblSprPeople.Count > 0 Then updatePeople()
		cmbSite.Items.Clear()
		cmbSite.Text = ""
		Ds_People1.tblSite.Clear()
		Ds_selectPeople11.Clear()
		If TypeOfVersion = "0" Then
			' Sites are filtered by both the company key and the shop key.
			sdaSprSite.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
			sdaSprSite.SelectCommand.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
			sdaSprSite.Fill(Ds_People1)
		End If
		If TypeOfVersion = "1" Then
			' Replaces the tblSprShop query given at setup with a tblSite query filtered by
			' company and shop.
			sdaSQLSite.SelectCommand.CommandText = "SELECT fldAdr, fldEmail, fldIconSite, fldKodBoss, fldKodFirm, fldKodShop, fldKodSite, fldNameSite, fldNote, fldOperator, fldPhone FROM tblSite WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop ORDER BY fldNameSite"
			sdaSQLSite.SelectCommand.Parameters.Clear()
			sdaSQLSite.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
			sdaSQLSite.SelectCommand.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
			sdaSQLSite.Fill(Ds_People1, "tblSite")
		End If
		Dim i As Integer
		If Ds_People1.tblSite.Count > 0 Then
			For i = 0 To Ds_People1.tblSite.Count - 1
				arrSite(i) = Ds_People1.tblSite(i).fldKodSite
				cmbSite.Items.Add(Ds_People1.tblSite(i).fldNameSite)
			Next i
			cmbSite.Enabled = True
			cmbSite.SelectedIndex = 0
			' Buttons and the list become usable only once the shop has at least one site.
			controlbtn(True)
		Else
			control(False)
			cmbSite.Enabled = False
			lsv1.Items.Clear()
		End If
	End Sub
	Private Sub cmbSite_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSite.SelectedValueChanged
		' Same save-before-clear step as the upper combos, since the employee list is rebuilt.
		If Ds_selectPeople11.tblSprPeople.Count > 0 Then updatePeople()
		lsv1.Items.Clear()
		Ds_People1.tblSprPeople.Clear()
		Ds_selectPeople11.Clear()
		If TypeOfVersion = "0" Then
			sdaSprPeople.SelectCommand.Parameters("fldKodFirm").Value = Trim(arrFirm(cmbFirm.SelectedIndex))
			sdaSprPeople.SelectCommand.Parameters("fldKodShop").Value = Trim(arrShop(cmbShop.SelectedIndex))
			sdaSprPeople.SelectCommand.Parameters("fldKodSite").Value = Trim(arrSite(cmbSite.SelectedIndex))
			sdaSprPeople.Fill(Ds_People1)
		End If
		Dim i As Integer
		Dim lvi As ListViewItem
		Dim sPhone, sAdr, sDol As String
		Dim s As String
		If TypeOfVersion = "1" Then
			sdaSQLPeople.SelectCommand.CommandText = "SELECT fldAdr, fldDol, fldFio, fldIco, fldKodDomain, fldKodFirm, fldKodPeople, fldKodPlace, fldKodShop, fldKodSite, fldNetName, fldNote, fldOperator, fldPhone, fldTn FROM tblSprPeople WHERE fldKodFirm=@fldKodFirm AND fldKodShop=@fldKodShop AND fldKodSite=@fldKodSite ORDER BY fldFio"
			sdaSQLPeople.SelectCommand.Parameters.Clear()
			sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodFirm", Trim(arrFirm(cmbFirm.SelectedIndex)))
			sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodShop", Trim(arrShop(cmbShop.SelectedIndex)))
			sdaSQLPeople.SelectCommand.Parameters.AddWithValue("@fldKodSite", Trim(arrSite(cmbSite.SelectedIndex)))
			sdaSQLPeople.Fill(Ds_People1, "tblSprPeople")
		End If
		' Each line is the name followed by post, address and phone, skipping empty parts: name
		' "Smith", post "", address "Room 5", phone "123" gives "Smith, Room 5, 123". The Tag
		' keeps fldKodPeople so a list item can be matched to its row.
		For i = 0 To Ds_People1.tblSprPeople.Count - 1
			s = Trim(Ds_People1.tblSprPeople(i).fldFio)
			sDol = Trim(Ds_People1.tblSprPeople(i).fldDol)
			sAdr = Trim(Ds_People1.tblSprPeople(i).fldAdr)
			sPhone = Trim(Ds_People1.tblSprPeople(i).fldPhone)
			s += IIf(Len(sDol) > 0, ", " & sDol, "")
			s += IIf(Len(sAdr) > 0, ", " & sAdr, "")
			s += IIf(Len(sPhone) > 0, ", " & sPhone, "")
			lvi = New ListViewItem(s, 0)
			lvi.Tag = Ds_People1.tblSprPeople(i).fldKodPeople
			lsv1.Items.Add(lvi)
		Next i
		If Ds_People1.tblSprPeople.Count > 0 Then
			' The first employee is selected and the edit fields are enabled; an empty list leaves
			' them disabled.
			lsv1.Items(0).Selected = True
			controltxt(True)
		Else
			controltxt(False)
		End If
	End Sub
	Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		' A new employee needs a selected company, shop and site, so nothing happens while no site
		' exists.
		If cmbSite.Items.Count > 0 Then
			If Ds_selectPeople11.tblSprPeople.Count > 0 Then updatePeople()
			Ds_selectPeople11.Clear()
			Dim r As DataRow
			r = Ds_selectPeople11.Tables("tblSprPeople").NewRow
			' The key column is passed to add_tmp first; lvi.Tag later reads fldKodPeople from
			' this row.
			add_tmp(r, "fldKodPeople")
			r("fldKodFirm") = Trim(arrFirm(cmbFirm.SelectedIndex))
			r("fldKodShop") = Trim(arrShop(cmbShop.SelectedIndex))
			r("fldKodSite") = Trim(arrSite(cmbSite.SelectedIndex))
			' The literal "xxx" goes into fldKodPlace, and into fldKodDomain when no domain is
			' loaded; the text fields get the sx placeholder.
			r("fldKodPlace") = "xxx"
			r("fldFio") = sx
			r("fldTn") = "?"
			r("fldAdr") = sx
			r("fldNetName") = sx
			r("fldPhone") = sx
			' The first loaded domain becomes the default domain of the new employee.
			If Ds_People1.tblDomain.Count > 0 AndAlso Ds_People1.tblDomain(0) IsNot Nothing Then
				r("fldKodDomain") = Ds_People1.tblDomain(0).fldKodDomain
			Else
				r("fldKodDomain") = "xxx"
			End If
			r("fldOperator") = user_fio
			r("fldNote") = sx
			r("fldDol") = sx
			Dim lvi As ListViewItem
			add_Row(Ds_selectPeople11, r, "tblSprPeople", "fldKodPeople")
			' Commits the binding edit so the added row is no longer pending.
			Me.BindingContext(Ds_selectPeople11, "tblSprPeople").EndCurrentEdit()
			' The row is written immediately only with access rights and version "0"; version "1"
			' performs no write here.
			If fff Then
				If TypeOfVersion = "0" Then update_table(Ds_selectPeople11, sdaSelectPeople, "tblSprPeople", "fldKodPeople", r)
			End If
			' The new item shows the placeholder and uses the last image in il, which is index 0
			' while il holds one image.
			lvi = New ListViewItem(sx, il.Images.Count - 1)
			lvi.Tag = r("fldKodPeople")
			lsv1.Items.Add(lvi)
			lvi.Selected = True
			controltxt(True)
			' Scrolls to the new item and focuses the list so it can be edited at once.
			lsv1.EnsureVisible(lvi.Index)
			lsv1.Select()
		End If
	End Sub
	''' <summary>
	''' Commits the current binding edit, then writes tblSprPeople through sdaSelectPeople under the
	''' same fff and version "0" conditions as btnAdd.
	''' </summary>
	Private Sub updatePeople()
		Me.BindingContext(Ds_selectPeople11, "tblSprPeople").EndCurrentEdit()
		If fff Then
			If TypeOfVersion = "0" Then update_table(Ds_selectPeople11, sdaSelectPeople, "tblSprPeople", "fldKodPeople")
		End If
	End Sub
End Class
