' Builds a filter form at run time from the rows of the shared dialog table, with one row of
' controls per field, and turns what the user enters into a parameterised SELECT. init_comp copies
' the shared query parts and dialog rows. It then places a selection box, two labels and a value
' control for each row, choosing a pick list, check-box tree, text box, date range, number range
' or yes/no box from the field's type marker in Arr_TableInfo. Every control's Tag carries the
' table and field indexes, so btnNext_Click can walk Controls, write the entries back into
' Arr_Dialog1 through fill_Dialog, and then call later. later builds the WHERE clause with OleDb
' or SqlClient parameters according to TypeOfVersion and records each filter's display text in
' Arr_Z2. It then passes the rows to Export_At_Excel or opens frmShowSele.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Public Class frmSeleDialog
    Public lSize As Integer = 30
    ''' <summary>
    ''' Query parts copied from the shared P-prefixed values; later joins them as SELECT SQFields
    ''' FROM SQFrom, then the filters, then GROUP BY SQGroup and ORDER BY SQOrder, and ANDs SQInner
    ''' after the filters.
    ''' </summary>
    Private SQInner, SQFields, SQOrder, SQGroup, SQFrom As String
    ''' <summary>
    ''' Each row is one filter: column 0 the table index, 1 the field index, 2 the selection marker,
    ''' 3 the first value (at first the widget kind), 4 the second bound. Arr_Dialog1 is the working
    ''' copy that gets overwritten. Arr_Dialog2 stays as loaded so each press of Next can start
    ''' again from it. Unfilled elements hold Nothing, which VB's = treats as equal to "", so the Do
    ''' Until loops stop at the first unfilled row.
    ''' </summary>
    Dim Arr_Dialog1(300, 4), Arr_Dialog2(300, 4) As String
    ''' <summary>
    ''' Header rows (column 0 table index, column 1 field index) whose values later reads from the
    ''' first result row when exporting.
    ''' </summary>
    Dim Arr_Zag1(300, 4) As String
    Private CountInner As Integer
    Dim kodM As Integer
    ''' <summary>
    ''' Upper row bound of Arr_Z2 handed to the export; the same number is also the pixel width of
    ''' the combo, text and tree controls.
    ''' </summary>
    Private Const m_Arr_z1 As Integer = 300
    ''' <summary>
    ''' Nothing in this class writes Arr_Z1, so later clones it as an empty template. Arr_Z2 rows
    ''' hold a placeholder name in column 0, built as &amp;D_table_field with 1 or 2 appended for
    ''' range bounds, and its display text in column 2.
    ''' </summary>
    Private Arr_Z1(300, 2), Arr_Z2(300, 2) As String

    ''' <summary>
    ''' init_comp has to run after InitializeComponent because it reads the images of p2 and p3 and
    ''' moves btnNext, all of which the designer creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        init_comp()
    End Sub

    ''' <summary>
    ''' Free-text filter box. ttt requests an exact match and ppp a starts-with match; btnNext_Click
    ''' reads both when it shapes the LIKE pattern.
    ''' </summary>
    Public Class TextBoxText
        Inherits System.Windows.Forms.TextBox
        Public ttt, ppp As Boolean
        Sub New()
            MaxLength = 250
            ttt = False : ppp = False
        End Sub
        Sub set_tp(ByVal t As Boolean, ByVal p As Boolean)
            ttt = t : ppp = p
        End Sub
    End Class
    ''' <summary>
    ''' Short-format date picker; tbx_tbn_label adds its 100-pixel width when it places the second
    ''' picker.
    ''' </summary>
    Public Class TextBoxDate
        Inherits System.Windows.Forms.DateTimePicker
        Sub New()
            Size = New System.Drawing.Size(100, 20)
            Format = DateTimePickerFormat.Short
        End Sub
    End Class
    ''' <summary>
    ''' Wraps one TextBoxDate placed at x, y and adds it to the form straight away; show adds the
    ''' same picker again.
    ''' </summary>
    Public Class tbx_tbn
        Public tbx1 As TextBoxDate
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form) 'Конструктор
            tbx1 = New TextBoxDate
            tbx1.Location = New Point(x, y)
            f.Controls.Add(tbx1)
        End Sub
        Public Sub show(ByRef f As System.Windows.Forms.Form)
            f.Controls.Add(tbx1)
        End Sub
    End Class
    ''' <summary>
    ''' Date-range row: a selection box, two labels, a lower-bound picker with its own check box, an
    ''' upper-bound picker, and a button that fills both pickers from frmPeriod.
    ''' </summary>
    Public Class tbx_tbn_label
        Public tbx_tbn1, tbx_tbn2 As tbx_tbn
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public cSele As System.Windows.Forms.CheckBox
        Public bt As System.Windows.Forms.Button
        Public ff As System.Windows.Forms.Form
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            ff = f
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            ' btnNext_Click parses these tags: s-KT-KF marks a selection box, and 1-KT-KF and
            ' 2-KT-KF mark the lower and upper bounds. For KT 3 and KF 5 the first tag is s-3-5.
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString
            cSele.Checked = True
            f.Controls.Add(cSele)
            lbl = New System.Windows.Forms.Label
            ' s must contain a hyphen. The text before the first hyphen goes to lbl, and the rest
            ' goes to lbl1 one line (14 pixels) lower. For "Cat: Name - Note", lbl shows "Cat:
            ' Name" and lbl1 shows "Note".
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)

            ' The lower picker starts at x + 20 + 200 + 10, past the selection box, the label and
            ' a 10-pixel gap.
            tbx_tbn1 = New tbx_tbn(x + cSele.Size.Width + lbl.Size.Width + 10, y, f)
            ' The check box lets the user switch the lower bound off; btnNext_Click then sends
            ' d_Def instead of the picker's date.
            tbx_tbn1.tbx1.ShowCheckBox = True
            tbx_tbn1.tbx1.Checked = True
            tbx_tbn1.tbx1.Tag = "1-" & KT.ToString & "-" & KF.ToString
            ' The upper picker starts 30 pixels after the 100-pixel lower picker.
            tbx_tbn2 = New tbx_tbn(tbx_tbn1.tbx1.Location.X + tbx_tbn1.tbx1.Size.Width + 30, y, f)
            tbx_tbn2.tbx1.Tag = "2-" & KT.ToString & "-" & KF.ToString
            bt = New System.Windows.Forms.Button
            bt.Size = New System.Drawing.Size(20, 20)
            bt.Location = New Point(tbx_tbn2.tbx1.Location.X + tbx_tbn2.tbx1.Size.Width + 20, y)
            f.Controls.Add(bt)
            AddHandler bt.Click, AddressOf btClick
            set_perN(tbx_tbn1.tbx1, tbx_tbn2.tbx1)
        End Sub
        ''' <summary>
        ''' Clears the shared EnablePeriod flag and shows frmPeriod modally over the owning form.
        ''' Only if the flag is True afterwards does it copy d_x1Per and d_x2Per into the two
        ''' pickers and re-tick the lower one. It clears the flag again so the next call starts from
        ''' False.
        ''' </summary>
        Public Sub btClick(ByVal sender As Object, ByVal e As System.EventArgs)
            EnablePeriod = False
            Dim frm As New frmPeriod
            frm.ShowDialog(ff)
            frm.Dispose()
            If EnablePeriod = True Then
                tbx_tbn1.tbx1.Value = d_x1Per : tbx_tbn1.tbx1.Checked = True
                tbx_tbn2.tbx1.Value = d_x2Per
            End If
            EnablePeriod = False
        End Sub
    End Class
    ''' <summary>
    ''' Right-aligned number box that adds itself to the form. Text = 0 is converted implicitly and
    ''' shows "0", which is the value sent if the user types nothing.
    ''' </summary>
    Public Class TextBoxInt
        Inherits System.Windows.Forms.TextBox
        Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form)
            Size = New System.Drawing.Size(80, 25)
            Location = New Point(x, y)
            MaxLength = 15
            Text = 0
            TextAlign = HorizontalAlignment.Right
            f.Controls.Add(Me)
        End Sub
        Public Sub tbx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
            test_int(Me)
        End Sub
    End Class
    ''' <summary>
    ''' Number-range row: two TextBoxInt bounds tagged 1-KT-KF and 2-KT-KF, which btnNext_Click
    ''' stores in columns 3 and 4.
    ''' </summary>
    Public Class label_int
        Public tt As TextBoxInt
        Public tt1 As TextBoxInt
        Public cSele As System.Windows.Forms.CheckBox
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            cSele.Checked = True
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString
            f.Controls.Add(cSele)
            lbl = New System.Windows.Forms.Label
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)

            tt = New TextBoxInt(x + cSele.Size.Width + lbl.Size.Width + 10, y, f)
            tt.Tag = "1-" & KT.ToString & "-" & KF.ToString
            ' The upper box starts 34 pixels after the 80-pixel lower box.
            tt1 = New TextBoxInt(tt.Location.X + tt.Size.Width + 34, y, f)
            tt1.Tag = "2-" & KT.ToString & "-" & KF.ToString
        End Sub
    End Class
    ''' <summary>
    ''' Yes/no row. The value box is tagged p-KT-KF and starts unticked, so a row the user leaves
    ''' untouched filters on the false value.
    ''' </summary>
    Public Class label_Check
        Public check As System.Windows.Forms.CheckBox
        Public cSele As System.Windows.Forms.CheckBox
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            cSele.Checked = True
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString

            f.Controls.Add(cSele)
            lbl = New System.Windows.Forms.Label
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)
            check = New System.Windows.Forms.CheckBox
            check.Text = ""
            check.Size = New System.Drawing.Size(20, 20)
            check.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10, y)
            check.Tag = "p-" & KT.ToString & "-" & KF.ToString
            f.Controls.Add(check)
        End Sub
    End Class
    ''' <summary>
    ''' Pick-list row whose values are read from the database while the row is built, plus a button
    ''' that passes the combo to cmbSeek.
    ''' </summary>
    Public Class label_cmb
        Public cmb As System.Windows.Forms.ComboBox
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public cSele As System.Windows.Forms.CheckBox
        Public bt As System.Windows.Forms.Button
        Public ff As System.Windows.Forms.Form

        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            ff = f
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            cSele.Checked = True
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString
            f.Controls.Add(cSele)

            lbl = New System.Windows.Forms.Label
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)

            cmb = New System.Windows.Forms.ComboBox
            cmb.Text = ""
            ' The combo is m_Arr_z1 (300) pixels wide, and the button is placed right after it.
            cmb.Size = New System.Drawing.Size(m_Arr_z1, 20)
            cmb.DropDownStyle = ComboBoxStyle.DropDownList
            cmb.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10, y)
            cmb.MaxDropDownItems = 30
            ' The tag is KT-KF with no prefix; btnNext_Click recognises combos by their type, not
            ' by their tag.
            cmb.Tag = KT.ToString & "-" & KF.ToString

            Dim ds As New DataSet, s_q As String
            ' For any field other than 1, the query groups by the field and returns one row per
            ' distinct value. Max of field 1 is an aggregate, which keeps the statement valid
            ' under GROUP BY; its column is not read below. Field 1 lists every row as it is. With
            ' table T, field 1 Id and KF naming Name: Select Max(T.Id) As T_Id, T.Name AS T_Name
            ' From T Group By T.Name.
            If KF <> 1 Then
                s_q = "Select Max(" & Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, 1) & ") As " & Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, 1) & ", " & _
                Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, KF) & " AS " & _
Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF) & " From " & _
Arr_TableInfo(KT, 0) & " Group By " & Arr_TableInfo(KT, 0) & _
"." & Arr_TableInfo(KT, KF)
            Else
                s_q = "Select " & Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, KF) & " AS " & _
Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF) & " From " & _
Arr_TableInfo(KT, 0)
            End If
            ' TypeOfVersion must be "0" (OleDb with S_Con) or "1" (SqlClient with S_Con1); with
            ' any other value ds gets no table for the loop below. Fill opens and closes the
            ' connection by itself.
            If TypeOfVersion = "0" Then
                Dim MyConnection As OleDbConnection
                MyConnection = New OleDbConnection(S_Con)
                Dim myOleDbDataAdapter As New OleDbDataAdapter(s_q, MyConnection)
                Dim myOleDbCommandBuilder As OleDbCommandBuilder
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Fill(ds, "Table") 'Перезаполняем ds
            End If

            If TypeOfVersion = "1" Then
                Dim MyConnection1 As SqlConnection
                MyConnection1 = New SqlConnection(S_Con1)
                Dim myOleDbDataAdapter1 As New SqlDataAdapter(s_q, MyConnection1)
                Dim myOleDbCommandBuilder1 As SqlCommandBuilder
                myOleDbCommandBuilder1 = New SqlCommandBuilder(myOleDbDataAdapter1)
                myOleDbDataAdapter1.Fill(ds, "Table") 'Перезаполняем ds
            End If

            Dim ib As Integer
            For ib = 0 To ds.Tables(0).Rows.Count - 1
                ' The column is read by the alias table_field built in the query above. The two
                ' spellings must stay the same. Rows holding NULL, grouped into one, get no entry.
                If Not IsDBNull(ds.Tables(0).Rows(ib).Item(Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF))) Then cmb.Items.Add(ds.Tables(0).Rows(ib).Item(Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF)))
            Next
            ' Preselecting the first value keeps SelectedItem from being Nothing when values
            ' exist. An empty list leaves it Nothing, which AddWhereParam turns into an empty
            ' string.
            If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
            f.Controls.Add(cmb)


            bt = New System.Windows.Forms.Button
            bt.Size = New System.Drawing.Size(20, 20)
            bt.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10 + cmb.Size.Width, y)
            f.Controls.Add(bt)
            AddHandler bt.Click, AddressOf bt_Click
        End Sub
        Public Sub bt_Click(ByVal sender As Object, ByVal e As System.EventArgs)
            cmbSeek(cmb)
        End Sub
    End Class
    ''' <summary>
    ''' Free-text row: a TextBoxText plus two option boxes whose ticks are copied into its ttt and
    ''' ppp flags.
    ''' </summary>
    Public Class label_text
        Public cmb As TextBoxText
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public cSele As System.Windows.Forms.CheckBox
        Public cToch As System.Windows.Forms.CheckBox
        Public cPerv As System.Windows.Forms.CheckBox
        Public ff As System.Windows.Forms.Form
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            ff = f
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            cSele.Checked = True
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString
            f.Controls.Add(cSele)

            lbl = New System.Windows.Forms.Label
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)

            cmb = New TextBoxText
            cmb.Text = EmptyString
            cmb.Size = New System.Drawing.Size(m_Arr_z1, 20)
            cmb.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10, y)
            cmb.Tag = KT.ToString & "-" & KF.ToString
            AddHandler cmb.Leave, AddressOf RefrTxt
            f.Controls.Add(cmb)
            cToch = New System.Windows.Forms.CheckBox
            cToch.Size = New System.Drawing.Size(60, 18)
            cToch.Text = "Точн"
            ' The two option boxes are stacked beside the text box, 7 pixels above and 8 pixels
            ' below the row's y.
            cToch.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10 + cmb.Size.Width + 4, y - 7)
            ' btnNext_Click takes the first character of every CheckBox tag, so each check box
            ' needs a non-empty tag. 0 is neither s nor p, so these two boxes are skipped there.
            cToch.Tag = "0"
            AddHandler cToch.CheckedChanged, AddressOf cToch_Checked
            f.Controls.Add(cToch)

            cPerv = New System.Windows.Forms.CheckBox
            cPerv.Size = New System.Drawing.Size(60, 18)
            cPerv.Text = "Перв"
            cPerv.Tag = "0"
            cPerv.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10 + cmb.Size.Width + 4, y + 8)
            AddHandler cPerv.CheckedChanged, AddressOf cPerv_Checked
            f.Controls.Add(cPerv)
        End Sub
        Public Sub cToch_Checked(ByVal sender As Object, ByVal e As System.EventArgs)
            cmb.ttt = cToch.Checked
        End Sub
        Public Sub cPerv_Checked(ByVal sender As Object, ByVal e As System.EventArgs)
            cmb.ppp = cPerv.Checked
        End Sub
    End Class
    ''' <summary>
    ''' Multi-choice row: a 100-pixel-tall check-box tree of the field's values. btnNext_Click joins
    ''' the texts of the ticked nodes.
    ''' </summary>
    Public Class label_tree
        Public tr As System.Windows.Forms.TreeView
        Public lbl As System.Windows.Forms.Label
        Public lbl1 As System.Windows.Forms.Label
        Public cSele As System.Windows.Forms.CheckBox
        Public Sub New(ByVal x As Integer, ByVal y As Integer, ByRef f As System.Windows.Forms.Form, ByVal s As String, ByVal KT As Integer, ByVal KF As Integer)  'Конструктор
            cSele = New System.Windows.Forms.CheckBox
            cSele.Text = ""
            cSele.Size = New System.Drawing.Size(20, 20)
            cSele.Location = New Point(x, y)
            cSele.Checked = True
            cSele.Tag = "s-" & KT.ToString & "-" & KF.ToString
            f.Controls.Add(cSele)

            lbl = New System.Windows.Forms.Label
            lbl.Text = s.Substring(0, s.IndexOf("-")).Trim
            lbl.Size = New System.Drawing.Size(200, 14)
            lbl.Location = New Point(x + cSele.Size.Width, y)
            lbl.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl)

            lbl1 = New System.Windows.Forms.Label
            lbl1.Text = s.Substring(s.IndexOf("-") + 1).Trim
            lbl1.Size = New System.Drawing.Size(200, 14)
            lbl1.Location = New Point(x + cSele.Size.Width, lbl.Location.Y + 14)
            lbl1.TextAlign = ContentAlignment.TopLeft
            f.Controls.Add(lbl1)

            tr = New System.Windows.Forms.TreeView
            tr.Size = New System.Drawing.Size(m_Arr_z1, 100)
            tr.FullRowSelect = True
            tr.HideSelection = False
            tr.HotTracking = True
            tr.CheckBoxes = True
            tr.Location = New Point(x + cSele.Size.Width + lbl.Size.Width + 10, y)
            tr.Tag = KT.ToString & "-" & KF.ToString
            Dim ds As New DataSet, s_q As String
            ' Same query as in label_cmb: distinct values for any field other than 1, and every
            ' row for field 1.
            If KF <> 1 Then
                s_q = "Select Max(" & Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, 1) & ") As " & Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, 1) & ", " & _
                Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, KF) & " AS " & _
Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF) & " From " & _
Arr_TableInfo(KT, 0) & " Group By " & Arr_TableInfo(KT, 0) & _
"." & Arr_TableInfo(KT, KF)
            Else
                s_q = "Select " & Arr_TableInfo(KT, 0) & "." & Arr_TableInfo(KT, KF) & " AS " & _
Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF) & " From " & _
Arr_TableInfo(KT, 0)
            End If
            If TypeOfVersion = "0" Then
                Dim MyConnection As OleDbConnection
                MyConnection = New OleDbConnection(S_Con)
                Dim myOleDbDataAdapter As New OleDbDataAdapter(s_q, MyConnection)
                Dim myOleDbCommandBuilder As OleDbCommandBuilder
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Fill(ds, "Table") 'Перезаполняем ds
            End If

            If TypeOfVersion = "1" Then
                Dim MyConnection1 As SqlConnection
                MyConnection1 = New SqlConnection(S_Con1)
                Dim myOleDbDataAdapter1 As New SqlDataAdapter(s_q, MyConnection1)
                Dim myOleDbCommandBuilder1 As SqlCommandBuilder
                myOleDbCommandBuilder1 = New SqlCommandBuilder(myOleDbDataAdapter1)
                myOleDbDataAdapter1.Fill(ds, "Table") 'Перезаполняем ds
            End If

            Dim ib As Integer
            For ib = 0 To ds.Tables("Table").Rows.Count - 1
                ' Rows holding NULL, grouped into one, get no node.
                If Not IsDBNull(ds.Tables("Table").Rows(ib).Item(Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF))) Then tr.Nodes.Add(ds.Tables("Table").Rows(ib).Item(Arr_TableInfo(KT, 0) & "_" & Arr_TableInfo(KT, KF)))
            Next
            f.Controls.Add(tr)
        End Sub
    End Class
    ''' <summary>
    ''' Number of dialog rows init_comp walked; zero means the form has no filter to ask for.
    ''' </summary>
    Dim CountControl As Integer

    ''' <summary>
    ''' Copies the shared query parts and dialog rows into this form, then lays out the rows from
    ''' top to bottom.
    ''' </summary>
    Private Sub init_comp()
        SQFrom = PSQFrom : SQInner = PSQInner : SQFields = PSQFields : SQOrder = PSQOrder : SQGroup = PSQGroup
        ' Array.Copy works on the flat row-major elements, so 1200 elements fill rows 0 to 239 of
        ' the five-column arrays; rows 240 to 300 stay Nothing.
        Array.Copy(Arr_Dialog, Arr_Dialog1, 1200)
        Array.Copy(Arr_Dialog, Arr_Dialog2, 1200)
        Arr_Zag1 = Arr_Zag
        CountInner = PCountInner
        kodM = PKodM

        Dim jj As Integer = 0 'Счетчик для точек отсчета заполнения формы
        Dim ll, mm As Integer
        ' mm is the pixel y of the next row and ll the fixed left x.
        mm = 20 : ll = 30 : CountControl = 0
        Dim lt As String
        Do Until Arr_Dialog1(jj, 0) = ""
            ' For example lt becomes "Header: FieldName - Caption", so every row class finds the
            ' hyphen it splits on. Row KT supplies the field name, row KT+1 the header and
            ' caption, and row KT+2 the type marker. The + adds the string index and 1
            ' numerically.
            lt = Arr_TableInfo(Arr_Dialog1(jj, 0) + 1, 0) + ": " + Arr_TableInfo(Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1)) + " - " + Arr_TableInfo(Arr_Dialog1(jj, 0) + 1, Arr_Dialog1(jj, 1))
            ' An empty at3 marks a plain field; 1 is a date range, 2 a number range and 3 yes/no.
            ' An unknown marker places nothing but still counts in CountControl.
            Dim at3 As String = Arr_TableInfo(Arr_Dialog1(jj, 0) + 2, Arr_Dialog1(jj, 1))
            Dim lb As label_cmb
            Dim lb_tree As label_tree
            Dim lb2 As label_text
            Dim lb1 As label_int
            Dim lb_Check As label_Check
            Dim lb3_txt_lbl As tbx_tbn_label
            If at3 = "" Then
                ' For plain fields, column 3 picks the control: 1 a pick list, 2 a check-box tree,
                ' anything else a text box.
                If Arr_Dialog1(jj, 3) = "1" Then
                    lb = New label_cmb(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                    lb.bt.Image = p2.Image
                    mm = mm + 30
                ElseIf Arr_Dialog1(jj, 3) = "2" Then
                    lb_tree = New label_tree(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                    ' Tree rows take 110 pixels because the tree is 100 tall; every other row
                    ' takes 30.
                    mm = mm + 110
                Else
                    lb2 = New label_text(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                    mm = mm + 30
                End If
            ElseIf at3 = "1" Then
                lb3_txt_lbl = New tbx_tbn_label(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                lb3_txt_lbl.bt.Image = p3.Image
                mm = mm + 30
            ElseIf at3 = "2" Then
                lb1 = New label_int(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                mm = mm + 30
            ElseIf at3 = "3" Then
                lb_Check = New label_Check(ll, mm, Me, lt, Arr_Dialog1(jj, 0), Arr_Dialog1(jj, 1))
                mm = mm + 30
            End If
            jj += 1
            CountControl += 1
        Loop
        ' Example: three 30-pixel rows leave mm at 110, so the form is 180 pixels high, and
        ' btnNext's bottom edge ends 40 pixels above the form's bottom.
        Me.Height = mm + 70
        btnNext.Location = New System.Drawing.Point(btnNext.Location.X, Me.Height - btnNext.Size.Height - 40)
        ' ClearForm holds this form only when it has no rows; otherwise it is set to Nothing.
        If CountControl = 0 Then
            Text = "Нажмите кнопку - Далее для продолжения."
            ClearForm = Me
        Else
            ClearForm = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Reads every filter control back into Arr_Dialog1 and then runs the query through later.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim c As Control 'объявляем переменную контроля
        Dim s1, s2, snalssoob As String
        Dim kt, kf As Integer
        snalssoob = "" : s1 = "" : s2 = ""
        ' later cuts column 3 of tree rows down while splitting them, and fill_Dialog overwrites
        ' columns 2 to 4. Restoring from the untouched copy lets Next be pressed again and puts
        ' the widget kind back in column 3 before the selection boxes are read.
        Array.Copy(Arr_Dialog2, Arr_Dialog1, 1200)
        ' Controls keeps the order controls were added in, so each row's selection box comes
        ' before its value control. fill_Dialog therefore copies the kind from column 3 into
        ' column 2 before the value control overwrites column 3.
        For Each c In Controls 'проходим по всей коллекции элементов управления на форме
            Dim s As String
            If c.Tag Is Nothing Then s = "" Else s = c.Tag.ToString
            s1 = c.GetType.ToString 'получаем тип элемента
            ' Controls are matched by their full type name. The tag "s-3-5" gives kt 3 and kf 5
            ' once the first two characters are dropped and the rest is split at the hyphen; the
            ' strings convert to Integer implicitly.
            If s1 = "System.Windows.Forms.CheckBox" Then
                s2 = s.Substring(0, 1)
                If s2 = "s" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    ' A ticked selection box marks the row active; an unticked one clears column 2
                    ' so that later skips the row.
                    If CType(c, CheckBox).Checked = True Then fill_Dialog(kt, kf, "1", 2) Else fill_Dialog(kt, kf, "", 2)
                ElseIf s2 = "p" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    ' The yes/no value is stored as True/False for OleDb and 1/0 for SqlClient
                    ' because later writes it into the SQL text as it stands.
                    If CType(c, CheckBox).Checked = True Then fill_Dialog(kt, kf, IIf(TypeOfVersion = "0", "True", "1"), 3) _
                    Else fill_Dialog(kt, kf, IIf(TypeOfVersion = "0", "False", "0"), 3)
                End If
            ElseIf s1 = "System.Windows.Forms.ComboBox" Then
                kt = s.Substring(0, s.IndexOf("-"))
                kf = s.Substring(s.IndexOf("-") + 1)
                fill_Dialog(kt, kf, CType(c, ComboBox).SelectedItem, 3)
            ElseIf s1 = "Computers_Keeper.frmSeleDialog+TextBoxText" Then
                ' Nested types are matched by their runtime name, the root namespace and the
                ' enclosing class joined with +, so renaming either one stops this branch from
                ' matching.
                kt = s.Substring(0, s.IndexOf("-"))
                kf = s.Substring(s.IndexOf("-") + 1)
                ' Shapes the LIKE pattern: an exact match keeps the text, starts-with appends %,
                ' and otherwise % goes on both sides. For abc these give abc, abc% and %abc%.
                ' Exact wins when both boxes are ticked.
                If CType(c, TextBoxText).ttt = False Then
                    If CType(c, TextBoxText).ppp = True Then
                        fill_Dialog(kt, kf, CType(c, TextBoxText).Text() & "%", 3)
                    Else
                        fill_Dialog(kt, kf, "%" & CType(c, TextBoxText).Text & "%", 3)
                    End If
                Else
                    fill_Dialog(kt, kf, CType(c, TextBoxText).Text, 3)
                End If
            ElseIf s1 = "System.Windows.Forms.TreeView" Then
                kt = s.Substring(0, s.IndexOf("-"))
                kf = s.Substring(s.IndexOf("-") + 1)
                Dim trw As TreeView
                trw = CType(c, TreeView)
                Dim tn As TreeNode
                snalssoob = ""
                For Each tn In trw.Nodes
                    ' Ticked node texts are joined with &&&, giving A&&&B for two nodes. With
                    ' nothing ticked the result is an empty string, which later treats as no
                    ' filter.
                    If tn.Checked Then snalssoob = snalssoob + IIf(snalssoob.Trim = "", "", "&&&") + tn.Text.Trim
                Next
                fill_Dialog(kt, kf, snalssoob, 3)
            ElseIf s1 = "Computers_Keeper.frmSeleDialog+TextBoxInt" Then
                s2 = s.Substring(0, 1)
                If s2 = "1" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    ' The lower bound goes to column 3 and the upper bound to column 4, as typed;
                    ' AddWhereNumParam converts them later.
                    fill_Dialog(kt, kf, CType(c, TextBox).Text, 3)
                ElseIf s2 = "2" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    fill_Dialog(kt, kf, CType(c, TextBox).Text, 4)
                End If
            ElseIf s1 = "Computers_Keeper.frmSeleDialog+TextBoxDate" Then
                s2 = s.Substring(0, 1)
                If s2 = "1" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    ' An unticked lower picker sends d_Def instead of its date, while the upper
                    ' bound always uses its picker. Both travel as short date strings, and later
                    ' turns them back into dates with CDate.
                    Me.fill_Dialog(kt, kf, IIf(CType(c, DateTimePicker).Checked, CType(c, DateTimePicker).Value.ToShortDateString, d_Def.ToShortDateString), 3)
                ElseIf s2 = "2" Then
                    s = s.Substring(2)
                    kt = s.Substring(0, s.IndexOf("-"))
                    kf = s.Substring(s.IndexOf("-") + 1)
                    Me.fill_Dialog(kt, kf, CType(c, DateTimePicker).Value.ToShortDateString, 4)
                End If
            End If
        Next
        Rem-----------------------------------------------------------------------
        later() 'Делаем запрос к базе
        Rem-----------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Writes CVal into column Ind of the first row whose table and field indexes match. Later rows
    ''' with the same pair are never reached, and when no row matches nothing is written. With Ind
    ''' 2, a non-empty CVal copies the row's column 3 into column 2 instead of storing CVal, and an
    ''' empty CVal clears column 2.
    ''' </summary>
    Private Sub fill_Dialog(ByVal ktt As Integer, ByVal kff As Integer, ByVal CVal As String, ByVal Ind As Integer)
        Dim ik As Integer = 0
        Do Until Arr_Dialog1(ik, 0) = ""
            ' The stored strings are compared with the integers after implicit conversion, so "3"
            ' matches 3.
            If Arr_Dialog1(ik, 0) = ktt And Arr_Dialog1(ik, 1) = kff Then
                If Ind <> 2 Then
                    Arr_Dialog1(ik, Ind) = CVal
                    Exit Do
                Else
                    If CVal = "" Then Arr_Dialog1(ik, Ind) = CVal Else Arr_Dialog1(ik, Ind) = Arr_Dialog1(ik, 3)
                    Exit Do
                End If
            End If
            ik += 1
        Loop
    End Sub

    Private Function AddWhereParam(ByVal da As OleDbDataAdapter, ByVal da_sq As SqlDataAdapter, ByVal value As String) As String
        If value Is Nothing Then value = ""
        If TypeOfVersion = "0" Then
            da.SelectCommand.Parameters.AddWithValue("p_" & da.SelectCommand.Parameters.Count.ToString, value)
            Return "?"
        End If
        If TypeOfVersion = "1" Then
            Dim pName As String = "@p_" & da_sq.SelectCommand.Parameters.Count.ToString
            da_sq.SelectCommand.Parameters.AddWithValue(pName, value)
            Return pName
        End If
        Return "?"
    End Function

    ''' <summary>
    ''' Works like AddWhereParam but passes Val(value) as a Double. Val reads the leading number, so
    ''' "12" and "12abc" both give 12, and an empty or non-numeric text gives 0.
    ''' </summary>
    Private Function AddWhereNumParam(ByVal da As OleDbDataAdapter, ByVal da_sq As SqlDataAdapter, ByVal value As String) As String
        If value Is Nothing Then value = ""
        Dim num As Double = Val(value)
        If TypeOfVersion = "0" Then
            da.SelectCommand.Parameters.AddWithValue("p_" & da.SelectCommand.Parameters.Count.ToString, num)
            Return "?"
        End If
        If TypeOfVersion = "1" Then
            Dim pName As String = "@p_" & da_sq.SelectCommand.Parameters.Count.ToString
            da_sq.SelectCommand.Parameters.AddWithValue(pName, num)
            Return pName
        End If
        Return "?"
    End Function

    ''' <summary>
    ''' Creates only the adapter for the active TypeOfVersion. Its placeholder select text is
    ''' replaced once the WHERE clause is built, so all the parameters collected on that command
    ''' stay with the final query.
    ''' </summary>
    Private Sub later()
        Dim da As OleDbDataAdapter = Nothing
        Dim da_sq As SqlDataAdapter = Nothing
        Dim ds As New DataSet
        Dim Con As OleDbConnection
        Dim Sq As String
        If TypeOfVersion = "0" Then
            Con = New OleDbConnection(S_Con)
            da = New OleDbDataAdapter("select * from tblsetting", Con)
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            myOleDbCommandBuilder = New OleDbCommandBuilder(da)
        End If
        If TypeOfVersion = "1" Then
            Dim Con1 As SqlConnection
            Con1 = New SqlConnection(S_Con1)
            da_sq = New SqlDataAdapter("select * from tblsetting", Con1)
            Dim myOleDbCommandBuilder As SqlCommandBuilder
            myOleDbCommandBuilder = New SqlCommandBuilder(da_sq)
        End If
        ' i walks the dialog rows, and ik is the next free Arr_Z2 row.
        Dim i, ik, iz As Integer
        Dim Sqlbase, snall As String
        Sqlbase = ""
        i = 0 : ik = 0 : iz = 0
        snall = ""
        ' Each run starts from a fresh copy of the empty Arr_Z1, so no entry of an earlier run is
        ' left over.
        Arr_Z2 = Arr_Z1.Clone
        Do Until Arr_Dialog1(i, 0) = ""
            ' A row with an empty column 2 adds neither a condition nor an Arr_Z2 entry. The first
            ' condition is prefixed with WHERE and every later one with AND.
            If Arr_Dialog1(i, 2) <> "" Then
                Dim at3 As String = Arr_TableInfo(Arr_Dialog1(i, 0) + 2, Arr_Dialog1(i, 1))
                If at3 = "" Then
                    If Arr_Dialog1(i, 2) = "1" Then
                        ' Pick-list value: equality against one parameter.
                        Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "=" & AddWhereParam(da, da_sq, Arr_Dialog1(i, 3))
                        Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                        Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                    ElseIf Arr_Dialog1(i, 2) = "2" Then
                        If Arr_Dialog1(i, 3).Trim <> "" Then
                            ' Several values become ( t.f=? OR t.f=? ... ). For A&&&B&&&C the loop
                            ' peels A and then B off the front of column 3, which ends as C and is
                            ' added after the loop. The Arr_Z2 text grows to "A, B, C".
                            If Arr_Dialog1(i, 3).IndexOf("&&&") >= 0 Then
                                snall = ""
                                Sqlbase = Sqlbase + IIf(Sqlbase.Length = 0, " WHERE ( ", " AND  ( ")
                                iz = 1
                                Do While Arr_Dialog1(i, 3).IndexOf("&&&") >= 0
                                    snall = snall + IIf(snall.Trim <> "", " OR ", " ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "=" & AddWhereParam(da, da_sq, Arr_Dialog1(i, 3).Substring(0, Arr_Dialog1(i, 3).IndexOf("&&&")))
                                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                                    Arr_Z2(ik, 2) = Arr_Z2(ik, 2) & Arr_Dialog1(i, 3).Substring(0, Arr_Dialog1(i, 3).IndexOf("&&&")) & ", "
                                    Arr_Dialog1(i, 3) = Arr_Dialog1(i, 3).Substring(Arr_Dialog1(i, 3).IndexOf("&&&") + 3)
                                Loop
                                snall = snall + " OR " & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "=" & AddWhereParam(da, da_sq, Arr_Dialog1(i, 3))
                                Sqlbase = Sqlbase & snall & " ) " : Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                                Arr_Z2(ik, 2) = Arr_Z2(ik, 2) & Arr_Dialog1(i, 3) : ik += 1
                            Else
                                Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "=" & AddWhereParam(da, da_sq, Arr_Dialog1(i, 3))
                                Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                                Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                            End If
                        End If
                    Else
                        ' Text fields are compared with LIKE against the pattern shaped in
                        ' btnNext_Click.
                        Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " LIKE " & AddWhereParam(da, da_sq, Arr_Dialog1(i, 3))
                        Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                        Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                    End If
                ElseIf at3 = "1" Then
                    ' Date range: t.f >= lower AND t.f <= upper, with both bounds converted by
                    ' CDate. The OleDb parameters are positional and named field and field1;
                    ' SqlClient uses @field and @field1 in the text.
                    If TypeOfVersion = "0" Then
                        Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " >=? AND " & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " <=? "
                        da.SelectCommand.Parameters.Add(Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)), OleDbType.DBDate)
                        da.SelectCommand.Parameters(Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))).Value = CDate(Arr_Dialog1(i, 3))
                        da.SelectCommand.Parameters.Add(Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) + "1", OleDbType.DBDate)
                        da.SelectCommand.Parameters(Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) + "1").Value = CDate(Arr_Dialog1(i, 4))
                    End If
                    If TypeOfVersion = "1" Then
                        Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " >=" & "@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " AND " & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & " <=" & "@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "1"
                        da_sq.SelectCommand.Parameters.Add("@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)), SqlDbType.DateTime)
                        da_sq.SelectCommand.Parameters("@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))).Value = CDate(Arr_Dialog1(i, 3))
                        da_sq.SelectCommand.Parameters.Add("@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) + "1", SqlDbType.DateTime)
                        da_sq.SelectCommand.Parameters("@" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) + "1").Value = CDate(Arr_Dialog1(i, 4))
                    End If
                    ' A range fills two Arr_Z2 rows, with 1 appended to the placeholder name for
                    ' the lower bound and 2 for the upper.
                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "1"
                    Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "2"
                    Arr_Z2(ik, 2) = Arr_Dialog1(i, 4) : ik += 1
                ElseIf at3 = "2" Then
                    ' Number range: the lower and then the upper bound go through
                    ' AddWhereNumParam, in the same order as their placeholders.
                    Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & ">=" & AddWhereNumParam(da, da_sq, Arr_Dialog1(i, 3))
                    Sqlbase = Sqlbase & " AND " & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "<=" & AddWhereNumParam(da, da_sq, Arr_Dialog1(i, 4)) & " "
                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "1"
                    Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "2"
                    Arr_Z2(ik, 2) = Arr_Dialog1(i, 4) : ik += 1
                ElseIf at3 = "3" Then
                    ' The yes/no value goes into the text as stored by btnNext_Click, with no
                    ' parameter.
                    Sqlbase = Sqlbase & IIf(Sqlbase.Length = 0, " WHERE ", " AND ") & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "." & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1)) & "=" & Arr_Dialog1(i, 3)
                    Arr_Z2(ik, 0) = "&D_" & Arr_TableInfo(Arr_Dialog1(i, 0), 0) & "_" & Arr_TableInfo(Arr_Dialog1(i, 0), Arr_Dialog1(i, 1))
                    Arr_Z2(ik, 2) = Arr_Dialog1(i, 3) : ik += 1
                End If
            End If
            i += 1
        Loop
        ' SQInner is appended last, starting with WHERE when no filter came before it.
        If SQInner.Trim <> "" Then Sqlbase = Sqlbase + IIf(Sqlbase.Trim <> "", " AND ", " WHERE ") + SQInner
        ' Example: with one text filter and no group or order, this gives SELECT fields FROM
        ' tables  WHERE T.Name LIKE ? followed only by spaces.
        Sq = "SELECT " & SQFields & " FROM " + " " + SQFrom + " " + Sqlbase + " " + IIf(SQGroup.Length = 0, "", " GROUP BY ") + SQGroup + " " + IIf(SQOrder.Length = 0, "", " ORDER BY ") + SQOrder
        If TypeOfVersion = "0" Then da.SelectCommand.CommandText = Sq
        If TypeOfVersion = "1" Then da_sq.SelectCommand.CommandText = Sq
        ' A failing query shows the provider's message and then a general one, and leaves without
        ' showing any result.
        Try
            If TypeOfVersion = "0" Then da.Fill(ds, "Table")
            If TypeOfVersion = "1" Then da_sq.Fill(ds, "Table")
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("При выполнении запроса произошла ошибка." & Chr(13) & "Запрос составлен не верно.", MsgBoxStyle.Exclamation, "Внимание ...")
            Exit Sub
        End Try
        ' The result is published in PdsQ only when it has rows; zero rows just show a message.
        If ds.Tables(0).Rows.Count > 0 Then
            PdsQ = ds
            If ShowInExcel Then
                Dim i1, i2 As Integer
                i1 = 0
                ' Finds the first free Arr_Z2 row after the filter entries, stopping at m_Arr_z1.
                Do Until Arr_Z2(i1, 0) = "" Or i1 >= m_Arr_z1
                    i1 += 1
                Loop
                i2 = 0
                ' Each header value is read from the first result row's table_field column, which
                ' SQFields must supply. That column is then removed from the table so it does not
                ' appear in the exported body, and each header adds one Arr_Z2 row after the
                ' filters.
                Do Until Arr_Zag1(i2, 0) = ""
                    Arr_Z2(i1, 0) = "&D_" & Arr_TableInfo(Arr_Zag1(i2, 0), 0) & "_" & Arr_TableInfo(Arr_Zag1(i2, 0), Arr_Zag1(i2, 1))
                    Arr_Z2(i1, 2) = PdsQ.Tables("Table").Rows(0).Item(Arr_TableInfo(Arr_Zag1(i2, 0), 0) & "_" & Arr_TableInfo(Arr_Zag1(i2, 0), Arr_Zag1(i2, 1))).ToString.Trim
                    PdsQ.Tables("Table").Columns.Remove(Arr_TableInfo(Arr_Zag1(i2, 0), 0) & "_" & Arr_TableInfo(Arr_Zag1(i2, 0), Arr_Zag1(i2, 1)))
                    i1 += 1
                    i2 += 1
                Loop
                Me.Cursor = Cursors.WaitCursor
                Export_At_Excel(NameInExcel, "List", _
                                PdsQ, "Table", PJob1, PJob2, True, PHead1, PHead2, Arr_Z2, m_Arr_z1, True)
                Me.Cursor = Cursors.Default
            Else
                ' frmShowSele gets nothing passed directly; PdsQ already holds the rows when it
                ' opens as an MDI child of this form's parent.
                Dim frm As New frmShowSele
                frm.MdiParent = ParentForm
                frm.Show()
            End If
        Else
            MsgBox("По Вашему запросу данные не найдены.", MsgBoxStyle.Exclamation, "Внимание ...")
        End If
    End Sub

    Private Sub frmSeleDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
