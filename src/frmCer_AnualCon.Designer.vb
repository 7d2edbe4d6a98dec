Partial Class frmCer_AnualCon

  'Form reemplaza a Dispose para limpiar la lista de componentes.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer

    Friend WithEvents cmnuConCiu As System.Windows.Forms.MenuItem
    Friend WithEvents imlToolBar As System.Windows.Forms.ImageList
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmnCiu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnCli As System.Windows.Forms.ContextMenu
    Friend WithEvents cnmConCli As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbVerif As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveGrupo As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveEstado As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveCiudad As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents dtpFecha2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents nupMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents nupMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbEdoCivil As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSexo As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpFecha1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmnGpo As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConGpo As System.Windows.Forms.MenuItem
    Friend WithEvents cmnEdo As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConEdo As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaPrincipal As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ExhibeTodo As System.Windows.Forms.ToolBarButton
    Friend WithEvents Imprimir As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grdCdx As System.Windows.Forms.DataGrid
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents Clave As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Nombre As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Ene As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Feb As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Mar As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Abr As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents May As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Jun As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Jul As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Ago As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Sep As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Oct As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Nov As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Dic As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Total As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl01 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl02 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl03 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lbl04 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl05 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lbl06 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lbl07 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl08 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl09 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents lblAnual As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbMes As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDia As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtClaveCer As System.Windows.Forms.TextBox

  'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCer_AnualCon))
    Me.cmnuConCiu = New System.Windows.Forms.MenuItem
    Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
    Me.Label13 = New System.Windows.Forms.Label
    Me.lblTotal = New System.Windows.Forms.Label
    Me.cmnCiu = New System.Windows.Forms.ContextMenu
    Me.cmnCli = New System.Windows.Forms.ContextMenu
    Me.cnmConCli = New System.Windows.Forms.MenuItem
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.Label11 = New System.Windows.Forms.Label
    Me.txtNombre = New System.Windows.Forms.TextBox
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.cmbMes = New System.Windows.Forms.ComboBox
    Me.cmbDia = New System.Windows.Forms.ComboBox
    Me.Label7 = New System.Windows.Forms.Label
    Me.lblCiudad = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.cmbVerif = New System.Windows.Forms.ComboBox
    Me.Label8 = New System.Windows.Forms.Label
    Me.ctxtClaveGrupo = New ControlTextBoxString.clase_TextBoxString
    Me.cmnGpo = New System.Windows.Forms.ContextMenu
    Me.cmnConGpo = New System.Windows.Forms.MenuItem
    Me.lblGrupo = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.ctxtClaveEstado = New ControlTextBoxString.clase_TextBoxString
    Me.cmnEdo = New System.Windows.Forms.ContextMenu
    Me.cmnConEdo = New System.Windows.Forms.MenuItem
    Me.lblEstado = New System.Windows.Forms.Label
    Me.ctxtClaveCiudad = New ControlTextBoxString.clase_TextBoxString
    Me.dtpFecha2 = New System.Windows.Forms.DateTimePicker
    Me.nupMax = New System.Windows.Forms.NumericUpDown
    Me.nupMin = New System.Windows.Forms.NumericUpDown
    Me.Label4 = New System.Windows.Forms.Label
    Me.cmbTipo = New System.Windows.Forms.ComboBox
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.cmbEdoCivil = New System.Windows.Forms.ComboBox
    Me.cmbSexo = New System.Windows.Forms.ComboBox
    Me.Label12 = New System.Windows.Forms.Label
    Me.dtpFecha1 = New System.Windows.Forms.DateTimePicker
    Me.Label15 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.txtClaveCer = New System.Windows.Forms.TextBox
    Me.lblCliente = New System.Windows.Forms.Label
    Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
    Me.tbaPrincipal = New System.Windows.Forms.ToolBar
    Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
    Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
    Me.ExhibeTodo = New System.Windows.Forms.ToolBarButton
    Me.Imprimir = New System.Windows.Forms.ToolBarButton
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.grdCdx = New System.Windows.Forms.DataGrid
    Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
    Me.Clave = New DataGridTextBoxColumnNoActiveCell
    Me.Nombre = New DataGridTextBoxColumnNoActiveCell
    Me.Ene = New DataGridTextBoxColumnNoActiveCell
    Me.Feb = New DataGridTextBoxColumnNoActiveCell
    Me.Mar = New DataGridTextBoxColumnNoActiveCell
    Me.Abr = New DataGridTextBoxColumnNoActiveCell
    Me.May = New DataGridTextBoxColumnNoActiveCell
    Me.Jun = New DataGridTextBoxColumnNoActiveCell
    Me.Jul = New DataGridTextBoxColumnNoActiveCell
    Me.Ago = New DataGridTextBoxColumnNoActiveCell
    Me.Sep = New DataGridTextBoxColumnNoActiveCell
    Me.Oct = New DataGridTextBoxColumnNoActiveCell
    Me.Nov = New DataGridTextBoxColumnNoActiveCell
    Me.Dic = New DataGridTextBoxColumnNoActiveCell
    Me.Total = New DataGridTextBoxColumnNoActiveCell
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.lbl01 = New System.Windows.Forms.Label
    Me.lbl02 = New System.Windows.Forms.Label
    Me.lbl03 = New System.Windows.Forms.Label
    Me.lbl04 = New System.Windows.Forms.Label
    Me.lbl05 = New System.Windows.Forms.Label
    Me.lbl06 = New System.Windows.Forms.Label
    Me.lbl07 = New System.Windows.Forms.Label
    Me.lbl08 = New System.Windows.Forms.Label
    Me.lbl09 = New System.Windows.Forms.Label
    Me.lbl10 = New System.Windows.Forms.Label
    Me.lbl11 = New System.Windows.Forms.Label
    Me.lbl12 = New System.Windows.Forms.Label
    Me.lblAnual = New System.Windows.Forms.Label
    Me.PicLogo = New System.Windows.Forms.PictureBox
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.Label43 = New System.Windows.Forms.Label
    Me.Label41 = New System.Windows.Forms.Label
    Me.Label39 = New System.Windows.Forms.Label
    Me.Label37 = New System.Windows.Forms.Label
    Me.Label35 = New System.Windows.Forms.Label
    Me.Label33 = New System.Windows.Forms.Label
    Me.Label31 = New System.Windows.Forms.Label
    Me.Label29 = New System.Windows.Forms.Label
    Me.Label27 = New System.Windows.Forms.Label
    Me.Label25 = New System.Windows.Forms.Label
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label21 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.GroupBox2.SuspendLayout()
    CType(Me.nupMax, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nupMin, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox1.SuspendLayout()
    CType(Me.grdCdx, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GroupBox5.SuspendLayout()
    Me.SuspendLayout()
    '
    'cmnuConCiu
    '
    Me.cmnuConCiu.Index = 0
    Me.cmnuConCiu.Text = "Consulta ciudades"
    '
    'imlToolBar
    '
    Me.imlToolBar.ImageStream = CType(resources.GetObject("imlToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlToolBar.TransparentColor = System.Drawing.Color.Transparent
    Me.imlToolBar.Images.SetKeyName(0, "")
    Me.imlToolBar.Images.SetKeyName(1, "")
    Me.imlToolBar.Images.SetKeyName(2, "")
    Me.imlToolBar.Images.SetKeyName(3, "")
    Me.imlToolBar.Images.SetKeyName(4, "")
    Me.imlToolBar.Images.SetKeyName(5, "")
    Me.imlToolBar.Images.SetKeyName(6, "")
    '
    'Label13
    '
    Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label13.Location = New System.Drawing.Point(8, 8)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(40, 16)
    Me.Label13.TabIndex = 138
    Me.Label13.Text = "Regs"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblTotal
    '
    Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblTotal.Location = New System.Drawing.Point(8, 24)
    Me.lblTotal.Name = "lblTotal"
    Me.lblTotal.Size = New System.Drawing.Size(40, 16)
    Me.lblTotal.TabIndex = 137
    Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.ToolTip1.SetToolTip(Me.lblTotal, "Total de registros")
    '
    'cmnCiu
    '
    Me.cmnCiu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuConCiu})
    '
    'cmnCli
    '
    Me.cmnCli.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cnmConCli})
    '
    'cnmConCli
    '
    Me.cnmConCli.Index = 0
    Me.cnmConCli.Text = "Consultar certificados"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.Label11)
    Me.GroupBox2.Controls.Add(Me.txtNombre)
    Me.GroupBox2.Controls.Add(Me.Label3)
    Me.GroupBox2.Controls.Add(Me.Label20)
    Me.GroupBox2.Controls.Add(Me.cmbMes)
    Me.GroupBox2.Controls.Add(Me.cmbDia)
    Me.GroupBox2.Controls.Add(Me.Label7)
    Me.GroupBox2.Controls.Add(Me.lblCiudad)
    Me.GroupBox2.Controls.Add(Me.Label10)
    Me.GroupBox2.Controls.Add(Me.cmbVerif)
    Me.GroupBox2.Controls.Add(Me.Label8)
    Me.GroupBox2.Controls.Add(Me.ctxtClaveGrupo)
    Me.GroupBox2.Controls.Add(Me.lblGrupo)
    Me.GroupBox2.Controls.Add(Me.Label6)
    Me.GroupBox2.Controls.Add(Me.ctxtClaveEstado)
    Me.GroupBox2.Controls.Add(Me.lblEstado)
    Me.GroupBox2.Controls.Add(Me.ctxtClaveCiudad)
    Me.GroupBox2.Controls.Add(Me.dtpFecha2)
    Me.GroupBox2.Controls.Add(Me.nupMax)
    Me.GroupBox2.Controls.Add(Me.nupMin)
    Me.GroupBox2.Controls.Add(Me.Label4)
    Me.GroupBox2.Controls.Add(Me.cmbTipo)
    Me.GroupBox2.Controls.Add(Me.Label5)
    Me.GroupBox2.Controls.Add(Me.Label2)
    Me.GroupBox2.Controls.Add(Me.Label1)
    Me.GroupBox2.Controls.Add(Me.cmbEdoCivil)
    Me.GroupBox2.Controls.Add(Me.cmbSexo)
    Me.GroupBox2.Controls.Add(Me.Label12)
    Me.GroupBox2.Controls.Add(Me.dtpFecha1)
    Me.GroupBox2.Controls.Add(Me.Label15)
    Me.GroupBox2.Controls.Add(Me.Label18)
    Me.GroupBox2.Controls.Add(Me.txtClaveCer)
    Me.GroupBox2.Controls.Add(Me.lblCliente)
    Me.GroupBox2.Location = New System.Drawing.Point(8, 507)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(888, 116)
    Me.GroupBox2.TabIndex = 0
    Me.GroupBox2.TabStop = False
    '
    'Label11
    '
    Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label11.Location = New System.Drawing.Point(423, 87)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(53, 20)
    Me.Label11.TabIndex = 157
    Me.Label11.Text = "Nombre"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtNombre
    '
    Me.txtNombre.Location = New System.Drawing.Point(476, 87)
    Me.txtNombre.MaxLength = 60
    Me.txtNombre.Name = "txtNombre"
    Me.txtNombre.Size = New System.Drawing.Size(403, 20)
    Me.txtNombre.TabIndex = 14
    Me.ToolTip1.SetToolTip(Me.txtNombre, "Nombre")
    '
    'Label3
    '
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label3.Location = New System.Drawing.Point(408, 48)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(40, 16)
    Me.Label3.TabIndex = 149
    Me.Label3.Text = "Mes"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label20
    '
    Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label20.Location = New System.Drawing.Point(368, 48)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(40, 16)
    Me.Label20.TabIndex = 148
    Me.Label20.Text = "Dia"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cmbMes
    '
    Me.cmbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbMes.ItemHeight = 13
    Me.cmbMes.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
    Me.cmbMes.Location = New System.Drawing.Point(408, 64)
    Me.cmbMes.Name = "cmbMes"
    Me.cmbMes.Size = New System.Drawing.Size(40, 21)
    Me.cmbMes.TabIndex = 10
    Me.ToolTip1.SetToolTip(Me.cmbMes, "Mes de Nacimiento")
    '
    'cmbDia
    '
    Me.cmbDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbDia.ItemHeight = 13
    Me.cmbDia.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
    Me.cmbDia.Location = New System.Drawing.Point(368, 64)
    Me.cmbDia.Name = "cmbDia"
    Me.cmbDia.Size = New System.Drawing.Size(40, 21)
    Me.cmbDia.TabIndex = 9
    Me.ToolTip1.SetToolTip(Me.cmbDia, "Día de Nacimiento")
    '
    'Label7
    '
    Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label7.Location = New System.Drawing.Point(648, 8)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(232, 16)
    Me.Label7.TabIndex = 140
    Me.Label7.Text = "Ciudad"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lblCiudad
    '
    Me.lblCiudad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblCiudad.Location = New System.Drawing.Point(680, 24)
    Me.lblCiudad.Name = "lblCiudad"
    Me.lblCiudad.Size = New System.Drawing.Size(200, 20)
    Me.lblCiudad.TabIndex = 139
    Me.lblCiudad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblCiudad, "Ciudad")
    '
    'Label10
    '
    Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label10.Location = New System.Drawing.Point(360, 8)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(96, 16)
    Me.Label10.TabIndex = 136
    Me.Label10.Text = "Datos verificados"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cmbVerif
    '
    Me.cmbVerif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbVerif.Items.AddRange(New Object() {"", "Si Verificados", "No verificados"})
    Me.cmbVerif.Location = New System.Drawing.Point(360, 24)
    Me.cmbVerif.Name = "cmbVerif"
    Me.cmbVerif.Size = New System.Drawing.Size(96, 21)
    Me.cmbVerif.TabIndex = 1
    Me.ToolTip1.SetToolTip(Me.cmbVerif, "Datos verificados")
    '
    'Label8
    '
    Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label8.Location = New System.Drawing.Point(464, 48)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(176, 16)
    Me.Label8.TabIndex = 134
    Me.Label8.Text = "Grupo"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ctxtClaveGrupo
    '
    Me.ctxtClaveGrupo.ContextMenu = Me.cmnGpo
    Me.ctxtClaveGrupo.Location = New System.Drawing.Point(464, 64)
    Me.ctxtClaveGrupo.MaxLength = 3
    Me.ctxtClaveGrupo.Name = "ctxtClaveGrupo"
    Me.ctxtClaveGrupo.Size = New System.Drawing.Size(32, 20)
    Me.ctxtClaveGrupo.TabIndex = 11
    Me.ToolTip1.SetToolTip(Me.ctxtClaveGrupo, "Clic derecha par consultar grupos")
    '
    'cmnGpo
    '
    Me.cmnGpo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnConGpo})
    '
    'cmnConGpo
    '
    Me.cmnConGpo.Index = 0
    Me.cmnConGpo.Text = "Consulta grupos"
    '
    'lblGrupo
    '
    Me.lblGrupo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblGrupo.Location = New System.Drawing.Point(496, 64)
    Me.lblGrupo.Name = "lblGrupo"
    Me.lblGrupo.Size = New System.Drawing.Size(144, 20)
    Me.lblGrupo.TabIndex = 133
    Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblGrupo, "Grupo")
    '
    'Label6
    '
    Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label6.Location = New System.Drawing.Point(648, 48)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(232, 16)
    Me.Label6.TabIndex = 131
    Me.Label6.Text = "Estado"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'ctxtClaveEstado
    '
    Me.ctxtClaveEstado.ContextMenu = Me.cmnEdo
    Me.ctxtClaveEstado.Location = New System.Drawing.Point(648, 64)
    Me.ctxtClaveEstado.MaxLength = 3
    Me.ctxtClaveEstado.Name = "ctxtClaveEstado"
    Me.ctxtClaveEstado.Size = New System.Drawing.Size(32, 20)
    Me.ctxtClaveEstado.TabIndex = 13
    Me.ToolTip1.SetToolTip(Me.ctxtClaveEstado, "Clic derecha par consultar estados")
    '
    'cmnEdo
    '
    Me.cmnEdo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnConEdo})
    '
    'cmnConEdo
    '
    Me.cmnConEdo.Index = 0
    Me.cmnConEdo.Text = "Consulta estados"
    '
    'lblEstado
    '
    Me.lblEstado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblEstado.Location = New System.Drawing.Point(680, 64)
    Me.lblEstado.Name = "lblEstado"
    Me.lblEstado.Size = New System.Drawing.Size(200, 20)
    Me.lblEstado.TabIndex = 130
    Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblEstado, "Estado")
    '
    'ctxtClaveCiudad
    '
    Me.ctxtClaveCiudad.ContextMenu = Me.cmnCiu
    Me.ctxtClaveCiudad.Location = New System.Drawing.Point(648, 24)
    Me.ctxtClaveCiudad.MaxLength = 3
    Me.ctxtClaveCiudad.Name = "ctxtClaveCiudad"
    Me.ctxtClaveCiudad.Size = New System.Drawing.Size(32, 20)
    Me.ctxtClaveCiudad.TabIndex = 12
    Me.ToolTip1.SetToolTip(Me.ctxtClaveCiudad, "Clic derecha par consultar ciudades")
    '
    'dtpFecha2
    '
    Me.dtpFecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtpFecha2.Location = New System.Drawing.Point(552, 24)
    Me.dtpFecha2.Name = "dtpFecha2"
    Me.dtpFecha2.Size = New System.Drawing.Size(88, 20)
    Me.dtpFecha2.TabIndex = 3
    Me.ToolTip1.SetToolTip(Me.dtpFecha2, "Fecha máxima")
    Me.dtpFecha2.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
    '
    'nupMax
    '
    Me.nupMax.Location = New System.Drawing.Point(48, 64)
    Me.nupMax.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
    Me.nupMax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.nupMax.Name = "nupMax"
    Me.nupMax.Size = New System.Drawing.Size(40, 20)
    Me.nupMax.TabIndex = 5
    Me.nupMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ToolTip1.SetToolTip(Me.nupMax, "Edad máxima")
    Me.nupMax.Value = New Decimal(New Integer() {80, 0, 0, 0})
    '
    'nupMin
    '
    Me.nupMin.Location = New System.Drawing.Point(8, 64)
    Me.nupMin.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
    Me.nupMin.Name = "nupMin"
    Me.nupMin.Size = New System.Drawing.Size(40, 20)
    Me.nupMin.TabIndex = 4
    Me.nupMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    Me.ToolTip1.SetToolTip(Me.nupMin, "Edad mínima")
    Me.nupMin.Value = New Decimal(New Integer() {18, 0, 0, 0})
    '
    'Label4
    '
    Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label4.Location = New System.Drawing.Point(184, 48)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(80, 16)
    Me.Label4.TabIndex = 121
    Me.Label4.Text = "Tipo"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cmbTipo
    '
    Me.cmbTipo.DisplayMember = "0"
    Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbTipo.Items.AddRange(New Object() {"Cliente Vip", "Certificado"})
    Me.cmbTipo.Location = New System.Drawing.Point(184, 64)
    Me.cmbTipo.Name = "cmbTipo"
    Me.cmbTipo.Size = New System.Drawing.Size(80, 21)
    Me.cmbTipo.TabIndex = 7
    Me.ToolTip1.SetToolTip(Me.cmbTipo, "Tipo: Cliente Vip o Certificado")
    '
    'Label5
    '
    Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label5.Location = New System.Drawing.Point(8, 48)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(80, 16)
    Me.Label5.TabIndex = 115
    Me.Label5.Text = "Rango Edad"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label2
    '
    Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label2.Location = New System.Drawing.Point(96, 48)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(80, 16)
    Me.Label2.TabIndex = 114
    Me.Label2.Text = "Estado civil"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label1
    '
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label1.Location = New System.Drawing.Point(272, 48)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(80, 16)
    Me.Label1.TabIndex = 113
    Me.Label1.Text = "Sexo"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cmbEdoCivil
    '
    Me.cmbEdoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbEdoCivil.Items.AddRange(New Object() {"", "Soltero", "Casado", "Viudo", "Divorciado", "Unión libre"})
    Me.cmbEdoCivil.Location = New System.Drawing.Point(96, 64)
    Me.cmbEdoCivil.Name = "cmbEdoCivil"
    Me.cmbEdoCivil.Size = New System.Drawing.Size(80, 21)
    Me.cmbEdoCivil.TabIndex = 6
    Me.ToolTip1.SetToolTip(Me.cmbEdoCivil, "Estado civil")
    '
    'cmbSexo
    '
    Me.cmbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbSexo.Items.AddRange(New Object() {"", "Masculino", "Femenino"})
    Me.cmbSexo.Location = New System.Drawing.Point(272, 64)
    Me.cmbSexo.Name = "cmbSexo"
    Me.cmbSexo.Size = New System.Drawing.Size(80, 21)
    Me.cmbSexo.TabIndex = 8
    Me.ToolTip1.SetToolTip(Me.cmbSexo, "Sexo")
    '
    'Label12
    '
    Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label12.Location = New System.Drawing.Point(464, 8)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(176, 16)
    Me.Label12.TabIndex = 112
    Me.Label12.Text = "Antigüedad del Cliente"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    Me.ToolTip1.SetToolTip(Me.Label12, "Fecha de alta")
    '
    'dtpFecha1
    '
    Me.dtpFecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtpFecha1.Location = New System.Drawing.Point(464, 24)
    Me.dtpFecha1.Name = "dtpFecha1"
    Me.dtpFecha1.Size = New System.Drawing.Size(88, 20)
    Me.dtpFecha1.TabIndex = 2
    Me.ToolTip1.SetToolTip(Me.dtpFecha1, "Fecha mínima")
    Me.dtpFecha1.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
    '
    'Label15
    '
    Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label15.Location = New System.Drawing.Point(8, 8)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(128, 16)
    Me.Label15.TabIndex = 140
    Me.Label15.Text = "Certificado"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label18
    '
    Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label18.Location = New System.Drawing.Point(136, 8)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(216, 16)
    Me.Label18.TabIndex = 142
    Me.Label18.Text = "Nombre del Cliente o Certificado"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'txtClaveCer
    '
    Me.txtClaveCer.ContextMenu = Me.cmnCli
    Me.txtClaveCer.Location = New System.Drawing.Point(8, 24)
    Me.txtClaveCer.MaxLength = 20
    Me.txtClaveCer.Name = "txtClaveCer"
    Me.txtClaveCer.Size = New System.Drawing.Size(128, 20)
    Me.txtClaveCer.TabIndex = 0
    Me.ToolTip1.SetToolTip(Me.txtClaveCer, "Clic derecha para consultar certificados")
    '
    'lblCliente
    '
    Me.lblCliente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblCliente.Location = New System.Drawing.Point(128, 24)
    Me.lblCliente.Name = "lblCliente"
    Me.lblCliente.Size = New System.Drawing.Size(224, 20)
    Me.lblCliente.TabIndex = 141
    Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.ToolTip1.SetToolTip(Me.lblCliente, "Nombre del cliente o certificado")
    '
    'ToolBarButton11
    '
    Me.ToolBarButton11.Name = "ToolBarButton11"
    Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
    '
    'tbaPrincipal
    '
    Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton9, Me.ToolBarButton1, Me.ExhibeTodo, Me.ToolBarButton11, Me.Imprimir})
    Me.tbaPrincipal.DropDownArrows = True
    Me.tbaPrincipal.ImageList = Me.imlToolBar
    Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
    Me.tbaPrincipal.Name = "tbaPrincipal"
    Me.tbaPrincipal.ShowToolTips = True
    Me.tbaPrincipal.Size = New System.Drawing.Size(902, 28)
    Me.tbaPrincipal.TabIndex = 148
    '
    'ToolBarButton9
    '
    Me.ToolBarButton9.Name = "ToolBarButton9"
    Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
    '
    'ToolBarButton1
    '
    Me.ToolBarButton1.Name = "ToolBarButton1"
    Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
    '
    'ExhibeTodo
    '
    Me.ExhibeTodo.ImageIndex = 3
    Me.ExhibeTodo.Name = "ExhibeTodo"
    Me.ExhibeTodo.ToolTipText = "Exhibe todo"
    '
    'Imprimir
    '
    Me.Imprimir.ImageIndex = 0
    Me.Imprimir.Name = "Imprimir"
    Me.Imprimir.ToolTipText = "Imprimir"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.grdCdx)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(888, 421)
    Me.GroupBox1.TabIndex = 147
    Me.GroupBox1.TabStop = False
    '
    'grdCdx
    '
    Me.grdCdx.CaptionForeColor = System.Drawing.Color.White
    Me.grdCdx.DataMember = ""
    Me.grdCdx.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.grdCdx.Location = New System.Drawing.Point(8, 16)
    Me.grdCdx.Name = "grdCdx"
    Me.grdCdx.ReadOnly = True
    Me.grdCdx.Size = New System.Drawing.Size(872, 399)
    Me.grdCdx.TabIndex = 0
    Me.grdCdx.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
    Me.ToolTip1.SetToolTip(Me.grdCdx, "Clic en columna para ordenar")
    '
    'DataGridTableStyle1
    '
    Me.DataGridTableStyle1.DataGrid = Me.grdCdx
    Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.Clave, Me.Nombre, Me.Ene, Me.Feb, Me.Mar, Me.Abr, Me.May, Me.Jun, Me.Jul, Me.Ago, Me.Sep, Me.Oct, Me.Nov, Me.Dic, Me.Total})
    Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
    Me.DataGridTableStyle1.MappingName = "tblGrid"
    Me.DataGridTableStyle1.ReadOnly = True
    '
    'Clave
    '
    Me.Clave.Format = ""
    Me.Clave.FormatInfo = Nothing
    Me.Clave.HeaderText = "       Certificado"
    Me.Clave.MappingName = "aCer"
    Me.Clave.NullText = ""
    Me.Clave.ReadOnly = True
    Me.Clave.Width = 110
    '
    'Nombre
    '
    Me.Nombre.Format = ""
    Me.Nombre.FormatInfo = Nothing
    Me.Nombre.HeaderText = "                      Nombre"
    Me.Nombre.MappingName = "aNom"
    Me.Nombre.NullText = ""
    Me.Nombre.ReadOnly = True
    Me.Nombre.Width = 240
    '
    'Ene
    '
    Me.Ene.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Ene.Format = "#,##0"
    Me.Ene.FormatInfo = Nothing
    Me.Ene.HeaderText = "Ene ."
    Me.Ene.MappingName = "aEne"
    Me.Ene.NullText = ""
    Me.Ene.ReadOnly = True
    Me.Ene.Width = 85
    '
    'Feb
    '
    Me.Feb.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Feb.Format = "#,##0"
    Me.Feb.FormatInfo = Nothing
    Me.Feb.HeaderText = "Feb ."
    Me.Feb.MappingName = "aFeb"
    Me.Feb.NullText = ""
    Me.Feb.ReadOnly = True
    Me.Feb.Width = 85
    '
    'Mar
    '
    Me.Mar.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Mar.Format = "#,##0"
    Me.Mar.FormatInfo = Nothing
    Me.Mar.HeaderText = "Mar ."
    Me.Mar.MappingName = "aMar"
    Me.Mar.NullText = ""
    Me.Mar.ReadOnly = True
    Me.Mar.Width = 85
    '
    'Abr
    '
    Me.Abr.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Abr.Format = "#,##0"
    Me.Abr.FormatInfo = Nothing
    Me.Abr.HeaderText = "Abr ."
    Me.Abr.MappingName = "aAbr"
    Me.Abr.NullText = ""
    Me.Abr.ReadOnly = True
    Me.Abr.Width = 85
    '
    'May
    '
    Me.May.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.May.Format = "#,##0"
    Me.May.FormatInfo = Nothing
    Me.May.HeaderText = "May ."
    Me.May.MappingName = "aMay"
    Me.May.NullText = ""
    Me.May.ReadOnly = True
    Me.May.Width = 85
    '
    'Jun
    '
    Me.Jun.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Jun.Format = "#,##0"
    Me.Jun.FormatInfo = Nothing
    Me.Jun.HeaderText = "Jun ."
    Me.Jun.MappingName = "aJun"
    Me.Jun.NullText = ""
    Me.Jun.ReadOnly = True
    Me.Jun.Width = 85
    '
    'Jul
    '
    Me.Jul.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Jul.Format = "#,##0"
    Me.Jul.FormatInfo = Nothing
    Me.Jul.HeaderText = "Jul ."
    Me.Jul.MappingName = "aJul"
    Me.Jul.NullText = ""
    Me.Jul.ReadOnly = True
    Me.Jul.Width = 85
    '
    'Ago
    '
    Me.Ago.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Ago.Format = "#,##0"
    Me.Ago.FormatInfo = Nothing
    Me.Ago.HeaderText = "Ago ."
    Me.Ago.MappingName = "aAgo"
    Me.Ago.NullText = ""
    Me.Ago.ReadOnly = True
    Me.Ago.Width = 85
    '
    'Sep
    '
    Me.Sep.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Sep.Format = "#,##0"
    Me.Sep.FormatInfo = Nothing
    Me.Sep.HeaderText = "Sep ."
    Me.Sep.MappingName = "aSep"
    Me.Sep.NullText = ""
    Me.Sep.ReadOnly = True
    Me.Sep.Width = 85
    '
    'Oct
    '
    Me.Oct.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Oct.Format = "#,##0"
    Me.Oct.FormatInfo = Nothing
    Me.Oct.HeaderText = "Oct ."
    Me.Oct.MappingName = "aOct"
    Me.Oct.NullText = ""
    Me.Oct.ReadOnly = True
    Me.Oct.Width = 85
    '
    'Nov
    '
    Me.Nov.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Nov.Format = "#,##0"
    Me.Nov.FormatInfo = Nothing
    Me.Nov.HeaderText = "Nov ."
    Me.Nov.MappingName = "aNov"
    Me.Nov.NullText = ""
    Me.Nov.ReadOnly = True
    Me.Nov.Width = 85
    '
    'Dic
    '
    Me.Dic.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Dic.Format = "#,##0"
    Me.Dic.FormatInfo = Nothing
    Me.Dic.HeaderText = "Dic ."
    Me.Dic.MappingName = "aDic"
    Me.Dic.NullText = ""
    Me.Dic.ReadOnly = True
    Me.Dic.Width = 85
    '
    'Total
    '
    Me.Total.Alignment = System.Windows.Forms.HorizontalAlignment.Right
    Me.Total.Format = "#,##0"
    Me.Total.FormatInfo = Nothing
    Me.Total.HeaderText = "Anual ."
    Me.Total.MappingName = "aTot"
    Me.Total.NullText = ""
    Me.Total.ReadOnly = True
    Me.Total.Width = 95
    '
    'lbl01
    '
    Me.lbl01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl01.Location = New System.Drawing.Point(48, 24)
    Me.lbl01.Name = "lbl01"
    Me.lbl01.Size = New System.Drawing.Size(64, 16)
    Me.lbl01.TabIndex = 139
    Me.lbl01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl01, "Total de registros")
    '
    'lbl02
    '
    Me.lbl02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl02.Location = New System.Drawing.Point(112, 24)
    Me.lbl02.Name = "lbl02"
    Me.lbl02.Size = New System.Drawing.Size(64, 16)
    Me.lbl02.TabIndex = 141
    Me.lbl02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl02, "Total de registros")
    '
    'lbl03
    '
    Me.lbl03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl03.Location = New System.Drawing.Point(176, 24)
    Me.lbl03.Name = "lbl03"
    Me.lbl03.Size = New System.Drawing.Size(64, 16)
    Me.lbl03.TabIndex = 143
    Me.lbl03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl03, "Total de registros")
    '
    'lbl04
    '
    Me.lbl04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl04.Location = New System.Drawing.Point(240, 24)
    Me.lbl04.Name = "lbl04"
    Me.lbl04.Size = New System.Drawing.Size(64, 16)
    Me.lbl04.TabIndex = 145
    Me.lbl04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl04, "Total de registros")
    '
    'lbl05
    '
    Me.lbl05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl05.Location = New System.Drawing.Point(304, 24)
    Me.lbl05.Name = "lbl05"
    Me.lbl05.Size = New System.Drawing.Size(64, 16)
    Me.lbl05.TabIndex = 147
    Me.lbl05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl05, "Total de registros")
    '
    'lbl06
    '
    Me.lbl06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl06.Location = New System.Drawing.Point(368, 24)
    Me.lbl06.Name = "lbl06"
    Me.lbl06.Size = New System.Drawing.Size(64, 16)
    Me.lbl06.TabIndex = 149
    Me.lbl06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl06, "Total de registros")
    '
    'lbl07
    '
    Me.lbl07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl07.Location = New System.Drawing.Point(432, 24)
    Me.lbl07.Name = "lbl07"
    Me.lbl07.Size = New System.Drawing.Size(64, 16)
    Me.lbl07.TabIndex = 151
    Me.lbl07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl07, "Total de registros")
    '
    'lbl08
    '
    Me.lbl08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl08.Location = New System.Drawing.Point(496, 24)
    Me.lbl08.Name = "lbl08"
    Me.lbl08.Size = New System.Drawing.Size(64, 16)
    Me.lbl08.TabIndex = 153
    Me.lbl08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl08, "Total de registros")
    '
    'lbl09
    '
    Me.lbl09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl09.Location = New System.Drawing.Point(560, 24)
    Me.lbl09.Name = "lbl09"
    Me.lbl09.Size = New System.Drawing.Size(64, 16)
    Me.lbl09.TabIndex = 155
    Me.lbl09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl09, "Total de registros")
    '
    'lbl10
    '
    Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl10.Location = New System.Drawing.Point(624, 24)
    Me.lbl10.Name = "lbl10"
    Me.lbl10.Size = New System.Drawing.Size(64, 16)
    Me.lbl10.TabIndex = 157
    Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl10, "Total de registros")
    '
    'lbl11
    '
    Me.lbl11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl11.Location = New System.Drawing.Point(688, 24)
    Me.lbl11.Name = "lbl11"
    Me.lbl11.Size = New System.Drawing.Size(64, 16)
    Me.lbl11.TabIndex = 159
    Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl11, "Total de registros")
    '
    'lbl12
    '
    Me.lbl12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lbl12.Location = New System.Drawing.Point(752, 24)
    Me.lbl12.Name = "lbl12"
    Me.lbl12.Size = New System.Drawing.Size(64, 16)
    Me.lbl12.TabIndex = 161
    Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lbl12, "Total de registros")
    '
    'lblAnual
    '
    Me.lblAnual.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblAnual.Location = New System.Drawing.Point(816, 24)
    Me.lblAnual.Name = "lblAnual"
    Me.lblAnual.Size = New System.Drawing.Size(64, 16)
    Me.lblAnual.TabIndex = 163
    Me.lblAnual.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ToolTip1.SetToolTip(Me.lblAnual, "Total de registros")
    '
    'PicLogo
    '
    Me.PicLogo.Location = New System.Drawing.Point(8, 630)
    Me.PicLogo.Name = "PicLogo"
    Me.PicLogo.Size = New System.Drawing.Size(92, 32)
    Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
    Me.PicLogo.TabIndex = 151
    Me.PicLogo.TabStop = False
    '
    'GroupBox5
    '
    Me.GroupBox5.Controls.Add(Me.Label43)
    Me.GroupBox5.Controls.Add(Me.lblAnual)
    Me.GroupBox5.Controls.Add(Me.Label41)
    Me.GroupBox5.Controls.Add(Me.lbl12)
    Me.GroupBox5.Controls.Add(Me.Label39)
    Me.GroupBox5.Controls.Add(Me.lbl11)
    Me.GroupBox5.Controls.Add(Me.Label37)
    Me.GroupBox5.Controls.Add(Me.lbl10)
    Me.GroupBox5.Controls.Add(Me.Label35)
    Me.GroupBox5.Controls.Add(Me.lbl09)
    Me.GroupBox5.Controls.Add(Me.Label33)
    Me.GroupBox5.Controls.Add(Me.lbl08)
    Me.GroupBox5.Controls.Add(Me.Label31)
    Me.GroupBox5.Controls.Add(Me.lbl07)
    Me.GroupBox5.Controls.Add(Me.Label29)
    Me.GroupBox5.Controls.Add(Me.lbl06)
    Me.GroupBox5.Controls.Add(Me.Label27)
    Me.GroupBox5.Controls.Add(Me.lbl05)
    Me.GroupBox5.Controls.Add(Me.Label25)
    Me.GroupBox5.Controls.Add(Me.lbl04)
    Me.GroupBox5.Controls.Add(Me.Label23)
    Me.GroupBox5.Controls.Add(Me.lbl03)
    Me.GroupBox5.Controls.Add(Me.Label21)
    Me.GroupBox5.Controls.Add(Me.lbl02)
    Me.GroupBox5.Controls.Add(Me.Label17)
    Me.GroupBox5.Controls.Add(Me.lbl01)
    Me.GroupBox5.Controls.Add(Me.Label13)
    Me.GroupBox5.Controls.Add(Me.lblTotal)
    Me.GroupBox5.Location = New System.Drawing.Point(8, 459)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(888, 48)
    Me.GroupBox5.TabIndex = 153
    Me.GroupBox5.TabStop = False
    '
    'Label43
    '
    Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label43.Location = New System.Drawing.Point(816, 8)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New System.Drawing.Size(64, 16)
    Me.Label43.TabIndex = 164
    Me.Label43.Text = "Anual"
    Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label41
    '
    Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label41.Location = New System.Drawing.Point(752, 8)
    Me.Label41.Name = "Label41"
    Me.Label41.Size = New System.Drawing.Size(64, 16)
    Me.Label41.TabIndex = 162
    Me.Label41.Text = "Dic"
    Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label39
    '
    Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label39.Location = New System.Drawing.Point(688, 8)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(64, 16)
    Me.Label39.TabIndex = 160
    Me.Label39.Text = "Nov"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label37
    '
    Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label37.Location = New System.Drawing.Point(624, 8)
    Me.Label37.Name = "Label37"
    Me.Label37.Size = New System.Drawing.Size(64, 16)
    Me.Label37.TabIndex = 158
    Me.Label37.Text = "Oct"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label35
    '
    Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label35.Location = New System.Drawing.Point(560, 8)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(64, 16)
    Me.Label35.TabIndex = 156
    Me.Label35.Text = "Sep"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label33
    '
    Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label33.Location = New System.Drawing.Point(496, 8)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(64, 16)
    Me.Label33.TabIndex = 154
    Me.Label33.Text = "Ago"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label31
    '
    Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label31.Location = New System.Drawing.Point(432, 8)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(64, 16)
    Me.Label31.TabIndex = 152
    Me.Label31.Text = "Jul"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label29
    '
    Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label29.Location = New System.Drawing.Point(368, 8)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(64, 16)
    Me.Label29.TabIndex = 150
    Me.Label29.Text = "Jun"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label27
    '
    Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label27.Location = New System.Drawing.Point(304, 8)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(64, 16)
    Me.Label27.TabIndex = 148
    Me.Label27.Text = "May"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label25
    '
    Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label25.Location = New System.Drawing.Point(240, 8)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(64, 16)
    Me.Label25.TabIndex = 146
    Me.Label25.Text = "Abr"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label23
    '
    Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label23.Location = New System.Drawing.Point(176, 8)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(64, 16)
    Me.Label23.TabIndex = 144
    Me.Label23.Text = "Mar"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label21
    '
    Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label21.Location = New System.Drawing.Point(112, 8)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(64, 16)
    Me.Label21.TabIndex = 142
    Me.Label21.Text = "Feb"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label17
    '
    Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label17.Location = New System.Drawing.Point(48, 8)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(64, 16)
    Me.Label17.TabIndex = 140
    Me.Label17.Text = "Ene"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'frmCer_AnualCon
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(902, 668)
    Me.Controls.Add(Me.GroupBox5)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.tbaPrincipal)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.PicLogo)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmCer_AnualCon"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Sistema de Certificados - Anual Consumos"
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    CType(Me.nupMax, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nupMin, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.grdCdx, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GroupBox5.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
