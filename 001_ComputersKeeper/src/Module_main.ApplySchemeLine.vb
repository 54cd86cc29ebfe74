Partial Module Module_main
    ''' <summary>
    ''' Reads one theme line of the form "key == value" and applies it in one of two modes. With
    ''' tOpen "1" the value goes onto the passed controls or form, or into the Me-prefixed fields.
    ''' With tOpen "2" it goes only into the unprefixed default fields, and no passed control is
    ''' read or written, so the controls may be Nothing in that mode. In mode "1", a key that
    ''' targets a control throws NullReferenceException if that argument is Nothing. Keys that only
    ''' fill Me-prefixed fields do not need it. Any other tOpen value, or a key with no Case below,
    ''' changes nothing. A repeated key simply overwrites, so the later line of a file wins.
    ''' </summary>
    Public Sub case_select(ByVal s As String, _
                           ByVal tOpen As String, _
                           ByRef label1 As LabelX, _
                           ByRef button1 As ButtonX, _
                           ByRef FR As Form, _
                           ByRef TextBox1 As TextBox, _
                           ByRef GroupBox1 As GroupBox, _
                           ByRef Combobox1 As ComboBox, _
                           ByRef Treeview1 As TreeView, _
                           ByRef ListView1 As ListView, _
                           ByRef LinkLabel1 As LinkLabel, _
                           ByRef RadioButton1 As RadioButton, _
                           ByRef CheckBox1 As CheckBox, _
                           ByRef List1 As CheckedListBox, _
                           ByRef Report1 As CrystalDecisions.Windows.Forms.CrystalReportViewer, _
                           ByRef TabPage1 As TabPage, _
                           ByRef DataGrid1 As DataGrid)

        ' The separator includes its spaces, so "Key==Value" or "Key = Value" does not match. A
        ' line without " == " makes IndexOf return -1, and Substring(0, -1) then throws
        ' ArgumentOutOfRangeException. Only lines that contain the separator may be passed in.
        Dim minus As String = " == "

        ' The split is made at the first " == ", so the value may itself contain the separator.
        ' Example: "Label_BackColor == -16777216" gives leftPart "Label_BackColor" and part
        ' "-16777216".
        Dim leftPart As String = s.Substring(0, s.IndexOf(minus)).Trim
        ' The value starts four characters after the match index, which is the length of " == ".
        ' Trim also drops a trailing carriage return left by line splitting. An empty value ("Key
        ' == ") gives part "". That makes every colour, number and flag conversion below throw,
        ' while fill-type keys store the empty text.
        Dim part As String = s.Substring(s.IndexOf(minus) + minus.Length).Trim

        Dim tempLog As Color = Nothing

        ' There is no Case Else, so an unknown or misspelt key is ignored without any error.
        Select Case leftPart
            ' Each Case compares the trimmed key using the Option Compare setting in force. Under
            ' the default Binary setting, letter case must match exactly, so "label_backcolor"
            ' does not reach this Case. The keys are grouped by a prefix for the target control or
            ' area. A suffix such as BackColor, ForeColor, Font, EnableSheme or Speed brings the
            ' same conversion in every group, so a new key should copy the conversion its suffix
            ' uses elsewhere.
            Case "Label_BackColor"
                ' The two If blocks for each key are separate tests rather than an If/ElseIf
                ' chain. Because tOpen holds a single value, at most one of them runs. No ByRef
                ' argument is assigned anywhere in this method. The caller's variables therefore
                ' keep the same control objects, and only those objects' properties change.
                If tOpen = "1" Then
                    ' Passing a String to Color.FromArgb relies on implicit conversion to Integer,
                    ' which compiles only with Option Strict Off. The value must be the signed
                    ' 32-bit ARGB number in the form Color.ToArgb returns. Example: -16777216 is
                    ' &HFF000000, opaque black. The unsigned form 4278190080 is above
                    ' Integer.MaxValue and throws OverflowException. Non-numeric text throws
                    ' InvalidCastException.
                    label1.BackColor = Color.FromArgb(part)
                    ' The label's own Label_BackColor is copied from BackColor after the
                    ' assignment, so both properties hold the same colour.
                    label1.Label_BackColor = label1.BackColor
                End If
                ' Mode "2" parses the same text again on its own, so a bad value fails here just
                ' as it does in mode "1". Color.FromArgb never returns a named colour. As a
                ' result, Label_BackColor = Color.Black is False even after "-16777216" was read.
                ' Compare ToArgb() results when checking a stored colour against a known one.
                If tOpen = "2" Then
                    ' Unqualified, this is the stored default, not label1's property of the same
                    ' name, and label1 is not touched in this mode.
                    Label_BackColor = Color.FromArgb(part)
                End If
            ' This follows the Label_BackColor pattern. The colour goes onto label1 first and is
            ' then read back into Label_ForeColor. If the conversion throws, neither property
            ' changes, because the read-back line is never reached.
            Case "Label_ForeColor"
                If tOpen = "1" Then
                    label1.ForeColor = Color.FromArgb(part)
                    label1.Label_ForeColor = label1.ForeColor
                End If
                If tOpen = "2" Then
                    Label_ForeColor = Color.FromArgb(part)
                End If
            ' split_Font turns the value text into a Font. The text format it expects, and what it
            ' does with text it cannot use, are settled inside split_Font and not here. Label_Font
            ' is read back from label1.Font after the assignment, so it holds whatever the Font
            ' property returns.
            Case "Label_Font"
                If tOpen = "1" Then
                    label1.Font = split_Font(part)
                    label1.Label_Font = label1.Font
                End If
                If tOpen = "2" Then
                    ' In mode "2" the Font from split_Font goes straight into the default field.
                    ' No control is created, read or changed.
                    Label_Font = split_Font(part)
                End If
            ' CBool accepts "True" or "False" in any letter case, or a number where 0 means False.
            ' Any other text throws InvalidCastException.
            Case "Label_EnableSheme"
                ' In mode "1" only the label's own Label_EnableSheme property is set. Unlike the
                ' Form and most other groups, the label group has no Me-prefixed field that
                ' records this flag. The value therefore lives only on label1.
                If tOpen = "1" Then
                    label1.Label_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Label_EnableSheme = CBool(part)
                End If
            ' The fill type is kept as raw text with no check here, so an unexpected word is
            ' stored as it is.
            Case "Label_TypeFillBackColor"
                If tOpen = "1" Then
                    label1.Label_TypeFillBackColor = part
                End If
                If tOpen = "2" Then
                    Label_TypeFillBackColor = part
                End If
            ' The BackColor1 and BackColor2 keys write only the label's own properties in mode
            ' "1". label1.BackColor is not changed by them, and nothing is read back. A file can
            ' give these two colours without a Label_BackColor line, and the plain back colour
            ' then stays as it was.
            Case "Label_BackColor1"
                If tOpen = "1" Then
                    label1.Label_BackColor1 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Label_BackColor1 = Color.FromArgb(part)
                End If
            Case "Label_BackColor2"
                If tOpen = "1" Then
                    label1.Label_BackColor2 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Label_BackColor2 = Color.FromArgb(part)
                End If
            ' The animation value is stored as raw text with no check, in the same way as the fill
            ' types. An unexpected word is kept as it is.
            Case "Label_BackColorAnimation"
                If tOpen = "1" Then
                    label1.Label_BackColorAnimation = part
                End If
                If tOpen = "2" Then
                    Label_BackColorAnimation = part
                End If
            ' CInt rounds a fractional value to the nearest even integer, so "2.5" gives 2 and
            ' "3.5" gives 4. The decimal separator follows the current culture.
            Case "Label_BackColorSpeed"
                ' CInt also throws OverflowException when the number is outside the Integer range,
                ' for example "3000000000". Zero and negative speeds pass this line unchanged,
                ' because no range check is made here.
                If tOpen = "1" Then
                    label1.Label_BackColorSpeed = CInt(part)
                End If
                If tOpen = "2" Then
                    Label_BackColorSpeed = CInt(part)
                End If
            ' The ForeColor fill, second-colour, animation and speed keys that follow mirror the
            ' BackColor ones above. They use the same conversions and the same mode rules, and
            ' they also leave label1.ForeColor untouched.
            Case "Label_TypeFillForeColor"
                If tOpen = "1" Then
                    label1.Label_TypeFillForeColor = part
                End If
                If tOpen = "2" Then
                    Label_TypeFillForeColor = part
                End If
            Case "Label_ForeColor1"
                If tOpen = "1" Then
                    label1.Label_ForeColor1 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Label_ForeColor1 = Color.FromArgb(part)
                End If
            Case "Label_ForeColor2"
                If tOpen = "1" Then
                    label1.Label_ForeColor2 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Label_ForeColor2 = Color.FromArgb(part)
                End If
            Case "Label_ForeColorAnimation"
                If tOpen = "1" Then
                    label1.Label_ForeColorAnimation = part
                End If
                If tOpen = "2" Then
                    Label_ForeColorAnimation = part
                End If
            ' The speed follows the same CInt rule as Label_BackColorSpeed. For example, "2.5" is
            ' stored as 2, and non-numeric text throws InvalidCastException.
            Case "Label_ForeColorSpeed"
                If tOpen = "1" Then
                    label1.Label_ForeColorSpeed = CInt(part)
                End If
                If tOpen = "2" Then
                    Label_ForeColorSpeed = CInt(part)
                End If
            Case "Button_BackColor"
                If tOpen = "1" Then
                    ' Same pairing as for the label: Button_BackColor is copied from
                    ' button1.BackColor once it has been set.
                    button1.BackColor = Color.FromArgb(part)
                    button1.Button_BackColor = button1.BackColor
                End If
                If tOpen = "2" Then
                    Button_BackColor = Color.FromArgb(part)
                End If
            ' As with the label, a failed conversion leaves both button1.ForeColor and
            ' Button_ForeColor unchanged. The read-back line runs only after the first assignment
            ' has succeeded.
            Case "Button_ForeColor"
                If tOpen = "1" Then
                    button1.ForeColor = Color.FromArgb(part)
                    button1.Button_ForeColor = button1.ForeColor
                End If
                If tOpen = "2" Then
                    Button_ForeColor = Color.FromArgb(part)
                End If
            ' The button font goes through split_Font, as does every Font key in this method. All
            ' font values in a theme file therefore share one text format. Button_Font is read
            ' back from button1.Font after the assignment.
            Case "Button_Font"
                If tOpen = "1" Then
                    button1.Font = split_Font(part)
                    button1.Button_Font = button1.Font
                End If
                If tOpen = "2" Then
                    Button_Font = split_Font(part)
                End If
            ' No Me-prefixed field records the button flag. In mode "1" it lives only on button1,
            ' and mode "2" keeps it in the module-level Button_EnableSheme.
            Case "Button_EnableSheme"
                If tOpen = "1" Then
                    button1.Button_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Button_EnableSheme = CBool(part)
                End If
            Case "Button_TypeFillBackColor"
                If tOpen = "1" Then
                    button1.Button_TypeFillBackColor = part
                End If
                If tOpen = "2" Then
                    Button_TypeFillBackColor = part
                End If
            ' Button_BackColor1 and Button_BackColor2 are kept only on button1's own properties in
            ' mode "1". They do not change button1.BackColor and are not read back.
            Case "Button_BackColor1"
                If tOpen = "1" Then
                    button1.Button_BackColor1 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Button_BackColor1 = Color.FromArgb(part)
                End If
            Case "Button_BackColor2"
                If tOpen = "1" Then
                    button1.Button_BackColor2 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Button_BackColor2 = Color.FromArgb(part)
                End If
            Case "Button_BackColorAnimation"
                If tOpen = "1" Then
                    button1.Button_BackColorAnimation = part
                End If
                If tOpen = "2" Then
                    Button_BackColorAnimation = part
                End If
            ' The speed uses CInt. A fractional value is rounded to the nearest even integer, and
            ' text outside the Integer range throws OverflowException. Mode "2" stores the same
            ' result in Button_BackColorSpeed.
            Case "Button_BackColorSpeed"
                If tOpen = "1" Then
                    button1.Button_BackColorSpeed = CInt(part)
                End If
                If tOpen = "2" Then
                    Button_BackColorSpeed = CInt(part)
                End If
            ' Only the exact words "Standart", "Flat" and "Popup" are recognised. "Standard",
            ' "System" or any other word leaves the setting as it was. In mode "1" only the
            ' Button_FlatStyle property is assigned, not button1.FlatStyle.
            Case "Button_FlatStyle"
                ' part is already trimmed, so surrounding spaces do not matter. Otherwise the word
                ' must match exactly, including letter case under Option Compare Binary. With no
                ' Case Else, an unmatched word in either mode leaves Button_FlatStyle as it was.
                Select Case part
                    Case "Standart"
                        If tOpen = "1" Then
                            button1.Button_FlatStyle = FlatStyle.Standard
                        End If

                        If tOpen = "2" Then
                            Button_FlatStyle = FlatStyle.Standard
                        End If
                    Case "Flat"
                        If tOpen = "1" Then
                            button1.Button_FlatStyle = FlatStyle.Flat
                        End If
                        If tOpen = "2" Then
                            Button_FlatStyle = FlatStyle.Flat
                        End If
                    Case "Popup"
                        If tOpen = "1" Then
                            button1.Button_FlatStyle = FlatStyle.Popup
                        End If
                        If tOpen = "2" Then
                            Button_FlatStyle = FlatStyle.Popup
                        End If
                End Select
#Region "Form"

            ' In mode "1" FR itself is recoloured, and the value is also recorded in
            ' MeForm_BackColor, a field outside FR.
            Case "Form_BackColor"
                ' FR.BackColor is set before MeForm_BackColor is read back, so the field holds the
                ' colour FR actually accepted. A Form does not accept a background with alpha
                ' below 255. A value such as "0" or "16777215" therefore makes the setter throw
                ' ArgumentException in mode "1", and MeForm_BackColor then stays as it was.
                If tOpen = "1" Then
                    FR.BackColor = Color.FromArgb(part)
                    MeForm_BackColor = FR.BackColor
                End If

                If tOpen = "2" Then
                    ' Form_BackColor is a separate field from MeForm_BackColor. Loading a file in
                    ' mode "2" leaves the values recorded by an earlier mode "1" load in place,
                    ' and the reverse also holds. Mode "2" also stores an alpha below 255 without
                    ' complaint, because no form is involved.
                    Form_BackColor = Color.FromArgb(part)
                End If

            Case "Form_ForeColor"
                If tOpen = "1" Then
                    FR.ForeColor = Color.FromArgb(part)
                    MeForm_ForeColor = FR.ForeColor
                End If
                If tOpen = "2" Then
                    Form_ForeColor = Color.FromArgb(part)
                End If

            ' MeForm_Font is read back from FR.Font after the assignment. Child controls that have
            ' not been given their own Font take the form's font as an ambient value. This key can
            ' therefore change the text of many controls on FR at once, not just the form caption
            ' area.
            Case "Form_Font"
                If tOpen = "1" Then
                    FR.Font = split_Font(part)
                    MeForm_Font = FR.Font
                End If
                If tOpen = "2" Then
                    Form_Font = split_Font(part)
                End If

            ' Unlike the colour, font and opacity keys, this flag and the fill, second-colour and
            ' animation keys below only store a value in mode "1". FR does not change from them in
            ' this call.
            Case "Form_EnableSheme"
                If tOpen = "1" Then
                    MeForm_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Form_EnableSheme = CBool(part)
                End If

            Case "Form_TypeFill"
                If tOpen = "1" Then
                    MeForm_TypeFill = part
                End If
                If tOpen = "2" Then
                    Form_TypeFill = part
                End If

            ' Form_Color1 and Form_Color2 use the same signed ARGB rule as every other colour key.
            ' A value copied from another colour line in the same file works here unchanged.
            Case "Form_Color1"
                If tOpen = "1" Then
                    MeForm_Color1 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Form_Color1 = Color.FromArgb(part)
                End If
            Case "Form_Color2"
                If tOpen = "1" Then
                    MeForm_Color2 = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Form_Color2 = Color.FromArgb(part)
                End If

            Case "Form_EnableAnimation"
                If tOpen = "1" Then
                    MeForm_EnableAnimation = CBool(part)
                End If
                If tOpen = "2" Then
                    Form_EnableAnimation = CBool(part)
                End If

            ' The animation speed uses CInt, so a fractional value such as "3.5" becomes 4 and
            ' text outside the Integer range throws OverflowException. In mode "1" the value only
            ' reaches MeForm_AnimationSpeed.
            Case "Form_AnimationSpeed"
                If tOpen = "1" Then
                    MeForm_AnimationSpeed = CInt(part)
                End If
                If tOpen = "2" Then
                    Form_AnimationSpeed = CInt(part)
                End If

            ' Form.Opacity keeps its value within 0 to 1, and MeForm_Opacity is read back from FR,
            ' so it holds the limited value. Example: "1.5" gives FR.Opacity and MeForm_Opacity
            ' 1.0, while mode "2" stores 1.5 unchanged in Form_Opacity. CDbl reads the decimal
            ' separator of the current culture, so "0.85" and "0,85" are not read alike
            ' everywhere.
            Case "Form_Opacity"
                If tOpen = "1" Then
                    FR.Opacity = CDbl(part)
                    MeForm_Opacity = FR.Opacity
                End If
                If tOpen = "2" Then
                    Form_Opacity = CDbl(part)
                End If
#End Region
#Region "Text"
            ' For text boxes, mode "1" changes TextBox1 only. No Me-prefixed field records its
            ' colour, font or border; only the EnableSheme flag has one.
            Case "Text_BackColor"
                If tOpen = "1" Then
                    ' A TextBox does not accept a transparent background. A value whose alpha byte
                    ' is below 255, such as "0" or "16777215", makes this setter throw
                    ' ArgumentException in mode "1". Mode "2" stores the same value in
                    ' Text_BackColor without complaint.
                    TextBox1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Text_BackColor = Color.FromArgb(part)
                End If

            Case "Text_ForeColor"
                If tOpen = "1" Then
                    TextBox1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Text_ForeColor = Color.FromArgb(part)
                End If

            ' A single-line TextBox with AutoSize on sizes its height to its font. A larger font
            ' from split_Font can therefore make TextBox1 taller and shift the layout around it.
            Case "Text_Font"
                If tOpen = "1" Then
                    TextBox1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    Text_Font = split_Font(part)
                End If

            ' MeText_EnableSheme is the only mode "1" record kept for the text group. It is set
            ' even though this key does not touch TextBox1 itself.
            Case "Text_EnableSheme"
                If tOpen = "1" Then
                    MeText_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Text_EnableSheme = CBool(part)
                End If

            ' The border word must be exactly "Fixed3D", "FixedSingle" or "None"; anything else
            ' changes nothing.
            Case "Text_BorderStyle"
                Select Case part
                    Case "Fixed3D"
                        If tOpen = "1" Then
                            TextBox1.BorderStyle = BorderStyle.Fixed3D
                        End If
                        If tOpen = "2" Then
                            Text_BorderStyle = BorderStyle.Fixed3D
                        End If
                    Case "FixedSingle"
                        If tOpen = "1" Then
                            TextBox1.BorderStyle = BorderStyle.FixedSingle
                        End If
                        If tOpen = "2" Then
                            Text_BorderStyle = BorderStyle.FixedSingle
                        End If
                    Case "None"
                        If tOpen = "1" Then
                            TextBox1.BorderStyle = BorderStyle.None
                        End If
                        If tOpen = "2" Then
                            Text_BorderStyle = BorderStyle.None
                        End If
                End Select
#End Region
#Region "Group"
            ' GroupBox1 is recoloured directly. As with text boxes, no Me-prefixed field records
            ' the group's colours, font or flat style; only the EnableSheme key has one.
            Case "Group_BackColor"
                If tOpen = "1" Then
                    GroupBox1.BackColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Group_BackColor = Color.FromArgb(part)
                End If

            Case "Group_ForeColor"
                If tOpen = "1" Then
                    GroupBox1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Group_ForeColor = Color.FromArgb(part)
                End If

            ' Controls inside GroupBox1 that have no Font of their own inherit this font as an
            ' ambient value. A larger group font can therefore change the text size of its
            ' children too.
            Case "Group_Font"
                If tOpen = "1" Then
                    GroupBox1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    Group_Font = split_Font(part)
                End If
            ' MeGroup_EnableSheme is set in mode "1" without any change to GroupBox1. Whatever
            ' reads this flag decides what it means.
            Case "Group_EnableSheme"
                If tOpen = "1" Then
                    MeGroup_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Group_EnableSheme = CBool(part)
                End If

            ' As for buttons, "Standart" is the only word that selects FlatStyle.Standard. Here
            ' mode "1" sets GroupBox1.FlatStyle directly.
            Case "Group_FlatStyle"
                Select Case part
                    Case "Standart"
                        If tOpen = "1" Then
                            GroupBox1.FlatStyle = FlatStyle.Standard
                        End If
                        If tOpen = "2" Then
                            Group_FlatStyle = FlatStyle.Standard
                        End If
                    Case "Flat"
                        If tOpen = "1" Then
                            GroupBox1.FlatStyle = FlatStyle.Flat
                        End If
                        If tOpen = "2" Then
                            Group_FlatStyle = FlatStyle.Flat
                        End If
                    Case "Popup"
                        If tOpen = "1" Then
                            GroupBox1.FlatStyle = FlatStyle.Popup
                        End If
                        If tOpen = "2" Then
                            Group_FlatStyle = FlatStyle.Popup
                        End If
                End Select
#End Region
#Region "Combobox"
            ' The combo box group has four keys: back colour, fore colour, font and the
            ' EnableSheme flag. Unlike the text, tree, list and grid groups, it has no border key,
            ' and unlike the button, group and check groups, it has no flat-style key.
            Case "Cmb_BackColor"
                If tOpen = "1" Then
                    Combobox1.BackColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Cmb_BackColor = Color.FromArgb(part)
                End If
            Case "Cmb_ForeColor"
                If tOpen = "1" Then
                    Combobox1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Cmb_ForeColor = Color.FromArgb(part)
                End If

            ' A ComboBox sizes its height from its font. A larger font here therefore makes
            ' Combobox1 taller in mode "1".
            Case "Cmb_Font"
                If tOpen = "1" Then
                    Combobox1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    Cmb_Font = split_Font(part)
                End If
            Case "Cmb_EnableSheme"
                If tOpen = "1" Then
                    MeCmb_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Cmb_EnableSheme = CBool(part)
                End If

#End Region

#Region "Treeview"
            ' These colours set the TreeView's own defaults. A node that has its own BackColor or
            ' ForeColor keeps it, so such nodes do not change from this key.
            Case "Tree_BackColor"
                If tOpen = "1" Then
                    Treeview1.BackColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Tree_BackColor = Color.FromArgb(part)
                End If

            Case "Tree_ForeColor"
                If tOpen = "1" Then
                    Treeview1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Tree_ForeColor = Color.FromArgb(part)
                End If

            Case "Tree_Font"
                If tOpen = "1" Then
                    Treeview1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    Tree_Font = split_Font(part)
                End If
            ' MeTree_EnableSheme is the only mode "1" record kept for the tree group. Its colours,
            ' font and border are applied to Treeview1 without being stored.
            Case "Tree_EnableSheme"
                If tOpen = "1" Then
                    MeTree_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Tree_EnableSheme = CBool(part)
                End If
            ' Same three border words as for text boxes; any other value leaves Treeview1 and
            ' Tree_BorderStyle unchanged.
            Case "Tree_BorderStyle"
                Select Case part
                    Case "Fixed3D"
                        If tOpen = "1" Then
                            Treeview1.BorderStyle = BorderStyle.Fixed3D
                        End If
                        If tOpen = "2" Then
                            Tree_BorderStyle = BorderStyle.Fixed3D
                        End If
                    Case "FixedSingle"
                        If tOpen = "1" Then
                            Treeview1.BorderStyle = BorderStyle.FixedSingle
                        End If
                        If tOpen = "2" Then
                            Tree_BorderStyle = BorderStyle.FixedSingle
                        End If
                    Case "None"
                        If tOpen = "1" Then
                            Treeview1.BorderStyle = BorderStyle.None
                        End If
                        If tOpen = "2" Then
                            Tree_BorderStyle = BorderStyle.None
                        End If
                End Select
#End Region
#Region "List"
            ' The List_ keys target the ListView parameter ListView1. The CheckedListBox passed as
            ' List1 is styled by the Ckd_ keys further down, despite the similar names.
            Case "List_BackColor"
                If tOpen = "1" Then
                    ListView1.BackColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    List_BackColor = Color.FromArgb(part)
                End If

            ' This sets the ListView's default text colour. A ListViewItem that was given its own
            ' ForeColor keeps it.
            Case "List_ForeColor"
                If tOpen = "1" Then
                    ListView1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    List_ForeColor = Color.FromArgb(part)
                End If

            Case "List_Font"
                If tOpen = "1" Then
                    ListView1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    List_Font = split_Font(part)
                End If
            ' MeList_EnableSheme is stored in mode "1" without touching ListView1.
            Case "List_EnableSheme"
                If tOpen = "1" Then
                    MeList_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    List_EnableSheme = CBool(part)
                End If
            ' Same three border words; any other value leaves ListView1 and List_BorderStyle
            ' unchanged.
            Case "List_BorderStyle"
                Select Case part
                    Case "Fixed3D"
                        If tOpen = "1" Then
                            ListView1.BorderStyle = BorderStyle.Fixed3D
                        End If
                        If tOpen = "2" Then
                            List_BorderStyle = BorderStyle.Fixed3D
                        End If
                    Case "FixedSingle"
                        If tOpen = "1" Then
                            ListView1.BorderStyle = BorderStyle.FixedSingle
                        End If
                        If tOpen = "2" Then
                            List_BorderStyle = BorderStyle.FixedSingle
                        End If
                    Case "None"
                        If tOpen = "1" Then
                            ListView1.BorderStyle = BorderStyle.None
                        End If
                        If tOpen = "2" Then
                            List_BorderStyle = BorderStyle.None
                        End If
                End Select
#End Region
#Region "Link"
            Case "Link_BackColor"
                If tOpen = "1" Then
                    LinkLabel1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Link_BackColor = Color.FromArgb(part)
                End If

            ' A LinkLabel draws its link text in LinkColor, not ForeColor. This key therefore
            ' changes only the part of LinkLabel1's text that is not a link.
            Case "Link_ForeColor"
                If tOpen = "1" Then
                    LinkLabel1.ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    Link_ForeColor = Color.FromArgb(part)
                End If

            Case "Link_Font"
                If tOpen = "1" Then
                    LinkLabel1.Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    Link_Font = split_Font(part)
                End If
            ' The link group has no border or flat-style key, and MeLink_EnableSheme is its only
            ' Me-prefixed record.
            Case "Link_EnableSheme"
                If tOpen = "1" Then
                    MeLink_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Link_EnableSheme = CBool(part)
                End If
#End Region
#Region "Radio"
            ' The radio group has the same four keys as the link group. It has no flat-style key,
            ' unlike the button, group and check groups.
            Case "Radio_BackColor"
                If tOpen = "1" Then
                    RadioButton1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Radio_BackColor = Color.FromArgb(part)
                End If
            Case "Radio_ForeColor"
                If tOpen = "1" Then
                    RadioButton1.ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Radio_ForeColor = Color.FromArgb(part)
                End If
            Case "Radio_Font"
                If tOpen = "1" Then
                    RadioButton1.Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Radio_Font = split_Font(part)
                End If
            ' MeRadio_EnableSheme is set in mode "1"; RadioButton1 itself is not changed by this
            ' key.
            Case "Radio_EnableSheme"
                If tOpen = "1" Then
                    MeRadio_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Radio_EnableSheme = CBool(part)
                End If
#End Region
#Region "Check"
            ' Only CheckBox1 is recoloured. Other check boxes on FR keep their colours unless the
            ' caller repeats this call for each of them.
            Case "Check_BackColor"
                If tOpen = "1" Then
                    CheckBox1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Check_BackColor = Color.FromArgb(part)
                End If
            Case "Check_ForeColor"
                If tOpen = "1" Then
                    CheckBox1.ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Check_ForeColor = Color.FromArgb(part)
                End If
            Case "Check_Font"
                If tOpen = "1" Then
                    CheckBox1.Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Check_Font = split_Font(part)
                End If
            ' MeCheck_EnableSheme records the flag in mode "1". The check box's own properties do
            ' not change from it.
            Case "Check_EnableSheme"
                If tOpen = "1" Then
                    MeCheck_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Check_EnableSheme = CBool(part)
                End If

            ' As for buttons, "Standart" is the only word that selects FlatStyle.Standard. In mode
            ' "1" CheckBox1.FlatStyle is set directly.
            Case "Check_FlatStyle"
                Select Case part
                    Case "Standart"
                        If tOpen = "1" Then
                            CheckBox1.FlatStyle = FlatStyle.Standard
                        End If

                        If tOpen = "2" Then
                            Check_FlatStyle = FlatStyle.Standard
                        End If
                    Case "Flat"
                        If tOpen = "1" Then
                            CheckBox1.FlatStyle = FlatStyle.Flat
                        End If
                        If tOpen = "2" Then
                            Check_FlatStyle = FlatStyle.Flat
                        End If
                    Case "Popup"
                        If tOpen = "1" Then
                            CheckBox1.FlatStyle = FlatStyle.Popup
                        End If
                        If tOpen = "2" Then
                            Check_FlatStyle = FlatStyle.Popup
                        End If
                End Select
#End Region
#Region "check list"
            ' List1 is the CheckedListBox argument. The Ckd_ keys are its four keys, and like the
            ' combo box, the checked list has no border or flat-style key.
            Case "Ckd_BackColor"
                If tOpen = "1" Then
                    List1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Ckd_BackColor = Color.FromArgb(part)
                End If
            Case "Ckd_ForeColor"
                If tOpen = "1" Then
                    List1.ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Ckd_ForeColor = Color.FromArgb(part)
                End If
            Case "Ckd_Font"
                If tOpen = "1" Then
                    List1.Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Ckd_Font = split_Font(part)
                End If
            ' MeCkd_EnableSheme is the only mode "1" record kept for the checked list.
            Case "Ckd_EnableSheme"
                If tOpen = "1" Then
                    MeCkd_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Ckd_EnableSheme = CBool(part)
                End If
#End Region

#Region "Report"


            ' BackColor is assigned through the viewer's declared type. The ForeColor and Font
            ' keys below go through a cast to Control instead.
            Case "Report_BackColor"
                If tOpen = "1" Then
                    Report1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Report_BackColor = Color.FromArgb(part)
                End If

            Case "Report_ForeColor"
                If tOpen = "1" Then
                    ' The cast makes the assignment bind to Control's ForeColor member. A member
                    ' of the same name that CrystalReportViewer declares by shadowing is therefore
                    ' not the one called. An overriding member would still run, since overrides
                    ' bind at run time.
                    CType(Report1, Control).ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Report_ForeColor = Color.FromArgb(part)
                End If

            Case "Report_Font"
                If tOpen = "1" Then
                    ' The same cast to Control is used for the font. split_Font's result goes onto
                    ' the Control-level Font property of Report1.
                    CType(Report1, Control).Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Report_Font = split_Font(part)
                End If
            ' MeReport_EnableSheme is stored in mode "1" without any change to Report1.
            Case "Report_EnableSheme"
                If tOpen = "1" Then
                    MeReport_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Report_EnableSheme = CBool(part)
                End If
#End Region
#Region "TabPage"
            ' Only TabPage1 is recoloured. Other pages of its TabControl keep their colours unless
            ' they are passed in separate calls.
            Case "TabPage_BackColor"
                If tOpen = "1" Then
                    TabPage1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    TabPage_BackColor = Color.FromArgb(part)
                End If

            Case "TabPage_ForeColor"
                If tOpen = "1" Then
                    TabPage1.ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    TabPage_ForeColor = Color.FromArgb(part)
                End If

            ' Controls on TabPage1 that have no Font of their own inherit this font as an ambient
            ' value.
            Case "TabPage_Font"
                If tOpen = "1" Then
                    TabPage1.Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    TabPage_Font = split_Font(part)
                End If

            ' MeTabPage_EnableSheme is the mode "1" record for the tab page group; TabPage1 is not
            ' touched by this key.
            Case "TabPage_EnableSheme"
                If tOpen = "1" Then
                    MeTabPage_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    TabPage_EnableSheme = CBool(part)
                End If
#End Region
#Region "Grid"

            ' On the DataGrid, BackColor is the background of the grid's rows.
            ' Grid_BackgroundColor further down colours the area of the control that rows do not
            ' cover.
            Case "Grid_BackColor"
                If tOpen = "1" Then
                    DataGrid1.BackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_BackColor = Color.FromArgb(part)
                End If
            Case "Grid_ForeColor"
                If tOpen = "1" Then
                    DataGrid1.ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_ForeColor = Color.FromArgb(part)
                End If

            Case "Grid_Font"
                If tOpen = "1" Then
                    DataGrid1.Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Grid_Font = split_Font(part)
                End If
            ' MeGrid_EnableSheme is the only Me-prefixed record for the grid group. All the other
            ' Grid_ keys in mode "1" go straight onto DataGrid1.
            Case "Grid_EnableSheme"
                If tOpen = "1" Then
                    MeGrid_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Grid_EnableSheme = CBool(part)
                End If

            ' The caption and header fonts are separate keys from Grid_Font, and each one calls
            ' split_Font on its own value.
            Case "Grid_CaptionFont"
                If tOpen = "1" Then
                    DataGrid1.CaptionFont = split_Font(part)
                End If

                If tOpen = "2" Then
                    Grid_CaptionFont = split_Font(part)
                End If
            Case "Grid_HeaderFont"
                If tOpen = "1" Then
                    DataGrid1.HeaderFont = split_Font(part)
                End If

                If tOpen = "2" Then
                    Grid_HeaderFont = split_Font(part)
                End If
            ' The caption colours style the DataGrid's caption bar, separately from the row
            ' colours and from the header colours below.
            Case "Grid_CaptionBackColor"
                If tOpen = "1" Then
                    DataGrid1.CaptionBackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_CaptionBackColor = Color.FromArgb(part)
                End If
            Case "Grid_CaptionForeColor"
                If tOpen = "1" Then
                    DataGrid1.CaptionForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_CaptionForeColor = Color.FromArgb(part)
                End If
            ' The grid line colour affects only the lines between cells. It is parsed with the
            ' same signed ARGB rule as the other colours.
            Case "Grid_GridLineColor"
                If tOpen = "1" Then
                    DataGrid1.GridLineColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_GridLineColor = Color.FromArgb(part)
                End If
            ' The header colours are for the column and row headers. Their font comes from the
            ' separate Grid_HeaderFont key.
            Case "Grid_HeaderBackColor"
                If tOpen = "1" Then
                    DataGrid1.HeaderBackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_HeaderBackColor = Color.FromArgb(part)
                End If
            Case "Grid_HeaderForeColor"
                If tOpen = "1" Then
                    DataGrid1.HeaderForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_HeaderForeColor = Color.FromArgb(part)
                End If

            ' The selection colours are used for the selected rows or cells of DataGrid1. They are
            ' independent of the ordinary fore and back colours.
            Case "Grid_SelectionForeColor"
                If tOpen = "1" Then
                    DataGrid1.SelectionForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_SelectionForeColor = Color.FromArgb(part)
                End If

            Case "Grid_SelectionBackColor"
                If tOpen = "1" Then
                    DataGrid1.SelectionBackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_SelectionBackColor = Color.FromArgb(part)
                End If

            ' The parent-rows colours style the band a DataGrid shows above the rows while a child
            ' table is being viewed.
            Case "Grid_ParentRowsBackColor"
                If tOpen = "1" Then
                    DataGrid1.ParentRowsBackColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_ParentRowsBackColor = Color.FromArgb(part)
                End If

            Case "Grid_ParentRowsForeColor"
                If tOpen = "1" Then
                    DataGrid1.ParentRowsForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_ParentRowsForeColor = Color.FromArgb(part)
                End If

            ' BackgroundColor colours the empty part of DataGrid1, for example below the last row.
            ' A grid with few rows shows much of this colour.
            Case "Grid_BackgroundColor"
                If tOpen = "1" Then
                    DataGrid1.BackgroundColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Grid_BackgroundColor = Color.FromArgb(part)
                End If

            ' Same three border words; any other value leaves DataGrid1 and Grid_BorderStyle
            ' unchanged.
            Case "Grid_BorderStyle"
                Select Case part
                    Case "Fixed3D"
                        If tOpen = "1" Then
                            DataGrid1.BorderStyle = BorderStyle.Fixed3D
                        End If
                        If tOpen = "2" Then
                            Grid_BorderStyle = BorderStyle.Fixed3D
                        End If
                    Case "FixedSingle"
                        If tOpen = "1" Then
                            DataGrid1.BorderStyle = BorderStyle.FixedSingle
                        End If
                        If tOpen = "2" Then
                            Grid_BorderStyle = BorderStyle.FixedSingle
                        End If
                    Case "None"
                        If tOpen = "1" Then
                            DataGrid1.BorderStyle = BorderStyle.None
                        End If
                        If tOpen = "2" Then
                            Grid_BorderStyle = BorderStyle.None
                        End If
                End Select
#End Region
#Region "MainLine"
            ' The MainLine, Main, Context and Status keys never touch a passed control. Mode "1"
            ' only fills the Me-prefixed fields, so the window does not change from this call.
            Case "MainLine_BackColor1"
                If tOpen = "1" Then
                    MeMainLine_BackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_BackColor1 = Color.FromArgb(part)
                End If
            Case "MainLine_BackColor2"
                If tOpen = "1" Then
                    MeMainLine_BackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_BackColor2 = Color.FromArgb(part)
                End If

            ' Each of the MainLine, Main and Context groups has a 1/2 colour pair for normal
            ' drawing and another 1/2 pair under Sele-named keys. It also has a separate font for
            ' each, plus one fill-type text per pair. How a pair and its fill type combine is
            ' decided by the code that reads these fields.
            Case "MainLine_SeleBackColor1"
                If tOpen = "1" Then
                    MeMainLine_SeleBackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_SeleBackColor1 = Color.FromArgb(part)
                End If
            Case "MainLine_SeleBackColor2"
                If tOpen = "1" Then
                    MeMainLine_SeleBackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_SeleBackColor2 = Color.FromArgb(part)
                End If

            Case "MainLine_ForeColor1"
                If tOpen = "1" Then
                    MeMainLine_ForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_ForeColor1 = Color.FromArgb(part)
                End If
            Case "MainLine_ForeColor2"
                If tOpen = "1" Then
                    MeMainLine_ForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_ForeColor2 = Color.FromArgb(part)
                End If


            Case "MainLine_SeleForeColor1"
                If tOpen = "1" Then
                    MeMainLine_SeleForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_SeleForeColor1 = Color.FromArgb(part)
                End If
            Case "MainLine_SeleForeColor2"
                If tOpen = "1" Then
                    MeMainLine_SeleForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    MainLine_SeleForeColor2 = Color.FromArgb(part)
                End If

            ' MainLine_Font and MainLine_SeleFont each call split_Font on their own value. The two
            ' may therefore name entirely different fonts, and a file that gives only one leaves
            ' the other as it was.
            Case "MainLine_Font"
                If tOpen = "1" Then
                    MeMainLine_Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    MainLine_Font = split_Font(part)
                End If

            Case "MainLine_SeleFont"
                If tOpen = "1" Then
                    MeMainLine_SeleFont = split_Font(part)
                End If

                If tOpen = "2" Then
                    MainLine_SeleFont = split_Font(part)
                End If

            ' Fill types here are stored as raw text, unchecked, in both modes.
            Case "MainLine_TypeFillBackColor"
                If tOpen = "1" Then
                    MeMainLine_TypeFillBackColor = part
                End If

                If tOpen = "2" Then
                    MainLine_TypeFillBackColor = part
                End If

            Case "MainLine_TypeFillSeleBackColor"
                If tOpen = "1" Then
                    MeMainLine_TypeFillSeleBackColor = part
                End If

                If tOpen = "2" Then
                    MainLine_TypeFillSeleBackColor = part
                End If


            ' The fore-colour fill types are kept apart from the back-colour ones. A file can give
            ' a different fill type to the text than to the background of the same area.
            Case "MainLine_TypeFillForeColor"
                If tOpen = "1" Then
                    MeMainLine_TypeFillForeColor = part
                End If

                If tOpen = "2" Then
                    MainLine_TypeFillForeColor = part
                End If

            Case "MainLine_TypeFillSeleForeColor"
                If tOpen = "1" Then
                    MeMainLine_TypeFillSeleForeColor = part
                End If

                If tOpen = "2" Then
                    MainLine_TypeFillSeleForeColor = part
                End If
#End Region
#Region "Main"
            ' The Main group repeats the MainLine layout. It adds a LeftColor pair with its own
            ' fill type, Main_TypeFillLeftColor, further down.
            Case "Main_BackColor1"
                If tOpen = "1" Then
                    MeMain_BackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_BackColor1 = Color.FromArgb(part)
                End If
            Case "Main_BackColor2"
                If tOpen = "1" Then
                    MeMain_BackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_BackColor2 = Color.FromArgb(part)
                End If

            Case "Main_SeleBackColor1"
                If tOpen = "1" Then
                    MeMain_SeleBackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_SeleBackColor1 = Color.FromArgb(part)
                End If

            Case "Main_SeleBackColor2"
                If tOpen = "1" Then
                    MeMain_SeleBackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_SeleBackColor2 = Color.FromArgb(part)
                End If

            Case "Main_ForeColor1"
                If tOpen = "1" Then
                    MeMain_ForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_ForeColor1 = Color.FromArgb(part)
                End If
            Case "Main_ForeColor2"
                If tOpen = "1" Then
                    MeMain_ForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_ForeColor2 = Color.FromArgb(part)
                End If

            Case "Main_SeleForeColor1"
                If tOpen = "1" Then
                    MeMain_SeleForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_SeleForeColor1 = Color.FromArgb(part)
                End If

            Case "Main_SeleForeColor2"
                If tOpen = "1" Then
                    MeMain_SeleForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_SeleForeColor2 = Color.FromArgb(part)
                End If

            ' Main_LeftColor1 and Main_LeftColor2 are a third colour pair for this group. In mode
            ' "1" they go only into the Me-prefixed fields.
            Case "Main_LeftColor1"
                If tOpen = "1" Then
                    MeMain_LeftColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_LeftColor1 = Color.FromArgb(part)
                End If

            Case "Main_LeftColor2"
                If tOpen = "1" Then
                    MeMain_LeftColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Main_LeftColor2 = Color.FromArgb(part)
                End If

            ' The Main fonts are built separately by split_Font, as in the MainLine group.
            Case "Main_Font"
                If tOpen = "1" Then
                    MeMain_Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Main_Font = split_Font(part)
                End If

            Case "Main_SeleFont"
                If tOpen = "1" Then
                    MeMain_SeleFont = split_Font(part)
                End If

                If tOpen = "2" Then
                    Main_SeleFont = split_Font(part)
                End If


            Case "Main_TypeFillBackColor"
                If tOpen = "1" Then
                    MeMain_TypeFillBackColor = part
                End If

                If tOpen = "2" Then
                    Main_TypeFillBackColor = part
                End If


            Case "Main_TypeFillSeleBackColor"
                If tOpen = "1" Then
                    MeMain_TypeFillSeleBackColor = part
                End If

                If tOpen = "2" Then
                    Main_TypeFillSeleBackColor = part
                End If

            Case "Main_TypeFillForeColor"
                If tOpen = "1" Then
                    MeMain_TypeFillForeColor = part
                End If

                If tOpen = "2" Then
                    Main_TypeFillForeColor = part
                End If


            Case "Main_TypeFillSeleForeColor"
                If tOpen = "1" Then
                    MeMain_TypeFillSeleForeColor = part
                End If

                If tOpen = "2" Then
                    Main_TypeFillSeleForeColor = part
                End If

            ' This fill type belongs to the LeftColor pair above. Like the other fill types, it is
            ' stored as unchecked text.
            Case "Main_TypeFillLeftColor"
                If tOpen = "1" Then
                    MeMain_TypeFillLeftColor = part
                End If

                If tOpen = "2" Then
                    Main_TypeFillLeftColor = part
                End If
#End Region
#Region "Context"


            ' Unlike MainLine and Main, the Context group has its own EnableSheme flag. It also
            ' adds a Disabled fore-colour pair with a fill type of its own,
            ' Context_TypeFillDisabledForeColor.
            Case "Context_EnableSheme"
                If tOpen = "1" Then
                    MeContext_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Context_EnableSheme = CBool(part)
                End If

            Case "Context_BackColor1"
                If tOpen = "1" Then
                    MeContext_BackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_BackColor1 = Color.FromArgb(part)
                End If
            Case "Context_BackColor2"
                If tOpen = "1" Then
                    MeContext_BackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_BackColor2 = Color.FromArgb(part)
                End If

            Case "Context_SeleBackColor1"
                If tOpen = "1" Then
                    MeContext_SeleBackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_SeleBackColor1 = Color.FromArgb(part)
                End If
            Case "Context_SeleBackColor2"
                If tOpen = "1" Then
                    MeContext_SeleBackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_SeleBackColor2 = Color.FromArgb(part)
                End If

            Case "Context_ForeColor1"
                If tOpen = "1" Then
                    MeContext_ForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_ForeColor1 = Color.FromArgb(part)
                End If
            Case "Context_ForeColor2"
                If tOpen = "1" Then
                    MeContext_ForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_ForeColor2 = Color.FromArgb(part)
                End If

            Case "Context_SeleForeColor1"
                If tOpen = "1" Then
                    MeContext_SeleForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_SeleForeColor1 = Color.FromArgb(part)
                End If
            Case "Context_SeleForeColor2"
                If tOpen = "1" Then
                    MeContext_SeleForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_SeleForeColor2 = Color.FromArgb(part)
                End If


            ' The Disabled colours form a third fore-colour pair beside the normal and Sele-named
            ' ones. In mode "1" they too are stored only in Me-prefixed fields.
            Case "Context_DisabledForeColor1"
                If tOpen = "1" Then
                    MeContext_DisabledForeColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_DisabledForeColor1 = Color.FromArgb(part)
                End If
            Case "Context_DisabledForeColor2"
                If tOpen = "1" Then
                    MeContext_DisabledForeColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Context_DisabledForeColor2 = Color.FromArgb(part)
                End If

            Case "Context_Font"
                If tOpen = "1" Then
                    MeContext_Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Context_Font = split_Font(part)
                End If

            ' Context_SeleFont is parsed separately from Context_Font, so the two may differ.
            Case "Context_SeleFont"
                If tOpen = "1" Then
                    MeContext_SeleFont = split_Font(part)
                End If

                If tOpen = "2" Then
                    Context_SeleFont = split_Font(part)
                End If

            Case "Context_TypeFillBackColor"
                If tOpen = "1" Then
                    MeContext_TypeFillBackColor = part
                End If

                If tOpen = "2" Then
                    Context_TypeFillBackColor = part
                End If

            Case "Context_TypeFillSeleBackColor"
                If tOpen = "1" Then
                    MeContext_TypeFillSeleBackColor = part
                End If

                If tOpen = "2" Then
                    Context_TypeFillSeleBackColor = part
                End If

            Case "Context_TypeFillForeColor"
                If tOpen = "1" Then
                    MeContext_TypeFillForeColor = part
                End If

                If tOpen = "2" Then
                    Context_TypeFillForeColor = part
                End If

            Case "Context_TypeFillSeleForeColor"
                If tOpen = "1" Then
                    MeContext_TypeFillSeleForeColor = part
                End If

                If tOpen = "2" Then
                    Context_TypeFillSeleForeColor = part
                End If

            ' The fill type for the Disabled pair is raw text, like every other fill type here.
            Case "Context_TypeFillDisabledForeColor"
                If tOpen = "1" Then
                    MeContext_TypeFillDisabledForeColor = part
                End If

                If tOpen = "2" Then
                    Context_TypeFillDisabledForeColor = part
                End If

#End Region
#Region "MainForm"
            ' In this region only the opacity key changes FR in mode "1". MainForm_BackColor,
            ' MainForm_ForeColor and MainForm_Font only fill Me-prefixed fields, unlike the Form_
            ' keys of the same suffix.
            Case "MainForm_EnableSheme"
                If tOpen = "1" Then
                    MeMainForm_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    MainForm_EnableSheme = CBool(part)
                End If
            ' A MainForm_BackColor line in mode "1" leaves FR's colour as it was. Only
            ' Form_BackColor recolours FR. A file that should change the window's colour must
            ' therefore use the Form_ key.
            Case "MainForm_BackColor"
                If tOpen = "1" Then
                    MeMainForm_BackColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    MainForm_BackColor = Color.FromArgb(part)
                End If

            Case "MainForm_ForeColor"
                If tOpen = "1" Then
                    MeMainForm_ForeColor = Color.FromArgb(part)
                End If
                If tOpen = "2" Then
                    MainForm_ForeColor = Color.FromArgb(part)
                End If
            ' MainForm_Font in mode "1" only fills MeMainForm_Font. FR.Font is changed by
            ' Form_Font, not by this key.
            Case "MainForm_Font"
                If tOpen = "1" Then
                    MeMainForm_Font = split_Font(part)
                End If
                If tOpen = "2" Then
                    MainForm_Font = split_Font(part)
                End If
            ' This key also sets FR.Opacity, the same property Form_Opacity sets. When a file has
            ' both, whichever line comes later decides the window's opacity. The value is read
            ' back from FR, so MeMainForm_Opacity holds the value limited to 0 to 1, while mode
            ' "2" stores the parsed number as it is.
            Case "MainForm_Opacity"
                If tOpen = "1" Then
                    FR.Opacity = CDbl(part)
                    MeMainForm_Opacity = FR.Opacity
                End If
                If tOpen = "2" Then
                    MainForm_Opacity = CDbl(part)
                End If
#End Region
#Region "Status"
            ' The Status group differs from the MainLine, Main and Context layout. It has one
            ' fill-type key, Status_TypeFill, a single ForeColor with no 1/2 pair, and no
            ' Sele-named keys.
            Case "Status_EnableSheme"
                If tOpen = "1" Then
                    MeStatus_EnableSheme = CBool(part)
                End If
                If tOpen = "2" Then
                    Status_EnableSheme = CBool(part)
                End If
            Case "Status_BackColor1"
                If tOpen = "1" Then
                    MeStatus_BackColor1 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Status_BackColor1 = Color.FromArgb(part)
                End If
            Case "Status_BackColor2"
                If tOpen = "1" Then
                    MeStatus_BackColor2 = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Status_BackColor2 = Color.FromArgb(part)
                End If

            ' Status_ForeColor is a single colour, unlike the 1/2 pairs of the other area groups.
            ' It is parsed with the same signed ARGB rule.
            Case "Status_ForeColor"
                If tOpen = "1" Then
                    MeStatus_ForeColor = Color.FromArgb(part)
                End If

                If tOpen = "2" Then
                    Status_ForeColor = Color.FromArgb(part)
                End If

            ' Status_Font goes through split_Font like every font key, and in mode "1" it reaches
            ' only MeStatus_Font.
            Case "Status_Font"
                If tOpen = "1" Then
                    MeStatus_Font = split_Font(part)
                End If

                If tOpen = "2" Then
                    Status_Font = split_Font(part)
                End If

            ' The status fill type is stored as raw text, like the other fill types.
            Case "Status_TypeFill"
                If tOpen = "1" Then
                    MeStatus_TypeFill = part
                End If

                If tOpen = "2" Then
                    Status_TypeFill = part
                End If
#End Region

        End Select
    End Sub

End Module
