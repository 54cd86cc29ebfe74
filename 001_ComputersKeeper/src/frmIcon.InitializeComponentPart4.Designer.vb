Partial Class frmIcon
    Inherits parent

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIcon))
        'Button478
        Me.Button478.TabIndex = 317
        'Button479
        Me.Button479.Image = CType(resources.GetObject("Button479.Image"), System.Drawing.Bitmap)
        Me.Button479.Location = New System.Drawing.Point(88, 330)
        Me.Button479.Name = "Button479"
        Me.Button479.Size = New System.Drawing.Size(32, 32)
        Me.Button479.TabIndex = 316
        'Button480
        Me.Button480.Image = CType(resources.GetObject("Button480.Image"), System.Drawing.Bitmap)
        Me.Button480.Location = New System.Drawing.Point(48, 330)
        Me.Button480.Name = "Button480"
        Me.Button480.Size = New System.Drawing.Size(32, 32)
        Me.Button480.TabIndex = 315
        'Button481
        Me.Button481.Image = CType(resources.GetObject("Button481.Image"), System.Drawing.Bitmap)
        Me.Button481.Location = New System.Drawing.Point(488, 330)
        Me.Button481.Name = "Button481"
        Me.Button481.Size = New System.Drawing.Size(32, 32)
        Me.Button481.TabIndex = 314
        'Button482
        Me.Button482.Image = CType(resources.GetObject("Button482.Image"), System.Drawing.Bitmap)
        Me.Button482.Location = New System.Drawing.Point(448, 330)
        Me.Button482.Name = "Button482"
        Me.Button482.Size = New System.Drawing.Size(32, 32)
        Me.Button482.TabIndex = 313
        'Button483
        Me.Button483.Image = CType(resources.GetObject("Button483.Image"), System.Drawing.Bitmap)
        Me.Button483.Location = New System.Drawing.Point(528, 330)
        Me.Button483.Name = "Button483"
        Me.Button483.Size = New System.Drawing.Size(32, 32)
        Me.Button483.TabIndex = 312
        'Button484
        Me.Button484.Image = CType(resources.GetObject("Button484.Image"), System.Drawing.Bitmap)
        Me.Button484.Location = New System.Drawing.Point(568, 330)
        Me.Button484.Name = "Button484"
        Me.Button484.Size = New System.Drawing.Size(32, 32)
        Me.Button484.TabIndex = 311
        'Button485
        Me.Button485.Image = CType(resources.GetObject("Button485.Image"), System.Drawing.Bitmap)
        Me.Button485.Location = New System.Drawing.Point(608, 330)
        Me.Button485.Name = "Button485"
        Me.Button485.Size = New System.Drawing.Size(32, 32)
        Me.Button485.TabIndex = 310
        'Button486
        Me.Button486.Image = CType(resources.GetObject("Button486.Image"), System.Drawing.Bitmap)
        Me.Button486.Location = New System.Drawing.Point(648, 328)
        Me.Button486.Name = "Button486"
        Me.Button486.Size = New System.Drawing.Size(32, 32)
        Me.Button486.TabIndex = 309
        'Button487
        Me.Button487.Image = CType(resources.GetObject("Button487.Image"), System.Drawing.Bitmap)
        Me.Button487.Location = New System.Drawing.Point(408, 330)
        Me.Button487.Name = "Button487"
        Me.Button487.Size = New System.Drawing.Size(32, 32)
        Me.Button487.TabIndex = 308
        'Button488
        Me.Button488.Image = CType(resources.GetObject("Button488.Image"), System.Drawing.Bitmap)
        Me.Button488.Location = New System.Drawing.Point(368, 330)
        Me.Button488.Name = "Button488"
        Me.Button488.Size = New System.Drawing.Size(32, 32)
        Me.Button488.TabIndex = 307
        'Button489
        Me.Button489.Image = CType(resources.GetObject("Button489.Image"), System.Drawing.Bitmap)
        Me.Button489.Location = New System.Drawing.Point(8, 330)
        Me.Button489.Name = "Button489"
        Me.Button489.Size = New System.Drawing.Size(32, 32)
        Me.Button489.TabIndex = 306
        'Button490
        Me.Button490.Image = CType(resources.GetObject("Button490.Image"), System.Drawing.Bitmap)
        Me.Button490.Location = New System.Drawing.Point(688, 290)
        Me.Button490.Name = "Button490"
        Me.Button490.Size = New System.Drawing.Size(32, 32)
        Me.Button490.TabIndex = 305
        'Button491
        Me.Button491.Image = CType(resources.GetObject("Button491.Image"), System.Drawing.Bitmap)
        Me.Button491.Location = New System.Drawing.Point(168, 290)
        Me.Button491.Name = "Button491"
        Me.Button491.Size = New System.Drawing.Size(32, 32)
        Me.Button491.TabIndex = 304
        'Button492
        Me.Button492.Image = CType(resources.GetObject("Button492.Image"), System.Drawing.Bitmap)
        Me.Button492.Location = New System.Drawing.Point(128, 290)
        Me.Button492.Name = "Button492"
        Me.Button492.Size = New System.Drawing.Size(32, 32)
        Me.Button492.TabIndex = 303
        'Button493
        Me.Button493.Image = CType(resources.GetObject("Button493.Image"), System.Drawing.Bitmap)
        Me.Button493.Location = New System.Drawing.Point(208, 290)
        Me.Button493.Name = "Button493"
        Me.Button493.Size = New System.Drawing.Size(32, 32)
        Me.Button493.TabIndex = 302
        'Button494
        Me.Button494.Image = CType(resources.GetObject("Button494.Image"), System.Drawing.Bitmap)
        Me.Button494.Location = New System.Drawing.Point(248, 290)
        Me.Button494.Name = "Button494"
        Me.Button494.Size = New System.Drawing.Size(32, 32)
        Me.Button494.TabIndex = 301
        'Button495
        Me.Button495.Image = CType(resources.GetObject("Button495.Image"), System.Drawing.Bitmap)
        Me.Button495.Location = New System.Drawing.Point(288, 290)
        Me.Button495.Name = "Button495"
        Me.Button495.Size = New System.Drawing.Size(32, 32)
        Me.Button495.TabIndex = 300
        'Button496
        Me.Button496.Image = CType(resources.GetObject("Button496.Image"), System.Drawing.Bitmap)
        Me.Button496.Location = New System.Drawing.Point(328, 290)
        Me.Button496.Name = "Button496"
        Me.Button496.Size = New System.Drawing.Size(32, 32)
        Me.Button496.TabIndex = 299
        'Button497
        Me.Button497.Image = CType(resources.GetObject("Button497.Image"), System.Drawing.Bitmap)
        Me.Button497.Location = New System.Drawing.Point(88, 290)
        Me.Button497.Name = "Button497"
        Me.Button497.Size = New System.Drawing.Size(32, 32)
        Me.Button497.TabIndex = 298
        'Button498
        Me.Button498.Image = CType(resources.GetObject("Button498.Image"), System.Drawing.Bitmap)
        Me.Button498.Location = New System.Drawing.Point(48, 290)
        Me.Button498.Name = "Button498"
        Me.Button498.Size = New System.Drawing.Size(32, 32)
        Me.Button498.TabIndex = 297
        'Button499
        Me.Button499.Image = CType(resources.GetObject("Button499.Image"), System.Drawing.Bitmap)
        Me.Button499.Location = New System.Drawing.Point(488, 290)
        Me.Button499.Name = "Button499"
        Me.Button499.Size = New System.Drawing.Size(32, 32)
        Me.Button499.TabIndex = 296
        'Button500
        Me.Button500.Image = CType(resources.GetObject("Button500.Image"), System.Drawing.Bitmap)
        Me.Button500.Location = New System.Drawing.Point(448, 290)
        Me.Button500.Name = "Button500"
        Me.Button500.Size = New System.Drawing.Size(32, 32)
        Me.Button500.TabIndex = 295
        'Button501
        Me.Button501.Image = CType(resources.GetObject("Button501.Image"), System.Drawing.Bitmap)
        Me.Button501.Location = New System.Drawing.Point(528, 290)
        Me.Button501.Name = "Button501"
        Me.Button501.Size = New System.Drawing.Size(32, 32)
        Me.Button501.TabIndex = 294
        'Button502
        Me.Button502.Image = CType(resources.GetObject("Button502.Image"), System.Drawing.Bitmap)
        Me.Button502.Location = New System.Drawing.Point(568, 290)
        Me.Button502.Name = "Button502"
        Me.Button502.Size = New System.Drawing.Size(32, 32)
        Me.Button502.TabIndex = 293
        'Button503
        Me.Button503.Image = CType(resources.GetObject("Button503.Image"), System.Drawing.Bitmap)
        Me.Button503.Location = New System.Drawing.Point(608, 290)
        Me.Button503.Name = "Button503"
        Me.Button503.Size = New System.Drawing.Size(32, 32)
        Me.Button503.TabIndex = 292
        'Button504
        Me.Button504.Image = CType(resources.GetObject("Button504.Image"), System.Drawing.Bitmap)
        Me.Button504.Location = New System.Drawing.Point(648, 290)
        Me.Button504.Name = "Button504"
        Me.Button504.Size = New System.Drawing.Size(32, 32)
        Me.Button504.TabIndex = 291
        'Button505
        Me.Button505.Image = CType(resources.GetObject("Button505.Image"), System.Drawing.Bitmap)
        Me.Button505.Location = New System.Drawing.Point(408, 290)
        Me.Button505.Name = "Button505"
        Me.Button505.Size = New System.Drawing.Size(32, 32)
        Me.Button505.TabIndex = 290
        'Button506
        Me.Button506.Image = CType(resources.GetObject("Button506.Image"), System.Drawing.Bitmap)
        Me.Button506.Location = New System.Drawing.Point(368, 290)
        Me.Button506.Name = "Button506"
        Me.Button506.Size = New System.Drawing.Size(32, 32)
        Me.Button506.TabIndex = 289
        'Button507
        Me.Button507.Image = CType(resources.GetObject("Button507.Image"), System.Drawing.Bitmap)
        Me.Button507.Location = New System.Drawing.Point(8, 290)
        Me.Button507.Name = "Button507"
        Me.Button507.Size = New System.Drawing.Size(32, 32)
        Me.Button507.TabIndex = 288
        'Button508
        Me.Button508.Image = CType(resources.GetObject("Button508.Image"), System.Drawing.Bitmap)
        Me.Button508.Location = New System.Drawing.Point(688, 250)
        Me.Button508.Name = "Button508"
        Me.Button508.Size = New System.Drawing.Size(32, 32)
        Me.Button508.TabIndex = 287
        'Button509
        Me.Button509.Image = CType(resources.GetObject("Button509.Image"), System.Drawing.Bitmap)
        Me.Button509.Location = New System.Drawing.Point(168, 250)
        Me.Button509.Name = "Button509"
        Me.Button509.Size = New System.Drawing.Size(32, 32)
        Me.Button509.TabIndex = 286
        'Button510
        Me.Button510.Image = CType(resources.GetObject("Button510.Image"), System.Drawing.Bitmap)
        Me.Button510.Location = New System.Drawing.Point(128, 250)
        Me.Button510.Name = "Button510"
        Me.Button510.Size = New System.Drawing.Size(32, 32)
        Me.Button510.TabIndex = 285
        'Button511
        Me.Button511.Image = CType(resources.GetObject("Button511.Image"), System.Drawing.Bitmap)
        Me.Button511.Location = New System.Drawing.Point(208, 250)
        Me.Button511.Name = "Button511"
        Me.Button511.Size = New System.Drawing.Size(32, 32)
        Me.Button511.TabIndex = 284
        'Button512
        Me.Button512.Image = CType(resources.GetObject("Button512.Image"), System.Drawing.Bitmap)
        Me.Button512.Location = New System.Drawing.Point(248, 250)
        Me.Button512.Name = "Button512"
        Me.Button512.Size = New System.Drawing.Size(32, 32)
        Me.Button512.TabIndex = 283
        'Button513
        Me.Button513.Image = CType(resources.GetObject("Button513.Image"), System.Drawing.Bitmap)
        Me.Button513.Location = New System.Drawing.Point(288, 250)
        Me.Button513.Name = "Button513"
        Me.Button513.Size = New System.Drawing.Size(32, 32)
        Me.Button513.TabIndex = 282
        'Button514
        Me.Button514.Image = CType(resources.GetObject("Button514.Image"), System.Drawing.Bitmap)
        Me.Button514.Location = New System.Drawing.Point(328, 250)
        Me.Button514.Name = "Button514"
        Me.Button514.Size = New System.Drawing.Size(32, 32)
        Me.Button514.TabIndex = 281
        'Button515
        Me.Button515.Image = CType(resources.GetObject("Button515.Image"), System.Drawing.Bitmap)
        Me.Button515.Location = New System.Drawing.Point(88, 250)
        Me.Button515.Name = "Button515"
        Me.Button515.Size = New System.Drawing.Size(32, 32)
        Me.Button515.TabIndex = 280
        'Button516
        Me.Button516.Image = CType(resources.GetObject("Button516.Image"), System.Drawing.Bitmap)
        Me.Button516.Location = New System.Drawing.Point(48, 250)
        Me.Button516.Name = "Button516"
        Me.Button516.Size = New System.Drawing.Size(32, 32)
        Me.Button516.TabIndex = 279
        'Button517
        Me.Button517.Image = CType(resources.GetObject("Button517.Image"), System.Drawing.Bitmap)
        Me.Button517.Location = New System.Drawing.Point(488, 250)
        Me.Button517.Name = "Button517"
        Me.Button517.Size = New System.Drawing.Size(32, 32)
        Me.Button517.TabIndex = 278
        'Button518
        Me.Button518.Image = CType(resources.GetObject("Button518.Image"), System.Drawing.Bitmap)
        Me.Button518.Location = New System.Drawing.Point(448, 250)
        Me.Button518.Name = "Button518"
        Me.Button518.Size = New System.Drawing.Size(32, 32)
        Me.Button518.TabIndex = 277
        'Button519
        Me.Button519.Image = CType(resources.GetObject("Button519.Image"), System.Drawing.Bitmap)
        Me.Button519.Location = New System.Drawing.Point(528, 250)
        Me.Button519.Name = "Button519"
        Me.Button519.Size = New System.Drawing.Size(32, 32)
        Me.Button519.TabIndex = 276
        'Button520
        Me.Button520.Image = CType(resources.GetObject("Button520.Image"), System.Drawing.Bitmap)
        Me.Button520.Location = New System.Drawing.Point(568, 250)
        Me.Button520.Name = "Button520"
        Me.Button520.Size = New System.Drawing.Size(32, 32)
        Me.Button520.TabIndex = 275
        'Button521
        Me.Button521.Image = CType(resources.GetObject("Button521.Image"), System.Drawing.Bitmap)
        Me.Button521.Location = New System.Drawing.Point(608, 250)
        Me.Button521.Name = "Button521"
        Me.Button521.Size = New System.Drawing.Size(32, 32)
        Me.Button521.TabIndex = 274
        'Button522
        Me.Button522.Image = CType(resources.GetObject("Button522.Image"), System.Drawing.Bitmap)
        Me.Button522.Location = New System.Drawing.Point(648, 250)
        Me.Button522.Name = "Button522"
        Me.Button522.Size = New System.Drawing.Size(32, 32)
        Me.Button522.TabIndex = 273
        'Button523
        Me.Button523.Image = CType(resources.GetObject("Button523.Image"), System.Drawing.Bitmap)
        Me.Button523.Location = New System.Drawing.Point(408, 250)
        Me.Button523.Name = "Button523"
        Me.Button523.Size = New System.Drawing.Size(32, 32)
        Me.Button523.TabIndex = 272
        'Button524
        Me.Button524.Image = CType(resources.GetObject("Button524.Image"), System.Drawing.Bitmap)
        Me.Button524.Location = New System.Drawing.Point(648, 208)
        Me.Button524.Name = "Button524"
        Me.Button524.Size = New System.Drawing.Size(32, 32)
        Me.Button524.TabIndex = 271
        'Button525
        Me.Button525.Image = CType(resources.GetObject("Button525.Image"), System.Drawing.Bitmap)
        Me.Button525.Location = New System.Drawing.Point(8, 250)
        Me.Button525.Name = "Button525"
        Me.Button525.Size = New System.Drawing.Size(32, 32)
        Me.Button525.TabIndex = 270
        'Button526
        Me.Button526.Image = CType(resources.GetObject("Button526.Image"), System.Drawing.Bitmap)
        Me.Button526.Location = New System.Drawing.Point(688, 210)
        Me.Button526.Name = "Button526"
        Me.Button526.Size = New System.Drawing.Size(32, 32)
        Me.Button526.TabIndex = 269
        'Button527
        Me.Button527.Image = CType(resources.GetObject("Button527.Image"), System.Drawing.Bitmap)
        Me.Button527.Location = New System.Drawing.Point(168, 210)
        Me.Button527.Name = "Button527"
        Me.Button527.Size = New System.Drawing.Size(32, 32)
        Me.Button527.TabIndex = 268
        'Button528
        Me.Button528.Image = CType(resources.GetObject("Button528.Image"), System.Drawing.Bitmap)
        Me.Button528.Location = New System.Drawing.Point(128, 210)
        Me.Button528.Name = "Button528"
        Me.Button528.Size = New System.Drawing.Size(32, 32)
        Me.Button528.TabIndex = 267
        'Button529
        Me.Button529.Image = CType(resources.GetObject("Button529.Image"), System.Drawing.Bitmap)
        Me.Button529.Location = New System.Drawing.Point(208, 210)
        Me.Button529.Name = "Button529"
        Me.Button529.Size = New System.Drawing.Size(32, 32)
        Me.Button529.TabIndex = 266
        'Button530
        Me.Button530.Image = CType(resources.GetObject("Button530.Image"), System.Drawing.Bitmap)
        Me.Button530.Location = New System.Drawing.Point(248, 210)
        Me.Button530.Name = "Button530"
        Me.Button530.Size = New System.Drawing.Size(32, 32)
        Me.Button530.TabIndex = 265
        'Button531
        Me.Button531.Image = CType(resources.GetObject("Button531.Image"), System.Drawing.Bitmap)
        Me.Button531.Location = New System.Drawing.Point(288, 210)
        Me.Button531.Name = "Button531"
        Me.Button531.Size = New System.Drawing.Size(32, 32)
        Me.Button531.TabIndex = 264
        'Button532
        Me.Button532.Image = CType(resources.GetObject("Button532.Image"), System.Drawing.Bitmap)
        Me.Button532.Location = New System.Drawing.Point(328, 210)
        Me.Button532.Name = "Button532"
        Me.Button532.Size = New System.Drawing.Size(32, 32)
        Me.Button532.TabIndex = 263
        'Button533
        Me.Button533.Image = CType(resources.GetObject("Button533.Image"), System.Drawing.Bitmap)
        Me.Button533.Location = New System.Drawing.Point(88, 210)
        Me.Button533.Name = "Button533"
        Me.Button533.Size = New System.Drawing.Size(32, 32)
        Me.Button533.TabIndex = 262
        'Button534
        Me.Button534.Image = CType(resources.GetObject("Button534.Image"), System.Drawing.Bitmap)
        Me.Button534.Location = New System.Drawing.Point(48, 210)
        Me.Button534.Name = "Button534"
        Me.Button534.Size = New System.Drawing.Size(32, 32)
        Me.Button534.TabIndex = 261
        'Button535
        Me.Button535.Image = CType(resources.GetObject("Button535.Image"), System.Drawing.Bitmap)
        Me.Button535.Location = New System.Drawing.Point(488, 210)
        Me.Button535.Name = "Button535"
        Me.Button535.Size = New System.Drawing.Size(32, 32)
        Me.Button535.TabIndex = 260
        'Button536
        Me.Button536.Image = CType(resources.GetObject("Button536.Image"), System.Drawing.Bitmap)
        Me.Button536.Location = New System.Drawing.Point(448, 210)
        Me.Button536.Name = "Button536"
        Me.Button536.Size = New System.Drawing.Size(32, 32)
        Me.Button536.TabIndex = 259
        'Button537
        Me.Button537.Image = CType(resources.GetObject("Button537.Image"), System.Drawing.Bitmap)
        Me.Button537.Location = New System.Drawing.Point(528, 210)
        Me.Button537.Name = "Button537"
        Me.Button537.Size = New System.Drawing.Size(32, 32)
        Me.Button537.TabIndex = 258
        'Button538
        Me.Button538.Image = CType(resources.GetObject("Button538.Image"), System.Drawing.Bitmap)
        Me.Button538.Location = New System.Drawing.Point(568, 210)
        Me.Button538.Name = "Button538"
        Me.Button538.Size = New System.Drawing.Size(32, 32)
        Me.Button538.TabIndex = 257
        'Button539
        Me.Button539.Image = CType(resources.GetObject("Button539.Image"), System.Drawing.Bitmap)
        Me.Button539.Location = New System.Drawing.Point(608, 210)
        Me.Button539.Name = "Button539"
        Me.Button539.Size = New System.Drawing.Size(32, 32)
        Me.Button539.TabIndex = 256
        'Button540
        Me.Button540.Image = CType(resources.GetObject("Button540.Image"), System.Drawing.Bitmap)
        Me.Button540.Location = New System.Drawing.Point(368, 248)
        Me.Button540.Name = "Button540"
        Me.Button540.Size = New System.Drawing.Size(32, 32)
        Me.Button540.TabIndex = 255
        'Button541
        Me.Button541.Image = CType(resources.GetObject("Button541.Image"), System.Drawing.Bitmap)
        Me.Button541.Location = New System.Drawing.Point(408, 210)
        Me.Button541.Name = "Button541"
        Me.Button541.Size = New System.Drawing.Size(32, 32)
        Me.Button541.TabIndex = 254
        'Button542
        Me.Button542.Image = CType(resources.GetObject("Button542.Image"), System.Drawing.Bitmap)
        Me.Button542.Location = New System.Drawing.Point(368, 210)
        Me.Button542.Name = "Button542"
        Me.Button542.Size = New System.Drawing.Size(32, 32)
        Me.Button542.TabIndex = 253
        'Button543
        Me.Button543.Image = CType(resources.GetObject("Button543.Image"), System.Drawing.Bitmap)
        Me.Button543.Location = New System.Drawing.Point(8, 210)
        Me.Button543.Name = "Button543"
        Me.Button543.Size = New System.Drawing.Size(32, 32)
        Me.Button543.TabIndex = 252
        'Button544
        Me.Button544.Image = CType(resources.GetObject("Button544.Image"), System.Drawing.Bitmap)
        Me.Button544.Location = New System.Drawing.Point(688, 130)
        Me.Button544.Name = "Button544"
        Me.Button544.Size = New System.Drawing.Size(32, 32)
        Me.Button544.TabIndex = 251
        'Button545
        Me.Button545.Image = CType(resources.GetObject("Button545.Image"), System.Drawing.Bitmap)
        Me.Button545.Location = New System.Drawing.Point(168, 130)
        Me.Button545.Name = "Button545"
        Me.Button545.Size = New System.Drawing.Size(32, 32)
        Me.Button545.TabIndex = 250
        'Button546
        Me.Button546.Image = CType(resources.GetObject("Button546.Image"), System.Drawing.Bitmap)
        Me.Button546.Location = New System.Drawing.Point(128, 130)
        Me.Button546.Name = "Button546"
        Me.Button546.Size = New System.Drawing.Size(32, 32)
        Me.Button546.TabIndex = 249
        'Button547
        Me.Button547.Image = CType(resources.GetObject("Button547.Image"), System.Drawing.Bitmap)
        Me.Button547.Location = New System.Drawing.Point(208, 130)
        Me.Button547.Name = "Button547"
        Me.Button547.Size = New System.Drawing.Size(32, 32)
        Me.Button547.TabIndex = 248
        'Button548
        Me.Button548.Image = CType(resources.GetObject("Button548.Image"), System.Drawing.Bitmap)
        Me.Button548.Location = New System.Drawing.Point(248, 130)
        Me.Button548.Name = "Button548"
        Me.Button548.Size = New System.Drawing.Size(32, 32)
        Me.Button548.TabIndex = 247
        'Button549
        Me.Button549.Image = CType(resources.GetObject("Button549.Image"), System.Drawing.Bitmap)
        Me.Button549.Location = New System.Drawing.Point(288, 130)
        Me.Button549.Name = "Button549"
        Me.Button549.Size = New System.Drawing.Size(32, 32)
        Me.Button549.TabIndex = 246
        'Button550
        Me.Button550.Image = CType(resources.GetObject("Button550.Image"), System.Drawing.Bitmap)
        Me.Button550.Location = New System.Drawing.Point(328, 130)
        Me.Button550.Name = "Button550"
        Me.Button550.Size = New System.Drawing.Size(32, 32)
        Me.Button550.TabIndex = 245
        'Button551
        Me.Button551.Image = CType(resources.GetObject("Button551.Image"), System.Drawing.Bitmap)
        Me.Button551.Location = New System.Drawing.Point(88, 130)
        Me.Button551.Name = "Button551"
        Me.Button551.Size = New System.Drawing.Size(32, 32)
        Me.Button551.TabIndex = 244
        'Button552
        Me.Button552.Image = CType(resources.GetObject("Button552.Image"), System.Drawing.Bitmap)
        Me.Button552.Location = New System.Drawing.Point(48, 130)
        Me.Button552.Name = "Button552"
        Me.Button552.Size = New System.Drawing.Size(32, 32)
        Me.Button552.TabIndex = 243
        'Button553
        Me.Button553.Image = CType(resources.GetObject("Button553.Image"), System.Drawing.Bitmap)
        Me.Button553.Location = New System.Drawing.Point(488, 130)
        Me.Button553.Name = "Button553"
        Me.Button553.Size = New System.Drawing.Size(32, 32)
        Me.Button553.TabIndex = 242
        'Button554
        Me.Button554.Image = CType(resources.GetObject("Button554.Image"), System.Drawing.Bitmap)
        Me.Button554.Location = New System.Drawing.Point(448, 130)
        Me.Button554.Name = "Button554"
        Me.Button554.Size = New System.Drawing.Size(32, 32)
        Me.Button554.TabIndex = 241
        'Button555
        Me.Button555.Image = CType(resources.GetObject("Button555.Image"), System.Drawing.Bitmap)
        Me.Button555.Location = New System.Drawing.Point(528, 130)
        Me.Button555.Name = "Button555"
        Me.Button555.Size = New System.Drawing.Size(32, 32)
        Me.Button555.TabIndex = 240
        'Button556
        Me.Button556.Image = CType(resources.GetObject("Button556.Image"), System.Drawing.Bitmap)
        Me.Button556.Location = New System.Drawing.Point(568, 130)
        Me.Button556.Name = "Button556"
        Me.Button556.Size = New System.Drawing.Size(32, 32)
        Me.Button556.TabIndex = 239
        'Button557
        Me.Button557.Image = CType(resources.GetObject("Button557.Image"), System.Drawing.Bitmap)
        Me.Button557.Location = New System.Drawing.Point(608, 130)
        Me.Button557.Name = "Button557"
        Me.Button557.Size = New System.Drawing.Size(32, 32)
        Me.Button557.TabIndex = 238
        'Button558
        Me.Button558.Image = CType(resources.GetObject("Button558.Image"), System.Drawing.Bitmap)
        Me.Button558.Location = New System.Drawing.Point(648, 130)
        Me.Button558.Name = "Button558"
        Me.Button558.Size = New System.Drawing.Size(32, 32)
        Me.Button558.TabIndex = 237
        'Button559
        Me.Button559.Image = CType(resources.GetObject("Button559.Image"), System.Drawing.Bitmap)
        Me.Button559.Location = New System.Drawing.Point(408, 130)
        Me.Button559.Name = "Button559"
        Me.Button559.Size = New System.Drawing.Size(32, 32)
        Me.Button559.TabIndex = 236
        'Button560
        Me.Button560.Image = CType(resources.GetObject("Button560.Image"), System.Drawing.Bitmap)
        Me.Button560.Location = New System.Drawing.Point(368, 130)
        Me.Button560.Name = "Button560"
        Me.Button560.Size = New System.Drawing.Size(32, 32)
        Me.Button560.TabIndex = 235
        'Button561
        Me.Button561.Image = CType(resources.GetObject("Button561.Image"), System.Drawing.Bitmap)
        Me.Button561.Location = New System.Drawing.Point(8, 130)
        Me.Button561.Name = "Button561"
        Me.Button561.Size = New System.Drawing.Size(32, 32)
        Me.Button561.TabIndex = 234
        'Button562
        Me.Button562.Image = CType(resources.GetObject("Button562.Image"), System.Drawing.Bitmap)
        Me.Button562.Location = New System.Drawing.Point(688, 90)
        Me.Button562.Name = "Button562"
        Me.Button562.Size = New System.Drawing.Size(32, 32)
        Me.Button562.TabIndex = 233
        'Button563
        Me.Button563.Image = CType(resources.GetObject("Button563.Image"), System.Drawing.Bitmap)
        Me.Button563.Location = New System.Drawing.Point(168, 90)
        Me.Button563.Name = "Button563"
        Me.Button563.Size = New System.Drawing.Size(32, 32)
        Me.Button563.TabIndex = 232
        'Button564
        Me.Button564.Image = CType(resources.GetObject("Button564.Image"), System.Drawing.Bitmap)
        Me.Button564.Location = New System.Drawing.Point(128, 90)
        Me.Button564.Name = "Button564"
        Me.Button564.Size = New System.Drawing.Size(32, 32)
        Me.Button564.TabIndex = 231
        'Button565
        Me.Button565.Image = CType(resources.GetObject("Button565.Image"), System.Drawing.Bitmap)
        Me.Button565.Location = New System.Drawing.Point(208, 90)
        Me.Button565.Name = "Button565"
        Me.Button565.Size = New System.Drawing.Size(32, 32)
        Me.Button565.TabIndex = 230
        'Button566
        Me.Button566.Image = CType(resources.GetObject("Button566.Image"), System.Drawing.Bitmap)
        Me.Button566.Location = New System.Drawing.Point(248, 90)
        Me.Button566.Name = "Button566"
        Me.Button566.Size = New System.Drawing.Size(32, 32)
        Me.Button566.TabIndex = 229
        'Button567
        Me.Button567.Image = CType(resources.GetObject("Button567.Image"), System.Drawing.Bitmap)
        Me.Button567.Location = New System.Drawing.Point(288, 90)
        Me.Button567.Name = "Button567"
        Me.Button567.Size = New System.Drawing.Size(32, 32)
        Me.Button567.TabIndex = 228
        'Button568
        Me.Button568.Image = CType(resources.GetObject("Button568.Image"), System.Drawing.Bitmap)
        Me.Button568.Location = New System.Drawing.Point(328, 90)
        Me.Button568.Name = "Button568"
        Me.Button568.Size = New System.Drawing.Size(32, 32)
        Me.Button568.TabIndex = 227
        'Button569
        Me.Button569.Image = CType(resources.GetObject("Button569.Image"), System.Drawing.Bitmap)
        Me.Button569.Location = New System.Drawing.Point(88, 90)
        Me.Button569.Name = "Button569"
        Me.Button569.Size = New System.Drawing.Size(32, 32)
        Me.Button569.TabIndex = 226
        'Button570
        Me.Button570.Image = CType(resources.GetObject("Button570.Image"), System.Drawing.Bitmap)
        Me.Button570.Location = New System.Drawing.Point(48, 90)
        Me.Button570.Name = "Button570"
        Me.Button570.Size = New System.Drawing.Size(32, 32)
        Me.Button570.TabIndex = 225
        'Button571
        Me.Button571.Image = CType(resources.GetObject("Button571.Image"), System.Drawing.Bitmap)
        Me.Button571.Location = New System.Drawing.Point(488, 90)
        Me.Button571.Name = "Button571"
        Me.Button571.Size = New System.Drawing.Size(32, 32)
        Me.Button571.TabIndex = 224
        'Button572
        Me.Button572.Image = CType(resources.GetObject("Button572.Image"), System.Drawing.Bitmap)
        Me.Button572.Location = New System.Drawing.Point(448, 90)
        Me.Button572.Name = "Button572"
        Me.Button572.Size = New System.Drawing.Size(32, 32)
        Me.Button572.TabIndex = 223
        'Button573
        Me.Button573.Image = CType(resources.GetObject("Button573.Image"), System.Drawing.Bitmap)
        Me.Button573.Location = New System.Drawing.Point(528, 90)
        Me.Button573.Name = "Button573"
        Me.Button573.Size = New System.Drawing.Size(32, 32)
        Me.Button573.TabIndex = 222
        'Button574
        Me.Button574.Image = CType(resources.GetObject("Button574.Image"), System.Drawing.Bitmap)
        Me.Button574.Location = New System.Drawing.Point(568, 90)
        Me.Button574.Name = "Button574"
        Me.Button574.Size = New System.Drawing.Size(32, 32)
        Me.Button574.TabIndex = 221
        'Button575
        Me.Button575.Image = CType(resources.GetObject("Button575.Image"), System.Drawing.Bitmap)
        Me.Button575.Location = New System.Drawing.Point(608, 90)
        Me.Button575.Name = "Button575"
        Me.Button575.Size = New System.Drawing.Size(32, 32)
        Me.Button575.TabIndex = 220
        'Button576
        Me.Button576.Image = CType(resources.GetObject("Button576.Image"), System.Drawing.Bitmap)
        Me.Button576.Location = New System.Drawing.Point(648, 90)
        Me.Button576.Name = "Button576"
        Me.Button576.Size = New System.Drawing.Size(32, 32)
        Me.Button576.TabIndex = 219
        'Button577
        Me.Button577.Image = CType(resources.GetObject("Button577.Image"), System.Drawing.Bitmap)
        Me.Button577.Location = New System.Drawing.Point(408, 90)
        Me.Button577.Name = "Button577"
        Me.Button577.Size = New System.Drawing.Size(32, 32)
        Me.Button577.TabIndex = 218
        'Button578
        Me.Button578.Image = CType(resources.GetObject("Button578.Image"), System.Drawing.Bitmap)
        Me.Button578.Location = New System.Drawing.Point(368, 90)
        Me.Button578.Name = "Button578"
        Me.Button578.Size = New System.Drawing.Size(32, 32)
        Me.Button578.TabIndex = 217
        'Button579
        Me.Button579.Image = CType(resources.GetObject("Button579.Image"), System.Drawing.Bitmap)
        Me.Button579.Location = New System.Drawing.Point(8, 90)
        Me.Button579.Name = "Button579"
        Me.Button579.Size = New System.Drawing.Size(32, 32)
        Me.Button579.TabIndex = 216
        'Button580
        Me.Button580.Image = CType(resources.GetObject("Button580.Image"), System.Drawing.Bitmap)
        Me.Button580.Location = New System.Drawing.Point(688, 50)
        Me.Button580.Name = "Button580"
        Me.Button580.Size = New System.Drawing.Size(32, 32)
        Me.Button580.TabIndex = 215
        'Button581
        Me.Button581.Image = CType(resources.GetObject("Button581.Image"), System.Drawing.Bitmap)
        Me.Button581.Location = New System.Drawing.Point(168, 50)
        Me.Button581.Name = "Button581"
        Me.Button581.Size = New System.Drawing.Size(32, 32)
        Me.Button581.TabIndex = 214
        'Button582
        Me.Button582.Image = CType(resources.GetObject("Button582.Image"), System.Drawing.Bitmap)
        Me.Button582.Location = New System.Drawing.Point(128, 50)
        Me.Button582.Name = "Button582"
        Me.Button582.Size = New System.Drawing.Size(32, 32)
        Me.Button582.TabIndex = 213
        'Button583
        Me.Button583.Image = CType(resources.GetObject("Button583.Image"), System.Drawing.Bitmap)
        Me.Button583.Location = New System.Drawing.Point(208, 50)
        Me.Button583.Name = "Button583"
        Me.Button583.Size = New System.Drawing.Size(32, 32)
        Me.Button583.TabIndex = 212
        'Button584
        Me.Button584.Image = CType(resources.GetObject("Button584.Image"), System.Drawing.Bitmap)
        Me.Button584.Location = New System.Drawing.Point(248, 50)
        Me.Button584.Name = "Button584"
        Me.Button584.Size = New System.Drawing.Size(32, 32)
        Me.Button584.TabIndex = 211
        'Button585
        Me.Button585.Image = CType(resources.GetObject("Button585.Image"), System.Drawing.Bitmap)
        Me.Button585.Location = New System.Drawing.Point(288, 50)
        Me.Button585.Name = "Button585"
        Me.Button585.Size = New System.Drawing.Size(32, 32)
        Me.Button585.TabIndex = 210
        'Button586
        Me.Button586.Image = CType(resources.GetObject("Button586.Image"), System.Drawing.Bitmap)
        Me.Button586.Location = New System.Drawing.Point(328, 50)
        Me.Button586.Name = "Button586"
        Me.Button586.Size = New System.Drawing.Size(32, 32)
        Me.Button586.TabIndex = 209
        'Button587
        Me.Button587.Image = CType(resources.GetObject("Button587.Image"), System.Drawing.Bitmap)
        Me.Button587.Location = New System.Drawing.Point(88, 50)
        Me.Button587.Name = "Button587"
        Me.Button587.Size = New System.Drawing.Size(32, 32)
        Me.Button587.TabIndex = 208
        'Button588
        Me.Button588.Image = CType(resources.GetObject("Button588.Image"), System.Drawing.Bitmap)
        Me.Button588.Location = New System.Drawing.Point(48, 50)
        Me.Button588.Name = "Button588"
        Me.Button588.Size = New System.Drawing.Size(32, 32)
        Me.Button588.TabIndex = 207
        'Button589
        Me.Button589.Image = CType(resources.GetObject("Button589.Image"), System.Drawing.Bitmap)
        Me.Button589.Location = New System.Drawing.Point(488, 50)
        Me.Button589.Name = "Button589"
        Me.Button589.Size = New System.Drawing.Size(32, 32)
        Me.Button589.TabIndex = 206
        'Button590
        Me.Button590.Image = CType(resources.GetObject("Button590.Image"), System.Drawing.Bitmap)
        Me.Button590.Location = New System.Drawing.Point(448, 50)
        Me.Button590.Name = "Button590"
        Me.Button590.Size = New System.Drawing.Size(32, 32)
        Me.Button590.TabIndex = 205
        'Button591
        Me.Button591.Image = CType(resources.GetObject("Button591.Image"), System.Drawing.Bitmap)
        Me.Button591.Location = New System.Drawing.Point(528, 50)
        Me.Button591.Name = "Button591"
        Me.Button591.Size = New System.Drawing.Size(32, 32)
        Me.Button591.TabIndex = 204
        'Button592
        Me.Button592.Image = CType(resources.GetObject("Button592.Image"), System.Drawing.Bitmap)
        Me.Button592.Location = New System.Drawing.Point(568, 50)
        Me.Button592.Name = "Button592"
        Me.Button592.Size = New System.Drawing.Size(32, 32)
        Me.Button592.TabIndex = 203
        'Button593
        Me.Button593.Image = CType(resources.GetObject("Button593.Image"), System.Drawing.Bitmap)
        Me.Button593.Location = New System.Drawing.Point(608, 50)
        Me.Button593.Name = "Button593"
        Me.Button593.Size = New System.Drawing.Size(32, 32)
        Me.Button593.TabIndex = 202
        'Button594
        Me.Button594.Image = CType(resources.GetObject("Button594.Image"), System.Drawing.Bitmap)
        Me.Button594.Location = New System.Drawing.Point(648, 50)
        Me.Button594.Name = "Button594"
        Me.Button594.Size = New System.Drawing.Size(32, 32)
        Me.Button594.TabIndex = 201
        'Button595
        Me.Button595.Image = CType(resources.GetObject("Button595.Image"), System.Drawing.Bitmap)
        Me.Button595.Location = New System.Drawing.Point(408, 50)
        Me.Button595.Name = "Button595"
        Me.Button595.Size = New System.Drawing.Size(32, 32)
        Me.Button595.TabIndex = 200
        'Button596
        Me.Button596.Image = CType(resources.GetObject("Button596.Image"), System.Drawing.Bitmap)
        Me.Button596.Location = New System.Drawing.Point(368, 50)
        Me.Button596.Name = "Button596"
        Me.Button596.Size = New System.Drawing.Size(32, 32)
        Me.Button596.TabIndex = 199
        'Button597
        Me.Button597.Image = CType(resources.GetObject("Button597.Image"), System.Drawing.Bitmap)
        Me.Button597.Location = New System.Drawing.Point(8, 50)
        Me.Button597.Name = "Button597"
        Me.Button597.Size = New System.Drawing.Size(32, 32)
        Me.Button597.TabIndex = 198
        'Button598
        Me.Button598.Image = CType(resources.GetObject("Button598.Image"), System.Drawing.Bitmap)
        Me.Button598.Location = New System.Drawing.Point(688, 10)
        Me.Button598.Name = "Button598"
        Me.Button598.Size = New System.Drawing.Size(32, 32)
        Me.Button598.TabIndex = 197
        'Button599
        Me.Button599.Image = CType(resources.GetObject("Button599.Image"), System.Drawing.Bitmap)
        Me.Button599.Location = New System.Drawing.Point(648, 10)
        Me.Button599.Name = "Button599"
        Me.Button599.Size = New System.Drawing.Size(32, 32)
        Me.Button599.TabIndex = 196
        'Button600
        Me.Button600.Image = CType(resources.GetObject("Button600.Image"), System.Drawing.Bitmap)
        Me.Button600.Location = New System.Drawing.Point(448, 10)
        Me.Button600.Name = "Button600"
        Me.Button600.Size = New System.Drawing.Size(32, 32)
        Me.Button600.TabIndex = 195
        'Button601
        Me.Button601.Image = CType(resources.GetObject("Button601.Image"), System.Drawing.Bitmap)
        Me.Button601.Location = New System.Drawing.Point(408, 10)
        Me.Button601.Name = "Button601"
        Me.Button601.Size = New System.Drawing.Size(32, 32)
        Me.Button601.TabIndex = 194
        'Button602
        Me.Button602.Image = CType(resources.GetObject("Button602.Image"), System.Drawing.Bitmap)
        Me.Button602.Location = New System.Drawing.Point(488, 10)
        Me.Button602.Name = "Button602"
        Me.Button602.Size = New System.Drawing.Size(32, 32)
        Me.Button602.TabIndex = 193
        'Button603
        Me.Button603.Image = CType(resources.GetObject("Button603.Image"), System.Drawing.Bitmap)
        Me.Button603.Location = New System.Drawing.Point(528, 10)
        Me.Button603.Name = "Button603"
        Me.Button603.Size = New System.Drawing.Size(32, 32)
        Me.Button603.TabIndex = 192
        'Button604
        Me.Button604.Image = CType(resources.GetObject("Button604.Image"), System.Drawing.Bitmap)
        Me.Button604.Location = New System.Drawing.Point(568, 10)
        Me.Button604.Name = "Button604"
        Me.Button604.Size = New System.Drawing.Size(32, 32)
        Me.Button604.TabIndex = 191
        'Button605
        Me.Button605.Image = CType(resources.GetObject("Button605.Image"), System.Drawing.Bitmap)
        Me.Button605.Location = New System.Drawing.Point(608, 10)
        Me.Button605.Name = "Button605"
        Me.Button605.Size = New System.Drawing.Size(32, 32)
        Me.Button605.TabIndex = 190
        'Button606
        Me.Button606.Image = CType(resources.GetObject("Button606.Image"), System.Drawing.Bitmap)
        Me.Button606.Location = New System.Drawing.Point(368, 10)
        Me.Button606.Name = "Button606"
        Me.Button606.Size = New System.Drawing.Size(32, 32)
        Me.Button606.TabIndex = 189
        'Button607
        Me.Button607.Image = CType(resources.GetObject("Button607.Image"), System.Drawing.Bitmap)
        Me.Button607.Location = New System.Drawing.Point(328, 10)
        Me.Button607.Name = "Button607"
        Me.Button607.Size = New System.Drawing.Size(32, 32)
        Me.Button607.TabIndex = 188
        'Button608
        Me.Button608.Image = CType(resources.GetObject("Button608.Image"), System.Drawing.Bitmap)
        Me.Button608.Location = New System.Drawing.Point(688, 170)
        Me.Button608.Name = "Button608"
        Me.Button608.Size = New System.Drawing.Size(32, 32)
        Me.Button608.TabIndex = 187
        'Button609
        Me.Button609.Image = CType(resources.GetObject("Button609.Image"), System.Drawing.Bitmap)
        Me.Button609.Location = New System.Drawing.Point(128, 10)
        Me.Button609.Name = "Button609"
        Me.Button609.Size = New System.Drawing.Size(32, 32)
        Me.Button609.TabIndex = 186
        'Button610
        Me.Button610.Image = CType(resources.GetObject("Button610.Image"), System.Drawing.Bitmap)
        Me.Button610.Location = New System.Drawing.Point(88, 10)
        Me.Button610.Name = "Button610"
        Me.Button610.Size = New System.Drawing.Size(32, 32)
        Me.Button610.TabIndex = 185
        'Button611
        Me.Button611.Image = CType(resources.GetObject("Button611.Image"), System.Drawing.Bitmap)
        Me.Button611.Location = New System.Drawing.Point(168, 10)
        Me.Button611.Name = "Button611"
        Me.Button611.Size = New System.Drawing.Size(32, 32)
        Me.Button611.TabIndex = 184
        'Button612
        Me.Button612.Image = CType(resources.GetObject("Button612.Image"), System.Drawing.Bitmap)
        Me.Button612.Location = New System.Drawing.Point(208, 10)
        Me.Button612.Name = "Button612"
        Me.Button612.Size = New System.Drawing.Size(32, 32)
        Me.Button612.TabIndex = 183
        'Button613
        Me.Button613.Image = CType(resources.GetObject("Button613.Image"), System.Drawing.Bitmap)
        Me.Button613.Location = New System.Drawing.Point(248, 10)
        Me.Button613.Name = "Button613"
        Me.Button613.Size = New System.Drawing.Size(32, 32)
        Me.Button613.TabIndex = 182
        'Button614
        Me.Button614.Image = CType(resources.GetObject("Button614.Image"), System.Drawing.Bitmap)
        Me.Button614.Location = New System.Drawing.Point(288, 10)
        Me.Button614.Name = "Button614"
        Me.Button614.Size = New System.Drawing.Size(32, 32)
        Me.Button614.TabIndex = 181
        'Button615
        Me.Button615.Image = CType(resources.GetObject("Button615.Image"), System.Drawing.Bitmap)
        Me.Button615.Location = New System.Drawing.Point(48, 10)
        Me.Button615.Name = "Button615"
        Me.Button615.Size = New System.Drawing.Size(32, 32)
        Me.Button615.TabIndex = 180
        'Button616
        Me.Button616.Image = CType(resources.GetObject("Button616.Image"), System.Drawing.Bitmap)
        Me.Button616.Location = New System.Drawing.Point(8, 10)
        Me.Button616.Name = "Button616"
        Me.Button616.Size = New System.Drawing.Size(32, 32)
        Me.Button616.TabIndex = 179
        'Button617
        Me.Button617.Image = CType(resources.GetObject("Button617.Image"), System.Drawing.Bitmap)
        Me.Button617.Location = New System.Drawing.Point(168, 170)
        Me.Button617.Name = "Button617"
        Me.Button617.Size = New System.Drawing.Size(32, 32)
        Me.Button617.TabIndex = 178
        'Button618
        Me.Button618.Image = CType(resources.GetObject("Button618.Image"), System.Drawing.Bitmap)
        Me.Button618.Location = New System.Drawing.Point(128, 170)
        Me.Button618.Name = "Button618"
        Me.Button618.Size = New System.Drawing.Size(32, 32)
        Me.Button618.TabIndex = 177
        'Button619
        Me.Button619.Image = CType(resources.GetObject("Button619.Image"), System.Drawing.Bitmap)
        Me.Button619.Location = New System.Drawing.Point(208, 170)
        Me.Button619.Name = "Button619"
        Me.Button619.Size = New System.Drawing.Size(32, 32)
        Me.Button619.TabIndex = 176
        'Button620
        Me.Button620.Image = CType(resources.GetObject("Button620.Image"), System.Drawing.Bitmap)
        Me.Button620.Location = New System.Drawing.Point(248, 170)
        Me.Button620.Name = "Button620"
        Me.Button620.Size = New System.Drawing.Size(32, 32)
        Me.Button620.TabIndex = 175
        'Button621
        Me.Button621.Image = CType(resources.GetObject("Button621.Image"), System.Drawing.Bitmap)
        Me.Button621.Location = New System.Drawing.Point(288, 170)
        Me.Button621.Name = "Button621"
        Me.Button621.Size = New System.Drawing.Size(32, 32)
        Me.Button621.TabIndex = 174
        'Button622
        Me.Button622.Image = CType(resources.GetObject("Button622.Image"), System.Drawing.Bitmap)
        Me.Button622.Location = New System.Drawing.Point(328, 170)
        Me.Button622.Name = "Button622"
        Me.Button622.Size = New System.Drawing.Size(32, 32)
        Me.Button622.TabIndex = 173
        'Button623
        Me.Button623.Image = CType(resources.GetObject("Button623.Image"), System.Drawing.Bitmap)
        Me.Button623.Location = New System.Drawing.Point(88, 170)
        Me.Button623.Name = "Button623"
        Me.Button623.Size = New System.Drawing.Size(32, 32)
        Me.Button623.TabIndex = 172
        'Button624
        Me.Button624.Image = CType(resources.GetObject("Button624.Image"), System.Drawing.Bitmap)
        Me.Button624.Location = New System.Drawing.Point(48, 170)
        Me.Button624.Name = "Button624"
        Me.Button624.Size = New System.Drawing.Size(32, 32)
        Me.Button624.TabIndex = 171
        'Button625
        Me.Button625.Image = CType(resources.GetObject("Button625.Image"), System.Drawing.Bitmap)
        Me.Button625.Location = New System.Drawing.Point(488, 170)
        Me.Button625.Name = "Button625"
        Me.Button625.Size = New System.Drawing.Size(32, 32)
        Me.Button625.TabIndex = 170
        'Button626
        Me.Button626.Image = CType(resources.GetObject("Button626.Image"), System.Drawing.Bitmap)
        Me.Button626.Location = New System.Drawing.Point(448, 170)
        Me.Button626.Name = "Button626"
        Me.Button626.Size = New System.Drawing.Size(32, 32)
        Me.Button626.TabIndex = 169
        'Button627
        Me.Button627.Image = CType(resources.GetObject("Button627.Image"), System.Drawing.Bitmap)
        Me.Button627.Location = New System.Drawing.Point(528, 170)
        Me.Button627.Name = "Button627"
        Me.Button627.Size = New System.Drawing.Size(32, 32)
        Me.Button627.TabIndex = 168
        'Button628
        Me.Button628.Image = CType(resources.GetObject("Button628.Image"), System.Drawing.Bitmap)
        Me.Button628.Location = New System.Drawing.Point(568, 170)
        Me.Button628.Name = "Button628"
        Me.Button628.Size = New System.Drawing.Size(32, 32)
        Me.Button628.TabIndex = 167
        'Button629
        Me.Button629.Image = CType(resources.GetObject("Button629.Image"), System.Drawing.Bitmap)
        Me.Button629.Location = New System.Drawing.Point(608, 170)
        Me.Button629.Name = "Button629"
        Me.Button629.Size = New System.Drawing.Size(32, 32)
        Me.Button629.TabIndex = 166
        'Button630
        Me.Button630.Image = CType(resources.GetObject("Button630.Image"), System.Drawing.Bitmap)
        Me.Button630.Location = New System.Drawing.Point(648, 170)
        Me.Button630.Name = "Button630"
        Me.Button630.Size = New System.Drawing.Size(32, 32)
        Me.Button630.TabIndex = 165
        'Button631
        Me.Button631.Image = CType(resources.GetObject("Button631.Image"), System.Drawing.Bitmap)
        Me.Button631.Location = New System.Drawing.Point(408, 170)
        Me.Button631.Name = "Button631"
        Me.Button631.Size = New System.Drawing.Size(32, 32)
        Me.Button631.TabIndex = 164
        'Button632
        Me.Button632.Image = CType(resources.GetObject("Button632.Image"), System.Drawing.Bitmap)
        Me.Button632.Location = New System.Drawing.Point(368, 170)
        Me.Button632.Name = "Button632"
        Me.Button632.Size = New System.Drawing.Size(32, 32)
        Me.Button632.TabIndex = 163
        'Button633
        Me.Button633.Image = CType(resources.GetObject("Button633.Image"), System.Drawing.Bitmap)
        Me.Button633.Location = New System.Drawing.Point(8, 170)
        Me.Button633.Name = "Button633"
        Me.Button633.Size = New System.Drawing.Size(32, 32)
        Me.Button633.TabIndex = 162
    End Sub

End Class
