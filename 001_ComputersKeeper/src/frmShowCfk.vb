' Declares the fields of a Windows Forms class: plain state for a file (path, file details,
' version text, write date and time as text) and for walking its contents (current section name,
' parameter name and value, plus a start-of-section flag), followed by the Friend WithEvents
' controls that show values on tab pages. These include tab controls, group boxes, labels, picture
' boxes, text boxes and list views. The list views are filled through ListViewItem objects, and
' the image lists and tree nodes are shared slots for that display work. Nothing is constructed or
' assigned in these declarations, so every reference field starts as Nothing and every value field
' starts at its type's default.
Partial Public Class frmShowCfk
    Inherits parent
    ''' <summary>
    ''' Public and unchecked, so any caller can overwrite it at any time; it holds Nothing until
    ''' something assigns it.
    ''' </summary>
    Public f_Path As String
    Public F2 As IO.FileInfo
    Public Version As String 'версия файла
    ''' <summary>
    ''' Date and time are kept as two separate strings rather than one DateTime, so any comparison
    ''' or sort on them is textual: ordinally "9" sorts after "10".
    ''' </summary>
    Public d_S As String 'дата записи файла
    Public t_S As String 'время записи файла
    ''' <summary>
    ''' As a Const, 35 is fixed at compile time and copied into each place that uses it, so changing
    ''' the limit means editing this declaration and rebuilding; being Private, only this class can
    ''' read it.
    ''' </summary>
    Private Const m_m As Integer = 35 'максимальное число строк (без секций) в конфиге
    ''' <summary>
    ''' In VB.NET one trailing As clause types every name in the list, so all three are String, and
    ''' each starts as Nothing.
    ''' </summary>
    Public Name_Section, Name_Par, Value_Par As String 'название раздела, имя и значение параметра
    ''' <summary>
    ''' Defaults to False, so until code sets it the state reads as not being at the start of a
    ''' section.
    ''' </summary>
    Public begin_section As Boolean 'true - начало новой секции
    ''' <summary>
    ''' A single shared ListViewItem slot: one item can belong to only one ListView at a time, so
    ''' each value placed here must be a fresh instance before it is added to another list.
    ''' </summary>
    Private itm As ListViewItem
    ''' <summary>
    ''' As with the string fields above, the single As clause makes all four ImageList; none is
    ''' created here, so each stays Nothing, and a ListView shows no icons until an image list is
    ''' assigned to it.
    ''' </summary>
    Private iml1, iml2, iml3, iml4 As ImageList
    ''' <summary>
    ''' A TreeNode can sit in only one tree or under one parent at a time, so a node held here must
    ''' be removed or cloned before it is added elsewhere.
    ''' </summary>
    Public node As TreeNode
    Public n1 As TreeNode
    ''' <summary>
    ''' The IContainer type that the Windows Forms designer uses to track components that are not
    ''' controls; it is Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents means
    ''' that assigning a new instance to a field detaches its Handles-clause handlers from the old
    ''' control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each g_ text box holds one value as plain text, and its caption is a separate Label field,
    ''' so renaming a caption never touches the value box.
    ''' </summary>
    Friend WithEvents g_cap As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents g_ver As System.Windows.Forms.TextBox
    Friend WithEvents g_virtmem As System.Windows.Forms.TextBox
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents g_t_hdd As System.Windows.Forms.TextBox
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents g_free_hdd As System.Windows.Forms.TextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents g_v_name As System.Windows.Forms.TextBox
    Friend WithEvents g_vram As System.Windows.Forms.TextBox
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents g_prname As System.Windows.Forms.TextBox
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents g_c As System.Windows.Forms.TextBox
    Friend WithEvents g_clCur As System.Windows.Forms.TextBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents g_manuf As System.Windows.Forms.TextBox
    Friend WithEvents g_product As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents g_biname As System.Windows.Forms.TextBox
    Friend WithEvents g_domain As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents g_name As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents g_user As System.Windows.Forms.TextBox
    Friend WithEvents g_manufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents g_model As System.Windows.Forms.TextBox
    Friend WithEvents g_mem As System.Windows.Forms.TextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents g_ip As System.Windows.Forms.TextBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents g_mac As System.Windows.Forms.TextBox
    Friend WithEvents g_date As System.Windows.Forms.TextBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents g_version As System.Windows.Forms.TextBox
    Friend WithEvents g_time As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A second TabControl with its own TabPages collection and its own SelectedIndex, tracked
    ''' independently of TabControl1.
    ''' </summary>
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' The bi_ and b_ prefixes mark two distinct sets of text boxes, for example bi_Name versus
    ''' b_name, so code filling one set must not be pointed at the other by a similar-looking name.
    ''' </summary>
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
    ''' <summary>
    ''' VB names are case-insensitive, so t_Model and a reference written as T_MODEL are the same
    ''' field, and no second field differing only in case, such as t_model, could be declared beside
    ''' it.
    ''' </summary>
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
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' l_mem holds ListViewItem rows whose SubItems line up with its columns; the column count and
    ''' order decide which SubItems index each value must go into.
    ''' </summary>
    Friend WithEvents l_mem As System.Windows.Forms.ListView
    Friend WithEvents Label16 As System.Windows.Forms.Label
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
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents p_dr As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' l_Drive and l_Log are independent ListViews, each with its own Items collection, so clearing
    ''' or filling one never affects the other.
    ''' </summary>
    Friend WithEvents l_Drive As System.Windows.Forms.ListView
    Friend WithEvents p_L4 As System.Windows.Forms.PictureBox
    Friend WithEvents l_Log As System.Windows.Forms.ListView
    Friend WithEvents p_L2 As System.Windows.Forms.PictureBox
    Friend WithEvents p_L3 As System.Windows.Forms.PictureBox
    Friend WithEvents p_L1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents p_p7 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p5 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p2 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p3 As System.Windows.Forms.PictureBox
    Friend WithEvents p_p4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The p_p picture boxes are declared out of numeric order (p_p7, p_p5, p_p2 and so on);
    ''' declaration order sets no numbering here, so code must refer to each one by its name.
    ''' </summary>
    Friend WithEvents l_prin As System.Windows.Forms.ListView
    Friend WithEvents p_p1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents key_status As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents key_Name As System.Windows.Forms.TextBox
    ''' <summary>
    ''' key_man is declared as a Label, unlike the key_ text boxes around it, so it offers Text but
    ''' none of the TextBox members such as ReadOnly or SelectionStart.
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
    ''' <summary>
    ''' The p_ prefix also names picture boxes (p_dr, p_L1, p_p1), so a p_ name alone does not tell
    ''' whether the control is a PictureBox or a TextBox; check the declared type.
    ''' </summary>
    Friend WithEvents p_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents p_but As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents p_man As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents p_name As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    ''' <summary>
    ''' The m_ text boxes share their prefix with the private integer constant m_m, so the prefix
    ''' says nothing about type or kind of member.
    ''' </summary>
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
    ''' <summary>
    ''' Like every control field in this class, the v_ text boxes are Nothing until they are
    ''' created, so reading or setting their Text before then raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents v_stat As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents v_videoproc As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents v_inf As System.Windows.Forms.TextBox
End Class
