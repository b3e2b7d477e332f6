' Fills the shared array ap, from index 0 to 299, with values built from five other shared values:
' oldAc, newAc, newSt, newEl and cuPar. Each slot gets either the constant 0 or a sum that always
' includes oldAc. Which terms a slot receives is fixed by its index in this method, and only the
' amounts come from the shared state at the moment of the call. SetaP never reads ap back, so the
' array keeps the sums as they were when it ran. It must be called again after any of the five
' inputs changes.
Option Strict Off
Option Explicit On
Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Being Shared, it works only on class-level state and needs no form instance. It has no loops
	''' or branches, and each index from 0 to 299 is assigned exactly once, so the statement order
	''' does not matter. A call replaces whatever those slots held before. If ap is Nothing, the
	''' very first assignment throws a NullReferenceException.
	''' </summary>
	Public Shared Sub SetaP()
		' With Option Strict Off, the + operators and the store into ap may convert types
		' implicitly, so the resulting type depends on how the five inputs and ap are declared.
		' Example with sample values oldAc=1, newAc=2, newSt=4, newEl=8, cuPar=16: this three-term
		' slot gets 1+4+8 = 13.
		ap(0) = oldAc + newSt + newEl
		ap(1) = oldAc + newSt + newEl
		' Adds newAc to the three-term set used just above; with the sample values this slot is
		' 1+2+4+8 = 15.
		ap(2) = oldAc + newAc + newSt + newEl
		ap(3) = oldAc + newAc + newSt + newEl
		' First slot with all five terms, which is by far the most common pattern in the table;
		' with the sample values it is 31. cuPar only ever appears in slots that also contain the
		' other four terms.
		ap(4) = oldAc + newAc + newSt + newEl + cuPar
		ap(5) = oldAc + newAc + newSt + newEl + cuPar
		ap(6) = oldAc + newAc + newSt + newEl + cuPar
		ap(7) = oldAc + newAc + newSt + newEl + cuPar
		ap(8) = oldAc + newAc + newSt + newEl + cuPar
		ap(9) = oldAc + newAc + newSt + newEl + cuPar
		ap(10) = oldAc + newAc + newSt + newEl + cuPar
		' Index 11 drops back to the three-term set without newAc or cuPar, so neighbouring
		' indexes do not follow a common rule. Each slot has to be checked and edited on its own
		' line.
		ap(11) = oldAc + newSt + newEl
		ap(12) = oldAc + newAc + newSt + newEl
		ap(13) = oldAc + newAc + newSt + newEl
		ap(14) = oldAc + newAc + newSt + newEl
		ap(15) = oldAc + newAc + newSt + newEl
		ap(16) = oldAc + newAc + newSt + newEl + cuPar
		ap(17) = oldAc + newAc + newSt + newEl + cuPar
		ap(18) = oldAc + newAc + newSt + newEl + cuPar
		ap(19) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(20) = oldAc + newSt + newEl
		ap(21) = oldAc + newSt + newEl
		ap(22) = oldAc + newAc + newSt + newEl + cuPar
		ap(23) = oldAc + newAc + newSt + newEl + cuPar
		ap(24) = oldAc + newAc + newSt + newEl + cuPar
		ap(25) = oldAc + newAc + newSt + newEl + cuPar
		ap(26) = oldAc + newAc + newSt + newEl + cuPar
		' oldAc + newEl skips both newAc and newSt; with the sample values this is 9. The same
		' two-term sum appears only here, at 28 and at 199.
		ap(27) = oldAc + newEl
		ap(28) = oldAc + newEl
		' A literal 0 ignores all five inputs, so this slot stays 0 however they change. Zero
		' slots are scattered through the whole table rather than kept in one range.
		ap(29) = 0
		ap(30) = 0
		ap(31) = oldAc + newAc + newSt + newEl + cuPar
		' oldAc alone, which is 1 with the sample values. This single-term pattern also appears at
		' 33, 47, 136, 163, 277, 289 and 296 to 298.
		ap(32) = oldAc
		ap(33) = oldAc
		ap(34) = oldAc + newAc + newSt + newEl + cuPar
		ap(35) = 0
		ap(36) = 0
		ap(37) = oldAc + newAc + newSt + newEl + cuPar
		ap(38) = oldAc + newAc + newSt + newEl + cuPar
		ap(39) = oldAc + newAc + newSt + newEl + cuPar
		ap(40) = oldAc + newAc + newSt + newEl + cuPar
		ap(41) = oldAc + newAc + newSt + newEl + cuPar
		ap(42) = oldAc + newAc + newSt + newEl + cuPar
		ap(43) = 0
		ap(44) = 0
		ap(45) = 0
		ap(46) = oldAc + newAc + newSt + newEl + cuPar
		ap(47) = oldAc
		ap(48) = 0
		ap(49) = 0
		ap(50) = oldAc + newAc + newSt + newEl + cuPar
		ap(51) = oldAc + newAc + newSt + newEl + cuPar
		ap(52) = oldAc + newAc + newSt + newEl + cuPar
		ap(53) = oldAc + newAc + newSt + newEl + cuPar
		ap(54) = oldAc + newAc + newSt + newEl + cuPar
		ap(55) = oldAc + newAc + newSt + newEl + cuPar
		ap(56) = oldAc + newAc + newSt + newEl + cuPar
		ap(57) = oldAc + newAc + newSt + newEl + cuPar
		ap(58) = 0
		ap(59) = 0
		ap(60) = oldAc + newAc + newSt + newEl + cuPar
		ap(61) = oldAc + newAc + newSt + newEl + cuPar
		ap(62) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(63) = oldAc + newAc + newSt + newEl + cuPar
		ap(64) = oldAc + newAc + newSt + newEl + cuPar
		ap(65) = oldAc + newAc + newSt + newEl + cuPar
		ap(66) = oldAc + newAc + newSt + newEl + cuPar
		ap(67) = oldAc + newAc + newSt + newEl + cuPar
		ap(68) = oldAc + newAc + newSt + newEl + cuPar
		ap(69) = oldAc + newAc + newSt + newEl + cuPar
		ap(70) = oldAc + newAc + newSt + newEl + cuPar
		ap(71) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(72) = oldAc + newAc + newSt + newEl + cuPar
		ap(73) = oldAc + newAc + newSt + newEl + cuPar
		ap(74) = oldAc + newAc + newSt + newEl + cuPar
		ap(75) = oldAc + newAc + newSt + newEl + cuPar
		ap(76) = oldAc + newAc + newSt + newEl + cuPar
		ap(77) = oldAc + newAc + newSt + newEl + cuPar
		ap(78) = oldAc + newAc + newSt + newEl + cuPar
		ap(79) = oldAc + newAc + newSt + newEl + cuPar
		ap(80) = oldAc + newAc + newSt + newEl + cuPar
		ap(81) = oldAc + newAc + newSt + newEl + cuPar
		ap(82) = oldAc + newAc + newSt + newEl + cuPar
		ap(83) = oldAc + newAc + newSt + newEl + cuPar
		ap(84) = oldAc + newAc + newSt + newEl + cuPar
		ap(85) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(86) = oldAc + newAc + newSt + newEl + cuPar
		ap(87) = oldAc + newAc + newSt + newEl + cuPar
		ap(88) = oldAc + newAc + newSt + newEl + cuPar
		ap(89) = 0
		ap(90) = oldAc + newAc + newSt + newEl + cuPar
		ap(91) = oldAc + newAc + newSt + newEl + cuPar
		ap(92) = oldAc + newAc + newSt + newEl + cuPar
		ap(93) = oldAc + newAc + newSt + newEl + cuPar
		ap(94) = oldAc + newAc + newSt + newEl + cuPar
		' Slots 95 to 97 use the four-term sum without cuPar (15 with the sample values), the same
		' pattern as 2, 3 and 12 to 15.
		ap(95) = oldAc + newAc + newSt + newEl
		ap(96) = oldAc + newAc + newSt + newEl
		ap(97) = oldAc + newAc + newSt + newEl
		ap(98) = 0
		ap(99) = 0
		ap(100) = oldAc + newAc + newSt + newEl + cuPar
		ap(101) = oldAc + newAc + newSt + newEl + cuPar
		ap(102) = oldAc + newAc + newSt + newEl + cuPar
		ap(103) = oldAc + newAc + newSt + newEl + cuPar
		ap(104) = oldAc + newAc + newSt + newEl + cuPar
		ap(105) = oldAc + newAc + newSt + newEl + cuPar
		ap(106) = oldAc + newAc + newSt + newEl + cuPar
		ap(107) = oldAc + newAc + newSt + newEl + cuPar
		ap(108) = oldAc + newAc + newSt + newEl + cuPar
		ap(109) = oldAc + newAc + newSt + newEl + cuPar
		ap(110) = oldAc + newAc + newSt + newEl + cuPar
		ap(111) = oldAc + newAc + newSt + newEl + cuPar
		ap(112) = oldAc + newAc + newSt + newEl + cuPar
		ap(113) = oldAc + newAc + newSt + newEl + cuPar
		ap(114) = oldAc + newAc + newSt + newEl + cuPar
		ap(115) = oldAc + newAc + newSt + newEl + cuPar
		ap(116) = oldAc + newAc + newSt + newEl + cuPar
		ap(117) = oldAc + newAc + newSt + newEl + cuPar
		ap(118) = oldAc + newAc + newSt + newEl + cuPar
		ap(119) = oldAc + newAc + newSt + newEl + cuPar
		ap(120) = oldAc + newAc + newSt + newEl + cuPar
		ap(121) = oldAc + newAc + newSt + newEl + cuPar
		ap(122) = oldAc + newAc + newSt + newEl + cuPar
		ap(123) = oldAc + newAc + newSt + newEl + cuPar
		ap(124) = oldAc + newAc + newSt + newEl + cuPar
		ap(125) = oldAc + newAc + newSt + newEl + cuPar
		ap(126) = oldAc + newAc + newSt + newEl + cuPar
		ap(127) = oldAc + newAc + newSt + newEl + cuPar
		ap(128) = oldAc + newAc + newSt + newEl + cuPar
		ap(129) = oldAc + newAc + newSt + newEl + cuPar
		ap(130) = oldAc + newAc + newSt + newEl + cuPar
		ap(131) = oldAc + newAc + newSt + newEl + cuPar
		ap(132) = 0
		' The three-term sum without newAc or cuPar reappears at 133, 134, 138, 139 and 198,
		' besides the early slots 0, 1, 11, 20 and 21.
		ap(133) = oldAc + newSt + newEl
		ap(134) = oldAc + newSt + newEl
		ap(135) = oldAc + newAc + newSt + newEl + cuPar
		ap(136) = oldAc
		ap(137) = 0
		ap(138) = oldAc + newSt + newEl
		ap(139) = oldAc + newSt + newEl
		ap(140) = oldAc + newAc + newSt + newEl + cuPar
		ap(141) = oldAc + newAc + newSt + newEl + cuPar
		ap(142) = oldAc + newAc + newSt + newEl + cuPar
		ap(143) = oldAc + newAc + newSt + newEl + cuPar
		ap(144) = 0
		ap(145) = 0
		ap(146) = 0
		ap(147) = 0
		ap(148) = oldAc + newAc + newSt + newEl + cuPar
		
		' Blank lines between assignments only group the statements visually; they have no effect
		' on which index gets which value.
		ap(149) = 0
		ap(150) = oldAc + newAc + newSt + newEl + cuPar
		ap(151) = oldAc + newAc + newSt + newEl + cuPar
		ap(152) = oldAc + newAc + newSt + newEl + cuPar
		ap(153) = oldAc + newAc + newSt + newEl + cuPar
		ap(154) = oldAc + newAc + newSt + newEl + cuPar
		ap(155) = oldAc + newAc + newSt + newEl + cuPar
		ap(156) = oldAc + newAc + newSt + newEl + cuPar
		ap(157) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(158) = oldAc + newAc + newSt + newEl + cuPar
		ap(159) = 0
		ap(160) = oldAc + newAc + newSt + newEl + cuPar
		ap(161) = oldAc + newAc + newSt + newEl + cuPar
		ap(162) = oldAc + newAc + newSt + newEl + cuPar
		ap(163) = oldAc
		ap(164) = 0
		ap(165) = oldAc + newAc + newSt + newEl + cuPar
		ap(166) = oldAc + newAc + newSt + newEl + cuPar
		ap(167) = oldAc + newAc + newSt + newEl + cuPar
		ap(168) = oldAc + newAc + newSt + newEl + cuPar
		ap(169) = oldAc + newAc + newSt + newEl + cuPar
		ap(170) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(171) = oldAc + newAc + newSt + newEl + cuPar
		ap(172) = oldAc + newAc + newSt + newEl + cuPar
		ap(173) = oldAc + newAc + newSt + newEl + cuPar
		ap(174) = oldAc + newAc + newSt + newEl + cuPar
		ap(175) = oldAc + newAc + newSt + newEl + cuPar
		ap(176) = oldAc + newAc + newSt + newEl + cuPar
		ap(177) = oldAc + newAc + newSt + newEl + cuPar
		ap(178) = oldAc + newAc + newSt + newEl + cuPar
		ap(179) = oldAc + newAc + newSt + newEl + cuPar
		ap(180) = oldAc + newAc + newSt + newEl + cuPar
		ap(181) = oldAc + newAc + newSt + newEl + cuPar
		ap(182) = oldAc + newAc + newSt + newEl + cuPar
		ap(183) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(184) = oldAc + newAc + newSt + newEl + cuPar
		ap(185) = oldAc + newAc + newSt + newEl + cuPar
		ap(186) = oldAc + newAc + newSt + newEl + cuPar
		ap(187) = oldAc + newAc + newSt + newEl + cuPar
		ap(188) = oldAc + newAc + newSt + newEl + cuPar
		ap(189) = oldAc + newAc + newSt + newEl + cuPar
		ap(190) = oldAc + newAc + newSt + newEl + cuPar
		ap(191) = oldAc + newAc + newSt + newEl + cuPar
		
		' Slots 192 to 197 are a run of constant zeros, followed at 198 and 199 by two reduced
		' sums before the full sums resume at 200.
		ap(192) = 0
		ap(193) = 0
		ap(194) = 0
		ap(195) = 0
		ap(196) = 0
		ap(197) = 0
		ap(198) = oldAc + newSt + newEl
		ap(199) = oldAc + newEl
		ap(200) = oldAc + newAc + newSt + newEl + cuPar
		ap(201) = oldAc + newAc + newSt + newEl + cuPar
		ap(202) = oldAc + newAc + newSt + newEl + cuPar
		ap(203) = oldAc + newAc + newSt + newEl + cuPar
		ap(204) = oldAc + newAc + newSt + newEl + cuPar
		ap(205) = oldAc + newAc + newSt + newEl + cuPar
		ap(206) = oldAc + newAc + newSt + newEl + cuPar
		ap(207) = oldAc + newAc + newSt + newEl + cuPar
		ap(208) = oldAc + newAc + newSt + newEl + cuPar
		ap(209) = oldAc + newAc + newSt + newEl + cuPar
		ap(210) = oldAc + newAc + newSt + newEl + cuPar
		ap(211) = oldAc + newAc + newSt + newEl + cuPar
		ap(212) = oldAc + newAc + newSt + newEl + cuPar
		ap(213) = oldAc + newAc + newSt + newEl + cuPar
		ap(214) = oldAc + newAc + newSt + newEl + cuPar
		ap(215) = oldAc + newAc + newSt + newEl + cuPar
		ap(216) = oldAc + newAc + newSt + newEl + cuPar
		ap(217) = oldAc + newAc + newSt + newEl + cuPar
		ap(218) = oldAc + newAc + newSt + newEl + cuPar
		ap(219) = oldAc + newAc + newSt + newEl + cuPar
		
		' The longest zero run so far covers 220 to 229. Any caller that treats a 0 entry
		' specially will see these slots as 0 even when all five inputs are nonzero.
		ap(220) = 0
		ap(221) = 0
		ap(222) = 0
		ap(223) = 0
		ap(224) = 0
		ap(225) = 0
		ap(226) = 0
		ap(227) = 0
		ap(228) = 0
		ap(229) = 0
		ap(230) = oldAc + newAc + newSt + newEl + cuPar
		ap(231) = oldAc + newAc + newSt + newEl + cuPar
		ap(232) = oldAc + newAc + newSt + newEl + cuPar
		ap(233) = oldAc + newAc + newSt + newEl + cuPar
		ap(234) = oldAc + newAc + newSt + newEl + cuPar
		ap(235) = oldAc + newAc + newSt + newEl + cuPar
		ap(236) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(237) = oldAc + newAc + newSt + newEl + cuPar
		ap(238) = oldAc + newAc + newSt + newEl + cuPar
		ap(239) = oldAc + newAc + newSt + newEl + cuPar
		ap(240) = oldAc + newAc + newSt + newEl + cuPar
		ap(241) = oldAc + newAc + newSt + newEl + cuPar
		ap(242) = oldAc + newAc + newSt + newEl + cuPar
		ap(243) = oldAc + newAc + newSt + newEl + cuPar
		ap(244) = oldAc + newAc + newSt + newEl + cuPar
		ap(245) = oldAc + newAc + newSt + newEl + cuPar
		ap(246) = oldAc + newAc + newSt + newEl + cuPar
		ap(247) = oldAc + newAc + newSt + newEl + cuPar
		ap(248) = oldAc + newAc + newSt + newEl + cuPar
		ap(249) = oldAc + newAc + newSt + newEl + cuPar
		ap(250) = oldAc + newAc + newSt + newEl + cuPar
		
		' Every slot from 251 to 260 is 0, and the blank lines splitting this range do not change
		' that.
		ap(251) = 0
		
		ap(252) = 0
		
		ap(253) = 0
		ap(254) = 0
		ap(255) = 0
		ap(256) = 0
		ap(257) = 0
		ap(258) = 0
		
		ap(259) = 0
		ap(260) = 0
		
		' Full five-term sums run from here through 288, interrupted only by zeros at 265 and 266
		' and by oldAc alone at 277.
		ap(261) = oldAc + newAc + newSt + newEl + cuPar
		ap(262) = oldAc + newAc + newSt + newEl + cuPar
		ap(263) = oldAc + newAc + newSt + newEl + cuPar
		ap(264) = oldAc + newAc + newSt + newEl + cuPar
		ap(265) = 0
		ap(266) = 0
		ap(267) = oldAc + newAc + newSt + newEl + cuPar
		ap(268) = oldAc + newAc + newSt + newEl + cuPar
		ap(269) = oldAc + newAc + newSt + newEl + cuPar
		ap(270) = oldAc + newAc + newSt + newEl + cuPar
		ap(271) = oldAc + newAc + newSt + newEl + cuPar
		ap(272) = oldAc + newAc + newSt + newEl + cuPar
		ap(273) = oldAc + newAc + newSt + newEl + cuPar
		ap(274) = oldAc + newAc + newSt + newEl + cuPar
		ap(275) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(276) = oldAc + newAc + newSt + newEl + cuPar
		ap(277) = oldAc
		ap(278) = oldAc + newAc + newSt + newEl + cuPar
		ap(279) = oldAc + newAc + newSt + newEl + cuPar
		ap(280) = oldAc + newAc + newSt + newEl + cuPar
		ap(281) = oldAc + newAc + newSt + newEl + cuPar
		ap(282) = oldAc + newAc + newSt + newEl + cuPar
		ap(283) = oldAc + newAc + newSt + newEl + cuPar
		ap(284) = oldAc + newAc + newSt + newEl + cuPar
		
		ap(285) = oldAc + newAc + newSt + newEl + cuPar
		ap(286) = oldAc + newAc + newSt + newEl + cuPar
		ap(287) = oldAc + newAc + newSt + newEl + cuPar
		ap(288) = oldAc + newAc + newSt + newEl + cuPar
		' From 289 to the end, no slot uses newAc, newSt, newEl or cuPar; each is either oldAc
		' alone or 0.
		ap(289) = oldAc
		ap(290) = 0
		ap(291) = 0
		ap(292) = 0
		
		ap(293) = 0
		ap(294) = 0
		
		ap(295) = 0
		
		ap(296) = oldAc
		ap(297) = oldAc
		ap(298) = oldAc
		' 299 is the highest index written, so ap needs at least 300 elements. If it is shorter,
		' the first out-of-range assignment throws an IndexOutOfRangeException, and the lower
		' slots assigned before that point keep their new values. Slots above 299 in a longer
		' array are left untouched.
		ap(299) = 0
		
	End Sub
#End Region 
End Class
End Namespace
