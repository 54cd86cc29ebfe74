Partial Class frmIcon
    Inherits Computers_Keeper.parent

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIcon))
        'Start InitializeComponentPart5
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button454, Me.Button455, Me.Button456, Me.Button457, Me.Button458, Me.Button459, Me.Button460, Me.Button461, Me.Button462, Me.Button463, Me.Button464, Me.Button465, Me.Button466, Me.Button467, Me.Button468, Me.Button469, Me.Button470, Me.Button471, Me.Button436, Me.Button437, Me.Button438, Me.Button439, Me.Button440, Me.Button441, Me.Button442, Me.Button443, Me.Button444, Me.Button445, Me.Button446, Me.Button447, Me.Button448, Me.Button449, Me.Button450, Me.Button451, Me.Button452, Me.Button453, Me.Button418, Me.Button419, Me.Button420, Me.Button421, Me.Button422, Me.Button423, Me.Button424, Me.Button425, Me.Button426, Me.Button427, Me.Button428, Me.Button429, Me.Button430, Me.Button431, Me.Button432, Me.Button433, Me.Button434, Me.Button435, Me.Button400, Me.Button401, Me.Button402, Me.Button403, Me.Button404, Me.Button405, Me.Button406, Me.Button407, Me.Button408, Me.Button409, Me.Button410, Me.Button411, Me.Button412, Me.Button413, Me.Button414, Me.Button415, Me.Button416, Me.Button417, Me.Button382, Me.Button383, Me.Button384, Me.Button385, Me.Button386, Me.Button387, Me.Button388, Me.Button389, Me.Button390, Me.Button391, Me.Button392, Me.Button393, Me.Button394, Me.Button395, Me.Button396, Me.Button397, Me.Button398, Me.Button399, Me.Button364, Me.Button365, Me.Button366, Me.Button367, Me.Button368, Me.Button369, Me.Button370, Me.Button371, Me.Button372, Me.Button373, Me.Button374, Me.Button375, Me.Button376, Me.Button377, Me.Button378, Me.Button379, Me.Button380, Me.Button381, Me.Button346, Me.Button347, Me.Button348, Me.Button349, Me.Button350, Me.Button351, Me.Button352, Me.Button353, Me.Button354, Me.Button355, Me.Button356, Me.Button357, Me.Button358, Me.Button359, Me.Button360, Me.Button361, Me.Button362, Me.Button363, Me.Button345, Me.Button344, Me.Button336, Me.Button337, Me.Button338, Me.Button339, Me.Button340, Me.Button341, Me.Button342, Me.Button343, Me.Button335, Me.Button327, Me.Button328, Me.Button329, Me.Button330, Me.Button331, Me.Button332, Me.Button333, Me.Button334, Me.Button319, Me.Button320, Me.Button321, Me.Button322, Me.Button323, Me.Button324, Me.Button325, Me.Button326, Me.Button318, Me.Button317, Me.Button316, Me.Button315, Me.Button314, Me.Button313, Me.Button312, Me.Button311, Me.Button310})
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(728, 372)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Товары"
        '
        'Button454
        '
        Me.Button454.Image = CType(resources.GetObject("Button454.Image"), System.Drawing.Image)
        Me.Button454.Location = New System.Drawing.Point(688, 328)
        Me.Button454.Name = "Button454"
        Me.Button454.Size = New System.Drawing.Size(32, 32)
        Me.Button454.TabIndex = 161
        '
        'Button455
        '
        Me.Button455.Image = CType(resources.GetObject("Button455.Image"), System.Drawing.Image)
        Me.Button455.Location = New System.Drawing.Point(168, 328)
        Me.Button455.Name = "Button455"
        Me.Button455.Size = New System.Drawing.Size(32, 32)
        Me.Button455.TabIndex = 160
        '
        'Button456
        '
        Me.Button456.Image = CType(resources.GetObject("Button456.Image"), System.Drawing.Image)
        Me.Button456.Location = New System.Drawing.Point(128, 328)
        Me.Button456.Name = "Button456"
        Me.Button456.Size = New System.Drawing.Size(32, 32)
        Me.Button456.TabIndex = 159
        '
        'Button457
        '
        Me.Button457.Image = CType(resources.GetObject("Button457.Image"), System.Drawing.Image)
        Me.Button457.Location = New System.Drawing.Point(208, 328)
        Me.Button457.Name = "Button457"
        Me.Button457.Size = New System.Drawing.Size(32, 32)
        Me.Button457.TabIndex = 158
        '
        'Button458
        '
        Me.Button458.Image = CType(resources.GetObject("Button458.Image"), System.Drawing.Image)
        Me.Button458.Location = New System.Drawing.Point(248, 328)
        Me.Button458.Name = "Button458"
        Me.Button458.Size = New System.Drawing.Size(32, 32)
        Me.Button458.TabIndex = 157
        '
        'Button459
        '
        Me.Button459.Image = CType(resources.GetObject("Button459.Image"), System.Drawing.Image)
        Me.Button459.Location = New System.Drawing.Point(288, 328)
        Me.Button459.Name = "Button459"
        Me.Button459.Size = New System.Drawing.Size(32, 32)
        Me.Button459.TabIndex = 156
        '
        'Button460
        '
        Me.Button460.Image = CType(resources.GetObject("Button460.Image"), System.Drawing.Image)
        Me.Button460.Location = New System.Drawing.Point(328, 328)
        Me.Button460.Name = "Button460"
        Me.Button460.Size = New System.Drawing.Size(32, 32)
        Me.Button460.TabIndex = 155
        '
        'Button461
        '
        Me.Button461.Image = CType(resources.GetObject("Button461.Image"), System.Drawing.Image)
        Me.Button461.Location = New System.Drawing.Point(88, 328)
        Me.Button461.Name = "Button461"
        Me.Button461.Size = New System.Drawing.Size(32, 32)
        Me.Button461.TabIndex = 154
        '
        'Button462
        '
        Me.Button462.Image = CType(resources.GetObject("Button462.Image"), System.Drawing.Image)
        Me.Button462.Location = New System.Drawing.Point(48, 328)
        Me.Button462.Name = "Button462"
        Me.Button462.Size = New System.Drawing.Size(32, 32)
        Me.Button462.TabIndex = 153
        '
        'Button463
        '
        Me.Button463.Image = CType(resources.GetObject("Button463.Image"), System.Drawing.Image)
        Me.Button463.Location = New System.Drawing.Point(448, 248)
        Me.Button463.Name = "Button463"
        Me.Button463.Size = New System.Drawing.Size(32, 32)
        Me.Button463.TabIndex = 152
        '
        'Button464
        '
        Me.Button464.Image = CType(resources.GetObject("Button464.Image"), System.Drawing.Image)
        Me.Button464.Location = New System.Drawing.Point(448, 328)
        Me.Button464.Name = "Button464"
        Me.Button464.Size = New System.Drawing.Size(32, 32)
        Me.Button464.TabIndex = 151
        '
        'Button465
        '
        Me.Button465.Image = CType(resources.GetObject("Button465.Image"), System.Drawing.Image)
        Me.Button465.Location = New System.Drawing.Point(528, 328)
        Me.Button465.Name = "Button465"
        Me.Button465.Size = New System.Drawing.Size(32, 32)
        Me.Button465.TabIndex = 150
        '
        'Button466
        '
        Me.Button466.Image = CType(resources.GetObject("Button466.Image"), System.Drawing.Image)
        Me.Button466.Location = New System.Drawing.Point(568, 328)
        Me.Button466.Name = "Button466"
        Me.Button466.Size = New System.Drawing.Size(32, 32)
        Me.Button466.TabIndex = 149
        '
        'Button467
        '
        Me.Button467.Image = CType(resources.GetObject("Button467.Image"), System.Drawing.Image)
        Me.Button467.Location = New System.Drawing.Point(608, 328)
        Me.Button467.Name = "Button467"
        Me.Button467.Size = New System.Drawing.Size(32, 32)
        Me.Button467.TabIndex = 148
        '
        'Button468
        '
        Me.Button468.Image = CType(resources.GetObject("Button468.Image"), System.Drawing.Image)
        Me.Button468.Location = New System.Drawing.Point(648, 328)
        Me.Button468.Name = "Button468"
        Me.Button468.Size = New System.Drawing.Size(32, 32)
        Me.Button468.TabIndex = 147
        '
        'Button469
        '
        Me.Button469.Image = CType(resources.GetObject("Button469.Image"), System.Drawing.Image)
        Me.Button469.Location = New System.Drawing.Point(408, 328)
        Me.Button469.Name = "Button469"
        Me.Button469.Size = New System.Drawing.Size(32, 32)
        Me.Button469.TabIndex = 146
        '
        'Button470
        '
        Me.Button470.Image = CType(resources.GetObject("Button470.Image"), System.Drawing.Image)
        Me.Button470.Location = New System.Drawing.Point(368, 328)
        Me.Button470.Name = "Button470"
        Me.Button470.Size = New System.Drawing.Size(32, 32)
        Me.Button470.TabIndex = 145
        '
        'Button471
        '
        Me.Button471.Image = CType(resources.GetObject("Button471.Image"), System.Drawing.Image)
        Me.Button471.Location = New System.Drawing.Point(8, 328)
        Me.Button471.Name = "Button471"
        Me.Button471.Size = New System.Drawing.Size(32, 32)
        Me.Button471.TabIndex = 144
        '
        'Button436
        '
        Me.Button436.Image = CType(resources.GetObject("Button436.Image"), System.Drawing.Image)
        Me.Button436.Location = New System.Drawing.Point(688, 288)
        Me.Button436.Name = "Button436"
        Me.Button436.Size = New System.Drawing.Size(32, 32)
        Me.Button436.TabIndex = 143
        '
        'Button437
        '
        Me.Button437.Image = CType(resources.GetObject("Button437.Image"), System.Drawing.Image)
        Me.Button437.Location = New System.Drawing.Point(168, 288)
        Me.Button437.Name = "Button437"
        Me.Button437.Size = New System.Drawing.Size(32, 32)
        Me.Button437.TabIndex = 142
        '
        'Button438
        '
        Me.Button438.Image = CType(resources.GetObject("Button438.Image"), System.Drawing.Image)
        Me.Button438.Location = New System.Drawing.Point(128, 288)
        Me.Button438.Name = "Button438"
        Me.Button438.Size = New System.Drawing.Size(32, 32)
        Me.Button438.TabIndex = 141
        '
        'Button439
        '
        Me.Button439.Image = CType(resources.GetObject("Button439.Image"), System.Drawing.Image)
        Me.Button439.Location = New System.Drawing.Point(208, 288)
        Me.Button439.Name = "Button439"
        Me.Button439.Size = New System.Drawing.Size(32, 32)
        Me.Button439.TabIndex = 140
        '
        'Button440
        '
        Me.Button440.Image = CType(resources.GetObject("Button440.Image"), System.Drawing.Image)
        Me.Button440.Location = New System.Drawing.Point(248, 288)
        Me.Button440.Name = "Button440"
        Me.Button440.Size = New System.Drawing.Size(32, 32)
        Me.Button440.TabIndex = 139
        '
        'Button441
        '
        Me.Button441.Image = CType(resources.GetObject("Button441.Image"), System.Drawing.Image)
        Me.Button441.Location = New System.Drawing.Point(288, 288)
        Me.Button441.Name = "Button441"
        Me.Button441.Size = New System.Drawing.Size(32, 32)
        Me.Button441.TabIndex = 138
        '
        'Button442
        '
        Me.Button442.Image = CType(resources.GetObject("Button442.Image"), System.Drawing.Image)
        Me.Button442.Location = New System.Drawing.Point(328, 288)
        Me.Button442.Name = "Button442"
        Me.Button442.Size = New System.Drawing.Size(32, 32)
        Me.Button442.TabIndex = 137
        '
        'Button443
        '
        Me.Button443.Image = CType(resources.GetObject("Button443.Image"), System.Drawing.Image)
        Me.Button443.Location = New System.Drawing.Point(88, 288)
        Me.Button443.Name = "Button443"
        Me.Button443.Size = New System.Drawing.Size(32, 32)
        Me.Button443.TabIndex = 136
        '
        'Button444
        '
        Me.Button444.Image = CType(resources.GetObject("Button444.Image"), System.Drawing.Image)
        Me.Button444.Location = New System.Drawing.Point(48, 288)
        Me.Button444.Name = "Button444"
        Me.Button444.Size = New System.Drawing.Size(32, 32)
        Me.Button444.TabIndex = 135
        '
        'Button445
        '
        Me.Button445.Image = CType(resources.GetObject("Button445.Image"), System.Drawing.Image)
        Me.Button445.Location = New System.Drawing.Point(488, 288)
        Me.Button445.Name = "Button445"
        Me.Button445.Size = New System.Drawing.Size(32, 32)
        Me.Button445.TabIndex = 134
        '
        'Button446
        '
        Me.Button446.Image = CType(resources.GetObject("Button446.Image"), System.Drawing.Image)
        Me.Button446.Location = New System.Drawing.Point(448, 288)
        Me.Button446.Name = "Button446"
        Me.Button446.Size = New System.Drawing.Size(32, 32)
        Me.Button446.TabIndex = 133
        '
        'Button447
        '
        Me.Button447.Image = CType(resources.GetObject("Button447.Image"), System.Drawing.Image)
        Me.Button447.Location = New System.Drawing.Point(528, 288)
        Me.Button447.Name = "Button447"
        Me.Button447.Size = New System.Drawing.Size(32, 32)
        Me.Button447.TabIndex = 132
        '
        'Button448
        '
        Me.Button448.Image = CType(resources.GetObject("Button448.Image"), System.Drawing.Image)
        Me.Button448.Location = New System.Drawing.Point(568, 288)
        Me.Button448.Name = "Button448"
        Me.Button448.Size = New System.Drawing.Size(32, 32)
        Me.Button448.TabIndex = 131
        '
        'Button449
        '
        Me.Button449.Image = CType(resources.GetObject("Button449.Image"), System.Drawing.Image)
        Me.Button449.Location = New System.Drawing.Point(608, 288)
        Me.Button449.Name = "Button449"
        Me.Button449.Size = New System.Drawing.Size(32, 32)
        Me.Button449.TabIndex = 130
        '
        'Button450
        '
        Me.Button450.Image = CType(resources.GetObject("Button450.Image"), System.Drawing.Image)
        Me.Button450.Location = New System.Drawing.Point(648, 288)
        Me.Button450.Name = "Button450"
        Me.Button450.Size = New System.Drawing.Size(32, 32)
        Me.Button450.TabIndex = 129
        '
        'Button451
        '
        Me.Button451.Image = CType(resources.GetObject("Button451.Image"), System.Drawing.Image)
        Me.Button451.Location = New System.Drawing.Point(408, 288)
        Me.Button451.Name = "Button451"
        Me.Button451.Size = New System.Drawing.Size(32, 32)
        Me.Button451.TabIndex = 128
        '
        'Button452
        '
        Me.Button452.Image = CType(resources.GetObject("Button452.Image"), System.Drawing.Image)
        Me.Button452.Location = New System.Drawing.Point(368, 288)
        Me.Button452.Name = "Button452"
        Me.Button452.Size = New System.Drawing.Size(32, 32)
        Me.Button452.TabIndex = 127
        '
        'Button453
        '
        Me.Button453.Image = CType(resources.GetObject("Button453.Image"), System.Drawing.Image)
        Me.Button453.Location = New System.Drawing.Point(8, 288)
        Me.Button453.Name = "Button453"
        Me.Button453.Size = New System.Drawing.Size(32, 32)
        Me.Button453.TabIndex = 126
        '
        'Button418
        '
        Me.Button418.Image = CType(resources.GetObject("Button418.Image"), System.Drawing.Image)
        Me.Button418.Location = New System.Drawing.Point(688, 248)
        Me.Button418.Name = "Button418"
        Me.Button418.Size = New System.Drawing.Size(32, 32)
        Me.Button418.TabIndex = 125
        '
        'Button419
        '
        Me.Button419.Image = CType(resources.GetObject("Button419.Image"), System.Drawing.Image)
        Me.Button419.Location = New System.Drawing.Point(168, 248)
        Me.Button419.Name = "Button419"
        Me.Button419.Size = New System.Drawing.Size(32, 32)
        Me.Button419.TabIndex = 124
        '
        'Button420
        '
        Me.Button420.Image = CType(resources.GetObject("Button420.Image"), System.Drawing.Image)
        Me.Button420.Location = New System.Drawing.Point(128, 248)
        Me.Button420.Name = "Button420"
        Me.Button420.Size = New System.Drawing.Size(32, 32)
        Me.Button420.TabIndex = 123
        '
        'Button421
        '
        Me.Button421.Image = CType(resources.GetObject("Button421.Image"), System.Drawing.Image)
        Me.Button421.Location = New System.Drawing.Point(208, 248)
        Me.Button421.Name = "Button421"
        Me.Button421.Size = New System.Drawing.Size(32, 32)
        Me.Button421.TabIndex = 122
        '
        'Button422
        '
        Me.Button422.Image = CType(resources.GetObject("Button422.Image"), System.Drawing.Image)
        Me.Button422.Location = New System.Drawing.Point(248, 248)
        Me.Button422.Name = "Button422"
        Me.Button422.Size = New System.Drawing.Size(32, 32)
        Me.Button422.TabIndex = 121
        '
        'Button423
        '
        Me.Button423.Image = CType(resources.GetObject("Button423.Image"), System.Drawing.Image)
        Me.Button423.Location = New System.Drawing.Point(288, 248)
        Me.Button423.Name = "Button423"
        Me.Button423.Size = New System.Drawing.Size(32, 32)
        Me.Button423.TabIndex = 120
        '
        'Button424
        '
        Me.Button424.Image = CType(resources.GetObject("Button424.Image"), System.Drawing.Image)
        Me.Button424.Location = New System.Drawing.Point(328, 248)
        Me.Button424.Name = "Button424"
        Me.Button424.Size = New System.Drawing.Size(32, 32)
        Me.Button424.TabIndex = 119
        '
        'Button425
        '
        Me.Button425.Image = CType(resources.GetObject("Button425.Image"), System.Drawing.Image)
        Me.Button425.Location = New System.Drawing.Point(88, 248)
        Me.Button425.Name = "Button425"
        Me.Button425.Size = New System.Drawing.Size(32, 32)
        Me.Button425.TabIndex = 118
        '
        'Button426
        '
        Me.Button426.Image = CType(resources.GetObject("Button426.Image"), System.Drawing.Image)
        Me.Button426.Location = New System.Drawing.Point(48, 248)
        Me.Button426.Name = "Button426"
        Me.Button426.Size = New System.Drawing.Size(32, 32)
        Me.Button426.TabIndex = 117
        '
        'Button427
        '
        Me.Button427.Image = CType(resources.GetObject("Button427.Image"), System.Drawing.Image)
        Me.Button427.Location = New System.Drawing.Point(488, 248)
        Me.Button427.Name = "Button427"
        Me.Button427.Size = New System.Drawing.Size(32, 32)
        Me.Button427.TabIndex = 116
        '
        'Button428
        '
        Me.Button428.Image = CType(resources.GetObject("Button428.Image"), System.Drawing.Image)
        Me.Button428.Location = New System.Drawing.Point(488, 328)
        Me.Button428.Name = "Button428"
        Me.Button428.Size = New System.Drawing.Size(32, 32)
        Me.Button428.TabIndex = 115
        '
        'Button429
        '
        Me.Button429.Image = CType(resources.GetObject("Button429.Image"), System.Drawing.Image)
        Me.Button429.Location = New System.Drawing.Point(528, 248)
        Me.Button429.Name = "Button429"
        Me.Button429.Size = New System.Drawing.Size(32, 32)
        Me.Button429.TabIndex = 114
        '
        'Button430
        '
        Me.Button430.Image = CType(resources.GetObject("Button430.Image"), System.Drawing.Image)
        Me.Button430.Location = New System.Drawing.Point(568, 248)
        Me.Button430.Name = "Button430"
        Me.Button430.Size = New System.Drawing.Size(32, 32)
        Me.Button430.TabIndex = 113
        '
        'Button431
        '
        Me.Button431.Image = CType(resources.GetObject("Button431.Image"), System.Drawing.Image)
        Me.Button431.Location = New System.Drawing.Point(608, 248)
        Me.Button431.Name = "Button431"
        Me.Button431.Size = New System.Drawing.Size(32, 32)
        Me.Button431.TabIndex = 112
        '
        'Button432
        '
        Me.Button432.Image = CType(resources.GetObject("Button432.Image"), System.Drawing.Image)
        Me.Button432.Location = New System.Drawing.Point(648, 248)
        Me.Button432.Name = "Button432"
        Me.Button432.Size = New System.Drawing.Size(32, 32)
        Me.Button432.TabIndex = 111
        '
        'Button433
        '
        Me.Button433.Image = CType(resources.GetObject("Button433.Image"), System.Drawing.Image)
        Me.Button433.Location = New System.Drawing.Point(408, 248)
        Me.Button433.Name = "Button433"
        Me.Button433.Size = New System.Drawing.Size(32, 32)
        Me.Button433.TabIndex = 110
        '
        'Button434
        '
        Me.Button434.Image = CType(resources.GetObject("Button434.Image"), System.Drawing.Image)
        Me.Button434.Location = New System.Drawing.Point(368, 248)
        Me.Button434.Name = "Button434"
        Me.Button434.Size = New System.Drawing.Size(32, 32)
        Me.Button434.TabIndex = 109
        '
        'Button435
        '
        Me.Button435.Image = CType(resources.GetObject("Button435.Image"), System.Drawing.Image)
        Me.Button435.Location = New System.Drawing.Point(8, 248)
        Me.Button435.Name = "Button435"
        Me.Button435.Size = New System.Drawing.Size(32, 32)
        Me.Button435.TabIndex = 108
        '
        'Button400
        '
        Me.Button400.Image = CType(resources.GetObject("Button400.Image"), System.Drawing.Image)
        Me.Button400.Location = New System.Drawing.Point(688, 208)
        Me.Button400.Name = "Button400"
        Me.Button400.Size = New System.Drawing.Size(32, 32)
        Me.Button400.TabIndex = 107
        '
        'Button401
        '
        Me.Button401.Image = CType(resources.GetObject("Button401.Image"), System.Drawing.Image)
        Me.Button401.Location = New System.Drawing.Point(168, 208)
        Me.Button401.Name = "Button401"
        Me.Button401.Size = New System.Drawing.Size(32, 32)
        Me.Button401.TabIndex = 106
        '
        'Button402
        '
        Me.Button402.Image = CType(resources.GetObject("Button402.Image"), System.Drawing.Image)
        Me.Button402.Location = New System.Drawing.Point(128, 208)
        Me.Button402.Name = "Button402"
        Me.Button402.Size = New System.Drawing.Size(32, 32)
        Me.Button402.TabIndex = 105
        '
        'Button403
        '
        Me.Button403.Image = CType(resources.GetObject("Button403.Image"), System.Drawing.Image)
        Me.Button403.Location = New System.Drawing.Point(208, 208)
        Me.Button403.Name = "Button403"
        Me.Button403.Size = New System.Drawing.Size(32, 32)
        Me.Button403.TabIndex = 104
        '
        'Button404
        '
        Me.Button404.Image = CType(resources.GetObject("Button404.Image"), System.Drawing.Image)
        Me.Button404.Location = New System.Drawing.Point(248, 208)
        Me.Button404.Name = "Button404"
        Me.Button404.Size = New System.Drawing.Size(32, 32)
        Me.Button404.TabIndex = 103
        '
        'Button405
        '
        Me.Button405.Image = CType(resources.GetObject("Button405.Image"), System.Drawing.Image)
        Me.Button405.Location = New System.Drawing.Point(288, 208)
        Me.Button405.Name = "Button405"
        Me.Button405.Size = New System.Drawing.Size(32, 32)
        Me.Button405.TabIndex = 102
        '
        'Button406
        '
        Me.Button406.Image = CType(resources.GetObject("Button406.Image"), System.Drawing.Image)
        Me.Button406.Location = New System.Drawing.Point(328, 208)
        Me.Button406.Name = "Button406"
        Me.Button406.Size = New System.Drawing.Size(32, 32)
        Me.Button406.TabIndex = 101
        '
        'Button407
        '
        Me.Button407.Image = CType(resources.GetObject("Button407.Image"), System.Drawing.Image)
        Me.Button407.Location = New System.Drawing.Point(88, 208)
        Me.Button407.Name = "Button407"
        Me.Button407.Size = New System.Drawing.Size(32, 32)
        Me.Button407.TabIndex = 100
        '
        'Button408
        '
        Me.Button408.Image = CType(resources.GetObject("Button408.Image"), System.Drawing.Image)
        Me.Button408.Location = New System.Drawing.Point(48, 208)
        Me.Button408.Name = "Button408"
        Me.Button408.Size = New System.Drawing.Size(32, 32)
        Me.Button408.TabIndex = 99
        '
        'Button409
        '
        Me.Button409.Image = CType(resources.GetObject("Button409.Image"), System.Drawing.Image)
        Me.Button409.Location = New System.Drawing.Point(488, 208)
        Me.Button409.Name = "Button409"
        Me.Button409.Size = New System.Drawing.Size(32, 32)
        Me.Button409.TabIndex = 98
        '
        'Button410
        '
        Me.Button410.Image = CType(resources.GetObject("Button410.Image"), System.Drawing.Image)
        Me.Button410.Location = New System.Drawing.Point(448, 208)
        Me.Button410.Name = "Button410"
        Me.Button410.Size = New System.Drawing.Size(32, 32)
        Me.Button410.TabIndex = 97
        '
        'Button411
        '
        Me.Button411.Image = CType(resources.GetObject("Button411.Image"), System.Drawing.Image)
        Me.Button411.Location = New System.Drawing.Point(528, 208)
        Me.Button411.Name = "Button411"
        Me.Button411.Size = New System.Drawing.Size(32, 32)
        Me.Button411.TabIndex = 96
        '
        'Button412
        '
        Me.Button412.Image = CType(resources.GetObject("Button412.Image"), System.Drawing.Image)
        Me.Button412.Location = New System.Drawing.Point(568, 208)
        Me.Button412.Name = "Button412"
        Me.Button412.Size = New System.Drawing.Size(32, 32)
        Me.Button412.TabIndex = 95
        '
        'Button413
        '
        Me.Button413.Image = CType(resources.GetObject("Button413.Image"), System.Drawing.Image)
        Me.Button413.Location = New System.Drawing.Point(608, 208)
        Me.Button413.Name = "Button413"
        Me.Button413.Size = New System.Drawing.Size(32, 32)
        Me.Button413.TabIndex = 94
        '
        'Button414
        '
        Me.Button414.Image = CType(resources.GetObject("Button414.Image"), System.Drawing.Image)
        Me.Button414.Location = New System.Drawing.Point(648, 208)
        Me.Button414.Name = "Button414"
        Me.Button414.Size = New System.Drawing.Size(32, 32)
        Me.Button414.TabIndex = 93
        '
        'Button415
        '
        Me.Button415.Image = CType(resources.GetObject("Button415.Image"), System.Drawing.Image)
        Me.Button415.Location = New System.Drawing.Point(408, 208)
        Me.Button415.Name = "Button415"
        Me.Button415.Size = New System.Drawing.Size(32, 32)
        Me.Button415.TabIndex = 92
        '
        'Button416
        '
        Me.Button416.Image = CType(resources.GetObject("Button416.Image"), System.Drawing.Image)
        Me.Button416.Location = New System.Drawing.Point(368, 208)
        Me.Button416.Name = "Button416"
        Me.Button416.Size = New System.Drawing.Size(32, 32)
        Me.Button416.TabIndex = 91
        '
        'Button417
        '
        Me.Button417.Image = CType(resources.GetObject("Button417.Image"), System.Drawing.Image)
        Me.Button417.Location = New System.Drawing.Point(8, 208)
        Me.Button417.Name = "Button417"
        Me.Button417.Size = New System.Drawing.Size(32, 32)
        Me.Button417.TabIndex = 90
        '
        'Button382
        '
        Me.Button382.Image = CType(resources.GetObject("Button382.Image"), System.Drawing.Image)
        Me.Button382.Location = New System.Drawing.Point(688, 128)
        Me.Button382.Name = "Button382"
        Me.Button382.Size = New System.Drawing.Size(32, 32)
        Me.Button382.TabIndex = 89
        '
        'Button383
        '
        Me.Button383.Image = CType(resources.GetObject("Button383.Image"), System.Drawing.Image)
        Me.Button383.Location = New System.Drawing.Point(168, 128)
        Me.Button383.Name = "Button383"
        Me.Button383.Size = New System.Drawing.Size(32, 32)
        Me.Button383.TabIndex = 88
        '
        'Button384
        '
        Me.Button384.Image = CType(resources.GetObject("Button384.Image"), System.Drawing.Image)
        Me.Button384.Location = New System.Drawing.Point(128, 128)
        Me.Button384.Name = "Button384"
        Me.Button384.Size = New System.Drawing.Size(32, 32)
        Me.Button384.TabIndex = 87
        '
        'Button385
        '
        Me.Button385.Image = CType(resources.GetObject("Button385.Image"), System.Drawing.Image)
        Me.Button385.Location = New System.Drawing.Point(208, 128)
        Me.Button385.Name = "Button385"
        Me.Button385.Size = New System.Drawing.Size(32, 32)
        Me.Button385.TabIndex = 86
        '
        'Button386
        '
        Me.Button386.Image = CType(resources.GetObject("Button386.Image"), System.Drawing.Image)
        Me.Button386.Location = New System.Drawing.Point(248, 128)
        Me.Button386.Name = "Button386"
        Me.Button386.Size = New System.Drawing.Size(32, 32)
        Me.Button386.TabIndex = 85
        '
        'Button387
        '
        Me.Button387.Image = CType(resources.GetObject("Button387.Image"), System.Drawing.Image)
        Me.Button387.Location = New System.Drawing.Point(288, 128)
        Me.Button387.Name = "Button387"
        Me.Button387.Size = New System.Drawing.Size(32, 32)
        Me.Button387.TabIndex = 84
        '
        'Button388
        '
        Me.Button388.Image = CType(resources.GetObject("Button388.Image"), System.Drawing.Image)
        Me.Button388.Location = New System.Drawing.Point(328, 128)
        Me.Button388.Name = "Button388"
        Me.Button388.Size = New System.Drawing.Size(32, 32)
        Me.Button388.TabIndex = 83
        '
        'Button389
        '
        Me.Button389.Image = CType(resources.GetObject("Button389.Image"), System.Drawing.Image)
        Me.Button389.Location = New System.Drawing.Point(88, 128)
        Me.Button389.Name = "Button389"
        Me.Button389.Size = New System.Drawing.Size(32, 32)
        Me.Button389.TabIndex = 82
        '
        'Button390
        '
        Me.Button390.Image = CType(resources.GetObject("Button390.Image"), System.Drawing.Image)
        Me.Button390.Location = New System.Drawing.Point(48, 128)
        Me.Button390.Name = "Button390"
        Me.Button390.Size = New System.Drawing.Size(32, 32)
        Me.Button390.TabIndex = 81
        '
        'Button391
        '
        Me.Button391.Image = CType(resources.GetObject("Button391.Image"), System.Drawing.Image)
        Me.Button391.Location = New System.Drawing.Point(488, 128)
        Me.Button391.Name = "Button391"
        Me.Button391.Size = New System.Drawing.Size(32, 32)
        Me.Button391.TabIndex = 80
        '
        'Button392
        '
        Me.Button392.Image = CType(resources.GetObject("Button392.Image"), System.Drawing.Image)
        Me.Button392.Location = New System.Drawing.Point(448, 128)
        Me.Button392.Name = "Button392"
        Me.Button392.Size = New System.Drawing.Size(32, 32)
        Me.Button392.TabIndex = 79
        '
        'Button393
        '
        Me.Button393.Image = CType(resources.GetObject("Button393.Image"), System.Drawing.Image)
        Me.Button393.Location = New System.Drawing.Point(528, 128)
        Me.Button393.Name = "Button393"
        Me.Button393.Size = New System.Drawing.Size(32, 32)
        Me.Button393.TabIndex = 78
        '
        'Button394
        '
        Me.Button394.Image = CType(resources.GetObject("Button394.Image"), System.Drawing.Image)
        Me.Button394.Location = New System.Drawing.Point(568, 128)
        Me.Button394.Name = "Button394"
        Me.Button394.Size = New System.Drawing.Size(32, 32)
        Me.Button394.TabIndex = 77
        '
        'Button395
        '
        Me.Button395.Image = CType(resources.GetObject("Button395.Image"), System.Drawing.Image)
        Me.Button395.Location = New System.Drawing.Point(608, 128)
        Me.Button395.Name = "Button395"
        Me.Button395.Size = New System.Drawing.Size(32, 32)
        Me.Button395.TabIndex = 76
        '
        'Button396
        '
        Me.Button396.Image = CType(resources.GetObject("Button396.Image"), System.Drawing.Image)
        Me.Button396.Location = New System.Drawing.Point(648, 128)
        Me.Button396.Name = "Button396"
        Me.Button396.Size = New System.Drawing.Size(32, 32)
        Me.Button396.TabIndex = 75
        '
        'Button397
        '
        Me.Button397.Image = CType(resources.GetObject("Button397.Image"), System.Drawing.Image)
        Me.Button397.Location = New System.Drawing.Point(408, 128)
        Me.Button397.Name = "Button397"
        Me.Button397.Size = New System.Drawing.Size(32, 32)
        Me.Button397.TabIndex = 74
        '
        'Button398
        '
        Me.Button398.Image = CType(resources.GetObject("Button398.Image"), System.Drawing.Image)
        Me.Button398.Location = New System.Drawing.Point(368, 128)
        Me.Button398.Name = "Button398"
        Me.Button398.Size = New System.Drawing.Size(32, 32)
        Me.Button398.TabIndex = 73
        '
        'Button399
        '
        Me.Button399.Image = CType(resources.GetObject("Button399.Image"), System.Drawing.Image)
        Me.Button399.Location = New System.Drawing.Point(8, 128)
        Me.Button399.Name = "Button399"
        Me.Button399.Size = New System.Drawing.Size(32, 32)
        Me.Button399.TabIndex = 72
        '
        'Button364
        '
        Me.Button364.Image = CType(resources.GetObject("Button364.Image"), System.Drawing.Image)
        Me.Button364.Location = New System.Drawing.Point(688, 88)
        Me.Button364.Name = "Button364"
        Me.Button364.Size = New System.Drawing.Size(32, 32)
        Me.Button364.TabIndex = 71
        '
        'Button365
        '
        Me.Button365.Image = CType(resources.GetObject("Button365.Image"), System.Drawing.Image)
        Me.Button365.Location = New System.Drawing.Point(168, 88)
        Me.Button365.Name = "Button365"
        Me.Button365.Size = New System.Drawing.Size(32, 32)
        Me.Button365.TabIndex = 70
        '
        'Button366
        '
        Me.Button366.Image = CType(resources.GetObject("Button366.Image"), System.Drawing.Image)
        Me.Button366.Location = New System.Drawing.Point(128, 88)
        Me.Button366.Name = "Button366"
        Me.Button366.Size = New System.Drawing.Size(32, 32)
        Me.Button366.TabIndex = 69
        '
        'Button367
        '
        Me.Button367.Image = CType(resources.GetObject("Button367.Image"), System.Drawing.Image)
        Me.Button367.Location = New System.Drawing.Point(208, 88)
        Me.Button367.Name = "Button367"
        Me.Button367.Size = New System.Drawing.Size(32, 32)
        Me.Button367.TabIndex = 68
        '
        'Button368
        '
        Me.Button368.Image = CType(resources.GetObject("Button368.Image"), System.Drawing.Image)
        Me.Button368.Location = New System.Drawing.Point(248, 88)
        Me.Button368.Name = "Button368"
        Me.Button368.Size = New System.Drawing.Size(32, 32)
        Me.Button368.TabIndex = 67
        '
        'Button369
        '
        Me.Button369.Image = CType(resources.GetObject("Button369.Image"), System.Drawing.Image)
        Me.Button369.Location = New System.Drawing.Point(288, 88)
        Me.Button369.Name = "Button369"
        Me.Button369.Size = New System.Drawing.Size(32, 32)
        Me.Button369.TabIndex = 66
        '
        'Button370
        '
        Me.Button370.Image = CType(resources.GetObject("Button370.Image"), System.Drawing.Image)
        Me.Button370.Location = New System.Drawing.Point(328, 88)
        Me.Button370.Name = "Button370"
        Me.Button370.Size = New System.Drawing.Size(32, 32)
        Me.Button370.TabIndex = 65
        '
        'Button371
        '
        Me.Button371.Image = CType(resources.GetObject("Button371.Image"), System.Drawing.Image)
        Me.Button371.Location = New System.Drawing.Point(88, 88)
        Me.Button371.Name = "Button371"
        Me.Button371.Size = New System.Drawing.Size(32, 32)
        Me.Button371.TabIndex = 64
        '
        'Button372
        '
        Me.Button372.Image = CType(resources.GetObject("Button372.Image"), System.Drawing.Image)
        Me.Button372.Location = New System.Drawing.Point(48, 88)
        Me.Button372.Name = "Button372"
        Me.Button372.Size = New System.Drawing.Size(32, 32)
        Me.Button372.TabIndex = 63
        '
        'Button373
        '
        Me.Button373.Image = CType(resources.GetObject("Button373.Image"), System.Drawing.Image)
        Me.Button373.Location = New System.Drawing.Point(488, 88)
        Me.Button373.Name = "Button373"
        Me.Button373.Size = New System.Drawing.Size(32, 32)
        Me.Button373.TabIndex = 62
        '
        'Button374
        '
        Me.Button374.Image = CType(resources.GetObject("Button374.Image"), System.Drawing.Image)
        Me.Button374.Location = New System.Drawing.Point(448, 88)
        Me.Button374.Name = "Button374"
        Me.Button374.Size = New System.Drawing.Size(32, 32)
        Me.Button374.TabIndex = 61
        '
        'Button375
        '
        Me.Button375.Image = CType(resources.GetObject("Button375.Image"), System.Drawing.Image)
        Me.Button375.Location = New System.Drawing.Point(528, 88)
        Me.Button375.Name = "Button375"
        Me.Button375.Size = New System.Drawing.Size(32, 32)
        Me.Button375.TabIndex = 60
        '
        'Button376
        '
        Me.Button376.Image = CType(resources.GetObject("Button376.Image"), System.Drawing.Image)
        Me.Button376.Location = New System.Drawing.Point(568, 88)
        Me.Button376.Name = "Button376"
        Me.Button376.Size = New System.Drawing.Size(32, 32)
        Me.Button376.TabIndex = 59
        '
        'Button377
        '
        Me.Button377.Image = CType(resources.GetObject("Button377.Image"), System.Drawing.Image)
        Me.Button377.Location = New System.Drawing.Point(608, 88)
        Me.Button377.Name = "Button377"
        Me.Button377.Size = New System.Drawing.Size(32, 32)
        Me.Button377.TabIndex = 58
        '
        'Button378
        '
        Me.Button378.Image = CType(resources.GetObject("Button378.Image"), System.Drawing.Image)
        Me.Button378.Location = New System.Drawing.Point(648, 88)
        Me.Button378.Name = "Button378"
        Me.Button378.Size = New System.Drawing.Size(32, 32)
        Me.Button378.TabIndex = 57
        '
        'Button379
        '
        Me.Button379.Image = CType(resources.GetObject("Button379.Image"), System.Drawing.Image)
        Me.Button379.Location = New System.Drawing.Point(408, 88)
        Me.Button379.Name = "Button379"
        Me.Button379.Size = New System.Drawing.Size(32, 32)
        Me.Button379.TabIndex = 56
        '
        'Button380
        '
        Me.Button380.Image = CType(resources.GetObject("Button380.Image"), System.Drawing.Image)
        Me.Button380.Location = New System.Drawing.Point(368, 88)
        Me.Button380.Name = "Button380"
        Me.Button380.Size = New System.Drawing.Size(32, 32)
        Me.Button380.TabIndex = 55
        '
        'Button381
        '
        Me.Button381.Image = CType(resources.GetObject("Button381.Image"), System.Drawing.Image)
        Me.Button381.Location = New System.Drawing.Point(8, 88)
        Me.Button381.Name = "Button381"
        Me.Button381.Size = New System.Drawing.Size(32, 32)
        Me.Button381.TabIndex = 54
        '
        'Button346
        '
        Me.Button346.Image = CType(resources.GetObject("Button346.Image"), System.Drawing.Image)
        Me.Button346.Location = New System.Drawing.Point(688, 48)
        Me.Button346.Name = "Button346"
        Me.Button346.Size = New System.Drawing.Size(32, 32)
        Me.Button346.TabIndex = 53
        '
        'Button347
        '
        Me.Button347.Image = CType(resources.GetObject("Button347.Image"), System.Drawing.Image)
        Me.Button347.Location = New System.Drawing.Point(168, 48)
        Me.Button347.Name = "Button347"
        Me.Button347.Size = New System.Drawing.Size(32, 32)
        Me.Button347.TabIndex = 52
        '
        'Button348
        '
        Me.Button348.Image = CType(resources.GetObject("Button348.Image"), System.Drawing.Image)
        Me.Button348.Location = New System.Drawing.Point(128, 48)
        Me.Button348.Name = "Button348"
        Me.Button348.Size = New System.Drawing.Size(32, 32)
        Me.Button348.TabIndex = 51
        '
        'Button349
        '
        Me.Button349.Image = CType(resources.GetObject("Button349.Image"), System.Drawing.Image)
        Me.Button349.Location = New System.Drawing.Point(208, 48)
        Me.Button349.Name = "Button349"
        Me.Button349.Size = New System.Drawing.Size(32, 32)
        Me.Button349.TabIndex = 50
        '
        'Button350
        '
        Me.Button350.Image = CType(resources.GetObject("Button350.Image"), System.Drawing.Image)
        Me.Button350.Location = New System.Drawing.Point(248, 48)
        Me.Button350.Name = "Button350"
        Me.Button350.Size = New System.Drawing.Size(32, 32)
        Me.Button350.TabIndex = 49
        '
        'Button351
        '
        Me.Button351.Image = CType(resources.GetObject("Button351.Image"), System.Drawing.Image)
        Me.Button351.Location = New System.Drawing.Point(288, 48)
        Me.Button351.Name = "Button351"
        Me.Button351.Size = New System.Drawing.Size(32, 32)
        Me.Button351.TabIndex = 48
        '
        'Button352
        '
        Me.Button352.Image = CType(resources.GetObject("Button352.Image"), System.Drawing.Image)
        Me.Button352.Location = New System.Drawing.Point(328, 48)
        Me.Button352.Name = "Button352"
        Me.Button352.Size = New System.Drawing.Size(32, 32)
        Me.Button352.TabIndex = 47
        '
        'Button353
        '
        Me.Button353.Image = CType(resources.GetObject("Button353.Image"), System.Drawing.Image)
        Me.Button353.Location = New System.Drawing.Point(88, 48)
        Me.Button353.Name = "Button353"
        Me.Button353.Size = New System.Drawing.Size(32, 32)
        Me.Button353.TabIndex = 46
        '
        'Button354
        '
        Me.Button354.Image = CType(resources.GetObject("Button354.Image"), System.Drawing.Image)
        Me.Button354.Location = New System.Drawing.Point(48, 48)
        Me.Button354.Name = "Button354"
        Me.Button354.Size = New System.Drawing.Size(32, 32)
        Me.Button354.TabIndex = 45
        '
        'Button355
        '
        Me.Button355.Image = CType(resources.GetObject("Button355.Image"), System.Drawing.Image)
        Me.Button355.Location = New System.Drawing.Point(488, 48)
        Me.Button355.Name = "Button355"
        Me.Button355.Size = New System.Drawing.Size(32, 32)
        Me.Button355.TabIndex = 44
        '
        'Button356
        '
        Me.Button356.Image = CType(resources.GetObject("Button356.Image"), System.Drawing.Image)
        Me.Button356.Location = New System.Drawing.Point(448, 48)
        Me.Button356.Name = "Button356"
        Me.Button356.Size = New System.Drawing.Size(32, 32)
        Me.Button356.TabIndex = 43
        '
        'Button357
        '
        Me.Button357.Image = CType(resources.GetObject("Button357.Image"), System.Drawing.Image)
        Me.Button357.Location = New System.Drawing.Point(528, 48)
        Me.Button357.Name = "Button357"
        Me.Button357.Size = New System.Drawing.Size(32, 32)
        Me.Button357.TabIndex = 42
        '
        'Button358
        '
        Me.Button358.Image = CType(resources.GetObject("Button358.Image"), System.Drawing.Image)
        Me.Button358.Location = New System.Drawing.Point(568, 48)
        Me.Button358.Name = "Button358"
        Me.Button358.Size = New System.Drawing.Size(32, 32)
        Me.Button358.TabIndex = 41
        '
        'Button359
        '
        Me.Button359.Image = CType(resources.GetObject("Button359.Image"), System.Drawing.Image)
        Me.Button359.Location = New System.Drawing.Point(608, 48)
        Me.Button359.Name = "Button359"
        Me.Button359.Size = New System.Drawing.Size(32, 32)
        Me.Button359.TabIndex = 40
        '
        'Button360
        '
        Me.Button360.Image = CType(resources.GetObject("Button360.Image"), System.Drawing.Image)
        Me.Button360.Location = New System.Drawing.Point(648, 48)
        Me.Button360.Name = "Button360"
        Me.Button360.Size = New System.Drawing.Size(32, 32)
        Me.Button360.TabIndex = 39
        '
        'Button361
        '
        Me.Button361.Image = CType(resources.GetObject("Button361.Image"), System.Drawing.Image)
        Me.Button361.Location = New System.Drawing.Point(408, 48)
        Me.Button361.Name = "Button361"
        Me.Button361.Size = New System.Drawing.Size(32, 32)
        Me.Button361.TabIndex = 38
        '
        'Button362
        '
        Me.Button362.Image = CType(resources.GetObject("Button362.Image"), System.Drawing.Image)
        Me.Button362.Location = New System.Drawing.Point(368, 48)
        Me.Button362.Name = "Button362"
        Me.Button362.Size = New System.Drawing.Size(32, 32)
        Me.Button362.TabIndex = 37
        '
        'Button363
        '
        Me.Button363.Image = CType(resources.GetObject("Button363.Image"), System.Drawing.Image)
        Me.Button363.Location = New System.Drawing.Point(8, 48)
        Me.Button363.Name = "Button363"
        Me.Button363.Size = New System.Drawing.Size(32, 32)
        Me.Button363.TabIndex = 36
        '
        'Button345
        '
        Me.Button345.Image = CType(resources.GetObject("Button345.Image"), System.Drawing.Image)
        Me.Button345.Location = New System.Drawing.Point(688, 8)
        Me.Button345.Name = "Button345"
        Me.Button345.Size = New System.Drawing.Size(32, 32)
        Me.Button345.TabIndex = 35
        '
        'Button344
        '
        Me.Button344.Image = CType(resources.GetObject("Button344.Image"), System.Drawing.Image)
        Me.Button344.Location = New System.Drawing.Point(648, 8)
        Me.Button344.Name = "Button344"
        Me.Button344.Size = New System.Drawing.Size(32, 32)
        Me.Button344.TabIndex = 34
        '
        'Button336
        '
        Me.Button336.Image = CType(resources.GetObject("Button336.Image"), System.Drawing.Image)
        Me.Button336.Location = New System.Drawing.Point(448, 8)
        Me.Button336.Name = "Button336"
        Me.Button336.Size = New System.Drawing.Size(32, 32)
        Me.Button336.TabIndex = 33
        '
        'Button337
        '
        Me.Button337.Image = CType(resources.GetObject("Button337.Image"), System.Drawing.Image)
        Me.Button337.Location = New System.Drawing.Point(408, 8)
        Me.Button337.Name = "Button337"
        Me.Button337.Size = New System.Drawing.Size(32, 32)
        Me.Button337.TabIndex = 32
        '
        'Button338
        '
        Me.Button338.Image = CType(resources.GetObject("Button338.Image"), System.Drawing.Image)
        Me.Button338.Location = New System.Drawing.Point(488, 8)
        Me.Button338.Name = "Button338"
        Me.Button338.Size = New System.Drawing.Size(32, 32)
        Me.Button338.TabIndex = 31
        '
        'Button339
        '
        Me.Button339.Image = CType(resources.GetObject("Button339.Image"), System.Drawing.Image)
        Me.Button339.Location = New System.Drawing.Point(528, 8)
        Me.Button339.Name = "Button339"
        Me.Button339.Size = New System.Drawing.Size(32, 32)
        Me.Button339.TabIndex = 30
        '
        'Button340
        '
        Me.Button340.Image = CType(resources.GetObject("Button340.Image"), System.Drawing.Image)
        Me.Button340.Location = New System.Drawing.Point(568, 8)
        Me.Button340.Name = "Button340"
        Me.Button340.Size = New System.Drawing.Size(32, 32)
        Me.Button340.TabIndex = 29
        '
        'Button341
        '
        Me.Button341.Image = CType(resources.GetObject("Button341.Image"), System.Drawing.Image)
        Me.Button341.Location = New System.Drawing.Point(608, 8)
        Me.Button341.Name = "Button341"
        Me.Button341.Size = New System.Drawing.Size(32, 32)
        Me.Button341.TabIndex = 28
        '
        'Button342
        '
        Me.Button342.Image = CType(resources.GetObject("Button342.Image"), System.Drawing.Image)
        Me.Button342.Location = New System.Drawing.Point(368, 8)
        Me.Button342.Name = "Button342"
        Me.Button342.Size = New System.Drawing.Size(32, 32)
        Me.Button342.TabIndex = 27
        '
        'Button343
        '
        Me.Button343.Image = CType(resources.GetObject("Button343.Image"), System.Drawing.Image)
        Me.Button343.Location = New System.Drawing.Point(328, 8)
        Me.Button343.Name = "Button343"
        Me.Button343.Size = New System.Drawing.Size(32, 32)
        Me.Button343.TabIndex = 26
        '
        'Button335
        '
        Me.Button335.Image = CType(resources.GetObject("Button335.Image"), System.Drawing.Image)
        Me.Button335.Location = New System.Drawing.Point(688, 168)
        Me.Button335.Name = "Button335"
        Me.Button335.Size = New System.Drawing.Size(32, 32)
        Me.Button335.TabIndex = 25
        '
        'Button327
        '
        Me.Button327.Image = CType(resources.GetObject("Button327.Image"), System.Drawing.Image)
        Me.Button327.Location = New System.Drawing.Point(128, 8)
        Me.Button327.Name = "Button327"
        Me.Button327.Size = New System.Drawing.Size(32, 32)
        Me.Button327.TabIndex = 24
        '
        'Button328
        '
        Me.Button328.Image = CType(resources.GetObject("Button328.Image"), System.Drawing.Image)
        Me.Button328.Location = New System.Drawing.Point(88, 8)
        Me.Button328.Name = "Button328"
        Me.Button328.Size = New System.Drawing.Size(32, 32)
        Me.Button328.TabIndex = 23
        '
        'Button329
        '
        Me.Button329.Image = CType(resources.GetObject("Button329.Image"), System.Drawing.Image)
        Me.Button329.Location = New System.Drawing.Point(168, 8)
        Me.Button329.Name = "Button329"
        Me.Button329.Size = New System.Drawing.Size(32, 32)
        Me.Button329.TabIndex = 22
        '
        'Button330
        '
        Me.Button330.Image = CType(resources.GetObject("Button330.Image"), System.Drawing.Image)
        Me.Button330.Location = New System.Drawing.Point(208, 8)
        Me.Button330.Name = "Button330"
        Me.Button330.Size = New System.Drawing.Size(32, 32)
        Me.Button330.TabIndex = 21
        '
        'Button331
        '
        Me.Button331.Image = CType(resources.GetObject("Button331.Image"), System.Drawing.Image)
        Me.Button331.Location = New System.Drawing.Point(248, 8)
        Me.Button331.Name = "Button331"
        Me.Button331.Size = New System.Drawing.Size(32, 32)
        Me.Button331.TabIndex = 20
        '
        'Button332
        '
        Me.Button332.Image = CType(resources.GetObject("Button332.Image"), System.Drawing.Image)
        Me.Button332.Location = New System.Drawing.Point(296, 8)
        Me.Button332.Name = "Button332"
        Me.Button332.Size = New System.Drawing.Size(32, 32)
        Me.Button332.TabIndex = 19
        '
        'Button333
        '
        Me.Button333.Image = CType(resources.GetObject("Button333.Image"), System.Drawing.Image)
        Me.Button333.Location = New System.Drawing.Point(48, 8)
        Me.Button333.Name = "Button333"
        Me.Button333.Size = New System.Drawing.Size(32, 32)
        Me.Button333.TabIndex = 18
        '
        'Button334
        '
        Me.Button334.Image = CType(resources.GetObject("Button334.Image"), System.Drawing.Image)
        Me.Button334.Location = New System.Drawing.Point(8, 8)
        Me.Button334.Name = "Button334"
        Me.Button334.Size = New System.Drawing.Size(32, 32)
        Me.Button334.TabIndex = 17
        '
        'Button319
        '
        Me.Button319.Image = CType(resources.GetObject("Button319.Image"), System.Drawing.Image)
        'End InitializeComponentPart5
        
    End Sub

End Class
