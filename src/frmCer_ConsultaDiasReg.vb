Partial Public Class frmCer_ConsultaDiasReg
    Inherits System.Windows.Forms.Form

#Region " Variables de trabajo "

    Dim claExhibeLogo As New claseExhibeLogo
    Dim cnnBDCer As New SqlClient.SqlConnection
    Dim cmdCer As New SqlClient.SqlCommand
    Dim dapCer As New SqlClient.SqlDataAdapter
    Dim darCer As SqlClient.SqlDataReader
    Dim strPrm As String
    'Vector de días registrados: 12 meses x 31 días
    Dim strVec As String
    Dim ctrlChk(372) As CheckBox
    Dim intMax As Integer = 372
    Dim intI As Integer
    Dim MsgErr(10) As String
    Dim bolError As Boolean

#End Region

    Private Sub frmCer_ConsultaDiasReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Exhibir el logotipo
        claExhibeLogo.clase_ExhibeLogo()
        'para que se vea el logo
        PicLogo.Image = claExhibeLogo.clase_imgLogo

        Msg_Error()

        ' The order matters. Msg_Error fills MsgErr before any validation can show a message, and
        ' Carga_Controles fills ctrlChk before any pattern is displayed.
        Carga_Controles()
    End Sub

    Private Sub mnuConLoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConLoc.Click
        Dim frmConsultaLoc As New frmCer_ConsultaLocs()
        frmConsultaLoc.ShowDialog()

        ' modClave is read once the dialog closes. If it is empty, the displayed location stays as
        ' it was and focus returns to the key box. Otherwise the value is used as is, without the
        ' three-digit padding applied on typed keys.
        If modClave = "" Then
            txtClave.Focus()
        Else
            txtClave.Text = modClave
            Leer_Loc()
            Exhibe_parametros()
        End If
        'antes de terminar este evento eliminar errores
        ErrorProv.SetError(txtClave, "")
    End Sub

    Private Sub txtClave_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtClave.KeyDown
        ' Both Down and Enter run the same lookup as confirming the key.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            Proceso_claveLoc()
        End If
    End Sub

    ''' <summary>
    ''' bolError tells the caller whether validation or the lookup failed. On a failed lookup the
    ''' name is blanked and the key box shows MsgErr(6).
    ''' </summary>
    Private Sub Proceso_claveLoc()
        bolError = False
        If Not Valida_ClaveLoc() Then
            bolError = True
            Return
        Else
            'que quede con 3 digitos
            txtClave.Text = Format(CInt(txtClave.Text), "000")
            Leer_Loc()
            ' Leer_Loc sets bolError itself, so this reflects only the lookup result, not the
            ' earlier validation.
            If bolError Then
                Beep()
                lblNombre.Text = ""
                ErrorProv.SetError(txtClave, MsgErr(6))
                Exit Sub
            End If
            'exhibir fechas de esta localizacion
            Exhibe_parametros()
            'antes de terminar este evento eliminar errores
            ErrorProv.SetError(txtClave, "")
        End If
    End Sub

    ''' <summary>
    ''' Starts as failure and is cleared only after a row is read and columns 1, 2 and 4 all come
    ''' back as strings. So a missing key, or any of those columns holding NULL (GetString throws on
    ''' DBNull), leaves bolError True for the caller.
    ''' </summary>
    Private Sub Leer_Loc()
        bolError = True
        Try
            cnnBDCer.ConnectionString = modstrcnnBDCer
            cnnBDCer.Open()

            strPrm = "SELECT * FROM CerLoc " & _
                "WHERE CerLoc_Clave = @Clave"

            Dim objClave As Object
            ' A blank key is sent as DBNull. Under standard SQL null comparison, "CerLoc_Clave =
            ' NULL" matches no row, so the lookup fails instead of returning every location.
            If txtClave.Text.Trim = "" Then
                objClave = DBNull.Value
            Else
                objClave = txtClave.Text.Trim
            End If

            cmdCer = New SqlClient.SqlCommand(strPrm, cnnBDCer)
            cmdCer.Parameters.AddWithValue("@Clave", objClave)
            dapCer.SelectCommand = New SqlClient.SqlCommand(strPrm, cnnBDCer)
            dapCer.SelectCommand.Parameters.AddWithValue("@Clave", objClave)
            darCer = cmdCer.ExecuteReader()

            If darCer.HasRows Then
                If darCer.Read Then
                    Try
                        ' Columns are read by position from SELECT *. Column 1 is the name, 2 the
                        ' address label and 4 the day pattern, with column 3 skipped. Reordering
                        ' the table's columns changes what lands here.
                        lblNombre.Text = darCer.GetString(1)
                        lblUrl.Text = darCer.GetString(2)
                        strVec = darCer.GetString(4)
                        bolError = False
                    Catch ex As Exception
                        MessageBox.Show(ex.Message.ToString(), "Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message.ToString(), "Status", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cmdCer.Dispose()
            dapCer.Dispose()
            If Not darCer Is Nothing Then darCer.Close()
            cnnBDCer.Close()
            cnnBDCer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Position N of strVec drives box N. Only the character "1" ticks a box, and any other
    ''' character unticks it. Mid returns "" past the end of the string, so a short pattern unticks
    ''' the remaining boxes. For example "101" ticks boxes 1 and 3 and unticks 2 and everything
    ''' after. ctrlChk must hold a box for every index from 1 to intMax.
    ''' </summary>
    Private Sub Exhibe_parametros()
        For intI = 1 To intMax
            If Mid(strVec, intI, 1) = "1" Then
                ctrlChk(intI).CheckState = CheckState.Checked
            Else
                ctrlChk(intI).CheckState = CheckState.Unchecked
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True only for text that is non-empty and numeric. The first check compares without
    ''' trimming, so a key of only spaces is caught by the numeric check and gets MsgErr(2) rather
    ''' than MsgErr(0).
    ''' </summary>
    Private Function Valida_ClaveLoc() As Boolean
        Valida_ClaveLoc = False

        'validar Clave
        If txtClave.Text = "" Then
            Beep()
            ErrorProv.SetError(txtClave, MsgErr(0))
            Exit Function
        Else
            ErrorProv.SetError(txtClave, "")
        End If

        'validar clave
        If Not IsNumeric(txtClave.Text) Then
            Beep()
            ErrorProv.SetError(txtClave, MsgErr(2))
            Exit Function
        Else
            ErrorProv.SetError(txtClave, "")
        End If

        Valida_ClaveLoc = True
    End Function

    ''' <summary>
    ''' Indexes 0 to 7 are filled. Callers here use 0, 2 and 6.
    ''' </summary>
    Private Sub Msg_Error()
        MsgErr(0) = "Este campo requiere información"
        MsgErr(1) = "No se permite la comilla"
        MsgErr(2) = "Sólo números"
        MsgErr(3) = "Sólo letras"
        MsgErr(4) = "Seleccione una fecha"
        MsgErr(5) = "Opción inválida"
        MsgErr(6) = "No existe la clave de Localización"
        MsgErr(7) = "No existe la tabla de iva"
    End Sub

    ''' <summary>
    ''' Blank or whitespace-only input becomes the unquoted SQL literal NULL. Otherwise single
    ''' quotes are doubled and the trimmed text is wrapped in quotes. For example "O'Hara " becomes
    ''' "'O''Hara'".
    ''' </summary>
    Private Function PreparaStr(ByVal strValor As String) As String
        If strValor.Trim = "" Then
            PreparaStr = "NULL"
            Exit Function
        End If

        strValor = Replace(strValor, "'", "''")
        PreparaStr = "'" & strValor.Trim & "'"
    End Function

    ''' <summary>
    ''' Maps index N to CheckBoxN for N = 1 to 372, leaving index 0 unused. This must run before
    ''' Exhibe_parametros, which indexes ctrlChk directly.
    ''' </summary>
    Private Sub Carga_Controles()
        ctrlChk(1) = CheckBox1
        ctrlChk(2) = CheckBox2
        ctrlChk(3) = CheckBox3
        ctrlChk(4) = CheckBox4
        ctrlChk(5) = CheckBox5
        ctrlChk(6) = CheckBox6
        ctrlChk(7) = CheckBox7
        ctrlChk(8) = CheckBox8
        ctrlChk(9) = CheckBox9
        ctrlChk(10) = CheckBox10
        ctrlChk(11) = CheckBox11
        ctrlChk(12) = CheckBox12
        ctrlChk(13) = CheckBox13
        ctrlChk(14) = CheckBox14
        ctrlChk(15) = CheckBox15
        ctrlChk(16) = CheckBox16
        ctrlChk(17) = CheckBox17
        ctrlChk(18) = CheckBox18
        ctrlChk(19) = CheckBox19
        ctrlChk(20) = CheckBox20
        ctrlChk(21) = CheckBox21
        ctrlChk(22) = CheckBox22
        ctrlChk(23) = CheckBox23
        ctrlChk(24) = CheckBox24
        ctrlChk(25) = CheckBox25
        ctrlChk(26) = CheckBox26
        ctrlChk(27) = CheckBox27
        ctrlChk(28) = CheckBox28
        ctrlChk(29) = CheckBox29
        ctrlChk(30) = CheckBox30
        ctrlChk(31) = CheckBox31
        ctrlChk(32) = CheckBox32
        ctrlChk(33) = CheckBox33
        ctrlChk(34) = CheckBox34
        ctrlChk(35) = CheckBox35
        ctrlChk(36) = CheckBox36
        ctrlChk(37) = CheckBox37
        ctrlChk(38) = CheckBox38
        ctrlChk(39) = CheckBox39
        ctrlChk(40) = CheckBox40
        ctrlChk(41) = CheckBox41
        ctrlChk(42) = CheckBox42
        ctrlChk(43) = CheckBox43
        ctrlChk(44) = CheckBox44
        ctrlChk(45) = CheckBox45
        ctrlChk(46) = CheckBox46
        ctrlChk(47) = CheckBox47
        ctrlChk(48) = CheckBox48
        ctrlChk(49) = CheckBox49
        ctrlChk(50) = CheckBox50
        ctrlChk(51) = CheckBox51
        ctrlChk(52) = CheckBox52
        ctrlChk(53) = CheckBox53
        ctrlChk(54) = CheckBox54
        ctrlChk(55) = CheckBox55
        ctrlChk(56) = CheckBox56
        ctrlChk(57) = CheckBox57
        ctrlChk(58) = CheckBox58
        ctrlChk(59) = CheckBox59
        ctrlChk(60) = CheckBox60
        ctrlChk(61) = CheckBox61
        ctrlChk(62) = CheckBox62
        ctrlChk(63) = CheckBox63
        ctrlChk(64) = CheckBox64
        ctrlChk(65) = CheckBox65
        ctrlChk(66) = CheckBox66
        ctrlChk(67) = CheckBox67
        ctrlChk(68) = CheckBox68
        ctrlChk(69) = CheckBox69
        ctrlChk(70) = CheckBox70
        ctrlChk(71) = CheckBox71
        ctrlChk(72) = CheckBox72
        ctrlChk(73) = CheckBox73
        ctrlChk(74) = CheckBox74
        ctrlChk(75) = CheckBox75
        ctrlChk(76) = CheckBox76
        ctrlChk(77) = CheckBox77
        ctrlChk(78) = CheckBox78
        ctrlChk(79) = CheckBox79
        ctrlChk(80) = CheckBox80
        ctrlChk(81) = CheckBox81
        ctrlChk(82) = CheckBox82
        ctrlChk(83) = CheckBox83
        ctrlChk(84) = CheckBox84
        ctrlChk(85) = CheckBox85
        ctrlChk(86) = CheckBox86
        ctrlChk(87) = CheckBox87
        ctrlChk(88) = CheckBox88
        ctrlChk(89) = CheckBox89
        ctrlChk(90) = CheckBox90
        ctrlChk(91) = CheckBox91
        ctrlChk(92) = CheckBox92
        ctrlChk(93) = CheckBox93
        ctrlChk(94) = CheckBox94
        ctrlChk(95) = CheckBox95
        ctrlChk(96) = CheckBox96
        ctrlChk(97) = CheckBox97
        ctrlChk(98) = CheckBox98
        ctrlChk(99) = CheckBox99
        ctrlChk(100) = CheckBox100
        ctrlChk(101) = CheckBox101
        ctrlChk(102) = CheckBox102
        ctrlChk(103) = CheckBox103
        ctrlChk(104) = CheckBox104
        ctrlChk(105) = CheckBox105
        ctrlChk(106) = CheckBox106
        ctrlChk(107) = CheckBox107
        ctrlChk(108) = CheckBox108
        ctrlChk(109) = CheckBox109
        ctrlChk(110) = CheckBox110
        ctrlChk(111) = CheckBox111
        ctrlChk(112) = CheckBox112
        ctrlChk(113) = CheckBox113
        ctrlChk(114) = CheckBox114
        ctrlChk(115) = CheckBox115
        ctrlChk(116) = CheckBox116
        ctrlChk(117) = CheckBox117
        ctrlChk(118) = CheckBox118
        ctrlChk(119) = CheckBox119
        ctrlChk(120) = CheckBox120
        ctrlChk(121) = CheckBox121
        ctrlChk(122) = CheckBox122
        ctrlChk(123) = CheckBox123
        ctrlChk(124) = CheckBox124
        ctrlChk(125) = CheckBox125
        ctrlChk(126) = CheckBox126
        ctrlChk(127) = CheckBox127
        ctrlChk(128) = CheckBox128
        ctrlChk(129) = CheckBox129
        ctrlChk(130) = CheckBox130
        ctrlChk(131) = CheckBox131
        ctrlChk(132) = CheckBox132
        ctrlChk(133) = CheckBox133
        ctrlChk(134) = CheckBox134
        ctrlChk(135) = CheckBox135
        ctrlChk(136) = CheckBox136
        ctrlChk(137) = CheckBox137
        ctrlChk(138) = CheckBox138
        ctrlChk(139) = CheckBox139
        ctrlChk(140) = CheckBox140
        ctrlChk(141) = CheckBox141
        ctrlChk(142) = CheckBox142
        ctrlChk(143) = CheckBox143
        ctrlChk(144) = CheckBox144
        ctrlChk(145) = CheckBox145
        ctrlChk(146) = CheckBox146
        ctrlChk(147) = CheckBox147
        ctrlChk(148) = CheckBox148
        ctrlChk(149) = CheckBox149
        ctrlChk(150) = CheckBox150
        ctrlChk(151) = CheckBox151
        ctrlChk(152) = CheckBox152
        ctrlChk(153) = CheckBox153
        ctrlChk(154) = CheckBox154
        ctrlChk(155) = CheckBox155
        ctrlChk(156) = CheckBox156
        ctrlChk(157) = CheckBox157
        ctrlChk(158) = CheckBox158
        ctrlChk(159) = CheckBox159
        ctrlChk(160) = CheckBox160
        ctrlChk(161) = CheckBox161
        ctrlChk(162) = CheckBox162
        ctrlChk(163) = CheckBox163
        ctrlChk(164) = CheckBox164
        ctrlChk(165) = CheckBox165
        ctrlChk(166) = CheckBox166
        ctrlChk(167) = CheckBox167
        ctrlChk(168) = CheckBox168
        ctrlChk(169) = CheckBox169
        ctrlChk(170) = CheckBox170
        ctrlChk(171) = CheckBox171
        ctrlChk(172) = CheckBox172
        ctrlChk(173) = CheckBox173
        ctrlChk(174) = CheckBox174
        ctrlChk(175) = CheckBox175
        ctrlChk(176) = CheckBox176
        ctrlChk(177) = CheckBox177
        ctrlChk(178) = CheckBox178
        ctrlChk(179) = CheckBox179
        ctrlChk(180) = CheckBox180
        ctrlChk(181) = CheckBox181
        ctrlChk(182) = CheckBox182
        ctrlChk(183) = CheckBox183
        ctrlChk(184) = CheckBox184
        ctrlChk(185) = CheckBox185
        ctrlChk(186) = CheckBox186
        ctrlChk(187) = CheckBox187
        ctrlChk(188) = CheckBox188
        ctrlChk(189) = CheckBox189
        ctrlChk(190) = CheckBox190
        ctrlChk(191) = CheckBox191
        ctrlChk(192) = CheckBox192
        ctrlChk(193) = CheckBox193
        ctrlChk(194) = CheckBox194
        ctrlChk(195) = CheckBox195
        ctrlChk(196) = CheckBox196
        ctrlChk(197) = CheckBox197
        ctrlChk(198) = CheckBox198
        ctrlChk(199) = CheckBox199
        ctrlChk(200) = CheckBox200
        ctrlChk(201) = CheckBox201
        ctrlChk(202) = CheckBox202
        ctrlChk(203) = CheckBox203
        ctrlChk(204) = CheckBox204
        ctrlChk(205) = CheckBox205
        ctrlChk(206) = CheckBox206
        ctrlChk(207) = CheckBox207
        ctrlChk(208) = CheckBox208
        ctrlChk(209) = CheckBox209
        ctrlChk(210) = CheckBox210
        ctrlChk(211) = CheckBox211
        ctrlChk(212) = CheckBox212
        ctrlChk(213) = CheckBox213
        ctrlChk(214) = CheckBox214
        ctrlChk(215) = CheckBox215
        ctrlChk(216) = CheckBox216
        ctrlChk(217) = CheckBox217
        ctrlChk(218) = CheckBox218
        ctrlChk(219) = CheckBox219
        ctrlChk(220) = CheckBox220
        ctrlChk(221) = CheckBox221
        ctrlChk(222) = CheckBox222
        ctrlChk(223) = CheckBox223
        ctrlChk(224) = CheckBox224
        ctrlChk(225) = CheckBox225
        ctrlChk(226) = CheckBox226
        ctrlChk(227) = CheckBox227
        ctrlChk(228) = CheckBox228
        ctrlChk(229) = CheckBox229
        ctrlChk(230) = CheckBox230
        ctrlChk(231) = CheckBox231
        ctrlChk(232) = CheckBox232
        ctrlChk(233) = CheckBox233
        ctrlChk(234) = CheckBox234
        ctrlChk(235) = CheckBox235
        ctrlChk(236) = CheckBox236
        ctrlChk(237) = CheckBox237
        ctrlChk(238) = CheckBox238
        ctrlChk(239) = CheckBox239
        ctrlChk(240) = CheckBox240
        ctrlChk(241) = CheckBox241
        ctrlChk(242) = CheckBox242
        ctrlChk(243) = CheckBox243
        ctrlChk(244) = CheckBox244
        ctrlChk(245) = CheckBox245
        ctrlChk(246) = CheckBox246
        ctrlChk(247) = CheckBox247
        ctrlChk(248) = CheckBox248
        ctrlChk(249) = CheckBox249
        ctrlChk(250) = CheckBox250
        ctrlChk(251) = CheckBox251
        ctrlChk(252) = CheckBox252
        ctrlChk(253) = CheckBox253
        ctrlChk(254) = CheckBox254
        ctrlChk(255) = CheckBox255
        ctrlChk(256) = CheckBox256
        ctrlChk(257) = CheckBox257
        ctrlChk(258) = CheckBox258
        ctrlChk(259) = CheckBox259
        ctrlChk(260) = CheckBox260
        ctrlChk(261) = CheckBox261
        ctrlChk(262) = CheckBox262
        ctrlChk(263) = CheckBox263
        ctrlChk(264) = CheckBox264
        ctrlChk(265) = CheckBox265
        ctrlChk(266) = CheckBox266
        ctrlChk(267) = CheckBox267
        ctrlChk(268) = CheckBox268
        ctrlChk(269) = CheckBox269
        ctrlChk(270) = CheckBox270
        ctrlChk(271) = CheckBox271
        ctrlChk(272) = CheckBox272
        ctrlChk(273) = CheckBox273
        ctrlChk(274) = CheckBox274
        ctrlChk(275) = CheckBox275
        ctrlChk(276) = CheckBox276
        ctrlChk(277) = CheckBox277
        ctrlChk(278) = CheckBox278
        ctrlChk(279) = CheckBox279
        ctrlChk(280) = CheckBox280
        ctrlChk(281) = CheckBox281
        ctrlChk(282) = CheckBox282
        ctrlChk(283) = CheckBox283
        ctrlChk(284) = CheckBox284
        ctrlChk(285) = CheckBox285
        ctrlChk(286) = CheckBox286
        ctrlChk(287) = CheckBox287
        ctrlChk(288) = CheckBox288
        ctrlChk(289) = CheckBox289
        ctrlChk(290) = CheckBox290
        ctrlChk(291) = CheckBox291
        ctrlChk(292) = CheckBox292
        ctrlChk(293) = CheckBox293
        ctrlChk(294) = CheckBox294
        ctrlChk(295) = CheckBox295
        ctrlChk(296) = CheckBox296
        ctrlChk(297) = CheckBox297
        ctrlChk(298) = CheckBox298
        ctrlChk(299) = CheckBox299
        ctrlChk(300) = CheckBox300
        ctrlChk(301) = CheckBox301
        ctrlChk(302) = CheckBox302
        ctrlChk(303) = CheckBox303
        ctrlChk(304) = CheckBox304
        ctrlChk(305) = CheckBox305
        ctrlChk(306) = CheckBox306
        ctrlChk(307) = CheckBox307
        ctrlChk(308) = CheckBox308
        ctrlChk(309) = CheckBox309
        ctrlChk(310) = CheckBox310
        ctrlChk(311) = CheckBox311
        ctrlChk(312) = CheckBox312
        ctrlChk(313) = CheckBox313
        ctrlChk(314) = CheckBox314
        ctrlChk(315) = CheckBox315
        ctrlChk(316) = CheckBox316
        ctrlChk(317) = CheckBox317
        ctrlChk(318) = CheckBox318
        ctrlChk(319) = CheckBox319
        ctrlChk(320) = CheckBox320
        ctrlChk(321) = CheckBox321
        ctrlChk(322) = CheckBox322
        ctrlChk(323) = CheckBox323
        ctrlChk(324) = CheckBox324
        ctrlChk(325) = CheckBox325
        ctrlChk(326) = CheckBox326
        ctrlChk(327) = CheckBox327
        ctrlChk(328) = CheckBox328
        ctrlChk(329) = CheckBox329
        ctrlChk(330) = CheckBox330
        ctrlChk(331) = CheckBox331
        ctrlChk(332) = CheckBox332
        ctrlChk(333) = CheckBox333
        ctrlChk(334) = CheckBox334
        ctrlChk(335) = CheckBox335
        ctrlChk(336) = CheckBox336
        ctrlChk(337) = CheckBox337
        ctrlChk(338) = CheckBox338
        ctrlChk(339) = CheckBox339
        ctrlChk(340) = CheckBox340
        ctrlChk(341) = CheckBox341
        ctrlChk(342) = CheckBox342
        ctrlChk(343) = CheckBox343
        ctrlChk(344) = CheckBox344
        ctrlChk(345) = CheckBox345
        ctrlChk(346) = CheckBox346
        ctrlChk(347) = CheckBox347
        ctrlChk(348) = CheckBox348
        ctrlChk(349) = CheckBox349
        ctrlChk(350) = CheckBox350
        ctrlChk(351) = CheckBox351
        ctrlChk(352) = CheckBox352
        ctrlChk(353) = CheckBox353
        ctrlChk(354) = CheckBox354
        ctrlChk(355) = CheckBox355
        ctrlChk(356) = CheckBox356
        ctrlChk(357) = CheckBox357
        ctrlChk(358) = CheckBox358
        ctrlChk(359) = CheckBox359
        ctrlChk(360) = CheckBox360
        ctrlChk(361) = CheckBox361
        ctrlChk(362) = CheckBox362
        ctrlChk(363) = CheckBox363
        ctrlChk(364) = CheckBox364
        ctrlChk(365) = CheckBox365
        ctrlChk(366) = CheckBox366
        ctrlChk(367) = CheckBox367
        ctrlChk(368) = CheckBox368
        ctrlChk(369) = CheckBox369
        ctrlChk(370) = CheckBox370
        ctrlChk(371) = CheckBox371
        ctrlChk(372) = CheckBox372
    End Sub

End Class
