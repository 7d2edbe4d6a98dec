Partial Class frmCer_AltaClientes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ttbaSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents cmnCiu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConCiu As System.Windows.Forms.MenuItem
    Friend WithEvents cmnAltaCiu As System.Windows.Forms.MenuItem
    Friend WithEvents tbaPrincipal As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btbaConsultarClientes As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btbaConsultarCiudades As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btbaAltaCiudades As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Grabar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Cancelar As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Borrar As System.Windows.Forms.ToolBarButton
    Friend WithEvents imlToolBar As System.Windows.Forms.ImageList
    Friend WithEvents ErrorProv As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmnGpo As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConGrupo As System.Windows.Forms.MenuItem
    Friend WithEvents cmnAltaGrupo As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDias As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblEdad As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveGrupo As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents CmbEdoCivil As System.Windows.Forms.ComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents ctxtEmail As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtFax As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtTelefono As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtCp As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtClaveCiudad As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtColonia As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtDomicilio As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents ctxtNombre As ControlTextBoxStringNup.clase_TextBoxStringNup
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbSexo As System.Windows.Forms.ComboBox
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaNac As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaAlta As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents cmnVip As System.Windows.Forms.ContextMenu
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtClaveCer As System.Windows.Forms.TextBox
    Friend WithEvents mnuCer As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCer_AltaClientes))
        Me.ttbaSep1 = New System.Windows.Forms.ToolBarButton()
        Me.cmnCiu = New System.Windows.Forms.ContextMenu()
        Me.cmnConCiu = New System.Windows.Forms.MenuItem()
        Me.cmnAltaCiu = New System.Windows.Forms.MenuItem()
        Me.tbaPrincipal = New System.Windows.Forms.ToolBar()
        Me.ToolBarButton10 = New System.Windows.Forms.ToolBarButton()
        Me.btbaConsultarClientes = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.btbaConsultarCiudades = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton12 = New System.Windows.Forms.ToolBarButton()
        Me.btbaAltaCiudades = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton8 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton()
        Me.Grabar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton()
        Me.Cancelar = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton13 = New System.Windows.Forms.ToolBarButton()
        Me.Borrar = New System.Windows.Forms.ToolBarButton()
        Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuCer = New System.Windows.Forms.MenuItem()
        Me.ErrorProv = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmnGpo = New System.Windows.Forms.ContextMenu()
        Me.cmnConGrupo = New System.Windows.Forms.MenuItem()
        Me.cmnAltaGrupo = New System.Windows.Forms.MenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblDias = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblEdad = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblGrupo = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ctxtClaveGrupo = New ControlTextBoxString.clase_TextBoxString()
        Me.CmbEdoCivil = New System.Windows.Forms.ComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.ctxtEmail = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtFax = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtTelefono = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtCp = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtClaveCiudad = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtColonia = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtDomicilio = New ControlTextBoxString.clase_TextBoxString()
        Me.ctxtNombre = New ControlTextBoxStringNup.clase_TextBoxStringNup()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSexo = New System.Windows.Forms.ComboBox()
        Me.lblCiudad = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtClaveCer = New System.Windows.Forms.TextBox()
        Me.cmnVip = New System.Windows.Forms.ContextMenu()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtpFechaNac = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dtpFechaAlta = New System.Windows.Forms.DateTimePicker()
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ttbaSep1
        '
        Me.ttbaSep1.Name = "ttbaSep1"
        Me.ttbaSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'cmnCiu
        '
        Me.cmnCiu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnConCiu, Me.cmnAltaCiu})
        '
        'cmnConCiu
        '
        Me.cmnConCiu.Index = 0
        Me.cmnConCiu.Text = "Consultar ciudades"
        '
        'cmnAltaCiu
        '
        Me.cmnAltaCiu.Index = 1
        Me.cmnAltaCiu.Text = "Alta de ciudades"
        '
        'tbaPrincipal
        '
        Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ttbaSep1, Me.ToolBarButton10, Me.btbaConsultarClientes, Me.ToolBarButton1, Me.btbaConsultarCiudades, Me.ToolBarButton12, Me.btbaAltaCiudades, Me.ToolBarButton2, Me.ToolBarButton4, Me.ToolBarButton5, Me.ToolBarButton6, Me.ToolBarButton7, Me.ToolBarButton8, Me.ToolBarButton9, Me.Grabar, Me.ToolBarButton11, Me.Cancelar, Me.ToolBarButton13, Me.Borrar})
        Me.tbaPrincipal.DropDownArrows = True
        Me.tbaPrincipal.ImageList = Me.imlToolBar
        Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tbaPrincipal.Name = "tbaPrincipal"
        Me.tbaPrincipal.ShowToolTips = True
        Me.tbaPrincipal.Size = New System.Drawing.Size(496, 28)
        Me.tbaPrincipal.TabIndex = 36
        '
        'ToolBarButton10
        '
        Me.ToolBarButton10.Name = "ToolBarButton10"
        Me.ToolBarButton10.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btbaConsultarClientes
        '
        Me.btbaConsultarClientes.ImageIndex = 0
        Me.btbaConsultarClientes.Name = "btbaConsultarClientes"
        Me.btbaConsultarClientes.ToolTipText = "Consultar clientes"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btbaConsultarCiudades
        '
        Me.btbaConsultarCiudades.ImageIndex = 1
        Me.btbaConsultarCiudades.Name = "btbaConsultarCiudades"
        Me.btbaConsultarCiudades.ToolTipText = "Consultar Ciudades"
        '
        'ToolBarButton12
        '
        Me.ToolBarButton12.Name = "ToolBarButton12"
        Me.ToolBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btbaAltaCiudades
        '
        Me.btbaAltaCiudades.ImageIndex = 9
        Me.btbaAltaCiudades.Name = "btbaAltaCiudades"
        Me.btbaAltaCiudades.ToolTipText = "Alta de ciudades"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Name = "ToolBarButton2"
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.Name = "ToolBarButton4"
        Me.ToolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.Name = "ToolBarButton5"
        Me.ToolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.Name = "ToolBarButton6"
        Me.ToolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.Name = "ToolBarButton7"
        Me.ToolBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton8
        '
        Me.ToolBarButton8.Name = "ToolBarButton8"
        Me.ToolBarButton8.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton9
        '
        Me.ToolBarButton9.Name = "ToolBarButton9"
        Me.ToolBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Grabar
        '
        Me.Grabar.ImageIndex = 5
        Me.Grabar.Name = "Grabar"
        Me.Grabar.ToolTipText = "Grabar"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Name = "ToolBarButton11"
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Cancelar
        '
        Me.Cancelar.ImageIndex = 6
        Me.Cancelar.Name = "Cancelar"
        Me.Cancelar.ToolTipText = "Cancelar"
        '
        'ToolBarButton13
        '
        Me.ToolBarButton13.Name = "ToolBarButton13"
        Me.ToolBarButton13.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Borrar
        '
        Me.Borrar.ImageIndex = 7
        Me.Borrar.Name = "Borrar"
        Me.Borrar.ToolTipText = "Borrar"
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
        Me.imlToolBar.Images.SetKeyName(7, "")
        Me.imlToolBar.Images.SetKeyName(8, "")
        Me.imlToolBar.Images.SetKeyName(9, "")
        '
        'mnuCer
        '
        Me.mnuCer.Index = 0
        Me.mnuCer.Text = "Consultar certificados"
        '
        'ErrorProv
        '
        Me.ErrorProv.ContainerControl = Me
        '
        'cmnGpo
        '
        Me.cmnGpo.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnConGrupo, Me.cmnAltaGrupo})
        '
        'cmnConGrupo
        '
        Me.cmnConGrupo.Index = 0
        Me.cmnConGrupo.Text = "Consultar grupos"
        '
        'cmnAltaGrupo
        '
        Me.cmnAltaGrupo.Index = 1
        Me.cmnAltaGrupo.Text = "Alta de grupos"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblDias)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lblEdad)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblGrupo)
        Me.GroupBox2.Controls.Add(Me.cmbTipo)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ctxtClaveGrupo)
        Me.GroupBox2.Controls.Add(Me.CmbEdoCivil)
        Me.GroupBox2.Controls.Add(Me.lblEstado)
        Me.GroupBox2.Controls.Add(Me.ctxtEmail)
        Me.GroupBox2.Controls.Add(Me.ctxtFax)
        Me.GroupBox2.Controls.Add(Me.ctxtTelefono)
        Me.GroupBox2.Controls.Add(Me.ctxtCp)
        Me.GroupBox2.Controls.Add(Me.ctxtClaveCiudad)
        Me.GroupBox2.Controls.Add(Me.ctxtColonia)
        Me.GroupBox2.Controls.Add(Me.ctxtDomicilio)
        Me.GroupBox2.Controls.Add(Me.ctxtNombre)
        Me.GroupBox2.Controls.Add(Me.GroupBox4)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbSexo)
        Me.GroupBox2.Controls.Add(Me.lblCiudad)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtClaveCer)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.dtpFechaNac)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.dtpFechaAlta)
        Me.GroupBox2.Controls.Add(Me.chkStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 336)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        '
        'lblDias
        '
        Me.lblDias.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDias.Location = New System.Drawing.Point(416, 304)
        Me.lblDias.Name = "lblDias"
        Me.lblDias.Size = New System.Drawing.Size(40, 20)
        Me.lblDias.TabIndex = 106
        Me.lblDias.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblDias, "Días de antigüedad")
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(416, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Días"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEdad
        '
        Me.lblEdad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEdad.Location = New System.Drawing.Point(280, 304)
        Me.lblEdad.Name = "lblEdad"
        Me.lblEdad.Size = New System.Drawing.Size(40, 20)
        Me.lblEdad.TabIndex = 104
        Me.lblEdad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblEdad, "Edad")
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(280, 288)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Edad"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(104, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Estado civil"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(24, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Sexo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGrupo
        '
        Me.lblGrupo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGrupo.Location = New System.Drawing.Point(116, 246)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(160, 20)
        Me.lblGrupo.TabIndex = 73
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblGrupo, "Nombre del grupo")
        '
        'cmbTipo
        '
        Me.cmbTipo.Items.AddRange(New Object() {"Cliente Vip", "Certificado"})
        Me.cmbTipo.Location = New System.Drawing.Point(224, 16)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(80, 21)
        Me.cmbTipo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbTipo, "Tipo: Cliente Vip o Certificado")
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(20, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 20)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "Grupo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxtClaveGrupo
        '
        Me.ctxtClaveGrupo.ContextMenu = Me.cmnGpo
        Me.ctxtClaveGrupo.Location = New System.Drawing.Point(83, 246)
        Me.ctxtClaveGrupo.MaxLength = 3
        Me.ctxtClaveGrupo.Name = "ctxtClaveGrupo"
        Me.ctxtClaveGrupo.Size = New System.Drawing.Size(32, 20)
        Me.ctxtClaveGrupo.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ctxtClaveGrupo, "Grupo")
        '
        'CmbEdoCivil
        '
        Me.CmbEdoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEdoCivil.Items.AddRange(New Object() {"Soltero", "Casado", "Viudo", "Divorciado", "Unión libre"})
        Me.CmbEdoCivil.Location = New System.Drawing.Point(104, 304)
        Me.CmbEdoCivil.Name = "CmbEdoCivil"
        Me.CmbEdoCivil.Size = New System.Drawing.Size(80, 21)
        Me.CmbEdoCivil.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.CmbEdoCivil, "Estado civil")
        '
        'lblEstado
        '
        Me.lblEstado.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEstado.Location = New System.Drawing.Point(280, 141)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(176, 20)
        Me.lblEstado.TabIndex = 66
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblEstado, "Estado")
        '
        'ctxtEmail
        '
        Me.ctxtEmail.Location = New System.Drawing.Point(83, 216)
        Me.ctxtEmail.MaxLength = 40
        Me.ctxtEmail.Name = "ctxtEmail"
        Me.ctxtEmail.Size = New System.Drawing.Size(373, 20)
        Me.ctxtEmail.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.ctxtEmail, "Correo electrónico")
        '
        'ctxtFax
        '
        Me.ctxtFax.Location = New System.Drawing.Point(304, 184)
        Me.ctxtFax.MaxLength = 24
        Me.ctxtFax.Name = "ctxtFax"
        Me.ctxtFax.Size = New System.Drawing.Size(152, 20)
        Me.ctxtFax.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ctxtFax, "Fax")
        '
        'ctxtTelefono
        '
        Me.ctxtTelefono.Location = New System.Drawing.Point(83, 182)
        Me.ctxtTelefono.MaxLength = 24
        Me.ctxtTelefono.Name = "ctxtTelefono"
        Me.ctxtTelefono.Size = New System.Drawing.Size(168, 20)
        Me.ctxtTelefono.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ctxtTelefono, "Teléfonos")
        '
        'ctxtCp
        '
        Me.ctxtCp.Location = New System.Drawing.Point(416, 112)
        Me.ctxtCp.MaxLength = 5
        Me.ctxtCp.Name = "ctxtCp"
        Me.ctxtCp.Size = New System.Drawing.Size(40, 20)
        Me.ctxtCp.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ctxtCp, "Código postal")
        '
        'ctxtClaveCiudad
        '
        Me.ctxtClaveCiudad.ContextMenu = Me.cmnCiu
        Me.ctxtClaveCiudad.Location = New System.Drawing.Point(83, 142)
        Me.ctxtClaveCiudad.MaxLength = 3
        Me.ctxtClaveCiudad.Name = "ctxtClaveCiudad"
        Me.ctxtClaveCiudad.Size = New System.Drawing.Size(32, 20)
        Me.ctxtClaveCiudad.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.ctxtClaveCiudad, "Clave de ciudad")
        '
        'ctxtColonia
        '
        Me.ctxtColonia.Location = New System.Drawing.Point(83, 112)
        Me.ctxtColonia.MaxLength = 60
        Me.ctxtColonia.Name = "ctxtColonia"
        Me.ctxtColonia.Size = New System.Drawing.Size(296, 20)
        Me.ctxtColonia.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ctxtColonia, "Colonia")
        '
        'ctxtDomicilio
        '
        Me.ctxtDomicilio.Location = New System.Drawing.Point(83, 80)
        Me.ctxtDomicilio.MaxLength = 60
        Me.ctxtDomicilio.Name = "ctxtDomicilio"
        Me.ctxtDomicilio.Size = New System.Drawing.Size(373, 20)
        Me.ctxtDomicilio.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ctxtDomicilio, "Domicilio")
        '
        'ctxtNombre
        '
        Me.ctxtNombre.Location = New System.Drawing.Point(83, 48)
        Me.ctxtNombre.MaxLength = 80
        Me.ctxtNombre.Name = "ctxtNombre"
        Me.ctxtNombre.Size = New System.Drawing.Size(373, 20)
        Me.ctxtNombre.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ctxtNombre, "Nombre del cliente Certificado")
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(24, 272)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(432, 8)
        Me.GroupBox4.TabIndex = 62
        Me.GroupBox4.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(24, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(432, 8)
        Me.GroupBox3.TabIndex = 61
        Me.GroupBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(20, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "E-mail"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSexo
        '
        Me.cmbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSexo.Items.AddRange(New Object() {"Masculino", "Femenino"})
        Me.cmbSexo.Location = New System.Drawing.Point(24, 304)
        Me.cmbSexo.Name = "cmbSexo"
        Me.cmbSexo.Size = New System.Drawing.Size(80, 21)
        Me.cmbSexo.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cmbSexo, "Sexo")
        '
        'lblCiudad
        '
        Me.lblCiudad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCiudad.Location = New System.Drawing.Point(116, 141)
        Me.lblCiudad.Name = "lblCiudad"
        Me.lblCiudad.Size = New System.Drawing.Size(160, 20)
        Me.lblCiudad.TabIndex = 47
        Me.lblCiudad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCiudad, "Ciudad")
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Location = New System.Drawing.Point(392, 112)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 20)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "Cp"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Location = New System.Drawing.Point(20, 142)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 20)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Ciudad"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Location = New System.Drawing.Point(20, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 20)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "Teléfono"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.Location = New System.Drawing.Point(20, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(62, 20)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Colonia"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.Location = New System.Drawing.Point(20, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 20)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "Domicilio"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.Location = New System.Drawing.Point(20, 48)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 20)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Nombre"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.Location = New System.Drawing.Point(20, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 20)
        Me.Label26.TabIndex = 29
        Me.Label26.Text = "Certificado"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtClaveCer
        '
        Me.txtClaveCer.ContextMenu = Me.cmnVip
        Me.txtClaveCer.Location = New System.Drawing.Point(83, 16)
        Me.txtClaveCer.MaxLength = 20
        Me.txtClaveCer.Name = "txtClaveCer"
        Me.txtClaveCer.Size = New System.Drawing.Size(128, 20)
        Me.txtClaveCer.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtClaveCer, "Clave de certificado")
        '
        'cmnVip
        '
        Me.cmnVip.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCer})
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(274, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 20)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Fax"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(192, 288)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Fec Nacimiento"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label11, "Fecha de nacimiento")
        '
        'dtpFechaNac
        '
        Me.dtpFechaNac.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaNac.Location = New System.Drawing.Point(192, 304)
        Me.dtpFechaNac.Name = "dtpFechaNac"
        Me.dtpFechaNac.Size = New System.Drawing.Size(88, 20)
        Me.dtpFechaNac.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.dtpFechaNac, "Fecha de nacimiento")
        Me.dtpFechaNac.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(328, 288)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Fecha de alta"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "Fecha de alta")
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaAlta.Location = New System.Drawing.Point(328, 304)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(88, 20)
        Me.dtpFechaAlta.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.dtpFechaAlta, "Fecha de alta")
        Me.dtpFechaAlta.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'chkStatus
        '
        Me.chkStatus.Location = New System.Drawing.Point(344, 16)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkStatus.Size = New System.Drawing.Size(112, 21)
        Me.chkStatus.TabIndex = 2
        Me.chkStatus.Text = "Datos verificados"
        Me.ToolTip1.SetToolTip(Me.chkStatus, "Información confirmada")
        '
        'PicLogo
        '
        Me.PicLogo.Location = New System.Drawing.Point(8, 386)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(96, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 35
        Me.PicLogo.TabStop = False
        '
        'frmCer_AltaClientes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 428)
        Me.Controls.Add(Me.tbaPrincipal)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PicLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCer_AltaClientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados - Alta de certificados"
        CType(Me.ErrorProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
