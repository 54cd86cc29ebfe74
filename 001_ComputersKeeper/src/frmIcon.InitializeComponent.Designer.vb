Partial Class frmIcon
    Inherits parent

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIcon))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.btnFile = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.ofd1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Button117 = New System.Windows.Forms.Button()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.Button119 = New System.Windows.Forms.Button()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.Button136 = New System.Windows.Forms.Button()
        Me.Button137 = New System.Windows.Forms.Button()
        Me.Button138 = New System.Windows.Forms.Button()
        Me.Button139 = New System.Windows.Forms.Button()
        Me.Button140 = New System.Windows.Forms.Button()
        Me.Button141 = New System.Windows.Forms.Button()
        Me.Button143 = New System.Windows.Forms.Button()
        Me.Button144 = New System.Windows.Forms.Button()
        Me.Button145 = New System.Windows.Forms.Button()
        Me.Button146 = New System.Windows.Forms.Button()
        Me.Button147 = New System.Windows.Forms.Button()
        Me.Button148 = New System.Windows.Forms.Button()
        Me.Button149 = New System.Windows.Forms.Button()
        Me.Button150 = New System.Windows.Forms.Button()
        Me.Button151 = New System.Windows.Forms.Button()
        Me.Button152 = New System.Windows.Forms.Button()
        Me.Button153 = New System.Windows.Forms.Button()
        Me.Button154 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button155 = New System.Windows.Forms.Button()
        Me.Button156 = New System.Windows.Forms.Button()
        Me.Button157 = New System.Windows.Forms.Button()
        Me.Button158 = New System.Windows.Forms.Button()
        Me.Button159 = New System.Windows.Forms.Button()
        Me.Button160 = New System.Windows.Forms.Button()
        Me.Button161 = New System.Windows.Forms.Button()
        Me.Button162 = New System.Windows.Forms.Button()
        Me.Button163 = New System.Windows.Forms.Button()
        Me.Button164 = New System.Windows.Forms.Button()
        Me.Button165 = New System.Windows.Forms.Button()
        Me.Button166 = New System.Windows.Forms.Button()
        Me.Button167 = New System.Windows.Forms.Button()
        Me.Button168 = New System.Windows.Forms.Button()
        Me.Button169 = New System.Windows.Forms.Button()
        Me.Button170 = New System.Windows.Forms.Button()
        Me.Button171 = New System.Windows.Forms.Button()
        Me.Button172 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button304 = New System.Windows.Forms.Button()
        Me.Button305 = New System.Windows.Forms.Button()
        Me.Button306 = New System.Windows.Forms.Button()
        Me.Button307 = New System.Windows.Forms.Button()
        Me.Button308 = New System.Windows.Forms.Button()
        Me.Button309 = New System.Windows.Forms.Button()
        Me.Button298 = New System.Windows.Forms.Button()
        Me.Button299 = New System.Windows.Forms.Button()
        Me.Button300 = New System.Windows.Forms.Button()
        Me.Button301 = New System.Windows.Forms.Button()
        Me.Button302 = New System.Windows.Forms.Button()
        Me.Button303 = New System.Windows.Forms.Button()
        Me.Button292 = New System.Windows.Forms.Button()
        Me.Button293 = New System.Windows.Forms.Button()
        Me.Button294 = New System.Windows.Forms.Button()
        Me.Button295 = New System.Windows.Forms.Button()
        Me.Button296 = New System.Windows.Forms.Button()
        Me.Button297 = New System.Windows.Forms.Button()
        Me.Button286 = New System.Windows.Forms.Button()
        Me.Button287 = New System.Windows.Forms.Button()
        Me.Button288 = New System.Windows.Forms.Button()
        Me.Button289 = New System.Windows.Forms.Button()
        Me.Button290 = New System.Windows.Forms.Button()
        Me.Button291 = New System.Windows.Forms.Button()
        Me.Button273 = New System.Windows.Forms.Button()
        Me.Button274 = New System.Windows.Forms.Button()
        Me.Button275 = New System.Windows.Forms.Button()
        Me.Button276 = New System.Windows.Forms.Button()
        Me.Button269 = New System.Windows.Forms.Button()
        Me.Button270 = New System.Windows.Forms.Button()
        Me.Button271 = New System.Windows.Forms.Button()
        Me.Button272 = New System.Windows.Forms.Button()
        Me.Button265 = New System.Windows.Forms.Button()
        Me.Button266 = New System.Windows.Forms.Button()
        Me.Button267 = New System.Windows.Forms.Button()
        Me.Button268 = New System.Windows.Forms.Button()
        Me.Button263 = New System.Windows.Forms.Button()
        Me.Button264 = New System.Windows.Forms.Button()
        Me.Button262 = New System.Windows.Forms.Button()
        Me.Button261 = New System.Windows.Forms.Button()
        Me.Button260 = New System.Windows.Forms.Button()
        Me.Button247 = New System.Windows.Forms.Button()
        Me.Button259 = New System.Windows.Forms.Button()
        Me.Button256 = New System.Windows.Forms.Button()
        Me.Button257 = New System.Windows.Forms.Button()
        Me.Button258 = New System.Windows.Forms.Button()
        Me.Button255 = New System.Windows.Forms.Button()
        Me.Button252 = New System.Windows.Forms.Button()
        Me.Button253 = New System.Windows.Forms.Button()
        Me.Button254 = New System.Windows.Forms.Button()
        Me.Button251 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button175 = New System.Windows.Forms.Button()
        Me.Button250 = New System.Windows.Forms.Button()
        Me.Button248 = New System.Windows.Forms.Button()
        Me.Button249 = New System.Windows.Forms.Button()
        Me.Button244 = New System.Windows.Forms.Button()
        Me.Button245 = New System.Windows.Forms.Button()
        Me.Button246 = New System.Windows.Forms.Button()
        Me.Button241 = New System.Windows.Forms.Button()
        Me.Button242 = New System.Windows.Forms.Button()
        Me.Button243 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button142 = New System.Windows.Forms.Button()
        Me.Button223 = New System.Windows.Forms.Button()
        Me.Button238 = New System.Windows.Forms.Button()
        Me.Button239 = New System.Windows.Forms.Button()
        Me.Button240 = New System.Windows.Forms.Button()
        Me.Button235 = New System.Windows.Forms.Button()
        Me.Button236 = New System.Windows.Forms.Button()
        Me.Button237 = New System.Windows.Forms.Button()
        Me.Button232 = New System.Windows.Forms.Button()
        Me.Button233 = New System.Windows.Forms.Button()
        Me.Button234 = New System.Windows.Forms.Button()
        Me.Button229 = New System.Windows.Forms.Button()
        Me.Button230 = New System.Windows.Forms.Button()
        Me.Button231 = New System.Windows.Forms.Button()
        Me.Button226 = New System.Windows.Forms.Button()
        Me.Button227 = New System.Windows.Forms.Button()
        Me.Button228 = New System.Windows.Forms.Button()
        Me.Button220 = New System.Windows.Forms.Button()
        Me.Button221 = New System.Windows.Forms.Button()
        Me.Button222 = New System.Windows.Forms.Button()
        Me.Button224 = New System.Windows.Forms.Button()
        Me.Button225 = New System.Windows.Forms.Button()
        Me.Button214 = New System.Windows.Forms.Button()
        Me.Button215 = New System.Windows.Forms.Button()
        Me.Button216 = New System.Windows.Forms.Button()
        Me.Button217 = New System.Windows.Forms.Button()
        Me.Button218 = New System.Windows.Forms.Button()
        Me.Button219 = New System.Windows.Forms.Button()
        Me.Button202 = New System.Windows.Forms.Button()
        Me.Button209 = New System.Windows.Forms.Button()
        Me.Button210 = New System.Windows.Forms.Button()
        Me.Button211 = New System.Windows.Forms.Button()
        Me.Button212 = New System.Windows.Forms.Button()
        Me.Button213 = New System.Windows.Forms.Button()
        Me.Button187 = New System.Windows.Forms.Button()
        Me.Button200 = New System.Windows.Forms.Button()
        Me.Button201 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button186 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button203 = New System.Windows.Forms.Button()
        Me.Button204 = New System.Windows.Forms.Button()
        Me.Button205 = New System.Windows.Forms.Button()
        Me.Button206 = New System.Windows.Forms.Button()
        Me.Button207 = New System.Windows.Forms.Button()
        Me.Button208 = New System.Windows.Forms.Button()
        Me.Button197 = New System.Windows.Forms.Button()
        Me.Button198 = New System.Windows.Forms.Button()
        Me.Button199 = New System.Windows.Forms.Button()
        Me.Button191 = New System.Windows.Forms.Button()
        Me.Button192 = New System.Windows.Forms.Button()
        Me.Button193 = New System.Windows.Forms.Button()
        Me.Button194 = New System.Windows.Forms.Button()
        Me.Button195 = New System.Windows.Forms.Button()
        Me.Button196 = New System.Windows.Forms.Button()
        Me.Button185 = New System.Windows.Forms.Button()
        Me.Button188 = New System.Windows.Forms.Button()
        Me.Button189 = New System.Windows.Forms.Button()
        Me.Button190 = New System.Windows.Forms.Button()
        Me.Button179 = New System.Windows.Forms.Button()
        Me.Button180 = New System.Windows.Forms.Button()
        Me.Button181 = New System.Windows.Forms.Button()
        Me.Button182 = New System.Windows.Forms.Button()
        Me.Button183 = New System.Windows.Forms.Button()
        Me.Button184 = New System.Windows.Forms.Button()
        Me.Button176 = New System.Windows.Forms.Button()
        Me.Button177 = New System.Windows.Forms.Button()
        Me.Button178 = New System.Windows.Forms.Button()
        Me.Button174 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button640 = New System.Windows.Forms.Button()
        Me.Button639 = New System.Windows.Forms.Button()
        Me.Button638 = New System.Windows.Forms.Button()
        Me.Button637 = New System.Windows.Forms.Button()
        Me.Button636 = New System.Windows.Forms.Button()
        Me.Button635 = New System.Windows.Forms.Button()
        Me.Button634 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button173 = New System.Windows.Forms.Button()
        Me.Button277 = New System.Windows.Forms.Button()
        Me.Button278 = New System.Windows.Forms.Button()
        Me.Button279 = New System.Windows.Forms.Button()
        Me.Button280 = New System.Windows.Forms.Button()
        Me.Button281 = New System.Windows.Forms.Button()
        Me.Button282 = New System.Windows.Forms.Button()
        Me.Button283 = New System.Windows.Forms.Button()
        Me.Button284 = New System.Windows.Forms.Button()
        Me.Button285 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.Button134 = New System.Windows.Forms.Button()
        Me.Button135 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button472 = New System.Windows.Forms.Button()
        Me.Button473 = New System.Windows.Forms.Button()
        Me.Button474 = New System.Windows.Forms.Button()
        Me.Button475 = New System.Windows.Forms.Button()
        Me.Button476 = New System.Windows.Forms.Button()
        Me.Button477 = New System.Windows.Forms.Button()
        Me.Button478 = New System.Windows.Forms.Button()
        Me.Button479 = New System.Windows.Forms.Button()
        Me.Button480 = New System.Windows.Forms.Button()
        Me.Button481 = New System.Windows.Forms.Button()
        Me.Button482 = New System.Windows.Forms.Button()
        Me.Button483 = New System.Windows.Forms.Button()
        Me.Button484 = New System.Windows.Forms.Button()
        Me.Button485 = New System.Windows.Forms.Button()
        Me.Button486 = New System.Windows.Forms.Button()
        Me.Button487 = New System.Windows.Forms.Button()
        Me.Button488 = New System.Windows.Forms.Button()
        Me.Button489 = New System.Windows.Forms.Button()
        Me.Button490 = New System.Windows.Forms.Button()
        Me.Button491 = New System.Windows.Forms.Button()
        Me.Button492 = New System.Windows.Forms.Button()
        Me.Button493 = New System.Windows.Forms.Button()
        Me.Button494 = New System.Windows.Forms.Button()
        Me.Button495 = New System.Windows.Forms.Button()
        Me.Button496 = New System.Windows.Forms.Button()
        Me.Button497 = New System.Windows.Forms.Button()
        Me.Button498 = New System.Windows.Forms.Button()
        Me.Button499 = New System.Windows.Forms.Button()
        Me.Button500 = New System.Windows.Forms.Button()
        Me.Button501 = New System.Windows.Forms.Button()
        Me.Button502 = New System.Windows.Forms.Button()
        Me.Button503 = New System.Windows.Forms.Button()
        Me.Button504 = New System.Windows.Forms.Button()
        Me.Button505 = New System.Windows.Forms.Button()
        Me.Button506 = New System.Windows.Forms.Button()
        Me.Button507 = New System.Windows.Forms.Button()
        Me.Button508 = New System.Windows.Forms.Button()
        Me.Button509 = New System.Windows.Forms.Button()
        Me.Button510 = New System.Windows.Forms.Button()
        Me.Button511 = New System.Windows.Forms.Button()
        Me.Button512 = New System.Windows.Forms.Button()
        Me.Button513 = New System.Windows.Forms.Button()
        Me.Button514 = New System.Windows.Forms.Button()
        Me.Button515 = New System.Windows.Forms.Button()
        Me.Button516 = New System.Windows.Forms.Button()
        Me.Button517 = New System.Windows.Forms.Button()
        Me.Button518 = New System.Windows.Forms.Button()
        Me.Button519 = New System.Windows.Forms.Button()
        Me.Button520 = New System.Windows.Forms.Button()
        Me.Button521 = New System.Windows.Forms.Button()
        Me.Button522 = New System.Windows.Forms.Button()
        Me.Button523 = New System.Windows.Forms.Button()
        Me.Button524 = New System.Windows.Forms.Button()
        Me.Button525 = New System.Windows.Forms.Button()
        Me.Button526 = New System.Windows.Forms.Button()
        Me.Button527 = New System.Windows.Forms.Button()
        Me.Button528 = New System.Windows.Forms.Button()
        Me.Button529 = New System.Windows.Forms.Button()
        Me.Button530 = New System.Windows.Forms.Button()
        Me.Button531 = New System.Windows.Forms.Button()
        Me.Button532 = New System.Windows.Forms.Button()
        Me.Button533 = New System.Windows.Forms.Button()
        Me.Button534 = New System.Windows.Forms.Button()
        Me.Button535 = New System.Windows.Forms.Button()
        Me.Button536 = New System.Windows.Forms.Button()
        Me.Button537 = New System.Windows.Forms.Button()
        Me.Button538 = New System.Windows.Forms.Button()
        Me.Button539 = New System.Windows.Forms.Button()
        Me.Button540 = New System.Windows.Forms.Button()
        Me.Button541 = New System.Windows.Forms.Button()
        Me.Button542 = New System.Windows.Forms.Button()
        Me.Button543 = New System.Windows.Forms.Button()
        Me.Button544 = New System.Windows.Forms.Button()
        Me.Button545 = New System.Windows.Forms.Button()
        Me.Button546 = New System.Windows.Forms.Button()
        Me.Button547 = New System.Windows.Forms.Button()
        Me.Button548 = New System.Windows.Forms.Button()
        Me.Button549 = New System.Windows.Forms.Button()
        Me.Button550 = New System.Windows.Forms.Button()
        Me.Button551 = New System.Windows.Forms.Button()
        Me.Button552 = New System.Windows.Forms.Button()
        Me.Button553 = New System.Windows.Forms.Button()
        Me.Button554 = New System.Windows.Forms.Button()
        Me.Button555 = New System.Windows.Forms.Button()
        Me.Button556 = New System.Windows.Forms.Button()
        Me.Button557 = New System.Windows.Forms.Button()
        Me.Button558 = New System.Windows.Forms.Button()
        Me.Button559 = New System.Windows.Forms.Button()
        Me.Button560 = New System.Windows.Forms.Button()
        Me.Button561 = New System.Windows.Forms.Button()
        Me.Button562 = New System.Windows.Forms.Button()
        Me.Button563 = New System.Windows.Forms.Button()
        Me.Button564 = New System.Windows.Forms.Button()
        Me.Button565 = New System.Windows.Forms.Button()
        Me.Button566 = New System.Windows.Forms.Button()
        Me.Button567 = New System.Windows.Forms.Button()
        Me.Button568 = New System.Windows.Forms.Button()
        Me.Button569 = New System.Windows.Forms.Button()
        Me.Button570 = New System.Windows.Forms.Button()
        Me.Button571 = New System.Windows.Forms.Button()
        Me.Button572 = New System.Windows.Forms.Button()
        Me.Button573 = New System.Windows.Forms.Button()
        Me.Button574 = New System.Windows.Forms.Button()
        Me.Button575 = New System.Windows.Forms.Button()
        Me.Button576 = New System.Windows.Forms.Button()
        Me.Button577 = New System.Windows.Forms.Button()
        Me.Button578 = New System.Windows.Forms.Button()
        Me.Button579 = New System.Windows.Forms.Button()
        Me.Button580 = New System.Windows.Forms.Button()
        Me.Button581 = New System.Windows.Forms.Button()
        Me.Button582 = New System.Windows.Forms.Button()
        Me.Button583 = New System.Windows.Forms.Button()
        Me.Button584 = New System.Windows.Forms.Button()
        Me.Button585 = New System.Windows.Forms.Button()
        Me.Button586 = New System.Windows.Forms.Button()
        Me.Button587 = New System.Windows.Forms.Button()
        Me.Button588 = New System.Windows.Forms.Button()
        Me.Button589 = New System.Windows.Forms.Button()
        Me.Button590 = New System.Windows.Forms.Button()
        Me.Button591 = New System.Windows.Forms.Button()
        Me.Button592 = New System.Windows.Forms.Button()
        Me.Button593 = New System.Windows.Forms.Button()
        Me.Button594 = New System.Windows.Forms.Button()
        Me.Button595 = New System.Windows.Forms.Button()
        Me.Button596 = New System.Windows.Forms.Button()
        Me.Button597 = New System.Windows.Forms.Button()
        Me.Button598 = New System.Windows.Forms.Button()
        Me.Button599 = New System.Windows.Forms.Button()
        Me.Button600 = New System.Windows.Forms.Button()
        Me.Button601 = New System.Windows.Forms.Button()
        Me.Button602 = New System.Windows.Forms.Button()
        Me.Button603 = New System.Windows.Forms.Button()
        Me.Button604 = New System.Windows.Forms.Button()
        Me.Button605 = New System.Windows.Forms.Button()
        Me.Button606 = New System.Windows.Forms.Button()
        Me.Button607 = New System.Windows.Forms.Button()
        Me.Button608 = New System.Windows.Forms.Button()
        Me.Button609 = New System.Windows.Forms.Button()
        Me.Button610 = New System.Windows.Forms.Button()
        Me.Button611 = New System.Windows.Forms.Button()
        Me.Button612 = New System.Windows.Forms.Button()
        Me.Button613 = New System.Windows.Forms.Button()
        Me.Button614 = New System.Windows.Forms.Button()
        Me.Button615 = New System.Windows.Forms.Button()
        Me.Button616 = New System.Windows.Forms.Button()
        Me.Button617 = New System.Windows.Forms.Button()
        Me.Button618 = New System.Windows.Forms.Button()
        Me.Button619 = New System.Windows.Forms.Button()
        Me.Button620 = New System.Windows.Forms.Button()
        Me.Button621 = New System.Windows.Forms.Button()
        Me.Button622 = New System.Windows.Forms.Button()
        Me.Button623 = New System.Windows.Forms.Button()
        Me.Button624 = New System.Windows.Forms.Button()
        Me.Button625 = New System.Windows.Forms.Button()
        Me.Button626 = New System.Windows.Forms.Button()
        Me.Button627 = New System.Windows.Forms.Button()
        Me.Button628 = New System.Windows.Forms.Button()
        Me.Button629 = New System.Windows.Forms.Button()
        Me.Button630 = New System.Windows.Forms.Button()
        Me.Button631 = New System.Windows.Forms.Button()
        Me.Button632 = New System.Windows.Forms.Button()
        Me.Button633 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button454 = New System.Windows.Forms.Button()
        Me.Button455 = New System.Windows.Forms.Button()
        Me.Button456 = New System.Windows.Forms.Button()
        Me.Button457 = New System.Windows.Forms.Button()
        Me.Button458 = New System.Windows.Forms.Button()
        Me.Button459 = New System.Windows.Forms.Button()
        Me.Button460 = New System.Windows.Forms.Button()
        Me.Button461 = New System.Windows.Forms.Button()
        Me.Button462 = New System.Windows.Forms.Button()
        Me.Button463 = New System.Windows.Forms.Button()
        Me.Button464 = New System.Windows.Forms.Button()
        Me.Button465 = New System.Windows.Forms.Button()
        Me.Button466 = New System.Windows.Forms.Button()
        Me.Button467 = New System.Windows.Forms.Button()
        Me.Button468 = New System.Windows.Forms.Button()
        Me.Button469 = New System.Windows.Forms.Button()
        Me.Button470 = New System.Windows.Forms.Button()
        Me.Button471 = New System.Windows.Forms.Button()
        Me.Button436 = New System.Windows.Forms.Button()
        Me.Button437 = New System.Windows.Forms.Button()
        Me.Button438 = New System.Windows.Forms.Button()
        Me.Button439 = New System.Windows.Forms.Button()
        Me.Button440 = New System.Windows.Forms.Button()
        Me.Button441 = New System.Windows.Forms.Button()
        Me.Button442 = New System.Windows.Forms.Button()
        Me.Button443 = New System.Windows.Forms.Button()
        Me.Button444 = New System.Windows.Forms.Button()
        Me.Button445 = New System.Windows.Forms.Button()
        Me.Button446 = New System.Windows.Forms.Button()
        Me.Button447 = New System.Windows.Forms.Button()
        Me.Button448 = New System.Windows.Forms.Button()
        Me.Button449 = New System.Windows.Forms.Button()
        Me.Button450 = New System.Windows.Forms.Button()
        Me.Button451 = New System.Windows.Forms.Button()
        Me.Button452 = New System.Windows.Forms.Button()
        Me.Button453 = New System.Windows.Forms.Button()
        Me.Button418 = New System.Windows.Forms.Button()
        Me.Button419 = New System.Windows.Forms.Button()
        Me.Button420 = New System.Windows.Forms.Button()
        Me.Button421 = New System.Windows.Forms.Button()
        Me.Button422 = New System.Windows.Forms.Button()
        Me.Button423 = New System.Windows.Forms.Button()
        Me.Button424 = New System.Windows.Forms.Button()
        Me.Button425 = New System.Windows.Forms.Button()
        Me.Button426 = New System.Windows.Forms.Button()
        Me.Button427 = New System.Windows.Forms.Button()
        Me.Button428 = New System.Windows.Forms.Button()
        Me.Button429 = New System.Windows.Forms.Button()
        Me.Button430 = New System.Windows.Forms.Button()
        Me.Button431 = New System.Windows.Forms.Button()
        Me.Button432 = New System.Windows.Forms.Button()
        Me.Button433 = New System.Windows.Forms.Button()
        Me.Button434 = New System.Windows.Forms.Button()
        Me.Button435 = New System.Windows.Forms.Button()
        Me.Button400 = New System.Windows.Forms.Button()
        Me.Button401 = New System.Windows.Forms.Button()
        Me.Button402 = New System.Windows.Forms.Button()
        Me.Button403 = New System.Windows.Forms.Button()
        Me.Button404 = New System.Windows.Forms.Button()
        Me.Button405 = New System.Windows.Forms.Button()
        Me.Button406 = New System.Windows.Forms.Button()
        Me.Button407 = New System.Windows.Forms.Button()
        Me.Button408 = New System.Windows.Forms.Button()
        Me.Button409 = New System.Windows.Forms.Button()
        Me.Button410 = New System.Windows.Forms.Button()
        Me.Button411 = New System.Windows.Forms.Button()
        Me.Button412 = New System.Windows.Forms.Button()
        Me.Button413 = New System.Windows.Forms.Button()
        Me.Button414 = New System.Windows.Forms.Button()
        Me.Button415 = New System.Windows.Forms.Button()
        Me.Button416 = New System.Windows.Forms.Button()
        Me.Button417 = New System.Windows.Forms.Button()
        Me.Button382 = New System.Windows.Forms.Button()
        Me.Button383 = New System.Windows.Forms.Button()
        Me.Button384 = New System.Windows.Forms.Button()
        Me.Button385 = New System.Windows.Forms.Button()
        Me.Button386 = New System.Windows.Forms.Button()
        Me.Button387 = New System.Windows.Forms.Button()
        Me.Button388 = New System.Windows.Forms.Button()
        Me.Button389 = New System.Windows.Forms.Button()
        Me.Button390 = New System.Windows.Forms.Button()
        Me.Button391 = New System.Windows.Forms.Button()
        Me.Button392 = New System.Windows.Forms.Button()
        Me.Button393 = New System.Windows.Forms.Button()
        Me.Button394 = New System.Windows.Forms.Button()
        Me.Button395 = New System.Windows.Forms.Button()
        Me.Button396 = New System.Windows.Forms.Button()
        Me.Button397 = New System.Windows.Forms.Button()
        Me.Button398 = New System.Windows.Forms.Button()
        Me.Button399 = New System.Windows.Forms.Button()
        Me.Button364 = New System.Windows.Forms.Button()
        Me.Button365 = New System.Windows.Forms.Button()
        Me.Button366 = New System.Windows.Forms.Button()
        Me.Button367 = New System.Windows.Forms.Button()
        Me.Button368 = New System.Windows.Forms.Button()
        Me.Button369 = New System.Windows.Forms.Button()
        Me.Button370 = New System.Windows.Forms.Button()
        Me.Button371 = New System.Windows.Forms.Button()
        Me.Button372 = New System.Windows.Forms.Button()
        Me.Button373 = New System.Windows.Forms.Button()
        Me.Button374 = New System.Windows.Forms.Button()
        Me.Button375 = New System.Windows.Forms.Button()
        Me.Button376 = New System.Windows.Forms.Button()
        Me.Button377 = New System.Windows.Forms.Button()
        Me.Button378 = New System.Windows.Forms.Button()
        Me.Button379 = New System.Windows.Forms.Button()
        Me.Button380 = New System.Windows.Forms.Button()
        Me.Button381 = New System.Windows.Forms.Button()
        Me.Button346 = New System.Windows.Forms.Button()
        Me.Button347 = New System.Windows.Forms.Button()
        Me.Button348 = New System.Windows.Forms.Button()
        Me.Button349 = New System.Windows.Forms.Button()
        Me.Button350 = New System.Windows.Forms.Button()
        Me.Button351 = New System.Windows.Forms.Button()
        Me.Button352 = New System.Windows.Forms.Button()
        Me.Button353 = New System.Windows.Forms.Button()
        Me.Button354 = New System.Windows.Forms.Button()
        Me.Button355 = New System.Windows.Forms.Button()
        Me.Button356 = New System.Windows.Forms.Button()
        Me.Button357 = New System.Windows.Forms.Button()
        Me.Button358 = New System.Windows.Forms.Button()
        Me.Button359 = New System.Windows.Forms.Button()
        Me.Button360 = New System.Windows.Forms.Button()
        Me.Button361 = New System.Windows.Forms.Button()
        Me.Button362 = New System.Windows.Forms.Button()
        Me.Button363 = New System.Windows.Forms.Button()
        Me.Button345 = New System.Windows.Forms.Button()
        Me.Button344 = New System.Windows.Forms.Button()
        Me.Button336 = New System.Windows.Forms.Button()
        Me.Button337 = New System.Windows.Forms.Button()
        Me.Button338 = New System.Windows.Forms.Button()
        Me.Button339 = New System.Windows.Forms.Button()
        Me.Button340 = New System.Windows.Forms.Button()
        Me.Button341 = New System.Windows.Forms.Button()
        Me.Button342 = New System.Windows.Forms.Button()
        Me.Button343 = New System.Windows.Forms.Button()
        Me.Button335 = New System.Windows.Forms.Button()
        Me.Button327 = New System.Windows.Forms.Button()
        Me.Button328 = New System.Windows.Forms.Button()
        Me.Button329 = New System.Windows.Forms.Button()
        Me.Button330 = New System.Windows.Forms.Button()
        Me.Button331 = New System.Windows.Forms.Button()
        Me.Button332 = New System.Windows.Forms.Button()
        Me.Button333 = New System.Windows.Forms.Button()
        Me.Button334 = New System.Windows.Forms.Button()
        Me.Button319 = New System.Windows.Forms.Button()
        Me.Button320 = New System.Windows.Forms.Button()
        Me.Button321 = New System.Windows.Forms.Button()
        Me.Button322 = New System.Windows.Forms.Button()
        Me.Button323 = New System.Windows.Forms.Button()
        Me.Button324 = New System.Windows.Forms.Button()
        Me.Button325 = New System.Windows.Forms.Button()
        Me.Button326 = New System.Windows.Forms.Button()
        Me.Button318 = New System.Windows.Forms.Button()
        Me.Button317 = New System.Windows.Forms.Button()
        Me.Button316 = New System.Windows.Forms.Button()
        Me.Button315 = New System.Windows.Forms.Button()
        Me.Button314 = New System.Windows.Forms.Button()
        Me.Button313 = New System.Windows.Forms.Button()
        Me.Button312 = New System.Windows.Forms.Button()
        Me.Button311 = New System.Windows.Forms.Button()
        Me.Button310 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Button785 = New System.Windows.Forms.Button()
        Me.Button786 = New System.Windows.Forms.Button()
        Me.Button787 = New System.Windows.Forms.Button()
        Me.Button788 = New System.Windows.Forms.Button()
        Me.Button789 = New System.Windows.Forms.Button()
        Me.Button790 = New System.Windows.Forms.Button()
        Me.Button791 = New System.Windows.Forms.Button()
        Me.Button792 = New System.Windows.Forms.Button()
        Me.Button793 = New System.Windows.Forms.Button()
        Me.Button794 = New System.Windows.Forms.Button()
        Me.Button795 = New System.Windows.Forms.Button()
        Me.Button796 = New System.Windows.Forms.Button()
        Me.Button797 = New System.Windows.Forms.Button()
        Me.Button798 = New System.Windows.Forms.Button()
        Me.Button799 = New System.Windows.Forms.Button()
        Me.Button800 = New System.Windows.Forms.Button()
        Me.Button801 = New System.Windows.Forms.Button()
        Me.Button802 = New System.Windows.Forms.Button()
        Me.Button767 = New System.Windows.Forms.Button()
        Me.Button768 = New System.Windows.Forms.Button()
        Me.Button769 = New System.Windows.Forms.Button()
        Me.Button770 = New System.Windows.Forms.Button()
        Me.Button771 = New System.Windows.Forms.Button()
        Me.Button772 = New System.Windows.Forms.Button()
        Me.Button773 = New System.Windows.Forms.Button()
        Me.Button774 = New System.Windows.Forms.Button()
        Me.Button775 = New System.Windows.Forms.Button()
        Me.Button776 = New System.Windows.Forms.Button()
        Me.Button777 = New System.Windows.Forms.Button()
        Me.Button778 = New System.Windows.Forms.Button()
        Me.Button779 = New System.Windows.Forms.Button()
        Me.Button780 = New System.Windows.Forms.Button()
        Me.Button781 = New System.Windows.Forms.Button()
        Me.Button782 = New System.Windows.Forms.Button()
        Me.Button783 = New System.Windows.Forms.Button()
        Me.Button784 = New System.Windows.Forms.Button()
        Me.Button749 = New System.Windows.Forms.Button()
        Me.Button750 = New System.Windows.Forms.Button()
        Me.Button751 = New System.Windows.Forms.Button()
        Me.Button752 = New System.Windows.Forms.Button()
        Me.Button753 = New System.Windows.Forms.Button()
        Me.Button754 = New System.Windows.Forms.Button()
        Me.Button755 = New System.Windows.Forms.Button()
        Me.Button756 = New System.Windows.Forms.Button()
        Me.Button757 = New System.Windows.Forms.Button()
        Me.Button758 = New System.Windows.Forms.Button()
        Me.Button759 = New System.Windows.Forms.Button()
        Me.Button760 = New System.Windows.Forms.Button()
        Me.Button761 = New System.Windows.Forms.Button()
        Me.Button762 = New System.Windows.Forms.Button()
        Me.Button763 = New System.Windows.Forms.Button()
        Me.Button764 = New System.Windows.Forms.Button()
        Me.Button765 = New System.Windows.Forms.Button()
        Me.Button766 = New System.Windows.Forms.Button()
        Me.Button731 = New System.Windows.Forms.Button()
        Me.Button732 = New System.Windows.Forms.Button()
        Me.Button733 = New System.Windows.Forms.Button()
        Me.Button734 = New System.Windows.Forms.Button()
        Me.Button735 = New System.Windows.Forms.Button()
        Me.Button736 = New System.Windows.Forms.Button()
        Me.Button737 = New System.Windows.Forms.Button()
        Me.Button738 = New System.Windows.Forms.Button()
        Me.Button739 = New System.Windows.Forms.Button()
        Me.Button740 = New System.Windows.Forms.Button()
        Me.Button741 = New System.Windows.Forms.Button()
        Me.Button742 = New System.Windows.Forms.Button()
        Me.Button743 = New System.Windows.Forms.Button()
        Me.Button744 = New System.Windows.Forms.Button()
        Me.Button745 = New System.Windows.Forms.Button()
        Me.Button746 = New System.Windows.Forms.Button()
        Me.Button747 = New System.Windows.Forms.Button()
        Me.Button748 = New System.Windows.Forms.Button()
        Me.Button713 = New System.Windows.Forms.Button()
        Me.Button714 = New System.Windows.Forms.Button()
        Me.Button715 = New System.Windows.Forms.Button()
        Me.Button716 = New System.Windows.Forms.Button()
        Me.Button717 = New System.Windows.Forms.Button()
        Me.Button718 = New System.Windows.Forms.Button()
        Me.Button719 = New System.Windows.Forms.Button()
        Me.Button720 = New System.Windows.Forms.Button()
        Me.Button721 = New System.Windows.Forms.Button()
        Me.Button722 = New System.Windows.Forms.Button()
        Me.Button723 = New System.Windows.Forms.Button()
        Me.Button724 = New System.Windows.Forms.Button()
        Me.Button725 = New System.Windows.Forms.Button()
        Me.Button726 = New System.Windows.Forms.Button()
        Me.Button727 = New System.Windows.Forms.Button()
        Me.Button728 = New System.Windows.Forms.Button()
        Me.Button729 = New System.Windows.Forms.Button()
        Me.Button730 = New System.Windows.Forms.Button()
        Me.Button695 = New System.Windows.Forms.Button()
        Me.Button696 = New System.Windows.Forms.Button()
        Me.Button697 = New System.Windows.Forms.Button()
        Me.Button698 = New System.Windows.Forms.Button()
        Me.Button699 = New System.Windows.Forms.Button()
        Me.Button700 = New System.Windows.Forms.Button()
        Me.Button701 = New System.Windows.Forms.Button()
        Me.Button702 = New System.Windows.Forms.Button()
        Me.Button703 = New System.Windows.Forms.Button()
        Me.Button704 = New System.Windows.Forms.Button()
        Me.Button705 = New System.Windows.Forms.Button()
        Me.Button706 = New System.Windows.Forms.Button()
        Me.Button707 = New System.Windows.Forms.Button()
        Me.Button708 = New System.Windows.Forms.Button()
        Me.Button709 = New System.Windows.Forms.Button()
        Me.Button710 = New System.Windows.Forms.Button()
        Me.Button711 = New System.Windows.Forms.Button()
        Me.Button712 = New System.Windows.Forms.Button()
        Me.Button677 = New System.Windows.Forms.Button()
        Me.Button678 = New System.Windows.Forms.Button()
        Me.Button679 = New System.Windows.Forms.Button()
        Me.Button680 = New System.Windows.Forms.Button()
        Me.Button681 = New System.Windows.Forms.Button()
        Me.Button682 = New System.Windows.Forms.Button()
        Me.Button683 = New System.Windows.Forms.Button()
        Me.Button684 = New System.Windows.Forms.Button()
        Me.Button685 = New System.Windows.Forms.Button()
        Me.Button686 = New System.Windows.Forms.Button()
        Me.Button687 = New System.Windows.Forms.Button()
        Me.Button688 = New System.Windows.Forms.Button()
        Me.Button689 = New System.Windows.Forms.Button()
        Me.Button690 = New System.Windows.Forms.Button()
        Me.Button691 = New System.Windows.Forms.Button()
        Me.Button692 = New System.Windows.Forms.Button()
        Me.Button693 = New System.Windows.Forms.Button()
        Me.Button694 = New System.Windows.Forms.Button()
        Me.Button659 = New System.Windows.Forms.Button()
        Me.Button660 = New System.Windows.Forms.Button()
        Me.Button661 = New System.Windows.Forms.Button()
        Me.Button662 = New System.Windows.Forms.Button()
        Me.Button663 = New System.Windows.Forms.Button()
        Me.Button664 = New System.Windows.Forms.Button()
        Me.Button665 = New System.Windows.Forms.Button()
        Me.Button666 = New System.Windows.Forms.Button()
        Me.Button667 = New System.Windows.Forms.Button()
        Me.Button668 = New System.Windows.Forms.Button()
        Me.Button669 = New System.Windows.Forms.Button()
        Me.Button670 = New System.Windows.Forms.Button()
        Me.Button671 = New System.Windows.Forms.Button()
        Me.Button672 = New System.Windows.Forms.Button()
        Me.Button673 = New System.Windows.Forms.Button()
        Me.Button674 = New System.Windows.Forms.Button()
        Me.Button675 = New System.Windows.Forms.Button()
        Me.Button676 = New System.Windows.Forms.Button()
        Me.Button653 = New System.Windows.Forms.Button()
        Me.Button654 = New System.Windows.Forms.Button()
        Me.Button655 = New System.Windows.Forms.Button()
        Me.Button656 = New System.Windows.Forms.Button()
        Me.Button657 = New System.Windows.Forms.Button()
        Me.Button658 = New System.Windows.Forms.Button()
        Me.Button647 = New System.Windows.Forms.Button()
        Me.Button648 = New System.Windows.Forms.Button()
        Me.Button649 = New System.Windows.Forms.Button()
        Me.Button650 = New System.Windows.Forms.Button()
        Me.Button651 = New System.Windows.Forms.Button()
        Me.Button652 = New System.Windows.Forms.Button()
        Me.Button646 = New System.Windows.Forms.Button()
        Me.Button645 = New System.Windows.Forms.Button()
        Me.Button644 = New System.Windows.Forms.Button()
        Me.Button643 = New System.Windows.Forms.Button()
        Me.Button642 = New System.Windows.Forms.Button()
        Me.Button641 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(168, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Выбрать"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Выбрать"
        '
        'Button32
        '
        Me.Button32.Image = CType(resources.GetObject("Button32.Image"), System.Drawing.Image)
        Me.Button32.Location = New System.Drawing.Point(48, 88)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(32, 32)
        Me.Button32.TabIndex = 73
        '
        'Button30
        '
        Me.Button30.Image = CType(resources.GetObject("Button30.Image"), System.Drawing.Image)
        Me.Button30.Location = New System.Drawing.Point(8, 88)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(32, 32)
        Me.Button30.TabIndex = 71
        '
        'Button29
        '
        Me.Button29.Image = CType(resources.GetObject("Button29.Image"), System.Drawing.Image)
        Me.Button29.Location = New System.Drawing.Point(8, 48)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(32, 32)
        Me.Button29.TabIndex = 70
        '
        'Button28
        '
        Me.Button28.Image = CType(resources.GetObject("Button28.Image"), System.Drawing.Image)
        Me.Button28.Location = New System.Drawing.Point(248, 88)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(32, 32)
        Me.Button28.TabIndex = 69
        '
        'Button18
        '
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(168, 48)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(32, 32)
        Me.Button18.TabIndex = 59
        '
        'Button17
        '
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(248, 48)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(32, 32)
        Me.Button17.TabIndex = 58
        '
        'Button14
        '
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(128, 8)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(32, 32)
        Me.Button14.TabIndex = 55
        '
        'Button11
        '
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(88, 88)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(32, 32)
        Me.Button11.TabIndex = 52
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(48, 48)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(32, 32)
        Me.Button7.TabIndex = 48
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(88, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(32, 32)
        Me.Button6.TabIndex = 47
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(128, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(32, 32)
        Me.Button5.TabIndex = 46
        '
        'btnFile
        '
        Me.btnFile.Image = CType(resources.GetObject("btnFile.Image"), System.Drawing.Image)
        Me.btnFile.Location = New System.Drawing.Point(80, 8)
        Me.btnFile.Name = "btnFile"
        Me.btnFile.Size = New System.Drawing.Size(32, 32)
        Me.btnFile.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.btnFile, "Открыть файл")
        '
        'btnSelect
        '
        Me.btnSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btnSelect.Image = CType(resources.GetObject("btnSelect.Image"), System.Drawing.Image)
        Me.btnSelect.Location = New System.Drawing.Point(120, 8)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(32, 32)
        Me.btnSelect.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.btnSelect, "Выбрать значок")
        '
        'btn2
        '
        Me.btn2.Image = CType(resources.GetObject("btn2.Image"), System.Drawing.Image)
        Me.btn2.Location = New System.Drawing.Point(208, 48)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(32, 32)
        Me.btn2.TabIndex = 39
        '
        'ofd1
        '
        '
        'Button34
        '
        Me.Button34.Image = CType(resources.GetObject("Button34.Image"), System.Drawing.Image)
        Me.Button34.Location = New System.Drawing.Point(648, 48)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(32, 32)
        Me.Button34.TabIndex = 77
        '
        'Button35
        '
        Me.Button35.Image = CType(resources.GetObject("Button35.Image"), System.Drawing.Image)
        Me.Button35.Location = New System.Drawing.Point(488, 248)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(32, 32)
        Me.Button35.TabIndex = 78
        '
        'Button39
        '
        Me.Button39.Image = CType(resources.GetObject("Button39.Image"), System.Drawing.Image)
        Me.Button39.Location = New System.Drawing.Point(608, 48)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(32, 32)
        Me.Button39.TabIndex = 82
        '
        'Button41
        '
        Me.Button41.Image = CType(resources.GetObject("Button41.Image"), System.Drawing.Image)
        Me.Button41.Location = New System.Drawing.Point(368, 48)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(32, 32)
        Me.Button41.TabIndex = 84
        '
        'Button42
        '
        Me.Button42.Image = CType(resources.GetObject("Button42.Image"), System.Drawing.Image)
        Me.Button42.Location = New System.Drawing.Point(328, 48)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(32, 32)
        Me.Button42.TabIndex = 85
        '
        'Button43
        '
        Me.Button43.Image = CType(resources.GetObject("Button43.Image"), System.Drawing.Image)
        Me.Button43.Location = New System.Drawing.Point(288, 48)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(32, 32)
        Me.Button43.TabIndex = 86
        '
        'Button36
        '
        Me.Button36.Image = CType(resources.GetObject("Button36.Image"), System.Drawing.Image)
        Me.Button36.Location = New System.Drawing.Point(8, 248)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(32, 32)
        Me.Button36.TabIndex = 88
        '
        'Button45
        '
        Me.Button45.Image = CType(resources.GetObject("Button45.Image"), System.Drawing.Image)
        Me.Button45.Location = New System.Drawing.Point(8, 208)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(32, 32)
        Me.Button45.TabIndex = 89
        '
        'Button46
        '
        Me.Button46.Image = CType(resources.GetObject("Button46.Image"), System.Drawing.Image)
        Me.Button46.Location = New System.Drawing.Point(568, 88)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(32, 32)
        Me.Button46.TabIndex = 90
        '
        'Button47
        '
        Me.Button47.Image = CType(resources.GetObject("Button47.Image"), System.Drawing.Image)
        Me.Button47.Location = New System.Drawing.Point(528, 88)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(32, 32)
        Me.Button47.TabIndex = 91
        '
        'Button48
        '
        Me.Button48.Image = CType(resources.GetObject("Button48.Image"), System.Drawing.Image)
        Me.Button48.Location = New System.Drawing.Point(488, 88)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(32, 32)
        Me.Button48.TabIndex = 92
        '
        'Button49
        '
        Me.Button49.Image = CType(resources.GetObject("Button49.Image"), System.Drawing.Image)
        Me.Button49.Location = New System.Drawing.Point(448, 88)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(32, 32)
        Me.Button49.TabIndex = 93
        '
        'Button50
        '
        Me.Button50.Image = CType(resources.GetObject("Button50.Image"), System.Drawing.Image)
        Me.Button50.Location = New System.Drawing.Point(408, 88)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(32, 32)
        Me.Button50.TabIndex = 94
        '
        'Button51
        '
        Me.Button51.Image = CType(resources.GetObject("Button51.Image"), System.Drawing.Image)
        Me.Button51.Location = New System.Drawing.Point(368, 88)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(32, 32)
        Me.Button51.TabIndex = 95
        '
        'Button52
        '
        Me.Button52.Image = CType(resources.GetObject("Button52.Image"), System.Drawing.Image)
        Me.Button52.Location = New System.Drawing.Point(328, 88)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(32, 32)
        Me.Button52.TabIndex = 96
        '
        'Button53
        '
        Me.Button53.Image = CType(resources.GetObject("Button53.Image"), System.Drawing.Image)
        Me.Button53.Location = New System.Drawing.Point(288, 88)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(32, 32)
        Me.Button53.TabIndex = 97
        '
        'Button54
        '
        Me.Button54.Image = CType(resources.GetObject("Button54.Image"), System.Drawing.Image)
        Me.Button54.Location = New System.Drawing.Point(568, 48)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(32, 32)
        Me.Button54.TabIndex = 98
        '
        'Button56
        '
        Me.Button56.Image = CType(resources.GetObject("Button56.Image"), System.Drawing.Image)
        Me.Button56.Location = New System.Drawing.Point(488, 48)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(32, 32)
        Me.Button56.TabIndex = 100
        '
        'Button57
        '
        Me.Button57.Image = CType(resources.GetObject("Button57.Image"), System.Drawing.Image)
        Me.Button57.Location = New System.Drawing.Point(448, 48)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(32, 32)
        Me.Button57.TabIndex = 101
        '
        'Button58
        '
        Me.Button58.Image = CType(resources.GetObject("Button58.Image"), System.Drawing.Image)
        Me.Button58.Location = New System.Drawing.Point(408, 48)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(32, 32)
        Me.Button58.TabIndex = 102
        '
        'Button59
        '
        Me.Button59.Image = CType(resources.GetObject("Button59.Image"), System.Drawing.Image)
        Me.Button59.Location = New System.Drawing.Point(528, 208)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(32, 32)
        Me.Button59.TabIndex = 103
        '
        'Button60
        '
        Me.Button60.Image = CType(resources.GetObject("Button60.Image"), System.Drawing.Image)
        Me.Button60.Location = New System.Drawing.Point(408, 248)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(32, 32)
        Me.Button60.TabIndex = 104
        '
        'Button61
        '
        Me.Button61.Image = CType(resources.GetObject("Button61.Image"), System.Drawing.Image)
        Me.Button61.Location = New System.Drawing.Point(688, 88)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(32, 32)
        Me.Button61.TabIndex = 105
        '
        'Button62
        '
        Me.Button62.Image = CType(resources.GetObject("Button62.Image"), System.Drawing.Image)
        Me.Button62.Location = New System.Drawing.Point(448, 128)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(32, 32)
        Me.Button62.TabIndex = 106
        '
        'Button63
        '
        Me.Button63.Image = CType(resources.GetObject("Button63.Image"), System.Drawing.Image)
        Me.Button63.Location = New System.Drawing.Point(408, 128)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(32, 32)
        Me.Button63.TabIndex = 107
        '
        'Button64
        '
        Me.Button64.Image = CType(resources.GetObject("Button64.Image"), System.Drawing.Image)
        Me.Button64.Location = New System.Drawing.Point(368, 128)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(32, 32)
        Me.Button64.TabIndex = 108
        '
        'Button65
        '
        Me.Button65.Image = CType(resources.GetObject("Button65.Image"), System.Drawing.Image)
        Me.Button65.Location = New System.Drawing.Point(288, 168)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(32, 32)
        Me.Button65.TabIndex = 109
        '
        'Button66
        '
        Me.Button66.Image = CType(resources.GetObject("Button66.Image"), System.Drawing.Image)
        Me.Button66.Location = New System.Drawing.Point(248, 168)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(32, 32)
        Me.Button66.TabIndex = 110
        '
        'Button67
        '
        Me.Button67.Image = CType(resources.GetObject("Button67.Image"), System.Drawing.Image)
        Me.Button67.Location = New System.Drawing.Point(248, 128)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(32, 32)
        Me.Button67.TabIndex = 111
        '
        'Button68
        '
        Me.Button68.Image = CType(resources.GetObject("Button68.Image"), System.Drawing.Image)
        Me.Button68.Location = New System.Drawing.Point(168, 88)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(32, 32)
        Me.Button68.TabIndex = 112
        '
        'Button69
        '
        Me.Button69.Image = CType(resources.GetObject("Button69.Image"), System.Drawing.Image)
        Me.Button69.Location = New System.Drawing.Point(128, 88)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(32, 32)
        Me.Button69.TabIndex = 113
        '
        'Button70
        '
        Me.Button70.Image = CType(resources.GetObject("Button70.Image"), System.Drawing.Image)
        Me.Button70.Location = New System.Drawing.Point(48, 168)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(32, 32)
        Me.Button70.TabIndex = 114
        '
        'Button71
        '
        Me.Button71.Image = CType(resources.GetObject("Button71.Image"), System.Drawing.Image)
        Me.Button71.Location = New System.Drawing.Point(488, 128)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(32, 32)
        Me.Button71.TabIndex = 115
        '
        'Button72
        '
        Me.Button72.Image = CType(resources.GetObject("Button72.Image"), System.Drawing.Image)
        Me.Button72.Location = New System.Drawing.Point(528, 128)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(32, 32)
        Me.Button72.TabIndex = 116
        '
        'Button73
        '
        Me.Button73.Image = CType(resources.GetObject("Button73.Image"), System.Drawing.Image)
        Me.Button73.Location = New System.Drawing.Point(568, 128)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(32, 32)
        Me.Button73.TabIndex = 117
        '
        'Button74
        '
        Me.Button74.Image = CType(resources.GetObject("Button74.Image"), System.Drawing.Image)
        Me.Button74.Location = New System.Drawing.Point(608, 128)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(32, 32)
        Me.Button74.TabIndex = 118
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class
