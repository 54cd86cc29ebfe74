Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every Public field in this block can be read and overwritten by any code holding the form
    ''' instance, with no checks. String fields are Nothing until assigned, so a string method
    ''' called on one first throws NullReferenceException.
    ''' </summary>
    Public f_Path As String 'Путь к корневой папке
    ''' <summary>
    ''' The &amp; operator treats Nothing as a zero-length string, so f_Path &amp; n_Comp does not
    ''' throw while either is still unset, whereas n_Comp.Length or n_Comp.Trim() does. Nothing here
    ''' ties n_Comp to f_Path, so assigning one leaves the other as it was.
    ''' </summary>
    Public n_Comp As String 'Имя компа
    ''' <summary>
    ''' F2 is Nothing until it is assigned. A FileInfo caches the file's state when it is first
    ''' read, so Refresh must be called to see later changes to size or dates.
    ''' </summary>
    Public F2 As System.IO.FileInfo
    ''' <summary>
    ''' Version is a plain String, so comparing two values orders them by character rather than by
    ''' number. Under a binary comparison "10" sorts before "9", because the first characters differ
    ''' and "1" precedes "9".
    ''' </summary>
    Public Version As String
    ''' <summary>
    ''' d_S and t_S are also Strings, so whatever is placed in them is kept as text with no parsing
    ''' or checking. Reading one back as a number or DateTime needs an explicit conversion, and
    ''' CDate or CInt throws InvalidCastException on text it cannot read.
    ''' </summary>
    Public d_S As String
    ''' <summary>
    ''' Like d_S, t_S starts as Nothing. String.IsNullOrEmpty treats Nothing and a zero-length
    ''' string alike, so it covers both the unset state and an empty assignment in one test.
    ''' </summary>
    Public t_S As String

    ''' <summary>
    ''' This constant is fixed at 35 when the code is compiled. It cannot change at run time and,
    ''' being Private, is not visible outside Form1.
    ''' </summary>
    Private Const m_m As Integer = 35

    ''' <summary>
    ''' Name_Section, Name_Par and Value_Par are separate Public strings, and no type ties a name to
    ''' its value. Keeping Name_Par and Value_Par in step is left to whichever code writes them, and
    ''' overwriting one leaves the other unchanged.
    ''' </summary>
    Public Name_Section As String
    ''' <summary>
    ''' This flag starts False until code sets it.
    ''' </summary>
    Public begin_section As Boolean
    ''' <summary>
    ''' Comparing Name_Par with = follows Option Compare, which is Binary unless Option Compare Text
    ''' is in effect. Under Binary, "Key" and "key" are not equal, and a trailing space also makes
    ''' two names differ.
    ''' </summary>
    Public Name_Par As String
    ''' <summary>
    ''' Value_Par holds its value only as text. With Option Strict Off, an expression such as
    ''' Value_Par + 1 converts the string to a number implicitly: it gives 13 when Value_Par is "12"
    ''' and throws InvalidCastException when the text is not numeric.
    ''' </summary>
    Public Value_Par As String

    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time. Adding this same instance again,
    ''' to the same list or another, throws ArgumentException unless it is removed or cloned first,
    ''' so each new row needs a fresh item.
    ''' </summary>
    Private itm As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' The four ImageList fields are Private and declared without WithEvents, so no Handles clause
    ''' can bind to them and only Form1's own code can assign them. Each is Nothing until an
    ''' ImageList is created; assigning Nothing to a ListView's SmallImageList or a TreeView's
    ''' ImageList just leaves that control without icons.
    ''' </summary>
    Private iml1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Images in an ImageList are indexed from 0, and each image is scaled to the list's ImageSize,
    ''' 16 by 16 pixels by default. A 32 by 32 bitmap added to a list left at that default is
    ''' therefore drawn at half size.
    ''' </summary>
    Private iml2 As System.Windows.Forms.ImageList
    Private iml3 As System.Windows.Forms.ImageList
    Private iml4 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A TreeNode that already has a parent or a tree cannot be added anywhere else without being
    ''' removed or cloned first. Because node and n1 are Public, any code holding the form can
    ''' reassign them between steps.
    ''' </summary>
    Public node As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Assigning a TreeNode to node or n1 copies only the reference. Both fields can then point at
    ''' the same node, and a change made through one, such as to its Text or Nodes, shows through
    ''' the other.
    ''' </summary>
    Public n1 As System.Windows.Forms.TreeNode



