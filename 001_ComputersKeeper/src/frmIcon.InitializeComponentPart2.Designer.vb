Partial Class frmIcon
    Inherits Computers_Keeper.parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIcon))
        '
        'Button75
        '
        Me.Button75.Image = CType(resources.GetObject("Button75.Image"), System.Drawing.Bitmap)
        Me.Button75.Location = New System.Drawing.Point(328, 128)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(32, 32)
        Me.Button75.TabIndex = 119
        '
        'Button76
        '
        Me.Button76.Image = CType(resources.GetObject("Button76.Image"), System.Drawing.Bitmap)
        Me.Button76.Location = New System.Drawing.Point(288, 128)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(32, 32)
        Me.Button76.TabIndex = 120
        '
        'Button77
        '
        Me.Button77.Image = CType(resources.GetObject("Button77.Image"), System.Drawing.Bitmap)
        Me.Button77.Location = New System.Drawing.Point(208, 88)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(32, 32)
        Me.Button77.TabIndex = 121
        '
        'Button78
        '
        Me.Button78.Image = CType(resources.GetObject("Button78.Image"), System.Drawing.Bitmap)
        Me.Button78.Location = New System.Drawing.Point(208, 128)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(32, 32)
        Me.Button78.TabIndex = 122
        '
        'Button79
        '
        Me.Button79.Image = CType(resources.GetObject("Button79.Image"), System.Drawing.Bitmap)
        Me.Button79.Location = New System.Drawing.Point(168, 128)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(32, 32)
        Me.Button79.TabIndex = 123
        '
        'Button80
        '
        Me.Button80.Image = CType(resources.GetObject("Button80.Image"), System.Drawing.Bitmap)
        Me.Button80.Location = New System.Drawing.Point(128, 128)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(32, 32)
        Me.Button80.TabIndex = 124
        '
        'Button81
        '
        Me.Button81.Image = CType(resources.GetObject("Button81.Image"), System.Drawing.Bitmap)
        Me.Button81.Location = New System.Drawing.Point(88, 128)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(32, 32)
        Me.Button81.TabIndex = 125
        '
        'Button82
        '
        Me.Button82.Image = CType(resources.GetObject("Button82.Image"), System.Drawing.Bitmap)
        Me.Button82.Location = New System.Drawing.Point(48, 128)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(32, 32)
        Me.Button82.TabIndex = 126
        '
        'Button83
        '
        Me.Button83.Image = CType(resources.GetObject("Button83.Image"), System.Drawing.Bitmap)
        Me.Button83.Location = New System.Drawing.Point(8, 128)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(32, 32)
        Me.Button83.TabIndex = 127
        '
        'Button84
        '
        Me.Button84.Image = CType(resources.GetObject("Button84.Image"), System.Drawing.Bitmap)
        Me.Button84.Location = New System.Drawing.Point(648, 88)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(32, 32)
        Me.Button84.TabIndex = 128
        '
        'Button85
        '
        Me.Button85.Image = CType(resources.GetObject("Button85.Image"), System.Drawing.Bitmap)
        Me.Button85.Location = New System.Drawing.Point(608, 88)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(32, 32)
        Me.Button85.TabIndex = 129
        '
        'Button86
        '
        Me.Button86.Image = CType(resources.GetObject("Button86.Image"), System.Drawing.Bitmap)
        Me.Button86.Location = New System.Drawing.Point(368, 48)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(32, 32)
        Me.Button86.TabIndex = 130
        '
        'Button88
        '
        Me.Button88.Image = CType(resources.GetObject("Button88.Image"), System.Drawing.Bitmap)
        Me.Button88.Location = New System.Drawing.Point(368, 328)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(32, 32)
        Me.Button88.TabIndex = 132
        '
        'Button89
        '
        Me.Button89.Image = CType(resources.GetObject("Button89.Image"), System.Drawing.Bitmap)
        Me.Button89.Location = New System.Drawing.Point(608, 168)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(32, 32)
        Me.Button89.TabIndex = 133
        '
        'Button91
        '
        Me.Button91.Image = CType(resources.GetObject("Button91.Image"), System.Drawing.Bitmap)
        Me.Button91.Location = New System.Drawing.Point(688, 248)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(32, 32)
        Me.Button91.TabIndex = 135
        '
        'Button92
        '
        Me.Button92.Image = CType(resources.GetObject("Button92.Image"), System.Drawing.Bitmap)
        Me.Button92.Location = New System.Drawing.Point(648, 168)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(32, 32)
        Me.Button92.TabIndex = 136
        '
        'Button95
        '
        Me.Button95.Image = CType(resources.GetObject("Button95.Image"), System.Drawing.Bitmap)
        Me.Button95.Location = New System.Drawing.Point(528, 248)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(32, 32)
        Me.Button95.TabIndex = 139
        '
        'Button96
        '
        Me.Button96.Image = CType(resources.GetObject("Button96.Image"), System.Drawing.Bitmap)
        Me.Button96.Location = New System.Drawing.Point(648, 288)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(32, 32)
        Me.Button96.TabIndex = 140
        '
        'Button97
        '
        Me.Button97.Image = CType(resources.GetObject("Button97.Image"), System.Drawing.Bitmap)
        Me.Button97.Location = New System.Drawing.Point(688, 168)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(32, 32)
        Me.Button97.TabIndex = 141
        '
        'Button98
        '
        Me.Button98.Image = CType(resources.GetObject("Button98.Image"), System.Drawing.Bitmap)
        Me.Button98.Location = New System.Drawing.Point(648, 128)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(32, 32)
        Me.Button98.TabIndex = 142
        '
        'Button99
        '
        Me.Button99.Image = CType(resources.GetObject("Button99.Image"), System.Drawing.Bitmap)
        Me.Button99.Location = New System.Drawing.Point(688, 128)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(32, 32)
        Me.Button99.TabIndex = 143
        '
        'Button94
        '
        Me.Button94.Image = CType(resources.GetObject("Button94.Image"), System.Drawing.Bitmap)
        Me.Button94.Location = New System.Drawing.Point(488, 208)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(32, 32)
        Me.Button94.TabIndex = 146
        '
        'Button101
        '
        Me.Button101.Image = CType(resources.GetObject("Button101.Image"), System.Drawing.Bitmap)
        Me.Button101.Location = New System.Drawing.Point(448, 168)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(32, 32)
        Me.Button101.TabIndex = 147
        '
        'Button102
        '
        Me.Button102.Image = CType(resources.GetObject("Button102.Image"), System.Drawing.Bitmap)
        Me.Button102.Location = New System.Drawing.Point(208, 128)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(32, 32)
        Me.Button102.TabIndex = 148
        '
        'Button103
        '
        Me.Button103.Image = CType(resources.GetObject("Button103.Image"), System.Drawing.Bitmap)
        Me.Button103.Location = New System.Drawing.Point(528, 208)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(32, 32)
        Me.Button103.TabIndex = 149
        '
        'Button104
        '
        Me.Button104.Image = CType(resources.GetObject("Button104.Image"), System.Drawing.Bitmap)
        Me.Button104.Location = New System.Drawing.Point(488, 168)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(32, 32)
        Me.Button104.TabIndex = 150
        '
        'Button106
        '
        Me.Button106.Image = CType(resources.GetObject("Button106.Image"), System.Drawing.Bitmap)
        Me.Button106.Location = New System.Drawing.Point(568, 208)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(32, 32)
        Me.Button106.TabIndex = 152
        '
        'Button107
        '
        Me.Button107.Image = CType(resources.GetObject("Button107.Image"), System.Drawing.Bitmap)
        Me.Button107.Location = New System.Drawing.Point(528, 168)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(32, 32)
        Me.Button107.TabIndex = 153
        '
        'Button108
        '
        Me.Button108.Image = CType(resources.GetObject("Button108.Image"), System.Drawing.Bitmap)
        Me.Button108.Location = New System.Drawing.Point(448, 248)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(32, 32)
        Me.Button108.TabIndex = 154
        '
        'Button109
        '
        Me.Button109.Image = CType(resources.GetObject("Button109.Image"), System.Drawing.Bitmap)
        Me.Button109.Location = New System.Drawing.Point(608, 208)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(32, 32)
        Me.Button109.TabIndex = 155
        '
        'Button110
        '
        Me.Button110.Image = CType(resources.GetObject("Button110.Image"), System.Drawing.Bitmap)
        Me.Button110.Location = New System.Drawing.Point(568, 168)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(32, 32)
        Me.Button110.TabIndex = 156
        '
        'Button111
        '
        Me.Button111.Image = CType(resources.GetObject("Button111.Image"), System.Drawing.Bitmap)
        Me.Button111.Location = New System.Drawing.Point(288, 208)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(32, 32)
        Me.Button111.TabIndex = 157
        '
        'Button112
        '
        Me.Button112.Image = CType(resources.GetObject("Button112.Image"), System.Drawing.Bitmap)
        Me.Button112.Location = New System.Drawing.Point(208, 168)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(32, 32)
        Me.Button112.TabIndex = 158
        '
        'Button113
        '
        Me.Button113.Image = CType(resources.GetObject("Button113.Image"), System.Drawing.Bitmap)
        Me.Button113.Location = New System.Drawing.Point(168, 168)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(32, 32)
        Me.Button113.TabIndex = 159
        '
        'Button114
        '
        Me.Button114.Image = CType(resources.GetObject("Button114.Image"), System.Drawing.Bitmap)
        Me.Button114.Location = New System.Drawing.Point(128, 168)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(32, 32)
        Me.Button114.TabIndex = 160
        '
        'Button115
        '
        Me.Button115.Image = CType(resources.GetObject("Button115.Image"), System.Drawing.Bitmap)
        Me.Button115.Location = New System.Drawing.Point(88, 168)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(32, 32)
        Me.Button115.TabIndex = 161
        '
        'Button117
        '
        Me.Button117.Image = CType(resources.GetObject("Button117.Image"), System.Drawing.Bitmap)
        Me.Button117.Location = New System.Drawing.Point(8, 168)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(32, 32)
        Me.Button117.TabIndex = 163
        '
        'Button118
        '
        Me.Button118.Image = CType(resources.GetObject("Button118.Image"), System.Drawing.Bitmap)
        Me.Button118.Location = New System.Drawing.Point(648, 208)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(32, 32)
        Me.Button118.TabIndex = 164
        '
        'Button119
        '
        Me.Button119.Image = CType(resources.GetObject("Button119.Image"), System.Drawing.Bitmap)
        Me.Button119.Location = New System.Drawing.Point(248, 208)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(32, 32)
        Me.Button119.TabIndex = 165
        '
        'Button120
        '
        Me.Button120.Image = CType(resources.GetObject("Button120.Image"), System.Drawing.Bitmap)
        Me.Button120.Location = New System.Drawing.Point(208, 208)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(32, 32)
        Me.Button120.TabIndex = 166
        '
        'Button121
        '
        Me.Button121.Image = CType(resources.GetObject("Button121.Image"), System.Drawing.Bitmap)
        Me.Button121.Location = New System.Drawing.Point(168, 208)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(32, 32)
        Me.Button121.TabIndex = 167
        '
        'Button122
        '
        Me.Button122.Image = CType(resources.GetObject("Button122.Image"), System.Drawing.Bitmap)
        Me.Button122.Location = New System.Drawing.Point(128, 208)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(32, 32)
        Me.Button122.TabIndex = 168
        '
        'Button123
        '
        Me.Button123.Image = CType(resources.GetObject("Button123.Image"), System.Drawing.Bitmap)
        Me.Button123.Location = New System.Drawing.Point(88, 208)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(32, 32)
        Me.Button123.TabIndex = 169
        '
        'Button124
        '
        Me.Button124.Image = CType(resources.GetObject("Button124.Image"), System.Drawing.Bitmap)
        Me.Button124.Location = New System.Drawing.Point(48, 208)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(32, 32)
        Me.Button124.TabIndex = 170
        '
        'Button125
        '
        Me.Button125.Image = CType(resources.GetObject("Button125.Image"), System.Drawing.Bitmap)
        Me.Button125.Location = New System.Drawing.Point(208, 248)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(32, 32)
        Me.Button125.TabIndex = 171
        '
        'Button126
        '
        Me.Button126.Image = CType(resources.GetObject("Button126.Image"), System.Drawing.Bitmap)
        Me.Button126.Location = New System.Drawing.Point(168, 248)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(32, 32)
        Me.Button126.TabIndex = 172
        '
        'Button127
        '
        Me.Button127.Image = CType(resources.GetObject("Button127.Image"), System.Drawing.Bitmap)
        Me.Button127.Location = New System.Drawing.Point(128, 248)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(32, 32)
        Me.Button127.TabIndex = 173
        '
        'Button128
        '
        Me.Button128.Image = CType(resources.GetObject("Button128.Image"), System.Drawing.Bitmap)
        Me.Button128.Location = New System.Drawing.Point(88, 248)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(32, 32)
        Me.Button128.TabIndex = 174
        '
        'Button129
        '
        Me.Button129.Image = CType(resources.GetObject("Button129.Image"), System.Drawing.Bitmap)
        Me.Button129.Location = New System.Drawing.Point(48, 248)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(32, 32)
        Me.Button129.TabIndex = 175
        '
        'Button130
        '
        Me.Button130.Image = CType(resources.GetObject("Button130.Image"), System.Drawing.Bitmap)
        Me.Button130.Location = New System.Drawing.Point(8, 328)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(32, 32)
        Me.Button130.TabIndex = 176
        '
        'Button131
        '
        Me.Button131.Image = CType(resources.GetObject("Button131.Image"), System.Drawing.Bitmap)
        Me.Button131.Location = New System.Drawing.Point(368, 208)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(32, 32)
        Me.Button131.TabIndex = 177
        '
        'Button132
        '
        Me.Button132.Image = CType(resources.GetObject("Button132.Image"), System.Drawing.Bitmap)
        Me.Button132.Location = New System.Drawing.Point(688, 88)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(32, 32)
        Me.Button132.TabIndex = 178
        '
        'Button133
        '
        Me.Button133.Image = CType(resources.GetObject("Button133.Image"), System.Drawing.Bitmap)
        Me.Button133.Location = New System.Drawing.Point(448, 88)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(32, 32)
        Me.Button133.TabIndex = 179
        '
        'Button136
        '
        Me.Button136.Image = CType(resources.GetObject("Button136.Image"), System.Drawing.Bitmap)
        Me.Button136.Location = New System.Drawing.Point(248, 248)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(32, 32)
        Me.Button136.TabIndex = 182
        '
        'Button137
        '
        Me.Button137.Image = CType(resources.GetObject("Button137.Image"), System.Drawing.Bitmap)
        Me.Button137.Location = New System.Drawing.Point(208, 328)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(32, 32)
        Me.Button137.TabIndex = 183
        '
        'Button138
        '
        Me.Button138.Image = CType(resources.GetObject("Button138.Image"), System.Drawing.Bitmap)
        Me.Button138.Location = New System.Drawing.Point(168, 328)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(32, 32)
        Me.Button138.TabIndex = 184
        '
        'Button139
        '
        Me.Button139.Image = CType(resources.GetObject("Button139.Image"), System.Drawing.Bitmap)
        Me.Button139.Location = New System.Drawing.Point(128, 328)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(32, 32)
        Me.Button139.TabIndex = 185
        '
        'Button140
        '
        Me.Button140.Image = CType(resources.GetObject("Button140.Image"), System.Drawing.Bitmap)
        Me.Button140.Location = New System.Drawing.Point(88, 328)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(32, 32)
        Me.Button140.TabIndex = 186
        '
        'Button141
        '
        Me.Button141.Image = CType(resources.GetObject("Button141.Image"), System.Drawing.Bitmap)
        Me.Button141.Location = New System.Drawing.Point(48, 328)
        Me.Button141.Name = "Button141"
        Me.Button141.Size = New System.Drawing.Size(32, 32)
        Me.Button141.TabIndex = 187
        '
        'Button143
        '
        Me.Button143.Image = CType(resources.GetObject("Button143.Image"), System.Drawing.Bitmap)
        Me.Button143.Location = New System.Drawing.Point(648, 8)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(32, 32)
        Me.Button143.TabIndex = 189
        '
        'Button144
        '
        Me.Button144.Image = CType(resources.GetObject("Button144.Image"), System.Drawing.Bitmap)
        Me.Button144.Location = New System.Drawing.Point(608, 8)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(32, 32)
        Me.Button144.TabIndex = 190
        '
        'Button145
        '
        Me.Button145.Image = CType(resources.GetObject("Button145.Image"), System.Drawing.Bitmap)
        Me.Button145.Location = New System.Drawing.Point(328, 328)
        Me.Button145.Name = "Button145"
        Me.Button145.Size = New System.Drawing.Size(32, 32)
        Me.Button145.TabIndex = 191
        '
        'Button146
        '
        Me.Button146.Image = CType(resources.GetObject("Button146.Image"), System.Drawing.Bitmap)
        Me.Button146.Location = New System.Drawing.Point(288, 328)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(32, 32)
        Me.Button146.TabIndex = 192
        '
        'Button147
        '
        Me.Button147.Image = CType(resources.GetObject("Button147.Image"), System.Drawing.Bitmap)
        Me.Button147.Location = New System.Drawing.Point(248, 328)
        Me.Button147.Name = "Button147"
        Me.Button147.Size = New System.Drawing.Size(32, 32)
        Me.Button147.TabIndex = 193
        '
        'Button148
        '
        Me.Button148.Image = CType(resources.GetObject("Button148.Image"), System.Drawing.Bitmap)
        Me.Button148.Location = New System.Drawing.Point(368, 168)
        Me.Button148.Name = "Button148"
        Me.Button148.Size = New System.Drawing.Size(32, 32)
        Me.Button148.TabIndex = 194
        '
        'Button149
        '
        Me.Button149.Image = CType(resources.GetObject("Button149.Image"), System.Drawing.Bitmap)
        Me.Button149.Location = New System.Drawing.Point(448, 208)
        Me.Button149.Name = "Button149"
        Me.Button149.Size = New System.Drawing.Size(32, 32)
        Me.Button149.TabIndex = 195
        '
        'Button150
        '
        Me.Button150.Image = CType(resources.GetObject("Button150.Image"), System.Drawing.Bitmap)
        Me.Button150.Location = New System.Drawing.Point(408, 208)
        Me.Button150.Name = "Button150"
        Me.Button150.Size = New System.Drawing.Size(32, 32)
        Me.Button150.TabIndex = 196
        '
        'Button151
        '
        Me.Button151.Image = CType(resources.GetObject("Button151.Image"), System.Drawing.Bitmap)
        Me.Button151.Location = New System.Drawing.Point(328, 168)
        Me.Button151.Name = "Button151"
        Me.Button151.Size = New System.Drawing.Size(32, 32)
        Me.Button151.TabIndex = 197
        '
        'Button152
        '
        Me.Button152.Image = CType(resources.GetObject("Button152.Image"), System.Drawing.Bitmap)
        Me.Button152.Location = New System.Drawing.Point(328, 208)
        Me.Button152.Name = "Button152"
        Me.Button152.Size = New System.Drawing.Size(32, 32)
        Me.Button152.TabIndex = 198
        '
        'Button153
        '
        Me.Button153.Image = CType(resources.GetObject("Button153.Image"), System.Drawing.Bitmap)
        Me.Button153.Location = New System.Drawing.Point(688, 208)
        Me.Button153.Name = "Button153"
        Me.Button153.Size = New System.Drawing.Size(32, 32)
        Me.Button153.TabIndex = 199
        '
        'Button154
        '
        Me.Button154.Image = CType(resources.GetObject("Button154.Image"), System.Drawing.Bitmap)
        Me.Button154.Location = New System.Drawing.Point(408, 168)
        Me.Button154.Name = "Button154"
        Me.Button154.Size = New System.Drawing.Size(32, 32)
        Me.Button154.TabIndex = 200
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.Label3, Me.Label1, Me.btnFile, Me.btnSelect, Me.Label2})
        Me.GroupBox2.Location = New System.Drawing.Point(488, 320)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(240, 48)
        Me.GroupBox2.TabIndex = 202
        Me.GroupBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(176, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "значок"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "файл"
        '
        'Button155
        '
        Me.Button155.Image = CType(resources.GetObject("Button155.Image"), System.Drawing.Bitmap)
        Me.Button155.Location = New System.Drawing.Point(248, 288)
        Me.Button155.Name = "Button155"
        Me.Button155.Size = New System.Drawing.Size(32, 32)
        Me.Button155.TabIndex = 220
        '
        'Button156
        '
        Me.Button156.Image = CType(resources.GetObject("Button156.Image"), System.Drawing.Bitmap)
        Me.Button156.Location = New System.Drawing.Point(288, 288)
        Me.Button156.Name = "Button156"
        Me.Button156.Size = New System.Drawing.Size(32, 32)
        Me.Button156.TabIndex = 219
        '
        'Button157
        '
        Me.Button157.Image = CType(resources.GetObject("Button157.Image"), System.Drawing.Bitmap)
        Me.Button157.Location = New System.Drawing.Point(328, 288)
        Me.Button157.Name = "Button157"
        Me.Button157.Size = New System.Drawing.Size(32, 32)
        Me.Button157.TabIndex = 218
        '
        'Button158
        '
        Me.Button158.Image = CType(resources.GetObject("Button158.Image"), System.Drawing.Bitmap)
        Me.Button158.Location = New System.Drawing.Point(368, 288)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(32, 32)
        Me.Button158.TabIndex = 217
        '
        'Button159
        '
        Me.Button159.Image = CType(resources.GetObject("Button159.Image"), System.Drawing.Bitmap)
        Me.Button159.Location = New System.Drawing.Point(408, 288)
        Me.Button159.Name = "Button159"
        Me.Button159.Size = New System.Drawing.Size(32, 32)
        Me.Button159.TabIndex = 216
        '
        'Button160
        '
        Me.Button160.Image = CType(resources.GetObject("Button160.Image"), System.Drawing.Bitmap)
        Me.Button160.Location = New System.Drawing.Point(48, 288)
        Me.Button160.Name = "Button160"
        Me.Button160.Size = New System.Drawing.Size(32, 32)
        Me.Button160.TabIndex = 215
        '
        'Button161
        '
        Me.Button161.Image = CType(resources.GetObject("Button161.Image"), System.Drawing.Bitmap)
        Me.Button161.Location = New System.Drawing.Point(88, 288)
        Me.Button161.Name = "Button161"
        Me.Button161.Size = New System.Drawing.Size(32, 32)
        Me.Button161.TabIndex = 214
        '
        'Button162
        '
        Me.Button162.Image = CType(resources.GetObject("Button162.Image"), System.Drawing.Bitmap)
        Me.Button162.Location = New System.Drawing.Point(128, 288)
        Me.Button162.Name = "Button162"
        Me.Button162.Size = New System.Drawing.Size(32, 32)
        Me.Button162.TabIndex = 213
        '
        'Button163
        '
        Me.Button163.Image = CType(resources.GetObject("Button163.Image"), System.Drawing.Bitmap)
        Me.Button163.Location = New System.Drawing.Point(168, 288)
        Me.Button163.Name = "Button163"
        Me.Button163.Size = New System.Drawing.Size(32, 32)
        Me.Button163.TabIndex = 212
        '
        'Button164
        '
        Me.Button164.Image = CType(resources.GetObject("Button164.Image"), System.Drawing.Bitmap)
        Me.Button164.Location = New System.Drawing.Point(208, 288)
        Me.Button164.Name = "Button164"
        Me.Button164.Size = New System.Drawing.Size(32, 32)
        Me.Button164.TabIndex = 211
        '
        'Button165
        '
        Me.Button165.Image = CType(resources.GetObject("Button165.Image"), System.Drawing.Bitmap)
        Me.Button165.Location = New System.Drawing.Point(568, 288)
        Me.Button165.Name = "Button165"
        Me.Button165.Size = New System.Drawing.Size(32, 32)
        Me.Button165.TabIndex = 210
        '
        'Button166
        '
        Me.Button166.Image = CType(resources.GetObject("Button166.Image"), System.Drawing.Bitmap)
        Me.Button166.Location = New System.Drawing.Point(528, 288)
        Me.Button166.Name = "Button166"
        Me.Button166.Size = New System.Drawing.Size(32, 32)
        Me.Button166.TabIndex = 209
        '
        'Button167
        '
        Me.Button167.Image = CType(resources.GetObject("Button167.Image"), System.Drawing.Bitmap)
        Me.Button167.Location = New System.Drawing.Point(488, 288)
        Me.Button167.Name = "Button167"
        Me.Button167.Size = New System.Drawing.Size(32, 32)
        Me.Button167.TabIndex = 208
        '
        'Button168
        '
        Me.Button168.Image = CType(resources.GetObject("Button168.Image"), System.Drawing.Bitmap)
        Me.Button168.Location = New System.Drawing.Point(448, 288)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(32, 32)
        Me.Button168.TabIndex = 207
        '
        'Button169
        '
        Me.Button169.Image = CType(resources.GetObject("Button169.Image"), System.Drawing.Bitmap)
        Me.Button169.Location = New System.Drawing.Point(688, 288)
        Me.Button169.Name = "Button169"
        Me.Button169.Size = New System.Drawing.Size(32, 32)
        Me.Button169.TabIndex = 206
        '
        'Button170
        '
        Me.Button170.Image = CType(resources.GetObject("Button170.Image"), System.Drawing.Bitmap)
        Me.Button170.Location = New System.Drawing.Point(408, 328)
        Me.Button170.Name = "Button170"
        Me.Button170.Size = New System.Drawing.Size(32, 32)
        Me.Button170.TabIndex = 205
        '
        'Button171
        '
        Me.Button171.Image = CType(resources.GetObject("Button171.Image"), System.Drawing.Bitmap)
        Me.Button171.Location = New System.Drawing.Point(608, 288)
        Me.Button171.Name = "Button171"
        Me.Button171.Size = New System.Drawing.Size(32, 32)
        Me.Button171.TabIndex = 204
        '
        'Button172
        '
        Me.Button172.Image = CType(resources.GetObject("Button172.Image"), System.Drawing.Bitmap)
        Me.Button172.Location = New System.Drawing.Point(8, 288)
        Me.Button172.Name = "Button172"
        Me.Button172.Size = New System.Drawing.Size(32, 32)
        Me.Button172.TabIndex = 203
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage4, Me.TabPage3, Me.TabPage5})
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(736, 398)
        Me.TabControl1.TabIndex = 221
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button304, Me.Button305, Me.Button306, Me.Button307, Me.Button308, Me.Button309, Me.Button298, Me.Button299, Me.Button300, Me.Button301, Me.Button302, Me.Button303, Me.Button292, Me.Button293, Me.Button294, Me.Button295, Me.Button296, Me.Button297, Me.Button286, Me.Button287, Me.Button288, Me.Button289, Me.Button290, Me.Button291, Me.Button273, Me.Button274, Me.Button275, Me.Button276, Me.Button269, Me.Button270, Me.Button271, Me.Button272, Me.Button265, Me.Button266, Me.Button267, Me.Button268, Me.Button263, Me.Button264, Me.Button262, Me.Button261, Me.Button260, Me.Button247, Me.Button259, Me.Button256, Me.Button257, Me.Button258, Me.Button255, Me.Button252, Me.Button253, Me.Button254, Me.Button251, Me.Button93, Me.Button175, Me.Button250, Me.Button248, Me.Button249, Me.Button244, Me.Button245, Me.Button246, Me.Button241, Me.Button242, Me.Button243, Me.Button12, Me.Button142, Me.Button223, Me.Button238, Me.Button239, Me.Button240, Me.Button235, Me.Button236, Me.Button237, Me.Button232, Me.Button233, Me.Button234, Me.Button229, Me.Button230, Me.Button231, Me.Button226, Me.Button227, Me.Button228, Me.Button220, Me.Button221, Me.Button222, Me.Button224, Me.Button225, Me.Button214, Me.Button215, Me.Button216, Me.Button217, Me.Button218, Me.Button219, Me.Button202, Me.Button209, Me.Button210, Me.Button211, Me.Button212, Me.Button213, Me.Button187, Me.Button200, Me.Button201, Me.Button31, Me.Button37, Me.Button186, Me.Button16, Me.Button20, Me.Button21, Me.Button15, Me.Button13, Me.Button10, Me.Button9, Me.Button8, Me.Button1, Me.Button2, Me.Button3, Me.Button4, Me.Button203, Me.Button204, Me.Button205, Me.Button206, Me.Button207, Me.Button208, Me.Button197, Me.Button198, Me.Button199, Me.Button191, Me.Button192, Me.Button193, Me.Button194, Me.Button195, Me.Button196, Me.Button185, Me.Button188, Me.Button189, Me.Button190, Me.Button179, Me.Button180, Me.Button181, Me.Button182, Me.Button183, Me.Button184, Me.Button176, Me.Button177, Me.Button178, Me.Button174, Me.Button14, Me.Button95, Me.Button102, Me.Button108, Me.Button133, Me.Button132, Me.Button35, Me.Button143, Me.Button144, Me.Button60, Me.Button59, Me.Button86, Me.GroupBox2})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(728, 372)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Комплектующие"
        '
        'Button304
        '
        Me.Button304.Image = CType(resources.GetObject("Button304.Image"), System.Drawing.Bitmap)
        Me.Button304.Location = New System.Drawing.Point(248, 328)
        Me.Button304.Name = "Button304"
        Me.Button304.Size = New System.Drawing.Size(32, 32)
        Me.Button304.TabIndex = 319
        '
        'Button305
        '
        Me.Button305.Image = CType(resources.GetObject("Button305.Image"), System.Drawing.Bitmap)
        Me.Button305.Location = New System.Drawing.Point(288, 328)
        Me.Button305.Name = "Button305"
        Me.Button305.Size = New System.Drawing.Size(32, 32)
        Me.Button305.TabIndex = 318
        '
        'Button306
        '
        Me.Button306.Image = CType(resources.GetObject("Button306.Image"), System.Drawing.Bitmap)
        Me.Button306.Location = New System.Drawing.Point(408, 328)
        Me.Button306.Name = "Button306"
        Me.Button306.Size = New System.Drawing.Size(32, 32)
        Me.Button306.TabIndex = 317
        '
        'Button307
        '
        Me.Button307.Image = CType(resources.GetObject("Button307.Image"), System.Drawing.Bitmap)
        Me.Button307.Location = New System.Drawing.Point(448, 328)
        Me.Button307.Name = "Button307"
        Me.Button307.Size = New System.Drawing.Size(32, 32)
        Me.Button307.TabIndex = 316
        '
        'Button308
        '
        Me.Button308.Image = CType(resources.GetObject("Button308.Image"), System.Drawing.Bitmap)
        Me.Button308.Location = New System.Drawing.Point(368, 328)
        Me.Button308.Name = "Button308"
        Me.Button308.Size = New System.Drawing.Size(32, 32)
        Me.Button308.TabIndex = 315
        '
        'Button309
        '
        Me.Button309.Image = CType(resources.GetObject("Button309.Image"), System.Drawing.Bitmap)
        Me.Button309.Location = New System.Drawing.Point(328, 328)
        Me.Button309.Name = "Button309"
        Me.Button309.Size = New System.Drawing.Size(32, 32)
        Me.Button309.TabIndex = 314
        '
        'Button298
        '
        Me.Button298.Image = CType(resources.GetObject("Button298.Image"), System.Drawing.Bitmap)
        Me.Button298.Location = New System.Drawing.Point(8, 328)
        Me.Button298.Name = "Button298"
        Me.Button298.Size = New System.Drawing.Size(32, 32)
        Me.Button298.TabIndex = 313
        '
        'Button299
        '
        Me.Button299.Image = CType(resources.GetObject("Button299.Image"), System.Drawing.Bitmap)
        Me.Button299.Location = New System.Drawing.Point(48, 328)
        Me.Button299.Name = "Button299"
        Me.Button299.Size = New System.Drawing.Size(32, 32)
        Me.Button299.TabIndex = 312
        '
        'Button300
        '
        Me.Button300.Image = CType(resources.GetObject("Button300.Image"), System.Drawing.Bitmap)
        Me.Button300.Location = New System.Drawing.Point(168, 328)
        Me.Button300.Name = "Button300"
        Me.Button300.Size = New System.Drawing.Size(32, 32)
        Me.Button300.TabIndex = 311
        '
        'Button301
        '
        Me.Button301.Image = CType(resources.GetObject("Button301.Image"), System.Drawing.Bitmap)
        Me.Button301.Location = New System.Drawing.Point(208, 328)
        Me.Button301.Name = "Button301"
        Me.Button301.Size = New System.Drawing.Size(32, 32)
        Me.Button301.TabIndex = 310
        '
        'Button302
        '
        Me.Button302.Image = CType(resources.GetObject("Button302.Image"), System.Drawing.Bitmap)
        Me.Button302.Location = New System.Drawing.Point(128, 328)
        Me.Button302.Name = "Button302"
        Me.Button302.Size = New System.Drawing.Size(32, 32)
        Me.Button302.TabIndex = 309
        '
        'Button303
        '
        Me.Button303.Image = CType(resources.GetObject("Button303.Image"), System.Drawing.Bitmap)
        Me.Button303.Location = New System.Drawing.Point(88, 328)
        Me.Button303.Name = "Button303"
        Me.Button303.Size = New System.Drawing.Size(32, 32)
        Me.Button303.TabIndex = 308
        '
        'Button292
        '
        Me.Button292.Image = CType(resources.GetObject("Button292.Image"), System.Drawing.Bitmap)
        Me.Button292.Location = New System.Drawing.Point(488, 288)
        Me.Button292.Name = "Button292"
        Me.Button292.Size = New System.Drawing.Size(32, 32)
        Me.Button292.TabIndex = 307
        '
        'Button293
        '
        Me.Button293.Image = CType(resources.GetObject("Button293.Image"), System.Drawing.Bitmap)
        Me.Button293.Location = New System.Drawing.Point(528, 288)
        Me.Button293.Name = "Button293"
        Me.Button293.Size = New System.Drawing.Size(32, 32)
        Me.Button293.TabIndex = 306
        '
        'Button294
        '
        Me.Button294.Image = CType(resources.GetObject("Button294.Image"), System.Drawing.Bitmap)
        Me.Button294.Location = New System.Drawing.Point(648, 288)
        Me.Button294.Name = "Button294"
        Me.Button294.Size = New System.Drawing.Size(32, 32)
        Me.Button294.TabIndex = 305
        '
        'Button295
        '
        Me.Button295.Image = CType(resources.GetObject("Button295.Image"), System.Drawing.Bitmap)
        Me.Button295.Location = New System.Drawing.Point(688, 288)
        Me.Button295.Name = "Button295"
        Me.Button295.Size = New System.Drawing.Size(32, 32)
        Me.Button295.TabIndex = 304
        '
        'Button296
        '
        Me.Button296.Image = CType(resources.GetObject("Button296.Image"), System.Drawing.Bitmap)
        Me.Button296.Location = New System.Drawing.Point(608, 288)
        Me.Button296.Name = "Button296"
        Me.Button296.Size = New System.Drawing.Size(32, 32)
        Me.Button296.TabIndex = 303
        '
        'Button297
        '
        Me.Button297.Image = CType(resources.GetObject("Button297.Image"), System.Drawing.Bitmap)
        Me.Button297.Location = New System.Drawing.Point(568, 288)
        Me.Button297.Name = "Button297"
        Me.Button297.Size = New System.Drawing.Size(32, 32)
        Me.Button297.TabIndex = 302
        '
        'Button286
        '
        Me.Button286.Image = CType(resources.GetObject("Button286.Image"), System.Drawing.Bitmap)
        Me.Button286.Location = New System.Drawing.Point(248, 288)
        Me.Button286.Name = "Button286"
        Me.Button286.Size = New System.Drawing.Size(32, 32)
        Me.Button286.TabIndex = 301
        '
        'Button287
        '
        Me.Button287.Image = CType(resources.GetObject("Button287.Image"), System.Drawing.Bitmap)
        Me.Button287.Location = New System.Drawing.Point(288, 288)
        Me.Button287.Name = "Button287"
        Me.Button287.Size = New System.Drawing.Size(32, 32)
        Me.Button287.TabIndex = 300
        '
        'Button288
        '
        Me.Button288.Image = CType(resources.GetObject("Button288.Image"), System.Drawing.Bitmap)
        Me.Button288.Location = New System.Drawing.Point(408, 288)
        Me.Button288.Name = "Button288"
        Me.Button288.Size = New System.Drawing.Size(32, 32)
        Me.Button288.TabIndex = 299
        '
        'Button289
        '
        Me.Button289.Image = CType(resources.GetObject("Button289.Image"), System.Drawing.Bitmap)
        Me.Button289.Location = New System.Drawing.Point(448, 288)
        Me.Button289.Name = "Button289"
        Me.Button289.Size = New System.Drawing.Size(32, 32)
        Me.Button289.TabIndex = 298
        '
        'Button290
        '
        Me.Button290.Image = CType(resources.GetObject("Button290.Image"), System.Drawing.Bitmap)
        Me.Button290.Location = New System.Drawing.Point(368, 288)
        Me.Button290.Name = "Button290"
        Me.Button290.Size = New System.Drawing.Size(32, 32)
        Me.Button290.TabIndex = 297
        '
        'Button291
        '
        Me.Button291.Image = CType(resources.GetObject("Button291.Image"), System.Drawing.Bitmap)
        Me.Button291.Location = New System.Drawing.Point(328, 288)
        Me.Button291.Name = "Button291"
        Me.Button291.Size = New System.Drawing.Size(32, 32)
        Me.Button291.TabIndex = 296
        '
        'Button273
        '
        Me.Button273.Image = CType(resources.GetObject("Button273.Image"), System.Drawing.Bitmap)
        Me.Button273.Location = New System.Drawing.Point(8, 288)
        Me.Button273.Name = "Button273"
        Me.Button273.Size = New System.Drawing.Size(32, 32)
        Me.Button273.TabIndex = 295
        '
        'Button274
        '
        Me.Button274.Image = CType(resources.GetObject("Button274.Image"), System.Drawing.Bitmap)
        Me.Button274.Location = New System.Drawing.Point(688, 248)
        Me.Button274.Name = "Button274"
        Me.Button274.Size = New System.Drawing.Size(32, 32)
        Me.Button274.TabIndex = 294
        '
        'Button275
        '
        Me.Button275.Image = CType(resources.GetObject("Button275.Image"), System.Drawing.Bitmap)
        Me.Button275.Location = New System.Drawing.Point(648, 248)
        Me.Button275.Name = "Button275"
        Me.Button275.Size = New System.Drawing.Size(32, 32)
        Me.Button275.TabIndex = 293
        '
        'Button276
        '
        Me.Button276.Image = CType(resources.GetObject("Button276.Image"), System.Drawing.Bitmap)
        Me.Button276.Location = New System.Drawing.Point(608, 248)
        Me.Button276.Name = "Button276"
        Me.Button276.Size = New System.Drawing.Size(32, 32)
        Me.Button276.TabIndex = 292
        '
        'Button269
        '
        Me.Button269.Image = CType(resources.GetObject("Button269.Image"), System.Drawing.Bitmap)
        Me.Button269.Location = New System.Drawing.Point(568, 248)
        Me.Button269.Name = "Button269"
        Me.Button269.Size = New System.Drawing.Size(32, 32)
        Me.Button269.TabIndex = 291
        '
        'Button270
        '
        Me.Button270.Image = CType(resources.GetObject("Button270.Image"), System.Drawing.Bitmap)
        Me.Button270.Location = New System.Drawing.Point(48, 288)
        Me.Button270.Name = "Button270"
        Me.Button270.Size = New System.Drawing.Size(32, 32)
        Me.Button270.TabIndex = 290
        '
        'Button271
        '
        Me.Button271.Image = CType(resources.GetObject("Button271.Image"), System.Drawing.Bitmap)
        Me.Button271.Location = New System.Drawing.Point(168, 288)
        Me.Button271.Name = "Button271"
        Me.Button271.Size = New System.Drawing.Size(32, 32)
        Me.Button271.TabIndex = 289
        '
        'Button272
        '
        Me.Button272.Image = CType(resources.GetObject("Button272.Image"), System.Drawing.Bitmap)
        Me.Button272.Location = New System.Drawing.Point(208, 288)
        Me.Button272.Name = "Button272"
        Me.Button272.Size = New System.Drawing.Size(32, 32)
        Me.Button272.TabIndex = 288
        '
        'Button265
        '
        Me.Button265.Image = CType(resources.GetObject("Button265.Image"), System.Drawing.Bitmap)
        Me.Button265.Location = New System.Drawing.Point(128, 288)
        Me.Button265.Name = "Button265"
        Me.Button265.Size = New System.Drawing.Size(32, 32)
        Me.Button265.TabIndex = 287
        '
        'Button266
        '
        Me.Button266.Image = CType(resources.GetObject("Button266.Image"), System.Drawing.Bitmap)
        Me.Button266.Location = New System.Drawing.Point(328, 248)
        Me.Button266.Name = "Button266"
        Me.Button266.Size = New System.Drawing.Size(32, 32)
        Me.Button266.TabIndex = 286
        '
        'Button267
        '
        Me.Button267.Image = CType(resources.GetObject("Button267.Image"), System.Drawing.Bitmap)
        Me.Button267.Location = New System.Drawing.Point(88, 288)
        Me.Button267.Name = "Button267"
        Me.Button267.Size = New System.Drawing.Size(32, 32)
        Me.Button267.TabIndex = 285
        '
        'Button268
        '
        Me.Button268.Image = CType(resources.GetObject("Button268.Image"), System.Drawing.Bitmap)
        Me.Button268.Location = New System.Drawing.Point(288, 248)
        Me.Button268.Name = "Button268"
        Me.Button268.Size = New System.Drawing.Size(32, 32)
        Me.Button268.TabIndex = 284
        '
        'Button263
        '
        Me.Button263.Image = CType(resources.GetObject("Button263.Image"), System.Drawing.Bitmap)
        Me.Button263.Location = New System.Drawing.Point(248, 248)
        Me.Button263.Name = "Button263"
        Me.Button263.Size = New System.Drawing.Size(32, 32)
        Me.Button263.TabIndex = 283
        '
        'Button264
        '
        Me.Button264.Image = CType(resources.GetObject("Button264.Image"), System.Drawing.Bitmap)
        Me.Button264.Location = New System.Drawing.Point(208, 248)
        Me.Button264.Name = "Button264"
        Me.Button264.Size = New System.Drawing.Size(32, 32)
        Me.Button264.TabIndex = 282
        '
        'Button262
        '
        Me.Button262.Image = CType(resources.GetObject("Button262.Image"), System.Drawing.Bitmap)
        Me.Button262.Location = New System.Drawing.Point(8, 248)
        Me.Button262.Name = "Button262"
        Me.Button262.Size = New System.Drawing.Size(32, 32)
        Me.Button262.TabIndex = 281
        '
        'Button261
        '
        Me.Button261.Image = CType(resources.GetObject("Button261.Image"), System.Drawing.Bitmap)
        Me.Button261.Location = New System.Drawing.Point(48, 248)
        Me.Button261.Name = "Button261"
        Me.Button261.Size = New System.Drawing.Size(32, 32)
        Me.Button261.TabIndex = 280
        '
        'Button260
        '
        Me.Button260.Image = CType(resources.GetObject("Button260.Image"), System.Drawing.Bitmap)
        Me.Button260.Location = New System.Drawing.Point(168, 248)
        Me.Button260.Name = "Button260"
        Me.Button260.Size = New System.Drawing.Size(32, 32)
        Me.Button260.TabIndex = 279
        '
        'Button247
        '
        Me.Button247.Image = CType(resources.GetObject("Button247.Image"), System.Drawing.Bitmap)
        Me.Button247.Location = New System.Drawing.Point(128, 248)
        Me.Button247.Name = "Button247"
        Me.Button247.Size = New System.Drawing.Size(32, 32)
        Me.Button247.TabIndex = 278
        '
        'Button259
        '
        Me.Button259.Image = CType(resources.GetObject("Button259.Image"), System.Drawing.Bitmap)
        Me.Button259.Location = New System.Drawing.Point(688, 208)
        Me.Button259.Name = "Button259"
        Me.Button259.Size = New System.Drawing.Size(32, 32)
        Me.Button259.TabIndex = 277
        '
        'Button256
        '
        Me.Button256.Image = CType(resources.GetObject("Button256.Image"), System.Drawing.Bitmap)
        Me.Button256.Location = New System.Drawing.Point(648, 208)
        Me.Button256.Name = "Button256"
        Me.Button256.Size = New System.Drawing.Size(32, 32)
        Me.Button256.TabIndex = 276
        '
        'Button257
        '
        Me.Button257.Image = CType(resources.GetObject("Button257.Image"), System.Drawing.Bitmap)
        Me.Button257.Location = New System.Drawing.Point(608, 208)
        Me.Button257.Name = "Button257"
        Me.Button257.Size = New System.Drawing.Size(32, 32)
        Me.Button257.TabIndex = 275
        '
        'Button258
        '
        Me.Button258.Image = CType(resources.GetObject("Button258.Image"), System.Drawing.Bitmap)
        Me.Button258.Location = New System.Drawing.Point(568, 208)
        Me.Button258.Name = "Button258"
        Me.Button258.Size = New System.Drawing.Size(32, 32)
        Me.Button258.TabIndex = 274
        '
        'Button255
        '
        Me.Button255.Image = CType(resources.GetObject("Button255.Image"), System.Drawing.Bitmap)
        Me.Button255.Location = New System.Drawing.Point(528, 168)
        Me.Button255.Name = "Button255"
        Me.Button255.Size = New System.Drawing.Size(32, 32)
        Me.Button255.TabIndex = 273
        '
        'Button252
        '
        Me.Button252.Image = CType(resources.GetObject("Button252.Image"), System.Drawing.Bitmap)
        Me.Button252.Location = New System.Drawing.Point(448, 208)
        Me.Button252.Name = "Button252"
        Me.Button252.Size = New System.Drawing.Size(32, 32)
        Me.Button252.TabIndex = 272
        '
        'Button253
        '
        Me.Button253.Image = CType(resources.GetObject("Button253.Image"), System.Drawing.Bitmap)
        Me.Button253.Location = New System.Drawing.Point(408, 208)
        Me.Button253.Name = "Button253"
        Me.Button253.Size = New System.Drawing.Size(32, 32)
        Me.Button253.TabIndex = 271
        '
        'Button254
        '
        Me.Button254.Image = CType(resources.GetObject("Button254.Image"), System.Drawing.Bitmap)
        Me.Button254.Location = New System.Drawing.Point(368, 208)
        Me.Button254.Name = "Button254"
        Me.Button254.Size = New System.Drawing.Size(32, 32)
        Me.Button254.TabIndex = 270
        '
        'Button251
        '
        Me.Button251.Image = CType(resources.GetObject("Button251.Image"), System.Drawing.Bitmap)
        Me.Button251.Location = New System.Drawing.Point(248, 208)
        Me.Button251.Name = "Button251"
        Me.Button251.Size = New System.Drawing.Size(32, 32)
        Me.Button251.TabIndex = 269
        '
        'Button93
        '
        Me.Button93.Image = CType(resources.GetObject("Button93.Image"), System.Drawing.Bitmap)
        Me.Button93.Location = New System.Drawing.Point(208, 208)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(32, 32)
        Me.Button93.TabIndex = 268
        '
        'Button175
        '
        Me.Button175.Image = CType(resources.GetObject("Button175.Image"), System.Drawing.Bitmap)
        Me.Button175.Location = New System.Drawing.Point(168, 208)
        Me.Button175.Name = "Button175"
        Me.Button175.Size = New System.Drawing.Size(32, 32)
        Me.Button175.TabIndex = 267
    End Sub

End Class
