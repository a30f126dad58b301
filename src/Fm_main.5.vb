Partial Public Class Fm_main
    Inherits Form

    ''' <summary>
    ''' No return type is declared, so this returns Object holding a CheckBox array of slots 0 to
    ''' 270, and callers must cast it. A slot's position is its only link to its box. Inserting or
    ''' reordering entries shifts every later index for any code that reads or stores states by
    ''' position.
    ''' </summary>
    Private Function F_3xchk_a()
        ' Each call builds a new array holding whatever the fields reference at that moment. A
        ' field that is still Nothing is stored as Nothing.
        Dim arr_chk(270) As CheckBox '==271
        '1&2 d Or Zhh
        arr_chk(0) = Chk_dan1_0
        ' Slots 0 to 9 hold Chk_dan1_ with a suffix equal to the slot. The first five blocks of
        ' ten, 0 to 49, all follow one rule: a suffix n lands at the block's base plus n.
        arr_chk(1) = Chk_dan1_1
        arr_chk(2) = Chk_dan1_2
        arr_chk(3) = Chk_dan1_3
        arr_chk(4) = Chk_dan1_4
        arr_chk(5) = Chk_dan1_5
        arr_chk(6) = Chk_dan1_6
        arr_chk(7) = Chk_dan1_7
        arr_chk(8) = Chk_dan1_8
        arr_chk(9) = Chk_dan1_9

        ' Chk_dan2_ boxes use base 10, so Chk_dan2_6 sits at 10 + 6 = 16.
        arr_chk(10) = Chk_dan2_0
        arr_chk(11) = Chk_dan2_1
        arr_chk(12) = Chk_dan2_2
        arr_chk(13) = Chk_dan2_3
        arr_chk(14) = Chk_dan2_4
        arr_chk(15) = Chk_dan2_5
        arr_chk(16) = Chk_dan2_6
        arr_chk(17) = Chk_dan2_7
        arr_chk(18) = Chk_dan2_8
        arr_chk(19) = Chk_dan2_9

        ' The C_dwdan_ boxes fill three blocks: b at base 20, s at base 30 and g at base 40. For
        ' example, C_dwdan_s_7 is at 30 + 7 = 37 and C_dwdan_g_0 is at 40.
        arr_chk(20) = C_dwdan_b_0
        arr_chk(21) = C_dwdan_b_1
        arr_chk(22) = C_dwdan_b_2
        arr_chk(23) = C_dwdan_b_3
        arr_chk(24) = C_dwdan_b_4
        arr_chk(25) = C_dwdan_b_5
        arr_chk(26) = C_dwdan_b_6
        arr_chk(27) = C_dwdan_b_7
        arr_chk(28) = C_dwdan_b_8
        arr_chk(29) = C_dwdan_b_9

        arr_chk(30) = C_dwdan_s_0
        arr_chk(31) = C_dwdan_s_1
        arr_chk(32) = C_dwdan_s_2
        arr_chk(33) = C_dwdan_s_3
        arr_chk(34) = C_dwdan_s_4
        arr_chk(35) = C_dwdan_s_5
        arr_chk(36) = C_dwdan_s_6
        arr_chk(37) = C_dwdan_s_7
        arr_chk(38) = C_dwdan_s_8
        arr_chk(39) = C_dwdan_s_9

        arr_chk(40) = C_dwdan_g_0
        arr_chk(41) = C_dwdan_g_1
        arr_chk(42) = C_dwdan_g_2
        arr_chk(43) = C_dwdan_g_3
        arr_chk(44) = C_dwdan_g_4
        arr_chk(45) = C_dwdan_g_5
        arr_chk(46) = C_dwdan_g_6
        arr_chk(47) = C_dwdan_g_7
        arr_chk(48) = C_dwdan_g_8
        arr_chk(49) = C_dwdan_g_9

        ' Five groups of four, each with suffix 0 to 3: ji at 50, zi at 54, da at 58, chang at 62
        ' and sun at 66.
        arr_chk(50) = Chk_nums_sel_ji0
        arr_chk(51) = Chk_nums_sel_ji1
        arr_chk(52) = Chk_nums_sel_ji2
        arr_chk(53) = Chk_nums_sel_ji3
        arr_chk(54) = Chk_nums_sel_zi0
        arr_chk(55) = Chk_nums_sel_zi1
        arr_chk(56) = Chk_nums_sel_zi2
        arr_chk(57) = Chk_nums_sel_zi3
        arr_chk(58) = Chk_nums_sel_da0
        arr_chk(59) = Chk_nums_sel_da1
        arr_chk(60) = Chk_nums_sel_da2
        arr_chk(61) = Chk_nums_sel_da3
        arr_chk(62) = Chk_nums_sel_chang0
        arr_chk(63) = Chk_nums_sel_chang1
        arr_chk(64) = Chk_nums_sel_chang2
        arr_chk(65) = Chk_nums_sel_chang3
        arr_chk(66) = Chk_nums_sel_sun0
        arr_chk(67) = Chk_nums_sel_sun1
        arr_chk(68) = Chk_nums_sel_sun2
        arr_chk(69) = Chk_nums_sel_sun3
        '70-73
        arr_chk(70) = CheckBox556
        ' The four boxes at 70 to 73 are listed as 556, 557, 555 and 554, so the number in a name
        ' does not give its slot here either.
        arr_chk(71) = CheckBox557
        arr_chk(72) = CheckBox555
        arr_chk(73) = CheckBox554

        '74 reset c 
        arr_chk(74) = TP_cg_jr_qj
        ' The TP_cg_jr_ block runs from 74 to 81 as two rows of four. Each row opens with its
        ' q-named box, qj at 74 and qr at 78, followed by three pattern boxes.
        arr_chk(75) = TP_cg_jr_jjr
        arr_chk(76) = TP_cg_jr_jrr
        arr_chk(77) = TP_cg_jr_jrj

        arr_chk(78) = TP_cg_jr_qr
        arr_chk(79) = TP_cg_jr_rjj
        arr_chk(80) = TP_cg_jr_rrj
        arr_chk(81) = TP_cg_jr_rjr

        '82 reset c ddx
        arr_chk(82) = TP_cg_dx_qd
        ' The dx block keeps the jr block's shape eight slots later: qd at 82 opens the first row
        ' and qx at 86 opens the second.
        arr_chk(83) = TP_cg_dx_ddx
        arr_chk(84) = TP_cg_dx_dxx
        arr_chk(85) = TP_cg_dx_dxd

        arr_chk(86) = TP_cg_dx_qx
        arr_chk(87) = TP_cg_dx_xdd
        arr_chk(88) = TP_cg_dx_xxd
        arr_chk(89) = TP_cg_dx_xdx

        '90 reset zh
        arr_chk(90)  = TP_cg_zh_qz
        ' The zh block is the third of these eight-slot blocks, with qz at 90 and qh at 94. The
        ' three blocks fill 74 to 97 with 24 slots and no gaps.
        arr_chk(91)  = TP_cg_zh_zzh
        arr_chk(92)  = TP_cg_zh_zhh
        arr_chk(93)  = TP_cg_zh_zhz

        arr_chk(94)  = TP_cg_zh_qh
        arr_chk(95)  = TP_cg_zh_hzz
        arr_chk(96)  = TP_cg_zh_hhz
        arr_chk(97)  = TP_cg_zh_hzh

        '98 go_012
        arr_chk(98)  = TP_k012_0_000
        ' The TP_k012_ boxes fill three rows of nine, keyed by the middle digit of the name: 0
        ' starts at 98, 1 at 107 and 2 at 116. Within a row the suffixes are not in numeric order.
        ' For example, TP_k012_0_012 is at 101 but TP_k012_0_010 is at 102, so a slot cannot be
        ' worked out from the suffix.
        arr_chk(99)  = TP_k012_0_001
        arr_chk(100) = TP_k012_0_011
        arr_chk(101) = TP_k012_0_012
        arr_chk(102) = TP_k012_0_010
        arr_chk(103) = TP_k012_0_002
        arr_chk(104) = TP_k012_0_022
        arr_chk(105) = TP_k012_0_021
        arr_chk(106) = TP_k012_0_020

        arr_chk(107) = TP_k012_1_111
        arr_chk(108) = TP_k012_1_110
        arr_chk(109) = TP_k012_1_100
        arr_chk(110) = TP_k012_1_102
        arr_chk(111) = TP_k012_1_101
        arr_chk(112) = TP_k012_1_112
        arr_chk(113) = TP_k012_1_122
        arr_chk(114) = TP_k012_1_120
        arr_chk(115) = TP_k012_1_121

        arr_chk(116) = TP_k012_2_222
        arr_chk(117) = TP_k012_2_220
        arr_chk(118) = TP_k012_2_211
        arr_chk(119) = TP_k012_2_201
        arr_chk(120) = TP_k012_2_212
        arr_chk(121) = TP_k012_2_200
        arr_chk(122) = TP_k012_2_221
        arr_chk(123) = TP_k012_2_210
        arr_chk(124) = TP_k012_2_202

        '125 dxz reset
        arr_chk(125) = tp_ddd
        ' The tp_ block uses d, z and x as 0, 1 and 2 in the name's three letters, and sits at 125
        ' + 9a + 3b + c. For example, tp_zxd is 125 + 9 + 6 + 0 = 140, and tp_xxx closes the block
        ' at 151.
        arr_chk(126) = tp_ddz
        arr_chk(127) = tp_ddx
        arr_chk(128) = tp_dzd
        arr_chk(129) = tp_dzz
        arr_chk(130) = tp_dzx
        arr_chk(131) = tp_dxd
        arr_chk(132) = tp_dxz
        arr_chk(133) = tp_dxx

        arr_chk(134) = tp_zdd
        arr_chk(135) = tp_zdz
        arr_chk(136) = tp_zdx
        arr_chk(137) = tp_zzd
        arr_chk(138) = tp_zzz
        arr_chk(139) = tp_zzx
        arr_chk(140) = tp_zxd
        arr_chk(141) = tp_zxz
        arr_chk(142) = tp_zxx

        arr_chk(143) = tp_xdd
        arr_chk(144) = tp_xdz
        arr_chk(145) = tp_xdx
        arr_chk(146) = tp_xzd
        arr_chk(147) = tp_xzz
        arr_chk(148) = tp_xzx
        arr_chk(149) = tp_xxd
        arr_chk(150) = tp_xxz
        arr_chk(151) = tp_xxx

        '152
        arr_chk(152) = Chk_bz

        ' Chk_bz stands alone at 152. The seven boxes from Chk_zx3 to Chk_abc then fill 153 to
        ' 159.
        arr_chk(153) = Chk_zx3
        arr_chk(154) = Chk_zx6
        arr_chk(155) = Chk_aaa
        arr_chk(156) = Chk_aab
        arr_chk(157) = Chk_aba
        arr_chk(158) = Chk_abb
        arr_chk(159) = Chk_abc

        ' The six chk_lk_ boxes take 160 to 165, starting with chk_lk_no.
        arr_chk(160) = chk_lk_no
        arr_chk(161) = chk_lk_sx3
        arr_chk(162) = chk_lk_z32
        arr_chk(163) = chk_lk_bs2
        arr_chk(164) = chk_lk_sg2
        arr_chk(165) = chk_lk_bg2

        ' Eleven boxes fill 166 to 176. The five Chk_?q boxes, from Chk_aq to Chk_eq, are the last
        ' five of them, at 172 to 176.
        arr_chk(166) = Chk_up
        arr_chk(167) = chk_down
        arr_chk(168) = chk_ao
        arr_chk(169) = chk_tu
        arr_chk(170) = chk_pin
        arr_chk(171) = chk_pian
        arr_chk(172) = Chk_aq
        arr_chk(173) = Chk_bq
        arr_chk(174) = Chk_cq
        arr_chk(175) = Chk_dq
        arr_chk(176) = Chk_eq

        ' Chk_noge, chk_2ge and Chk_3ge take 177 to 179, which leaves 180 free for the TP_ block
        ' that follows.
        arr_chk(177) = Chk_noge
        arr_chk(178) = chk_2ge
        arr_chk(179) = Chk_3ge

        'reset tp 180
        arr_chk(180) = TP_ccc
        ' This block uses the same 27-slot layout from 180, with c, w, h as 0, 1, 2. For example,
        ' TP_whc is 180 + 9 + 6 + 0 = 195.
        arr_chk(181) = TP_ccw
        arr_chk(182) = TP_cch
        arr_chk(183) = TP_cwc
        arr_chk(184) = TP_cww
        arr_chk(185) = TP_cwh
        arr_chk(186) = TP_chc
        arr_chk(187) = TP_chw
        arr_chk(188) = TP_chh

        arr_chk(189) = TP_wcc
        arr_chk(190) = TP_wcw
        arr_chk(191) = TP_wch
        arr_chk(192) = TP_wwc
        arr_chk(193) = TP_www
        arr_chk(194) = TP_wwh
        arr_chk(195) = TP_whc
        arr_chk(196) = TP_whw
        arr_chk(197) = TP_whh

        arr_chk(198) = TP_hcc
        arr_chk(199) = TP_hcw
        arr_chk(200) = TP_hch
        arr_chk(201) = TP_hwc
        arr_chk(202) = TP_hww
        arr_chk(203) = TP_hwh
        arr_chk(204) = TP_hhc
        arr_chk(205) = TP_hhw
        arr_chk(206) = TP_hhh

        '207
        arr_chk(207) = chk_lll
        ' This block uses the same layout from 207, with l, g, c as 0, 1, 2. For example, chk_gcl
        ' is 207 + 9 + 6 + 0 = 222.
        arr_chk(208) = chk_llg
        arr_chk(209) = chk_llc
        arr_chk(210) = chk_lgl
        arr_chk(211) = chk_lgg
        arr_chk(212) = chk_lgc
        arr_chk(213) = chk_lcl
        arr_chk(214) = chk_lcg
        arr_chk(215) = chk_lcc

        arr_chk(216) = chk_gll
        arr_chk(217) = chk_glg
        arr_chk(218) = Chk_glc
        arr_chk(219) = chk_ggl
        arr_chk(220) = chk_ggg
        arr_chk(221) = chk_ggc
        arr_chk(222) = chk_gcl
        arr_chk(223) = chk_gcg
        arr_chk(224) = chk_gcc

        arr_chk(225) = chk_cll
        arr_chk(226) = chk_clg
        arr_chk(227) = chk_clc
        arr_chk(228) = chk_cgl
        arr_chk(229) = chk_cgg
        arr_chk(230) = chk_cgc
        arr_chk(231) = chk_ccl
        arr_chk(232) = chk_ccg
        arr_chk(233) = chk_ccc

        '234 *3
        arr_chk(234) = Chk_fff
        ' This block uses the same layout from 234, with f, g, z as 0, 1, 2, and runs to 260
        ' across the 'checkbox comment. Chk_gegege fills 247, the slot the pattern gives for g, g,
        ' g, so a search by name pattern would miss it.
        arr_chk(235) = Chk_ffg
        arr_chk(236) = Chk_ffz
        arr_chk(237) = Chk_fgf
        arr_chk(238) = Chk_fgg
        arr_chk(239) = Chk_fgz
        arr_chk(240) = Chk_fzf
        arr_chk(241) = Chk_fzg
        arr_chk(242) = Chk_fzz

        arr_chk(243) = Chk_gff
        arr_chk(244) = Chk_gfg
        arr_chk(245) = Chk_gfz
        arr_chk(246) = Chk_ggf
        arr_chk(247) = Chk_gegege
        arr_chk(248) = Chk_ggz
        arr_chk(249) = Chk_gzf
        arr_chk(250) = Chk_gzg
        arr_chk(251) = Chk_gzz

        'checkbox
        arr_chk(252) = Chk_zff
        ' The z row of the 234 block starts at 234 + 18 = 252, with slot 252 + 3b + c. For
        ' example, Chk_zgf is 252 + 3 + 0 = 255.
        arr_chk(253) = Chk_zfg
        arr_chk(254) = Chk_zfz
        arr_chk(255) = Chk_zgf
        arr_chk(256) = Chk_zgg
        arr_chk(257) = Chk_zgz
        arr_chk(258) = Chk_zzf
        arr_chk(259) = Chk_zzg
        arr_chk(260) = Chk_zzz

        'extra
        arr_chk(261) = CheckBox1
        ' The last ten slots, 261 to 270, fill the array to its upper bound. Adding a box here
        ' needs the Dim bound raised as well, or the assignment throws IndexOutOfRangeException.
        arr_chk(262) = CheckBox634
        ' The numbers in these names are out of order as well: CheckBox704 is at 266, ahead of
        ' CheckBox703 at 267.
        arr_chk(263) = CheckBox635
        arr_chk(264) = CheckBox639
        arr_chk(265) = CheckBox640
        arr_chk(266) = CheckBox704
        arr_chk(267) = CheckBox703
        arr_chk(268) = CheckBox641
        arr_chk(269) = CheckBox638
        arr_chk(270) = CheckBox637

        ' Assigning to the function name sets the return value. The caller receives the array
        ' reference wrapped as Object, and it points to the same live CheckBox controls the form
        ' holds.
        F_3xchk_a = arr_chk
    End Function

    ''' <summary>
    ''' Returns Object holding a CheckBox array of slots 0 to 302. As in F_3xchk_a, a box is tied to
    ''' its slot only by its place in this list.
    ''' </summary>
    Private Function F_3xchk_b()
        '3
        Dim arr_chk(302) As CheckBox '==276+27
        '1&2 d Or Zhh
        arr_chk(0) = C_he1_0
        ' The bound of 302 gives 303 slots, matching the 276 + 27 in the note on the Dim line.
        ' Slots 0 to 9 hold the C_he1_ boxes, each with a suffix equal to its slot.
        arr_chk(1) = C_he1_1
        arr_chk(2) = C_he1_2
        arr_chk(3) = C_he1_3
        arr_chk(4) = C_he1_4
        arr_chk(5) = C_he1_5
        arr_chk(6) = C_he1_6
        arr_chk(7) = C_he1_7
        arr_chk(8) = C_he1_8
        arr_chk(9) = C_he1_9

        ' The generic CheckBox numbers do not follow slot order, so a box's number says nothing
        ' about where it sits.
        arr_chk(10) = CheckBox510
        arr_chk(11) = CheckBox524
        arr_chk(12) = CheckBox504
        arr_chk(13) = CheckBox546
        arr_chk(14) = CheckBox550
        arr_chk(15) = CheckBox530
        arr_chk(16) = CheckBox536
        arr_chk(17) = CheckBox541
        arr_chk(18) = CheckBox552
        arr_chk(19) = CheckBox553

        ' Slots 10 to 39 are three blocks of ten generic boxes, one row after another. Their order
        ' comes only from this list.
        arr_chk(20) = CheckBox511
        arr_chk(21) = CheckBox508
        arr_chk(22) = CheckBox513
        arr_chk(23) = CheckBox502
        arr_chk(24) = CheckBox501
        arr_chk(25) = CheckBox507
        arr_chk(26) = CheckBox506
        arr_chk(27) = CheckBox505
        arr_chk(28) = CheckBox500
        arr_chk(29) = CheckBox499

        arr_chk(30) = CheckBox522
        arr_chk(31) = CheckBox521
        arr_chk(32) = CheckBox523
        arr_chk(33) = CheckBox517
        arr_chk(34) = CheckBox516
        arr_chk(35) = CheckBox520
        arr_chk(36) = CheckBox519
        arr_chk(37) = CheckBox518
        arr_chk(38) = CheckBox515
        arr_chk(39) = CheckBox514

        'kuadu
        arr_chk(40) = CheckBox131
        ' The ten boxes under the kuadu note fill 40 to 49. This ends the run of ten-slot blocks
        ' just before TP_khe_he0 at 50.
        arr_chk(41) = CheckBox130
        arr_chk(42) = CheckBox132
        arr_chk(43) = CheckBox126
        arr_chk(44) = CheckBox125
        arr_chk(45) = CheckBox129
        arr_chk(46) = CheckBox128
        arr_chk(47) = CheckBox127
        arr_chk(48) = CheckBox124
        arr_chk(49) = CheckBox123

        '50 reset khe
        arr_chk(50) = TP_khe_he0
        ' 28 boxes with suffix 0 to 27, each at 50 + suffix; TP_khe_he27 is 77.
        arr_chk(51) = TP_khe_he1
        arr_chk(52) = TP_khe_he2
        arr_chk(53) = TP_khe_he3
        arr_chk(54) = TP_khe_he4
        arr_chk(55) = TP_khe_he5
        arr_chk(56) = TP_khe_he6
        arr_chk(57) = TP_khe_he7
        arr_chk(58) = TP_khe_he8
        arr_chk(59) = TP_khe_he9

        arr_chk(60) = TP_khe_he10
        arr_chk(61) = TP_khe_he11
        arr_chk(62) = TP_khe_he12
        arr_chk(63) = TP_khe_he13
        arr_chk(64) = TP_khe_he14
        arr_chk(65) = TP_khe_he15
        arr_chk(66) = TP_khe_he16
        arr_chk(67) = TP_khe_he17
        arr_chk(68) = TP_khe_he18
        arr_chk(69) = TP_khe_he19

        arr_chk(70) = TP_khe_he20
        arr_chk(71) = TP_khe_he21
        arr_chk(72) = TP_khe_he22
        arr_chk(73) = TP_khe_he23
        arr_chk(74) = TP_khe_he24
        arr_chk(75) = TP_khe_he25
        arr_chk(76) = TP_khe_he26
        arr_chk(77) = TP_khe_he27

        arr_chk(78) = CheckBox172
        ' Slots 78 to 137 are six blocks of ten generic boxes. They sit between the last TP_khe
        ' box at 77 and the first TP_dwzx box at 138.
        arr_chk(79) = CheckBox176
        arr_chk(80) = CheckBox161
        arr_chk(81) = CheckBox189
        arr_chk(82) = CheckBox193
        arr_chk(83) = CheckBox177
        arr_chk(84) = CheckBox181
        arr_chk(85) = CheckBox185
        arr_chk(86) = CheckBox197
        arr_chk(87) = CheckBox201

        arr_chk(88) = CheckBox210
        arr_chk(89) = CheckBox211
        arr_chk(90) = CheckBox208
        arr_chk(91) = CheckBox219
        arr_chk(92) = CheckBox220
        arr_chk(93) = CheckBox214
        arr_chk(94) = CheckBox215
        arr_chk(95) = CheckBox216
        arr_chk(96) = CheckBox223
        arr_chk(97) = CheckBox224

        arr_chk(98) = CheckBox222
        arr_chk(99) = CheckBox228
        arr_chk(100) = CheckBox212
        arr_chk(101) = CheckBox227
        arr_chk(102) = CheckBox225
        arr_chk(103) = CheckBox229
        arr_chk(104) = CheckBox235
        arr_chk(105) = CheckBox234
        arr_chk(106) = CheckBox231
        arr_chk(107) = CheckBox233

        arr_chk(108) = CheckBox213
        arr_chk(109) = CheckBox218
        arr_chk(110) = CheckBox209
        arr_chk(111) = CheckBox237
        arr_chk(112) = CheckBox236
        arr_chk(113) = CheckBox217
        arr_chk(114) = CheckBox221
        arr_chk(115) = CheckBox226
        arr_chk(116) = CheckBox232
        arr_chk(117) = CheckBox230

        arr_chk(118) = CheckBox137
        arr_chk(119) = CheckBox153
        arr_chk(120) = CheckBox154
        arr_chk(121) = CheckBox140
        arr_chk(122) = CheckBox138
        arr_chk(123) = CheckBox139
        arr_chk(124) = CheckBox141
        arr_chk(125) = CheckBox155
        arr_chk(126) = CheckBox142
        arr_chk(127) = CheckBox156

        arr_chk(128) = CheckBox158
        arr_chk(129) = CheckBox157
        arr_chk(130) = CheckBox159
        arr_chk(131) = CheckBox136
        arr_chk(132) = CheckBox135
        arr_chk(133) = CheckBox165
        arr_chk(134) = CheckBox164
        arr_chk(135) = CheckBox163
        arr_chk(136) = CheckBox162
        arr_chk(137) = CheckBox160

        ' 55 boxes, one for each suffix pair whose first digit is no greater than the second. That
        ' gives 10 + 9 + 8 + ... + 1 = 55 slots, filling 138 to 192.
        arr_chk(138) = TP_dwzx_all_00
        ' The row for first digit a starts at 138 + 10a − a(a−1)/2, and the box for second digit b
        ' sits b − a further on. For example, for a = 3 the row starts at 138 + 30 − 3 = 165, and
        ' TP_dwzx_all_37 is at 165 + 4 = 169.
        arr_chk(139) = TP_dwzx_all_01
        arr_chk(140) = TP_dwzx_all_02
        arr_chk(141) = TP_dwzx_all_03
        arr_chk(142) = TP_dwzx_all_04
        arr_chk(143) = TP_dwzx_all_05
        arr_chk(144) = TP_dwzx_all_06
        arr_chk(145) = TP_dwzx_all_07
        arr_chk(146) = TP_dwzx_all_08
        arr_chk(147) = TP_dwzx_all_09

        arr_chk(148) = TP_dwzx_all_11
        arr_chk(149) = TP_dwzx_all_12
        arr_chk(150) = TP_dwzx_all_13
        arr_chk(151) = TP_dwzx_all_14
        arr_chk(152) = TP_dwzx_all_15
        arr_chk(153) = TP_dwzx_all_16
        arr_chk(154) = TP_dwzx_all_17
        arr_chk(155) = TP_dwzx_all_18
        arr_chk(156) = TP_dwzx_all_19

        arr_chk(157) = TP_dwzx_all_22
        arr_chk(158) = TP_dwzx_all_23
        arr_chk(159) = TP_dwzx_all_24
        arr_chk(160) = TP_dwzx_all_25
        arr_chk(161) = TP_dwzx_all_26
        arr_chk(162) = TP_dwzx_all_27
        arr_chk(163) = TP_dwzx_all_28
        arr_chk(164) = TP_dwzx_all_29

        arr_chk(165) = TP_dwzx_all_33
        arr_chk(166) = TP_dwzx_all_34
        arr_chk(167) = TP_dwzx_all_35
        arr_chk(168) = TP_dwzx_all_36
        arr_chk(169) = TP_dwzx_all_37
        arr_chk(170) = TP_dwzx_all_38
        arr_chk(171) = TP_dwzx_all_39

        arr_chk(172) = TP_dwzx_all_44
        arr_chk(173) = TP_dwzx_all_45
        arr_chk(174) = TP_dwzx_all_46
        arr_chk(175) = TP_dwzx_all_47
        arr_chk(176) = TP_dwzx_all_48
        arr_chk(177) = TP_dwzx_all_49

        arr_chk(178) = TP_dwzx_all_55
        arr_chk(179) = TP_dwzx_all_56
        arr_chk(180) = TP_dwzx_all_57
        arr_chk(181) = TP_dwzx_all_58
        arr_chk(182) = TP_dwzx_all_59

        arr_chk(183) = TP_dwzx_all_66
        arr_chk(184) = TP_dwzx_all_67
        arr_chk(185) = TP_dwzx_all_68
        arr_chk(186) = TP_dwzx_all_69

        arr_chk(187) = TP_dwzx_all_77
        arr_chk(188) = TP_dwzx_all_78
        arr_chk(189) = TP_dwzx_all_79

        arr_chk(190) = TP_dwzx_all_88
        arr_chk(191) = TP_dwzx_all_89

        ' TP_dwzx_all_99 is the only box in the last row. Its slot is 192, which matches the row
        ' formula: 138 + 90 − 36 = 192.
        arr_chk(192) = TP_dwzx_all_99


        ' Thirteen blocks run from 193 to 302: ten of ten, then eight, seven and five, for 110
        ' slots.
        arr_chk(193) = CheckBox112
        arr_chk(194) = CheckBox34
        arr_chk(195) = CheckBox26
        arr_chk(196) = CheckBox36
        arr_chk(197) = CheckBox40
        arr_chk(198) = CheckBox10
        arr_chk(199) = CheckBox8
        arr_chk(200) = CheckBox22
        arr_chk(201) = CheckBox38
        arr_chk(202) = CheckBox30

        arr_chk(203) = CheckBox24
        arr_chk(204) = CheckBox12
        arr_chk(205) = CheckBox4
        arr_chk(206) = CheckBox16
        arr_chk(207) = CheckBox32
        arr_chk(208) = CheckBox18
        arr_chk(209) = CheckBox14
        arr_chk(210) = CheckBox3
        arr_chk(211) = CheckBox28
        arr_chk(212) = CheckBox6

        arr_chk(213) = CheckBox20
        arr_chk(214) = CheckBox37
        arr_chk(215) = CheckBox39
        arr_chk(216) = CheckBox50
        arr_chk(217) = CheckBox41
        arr_chk(218) = CheckBox49
        arr_chk(219) = CheckBox29
        arr_chk(220) = CheckBox43
        arr_chk(221) = CheckBox31
        arr_chk(222) = CheckBox33

        arr_chk(223) = CheckBox54
        arr_chk(224) = CheckBox48
        arr_chk(225) = CheckBox44
        arr_chk(226) = CheckBox53
        arr_chk(227) = CheckBox45
        arr_chk(228) = CheckBox55
        arr_chk(229) = CheckBox52
        arr_chk(230) = CheckBox51
        arr_chk(231) = CheckBox47
        arr_chk(232) = CheckBox27

        arr_chk(233) = CheckBox35
        arr_chk(234) = CheckBox42
        arr_chk(235) = CheckBox46
        arr_chk(236) = CheckBox5
        arr_chk(237) = CheckBox13
        arr_chk(238) = CheckBox9
        arr_chk(239) = CheckBox17
        arr_chk(240) = CheckBox15
        arr_chk(241) = CheckBox21
        arr_chk(242) = CheckBox25

        arr_chk(243) = CheckBox2
        arr_chk(244) = CheckBox11
        arr_chk(245) = CheckBox19
        arr_chk(246) = CheckBox7
        arr_chk(247) = CheckBox23
        arr_chk(248) = CheckBox56
        arr_chk(249) = CheckBox89
        arr_chk(250) = CheckBox81
        arr_chk(251) = CheckBox91
        arr_chk(252) = CheckBox95

        arr_chk(253) = CheckBox65
        arr_chk(254) = CheckBox63
        arr_chk(255) = CheckBox77
        arr_chk(256) = CheckBox93
        arr_chk(257) = CheckBox85
        arr_chk(258) = CheckBox79
        arr_chk(259) = CheckBox67
        arr_chk(260) = CheckBox59
        arr_chk(261) = CheckBox71
        arr_chk(262) = CheckBox87

        arr_chk(263) = CheckBox73
        arr_chk(264) = CheckBox69
        arr_chk(265) = CheckBox58
        arr_chk(266) = CheckBox83
        arr_chk(267) = CheckBox61
        arr_chk(268) = CheckBox75
        arr_chk(269) = CheckBox92
        arr_chk(270) = CheckBox94
        arr_chk(271) = CheckBox105
        arr_chk(272) = CheckBox96

        arr_chk(273) = CheckBox104
        arr_chk(274) = CheckBox84
        arr_chk(275) = CheckBox98
        arr_chk(276) = CheckBox86
        arr_chk(277) = CheckBox88
        arr_chk(278) = CheckBox109
        arr_chk(279) = CheckBox103
        arr_chk(280) = CheckBox99
        arr_chk(281) = CheckBox108
        arr_chk(282) = CheckBox100

        arr_chk(283) = CheckBox110
        arr_chk(284) = CheckBox107
        arr_chk(285) = CheckBox106
        arr_chk(286) = CheckBox102
        arr_chk(287) = CheckBox82
        arr_chk(288) = CheckBox90
        arr_chk(289) = CheckBox97
        arr_chk(290) = CheckBox101

        arr_chk(291) = CheckBox60
        ' The last two blocks are 291 to 297 and 298 to 302. Slot 302 is the Dim bound, so another
        ' box after CheckBox78 needs that bound raised first.
        arr_chk(292) = CheckBox68
        arr_chk(293) = CheckBox64
        arr_chk(294) = CheckBox72
        arr_chk(295) = CheckBox70
        arr_chk(296) = CheckBox76
        arr_chk(297) = CheckBox80

        arr_chk(298) = CheckBox57
        arr_chk(299) = CheckBox66
        arr_chk(300) = CheckBox74
        arr_chk(301) = CheckBox62
        arr_chk(302) = CheckBox78

        ' As in F_3xchk_a, each call returns a new array that holds references to the form's
        ' existing boxes, not copies of them.
        F_3xchk_b = arr_chk
    End Function

    ''' <summary>
    ''' Returns Object holding a CheckBox array of slots 0 to 50. Slots 11, 12, 43, 44, 47, 48 and
    ''' 50 hold the same boxes F_3xDgwRC returns.
    ''' </summary>
    Private Function F_3xTRC()
        Dim arr_chk(50) As CheckBox
        ' As with the other lists here, a new array is built on each call. Slots 0 to 9 hold ten
        ' generic boxes in the order shown.
        arr_chk(0) = CheckBox173
        arr_chk(1) = CheckBox180
        arr_chk(2) = CheckBox191
        arr_chk(3) = CheckBox184
        arr_chk(4) = CheckBox190
        arr_chk(5) = CheckBox192
        arr_chk(6) = CheckBox200
        arr_chk(7) = CheckBox205
        arr_chk(8) = CheckBox206
        arr_chk(9) = CheckBox207

        ' CheckBox551 is at slot 10. CheckBox599 and CheckBox600 at 11 and 12 are the same boxes
        ' as slots 0 and 1 in F_3xDgwRC.
        arr_chk(10) = CheckBox551
        arr_chk(11) = CheckBox599
        arr_chk(12) = CheckBox600

        ' The five Chk_rc_ boxes sit at 13 to 17, in the order jr, dx, zh, 012, dzx.
        arr_chk(13) = Chk_rc_jr
        arr_chk(14) = Chk_rc_dx
        arr_chk(15) = Chk_rc_zh
        arr_chk(16) = Chk_rc_012
        arr_chk(17) = Chk_rc_dzx


        ' Eleven generic boxes fill 18 to 28 after the Chk_rc_ run. The last two, CheckBox111 and
        ' CheckBox133, break the numbering of the first nine.
        arr_chk(18) = CheckBox254
        arr_chk(19) = CheckBox281
        arr_chk(20) = CheckBox286
        arr_chk(21) = CheckBox252
        arr_chk(22) = CheckBox253
        arr_chk(23) = CheckBox255
        arr_chk(24) = CheckBox287
        arr_chk(25) = CheckBox291
        arr_chk(26) = CheckBox292
        arr_chk(27) = CheckBox111
        arr_chk(28) = CheckBox133

        ' Six boxes fill 29 to 34. Four fill 35 to 38, CheckBox166 stands alone at 39, and three
        ' more fill 40 to 42.
        arr_chk(29) = CheckBox260
        arr_chk(30) = CheckBox261
        arr_chk(31) = CheckBox262
        arr_chk(32) = CheckBox258
        arr_chk(33) = CheckBox259
        arr_chk(34) = CheckBox134

        arr_chk(35) = CheckBox263
        arr_chk(36) = CheckBox264
        arr_chk(37) = CheckBox265
        arr_chk(38) = CheckBox266

        arr_chk(39) = CheckBox166

        arr_chk(40) = CheckBox267
        arr_chk(41) = CheckBox268
        arr_chk(42) = CheckBox269

        ' Here the shared boxes are interleaved with ones found only in this list. 43 and 44 match
        ' F_3xDgwRC slots 2 and 3; 45 and 46 appear only here; 47 and 48 match slots 4 and 5; 49
        ' appears only here; and 50 matches slot 6. For example, CheckBox603 is slot 47 here and
        ' slot 4 there.
        arr_chk(43) = CheckBox601
        arr_chk(44) = CheckBox602
        arr_chk(45) = CheckBox643
        arr_chk(46) = CheckBox642
        arr_chk(47) = CheckBox603
        arr_chk(48) = CheckBox604
        arr_chk(49) = CheckBox636
        arr_chk(50) = CheckBox706

        ' The function returns the array as Object, so callers cast it just as they do for
        ' F_3xchk_a.
        F_3xTRC = arr_chk
    End Function

    ''' <summary>
    ''' Returns Object holding a CheckBox array of slots 0 to 34. The slots come in blocks of five,
    ''' except six at 20 to 25 and four at 26 to 29.
    ''' </summary>
    Private Function F_3xFRC()
        Dim arr_chk(34) As CheckBox
        ' Slots 0 to 4 hold CheckBox562 down to CheckBox558, so names and slots run in opposite
        ' directions in this block.
        arr_chk(0) = CheckBox562
        arr_chk(1) = CheckBox561
        arr_chk(2) = CheckBox560
        arr_chk(3) = CheckBox559
        arr_chk(4) = CheckBox558

        ' Slots 5 to 9 mix boxes from the 490s and 500s with CheckBox277 and CheckBox275. No
        ' numbering rule ties them to their slots.
        arr_chk(5) = CheckBox503
        arr_chk(6) = CheckBox496
        arr_chk(7) = CheckBox494
        arr_chk(8) = CheckBox277
        arr_chk(9) = CheckBox275

        ' Slots 10 to 14 again run downward, from CheckBox470 to CheckBox466.
        arr_chk(10) = CheckBox470
        arr_chk(11) = CheckBox469
        arr_chk(12) = CheckBox468
        arr_chk(13) = CheckBox467
        arr_chk(14) = CheckBox466

        arr_chk(15) = CheckBox492
        arr_chk(16) = CheckBox491
        arr_chk(17) = CheckBox488
        arr_chk(18) = CheckBox274
        arr_chk(19) = CheckBox273

        ' This is the only block of six. CheckBox113 closes it at 25, and the block of four at 26
        ' starts right after.
        arr_chk(20) = CheckBox487
        arr_chk(21) = CheckBox486
        arr_chk(22) = CheckBox484
        arr_chk(23) = CheckBox482
        arr_chk(24) = CheckBox481
        arr_chk(25) = CheckBox113

        ' Slots 26 to 29 are the one block here whose numbers rise with the slot, from CheckBox477
        ' to CheckBox480.
        arr_chk(26) = CheckBox477
        arr_chk(27) = CheckBox478
        arr_chk(28) = CheckBox479
        arr_chk(29) = CheckBox480

        ' The last block, 30 to 34, holds CheckBox707 to 711 in the order 709, 707, 711, 710, 708.
        ' Slot 34 is the Dim bound.
        arr_chk(30) = CheckBox709
        arr_chk(31) = CheckBox707
        arr_chk(32) = CheckBox711
        arr_chk(33) = CheckBox710
        arr_chk(34) = CheckBox708

        F_3xFRC = arr_chk
    End Function

    ''' <summary>
    ''' Returns Object holding a ComboBox array of three slots: 0 is Cmb_his, 1 is Cmb_3x_rcA and 2
    ''' is Cmb_3x_rcB.
    ''' </summary>
    Private Function F_3xFW()
        Dim arr_cbb(2) As ComboBox
        ' The bound 2 gives exactly three slots. The array holds references to the form's own
        ' combo boxes, so reading Items or SelectedIndex through it reads the live controls.
        arr_cbb(0) = Cmb_his
        arr_cbb(1) = Cmb_3x_rcA
        arr_cbb(2) = Cmb_3x_rcB
        F_3xFW = arr_cbb
    End Function

    ''' <summary>
    ''' Returns Object holding a CheckBox array of slots 0 to 6.
    ''' </summary>
    Private Function F_3xDgwRC()
        Dim arr_chk(6) As CheckBox

        ' These seven boxes also sit in F_3xTRC at slots 11, 12, 43, 44, 47, 48 and 50. This list
        ' is a second view of the same controls, so changing a box through either list changes it
        ' in both, though the slot numbers differ between the two.
        arr_chk(0) = CheckBox599
        arr_chk(1) = CheckBox600

        ' Slots 2 to 5 hold CheckBox601 to CheckBox604 in rising order. In F_3xTRC, CheckBox643
        ' and CheckBox642 sit between the second and third of these.
        arr_chk(2) = CheckBox601
        arr_chk(3) = CheckBox602
        arr_chk(4) = CheckBox603
        arr_chk(5) = CheckBox604
        ' CheckBox706 is the last slot here, 6. In F_3xTRC it is slot 50, also the last slot of
        ' that list.
        arr_chk(6) = CheckBox706

        ' The result is returned as Object, like the other lists, so it needs a cast to CheckBox()
        ' before it is indexed with Option Strict on.
        F_3xDgwRC = arr_chk
    End Function

End Class