#End Region

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With Friend WithEvents, handlers bound through Handles clauses follow whatever control the
    ''' field currently holds. Assigning a new control moves the handlers to it, and setting the
    ''' field to Nothing detaches them. Renaming any of these fields means renaming the matching
    ''' Handles clauses too.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' A TabPage is shown only while it is in a TabControl's TabPages collection. The order of that
    ''' collection, not the order of these field declarations, sets the order of the tabs on screen.
    ''' </summary>
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' With AutoSize True, a Label resizes to fit its Text, so a longer string can run over the
    ''' controls beside it. With AutoSize False, the text is clipped to the label's fixed bounds
    ''' instead.
    ''' </summary>
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    ''' <summary>
    ''' The g_ text boxes show strings only, and setting Text to Nothing displays an empty box.
    ''' MaxLength limits only what the user types, so Text assigned from code is not cut to that
    ''' length.
    ''' </summary>
    Friend WithEvents g_model As System.Windows.Forms.TextBox
    Friend WithEvents g_manufacturer As System.Windows.Forms.TextBox
    Friend WithEvents g_domain As System.Windows.Forms.TextBox
    Friend WithEvents g_user As System.Windows.Forms.TextBox
    Friend WithEvents g_name As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents g_product As System.Windows.Forms.TextBox
    Friend WithEvents g_manuf As System.Windows.Forms.TextBox
    Friend WithEvents g_biname As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents g_cap As System.Windows.Forms.TextBox
    Friend WithEvents g_ver As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents g_virtmem As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents g_mem As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents g_mac As System.Windows.Forms.TextBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents g_ip As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' Converting a DateTime to text for a box such as g_date or g_time follows the current
    ''' culture, so the order of day and month and the separators can differ from one machine to
    ''' another. Text read back from the box needs the same culture to parse.
    ''' </summary>
    Friend WithEvents g_time As System.Windows.Forms.TextBox
    Friend WithEvents g_date As System.Windows.Forms.TextBox
    Friend WithEvents g_version As System.Windows.Forms.TextBox
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents g_prname As System.Windows.Forms.TextBox
    Friend WithEvents g_clCur As System.Windows.Forms.TextBox
    Friend WithEvents g_c As System.Windows.Forms.TextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents g_free_hdd As System.Windows.Forms.TextBox
    Friend WithEvents g_t_hdd As System.Windows.Forms.TextBox
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents g_v_name As System.Windows.Forms.TextBox
    Friend WithEvents g_vram As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A GroupBox frames the controls placed in it and passes on its Enabled and Visible state.
    ''' Disabling or hiding it disables or hides every child control at once, without changing each
    ''' child's own property value.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' TabControl2 keeps its own SelectedIndex, independent of TabControl1's, so choosing a tab in
    ''' one never changes the selection in the other. SelectedIndex is -1 only while the control has
    ''' no pages.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A ListView shows sub-items only in Details view and only for the columns that exist. The
    ''' item's own Text fills column 0, so an item holding Text plus two sub-item values, in a list
    ''' with two columns, shows the Text and only the first sub-item.
    ''' </summary>
    Friend WithEvents l_mem As System.Windows.Forms.ListView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The pr_ boxes are ordinary TextBoxes. Unless ReadOnly is set, the user can edit what is
    ''' displayed, and any later read of Text returns the edited text rather than the value that was
    ''' first assigned.
    ''' </summary>
    Friend WithEvents pr_status As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pr_type As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents pr_v As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents pr_ver As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pr_id As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents pr_data As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pr_adr As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pr_soc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pr_l2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pr_ext As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pr_man As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pr_Max As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pr_clCur As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pr_descr As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pr_c As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pr_name As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a new Image to a PictureBox does not dispose the Image it replaces. The old bitmap
    ''' and its native resources stay in memory until it is disposed or garbage-collected.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents bi_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents bi_ver As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents bi_numb As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents bi_smbios As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents bi_date As System.Windows.Forms.TextBox
    Friend WithEvents bi_man As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents bi_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents b_version As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents b_SerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents b_product As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents b_Model As System.Windows.Forms.TextBox
    Friend WithEvents b_manuf As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents b_name As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents t_status As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents t_Memory As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents t_SystemType As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents t_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents t_Model As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents t_Manufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents t_domain As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents t_user As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents t_name As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents p_dr As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Adding items to a ListView one at a time repaints the list after each Add. Wrapping a batch
    ''' in BeginUpdate and EndUpdate, or passing an array to AddRange, delays the redraw until the
    ''' whole batch is in.
    ''' </summary>
    Friend WithEvents l_Drive As System.Windows.Forms.ListView
    Friend WithEvents p_L4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Items.Clear empties a ListView but keeps its Columns, so a list refilled after Clear has the
    ''' same headings. Columns.Clear removes the headings as well, and in Details view nothing is
    ''' shown until columns are added again.
    ''' </summary>
    Friend WithEvents l_Log As System.Windows.Forms.ListView
    Friend WithEvents p_L2 As System.Windows.Forms.PictureBox
    Friend WithEvents p_L3 As System.Windows.Forms.PictureBox
    Friend WithEvents p_L1 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' SelectedItems is empty when no row is selected. Reading SelectedItems(0) without first
    ''' checking that Count is greater than zero throws ArgumentOutOfRangeException, which happens
    ''' for example when a click lands on blank space below the last item.
    ''' </summary>
    Friend WithEvents l_prin As System.Windows.Forms.ListView
    Friend WithEvents p_p1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents key_status As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents key_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' key_man is a Label, unlike the neighbouring key_ fields, which are TextBoxes. Code that
    ''' fills it sets the Label's Text, which the user cannot select or edit.
    ''' </summary>
    Friend WithEvents key_man As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents key_power As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents key_number As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents key_desc As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents p_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents p_but As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents p_man As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents p_name As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents m_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents m_vidt As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents m_scr As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents m_man As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents m_name As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents v_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents v_videoproc As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents v_inf As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents v_driver As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents v_min As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents v_maxrate As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents v_curRate As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents v_curvert As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents v_curres As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents v_Ram As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents v_dac As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents v_comp As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents v_name As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A TabControl placed on a TabPage is hidden whenever that page is not the selected tab. While
    ''' hidden, its own SelectedIndex is kept, so the inner tab that was open is still open when the
    ''' outer page is shown again.
    ''' </summary>
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents w_status As System.Windows.Forms.TextBox
    Friend WithEvents l234 As System.Windows.Forms.Label
    Friend WithEvents w_dir As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents w_packMim As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents w_packm As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents w_sn As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents w_totalvizmemsize As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents w_virtmemsize As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents w_virtmem As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents w_physmem As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents w_ostype As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents w_org As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents w_date As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents w_man As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents w_set As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents w_ver As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents w_code As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents w_type As System.Windows.Forms.TextBox
    Friend WithEvents w_build As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents w_cap As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' With Sorting left at None, a ListView shows items in the order they were added. With Sorting
    ''' set to Ascending it compares the item Text only, as text, so "A10" comes before "A9".
    ''' </summary>
    Friend WithEvents l_patch As System.Windows.Forms.ListView
    ''' <summary>
    ''' A TreeNode's FullPath joins the Text of each ancestor with PathSeparator, which is a
    ''' backslash by default. A child "B" under root "A" therefore has FullPath "A\B", and a node
    ''' Text that itself holds a backslash makes the path ambiguous.
    ''' </summary>
    Friend WithEvents trv1 As System.Windows.Forms.TreeView
    Friend WithEvents p12 As System.Windows.Forms.PictureBox
    Friend WithEvents p13 As System.Windows.Forms.PictureBox
    Friend WithEvents p14 As System.Windows.Forms.PictureBox
    Friend WithEvents p15 As System.Windows.Forms.PictureBox
    Friend WithEvents p8 As System.Windows.Forms.PictureBox
    Friend WithEvents p9 As System.Windows.Forms.PictureBox
    Friend WithEvents p10 As System.Windows.Forms.PictureBox
    Friend WithEvents p11 As System.Windows.Forms.PictureBox
    Friend WithEvents p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p4 As System.Windows.Forms.PictureBox
    Friend WithEvents p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p6 As System.Windows.Forms.PictureBox
    Friend WithEvents p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p1 As System.Windows.Forms.PictureBox
    Friend WithEvents p0 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Setting a ColumnHeader's Width to -1 sizes the column to the widest item present at that
    ''' moment. Setting -1 before the list is filled therefore leaves the column narrow, and it does
    ''' not widen by itself when items are added later.
    ''' </summary>
    Friend WithEvents l_prod As System.Windows.Forms.ListView
    Friend WithEvents l_prog As System.Windows.Forms.ListView
    Friend WithEvents l_star As System.Windows.Forms.ListView
    Friend WithEvents l_proc As System.Windows.Forms.ListView
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' In Details view, clicking a sub-item selects the row only when FullRowSelect is True.
    ''' Otherwise only a click on the first column's text selects the item.
    ''' </summary>
    Friend WithEvents l_mapp As System.Windows.Forms.ListView
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    ''' <summary>
    ''' The n_ boxes show plain text. Assigning an array through ToString displays the type name,
    ''' for example "System.String[]", so an array of values has to be joined, for instance with
    ''' String.Join(", ", values), before it goes into Text.
    ''' </summary>
    Friend WithEvents n_mac As System.Windows.Forms.TextBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents n_ip As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents n_dns As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents n_dhcp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents n_dhcp As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents n_desc As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents n_Service As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ListView.Items.Add(text) returns the new ListViewItem, and that returned item is the handle
    ''' for appending sub-items. Its Text fills the first column, so each SubItems.Add call fills
    ''' the second column onward, one column per call.
    ''' </summary>
    Friend WithEvents l_share As System.Windows.Forms.ListView
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox

End Class
