Partial Public Class frmCer_ConsultaDiasReg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    '''<summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.CheckBox342 = New System.Windows.Forms.CheckBox
        Me.CheckBox343 = New System.Windows.Forms.CheckBox
        Me.CheckBox344 = New System.Windows.Forms.CheckBox
        Me.CheckBox345 = New System.Windows.Forms.CheckBox
        Me.CheckBox346 = New System.Windows.Forms.CheckBox
        Me.CheckBox347 = New System.Windows.Forms.CheckBox
        Me.CheckBox348 = New System.Windows.Forms.CheckBox
        Me.CheckBox349 = New System.Windows.Forms.CheckBox
        Me.CheckBox350 = New System.Windows.Forms.CheckBox
        Me.CheckBox351 = New System.Windows.Forms.CheckBox
        Me.CheckBox352 = New System.Windows.Forms.CheckBox
        Me.CheckBox353 = New System.Windows.Forms.CheckBox
        Me.CheckBox354 = New System.Windows.Forms.CheckBox
        Me.CheckBox355 = New System.Windows.Forms.CheckBox
        Me.CheckBox356 = New System.Windows.Forms.CheckBox
        Me.CheckBox357 = New System.Windows.Forms.CheckBox
        Me.CheckBox358 = New System.Windows.Forms.CheckBox
        Me.CheckBox359 = New System.Windows.Forms.CheckBox
        Me.CheckBox360 = New System.Windows.Forms.CheckBox
        Me.CheckBox361 = New System.Windows.Forms.CheckBox
        Me.CheckBox362 = New System.Windows.Forms.CheckBox
        Me.CheckBox363 = New System.Windows.Forms.CheckBox
        Me.CheckBox364 = New System.Windows.Forms.CheckBox
        Me.CheckBox365 = New System.Windows.Forms.CheckBox
        Me.CheckBox366 = New System.Windows.Forms.CheckBox
        Me.CheckBox367 = New System.Windows.Forms.CheckBox
        Me.CheckBox368 = New System.Windows.Forms.CheckBox
        Me.CheckBox369 = New System.Windows.Forms.CheckBox
        Me.CheckBox370 = New System.Windows.Forms.CheckBox
        Me.CheckBox371 = New System.Windows.Forms.CheckBox
        Me.CheckBox372 = New System.Windows.Forms.CheckBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.CheckBox311 = New System.Windows.Forms.CheckBox
        Me.CheckBox312 = New System.Windows.Forms.CheckBox
        Me.CheckBox313 = New System.Windows.Forms.CheckBox
        Me.CheckBox314 = New System.Windows.Forms.CheckBox
        Me.CheckBox315 = New System.Windows.Forms.CheckBox
        Me.CheckBox316 = New System.Windows.Forms.CheckBox
        Me.CheckBox317 = New System.Windows.Forms.CheckBox
        Me.CheckBox318 = New System.Windows.Forms.CheckBox
        Me.CheckBox319 = New System.Windows.Forms.CheckBox
        Me.CheckBox320 = New System.Windows.Forms.CheckBox
        Me.CheckBox321 = New System.Windows.Forms.CheckBox
        Me.CheckBox322 = New System.Windows.Forms.CheckBox
        Me.CheckBox323 = New System.Windows.Forms.CheckBox
        Me.CheckBox324 = New System.Windows.Forms.CheckBox
        Me.CheckBox325 = New System.Windows.Forms.CheckBox
        Me.CheckBox326 = New System.Windows.Forms.CheckBox
        Me.CheckBox327 = New System.Windows.Forms.CheckBox
        Me.CheckBox328 = New System.Windows.Forms.CheckBox
        Me.CheckBox329 = New System.Windows.Forms.CheckBox
        Me.CheckBox330 = New System.Windows.Forms.CheckBox
        Me.CheckBox331 = New System.Windows.Forms.CheckBox
        Me.CheckBox332 = New System.Windows.Forms.CheckBox
        Me.CheckBox333 = New System.Windows.Forms.CheckBox
        Me.CheckBox334 = New System.Windows.Forms.CheckBox
        Me.CheckBox335 = New System.Windows.Forms.CheckBox
        Me.CheckBox336 = New System.Windows.Forms.CheckBox
        Me.CheckBox337 = New System.Windows.Forms.CheckBox
        Me.CheckBox338 = New System.Windows.Forms.CheckBox
        Me.CheckBox339 = New System.Windows.Forms.CheckBox
        Me.CheckBox340 = New System.Windows.Forms.CheckBox
        Me.CheckBox341 = New System.Windows.Forms.CheckBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.CheckBox280 = New System.Windows.Forms.CheckBox
        Me.CheckBox281 = New System.Windows.Forms.CheckBox
        Me.CheckBox282 = New System.Windows.Forms.CheckBox
        Me.CheckBox283 = New System.Windows.Forms.CheckBox
        Me.CheckBox284 = New System.Windows.Forms.CheckBox
        Me.CheckBox285 = New System.Windows.Forms.CheckBox
        Me.CheckBox286 = New System.Windows.Forms.CheckBox
        Me.CheckBox287 = New System.Windows.Forms.CheckBox
        Me.CheckBox288 = New System.Windows.Forms.CheckBox
        Me.CheckBox289 = New System.Windows.Forms.CheckBox
        Me.CheckBox290 = New System.Windows.Forms.CheckBox
        Me.CheckBox291 = New System.Windows.Forms.CheckBox
        Me.CheckBox292 = New System.Windows.Forms.CheckBox
        Me.CheckBox293 = New System.Windows.Forms.CheckBox
        Me.CheckBox294 = New System.Windows.Forms.CheckBox
        Me.CheckBox295 = New System.Windows.Forms.CheckBox
        Me.CheckBox296 = New System.Windows.Forms.CheckBox
        Me.CheckBox297 = New System.Windows.Forms.CheckBox
        Me.CheckBox298 = New System.Windows.Forms.CheckBox
        Me.CheckBox299 = New System.Windows.Forms.CheckBox
        Me.CheckBox300 = New System.Windows.Forms.CheckBox
        Me.CheckBox301 = New System.Windows.Forms.CheckBox
        Me.CheckBox302 = New System.Windows.Forms.CheckBox
        Me.CheckBox303 = New System.Windows.Forms.CheckBox
        Me.CheckBox304 = New System.Windows.Forms.CheckBox
        Me.CheckBox305 = New System.Windows.Forms.CheckBox
        Me.CheckBox306 = New System.Windows.Forms.CheckBox
        Me.CheckBox307 = New System.Windows.Forms.CheckBox
        Me.CheckBox308 = New System.Windows.Forms.CheckBox
        Me.CheckBox309 = New System.Windows.Forms.CheckBox
        Me.CheckBox310 = New System.Windows.Forms.CheckBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.CheckBox249 = New System.Windows.Forms.CheckBox
        Me.CheckBox250 = New System.Windows.Forms.CheckBox
        Me.CheckBox251 = New System.Windows.Forms.CheckBox
        Me.CheckBox252 = New System.Windows.Forms.CheckBox
        Me.CheckBox253 = New System.Windows.Forms.CheckBox
        Me.CheckBox254 = New System.Windows.Forms.CheckBox
        Me.CheckBox255 = New System.Windows.Forms.CheckBox
        Me.CheckBox256 = New System.Windows.Forms.CheckBox
        Me.CheckBox257 = New System.Windows.Forms.CheckBox
        Me.CheckBox258 = New System.Windows.Forms.CheckBox
        Me.CheckBox259 = New System.Windows.Forms.CheckBox
        Me.CheckBox260 = New System.Windows.Forms.CheckBox
        Me.CheckBox261 = New System.Windows.Forms.CheckBox
        Me.CheckBox262 = New System.Windows.Forms.CheckBox
        Me.CheckBox263 = New System.Windows.Forms.CheckBox
        Me.CheckBox264 = New System.Windows.Forms.CheckBox
        Me.CheckBox265 = New System.Windows.Forms.CheckBox
        Me.CheckBox266 = New System.Windows.Forms.CheckBox
        Me.CheckBox267 = New System.Windows.Forms.CheckBox
        Me.CheckBox268 = New System.Windows.Forms.CheckBox
        Me.CheckBox269 = New System.Windows.Forms.CheckBox
        Me.CheckBox270 = New System.Windows.Forms.CheckBox
        Me.CheckBox271 = New System.Windows.Forms.CheckBox
        Me.CheckBox272 = New System.Windows.Forms.CheckBox
        Me.CheckBox273 = New System.Windows.Forms.CheckBox
        Me.CheckBox274 = New System.Windows.Forms.CheckBox
        Me.CheckBox275 = New System.Windows.Forms.CheckBox
        Me.CheckBox276 = New System.Windows.Forms.CheckBox
        Me.CheckBox277 = New System.Windows.Forms.CheckBox
        Me.CheckBox278 = New System.Windows.Forms.CheckBox
        Me.CheckBox279 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.CheckBox218 = New System.Windows.Forms.CheckBox
        Me.CheckBox219 = New System.Windows.Forms.CheckBox
        Me.CheckBox220 = New System.Windows.Forms.CheckBox
        Me.CheckBox221 = New System.Windows.Forms.CheckBox
        Me.CheckBox222 = New System.Windows.Forms.CheckBox
        Me.CheckBox223 = New System.Windows.Forms.CheckBox
        Me.CheckBox224 = New System.Windows.Forms.CheckBox
        Me.CheckBox225 = New System.Windows.Forms.CheckBox
        Me.CheckBox226 = New System.Windows.Forms.CheckBox
        Me.CheckBox227 = New System.Windows.Forms.CheckBox
        Me.CheckBox228 = New System.Windows.Forms.CheckBox
        Me.CheckBox229 = New System.Windows.Forms.CheckBox
        Me.CheckBox230 = New System.Windows.Forms.CheckBox
        Me.CheckBox231 = New System.Windows.Forms.CheckBox
        Me.CheckBox232 = New System.Windows.Forms.CheckBox
        Me.CheckBox233 = New System.Windows.Forms.CheckBox
        Me.CheckBox234 = New System.Windows.Forms.CheckBox
        Me.CheckBox235 = New System.Windows.Forms.CheckBox
        Me.CheckBox236 = New System.Windows.Forms.CheckBox
        Me.CheckBox237 = New System.Windows.Forms.CheckBox
        Me.CheckBox238 = New System.Windows.Forms.CheckBox
        Me.CheckBox239 = New System.Windows.Forms.CheckBox
        Me.CheckBox240 = New System.Windows.Forms.CheckBox
        Me.CheckBox241 = New System.Windows.Forms.CheckBox
        Me.CheckBox242 = New System.Windows.Forms.CheckBox
        Me.CheckBox243 = New System.Windows.Forms.CheckBox
        Me.CheckBox244 = New System.Windows.Forms.CheckBox
        Me.CheckBox245 = New System.Windows.Forms.CheckBox
        Me.CheckBox246 = New System.Windows.Forms.CheckBox
        Me.CheckBox247 = New System.Windows.Forms.CheckBox
        Me.CheckBox248 = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.CheckBox187 = New System.Windows.Forms.CheckBox
        Me.CheckBox188 = New System.Windows.Forms.CheckBox
        Me.CheckBox189 = New System.Windows.Forms.CheckBox
        Me.CheckBox190 = New System.Windows.Forms.CheckBox
        Me.CheckBox191 = New System.Windows.Forms.CheckBox
        Me.CheckBox192 = New System.Windows.Forms.CheckBox
        Me.CheckBox193 = New System.Windows.Forms.CheckBox
        Me.CheckBox194 = New System.Windows.Forms.CheckBox
        Me.CheckBox195 = New System.Windows.Forms.CheckBox
        Me.CheckBox196 = New System.Windows.Forms.CheckBox
        Me.CheckBox197 = New System.Windows.Forms.CheckBox
        Me.CheckBox198 = New System.Windows.Forms.CheckBox
        Me.CheckBox199 = New System.Windows.Forms.CheckBox
        Me.CheckBox200 = New System.Windows.Forms.CheckBox
        Me.CheckBox201 = New System.Windows.Forms.CheckBox
        Me.CheckBox202 = New System.Windows.Forms.CheckBox
        Me.CheckBox203 = New System.Windows.Forms.CheckBox
        Me.CheckBox204 = New System.Windows.Forms.CheckBox
        Me.CheckBox205 = New System.Windows.Forms.CheckBox
        Me.CheckBox206 = New System.Windows.Forms.CheckBox
        Me.CheckBox207 = New System.Windows.Forms.CheckBox
        Me.CheckBox208 = New System.Windows.Forms.CheckBox
        Me.CheckBox209 = New System.Windows.Forms.CheckBox
        Me.CheckBox210 = New System.Windows.Forms.CheckBox
        Me.CheckBox211 = New System.Windows.Forms.CheckBox
        Me.CheckBox212 = New System.Windows.Forms.CheckBox
        Me.CheckBox213 = New System.Windows.Forms.CheckBox
        Me.CheckBox214 = New System.Windows.Forms.CheckBox
        Me.CheckBox215 = New System.Windows.Forms.CheckBox
        Me.CheckBox216 = New System.Windows.Forms.CheckBox
        Me.CheckBox217 = New System.Windows.Forms.CheckBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.CheckBox156 = New System.Windows.Forms.CheckBox
        Me.CheckBox157 = New System.Windows.Forms.CheckBox
        Me.CheckBox158 = New System.Windows.Forms.CheckBox
        Me.CheckBox159 = New System.Windows.Forms.CheckBox
        Me.CheckBox160 = New System.Windows.Forms.CheckBox
        Me.CheckBox161 = New System.Windows.Forms.CheckBox
        Me.CheckBox162 = New System.Windows.Forms.CheckBox
        Me.CheckBox163 = New System.Windows.Forms.CheckBox
        Me.CheckBox164 = New System.Windows.Forms.CheckBox
        Me.CheckBox165 = New System.Windows.Forms.CheckBox
        Me.CheckBox166 = New System.Windows.Forms.CheckBox
        Me.CheckBox167 = New System.Windows.Forms.CheckBox
        Me.CheckBox168 = New System.Windows.Forms.CheckBox
        Me.CheckBox169 = New System.Windows.Forms.CheckBox
        Me.CheckBox170 = New System.Windows.Forms.CheckBox
        Me.CheckBox171 = New System.Windows.Forms.CheckBox
        Me.CheckBox172 = New System.Windows.Forms.CheckBox
        Me.CheckBox173 = New System.Windows.Forms.CheckBox
        Me.CheckBox174 = New System.Windows.Forms.CheckBox
        Me.CheckBox175 = New System.Windows.Forms.CheckBox
        Me.CheckBox176 = New System.Windows.Forms.CheckBox
        Me.CheckBox177 = New System.Windows.Forms.CheckBox
        Me.CheckBox178 = New System.Windows.Forms.CheckBox
        Me.CheckBox179 = New System.Windows.Forms.CheckBox
        Me.CheckBox180 = New System.Windows.Forms.CheckBox
        Me.CheckBox181 = New System.Windows.Forms.CheckBox
        Me.CheckBox182 = New System.Windows.Forms.CheckBox
        Me.CheckBox183 = New System.Windows.Forms.CheckBox
        Me.CheckBox184 = New System.Windows.Forms.CheckBox
        Me.CheckBox185 = New System.Windows.Forms.CheckBox
        Me.CheckBox186 = New System.Windows.Forms.CheckBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.CheckBox125 = New System.Windows.Forms.CheckBox
        Me.CheckBox126 = New System.Windows.Forms.CheckBox
        Me.CheckBox127 = New System.Windows.Forms.CheckBox
        Me.CheckBox128 = New System.Windows.Forms.CheckBox
        Me.CheckBox129 = New System.Windows.Forms.CheckBox
        Me.CheckBox130 = New System.Windows.Forms.CheckBox
        Me.CheckBox131 = New System.Windows.Forms.CheckBox
        Me.CheckBox132 = New System.Windows.Forms.CheckBox
        Me.CheckBox133 = New System.Windows.Forms.CheckBox
        Me.CheckBox134 = New System.Windows.Forms.CheckBox
        Me.CheckBox135 = New System.Windows.Forms.CheckBox
        Me.CheckBox136 = New System.Windows.Forms.CheckBox
        Me.CheckBox137 = New System.Windows.Forms.CheckBox
        Me.CheckBox138 = New System.Windows.Forms.CheckBox
        Me.CheckBox139 = New System.Windows.Forms.CheckBox
        Me.CheckBox140 = New System.Windows.Forms.CheckBox
        Me.CheckBox141 = New System.Windows.Forms.CheckBox
        Me.CheckBox142 = New System.Windows.Forms.CheckBox
        Me.CheckBox143 = New System.Windows.Forms.CheckBox
        Me.CheckBox144 = New System.Windows.Forms.CheckBox
        Me.CheckBox145 = New System.Windows.Forms.CheckBox
        Me.CheckBox146 = New System.Windows.Forms.CheckBox
        Me.CheckBox147 = New System.Windows.Forms.CheckBox
        Me.CheckBox148 = New System.Windows.Forms.CheckBox
        Me.CheckBox149 = New System.Windows.Forms.CheckBox
        Me.CheckBox150 = New System.Windows.Forms.CheckBox
        Me.CheckBox151 = New System.Windows.Forms.CheckBox
        Me.CheckBox152 = New System.Windows.Forms.CheckBox
        Me.CheckBox153 = New System.Windows.Forms.CheckBox
        Me.CheckBox154 = New System.Windows.Forms.CheckBox
        Me.CheckBox155 = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.CheckBox94 = New System.Windows.Forms.CheckBox
        Me.CheckBox95 = New System.Windows.Forms.CheckBox
        Me.CheckBox96 = New System.Windows.Forms.CheckBox
        Me.CheckBox97 = New System.Windows.Forms.CheckBox
        Me.CheckBox98 = New System.Windows.Forms.CheckBox
        Me.CheckBox99 = New System.Windows.Forms.CheckBox
        Me.CheckBox100 = New System.Windows.Forms.CheckBox
        Me.CheckBox101 = New System.Windows.Forms.CheckBox
        Me.CheckBox102 = New System.Windows.Forms.CheckBox
        Me.CheckBox103 = New System.Windows.Forms.CheckBox
        Me.CheckBox104 = New System.Windows.Forms.CheckBox
        Me.CheckBox105 = New System.Windows.Forms.CheckBox
        Me.CheckBox106 = New System.Windows.Forms.CheckBox
        Me.CheckBox107 = New System.Windows.Forms.CheckBox
        Me.CheckBox108 = New System.Windows.Forms.CheckBox
        Me.CheckBox109 = New System.Windows.Forms.CheckBox
        Me.CheckBox110 = New System.Windows.Forms.CheckBox
        Me.CheckBox111 = New System.Windows.Forms.CheckBox
        Me.CheckBox112 = New System.Windows.Forms.CheckBox
        Me.CheckBox113 = New System.Windows.Forms.CheckBox
        Me.CheckBox114 = New System.Windows.Forms.CheckBox
        Me.CheckBox115 = New System.Windows.Forms.CheckBox
        Me.CheckBox116 = New System.Windows.Forms.CheckBox
        Me.CheckBox117 = New System.Windows.Forms.CheckBox
        Me.CheckBox118 = New System.Windows.Forms.CheckBox
        Me.CheckBox119 = New System.Windows.Forms.CheckBox
        Me.CheckBox120 = New System.Windows.Forms.CheckBox
        Me.CheckBox121 = New System.Windows.Forms.CheckBox
        Me.CheckBox122 = New System.Windows.Forms.CheckBox
        Me.CheckBox123 = New System.Windows.Forms.CheckBox
        Me.CheckBox124 = New System.Windows.Forms.CheckBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.CheckBox63 = New System.Windows.Forms.CheckBox
        Me.CheckBox64 = New System.Windows.Forms.CheckBox
        Me.CheckBox65 = New System.Windows.Forms.CheckBox
        Me.CheckBox66 = New System.Windows.Forms.CheckBox
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.CheckBox74 = New System.Windows.Forms.CheckBox
        Me.CheckBox75 = New System.Windows.Forms.CheckBox
        Me.CheckBox76 = New System.Windows.Forms.CheckBox
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox78 = New System.Windows.Forms.CheckBox
        Me.CheckBox79 = New System.Windows.Forms.CheckBox
        Me.CheckBox80 = New System.Windows.Forms.CheckBox
        Me.CheckBox81 = New System.Windows.Forms.CheckBox
        Me.CheckBox82 = New System.Windows.Forms.CheckBox
        Me.CheckBox83 = New System.Windows.Forms.CheckBox
        Me.CheckBox84 = New System.Windows.Forms.CheckBox
        Me.CheckBox85 = New System.Windows.Forms.CheckBox
        Me.CheckBox86 = New System.Windows.Forms.CheckBox
        Me.CheckBox87 = New System.Windows.Forms.CheckBox
        Me.CheckBox88 = New System.Windows.Forms.CheckBox
        Me.CheckBox89 = New System.Windows.Forms.CheckBox
        Me.CheckBox90 = New System.Windows.Forms.CheckBox
        Me.CheckBox91 = New System.Windows.Forms.CheckBox
        Me.CheckBox92 = New System.Windows.Forms.CheckBox
        Me.CheckBox93 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.CheckBox42 = New System.Windows.Forms.CheckBox
        Me.CheckBox43 = New System.Windows.Forms.CheckBox
        Me.CheckBox44 = New System.Windows.Forms.CheckBox
        Me.CheckBox45 = New System.Windows.Forms.CheckBox
        Me.CheckBox46 = New System.Windows.Forms.CheckBox
        Me.CheckBox47 = New System.Windows.Forms.CheckBox
        Me.CheckBox48 = New System.Windows.Forms.CheckBox
        Me.CheckBox49 = New System.Windows.Forms.CheckBox
        Me.CheckBox50 = New System.Windows.Forms.CheckBox
        Me.CheckBox51 = New System.Windows.Forms.CheckBox
        Me.CheckBox52 = New System.Windows.Forms.CheckBox
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.CheckBox54 = New System.Windows.Forms.CheckBox
        Me.CheckBox55 = New System.Windows.Forms.CheckBox
        Me.CheckBox56 = New System.Windows.Forms.CheckBox
        Me.CheckBox57 = New System.Windows.Forms.CheckBox
        Me.CheckBox58 = New System.Windows.Forms.CheckBox
        Me.CheckBox59 = New System.Windows.Forms.CheckBox
        Me.CheckBox60 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.PicLogo = New System.Windows.Forms.PictureBox
        Me.txtClave = New System.Windows.Forms.TextBox
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuConLoc = New System.Windows.Forms.MenuItem
        Me.Label46 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblUrl = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.ErrorProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(40, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "01"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Ene"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(44, 24)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox1.TabIndex = 2
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(68, 24)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox2.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(64, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "02"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(92, 24)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(88, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "03"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(116, 24)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(112, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "04"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(140, 24)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox5.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(136, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 16)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "05"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(164, 24)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox6.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(160, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "06"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(188, 24)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox7.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(184, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "07"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(212, 24)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox8.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(208, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "08"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(236, 24)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox9.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(232, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "09"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(260, 24)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox10.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(40, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "10"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(284, 24)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox11.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(280, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "11"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(308, 24)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox12.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(304, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "12"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(332, 24)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox13.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(328, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "13"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(356, 24)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox14.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(352, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 16)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "14"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(380, 24)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox15.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(376, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 16)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "15"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(404, 24)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox16.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(400, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 16)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "16"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(428, 24)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox17.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(424, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 16)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "17"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(452, 24)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox18.TabIndex = 36
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(448, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 16)
        Me.Label19.TabIndex = 35
        Me.Label19.Text = "18"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(476, 24)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox19.TabIndex = 38
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(472, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 16)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "19"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(500, 24)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox20.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(496, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "20"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(524, 24)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox21.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(520, 8)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 16)
        Me.Label22.TabIndex = 41
        Me.Label22.Text = "21"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(548, 24)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox22.TabIndex = 44
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(544, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 16)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "22"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(572, 24)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox23.TabIndex = 46
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(568, 8)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 16)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "23"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(596, 24)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox24.TabIndex = 48
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(592, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 47
        Me.Label25.Text = "24"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(620, 24)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox25.TabIndex = 50
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(616, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(24, 16)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "25"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(644, 24)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox26.TabIndex = 52
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Location = New System.Drawing.Point(640, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(24, 16)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "26"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(668, 24)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox27.TabIndex = 54
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Location = New System.Drawing.Point(664, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(24, 16)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "27"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(692, 24)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox28.TabIndex = 56
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(688, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 16)
        Me.Label29.TabIndex = 55
        Me.Label29.Text = "28"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(716, 24)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox29.TabIndex = 58
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(712, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 16)
        Me.Label30.TabIndex = 57
        Me.Label30.Text = "29"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(740, 24)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox30.TabIndex = 60
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(736, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(24, 16)
        Me.Label31.TabIndex = 59
        Me.Label31.Text = "30"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(764, 24)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox31.TabIndex = 62
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label32.Location = New System.Drawing.Point(760, 8)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 16)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "31"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.CheckBox342)
        Me.GroupBox2.Controls.Add(Me.CheckBox343)
        Me.GroupBox2.Controls.Add(Me.CheckBox344)
        Me.GroupBox2.Controls.Add(Me.CheckBox345)
        Me.GroupBox2.Controls.Add(Me.CheckBox346)
        Me.GroupBox2.Controls.Add(Me.CheckBox347)
        Me.GroupBox2.Controls.Add(Me.CheckBox348)
        Me.GroupBox2.Controls.Add(Me.CheckBox349)
        Me.GroupBox2.Controls.Add(Me.CheckBox350)
        Me.GroupBox2.Controls.Add(Me.CheckBox351)
        Me.GroupBox2.Controls.Add(Me.CheckBox352)
        Me.GroupBox2.Controls.Add(Me.CheckBox353)
        Me.GroupBox2.Controls.Add(Me.CheckBox354)
        Me.GroupBox2.Controls.Add(Me.CheckBox355)
        Me.GroupBox2.Controls.Add(Me.CheckBox356)
        Me.GroupBox2.Controls.Add(Me.CheckBox357)
        Me.GroupBox2.Controls.Add(Me.CheckBox358)
        Me.GroupBox2.Controls.Add(Me.CheckBox359)
        Me.GroupBox2.Controls.Add(Me.CheckBox360)
        Me.GroupBox2.Controls.Add(Me.CheckBox361)
        Me.GroupBox2.Controls.Add(Me.CheckBox362)
        Me.GroupBox2.Controls.Add(Me.CheckBox363)
        Me.GroupBox2.Controls.Add(Me.CheckBox364)
        Me.GroupBox2.Controls.Add(Me.CheckBox365)
        Me.GroupBox2.Controls.Add(Me.CheckBox366)
        Me.GroupBox2.Controls.Add(Me.CheckBox367)
        Me.GroupBox2.Controls.Add(Me.CheckBox368)
        Me.GroupBox2.Controls.Add(Me.CheckBox369)
        Me.GroupBox2.Controls.Add(Me.CheckBox370)
        Me.GroupBox2.Controls.Add(Me.CheckBox371)
        Me.GroupBox2.Controls.Add(Me.CheckBox372)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.CheckBox311)
        Me.GroupBox2.Controls.Add(Me.CheckBox312)
        Me.GroupBox2.Controls.Add(Me.CheckBox313)
        Me.GroupBox2.Controls.Add(Me.CheckBox314)
        Me.GroupBox2.Controls.Add(Me.CheckBox315)
        Me.GroupBox2.Controls.Add(Me.CheckBox316)
        Me.GroupBox2.Controls.Add(Me.CheckBox317)
        Me.GroupBox2.Controls.Add(Me.CheckBox318)
        Me.GroupBox2.Controls.Add(Me.CheckBox319)
        Me.GroupBox2.Controls.Add(Me.CheckBox320)
        Me.GroupBox2.Controls.Add(Me.CheckBox321)
        Me.GroupBox2.Controls.Add(Me.CheckBox322)
        Me.GroupBox2.Controls.Add(Me.CheckBox323)
        Me.GroupBox2.Controls.Add(Me.CheckBox324)
        Me.GroupBox2.Controls.Add(Me.CheckBox325)
        Me.GroupBox2.Controls.Add(Me.CheckBox326)
        Me.GroupBox2.Controls.Add(Me.CheckBox327)
        Me.GroupBox2.Controls.Add(Me.CheckBox328)
        Me.GroupBox2.Controls.Add(Me.CheckBox329)
        Me.GroupBox2.Controls.Add(Me.CheckBox330)
        Me.GroupBox2.Controls.Add(Me.CheckBox331)
        Me.GroupBox2.Controls.Add(Me.CheckBox332)
        Me.GroupBox2.Controls.Add(Me.CheckBox333)
        Me.GroupBox2.Controls.Add(Me.CheckBox334)
        Me.GroupBox2.Controls.Add(Me.CheckBox335)
        Me.GroupBox2.Controls.Add(Me.CheckBox336)
        Me.GroupBox2.Controls.Add(Me.CheckBox337)
        Me.GroupBox2.Controls.Add(Me.CheckBox338)
        Me.GroupBox2.Controls.Add(Me.CheckBox339)
        Me.GroupBox2.Controls.Add(Me.CheckBox340)
        Me.GroupBox2.Controls.Add(Me.CheckBox341)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.CheckBox280)
        Me.GroupBox2.Controls.Add(Me.CheckBox281)
        Me.GroupBox2.Controls.Add(Me.CheckBox282)
        Me.GroupBox2.Controls.Add(Me.CheckBox283)
        Me.GroupBox2.Controls.Add(Me.CheckBox284)
        Me.GroupBox2.Controls.Add(Me.CheckBox285)
        Me.GroupBox2.Controls.Add(Me.CheckBox286)
        Me.GroupBox2.Controls.Add(Me.CheckBox287)
        Me.GroupBox2.Controls.Add(Me.CheckBox288)
        Me.GroupBox2.Controls.Add(Me.CheckBox289)
        Me.GroupBox2.Controls.Add(Me.CheckBox290)
        Me.GroupBox2.Controls.Add(Me.CheckBox291)
        Me.GroupBox2.Controls.Add(Me.CheckBox292)
        Me.GroupBox2.Controls.Add(Me.CheckBox293)
        Me.GroupBox2.Controls.Add(Me.CheckBox294)
        Me.GroupBox2.Controls.Add(Me.CheckBox295)
        Me.GroupBox2.Controls.Add(Me.CheckBox296)
        Me.GroupBox2.Controls.Add(Me.CheckBox297)
        Me.GroupBox2.Controls.Add(Me.CheckBox298)
        Me.GroupBox2.Controls.Add(Me.CheckBox299)
        Me.GroupBox2.Controls.Add(Me.CheckBox300)
        Me.GroupBox2.Controls.Add(Me.CheckBox301)
        Me.GroupBox2.Controls.Add(Me.CheckBox302)
        Me.GroupBox2.Controls.Add(Me.CheckBox303)
        Me.GroupBox2.Controls.Add(Me.CheckBox304)
        Me.GroupBox2.Controls.Add(Me.CheckBox305)
        Me.GroupBox2.Controls.Add(Me.CheckBox306)
        Me.GroupBox2.Controls.Add(Me.CheckBox307)
        Me.GroupBox2.Controls.Add(Me.CheckBox308)
        Me.GroupBox2.Controls.Add(Me.CheckBox309)
        Me.GroupBox2.Controls.Add(Me.CheckBox310)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.CheckBox249)
        Me.GroupBox2.Controls.Add(Me.CheckBox250)
        Me.GroupBox2.Controls.Add(Me.CheckBox251)
        Me.GroupBox2.Controls.Add(Me.CheckBox252)
        Me.GroupBox2.Controls.Add(Me.CheckBox253)
        Me.GroupBox2.Controls.Add(Me.CheckBox254)
        Me.GroupBox2.Controls.Add(Me.CheckBox255)
        Me.GroupBox2.Controls.Add(Me.CheckBox256)
        Me.GroupBox2.Controls.Add(Me.CheckBox257)
        Me.GroupBox2.Controls.Add(Me.CheckBox258)
        Me.GroupBox2.Controls.Add(Me.CheckBox259)
        Me.GroupBox2.Controls.Add(Me.CheckBox260)
        Me.GroupBox2.Controls.Add(Me.CheckBox261)
        Me.GroupBox2.Controls.Add(Me.CheckBox262)
        Me.GroupBox2.Controls.Add(Me.CheckBox263)
        Me.GroupBox2.Controls.Add(Me.CheckBox264)
        Me.GroupBox2.Controls.Add(Me.CheckBox265)
        Me.GroupBox2.Controls.Add(Me.CheckBox266)
        Me.GroupBox2.Controls.Add(Me.CheckBox267)
        Me.GroupBox2.Controls.Add(Me.CheckBox268)
        Me.GroupBox2.Controls.Add(Me.CheckBox269)
        Me.GroupBox2.Controls.Add(Me.CheckBox270)
        Me.GroupBox2.Controls.Add(Me.CheckBox271)
        Me.GroupBox2.Controls.Add(Me.CheckBox272)
        Me.GroupBox2.Controls.Add(Me.CheckBox273)
        Me.GroupBox2.Controls.Add(Me.CheckBox274)
        Me.GroupBox2.Controls.Add(Me.CheckBox275)
        Me.GroupBox2.Controls.Add(Me.CheckBox276)
        Me.GroupBox2.Controls.Add(Me.CheckBox277)
        Me.GroupBox2.Controls.Add(Me.CheckBox278)
        Me.GroupBox2.Controls.Add(Me.CheckBox279)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.CheckBox218)
        Me.GroupBox2.Controls.Add(Me.CheckBox219)
        Me.GroupBox2.Controls.Add(Me.CheckBox220)
        Me.GroupBox2.Controls.Add(Me.CheckBox221)
        Me.GroupBox2.Controls.Add(Me.CheckBox222)
        Me.GroupBox2.Controls.Add(Me.CheckBox223)
        Me.GroupBox2.Controls.Add(Me.CheckBox224)
        Me.GroupBox2.Controls.Add(Me.CheckBox225)
        Me.GroupBox2.Controls.Add(Me.CheckBox226)
        Me.GroupBox2.Controls.Add(Me.CheckBox227)
        Me.GroupBox2.Controls.Add(Me.CheckBox228)
        Me.GroupBox2.Controls.Add(Me.CheckBox229)
        Me.GroupBox2.Controls.Add(Me.CheckBox230)
        Me.GroupBox2.Controls.Add(Me.CheckBox231)
        Me.GroupBox2.Controls.Add(Me.CheckBox232)
        Me.GroupBox2.Controls.Add(Me.CheckBox233)
        Me.GroupBox2.Controls.Add(Me.CheckBox234)
        Me.GroupBox2.Controls.Add(Me.CheckBox235)
        Me.GroupBox2.Controls.Add(Me.CheckBox236)
        Me.GroupBox2.Controls.Add(Me.CheckBox237)
        Me.GroupBox2.Controls.Add(Me.CheckBox238)
        Me.GroupBox2.Controls.Add(Me.CheckBox239)
        Me.GroupBox2.Controls.Add(Me.CheckBox240)
        Me.GroupBox2.Controls.Add(Me.CheckBox241)
        Me.GroupBox2.Controls.Add(Me.CheckBox242)
        Me.GroupBox2.Controls.Add(Me.CheckBox243)
        Me.GroupBox2.Controls.Add(Me.CheckBox244)
        Me.GroupBox2.Controls.Add(Me.CheckBox245)
        Me.GroupBox2.Controls.Add(Me.CheckBox246)
        Me.GroupBox2.Controls.Add(Me.CheckBox247)
        Me.GroupBox2.Controls.Add(Me.CheckBox248)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.CheckBox187)
        Me.GroupBox2.Controls.Add(Me.CheckBox188)
        Me.GroupBox2.Controls.Add(Me.CheckBox189)
        Me.GroupBox2.Controls.Add(Me.CheckBox190)
        Me.GroupBox2.Controls.Add(Me.CheckBox191)
        Me.GroupBox2.Controls.Add(Me.CheckBox192)
        Me.GroupBox2.Controls.Add(Me.CheckBox193)
        Me.GroupBox2.Controls.Add(Me.CheckBox194)
        Me.GroupBox2.Controls.Add(Me.CheckBox195)
        Me.GroupBox2.Controls.Add(Me.CheckBox196)
        Me.GroupBox2.Controls.Add(Me.CheckBox197)
        Me.GroupBox2.Controls.Add(Me.CheckBox198)
        Me.GroupBox2.Controls.Add(Me.CheckBox199)
        Me.GroupBox2.Controls.Add(Me.CheckBox200)
        Me.GroupBox2.Controls.Add(Me.CheckBox201)
        Me.GroupBox2.Controls.Add(Me.CheckBox202)
        Me.GroupBox2.Controls.Add(Me.CheckBox203)
        Me.GroupBox2.Controls.Add(Me.CheckBox204)
        Me.GroupBox2.Controls.Add(Me.CheckBox205)
        Me.GroupBox2.Controls.Add(Me.CheckBox206)
        Me.GroupBox2.Controls.Add(Me.CheckBox207)
        Me.GroupBox2.Controls.Add(Me.CheckBox208)
        Me.GroupBox2.Controls.Add(Me.CheckBox209)
        Me.GroupBox2.Controls.Add(Me.CheckBox210)
        Me.GroupBox2.Controls.Add(Me.CheckBox211)
        Me.GroupBox2.Controls.Add(Me.CheckBox212)
        Me.GroupBox2.Controls.Add(Me.CheckBox213)
        Me.GroupBox2.Controls.Add(Me.CheckBox214)
        Me.GroupBox2.Controls.Add(Me.CheckBox215)
        Me.GroupBox2.Controls.Add(Me.CheckBox216)
        Me.GroupBox2.Controls.Add(Me.CheckBox217)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.CheckBox156)
        Me.GroupBox2.Controls.Add(Me.CheckBox157)
        Me.GroupBox2.Controls.Add(Me.CheckBox158)
        Me.GroupBox2.Controls.Add(Me.CheckBox159)
        Me.GroupBox2.Controls.Add(Me.CheckBox160)
        Me.GroupBox2.Controls.Add(Me.CheckBox161)
        Me.GroupBox2.Controls.Add(Me.CheckBox162)
        Me.GroupBox2.Controls.Add(Me.CheckBox163)
        Me.GroupBox2.Controls.Add(Me.CheckBox164)
        Me.GroupBox2.Controls.Add(Me.CheckBox165)
        Me.GroupBox2.Controls.Add(Me.CheckBox166)
        Me.GroupBox2.Controls.Add(Me.CheckBox167)
        Me.GroupBox2.Controls.Add(Me.CheckBox168)
        Me.GroupBox2.Controls.Add(Me.CheckBox169)
        Me.GroupBox2.Controls.Add(Me.CheckBox170)
        Me.GroupBox2.Controls.Add(Me.CheckBox171)
        Me.GroupBox2.Controls.Add(Me.CheckBox172)
        Me.GroupBox2.Controls.Add(Me.CheckBox173)
        Me.GroupBox2.Controls.Add(Me.CheckBox174)
        Me.GroupBox2.Controls.Add(Me.CheckBox175)
        Me.GroupBox2.Controls.Add(Me.CheckBox176)
        Me.GroupBox2.Controls.Add(Me.CheckBox177)
        Me.GroupBox2.Controls.Add(Me.CheckBox178)
        Me.GroupBox2.Controls.Add(Me.CheckBox179)
        Me.GroupBox2.Controls.Add(Me.CheckBox180)
        Me.GroupBox2.Controls.Add(Me.CheckBox181)
        Me.GroupBox2.Controls.Add(Me.CheckBox182)
        Me.GroupBox2.Controls.Add(Me.CheckBox183)
        Me.GroupBox2.Controls.Add(Me.CheckBox184)
        Me.GroupBox2.Controls.Add(Me.CheckBox185)
        Me.GroupBox2.Controls.Add(Me.CheckBox186)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.CheckBox125)
        Me.GroupBox2.Controls.Add(Me.CheckBox126)
        Me.GroupBox2.Controls.Add(Me.CheckBox127)
        Me.GroupBox2.Controls.Add(Me.CheckBox128)
        Me.GroupBox2.Controls.Add(Me.CheckBox129)
        Me.GroupBox2.Controls.Add(Me.CheckBox130)
        Me.GroupBox2.Controls.Add(Me.CheckBox131)
        Me.GroupBox2.Controls.Add(Me.CheckBox132)
        Me.GroupBox2.Controls.Add(Me.CheckBox133)
        Me.GroupBox2.Controls.Add(Me.CheckBox134)
        Me.GroupBox2.Controls.Add(Me.CheckBox135)
        Me.GroupBox2.Controls.Add(Me.CheckBox136)
        Me.GroupBox2.Controls.Add(Me.CheckBox137)
        Me.GroupBox2.Controls.Add(Me.CheckBox138)
        Me.GroupBox2.Controls.Add(Me.CheckBox139)
        Me.GroupBox2.Controls.Add(Me.CheckBox140)
        Me.GroupBox2.Controls.Add(Me.CheckBox141)
        Me.GroupBox2.Controls.Add(Me.CheckBox142)
        Me.GroupBox2.Controls.Add(Me.CheckBox143)
        Me.GroupBox2.Controls.Add(Me.CheckBox144)
        Me.GroupBox2.Controls.Add(Me.CheckBox145)
        Me.GroupBox2.Controls.Add(Me.CheckBox146)
        Me.GroupBox2.Controls.Add(Me.CheckBox147)
        Me.GroupBox2.Controls.Add(Me.CheckBox148)
        Me.GroupBox2.Controls.Add(Me.CheckBox149)
        Me.GroupBox2.Controls.Add(Me.CheckBox150)
        Me.GroupBox2.Controls.Add(Me.CheckBox151)
        Me.GroupBox2.Controls.Add(Me.CheckBox152)
        Me.GroupBox2.Controls.Add(Me.CheckBox153)
        Me.GroupBox2.Controls.Add(Me.CheckBox154)
        Me.GroupBox2.Controls.Add(Me.CheckBox155)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.CheckBox94)
        Me.GroupBox2.Controls.Add(Me.CheckBox95)
        Me.GroupBox2.Controls.Add(Me.CheckBox96)
        Me.GroupBox2.Controls.Add(Me.CheckBox97)
        Me.GroupBox2.Controls.Add(Me.CheckBox98)
        Me.GroupBox2.Controls.Add(Me.CheckBox99)
        Me.GroupBox2.Controls.Add(Me.CheckBox100)
        Me.GroupBox2.Controls.Add(Me.CheckBox101)
        Me.GroupBox2.Controls.Add(Me.CheckBox102)
        Me.GroupBox2.Controls.Add(Me.CheckBox103)
        Me.GroupBox2.Controls.Add(Me.CheckBox104)
        Me.GroupBox2.Controls.Add(Me.CheckBox105)
        Me.GroupBox2.Controls.Add(Me.CheckBox106)
        Me.GroupBox2.Controls.Add(Me.CheckBox107)
        Me.GroupBox2.Controls.Add(Me.CheckBox108)
        Me.GroupBox2.Controls.Add(Me.CheckBox109)
        Me.GroupBox2.Controls.Add(Me.CheckBox110)
        Me.GroupBox2.Controls.Add(Me.CheckBox111)
        Me.GroupBox2.Controls.Add(Me.CheckBox112)
        Me.GroupBox2.Controls.Add(Me.CheckBox113)
        Me.GroupBox2.Controls.Add(Me.CheckBox114)
        Me.GroupBox2.Controls.Add(Me.CheckBox115)
        Me.GroupBox2.Controls.Add(Me.CheckBox116)
        Me.GroupBox2.Controls.Add(Me.CheckBox117)
        Me.GroupBox2.Controls.Add(Me.CheckBox118)
        Me.GroupBox2.Controls.Add(Me.CheckBox119)
        Me.GroupBox2.Controls.Add(Me.CheckBox120)
        Me.GroupBox2.Controls.Add(Me.CheckBox121)
        Me.GroupBox2.Controls.Add(Me.CheckBox122)
        Me.GroupBox2.Controls.Add(Me.CheckBox123)
        Me.GroupBox2.Controls.Add(Me.CheckBox124)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.CheckBox63)
        Me.GroupBox2.Controls.Add(Me.CheckBox64)
        Me.GroupBox2.Controls.Add(Me.CheckBox65)
        Me.GroupBox2.Controls.Add(Me.CheckBox66)
        Me.GroupBox2.Controls.Add(Me.CheckBox67)
        Me.GroupBox2.Controls.Add(Me.CheckBox68)
        Me.GroupBox2.Controls.Add(Me.CheckBox69)
        Me.GroupBox2.Controls.Add(Me.CheckBox70)
        Me.GroupBox2.Controls.Add(Me.CheckBox71)
        Me.GroupBox2.Controls.Add(Me.CheckBox72)
        Me.GroupBox2.Controls.Add(Me.CheckBox73)
        Me.GroupBox2.Controls.Add(Me.CheckBox74)
        Me.GroupBox2.Controls.Add(Me.CheckBox75)
        Me.GroupBox2.Controls.Add(Me.CheckBox76)
        Me.GroupBox2.Controls.Add(Me.CheckBox77)
        Me.GroupBox2.Controls.Add(Me.CheckBox78)
        Me.GroupBox2.Controls.Add(Me.CheckBox79)
        Me.GroupBox2.Controls.Add(Me.CheckBox80)
        Me.GroupBox2.Controls.Add(Me.CheckBox81)
        Me.GroupBox2.Controls.Add(Me.CheckBox82)
        Me.GroupBox2.Controls.Add(Me.CheckBox83)
        Me.GroupBox2.Controls.Add(Me.CheckBox84)
        Me.GroupBox2.Controls.Add(Me.CheckBox85)
        Me.GroupBox2.Controls.Add(Me.CheckBox86)
        Me.GroupBox2.Controls.Add(Me.CheckBox87)
        Me.GroupBox2.Controls.Add(Me.CheckBox88)
        Me.GroupBox2.Controls.Add(Me.CheckBox89)
        Me.GroupBox2.Controls.Add(Me.CheckBox90)
        Me.GroupBox2.Controls.Add(Me.CheckBox91)
        Me.GroupBox2.Controls.Add(Me.CheckBox92)
        Me.GroupBox2.Controls.Add(Me.CheckBox93)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.CheckBox32)
        Me.GroupBox2.Controls.Add(Me.CheckBox33)
        Me.GroupBox2.Controls.Add(Me.CheckBox34)
        Me.GroupBox2.Controls.Add(Me.CheckBox35)
        Me.GroupBox2.Controls.Add(Me.CheckBox36)
        Me.GroupBox2.Controls.Add(Me.CheckBox37)
        Me.GroupBox2.Controls.Add(Me.CheckBox38)
        Me.GroupBox2.Controls.Add(Me.CheckBox39)
        Me.GroupBox2.Controls.Add(Me.CheckBox40)
        Me.GroupBox2.Controls.Add(Me.CheckBox41)
        Me.GroupBox2.Controls.Add(Me.CheckBox42)
        Me.GroupBox2.Controls.Add(Me.CheckBox43)
        Me.GroupBox2.Controls.Add(Me.CheckBox44)
        Me.GroupBox2.Controls.Add(Me.CheckBox45)
        Me.GroupBox2.Controls.Add(Me.CheckBox46)
        Me.GroupBox2.Controls.Add(Me.CheckBox47)
        Me.GroupBox2.Controls.Add(Me.CheckBox48)
        Me.GroupBox2.Controls.Add(Me.CheckBox49)
        Me.GroupBox2.Controls.Add(Me.CheckBox50)
        Me.GroupBox2.Controls.Add(Me.CheckBox51)
        Me.GroupBox2.Controls.Add(Me.CheckBox52)
        Me.GroupBox2.Controls.Add(Me.CheckBox53)
        Me.GroupBox2.Controls.Add(Me.CheckBox54)
        Me.GroupBox2.Controls.Add(Me.CheckBox55)
        Me.GroupBox2.Controls.Add(Me.CheckBox56)
        Me.GroupBox2.Controls.Add(Me.CheckBox57)
        Me.GroupBox2.Controls.Add(Me.CheckBox58)
        Me.GroupBox2.Controls.Add(Me.CheckBox59)
        Me.GroupBox2.Controls.Add(Me.CheckBox60)
        Me.GroupBox2.Controls.Add(Me.CheckBox61)
        Me.GroupBox2.Controls.Add(Me.CheckBox62)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox14)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox16)
        Me.GroupBox2.Controls.Add(Me.CheckBox17)
        Me.GroupBox2.Controls.Add(Me.CheckBox18)
        Me.GroupBox2.Controls.Add(Me.CheckBox19)
        Me.GroupBox2.Controls.Add(Me.CheckBox20)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.CheckBox21)
        Me.GroupBox2.Controls.Add(Me.CheckBox22)
        Me.GroupBox2.Controls.Add(Me.CheckBox23)
        Me.GroupBox2.Controls.Add(Me.CheckBox24)
        Me.GroupBox2.Controls.Add(Me.CheckBox25)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.CheckBox26)
        Me.GroupBox2.Controls.Add(Me.CheckBox27)
        Me.GroupBox2.Controls.Add(Me.CheckBox28)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.CheckBox29)
        Me.GroupBox2.Controls.Add(Me.CheckBox30)
        Me.GroupBox2.Controls.Add(Me.CheckBox31)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(792, 224)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Dias registrados")
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Location = New System.Drawing.Point(8, 200)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 16)
        Me.Label43.TabIndex = 383
        Me.Label43.Text = "Dic"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox342
        '
        Me.CheckBox342.Location = New System.Drawing.Point(44, 200)
        Me.CheckBox342.Name = "CheckBox342"
        Me.CheckBox342.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox342.TabIndex = 384
        '
        'CheckBox343
        '
        Me.CheckBox343.Location = New System.Drawing.Point(68, 200)
        Me.CheckBox343.Name = "CheckBox343"
        Me.CheckBox343.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox343.TabIndex = 385
        '
        'CheckBox344
        '
        Me.CheckBox344.Location = New System.Drawing.Point(92, 200)
        Me.CheckBox344.Name = "CheckBox344"
        Me.CheckBox344.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox344.TabIndex = 386
        '
        'CheckBox345
        '
        Me.CheckBox345.Location = New System.Drawing.Point(116, 200)
        Me.CheckBox345.Name = "CheckBox345"
        Me.CheckBox345.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox345.TabIndex = 387
        '
        'CheckBox346
        '
        Me.CheckBox346.Location = New System.Drawing.Point(140, 200)
        Me.CheckBox346.Name = "CheckBox346"
        Me.CheckBox346.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox346.TabIndex = 388
        '
        'CheckBox347
        '
        Me.CheckBox347.Location = New System.Drawing.Point(164, 200)
        Me.CheckBox347.Name = "CheckBox347"
        Me.CheckBox347.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox347.TabIndex = 389
        '
        'CheckBox348
        '
        Me.CheckBox348.Location = New System.Drawing.Point(188, 200)
        Me.CheckBox348.Name = "CheckBox348"
        Me.CheckBox348.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox348.TabIndex = 390
        '
        'CheckBox349
        '
        Me.CheckBox349.Location = New System.Drawing.Point(212, 200)
        Me.CheckBox349.Name = "CheckBox349"
        Me.CheckBox349.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox349.TabIndex = 391
        '
        'CheckBox350
        '
        Me.CheckBox350.Location = New System.Drawing.Point(236, 200)
        Me.CheckBox350.Name = "CheckBox350"
        Me.CheckBox350.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox350.TabIndex = 392
        '
        'CheckBox351
        '
        Me.CheckBox351.Location = New System.Drawing.Point(260, 200)
        Me.CheckBox351.Name = "CheckBox351"
        Me.CheckBox351.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox351.TabIndex = 393
        '
        'CheckBox352
        '
        Me.CheckBox352.Location = New System.Drawing.Point(284, 200)
        Me.CheckBox352.Name = "CheckBox352"
        Me.CheckBox352.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox352.TabIndex = 394
        '
        'CheckBox353
        '
        Me.CheckBox353.Location = New System.Drawing.Point(308, 200)
        Me.CheckBox353.Name = "CheckBox353"
        Me.CheckBox353.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox353.TabIndex = 395
        '
        'CheckBox354
        '
        Me.CheckBox354.Location = New System.Drawing.Point(332, 200)
        Me.CheckBox354.Name = "CheckBox354"
        Me.CheckBox354.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox354.TabIndex = 396
        '
        'CheckBox355
        '
        Me.CheckBox355.Location = New System.Drawing.Point(356, 200)
        Me.CheckBox355.Name = "CheckBox355"
        Me.CheckBox355.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox355.TabIndex = 397
        '
        'CheckBox356
        '
        Me.CheckBox356.Location = New System.Drawing.Point(380, 200)
        Me.CheckBox356.Name = "CheckBox356"
        Me.CheckBox356.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox356.TabIndex = 398
        '
        'CheckBox357
        '
        Me.CheckBox357.Location = New System.Drawing.Point(404, 200)
        Me.CheckBox357.Name = "CheckBox357"
        Me.CheckBox357.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox357.TabIndex = 399
        '
        'CheckBox358
        '
        Me.CheckBox358.Location = New System.Drawing.Point(428, 200)
        Me.CheckBox358.Name = "CheckBox358"
        Me.CheckBox358.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox358.TabIndex = 400
        '
        'CheckBox359
        '
        Me.CheckBox359.Location = New System.Drawing.Point(452, 200)
        Me.CheckBox359.Name = "CheckBox359"
        Me.CheckBox359.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox359.TabIndex = 401
        '
        'CheckBox360
        '
        Me.CheckBox360.Location = New System.Drawing.Point(476, 200)
        Me.CheckBox360.Name = "CheckBox360"
        Me.CheckBox360.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox360.TabIndex = 402
        '
        'CheckBox361
        '
        Me.CheckBox361.Location = New System.Drawing.Point(500, 200)
        Me.CheckBox361.Name = "CheckBox361"
        Me.CheckBox361.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox361.TabIndex = 403
        '
        'CheckBox362
        '
        Me.CheckBox362.Location = New System.Drawing.Point(524, 200)
        Me.CheckBox362.Name = "CheckBox362"
        Me.CheckBox362.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox362.TabIndex = 404
        '
        'CheckBox363
        '
        Me.CheckBox363.Location = New System.Drawing.Point(548, 200)
        Me.CheckBox363.Name = "CheckBox363"
        Me.CheckBox363.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox363.TabIndex = 405
        '
        'CheckBox364
        '
        Me.CheckBox364.Location = New System.Drawing.Point(572, 200)
        Me.CheckBox364.Name = "CheckBox364"
        Me.CheckBox364.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox364.TabIndex = 406
        '
        'CheckBox365
        '
        Me.CheckBox365.Location = New System.Drawing.Point(596, 200)
        Me.CheckBox365.Name = "CheckBox365"
        Me.CheckBox365.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox365.TabIndex = 407
        '
        'CheckBox366
        '
        Me.CheckBox366.Location = New System.Drawing.Point(620, 200)
        Me.CheckBox366.Name = "CheckBox366"
        Me.CheckBox366.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox366.TabIndex = 408
        '
        'CheckBox367
        '
        Me.CheckBox367.Location = New System.Drawing.Point(644, 200)
        Me.CheckBox367.Name = "CheckBox367"
        Me.CheckBox367.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox367.TabIndex = 409
        '
        'CheckBox368
        '
        Me.CheckBox368.Location = New System.Drawing.Point(668, 200)
        Me.CheckBox368.Name = "CheckBox368"
        Me.CheckBox368.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox368.TabIndex = 410
        '
        'CheckBox369
        '
        Me.CheckBox369.Location = New System.Drawing.Point(696, 200)
        Me.CheckBox369.Name = "CheckBox369"
        Me.CheckBox369.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox369.TabIndex = 411
        '
        'CheckBox370
        '
        Me.CheckBox370.Location = New System.Drawing.Point(716, 200)
        Me.CheckBox370.Name = "CheckBox370"
        Me.CheckBox370.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox370.TabIndex = 412
        '
        'CheckBox371
        '
        Me.CheckBox371.Location = New System.Drawing.Point(740, 200)
        Me.CheckBox371.Name = "CheckBox371"
        Me.CheckBox371.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox371.TabIndex = 413
        '
        'CheckBox372
        '
        Me.CheckBox372.Location = New System.Drawing.Point(764, 200)
        Me.CheckBox372.Name = "CheckBox372"
        Me.CheckBox372.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox372.TabIndex = 414
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Location = New System.Drawing.Point(8, 184)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 16)
        Me.Label42.TabIndex = 351
        Me.Label42.Text = "Nov"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox311
        '
        Me.CheckBox311.Location = New System.Drawing.Point(44, 184)
        Me.CheckBox311.Name = "CheckBox311"
        Me.CheckBox311.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox311.TabIndex = 352
        '
        'CheckBox312
        '
        Me.CheckBox312.Location = New System.Drawing.Point(68, 184)
        Me.CheckBox312.Name = "CheckBox312"
        Me.CheckBox312.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox312.TabIndex = 353
        '
        'CheckBox313
        '
        Me.CheckBox313.Location = New System.Drawing.Point(92, 184)
        Me.CheckBox313.Name = "CheckBox313"
        Me.CheckBox313.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox313.TabIndex = 354
        '
        'CheckBox314
        '
        Me.CheckBox314.Location = New System.Drawing.Point(116, 184)
        Me.CheckBox314.Name = "CheckBox314"
        Me.CheckBox314.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox314.TabIndex = 355
        '
        'CheckBox315
        '
        Me.CheckBox315.Location = New System.Drawing.Point(140, 184)
        Me.CheckBox315.Name = "CheckBox315"
        Me.CheckBox315.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox315.TabIndex = 356
        '
        'CheckBox316
        '
        Me.CheckBox316.Location = New System.Drawing.Point(164, 184)
        Me.CheckBox316.Name = "CheckBox316"
        Me.CheckBox316.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox316.TabIndex = 357
        '
        'CheckBox317
        '
        Me.CheckBox317.Location = New System.Drawing.Point(188, 184)
        Me.CheckBox317.Name = "CheckBox317"
        Me.CheckBox317.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox317.TabIndex = 358
        '
        'CheckBox318
        '
        Me.CheckBox318.Location = New System.Drawing.Point(212, 184)
        Me.CheckBox318.Name = "CheckBox318"
        Me.CheckBox318.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox318.TabIndex = 359
        '
        'CheckBox319
        '
        Me.CheckBox319.Location = New System.Drawing.Point(236, 184)
        Me.CheckBox319.Name = "CheckBox319"
        Me.CheckBox319.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox319.TabIndex = 360
        '
        'CheckBox320
        '
        Me.CheckBox320.Location = New System.Drawing.Point(260, 184)
        Me.CheckBox320.Name = "CheckBox320"
        Me.CheckBox320.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox320.TabIndex = 361
        '
        'CheckBox321
        '
        Me.CheckBox321.Location = New System.Drawing.Point(284, 184)
        Me.CheckBox321.Name = "CheckBox321"
        Me.CheckBox321.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox321.TabIndex = 362
        '
        'CheckBox322
        '
        Me.CheckBox322.Location = New System.Drawing.Point(308, 184)
        Me.CheckBox322.Name = "CheckBox322"
        Me.CheckBox322.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox322.TabIndex = 363
        '
        'CheckBox323
        '
        Me.CheckBox323.Location = New System.Drawing.Point(332, 184)
        Me.CheckBox323.Name = "CheckBox323"
        Me.CheckBox323.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox323.TabIndex = 364
        '
        'CheckBox324
        '
        Me.CheckBox324.Location = New System.Drawing.Point(356, 184)
        Me.CheckBox324.Name = "CheckBox324"
        Me.CheckBox324.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox324.TabIndex = 365
        '
        'CheckBox325
        '
        Me.CheckBox325.Location = New System.Drawing.Point(380, 184)
        Me.CheckBox325.Name = "CheckBox325"
        Me.CheckBox325.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox325.TabIndex = 366
        '
        'CheckBox326
        '
        Me.CheckBox326.Location = New System.Drawing.Point(404, 184)
        Me.CheckBox326.Name = "CheckBox326"
        Me.CheckBox326.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox326.TabIndex = 367
        '
        'CheckBox327
        '
        Me.CheckBox327.Location = New System.Drawing.Point(428, 184)
        Me.CheckBox327.Name = "CheckBox327"
        Me.CheckBox327.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox327.TabIndex = 368
        '
        'CheckBox328
        '
        Me.CheckBox328.Location = New System.Drawing.Point(452, 184)
        Me.CheckBox328.Name = "CheckBox328"
        Me.CheckBox328.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox328.TabIndex = 369
        '
        'CheckBox329
        '
        Me.CheckBox329.Location = New System.Drawing.Point(476, 184)
        Me.CheckBox329.Name = "CheckBox329"
        Me.CheckBox329.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox329.TabIndex = 370
        '
        'CheckBox330
        '
        Me.CheckBox330.Location = New System.Drawing.Point(500, 184)
        Me.CheckBox330.Name = "CheckBox330"
        Me.CheckBox330.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox330.TabIndex = 371
        '
        'CheckBox331
        '
        Me.CheckBox331.Location = New System.Drawing.Point(524, 184)
        Me.CheckBox331.Name = "CheckBox331"
        Me.CheckBox331.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox331.TabIndex = 372
        '
        'CheckBox332
        '
        Me.CheckBox332.Location = New System.Drawing.Point(548, 184)
        Me.CheckBox332.Name = "CheckBox332"
        Me.CheckBox332.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox332.TabIndex = 373
        '
        'CheckBox333
        '
        Me.CheckBox333.Location = New System.Drawing.Point(572, 184)
        Me.CheckBox333.Name = "CheckBox333"
        Me.CheckBox333.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox333.TabIndex = 374
        '
        'CheckBox334
        '
        Me.CheckBox334.Location = New System.Drawing.Point(596, 184)
        Me.CheckBox334.Name = "CheckBox334"
        Me.CheckBox334.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox334.TabIndex = 375
        '
        'CheckBox335
        '
        Me.CheckBox335.Location = New System.Drawing.Point(620, 184)
        Me.CheckBox335.Name = "CheckBox335"
        Me.CheckBox335.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox335.TabIndex = 376
        '
        'CheckBox336
        '
        Me.CheckBox336.Location = New System.Drawing.Point(644, 184)
        Me.CheckBox336.Name = "CheckBox336"
        Me.CheckBox336.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox336.TabIndex = 377
        '
        'CheckBox337
        '
        Me.CheckBox337.Location = New System.Drawing.Point(668, 184)
        Me.CheckBox337.Name = "CheckBox337"
        Me.CheckBox337.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox337.TabIndex = 378
        '
        'CheckBox338
        '
        Me.CheckBox338.Location = New System.Drawing.Point(696, 184)
        Me.CheckBox338.Name = "CheckBox338"
        Me.CheckBox338.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox338.TabIndex = 379
        '
        'CheckBox339
        '
        Me.CheckBox339.Location = New System.Drawing.Point(716, 184)
        Me.CheckBox339.Name = "CheckBox339"
        Me.CheckBox339.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox339.TabIndex = 380
        '
        'CheckBox340
        '
        Me.CheckBox340.Location = New System.Drawing.Point(740, 184)
        Me.CheckBox340.Name = "CheckBox340"
        Me.CheckBox340.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox340.TabIndex = 381
        '
        'CheckBox341
        '
        Me.CheckBox341.Location = New System.Drawing.Point(764, 184)
        Me.CheckBox341.Name = "CheckBox341"
        Me.CheckBox341.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox341.TabIndex = 382
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label41.Location = New System.Drawing.Point(8, 168)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 16)
        Me.Label41.TabIndex = 319
        Me.Label41.Text = "Oct"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox280
        '
        Me.CheckBox280.Location = New System.Drawing.Point(44, 168)
        Me.CheckBox280.Name = "CheckBox280"
        Me.CheckBox280.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox280.TabIndex = 320
        '
        'CheckBox281
        '
        Me.CheckBox281.Location = New System.Drawing.Point(68, 168)
        Me.CheckBox281.Name = "CheckBox281"
        Me.CheckBox281.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox281.TabIndex = 321
        '
        'CheckBox282
        '
        Me.CheckBox282.Location = New System.Drawing.Point(92, 168)
        Me.CheckBox282.Name = "CheckBox282"
        Me.CheckBox282.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox282.TabIndex = 322
        '
        'CheckBox283
        '
        Me.CheckBox283.Location = New System.Drawing.Point(116, 168)
        Me.CheckBox283.Name = "CheckBox283"
        Me.CheckBox283.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox283.TabIndex = 323
        '
        'CheckBox284
        '
        Me.CheckBox284.Location = New System.Drawing.Point(140, 168)
        Me.CheckBox284.Name = "CheckBox284"
        Me.CheckBox284.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox284.TabIndex = 324
        '
        'CheckBox285
        '
        Me.CheckBox285.Location = New System.Drawing.Point(164, 168)
        Me.CheckBox285.Name = "CheckBox285"
        Me.CheckBox285.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox285.TabIndex = 325
        '
        'CheckBox286
        '
        Me.CheckBox286.Location = New System.Drawing.Point(188, 168)
        Me.CheckBox286.Name = "CheckBox286"
        Me.CheckBox286.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox286.TabIndex = 326
        '
        'CheckBox287
        '
        Me.CheckBox287.Location = New System.Drawing.Point(212, 168)
        Me.CheckBox287.Name = "CheckBox287"
        Me.CheckBox287.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox287.TabIndex = 327
        '
        'CheckBox288
        '
        Me.CheckBox288.Location = New System.Drawing.Point(236, 168)
        Me.CheckBox288.Name = "CheckBox288"
        Me.CheckBox288.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox288.TabIndex = 328
        '
        'CheckBox289
        '
        Me.CheckBox289.Location = New System.Drawing.Point(260, 168)
        Me.CheckBox289.Name = "CheckBox289"
        Me.CheckBox289.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox289.TabIndex = 329
        '
        'CheckBox290
        '
        Me.CheckBox290.Location = New System.Drawing.Point(284, 168)
        Me.CheckBox290.Name = "CheckBox290"
        Me.CheckBox290.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox290.TabIndex = 330
        '
        'CheckBox291
        '
        Me.CheckBox291.Location = New System.Drawing.Point(308, 168)
        Me.CheckBox291.Name = "CheckBox291"
        Me.CheckBox291.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox291.TabIndex = 331
        '
        'CheckBox292
        '
        Me.CheckBox292.Location = New System.Drawing.Point(332, 168)
        Me.CheckBox292.Name = "CheckBox292"
        Me.CheckBox292.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox292.TabIndex = 332
        '
        'CheckBox293
        '
        Me.CheckBox293.Location = New System.Drawing.Point(356, 168)
        Me.CheckBox293.Name = "CheckBox293"
        Me.CheckBox293.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox293.TabIndex = 333
        '
        'CheckBox294
        '
        Me.CheckBox294.Location = New System.Drawing.Point(380, 168)
        Me.CheckBox294.Name = "CheckBox294"
        Me.CheckBox294.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox294.TabIndex = 334
        '
        'CheckBox295
        '
        Me.CheckBox295.Location = New System.Drawing.Point(404, 168)
        Me.CheckBox295.Name = "CheckBox295"
        Me.CheckBox295.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox295.TabIndex = 335
        '
        'CheckBox296
        '
        Me.CheckBox296.Location = New System.Drawing.Point(428, 168)
        Me.CheckBox296.Name = "CheckBox296"
        Me.CheckBox296.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox296.TabIndex = 336
        '
        'CheckBox297
        '
        Me.CheckBox297.Location = New System.Drawing.Point(452, 168)
        Me.CheckBox297.Name = "CheckBox297"
        Me.CheckBox297.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox297.TabIndex = 337
        '
        'CheckBox298
        '
        Me.CheckBox298.Location = New System.Drawing.Point(476, 168)
        Me.CheckBox298.Name = "CheckBox298"
        Me.CheckBox298.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox298.TabIndex = 338
        '
        'CheckBox299
        '
        Me.CheckBox299.Location = New System.Drawing.Point(500, 168)
        Me.CheckBox299.Name = "CheckBox299"
        Me.CheckBox299.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox299.TabIndex = 339
        '
        'CheckBox300
        '
        Me.CheckBox300.Location = New System.Drawing.Point(524, 168)
        Me.CheckBox300.Name = "CheckBox300"
        Me.CheckBox300.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox300.TabIndex = 340
        '
        'CheckBox301
        '
        Me.CheckBox301.Location = New System.Drawing.Point(548, 168)
        Me.CheckBox301.Name = "CheckBox301"
        Me.CheckBox301.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox301.TabIndex = 341
        '
        'CheckBox302
        '
        Me.CheckBox302.Location = New System.Drawing.Point(572, 168)
        Me.CheckBox302.Name = "CheckBox302"
        Me.CheckBox302.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox302.TabIndex = 342
        '
        'CheckBox303
        '
        Me.CheckBox303.Location = New System.Drawing.Point(596, 168)
        Me.CheckBox303.Name = "CheckBox303"
        Me.CheckBox303.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox303.TabIndex = 343
        '
        'CheckBox304
        '
        Me.CheckBox304.Location = New System.Drawing.Point(620, 168)
        Me.CheckBox304.Name = "CheckBox304"
        Me.CheckBox304.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox304.TabIndex = 344
        '
        'CheckBox305
        '
        Me.CheckBox305.Location = New System.Drawing.Point(644, 168)
        Me.CheckBox305.Name = "CheckBox305"
        Me.CheckBox305.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox305.TabIndex = 345
        '
        'CheckBox306
        '
        Me.CheckBox306.Location = New System.Drawing.Point(668, 168)
        Me.CheckBox306.Name = "CheckBox306"
        Me.CheckBox306.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox306.TabIndex = 346
        '
        'CheckBox307
        '
        Me.CheckBox307.Location = New System.Drawing.Point(696, 168)
        Me.CheckBox307.Name = "CheckBox307"
        Me.CheckBox307.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox307.TabIndex = 347
        '
        'CheckBox308
        '
        Me.CheckBox308.Location = New System.Drawing.Point(716, 168)
        Me.CheckBox308.Name = "CheckBox308"
        Me.CheckBox308.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox308.TabIndex = 348
        '
        'CheckBox309
        '
        Me.CheckBox309.Location = New System.Drawing.Point(740, 168)
        Me.CheckBox309.Name = "CheckBox309"
        Me.CheckBox309.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox309.TabIndex = 349
        '
        'CheckBox310
        '
        Me.CheckBox310.Location = New System.Drawing.Point(764, 168)
        Me.CheckBox310.Name = "CheckBox310"
        Me.CheckBox310.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox310.TabIndex = 350
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.Location = New System.Drawing.Point(8, 152)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 16)
        Me.Label40.TabIndex = 287
        Me.Label40.Text = "Sep"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox249
        '
        Me.CheckBox249.Location = New System.Drawing.Point(44, 152)
        Me.CheckBox249.Name = "CheckBox249"
        Me.CheckBox249.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox249.TabIndex = 288
        '
        'CheckBox250
        '
        Me.CheckBox250.Location = New System.Drawing.Point(68, 152)
        Me.CheckBox250.Name = "CheckBox250"
        Me.CheckBox250.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox250.TabIndex = 289
        '
        'CheckBox251
        '
        Me.CheckBox251.Location = New System.Drawing.Point(92, 152)
        Me.CheckBox251.Name = "CheckBox251"
        Me.CheckBox251.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox251.TabIndex = 290
        '
        'CheckBox252
        '
        Me.CheckBox252.Location = New System.Drawing.Point(116, 152)
        Me.CheckBox252.Name = "CheckBox252"
        Me.CheckBox252.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox252.TabIndex = 291
        '
        'CheckBox253
        '
        Me.CheckBox253.Location = New System.Drawing.Point(140, 152)
        Me.CheckBox253.Name = "CheckBox253"
        Me.CheckBox253.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox253.TabIndex = 292
        '
        'CheckBox254
        '
        Me.CheckBox254.Location = New System.Drawing.Point(164, 152)
        Me.CheckBox254.Name = "CheckBox254"
        Me.CheckBox254.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox254.TabIndex = 293
        '
        'CheckBox255
        '
        Me.CheckBox255.Location = New System.Drawing.Point(188, 152)
        Me.CheckBox255.Name = "CheckBox255"
        Me.CheckBox255.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox255.TabIndex = 294
        '
        'CheckBox256
        '
        Me.CheckBox256.Location = New System.Drawing.Point(212, 152)
        Me.CheckBox256.Name = "CheckBox256"
        Me.CheckBox256.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox256.TabIndex = 295
        '
        'CheckBox257
        '
        Me.CheckBox257.Location = New System.Drawing.Point(236, 152)
        Me.CheckBox257.Name = "CheckBox257"
        Me.CheckBox257.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox257.TabIndex = 296
        '
        'CheckBox258
        '
        Me.CheckBox258.Location = New System.Drawing.Point(260, 152)
        Me.CheckBox258.Name = "CheckBox258"
        Me.CheckBox258.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox258.TabIndex = 297
        '
        'CheckBox259
        '
        Me.CheckBox259.Location = New System.Drawing.Point(284, 152)
        Me.CheckBox259.Name = "CheckBox259"
        Me.CheckBox259.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox259.TabIndex = 298
        '
        'CheckBox260
        '
        Me.CheckBox260.Location = New System.Drawing.Point(308, 152)
        Me.CheckBox260.Name = "CheckBox260"
        Me.CheckBox260.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox260.TabIndex = 299
        '
        'CheckBox261
        '
        Me.CheckBox261.Location = New System.Drawing.Point(332, 152)
        Me.CheckBox261.Name = "CheckBox261"
        Me.CheckBox261.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox261.TabIndex = 300
        '
        'CheckBox262
        '
        Me.CheckBox262.Location = New System.Drawing.Point(356, 152)
        Me.CheckBox262.Name = "CheckBox262"
        Me.CheckBox262.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox262.TabIndex = 301
        '
        'CheckBox263
        '
        Me.CheckBox263.Location = New System.Drawing.Point(380, 152)
        Me.CheckBox263.Name = "CheckBox263"
        Me.CheckBox263.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox263.TabIndex = 302
        '
        'CheckBox264
        '
        Me.CheckBox264.Location = New System.Drawing.Point(404, 152)
        Me.CheckBox264.Name = "CheckBox264"
        Me.CheckBox264.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox264.TabIndex = 303
        '
        'CheckBox265
        '
        Me.CheckBox265.Location = New System.Drawing.Point(428, 152)
        Me.CheckBox265.Name = "CheckBox265"
        Me.CheckBox265.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox265.TabIndex = 304
        '
        'CheckBox266
        '
        Me.CheckBox266.Location = New System.Drawing.Point(452, 152)
        Me.CheckBox266.Name = "CheckBox266"
        Me.CheckBox266.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox266.TabIndex = 305
        '
        'CheckBox267
        '
        Me.CheckBox267.Location = New System.Drawing.Point(476, 152)
        Me.CheckBox267.Name = "CheckBox267"
        Me.CheckBox267.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox267.TabIndex = 306
        '
        'CheckBox268
        '
        Me.CheckBox268.Location = New System.Drawing.Point(500, 152)
        Me.CheckBox268.Name = "CheckBox268"
        Me.CheckBox268.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox268.TabIndex = 307
        '
        'CheckBox269
        '
        Me.CheckBox269.Location = New System.Drawing.Point(524, 152)
        Me.CheckBox269.Name = "CheckBox269"
        Me.CheckBox269.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox269.TabIndex = 308
        '
        'CheckBox270
        '
        Me.CheckBox270.Location = New System.Drawing.Point(548, 152)
        Me.CheckBox270.Name = "CheckBox270"
        Me.CheckBox270.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox270.TabIndex = 309
        '
        'CheckBox271
        '
        Me.CheckBox271.Location = New System.Drawing.Point(572, 152)
        Me.CheckBox271.Name = "CheckBox271"
        Me.CheckBox271.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox271.TabIndex = 310
        '
        'CheckBox272
        '
        Me.CheckBox272.Location = New System.Drawing.Point(596, 152)
        Me.CheckBox272.Name = "CheckBox272"
        Me.CheckBox272.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox272.TabIndex = 311
        '
        'CheckBox273
        '
        Me.CheckBox273.Location = New System.Drawing.Point(620, 152)
        Me.CheckBox273.Name = "CheckBox273"
        Me.CheckBox273.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox273.TabIndex = 312
        '
        'CheckBox274
        '
        Me.CheckBox274.Location = New System.Drawing.Point(644, 152)
        Me.CheckBox274.Name = "CheckBox274"
        Me.CheckBox274.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox274.TabIndex = 313
        '
        'CheckBox275
        '
        Me.CheckBox275.Location = New System.Drawing.Point(668, 152)
        Me.CheckBox275.Name = "CheckBox275"
        Me.CheckBox275.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox275.TabIndex = 314
        '
        'CheckBox276
        '
        Me.CheckBox276.Location = New System.Drawing.Point(696, 152)
        Me.CheckBox276.Name = "CheckBox276"
        Me.CheckBox276.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox276.TabIndex = 315
        '
        'CheckBox277
        '
        Me.CheckBox277.Location = New System.Drawing.Point(716, 152)
        Me.CheckBox277.Name = "CheckBox277"
        Me.CheckBox277.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox277.TabIndex = 316
        '
        'CheckBox278
        '
        Me.CheckBox278.Location = New System.Drawing.Point(740, 152)
        Me.CheckBox278.Name = "CheckBox278"
        Me.CheckBox278.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox278.TabIndex = 317
        '
        'CheckBox279
        '
        Me.CheckBox279.Location = New System.Drawing.Point(764, 152)
        Me.CheckBox279.Name = "CheckBox279"
        Me.CheckBox279.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox279.TabIndex = 318
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(8, 136)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 16)
        Me.Label39.TabIndex = 255
        Me.Label39.Text = "Ago"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox218
        '
        Me.CheckBox218.Location = New System.Drawing.Point(44, 136)
        Me.CheckBox218.Name = "CheckBox218"
        Me.CheckBox218.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox218.TabIndex = 256
        '
        'CheckBox219
        '
        Me.CheckBox219.Location = New System.Drawing.Point(68, 136)
        Me.CheckBox219.Name = "CheckBox219"
        Me.CheckBox219.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox219.TabIndex = 257
        '
        'CheckBox220
        '
        Me.CheckBox220.Location = New System.Drawing.Point(92, 136)
        Me.CheckBox220.Name = "CheckBox220"
        Me.CheckBox220.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox220.TabIndex = 258
        '
        'CheckBox221
        '
        Me.CheckBox221.Location = New System.Drawing.Point(116, 136)
        Me.CheckBox221.Name = "CheckBox221"
        Me.CheckBox221.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox221.TabIndex = 259
        '
        'CheckBox222
        '
        Me.CheckBox222.Location = New System.Drawing.Point(140, 136)
        Me.CheckBox222.Name = "CheckBox222"
        Me.CheckBox222.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox222.TabIndex = 260
        '
        'CheckBox223
        '
        Me.CheckBox223.Location = New System.Drawing.Point(164, 136)
        Me.CheckBox223.Name = "CheckBox223"
        Me.CheckBox223.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox223.TabIndex = 261
        '
        'CheckBox224
        '
        Me.CheckBox224.Location = New System.Drawing.Point(188, 136)
        Me.CheckBox224.Name = "CheckBox224"
        Me.CheckBox224.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox224.TabIndex = 262
        '
        'CheckBox225
        '
        Me.CheckBox225.Location = New System.Drawing.Point(212, 136)
        Me.CheckBox225.Name = "CheckBox225"
        Me.CheckBox225.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox225.TabIndex = 263
        '
        'CheckBox226
        '
        Me.CheckBox226.Location = New System.Drawing.Point(236, 136)
        Me.CheckBox226.Name = "CheckBox226"
        Me.CheckBox226.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox226.TabIndex = 264
        '
        'CheckBox227
        '
        Me.CheckBox227.Location = New System.Drawing.Point(260, 136)
        Me.CheckBox227.Name = "CheckBox227"
        Me.CheckBox227.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox227.TabIndex = 265
        '
        'CheckBox228
        '
        Me.CheckBox228.Location = New System.Drawing.Point(284, 136)
        Me.CheckBox228.Name = "CheckBox228"
        Me.CheckBox228.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox228.TabIndex = 266
        '
        'CheckBox229
        '
        Me.CheckBox229.Location = New System.Drawing.Point(308, 136)
        Me.CheckBox229.Name = "CheckBox229"
        Me.CheckBox229.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox229.TabIndex = 267
        '
        'CheckBox230
        '
        Me.CheckBox230.Location = New System.Drawing.Point(332, 136)
        Me.CheckBox230.Name = "CheckBox230"
        Me.CheckBox230.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox230.TabIndex = 268
        '
        'CheckBox231
        '
        Me.CheckBox231.Location = New System.Drawing.Point(356, 136)
        Me.CheckBox231.Name = "CheckBox231"
        Me.CheckBox231.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox231.TabIndex = 269
        '
        'CheckBox232
        '
        Me.CheckBox232.Location = New System.Drawing.Point(380, 136)
        Me.CheckBox232.Name = "CheckBox232"
        Me.CheckBox232.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox232.TabIndex = 270
        '
        'CheckBox233
        '
        Me.CheckBox233.Location = New System.Drawing.Point(404, 136)
        Me.CheckBox233.Name = "CheckBox233"
        Me.CheckBox233.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox233.TabIndex = 271
        '
        'CheckBox234
        '
        Me.CheckBox234.Location = New System.Drawing.Point(428, 136)
        Me.CheckBox234.Name = "CheckBox234"
        Me.CheckBox234.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox234.TabIndex = 272
        '
        'CheckBox235
        '
        Me.CheckBox235.Location = New System.Drawing.Point(452, 136)
        Me.CheckBox235.Name = "CheckBox235"
        Me.CheckBox235.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox235.TabIndex = 273
        '
        'CheckBox236
        '
        Me.CheckBox236.Location = New System.Drawing.Point(476, 136)
        Me.CheckBox236.Name = "CheckBox236"
        Me.CheckBox236.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox236.TabIndex = 274
        '
        'CheckBox237
        '
        Me.CheckBox237.Location = New System.Drawing.Point(500, 136)
        Me.CheckBox237.Name = "CheckBox237"
        Me.CheckBox237.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox237.TabIndex = 275
        '
        'CheckBox238
        '
        Me.CheckBox238.Location = New System.Drawing.Point(524, 136)
        Me.CheckBox238.Name = "CheckBox238"
        Me.CheckBox238.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox238.TabIndex = 276
        '
        'CheckBox239
        '
        Me.CheckBox239.Location = New System.Drawing.Point(548, 136)
        Me.CheckBox239.Name = "CheckBox239"
        Me.CheckBox239.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox239.TabIndex = 277
        '
        'CheckBox240
        '
        Me.CheckBox240.Location = New System.Drawing.Point(572, 136)
        Me.CheckBox240.Name = "CheckBox240"
        Me.CheckBox240.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox240.TabIndex = 278
        '
        'CheckBox241
        '
        Me.CheckBox241.Location = New System.Drawing.Point(596, 136)
        Me.CheckBox241.Name = "CheckBox241"
        Me.CheckBox241.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox241.TabIndex = 279
        '
        'CheckBox242
        '
        Me.CheckBox242.Location = New System.Drawing.Point(620, 136)
        Me.CheckBox242.Name = "CheckBox242"
        Me.CheckBox242.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox242.TabIndex = 280
        '
        'CheckBox243
        '
        Me.CheckBox243.Location = New System.Drawing.Point(644, 136)
        Me.CheckBox243.Name = "CheckBox243"
        Me.CheckBox243.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox243.TabIndex = 281
        '
        'CheckBox244
        '
        Me.CheckBox244.Location = New System.Drawing.Point(668, 136)
        Me.CheckBox244.Name = "CheckBox244"
        Me.CheckBox244.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox244.TabIndex = 282
        '
        'CheckBox245
        '
        Me.CheckBox245.Location = New System.Drawing.Point(696, 136)
        Me.CheckBox245.Name = "CheckBox245"
        Me.CheckBox245.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox245.TabIndex = 283
        '
        'CheckBox246
        '
        Me.CheckBox246.Location = New System.Drawing.Point(716, 136)
        Me.CheckBox246.Name = "CheckBox246"
        Me.CheckBox246.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox246.TabIndex = 284
        '
        'CheckBox247
        '
        Me.CheckBox247.Location = New System.Drawing.Point(740, 136)
        Me.CheckBox247.Name = "CheckBox247"
        Me.CheckBox247.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox247.TabIndex = 285
        '
        'CheckBox248
        '
        Me.CheckBox248.Location = New System.Drawing.Point(764, 136)
        Me.CheckBox248.Name = "CheckBox248"
        Me.CheckBox248.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox248.TabIndex = 286
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Location = New System.Drawing.Point(8, 120)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 16)
        Me.Label38.TabIndex = 223
        Me.Label38.Text = "Jul"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox187
        '
        Me.CheckBox187.Location = New System.Drawing.Point(44, 120)
        Me.CheckBox187.Name = "CheckBox187"
        Me.CheckBox187.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox187.TabIndex = 224
        '
        'CheckBox188
        '
        Me.CheckBox188.Location = New System.Drawing.Point(68, 120)
        Me.CheckBox188.Name = "CheckBox188"
        Me.CheckBox188.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox188.TabIndex = 225
        '
        'CheckBox189
        '
        Me.CheckBox189.Location = New System.Drawing.Point(92, 120)
        Me.CheckBox189.Name = "CheckBox189"
        Me.CheckBox189.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox189.TabIndex = 226
        '
        'CheckBox190
        '
        Me.CheckBox190.Location = New System.Drawing.Point(116, 120)
        Me.CheckBox190.Name = "CheckBox190"
        Me.CheckBox190.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox190.TabIndex = 227
        '
        'CheckBox191
        '
        Me.CheckBox191.Location = New System.Drawing.Point(140, 120)
        Me.CheckBox191.Name = "CheckBox191"
        Me.CheckBox191.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox191.TabIndex = 228
        '
        'CheckBox192
        '
        Me.CheckBox192.Location = New System.Drawing.Point(164, 120)
        Me.CheckBox192.Name = "CheckBox192"
        Me.CheckBox192.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox192.TabIndex = 229
        '
        'CheckBox193
        '
        Me.CheckBox193.Location = New System.Drawing.Point(188, 120)
        Me.CheckBox193.Name = "CheckBox193"
        Me.CheckBox193.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox193.TabIndex = 230
        '
        'CheckBox194
        '
        Me.CheckBox194.Location = New System.Drawing.Point(212, 120)
        Me.CheckBox194.Name = "CheckBox194"
        Me.CheckBox194.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox194.TabIndex = 231
        '
        'CheckBox195
        '
        Me.CheckBox195.Location = New System.Drawing.Point(236, 120)
        Me.CheckBox195.Name = "CheckBox195"
        Me.CheckBox195.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox195.TabIndex = 232
        '
        'CheckBox196
        '
        Me.CheckBox196.Location = New System.Drawing.Point(260, 120)
        Me.CheckBox196.Name = "CheckBox196"
        Me.CheckBox196.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox196.TabIndex = 233
        '
        'CheckBox197
        '
        Me.CheckBox197.Location = New System.Drawing.Point(284, 120)
        Me.CheckBox197.Name = "CheckBox197"
        Me.CheckBox197.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox197.TabIndex = 234
        '
        'CheckBox198
        '
        Me.CheckBox198.Location = New System.Drawing.Point(308, 120)
        Me.CheckBox198.Name = "CheckBox198"
        Me.CheckBox198.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox198.TabIndex = 235
        '
        'CheckBox199
        '
        Me.CheckBox199.Location = New System.Drawing.Point(332, 120)
        Me.CheckBox199.Name = "CheckBox199"
        Me.CheckBox199.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox199.TabIndex = 236
        '
        'CheckBox200
        '
        Me.CheckBox200.Location = New System.Drawing.Point(356, 120)
        Me.CheckBox200.Name = "CheckBox200"
        Me.CheckBox200.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox200.TabIndex = 237
        '
        'CheckBox201
        '
        Me.CheckBox201.Location = New System.Drawing.Point(380, 120)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox201.TabIndex = 238
        '
        'CheckBox202
        '
        Me.CheckBox202.Location = New System.Drawing.Point(404, 120)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox202.TabIndex = 239
        '
        'CheckBox203
        '
        Me.CheckBox203.Location = New System.Drawing.Point(428, 120)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox203.TabIndex = 240
        '
        'CheckBox204
        '
        Me.CheckBox204.Location = New System.Drawing.Point(452, 120)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox204.TabIndex = 241
        '
        'CheckBox205
        '
        Me.CheckBox205.Location = New System.Drawing.Point(476, 120)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox205.TabIndex = 242
        '
        'CheckBox206
        '
        Me.CheckBox206.Location = New System.Drawing.Point(500, 120)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox206.TabIndex = 243
        '
        'CheckBox207
        '
        Me.CheckBox207.Location = New System.Drawing.Point(524, 120)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox207.TabIndex = 244
        '
        'CheckBox208
        '
        Me.CheckBox208.Location = New System.Drawing.Point(548, 120)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox208.TabIndex = 245
        '
        'CheckBox209
        '
        Me.CheckBox209.Location = New System.Drawing.Point(572, 120)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox209.TabIndex = 246
        '
        'CheckBox210
        '
        Me.CheckBox210.Location = New System.Drawing.Point(596, 120)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox210.TabIndex = 247
        '
        'CheckBox211
        '
        Me.CheckBox211.Location = New System.Drawing.Point(620, 120)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox211.TabIndex = 248
        '
        'CheckBox212
        '
        Me.CheckBox212.Location = New System.Drawing.Point(644, 120)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox212.TabIndex = 249
        '
        'CheckBox213
        '
        Me.CheckBox213.Location = New System.Drawing.Point(668, 120)
        Me.CheckBox213.Name = "CheckBox213"
        Me.CheckBox213.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox213.TabIndex = 250
        '
        'CheckBox214
        '
        Me.CheckBox214.Location = New System.Drawing.Point(696, 120)
        Me.CheckBox214.Name = "CheckBox214"
        Me.CheckBox214.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox214.TabIndex = 251
        '
        'CheckBox215
        '
        Me.CheckBox215.Location = New System.Drawing.Point(716, 120)
        Me.CheckBox215.Name = "CheckBox215"
        Me.CheckBox215.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox215.TabIndex = 252
        '
        'CheckBox216
        '
        Me.CheckBox216.Location = New System.Drawing.Point(740, 120)
        Me.CheckBox216.Name = "CheckBox216"
        Me.CheckBox216.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox216.TabIndex = 253
        '
        'CheckBox217
        '
        Me.CheckBox217.Location = New System.Drawing.Point(764, 120)
        Me.CheckBox217.Name = "CheckBox217"
        Me.CheckBox217.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox217.TabIndex = 254
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Location = New System.Drawing.Point(8, 104)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 191
        Me.Label37.Text = "Jun"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox156
        '
        Me.CheckBox156.Location = New System.Drawing.Point(44, 104)
        Me.CheckBox156.Name = "CheckBox156"
        Me.CheckBox156.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox156.TabIndex = 192
        '
        'CheckBox157
        '
        Me.CheckBox157.Location = New System.Drawing.Point(68, 104)
        Me.CheckBox157.Name = "CheckBox157"
        Me.CheckBox157.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox157.TabIndex = 193
        '
        'CheckBox158
        '
        Me.CheckBox158.Location = New System.Drawing.Point(92, 104)
        Me.CheckBox158.Name = "CheckBox158"
        Me.CheckBox158.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox158.TabIndex = 194
        '
        'CheckBox159
        '
        Me.CheckBox159.Location = New System.Drawing.Point(116, 104)
        Me.CheckBox159.Name = "CheckBox159"
        Me.CheckBox159.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox159.TabIndex = 195
        '
        'CheckBox160
        '
        Me.CheckBox160.Location = New System.Drawing.Point(140, 104)
        Me.CheckBox160.Name = "CheckBox160"
        Me.CheckBox160.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox160.TabIndex = 196
        '
        'CheckBox161
        '
        Me.CheckBox161.Location = New System.Drawing.Point(164, 104)
        Me.CheckBox161.Name = "CheckBox161"
        Me.CheckBox161.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox161.TabIndex = 197
        '
        'CheckBox162
        '
        Me.CheckBox162.Location = New System.Drawing.Point(188, 104)
        Me.CheckBox162.Name = "CheckBox162"
        Me.CheckBox162.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox162.TabIndex = 198
        '
        'CheckBox163
        '
        Me.CheckBox163.Location = New System.Drawing.Point(212, 104)
        Me.CheckBox163.Name = "CheckBox163"
        Me.CheckBox163.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox163.TabIndex = 199
        '
        'CheckBox164
        '
        Me.CheckBox164.Location = New System.Drawing.Point(236, 104)
        Me.CheckBox164.Name = "CheckBox164"
        Me.CheckBox164.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox164.TabIndex = 200
        '
        'CheckBox165
        '
        Me.CheckBox165.Location = New System.Drawing.Point(260, 104)
        Me.CheckBox165.Name = "CheckBox165"
        Me.CheckBox165.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox165.TabIndex = 201
        '
        'CheckBox166
        '
        Me.CheckBox166.Location = New System.Drawing.Point(284, 104)
        Me.CheckBox166.Name = "CheckBox166"
        Me.CheckBox166.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox166.TabIndex = 202
        '
        'CheckBox167
        '
        Me.CheckBox167.Location = New System.Drawing.Point(308, 104)
        Me.CheckBox167.Name = "CheckBox167"
        Me.CheckBox167.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox167.TabIndex = 203
        '
        'CheckBox168
        '
        Me.CheckBox168.Location = New System.Drawing.Point(332, 104)
        Me.CheckBox168.Name = "CheckBox168"
        Me.CheckBox168.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox168.TabIndex = 204
        '
        'CheckBox169
        '
        Me.CheckBox169.Location = New System.Drawing.Point(356, 104)
        Me.CheckBox169.Name = "CheckBox169"
        Me.CheckBox169.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox169.TabIndex = 205
        '
        'CheckBox170
        '
        Me.CheckBox170.Location = New System.Drawing.Point(380, 104)
        Me.CheckBox170.Name = "CheckBox170"
        Me.CheckBox170.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox170.TabIndex = 206
        '
        'CheckBox171
        '
        Me.CheckBox171.Location = New System.Drawing.Point(404, 104)
        Me.CheckBox171.Name = "CheckBox171"
        Me.CheckBox171.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox171.TabIndex = 207
        '
        'CheckBox172
        '
        Me.CheckBox172.Location = New System.Drawing.Point(428, 104)
        Me.CheckBox172.Name = "CheckBox172"
        Me.CheckBox172.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox172.TabIndex = 208
        '
        'CheckBox173
        '
        Me.CheckBox173.Location = New System.Drawing.Point(452, 104)
        Me.CheckBox173.Name = "CheckBox173"
        Me.CheckBox173.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox173.TabIndex = 209
        '
        'CheckBox174
        '
        Me.CheckBox174.Location = New System.Drawing.Point(476, 104)
        Me.CheckBox174.Name = "CheckBox174"
        Me.CheckBox174.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox174.TabIndex = 210
        '
        'CheckBox175
        '
        Me.CheckBox175.Location = New System.Drawing.Point(500, 104)
        Me.CheckBox175.Name = "CheckBox175"
        Me.CheckBox175.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox175.TabIndex = 211
        '
        'CheckBox176
        '
        Me.CheckBox176.Location = New System.Drawing.Point(524, 104)
        Me.CheckBox176.Name = "CheckBox176"
        Me.CheckBox176.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox176.TabIndex = 212
        '
        'CheckBox177
        '
        Me.CheckBox177.Location = New System.Drawing.Point(548, 104)
        Me.CheckBox177.Name = "CheckBox177"
        Me.CheckBox177.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox177.TabIndex = 213
        '
        'CheckBox178
        '
        Me.CheckBox178.Location = New System.Drawing.Point(572, 104)
        Me.CheckBox178.Name = "CheckBox178"
        Me.CheckBox178.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox178.TabIndex = 214
        '
        'CheckBox179
        '
        Me.CheckBox179.Location = New System.Drawing.Point(596, 104)
        Me.CheckBox179.Name = "CheckBox179"
        Me.CheckBox179.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox179.TabIndex = 215
        '
        'CheckBox180
        '
        Me.CheckBox180.Location = New System.Drawing.Point(620, 104)
        Me.CheckBox180.Name = "CheckBox180"
        Me.CheckBox180.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox180.TabIndex = 216
        '
        'CheckBox181
        '
        Me.CheckBox181.Location = New System.Drawing.Point(644, 104)
        Me.CheckBox181.Name = "CheckBox181"
        Me.CheckBox181.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox181.TabIndex = 217
        '
        'CheckBox182
        '
        Me.CheckBox182.Location = New System.Drawing.Point(668, 104)
        Me.CheckBox182.Name = "CheckBox182"
        Me.CheckBox182.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox182.TabIndex = 218
        '
        'CheckBox183
        '
        Me.CheckBox183.Location = New System.Drawing.Point(696, 104)
        Me.CheckBox183.Name = "CheckBox183"
        Me.CheckBox183.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox183.TabIndex = 219
        '
        'CheckBox184
        '
        Me.CheckBox184.Location = New System.Drawing.Point(716, 104)
        Me.CheckBox184.Name = "CheckBox184"
        Me.CheckBox184.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox184.TabIndex = 220
        '
        'CheckBox185
        '
        Me.CheckBox185.Location = New System.Drawing.Point(740, 104)
        Me.CheckBox185.Name = "CheckBox185"
        Me.CheckBox185.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox185.TabIndex = 221
        '
        'CheckBox186
        '
        Me.CheckBox186.Location = New System.Drawing.Point(764, 104)
        Me.CheckBox186.Name = "CheckBox186"
        Me.CheckBox186.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox186.TabIndex = 222
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.Location = New System.Drawing.Point(8, 88)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(32, 16)
        Me.Label36.TabIndex = 159
        Me.Label36.Text = "May"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox125
        '
        Me.CheckBox125.Location = New System.Drawing.Point(44, 88)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox125.TabIndex = 160
        '
        'CheckBox126
        '
        Me.CheckBox126.Location = New System.Drawing.Point(68, 88)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox126.TabIndex = 161
        '
        'CheckBox127
        '
        Me.CheckBox127.Location = New System.Drawing.Point(92, 88)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox127.TabIndex = 162
        '
        'CheckBox128
        '
        Me.CheckBox128.Location = New System.Drawing.Point(116, 88)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox128.TabIndex = 163
        '
        'CheckBox129
        '
        Me.CheckBox129.Location = New System.Drawing.Point(140, 88)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox129.TabIndex = 164
        '
        'CheckBox130
        '
        Me.CheckBox130.Location = New System.Drawing.Point(164, 88)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox130.TabIndex = 165
        '
        'CheckBox131
        '
        Me.CheckBox131.Location = New System.Drawing.Point(188, 88)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox131.TabIndex = 166
        '
        'CheckBox132
        '
        Me.CheckBox132.Location = New System.Drawing.Point(212, 88)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox132.TabIndex = 167
        '
        'CheckBox133
        '
        Me.CheckBox133.Location = New System.Drawing.Point(236, 88)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox133.TabIndex = 168
        '
        'CheckBox134
        '
        Me.CheckBox134.Location = New System.Drawing.Point(260, 88)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox134.TabIndex = 169
        '
        'CheckBox135
        '
        Me.CheckBox135.Location = New System.Drawing.Point(284, 88)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox135.TabIndex = 170
        '
        'CheckBox136
        '
        Me.CheckBox136.Location = New System.Drawing.Point(308, 88)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox136.TabIndex = 171
        '
        'CheckBox137
        '
        Me.CheckBox137.Location = New System.Drawing.Point(332, 88)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox137.TabIndex = 172
        '
        'CheckBox138
        '
        Me.CheckBox138.Location = New System.Drawing.Point(356, 88)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox138.TabIndex = 173
        '
        'CheckBox139
        '
        Me.CheckBox139.Location = New System.Drawing.Point(380, 88)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox139.TabIndex = 174
        '
        'CheckBox140
        '
        Me.CheckBox140.Location = New System.Drawing.Point(404, 88)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox140.TabIndex = 175
        '
        'CheckBox141
        '
        Me.CheckBox141.Location = New System.Drawing.Point(428, 88)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox141.TabIndex = 176
        '
        'CheckBox142
        '
        Me.CheckBox142.Location = New System.Drawing.Point(452, 88)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox142.TabIndex = 177
        '
        'CheckBox143
        '
        Me.CheckBox143.Location = New System.Drawing.Point(476, 88)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox143.TabIndex = 178
        '
        'CheckBox144
        '
        Me.CheckBox144.Location = New System.Drawing.Point(500, 88)
        Me.CheckBox144.Name = "CheckBox144"
        Me.CheckBox144.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox144.TabIndex = 179
        '
        'CheckBox145
        '
        Me.CheckBox145.Location = New System.Drawing.Point(524, 88)
        Me.CheckBox145.Name = "CheckBox145"
        Me.CheckBox145.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox145.TabIndex = 180
        '
        'CheckBox146
        '
        Me.CheckBox146.Location = New System.Drawing.Point(548, 88)
        Me.CheckBox146.Name = "CheckBox146"
        Me.CheckBox146.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox146.TabIndex = 181
        '
        'CheckBox147
        '
        Me.CheckBox147.Location = New System.Drawing.Point(572, 88)
        Me.CheckBox147.Name = "CheckBox147"
        Me.CheckBox147.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox147.TabIndex = 182
        '
        'CheckBox148
        '
        Me.CheckBox148.Location = New System.Drawing.Point(596, 88)
        Me.CheckBox148.Name = "CheckBox148"
        Me.CheckBox148.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox148.TabIndex = 183
        '
        'CheckBox149
        '
        Me.CheckBox149.Location = New System.Drawing.Point(620, 88)
        Me.CheckBox149.Name = "CheckBox149"
        Me.CheckBox149.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox149.TabIndex = 184
        '
        'CheckBox150
        '
        Me.CheckBox150.Location = New System.Drawing.Point(644, 88)
        Me.CheckBox150.Name = "CheckBox150"
        Me.CheckBox150.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox150.TabIndex = 185
        '
        'CheckBox151
        '
        Me.CheckBox151.Location = New System.Drawing.Point(668, 88)
        Me.CheckBox151.Name = "CheckBox151"
        Me.CheckBox151.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox151.TabIndex = 186
        '
        'CheckBox152
        '
        Me.CheckBox152.Location = New System.Drawing.Point(696, 88)
        Me.CheckBox152.Name = "CheckBox152"
        Me.CheckBox152.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox152.TabIndex = 187
        '
        'CheckBox153
        '
        Me.CheckBox153.Location = New System.Drawing.Point(716, 88)
        Me.CheckBox153.Name = "CheckBox153"
        Me.CheckBox153.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox153.TabIndex = 188
        '
        'CheckBox154
        '
        Me.CheckBox154.Location = New System.Drawing.Point(740, 88)
        Me.CheckBox154.Name = "CheckBox154"
        Me.CheckBox154.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox154.TabIndex = 189
        '
        'CheckBox155
        '
        Me.CheckBox155.Location = New System.Drawing.Point(764, 88)
        Me.CheckBox155.Name = "CheckBox155"
        Me.CheckBox155.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox155.TabIndex = 190
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Location = New System.Drawing.Point(8, 72)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 16)
        Me.Label35.TabIndex = 127
        Me.Label35.Text = "Abr"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox94
        '
        Me.CheckBox94.Location = New System.Drawing.Point(44, 72)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox94.TabIndex = 128
        '
        'CheckBox95
        '
        Me.CheckBox95.Location = New System.Drawing.Point(68, 72)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox95.TabIndex = 129
        '
        'CheckBox96
        '
        Me.CheckBox96.Location = New System.Drawing.Point(92, 72)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox96.TabIndex = 130
        '
        'CheckBox97
        '
        Me.CheckBox97.Location = New System.Drawing.Point(116, 72)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox97.TabIndex = 131
        '
        'CheckBox98
        '
        Me.CheckBox98.Location = New System.Drawing.Point(140, 72)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox98.TabIndex = 132
        '
        'CheckBox99
        '
        Me.CheckBox99.Location = New System.Drawing.Point(164, 72)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox99.TabIndex = 133
        '
        'CheckBox100
        '
        Me.CheckBox100.Location = New System.Drawing.Point(188, 72)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox100.TabIndex = 134
        '
        'CheckBox101
        '
        Me.CheckBox101.Location = New System.Drawing.Point(212, 72)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox101.TabIndex = 135
        '
        'CheckBox102
        '
        Me.CheckBox102.Location = New System.Drawing.Point(236, 72)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox102.TabIndex = 136
        '
        'CheckBox103
        '
        Me.CheckBox103.Location = New System.Drawing.Point(260, 72)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox103.TabIndex = 137
        '
        'CheckBox104
        '
        Me.CheckBox104.Location = New System.Drawing.Point(284, 72)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox104.TabIndex = 138
        '
        'CheckBox105
        '
        Me.CheckBox105.Location = New System.Drawing.Point(308, 72)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox105.TabIndex = 139
        '
        'CheckBox106
        '
        Me.CheckBox106.Location = New System.Drawing.Point(332, 72)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox106.TabIndex = 140
        '
        'CheckBox107
        '
        Me.CheckBox107.Location = New System.Drawing.Point(356, 72)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox107.TabIndex = 141
        '
        'CheckBox108
        '
        Me.CheckBox108.Location = New System.Drawing.Point(380, 72)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox108.TabIndex = 142
        '
        'CheckBox109
        '
        Me.CheckBox109.Location = New System.Drawing.Point(404, 72)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox109.TabIndex = 143
        '
        'CheckBox110
        '
        Me.CheckBox110.Location = New System.Drawing.Point(428, 72)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox110.TabIndex = 144
        '
        'CheckBox111
        '
        Me.CheckBox111.Location = New System.Drawing.Point(452, 72)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox111.TabIndex = 145
        '
        'CheckBox112
        '
        Me.CheckBox112.Location = New System.Drawing.Point(476, 72)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox112.TabIndex = 146
        '
        'CheckBox113
        '
        Me.CheckBox113.Location = New System.Drawing.Point(500, 72)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox113.TabIndex = 147
        '
        'CheckBox114
        '
        Me.CheckBox114.Location = New System.Drawing.Point(524, 72)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox114.TabIndex = 148
        '
        'CheckBox115
        '
        Me.CheckBox115.Location = New System.Drawing.Point(548, 72)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox115.TabIndex = 149
        '
        'CheckBox116
        '
        Me.CheckBox116.Location = New System.Drawing.Point(572, 72)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox116.TabIndex = 150
        '
        'CheckBox117
        '
        Me.CheckBox117.Location = New System.Drawing.Point(596, 72)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox117.TabIndex = 151
        '
        'CheckBox118
        '
        Me.CheckBox118.Location = New System.Drawing.Point(620, 72)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox118.TabIndex = 152
        '
        'CheckBox119
        '
        Me.CheckBox119.Location = New System.Drawing.Point(644, 72)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox119.TabIndex = 153
        '
        'CheckBox120
        '
        Me.CheckBox120.Location = New System.Drawing.Point(668, 72)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox120.TabIndex = 154
        '
        'CheckBox121
        '
        Me.CheckBox121.Location = New System.Drawing.Point(696, 72)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox121.TabIndex = 155
        '
        'CheckBox122
        '
        Me.CheckBox122.Location = New System.Drawing.Point(716, 72)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox122.TabIndex = 156
        '
        'CheckBox123
        '
        Me.CheckBox123.Location = New System.Drawing.Point(740, 72)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox123.TabIndex = 157
        '
        'CheckBox124
        '
        Me.CheckBox124.Location = New System.Drawing.Point(764, 72)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox124.TabIndex = 158
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label34.Location = New System.Drawing.Point(8, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 95
        Me.Label34.Text = "Mar"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(44, 56)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox63.TabIndex = 96
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(68, 56)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox64.TabIndex = 97
        '
        'CheckBox65
        '
        Me.CheckBox65.Location = New System.Drawing.Point(92, 56)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox65.TabIndex = 98
        '
        'CheckBox66
        '
        Me.CheckBox66.Location = New System.Drawing.Point(116, 56)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox66.TabIndex = 99
        '
        'CheckBox67
        '
        Me.CheckBox67.Location = New System.Drawing.Point(140, 56)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox67.TabIndex = 100
        '
        'CheckBox68
        '
        Me.CheckBox68.Location = New System.Drawing.Point(164, 56)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox68.TabIndex = 101
        '
        'CheckBox69
        '
        Me.CheckBox69.Location = New System.Drawing.Point(188, 56)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox69.TabIndex = 102
        '
        'CheckBox70
        '
        Me.CheckBox70.Location = New System.Drawing.Point(212, 56)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox70.TabIndex = 103
        '
        'CheckBox71
        '
        Me.CheckBox71.Location = New System.Drawing.Point(236, 56)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox71.TabIndex = 104
        '
        'CheckBox72
        '
        Me.CheckBox72.Location = New System.Drawing.Point(260, 56)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox72.TabIndex = 105
        '
        'CheckBox73
        '
        Me.CheckBox73.Location = New System.Drawing.Point(284, 56)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox73.TabIndex = 106
        '
        'CheckBox74
        '
        Me.CheckBox74.Location = New System.Drawing.Point(308, 56)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox74.TabIndex = 107
        '
        'CheckBox75
        '
        Me.CheckBox75.Location = New System.Drawing.Point(332, 56)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox75.TabIndex = 108
        '
        'CheckBox76
        '
        Me.CheckBox76.Location = New System.Drawing.Point(356, 56)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox76.TabIndex = 109
        '
        'CheckBox77
        '
        Me.CheckBox77.Location = New System.Drawing.Point(380, 56)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox77.TabIndex = 110
        '
        'CheckBox78
        '
        Me.CheckBox78.Location = New System.Drawing.Point(404, 56)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox78.TabIndex = 111
        '
        'CheckBox79
        '
        Me.CheckBox79.Location = New System.Drawing.Point(428, 56)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox79.TabIndex = 112
        '
        'CheckBox80
        '
        Me.CheckBox80.Location = New System.Drawing.Point(452, 56)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox80.TabIndex = 113
        '
        'CheckBox81
        '
        Me.CheckBox81.Location = New System.Drawing.Point(476, 56)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox81.TabIndex = 114
        '
        'CheckBox82
        '
        Me.CheckBox82.Location = New System.Drawing.Point(500, 56)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox82.TabIndex = 115
        '
        'CheckBox83
        '
        Me.CheckBox83.Location = New System.Drawing.Point(524, 56)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox83.TabIndex = 116
        '
        'CheckBox84
        '
        Me.CheckBox84.Location = New System.Drawing.Point(548, 56)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox84.TabIndex = 117
        '
        'CheckBox85
        '
        Me.CheckBox85.Location = New System.Drawing.Point(572, 56)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox85.TabIndex = 118
        '
        'CheckBox86
        '
        Me.CheckBox86.Location = New System.Drawing.Point(596, 56)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox86.TabIndex = 119
        '
        'CheckBox87
        '
        Me.CheckBox87.Location = New System.Drawing.Point(620, 56)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox87.TabIndex = 120
        '
        'CheckBox88
        '
        Me.CheckBox88.Location = New System.Drawing.Point(644, 56)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox88.TabIndex = 121
        '
        'CheckBox89
        '
        Me.CheckBox89.Location = New System.Drawing.Point(668, 56)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox89.TabIndex = 122
        '
        'CheckBox90
        '
        Me.CheckBox90.Location = New System.Drawing.Point(696, 56)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox90.TabIndex = 123
        '
        'CheckBox91
        '
        Me.CheckBox91.Location = New System.Drawing.Point(716, 56)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox91.TabIndex = 124
        '
        'CheckBox92
        '
        Me.CheckBox92.Location = New System.Drawing.Point(740, 56)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox92.TabIndex = 125
        '
        'CheckBox93
        '
        Me.CheckBox93.Location = New System.Drawing.Point(764, 56)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox93.TabIndex = 126
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label33.Location = New System.Drawing.Point(8, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Feb"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(44, 40)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox32.TabIndex = 64
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(68, 40)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox33.TabIndex = 65
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(92, 40)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox34.TabIndex = 66
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(116, 40)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox35.TabIndex = 67
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(140, 40)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox36.TabIndex = 68
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(164, 40)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox37.TabIndex = 69
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(188, 40)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox38.TabIndex = 70
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(212, 40)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox39.TabIndex = 71
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(236, 40)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox40.TabIndex = 72
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(260, 40)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox41.TabIndex = 73
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(284, 40)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox42.TabIndex = 74
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(308, 40)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox43.TabIndex = 75
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(332, 40)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox44.TabIndex = 76
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(356, 40)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox45.TabIndex = 77
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(380, 40)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox46.TabIndex = 78
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(404, 40)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox47.TabIndex = 79
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(428, 40)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox48.TabIndex = 80
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(452, 40)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox49.TabIndex = 81
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(476, 40)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox50.TabIndex = 82
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(500, 40)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox51.TabIndex = 83
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(524, 40)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox52.TabIndex = 84
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(548, 40)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox53.TabIndex = 85
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(572, 40)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox54.TabIndex = 86
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(596, 40)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox55.TabIndex = 87
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(620, 40)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox56.TabIndex = 88
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(644, 40)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox57.TabIndex = 89
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(668, 40)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox58.TabIndex = 90
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(696, 40)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox59.TabIndex = 91
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(716, 40)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox60.TabIndex = 92
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(740, 40)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox61.TabIndex = 93
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(764, 40)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(16, 16)
        Me.CheckBox62.TabIndex = 94
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label45.Location = New System.Drawing.Point(256, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 16)
        Me.Label45.TabIndex = 21
        Me.Label45.Text = "10"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PicLogo
        '
        Me.PicLogo.Location = New System.Drawing.Point(16, 272)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(96, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 44
        Me.PicLogo.TabStop = False
        '
        'txtClave
        '
        Me.txtClave.AllowDrop = True
        Me.txtClave.ContextMenu = Me.ContextMenu1
        Me.txtClave.Location = New System.Drawing.Point(48, 8)
        Me.txtClave.MaxLength = 3
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Size = New System.Drawing.Size(32, 20)
        Me.txtClave.TabIndex = 45
        Me.txtClave.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtClave, "Clic derecho para consultar localizaciones")
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuConLoc})
        '
        'mnuConLoc
        '
        Me.mnuConLoc.Index = 0
        Me.mnuConLoc.Text = "Consultar Localizaciones"
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Location = New System.Drawing.Point(8, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 20)
        Me.Label46.TabIndex = 46
        Me.Label46.Text = "Loc"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblUrl)
        Me.GroupBox1.Controls.Add(Me.lblNombre)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.txtClave)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(792, 32)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        '
        'lblUrl
        '
        Me.lblUrl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUrl.Location = New System.Drawing.Point(432, 8)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(352, 20)
        Me.lblUrl.TabIndex = 48
        Me.lblUrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblUrl, "Dirección Url")
        '
        'lblNombre
        '
        Me.lblNombre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNombre.Location = New System.Drawing.Point(80, 8)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(344, 20)
        Me.lblNombre.TabIndex = 47
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblNombre, "Nombre de la localización")
        '
        'ErrorProv
        '
        Me.ErrorProv.ContainerControl = Me
        '
        'frmCer_ConsultaDiasReg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(806, 308)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PicLogo)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCer_ConsultaDiasReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados - Dias registrados"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
