Partial Public Class frmIcon
    Inherits Computers_Keeper.parent

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As New System.Resources.ResourceManager(GetType(frmIcon))
        '
        'Button319
        '
        Me.Button319.Location = New System.Drawing.Point(168, 168)
        Me.Button319.Name = "Button319"
        Me.Button319.Size = New System.Drawing.Size(32, 32)
        Me.Button319.TabIndex = 16
        '
        'Button320
        '
        Me.Button320.Image = CType(resources.GetObject("Button320.Image"), System.Drawing.Bitmap)
        Me.Button320.Location = New System.Drawing.Point(128, 168)
        Me.Button320.Name = "Button320"
        Me.Button320.Size = New System.Drawing.Size(32, 32)
        Me.Button320.TabIndex = 15
        '
        'Button321
        '
        Me.Button321.Image = CType(resources.GetObject("Button321.Image"), System.Drawing.Bitmap)
        Me.Button321.Location = New System.Drawing.Point(208, 168)
        Me.Button321.Name = "Button321"
        Me.Button321.Size = New System.Drawing.Size(32, 32)
        Me.Button321.TabIndex = 14
        '
        'Button322
        '
        Me.Button322.Image = CType(resources.GetObject("Button322.Image"), System.Drawing.Bitmap)
        Me.Button322.Location = New System.Drawing.Point(248, 168)
        Me.Button322.Name = "Button322"
        Me.Button322.Size = New System.Drawing.Size(32, 32)
        Me.Button322.TabIndex = 13
        '
        'Button323
        '
        Me.Button323.Image = CType(resources.GetObject("Button323.Image"), System.Drawing.Bitmap)
        Me.Button323.Location = New System.Drawing.Point(288, 168)
        Me.Button323.Name = "Button323"
        Me.Button323.Size = New System.Drawing.Size(32, 32)
        Me.Button323.TabIndex = 12
        '
        'Button324
        '
        Me.Button324.Image = CType(resources.GetObject("Button324.Image"), System.Drawing.Bitmap)
        Me.Button324.Location = New System.Drawing.Point(328, 168)
        Me.Button324.Name = "Button324"
        Me.Button324.Size = New System.Drawing.Size(32, 32)
        Me.Button324.TabIndex = 11
        '
        'Button325
        '
        Me.Button325.Image = CType(resources.GetObject("Button325.Image"), System.Drawing.Bitmap)
        Me.Button325.Location = New System.Drawing.Point(88, 168)
        Me.Button325.Name = "Button325"
        Me.Button325.Size = New System.Drawing.Size(32, 32)
        Me.Button325.TabIndex = 10
        '
        'Button326
        '
        Me.Button326.Image = CType(resources.GetObject("Button326.Image"), System.Drawing.Bitmap)
        Me.Button326.Location = New System.Drawing.Point(48, 168)
        Me.Button326.Name = "Button326"
        Me.Button326.Size = New System.Drawing.Size(32, 32)
        Me.Button326.TabIndex = 9
        '
        'Button318
        '
        Me.Button318.Image = CType(resources.GetObject("Button318.Image"), System.Drawing.Bitmap)
        Me.Button318.Location = New System.Drawing.Point(488, 168)
        Me.Button318.Name = "Button318"
        Me.Button318.Size = New System.Drawing.Size(32, 32)
        Me.Button318.TabIndex = 8
        '
        'Button317
        '
        Me.Button317.Image = CType(resources.GetObject("Button317.Image"), System.Drawing.Bitmap)
        Me.Button317.Location = New System.Drawing.Point(448, 168)
        Me.Button317.Name = "Button317"
        Me.Button317.Size = New System.Drawing.Size(32, 32)
        Me.Button317.TabIndex = 7
        '
        'Button316
        '
        Me.Button316.Image = CType(resources.GetObject("Button316.Image"), System.Drawing.Bitmap)
        Me.Button316.Location = New System.Drawing.Point(528, 168)
        Me.Button316.Name = "Button316"
        Me.Button316.Size = New System.Drawing.Size(32, 32)
        Me.Button316.TabIndex = 6
        '
        'Button315
        '
        Me.Button315.Image = CType(resources.GetObject("Button315.Image"), System.Drawing.Bitmap)
        Me.Button315.Location = New System.Drawing.Point(568, 168)
        Me.Button315.Name = "Button315"
        Me.Button315.Size = New System.Drawing.Size(32, 32)
        Me.Button315.TabIndex = 5
        '
        'Button314
        '
        Me.Button314.Image = CType(resources.GetObject("Button314.Image"), System.Drawing.Bitmap)
        Me.Button314.Location = New System.Drawing.Point(608, 168)
        Me.Button314.Name = "Button314"
        Me.Button314.Size = New System.Drawing.Size(32, 32)
        Me.Button314.TabIndex = 4
        '
        'Button313
        '
        Me.Button313.Image = CType(resources.GetObject("Button313.Image"), System.Drawing.Bitmap)
        Me.Button313.Location = New System.Drawing.Point(648, 168)
        Me.Button313.Name = "Button313"
        Me.Button313.Size = New System.Drawing.Size(32, 32)
        Me.Button313.TabIndex = 3
        '
        'Button312
        '
        Me.Button312.Image = CType(resources.GetObject("Button312.Image"), System.Drawing.Bitmap)
        Me.Button312.Location = New System.Drawing.Point(408, 168)
        Me.Button312.Name = "Button312"
        Me.Button312.Size = New System.Drawing.Size(32, 32)
        Me.Button312.TabIndex = 2
        '
        'Button311
        '
        Me.Button311.Image = CType(resources.GetObject("Button311.Image"), System.Drawing.Bitmap)
        Me.Button311.Location = New System.Drawing.Point(368, 168)
        Me.Button311.Name = "Button311"
        Me.Button311.Size = New System.Drawing.Size(32, 32)
        Me.Button311.TabIndex = 1
        '
        'Button310
        '
        Me.Button310.Image = CType(resources.GetObject("Button310.Image"), System.Drawing.Bitmap)
        Me.Button310.Location = New System.Drawing.Point(8, 168)
        Me.Button310.Name = "Button310"
        Me.Button310.Size = New System.Drawing.Size(32, 32)
        Me.Button310.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button785, Me.Button786, Me.Button787, Me.Button788, Me.Button789, Me.Button790, Me.Button791, Me.Button792, Me.Button793, Me.Button794, Me.Button795, Me.Button796, Me.Button797, Me.Button798, Me.Button799, Me.Button800, Me.Button801, Me.Button802, Me.Button767, Me.Button768, Me.Button769, Me.Button770, Me.Button771, Me.Button772, Me.Button773, Me.Button774, Me.Button775, Me.Button776, Me.Button777, Me.Button778, Me.Button779, Me.Button780, Me.Button781, Me.Button782, Me.Button783, Me.Button784, Me.Button749, Me.Button750, Me.Button751, Me.Button752, Me.Button753, Me.Button754, Me.Button755, Me.Button756, Me.Button757, Me.Button758, Me.Button759, Me.Button760, Me.Button761, Me.Button762, Me.Button763, Me.Button764, Me.Button765, Me.Button766, Me.Button731, Me.Button732, Me.Button733, Me.Button734, Me.Button735, Me.Button736, Me.Button737, Me.Button738, Me.Button739, Me.Button740, Me.Button741, Me.Button742, Me.Button743, Me.Button744, Me.Button745, Me.Button746, Me.Button747, Me.Button748, Me.Button713, Me.Button714, Me.Button715, Me.Button716, Me.Button717, Me.Button718, Me.Button719, Me.Button720, Me.Button721, Me.Button722, Me.Button723, Me.Button724, Me.Button725, Me.Button726, Me.Button727, Me.Button728, Me.Button729, Me.Button730, Me.Button695, Me.Button696, Me.Button697, Me.Button698, Me.Button699, Me.Button700, Me.Button701, Me.Button702, Me.Button703, Me.Button704, Me.Button705, Me.Button706, Me.Button707, Me.Button708, Me.Button709, Me.Button710, Me.Button711, Me.Button712, Me.Button677, Me.Button678, Me.Button679, Me.Button680, Me.Button681, Me.Button682, Me.Button683, Me.Button684, Me.Button685, Me.Button686, Me.Button687, Me.Button688, Me.Button689, Me.Button690, Me.Button691, Me.Button692, Me.Button693, Me.Button694, Me.Button659, Me.Button660, Me.Button661, Me.Button662, Me.Button663, Me.Button664, Me.Button665, Me.Button666, Me.Button667, Me.Button668, Me.Button669, Me.Button670, Me.Button671, Me.Button672, Me.Button673, Me.Button674, Me.Button675, Me.Button676, Me.Button653, Me.Button654, Me.Button655, Me.Button656, Me.Button657, Me.Button658, Me.Button647, Me.Button648, Me.Button649, Me.Button650, Me.Button651, Me.Button652, Me.Button646, Me.Button645, Me.Button644, Me.Button643, Me.Button642, Me.Button641})
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(728, 372)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Дополнительные картинки"
        '
        'Button785
        '
        Me.Button785.Image = CType(resources.GetObject("Button785.Image"), System.Drawing.Bitmap)
        Me.Button785.Location = New System.Drawing.Point(528, 328)
        Me.Button785.Name = "Button785"
        Me.Button785.Size = New System.Drawing.Size(32, 32)
        Me.Button785.TabIndex = 258
        '
        'Button786
        '
        Me.Button786.Image = CType(resources.GetObject("Button786.Image"), System.Drawing.Bitmap)
        Me.Button786.Location = New System.Drawing.Point(568, 328)
        Me.Button786.Name = "Button786"
        Me.Button786.Size = New System.Drawing.Size(32, 32)
        Me.Button786.TabIndex = 257
        '
        'Button787
        '
        Me.Button787.Image = CType(resources.GetObject("Button787.Image"), System.Drawing.Bitmap)
        Me.Button787.Location = New System.Drawing.Point(608, 328)
        Me.Button787.Name = "Button787"
        Me.Button787.Size = New System.Drawing.Size(32, 32)
        Me.Button787.TabIndex = 256
        '
        'Button788
        '
        Me.Button788.Image = CType(resources.GetObject("Button788.Image"), System.Drawing.Bitmap)
        Me.Button788.Location = New System.Drawing.Point(648, 328)
        Me.Button788.Name = "Button788"
        Me.Button788.Size = New System.Drawing.Size(32, 32)
        Me.Button788.TabIndex = 255
        '
        'Button789
        '
        Me.Button789.Image = CType(resources.GetObject("Button789.Image"), System.Drawing.Bitmap)
        Me.Button789.Location = New System.Drawing.Point(688, 328)
        Me.Button789.Name = "Button789"
        Me.Button789.Size = New System.Drawing.Size(32, 32)
        Me.Button789.TabIndex = 254
        '
        'Button790
        '
        Me.Button790.Image = CType(resources.GetObject("Button790.Image"), System.Drawing.Bitmap)
        Me.Button790.Location = New System.Drawing.Point(488, 328)
        Me.Button790.Name = "Button790"
        Me.Button790.Size = New System.Drawing.Size(32, 32)
        Me.Button790.TabIndex = 253
        '
        'Button791
        '
        Me.Button791.Image = CType(resources.GetObject("Button791.Image"), System.Drawing.Bitmap)
        Me.Button791.Location = New System.Drawing.Point(288, 328)
        Me.Button791.Name = "Button791"
        Me.Button791.Size = New System.Drawing.Size(32, 32)
        Me.Button791.TabIndex = 252
        '
        'Button792
        '
        Me.Button792.Image = CType(resources.GetObject("Button792.Image"), System.Drawing.Bitmap)
        Me.Button792.Location = New System.Drawing.Point(328, 328)
        Me.Button792.Name = "Button792"
        Me.Button792.Size = New System.Drawing.Size(32, 32)
        Me.Button792.TabIndex = 251
        '
        'Button793
        '
        Me.Button793.Image = CType(resources.GetObject("Button793.Image"), System.Drawing.Bitmap)
        Me.Button793.Location = New System.Drawing.Point(368, 328)
        Me.Button793.Name = "Button793"
        Me.Button793.Size = New System.Drawing.Size(32, 32)
        Me.Button793.TabIndex = 250
        '
        'Button794
        '
        Me.Button794.Image = CType(resources.GetObject("Button794.Image"), System.Drawing.Bitmap)
        Me.Button794.Location = New System.Drawing.Point(408, 328)
        Me.Button794.Name = "Button794"
        Me.Button794.Size = New System.Drawing.Size(32, 32)
        Me.Button794.TabIndex = 249
        '
        'Button795
        '
        Me.Button795.Image = CType(resources.GetObject("Button795.Image"), System.Drawing.Bitmap)
        Me.Button795.Location = New System.Drawing.Point(448, 328)
        Me.Button795.Name = "Button795"
        Me.Button795.Size = New System.Drawing.Size(32, 32)
        Me.Button795.TabIndex = 248
        '
        'Button796
        '
        Me.Button796.Image = CType(resources.GetObject("Button796.Image"), System.Drawing.Bitmap)
        Me.Button796.Location = New System.Drawing.Point(248, 328)
        Me.Button796.Name = "Button796"
        Me.Button796.Size = New System.Drawing.Size(32, 32)
        Me.Button796.TabIndex = 247
        '
        'Button797
        '
        Me.Button797.Image = CType(resources.GetObject("Button797.Image"), System.Drawing.Bitmap)
        Me.Button797.Location = New System.Drawing.Point(48, 328)
        Me.Button797.Name = "Button797"
        Me.Button797.Size = New System.Drawing.Size(32, 32)
        Me.Button797.TabIndex = 246
        '
        'Button798
        '
        Me.Button798.Image = CType(resources.GetObject("Button798.Image"), System.Drawing.Bitmap)
        Me.Button798.Location = New System.Drawing.Point(88, 328)
        Me.Button798.Name = "Button798"
        Me.Button798.Size = New System.Drawing.Size(32, 32)
        Me.Button798.TabIndex = 245
        '
        'Button799
        '
        Me.Button799.Image = CType(resources.GetObject("Button799.Image"), System.Drawing.Bitmap)
        Me.Button799.Location = New System.Drawing.Point(128, 328)
        Me.Button799.Name = "Button799"
        Me.Button799.Size = New System.Drawing.Size(32, 32)
        Me.Button799.TabIndex = 244
        '
        'Button800
        '
        Me.Button800.Image = CType(resources.GetObject("Button800.Image"), System.Drawing.Bitmap)
        Me.Button800.Location = New System.Drawing.Point(168, 328)
        Me.Button800.Name = "Button800"
        Me.Button800.Size = New System.Drawing.Size(32, 32)
        Me.Button800.TabIndex = 243
        '
        'Button801
        '
        Me.Button801.Image = CType(resources.GetObject("Button801.Image"), System.Drawing.Bitmap)
        Me.Button801.Location = New System.Drawing.Point(208, 328)
        Me.Button801.Name = "Button801"
        Me.Button801.Size = New System.Drawing.Size(32, 32)
        Me.Button801.TabIndex = 242
        '
        'Button802
        '
        Me.Button802.Image = CType(resources.GetObject("Button802.Image"), System.Drawing.Bitmap)
        Me.Button802.Location = New System.Drawing.Point(8, 328)
        Me.Button802.Name = "Button802"
        Me.Button802.Size = New System.Drawing.Size(32, 32)
        Me.Button802.TabIndex = 241
        '
        'Button767
        '
        Me.Button767.Image = CType(resources.GetObject("Button767.Image"), System.Drawing.Bitmap)
        Me.Button767.Location = New System.Drawing.Point(528, 288)
        Me.Button767.Name = "Button767"
        Me.Button767.Size = New System.Drawing.Size(32, 32)
        Me.Button767.TabIndex = 240
        '
        'Button768
        '
        Me.Button768.Image = CType(resources.GetObject("Button768.Image"), System.Drawing.Bitmap)
        Me.Button768.Location = New System.Drawing.Point(568, 288)
        Me.Button768.Name = "Button768"
        Me.Button768.Size = New System.Drawing.Size(32, 32)
        Me.Button768.TabIndex = 239
        '
        'Button769
        '
        Me.Button769.Image = CType(resources.GetObject("Button769.Image"), System.Drawing.Bitmap)
        Me.Button769.Location = New System.Drawing.Point(608, 288)
        Me.Button769.Name = "Button769"
        Me.Button769.Size = New System.Drawing.Size(32, 32)
        Me.Button769.TabIndex = 238
        '
        'Button770
        '
        Me.Button770.Image = CType(resources.GetObject("Button770.Image"), System.Drawing.Bitmap)
        Me.Button770.Location = New System.Drawing.Point(648, 288)
        Me.Button770.Name = "Button770"
        Me.Button770.Size = New System.Drawing.Size(32, 32)
        Me.Button770.TabIndex = 237
        '
        'Button771
        '
        Me.Button771.Image = CType(resources.GetObject("Button771.Image"), System.Drawing.Bitmap)
        Me.Button771.Location = New System.Drawing.Point(688, 288)
        Me.Button771.Name = "Button771"
        Me.Button771.Size = New System.Drawing.Size(32, 32)
        Me.Button771.TabIndex = 236
        '
        'Button772
        '
        Me.Button772.Image = CType(resources.GetObject("Button772.Image"), System.Drawing.Bitmap)
        Me.Button772.Location = New System.Drawing.Point(488, 288)
        Me.Button772.Name = "Button772"
        Me.Button772.Size = New System.Drawing.Size(32, 32)
        Me.Button772.TabIndex = 235
        '
        'Button773
        '
        Me.Button773.Image = CType(resources.GetObject("Button773.Image"), System.Drawing.Bitmap)
        Me.Button773.Location = New System.Drawing.Point(288, 288)
        Me.Button773.Name = "Button773"
        Me.Button773.Size = New System.Drawing.Size(32, 32)
        Me.Button773.TabIndex = 234
        '
        'Button774
        '
        Me.Button774.Image = CType(resources.GetObject("Button774.Image"), System.Drawing.Bitmap)
        Me.Button774.Location = New System.Drawing.Point(328, 288)
        Me.Button774.Name = "Button774"
        Me.Button774.Size = New System.Drawing.Size(32, 32)
        Me.Button774.TabIndex = 233
        '
        'Button775
        '
        Me.Button775.Image = CType(resources.GetObject("Button775.Image"), System.Drawing.Bitmap)
        Me.Button775.Location = New System.Drawing.Point(368, 288)
        Me.Button775.Name = "Button775"
        Me.Button775.Size = New System.Drawing.Size(32, 32)
        Me.Button775.TabIndex = 232
        '
        'Button776
        '
        Me.Button776.Image = CType(resources.GetObject("Button776.Image"), System.Drawing.Bitmap)
        Me.Button776.Location = New System.Drawing.Point(408, 288)
        Me.Button776.Name = "Button776"
        Me.Button776.Size = New System.Drawing.Size(32, 32)
        Me.Button776.TabIndex = 231
        '
        'Button777
        '
        Me.Button777.Image = CType(resources.GetObject("Button777.Image"), System.Drawing.Bitmap)
        Me.Button777.Location = New System.Drawing.Point(448, 288)
        Me.Button777.Name = "Button777"
        Me.Button777.Size = New System.Drawing.Size(32, 32)
        Me.Button777.TabIndex = 230
        '
        'Button778
        '
        Me.Button778.Image = CType(resources.GetObject("Button778.Image"), System.Drawing.Bitmap)
        Me.Button778.Location = New System.Drawing.Point(248, 288)
        Me.Button778.Name = "Button778"
        Me.Button778.Size = New System.Drawing.Size(32, 32)
        Me.Button778.TabIndex = 229
        '
        'Button779
        '
        Me.Button779.Image = CType(resources.GetObject("Button779.Image"), System.Drawing.Bitmap)
        Me.Button779.Location = New System.Drawing.Point(48, 288)
        Me.Button779.Name = "Button779"
        Me.Button779.Size = New System.Drawing.Size(32, 32)
        Me.Button779.TabIndex = 228
        '
        'Button780
        '
        Me.Button780.Image = CType(resources.GetObject("Button780.Image"), System.Drawing.Bitmap)
        Me.Button780.Location = New System.Drawing.Point(88, 288)
        Me.Button780.Name = "Button780"
        Me.Button780.Size = New System.Drawing.Size(32, 32)
        Me.Button780.TabIndex = 227
        '
        'Button781
        '
        Me.Button781.Image = CType(resources.GetObject("Button781.Image"), System.Drawing.Bitmap)
        Me.Button781.Location = New System.Drawing.Point(128, 288)
        Me.Button781.Name = "Button781"
        Me.Button781.Size = New System.Drawing.Size(32, 32)
        Me.Button781.TabIndex = 226
        '
        'Button782
        '
        Me.Button782.Image = CType(resources.GetObject("Button782.Image"), System.Drawing.Bitmap)
        Me.Button782.Location = New System.Drawing.Point(168, 288)
        Me.Button782.Name = "Button782"
        Me.Button782.Size = New System.Drawing.Size(32, 32)
        Me.Button782.TabIndex = 225
        '
        'Button783
        '
        Me.Button783.Image = CType(resources.GetObject("Button783.Image"), System.Drawing.Bitmap)
        Me.Button783.Location = New System.Drawing.Point(208, 288)
        Me.Button783.Name = "Button783"
        Me.Button783.Size = New System.Drawing.Size(32, 32)
        Me.Button783.TabIndex = 224
        '
        'Button784
        '
        Me.Button784.Image = CType(resources.GetObject("Button784.Image"), System.Drawing.Bitmap)
        Me.Button784.Location = New System.Drawing.Point(8, 288)
        Me.Button784.Name = "Button784"
        Me.Button784.Size = New System.Drawing.Size(32, 32)
        Me.Button784.TabIndex = 223
        '
        'Button749
        '
        Me.Button749.Image = CType(resources.GetObject("Button749.Image"), System.Drawing.Bitmap)
        Me.Button749.Location = New System.Drawing.Point(528, 248)
        Me.Button749.Name = "Button749"
        Me.Button749.Size = New System.Drawing.Size(32, 32)
        Me.Button749.TabIndex = 222
        '
        'Button750
        '
        Me.Button750.Image = CType(resources.GetObject("Button750.Image"), System.Drawing.Bitmap)
        Me.Button750.Location = New System.Drawing.Point(568, 248)
        Me.Button750.Name = "Button750"
        Me.Button750.Size = New System.Drawing.Size(32, 32)
        Me.Button750.TabIndex = 221
        '
        'Button751
        '
        Me.Button751.Image = CType(resources.GetObject("Button751.Image"), System.Drawing.Bitmap)
        Me.Button751.Location = New System.Drawing.Point(608, 248)
        Me.Button751.Name = "Button751"
        Me.Button751.Size = New System.Drawing.Size(32, 32)
        Me.Button751.TabIndex = 220
        '
        'Button752
        '
        Me.Button752.Image = CType(resources.GetObject("Button752.Image"), System.Drawing.Bitmap)
        Me.Button752.Location = New System.Drawing.Point(648, 248)
        Me.Button752.Name = "Button752"
        Me.Button752.Size = New System.Drawing.Size(32, 32)
        Me.Button752.TabIndex = 219
        '
        'Button753
        '
        Me.Button753.Image = CType(resources.GetObject("Button753.Image"), System.Drawing.Bitmap)
        Me.Button753.Location = New System.Drawing.Point(688, 248)
        Me.Button753.Name = "Button753"
        Me.Button753.Size = New System.Drawing.Size(32, 32)
        Me.Button753.TabIndex = 218
        '
        'Button754
        '
        Me.Button754.Image = CType(resources.GetObject("Button754.Image"), System.Drawing.Bitmap)
        Me.Button754.Location = New System.Drawing.Point(488, 248)
        Me.Button754.Name = "Button754"
        Me.Button754.Size = New System.Drawing.Size(32, 32)
        Me.Button754.TabIndex = 217
        '
        'Button755
        '
        Me.Button755.Image = CType(resources.GetObject("Button755.Image"), System.Drawing.Bitmap)
        Me.Button755.Location = New System.Drawing.Point(288, 248)
        Me.Button755.Name = "Button755"
        Me.Button755.Size = New System.Drawing.Size(32, 32)
        Me.Button755.TabIndex = 216
        '
        'Button756
        '
        Me.Button756.Image = CType(resources.GetObject("Button756.Image"), System.Drawing.Bitmap)
        Me.Button756.Location = New System.Drawing.Point(328, 248)
        Me.Button756.Name = "Button756"
        Me.Button756.Size = New System.Drawing.Size(32, 32)
        Me.Button756.TabIndex = 215
        '
        'Button757
        '
        Me.Button757.Image = CType(resources.GetObject("Button757.Image"), System.Drawing.Bitmap)
        Me.Button757.Location = New System.Drawing.Point(368, 248)
        Me.Button757.Name = "Button757"
        Me.Button757.Size = New System.Drawing.Size(32, 32)
        Me.Button757.TabIndex = 214
        '
        'Button758
        '
        Me.Button758.Image = CType(resources.GetObject("Button758.Image"), System.Drawing.Bitmap)
        Me.Button758.Location = New System.Drawing.Point(408, 248)
        Me.Button758.Name = "Button758"
        Me.Button758.Size = New System.Drawing.Size(32, 32)
        Me.Button758.TabIndex = 213
        '
        'Button759
        '
        Me.Button759.Image = CType(resources.GetObject("Button759.Image"), System.Drawing.Bitmap)
        Me.Button759.Location = New System.Drawing.Point(448, 248)
        Me.Button759.Name = "Button759"
        Me.Button759.Size = New System.Drawing.Size(32, 32)
        Me.Button759.TabIndex = 212
        '
        'Button760
        '
        Me.Button760.Image = CType(resources.GetObject("Button760.Image"), System.Drawing.Bitmap)
        Me.Button760.Location = New System.Drawing.Point(248, 248)
        Me.Button760.Name = "Button760"
        Me.Button760.Size = New System.Drawing.Size(32, 32)
        Me.Button760.TabIndex = 211
        '
        'Button761
        '
        Me.Button761.Image = CType(resources.GetObject("Button761.Image"), System.Drawing.Bitmap)
        Me.Button761.Location = New System.Drawing.Point(48, 248)
        Me.Button761.Name = "Button761"
        Me.Button761.Size = New System.Drawing.Size(32, 32)
        Me.Button761.TabIndex = 210
        '
        'Button762
        '
        Me.Button762.Image = CType(resources.GetObject("Button762.Image"), System.Drawing.Bitmap)
        Me.Button762.Location = New System.Drawing.Point(88, 248)
        Me.Button762.Name = "Button762"
        Me.Button762.Size = New System.Drawing.Size(32, 32)
        Me.Button762.TabIndex = 209
        '
        'Button763
        '
        Me.Button763.Image = CType(resources.GetObject("Button763.Image"), System.Drawing.Bitmap)
        Me.Button763.Location = New System.Drawing.Point(128, 248)
        Me.Button763.Name = "Button763"
        Me.Button763.Size = New System.Drawing.Size(32, 32)
        Me.Button763.TabIndex = 208
        '
        'Button764
        '
        Me.Button764.Image = CType(resources.GetObject("Button764.Image"), System.Drawing.Bitmap)
        Me.Button764.Location = New System.Drawing.Point(168, 248)
        Me.Button764.Name = "Button764"
        Me.Button764.Size = New System.Drawing.Size(32, 32)
        Me.Button764.TabIndex = 207
        '
        'Button765
        '
        Me.Button765.Image = CType(resources.GetObject("Button765.Image"), System.Drawing.Bitmap)
        Me.Button765.Location = New System.Drawing.Point(208, 248)
        Me.Button765.Name = "Button765"
        Me.Button765.Size = New System.Drawing.Size(32, 32)
        Me.Button765.TabIndex = 206
        '
        'Button766
        '
        Me.Button766.Image = CType(resources.GetObject("Button766.Image"), System.Drawing.Bitmap)
        Me.Button766.Location = New System.Drawing.Point(8, 248)
        Me.Button766.Name = "Button766"
        Me.Button766.Size = New System.Drawing.Size(32, 32)
        Me.Button766.TabIndex = 205
        '
        'Button731
        '
        Me.Button731.Image = CType(resources.GetObject("Button731.Image"), System.Drawing.Bitmap)
        Me.Button731.Location = New System.Drawing.Point(528, 208)
        Me.Button731.Name = "Button731"
        Me.Button731.Size = New System.Drawing.Size(32, 32)
        Me.Button731.TabIndex = 204
        '
        'Button732
        '
        Me.Button732.Image = CType(resources.GetObject("Button732.Image"), System.Drawing.Bitmap)
        Me.Button732.Location = New System.Drawing.Point(568, 208)
        Me.Button732.Name = "Button732"
        Me.Button732.Size = New System.Drawing.Size(32, 32)
        Me.Button732.TabIndex = 203
        '
        'Button733
        '
        Me.Button733.Image = CType(resources.GetObject("Button733.Image"), System.Drawing.Bitmap)
        Me.Button733.Location = New System.Drawing.Point(608, 208)
        Me.Button733.Name = "Button733"
        Me.Button733.Size = New System.Drawing.Size(32, 32)
        Me.Button733.TabIndex = 202
        '
        'Button734
        '
        Me.Button734.Image = CType(resources.GetObject("Button734.Image"), System.Drawing.Bitmap)
        Me.Button734.Location = New System.Drawing.Point(648, 208)
        Me.Button734.Name = "Button734"
        Me.Button734.Size = New System.Drawing.Size(32, 32)
        Me.Button734.TabIndex = 201
        '
        'Button735
        '
        Me.Button735.Image = CType(resources.GetObject("Button735.Image"), System.Drawing.Bitmap)
        Me.Button735.Location = New System.Drawing.Point(688, 208)
        Me.Button735.Name = "Button735"
        Me.Button735.Size = New System.Drawing.Size(32, 32)
        Me.Button735.TabIndex = 200
        '
        'Button736
        '
        Me.Button736.Image = CType(resources.GetObject("Button736.Image"), System.Drawing.Bitmap)
        Me.Button736.Location = New System.Drawing.Point(488, 208)
        Me.Button736.Name = "Button736"
        Me.Button736.Size = New System.Drawing.Size(32, 32)
        Me.Button736.TabIndex = 199
        '
        'Button737
        '
        Me.Button737.Image = CType(resources.GetObject("Button737.Image"), System.Drawing.Bitmap)
        Me.Button737.Location = New System.Drawing.Point(288, 208)
        Me.Button737.Name = "Button737"
        Me.Button737.Size = New System.Drawing.Size(32, 32)
        Me.Button737.TabIndex = 198
        '
        'Button738
        '
        Me.Button738.Image = CType(resources.GetObject("Button738.Image"), System.Drawing.Bitmap)
        Me.Button738.Location = New System.Drawing.Point(328, 208)
        Me.Button738.Name = "Button738"
        Me.Button738.Size = New System.Drawing.Size(32, 32)
        Me.Button738.TabIndex = 197
        '
        'Button739
        '
        Me.Button739.Image = CType(resources.GetObject("Button739.Image"), System.Drawing.Bitmap)
        Me.Button739.Location = New System.Drawing.Point(368, 208)
        Me.Button739.Name = "Button739"
        Me.Button739.Size = New System.Drawing.Size(32, 32)
        Me.Button739.TabIndex = 196
        '
        'Button740
        '
        Me.Button740.Image = CType(resources.GetObject("Button740.Image"), System.Drawing.Bitmap)
        Me.Button740.Location = New System.Drawing.Point(408, 208)
        Me.Button740.Name = "Button740"
        Me.Button740.Size = New System.Drawing.Size(32, 32)
        Me.Button740.TabIndex = 195
        '
        'Button741
        '
        Me.Button741.Image = CType(resources.GetObject("Button741.Image"), System.Drawing.Bitmap)
        Me.Button741.Location = New System.Drawing.Point(448, 208)
        Me.Button741.Name = "Button741"
        Me.Button741.Size = New System.Drawing.Size(32, 32)
        Me.Button741.TabIndex = 194
        '
        'Button742
        '
        Me.Button742.Image = CType(resources.GetObject("Button742.Image"), System.Drawing.Bitmap)
        Me.Button742.Location = New System.Drawing.Point(248, 208)
        Me.Button742.Name = "Button742"
        Me.Button742.Size = New System.Drawing.Size(32, 32)
        Me.Button742.TabIndex = 193
        '
        'Button743
        '
        Me.Button743.Image = CType(resources.GetObject("Button743.Image"), System.Drawing.Bitmap)
        Me.Button743.Location = New System.Drawing.Point(48, 208)
        Me.Button743.Name = "Button743"
        Me.Button743.Size = New System.Drawing.Size(32, 32)
        Me.Button743.TabIndex = 192
        '
        'Button744
        '
        Me.Button744.Image = CType(resources.GetObject("Button744.Image"), System.Drawing.Bitmap)
        Me.Button744.Location = New System.Drawing.Point(88, 208)
        Me.Button744.Name = "Button744"
        Me.Button744.Size = New System.Drawing.Size(32, 32)
        Me.Button744.TabIndex = 191
        '
        'Button745
        '
        Me.Button745.Image = CType(resources.GetObject("Button745.Image"), System.Drawing.Bitmap)
        Me.Button745.Location = New System.Drawing.Point(128, 208)
        Me.Button745.Name = "Button745"
        Me.Button745.Size = New System.Drawing.Size(32, 32)
        Me.Button745.TabIndex = 190
        '
        'Button746
        '
        Me.Button746.Image = CType(resources.GetObject("Button746.Image"), System.Drawing.Bitmap)
        Me.Button746.Location = New System.Drawing.Point(168, 208)
        Me.Button746.Name = "Button746"
        Me.Button746.Size = New System.Drawing.Size(32, 32)
        Me.Button746.TabIndex = 189
        '
        'Button747
        '
        Me.Button747.Image = CType(resources.GetObject("Button747.Image"), System.Drawing.Bitmap)
        Me.Button747.Location = New System.Drawing.Point(208, 208)
        Me.Button747.Name = "Button747"
        Me.Button747.Size = New System.Drawing.Size(32, 32)
        Me.Button747.TabIndex = 188
        '
        'Button748
        '
        Me.Button748.Image = CType(resources.GetObject("Button748.Image"), System.Drawing.Bitmap)
        Me.Button748.Location = New System.Drawing.Point(8, 208)
        Me.Button748.Name = "Button748"
        Me.Button748.Size = New System.Drawing.Size(32, 32)
        Me.Button748.TabIndex = 187
        '
        'Button713
        '
        Me.Button713.Image = CType(resources.GetObject("Button713.Image"), System.Drawing.Bitmap)
        Me.Button713.Location = New System.Drawing.Point(528, 168)
        Me.Button713.Name = "Button713"
        Me.Button713.Size = New System.Drawing.Size(32, 32)
        Me.Button713.TabIndex = 186
        '
        'Button714
        '
        Me.Button714.Image = CType(resources.GetObject("Button714.Image"), System.Drawing.Bitmap)
        Me.Button714.Location = New System.Drawing.Point(568, 168)
        Me.Button714.Name = "Button714"
        Me.Button714.Size = New System.Drawing.Size(32, 32)
        Me.Button714.TabIndex = 185
        '
        'Button715
        '
        Me.Button715.Image = CType(resources.GetObject("Button715.Image"), System.Drawing.Bitmap)
        Me.Button715.Location = New System.Drawing.Point(608, 168)
        Me.Button715.Name = "Button715"
        Me.Button715.Size = New System.Drawing.Size(32, 32)
        Me.Button715.TabIndex = 184
        '
        'Button716
        '
        Me.Button716.Image = CType(resources.GetObject("Button716.Image"), System.Drawing.Bitmap)
        Me.Button716.Location = New System.Drawing.Point(648, 168)
        Me.Button716.Name = "Button716"
        Me.Button716.Size = New System.Drawing.Size(32, 32)
        Me.Button716.TabIndex = 183
        '
        'Button717
        '
        Me.Button717.Image = CType(resources.GetObject("Button717.Image"), System.Drawing.Bitmap)
        Me.Button717.Location = New System.Drawing.Point(688, 168)
        Me.Button717.Name = "Button717"
        Me.Button717.Size = New System.Drawing.Size(32, 32)
        Me.Button717.TabIndex = 182
        '
        'Button718
        '
        Me.Button718.Image = CType(resources.GetObject("Button718.Image"), System.Drawing.Bitmap)
        Me.Button718.Location = New System.Drawing.Point(488, 168)
        Me.Button718.Name = "Button718"
        Me.Button718.Size = New System.Drawing.Size(32, 32)
        Me.Button718.TabIndex = 181
        '
        'Button719
        '
        Me.Button719.Image = CType(resources.GetObject("Button719.Image"), System.Drawing.Bitmap)
        Me.Button719.Location = New System.Drawing.Point(288, 168)
        Me.Button719.Name = "Button719"
        Me.Button719.Size = New System.Drawing.Size(32, 32)
        Me.Button719.TabIndex = 180
        '
        'Button720
        '
        Me.Button720.Image = CType(resources.GetObject("Button720.Image"), System.Drawing.Bitmap)
        Me.Button720.Location = New System.Drawing.Point(328, 168)
        Me.Button720.Name = "Button720"
        Me.Button720.Size = New System.Drawing.Size(32, 32)
        Me.Button720.TabIndex = 179
        '
        'Button721
        '
        Me.Button721.Image = CType(resources.GetObject("Button721.Image"), System.Drawing.Bitmap)
        Me.Button721.Location = New System.Drawing.Point(368, 168)
        Me.Button721.Name = "Button721"
        Me.Button721.Size = New System.Drawing.Size(32, 32)
        Me.Button721.TabIndex = 178
        '
        'Button722
        '
        Me.Button722.Image = CType(resources.GetObject("Button722.Image"), System.Drawing.Bitmap)
        Me.Button722.Location = New System.Drawing.Point(408, 168)
        Me.Button722.Name = "Button722"
        Me.Button722.Size = New System.Drawing.Size(32, 32)
        Me.Button722.TabIndex = 177
        '
        'Button723
        '
        Me.Button723.Image = CType(resources.GetObject("Button723.Image"), System.Drawing.Bitmap)
        Me.Button723.Location = New System.Drawing.Point(448, 168)
        Me.Button723.Name = "Button723"
        Me.Button723.Size = New System.Drawing.Size(32, 32)
        Me.Button723.TabIndex = 176
        '
        'Button724
        '
        Me.Button724.Image = CType(resources.GetObject("Button724.Image"), System.Drawing.Bitmap)
        Me.Button724.Location = New System.Drawing.Point(248, 168)
        Me.Button724.Name = "Button724"
        Me.Button724.Size = New System.Drawing.Size(32, 32)
        Me.Button724.TabIndex = 175
        '
        'Button725
        '
        Me.Button725.Image = CType(resources.GetObject("Button725.Image"), System.Drawing.Bitmap)
        Me.Button725.Location = New System.Drawing.Point(48, 168)
        Me.Button725.Name = "Button725"
        Me.Button725.Size = New System.Drawing.Size(32, 32)
        Me.Button725.TabIndex = 174
        '
        'Button726
        '
        Me.Button726.Image = CType(resources.GetObject("Button726.Image"), System.Drawing.Bitmap)
        Me.Button726.Location = New System.Drawing.Point(88, 168)
        Me.Button726.Name = "Button726"
        Me.Button726.Size = New System.Drawing.Size(32, 32)
        Me.Button726.TabIndex = 173
        '
        'Button727
        '
        Me.Button727.Image = CType(resources.GetObject("Button727.Image"), System.Drawing.Bitmap)
        Me.Button727.Location = New System.Drawing.Point(128, 168)
        Me.Button727.Name = "Button727"
        Me.Button727.Size = New System.Drawing.Size(32, 32)
        Me.Button727.TabIndex = 172
        '
        'Button728
        '
        Me.Button728.Image = CType(resources.GetObject("Button728.Image"), System.Drawing.Bitmap)
        Me.Button728.Location = New System.Drawing.Point(168, 168)
        Me.Button728.Name = "Button728"
        Me.Button728.Size = New System.Drawing.Size(32, 32)
        Me.Button728.TabIndex = 171
        '
        'Button729
        '
        Me.Button729.Image = CType(resources.GetObject("Button729.Image"), System.Drawing.Bitmap)
        Me.Button729.Location = New System.Drawing.Point(208, 168)
        Me.Button729.Name = "Button729"
        Me.Button729.Size = New System.Drawing.Size(32, 32)
        Me.Button729.TabIndex = 170
        '
        'Button730
        '
        Me.Button730.Image = CType(resources.GetObject("Button730.Image"), System.Drawing.Bitmap)
        Me.Button730.Location = New System.Drawing.Point(8, 168)
        Me.Button730.Name = "Button730"
        Me.Button730.Size = New System.Drawing.Size(32, 32)
        Me.Button730.TabIndex = 169
        '
        'Button695
        '
        Me.Button695.Image = CType(resources.GetObject("Button695.Image"), System.Drawing.Bitmap)
        Me.Button695.Location = New System.Drawing.Point(528, 128)
        Me.Button695.Name = "Button695"
        Me.Button695.Size = New System.Drawing.Size(32, 32)
        Me.Button695.TabIndex = 168
        '
        'Button696
        '
        Me.Button696.Image = CType(resources.GetObject("Button696.Image"), System.Drawing.Bitmap)
        Me.Button696.Location = New System.Drawing.Point(568, 128)
        Me.Button696.Name = "Button696"
        Me.Button696.Size = New System.Drawing.Size(32, 32)
        Me.Button696.TabIndex = 167
        '
        'Button697
        '
        Me.Button697.Image = CType(resources.GetObject("Button697.Image"), System.Drawing.Bitmap)
        Me.Button697.Location = New System.Drawing.Point(608, 128)
        Me.Button697.Name = "Button697"
        Me.Button697.Size = New System.Drawing.Size(32, 32)
        Me.Button697.TabIndex = 166
        '
        'Button698
        '
        Me.Button698.Image = CType(resources.GetObject("Button698.Image"), System.Drawing.Bitmap)
        Me.Button698.Location = New System.Drawing.Point(648, 128)
        Me.Button698.Name = "Button698"
        Me.Button698.Size = New System.Drawing.Size(32, 32)
        Me.Button698.TabIndex = 165
        '
        'Button699
        '
        Me.Button699.Image = CType(resources.GetObject("Button699.Image"), System.Drawing.Bitmap)
        Me.Button699.Location = New System.Drawing.Point(688, 128)
        Me.Button699.Name = "Button699"
        Me.Button699.Size = New System.Drawing.Size(32, 32)
        Me.Button699.TabIndex = 164
        '
        'Button700
        '
        Me.Button700.Image = CType(resources.GetObject("Button700.Image"), System.Drawing.Bitmap)
        Me.Button700.Location = New System.Drawing.Point(488, 128)
        Me.Button700.Name = "Button700"
        Me.Button700.Size = New System.Drawing.Size(32, 32)
        Me.Button700.TabIndex = 163
        '
        'Button701
        '
        Me.Button701.Image = CType(resources.GetObject("Button701.Image"), System.Drawing.Bitmap)
        Me.Button701.Location = New System.Drawing.Point(288, 128)
        Me.Button701.Name = "Button701"
        Me.Button701.Size = New System.Drawing.Size(32, 32)
        Me.Button701.TabIndex = 162
        '
        'Button702
        '
        Me.Button702.Image = CType(resources.GetObject("Button702.Image"), System.Drawing.Bitmap)
        Me.Button702.Location = New System.Drawing.Point(328, 128)
        Me.Button702.Name = "Button702"
        Me.Button702.Size = New System.Drawing.Size(32, 32)
        Me.Button702.TabIndex = 161
        '
        'Button703
        '
        Me.Button703.Image = CType(resources.GetObject("Button703.Image"), System.Drawing.Bitmap)
        Me.Button703.Location = New System.Drawing.Point(368, 128)
        Me.Button703.Name = "Button703"
        Me.Button703.Size = New System.Drawing.Size(32, 32)
        Me.Button703.TabIndex = 160
        '
        'Button704
        '
        Me.Button704.Image = CType(resources.GetObject("Button704.Image"), System.Drawing.Bitmap)
        Me.Button704.Location = New System.Drawing.Point(408, 128)
        Me.Button704.Name = "Button704"
        Me.Button704.Size = New System.Drawing.Size(32, 32)
        Me.Button704.TabIndex = 159
        '
        'Button705
        '
        Me.Button705.Image = CType(resources.GetObject("Button705.Image"), System.Drawing.Bitmap)
        Me.Button705.Location = New System.Drawing.Point(448, 128)
        Me.Button705.Name = "Button705"
        Me.Button705.Size = New System.Drawing.Size(32, 32)
        Me.Button705.TabIndex = 158
        '
        'Button706
        '
        Me.Button706.Image = CType(resources.GetObject("Button706.Image"), System.Drawing.Bitmap)
        Me.Button706.Location = New System.Drawing.Point(248, 128)
        Me.Button706.Name = "Button706"
        Me.Button706.Size = New System.Drawing.Size(32, 32)
        Me.Button706.TabIndex = 157
        '
        'Button707
        '
        Me.Button707.Image = CType(resources.GetObject("Button707.Image"), System.Drawing.Bitmap)
        Me.Button707.Location = New System.Drawing.Point(48, 128)
        Me.Button707.Name = "Button707"
        Me.Button707.Size = New System.Drawing.Size(32, 32)
        Me.Button707.TabIndex = 156
        '
        'Button708
        '
        Me.Button708.Image = CType(resources.GetObject("Button708.Image"), System.Drawing.Bitmap)
        Me.Button708.Location = New System.Drawing.Point(88, 128)
        Me.Button708.Name = "Button708"
        Me.Button708.Size = New System.Drawing.Size(32, 32)
        Me.Button708.TabIndex = 155
        '
        'Button709
        '
        Me.Button709.Image = CType(resources.GetObject("Button709.Image"), System.Drawing.Bitmap)
        Me.Button709.Location = New System.Drawing.Point(128, 128)
        Me.Button709.Name = "Button709"
        Me.Button709.Size = New System.Drawing.Size(32, 32)
        Me.Button709.TabIndex = 154
        '
        'Button710
        '
        Me.Button710.Image = CType(resources.GetObject("Button710.Image"), System.Drawing.Bitmap)
        Me.Button710.Location = New System.Drawing.Point(168, 128)
        Me.Button710.Name = "Button710"
        Me.Button710.Size = New System.Drawing.Size(32, 32)
        Me.Button710.TabIndex = 153
        '
        'Button711
        '
        Me.Button711.Image = CType(resources.GetObject("Button711.Image"), System.Drawing.Bitmap)
        Me.Button711.Location = New System.Drawing.Point(208, 128)
        Me.Button711.Name = "Button711"
        Me.Button711.Size = New System.Drawing.Size(32, 32)
        Me.Button711.TabIndex = 152
        '
        'Button712
        '
        Me.Button712.Image = CType(resources.GetObject("Button712.Image"), System.Drawing.Bitmap)
        Me.Button712.Location = New System.Drawing.Point(8, 128)
        Me.Button712.Name = "Button712"
        Me.Button712.Size = New System.Drawing.Size(32, 32)
        Me.Button712.TabIndex = 151
        '
        'Button677
        '
        Me.Button677.Image = CType(resources.GetObject("Button677.Image"), System.Drawing.Bitmap)
        Me.Button677.Location = New System.Drawing.Point(528, 88)
        Me.Button677.Name = "Button677"
        Me.Button677.Size = New System.Drawing.Size(32, 32)
        Me.Button677.TabIndex = 150
        '
        'Button678
        '
        Me.Button678.Image = CType(resources.GetObject("Button678.Image"), System.Drawing.Bitmap)
        Me.Button678.Location = New System.Drawing.Point(568, 88)
        Me.Button678.Name = "Button678"
        Me.Button678.Size = New System.Drawing.Size(32, 32)
        Me.Button678.TabIndex = 149
        '
        'Button679
        '
        Me.Button679.Image = CType(resources.GetObject("Button679.Image"), System.Drawing.Bitmap)
        Me.Button679.Location = New System.Drawing.Point(608, 88)
        Me.Button679.Name = "Button679"
        Me.Button679.Size = New System.Drawing.Size(32, 32)
        Me.Button679.TabIndex = 148
        '
        'Button680
        '
        Me.Button680.Image = CType(resources.GetObject("Button680.Image"), System.Drawing.Bitmap)
        Me.Button680.Location = New System.Drawing.Point(648, 88)
        Me.Button680.Name = "Button680"
        Me.Button680.Size = New System.Drawing.Size(32, 32)
        Me.Button680.TabIndex = 147
        '
        'Button681
        '
        Me.Button681.Image = CType(resources.GetObject("Button681.Image"), System.Drawing.Bitmap)
        Me.Button681.Location = New System.Drawing.Point(688, 88)
        Me.Button681.Name = "Button681"
        Me.Button681.Size = New System.Drawing.Size(32, 32)
        Me.Button681.TabIndex = 146
        '
        'Button682
        '
        Me.Button682.Image = CType(resources.GetObject("Button682.Image"), System.Drawing.Bitmap)
        Me.Button682.Location = New System.Drawing.Point(488, 88)
        Me.Button682.Name = "Button682"
        Me.Button682.Size = New System.Drawing.Size(32, 32)
        Me.Button682.TabIndex = 145
        '
        'Button683
        '
        Me.Button683.Image = CType(resources.GetObject("Button683.Image"), System.Drawing.Bitmap)
        Me.Button683.Location = New System.Drawing.Point(288, 88)
        Me.Button683.Name = "Button683"
        Me.Button683.Size = New System.Drawing.Size(32, 32)
        Me.Button683.TabIndex = 144
        '
        'Button684
        '
        Me.Button684.Image = CType(resources.GetObject("Button684.Image"), System.Drawing.Bitmap)
        Me.Button684.Location = New System.Drawing.Point(328, 88)
        Me.Button684.Name = "Button684"
        Me.Button684.Size = New System.Drawing.Size(32, 32)
        Me.Button684.TabIndex = 143
        '
        'Button685
        '
        Me.Button685.Image = CType(resources.GetObject("Button685.Image"), System.Drawing.Bitmap)
        Me.Button685.Location = New System.Drawing.Point(368, 88)
        Me.Button685.Name = "Button685"
        Me.Button685.Size = New System.Drawing.Size(32, 32)
        Me.Button685.TabIndex = 142
        '
        'Button686
        '
        Me.Button686.Image = CType(resources.GetObject("Button686.Image"), System.Drawing.Bitmap)
        Me.Button686.Location = New System.Drawing.Point(408, 88)
        Me.Button686.Name = "Button686"
        Me.Button686.Size = New System.Drawing.Size(32, 32)
        Me.Button686.TabIndex = 141
        '
        'Button687
        '
        Me.Button687.Image = CType(resources.GetObject("Button687.Image"), System.Drawing.Bitmap)
        Me.Button687.Location = New System.Drawing.Point(448, 88)
        Me.Button687.Name = "Button687"
        Me.Button687.Size = New System.Drawing.Size(32, 32)
        Me.Button687.TabIndex = 140
        '
        'Button688
        '
        Me.Button688.Image = CType(resources.GetObject("Button688.Image"), System.Drawing.Bitmap)
        Me.Button688.Location = New System.Drawing.Point(248, 88)
        Me.Button688.Name = "Button688"
        Me.Button688.Size = New System.Drawing.Size(32, 32)
        Me.Button688.TabIndex = 139
        '
        'Button689
        '
        Me.Button689.Image = CType(resources.GetObject("Button689.Image"), System.Drawing.Bitmap)
        Me.Button689.Location = New System.Drawing.Point(48, 88)
        Me.Button689.Name = "Button689"
        Me.Button689.Size = New System.Drawing.Size(32, 32)
        Me.Button689.TabIndex = 138
        '
        'Button690
        '
        Me.Button690.Image = CType(resources.GetObject("Button690.Image"), System.Drawing.Bitmap)
        Me.Button690.Location = New System.Drawing.Point(88, 88)
        Me.Button690.Name = "Button690"
        Me.Button690.Size = New System.Drawing.Size(32, 32)
        Me.Button690.TabIndex = 137
        '
        'Button691
        '
        Me.Button691.Image = CType(resources.GetObject("Button691.Image"), System.Drawing.Bitmap)
        Me.Button691.Location = New System.Drawing.Point(128, 88)
        Me.Button691.Name = "Button691"
        Me.Button691.Size = New System.Drawing.Size(32, 32)
        Me.Button691.TabIndex = 136
        '
        'Button692
        '
        Me.Button692.Image = CType(resources.GetObject("Button692.Image"), System.Drawing.Bitmap)
        Me.Button692.Location = New System.Drawing.Point(168, 88)
        Me.Button692.Name = "Button692"
        Me.Button692.Size = New System.Drawing.Size(32, 32)
        Me.Button692.TabIndex = 135
        '
        'Button693
        '
        Me.Button693.Image = CType(resources.GetObject("Button693.Image"), System.Drawing.Bitmap)
        Me.Button693.Location = New System.Drawing.Point(208, 88)
        Me.Button693.Name = "Button693"
    End Sub

End Class
