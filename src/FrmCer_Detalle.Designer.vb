Partial Public Class FrmCer_Detalle
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaPrincipal As System.Windows.Forms.ToolBar
    Friend WithEvents ExhibeTodo As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Imprimir As System.Windows.Forms.ToolBarButton
    Friend WithEvents imlToolBar As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents grdCdx As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbVerif As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveGrupo As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ctxtClaveEstado As ControlTextBoxString.clase_TextBoxString
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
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
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents Clave As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Nombre As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Fecha As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents TotalCuenta As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Importe As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cuenta As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Folio As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Fec As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Abre As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cobro As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Pos As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Loc As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Notas As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Personas As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Mesero As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents NombreMesero As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Clasificacion As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cajero As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCiudad As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblConsumos As System.Windows.Forms.Label
    Friend WithEvents cmnCiu As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnuConCiu As System.Windows.Forms.MenuItem
    Friend WithEvents cmnGpo As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConGpo As System.Windows.Forms.MenuItem
    Friend WithEvents cmnEdo As System.Windows.Forms.ContextMenu
    Friend WithEvents cmnConEdo As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmnCli As System.Windows.Forms.ContextMenu
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents cnmConCli As System.Windows.Forms.MenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbMes As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDia As System.Windows.Forms.ComboBox
    Friend WithEvents txtClaveCer As System.Windows.Forms.TextBox
    Friend WithEvents Nombrex As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Certificado As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Fechax As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Lugarx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Consumos As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Depositos As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cuentax As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Foliox As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Fecx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Abrex As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cobrox As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Posx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Locx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Notax As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Perx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Meserox As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents NombreMeserox As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Calsifx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Cajx As DataGridTextBoxColumnNoActiveCell
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents lblDepositos As System.Windows.Forms.Label
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCer_Detalle))
        Me.ToolBarButton9 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.tbaPrincipal = New System.Windows.Forms.ToolBar
        Me.ExhibeTodo = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton11 = New System.Windows.Forms.ToolBarButton
        Me.Imprimir = New System.Windows.Forms.ToolBarButton
        Me.imlToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grdCdx = New System.Windows.Forms.DataGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.Certificado = New DataGridTextBoxColumnNoActiveCell
        Me.Nombrex = New DataGridTextBoxColumnNoActiveCell
        Me.Fechax = New DataGridTextBoxColumnNoActiveCell
        Me.Lugarx = New DataGridTextBoxColumnNoActiveCell
        Me.Depositos = New DataGridTextBoxColumnNoActiveCell
        Me.Consumos = New DataGridTextBoxColumnNoActiveCell
        Me.Cuentax = New DataGridTextBoxColumnNoActiveCell
        Me.Foliox = New DataGridTextBoxColumnNoActiveCell
        Me.Fecx = New DataGridTextBoxColumnNoActiveCell
        Me.Abrex = New DataGridTextBoxColumnNoActiveCell
        Me.Cobrox = New DataGridTextBoxColumnNoActiveCell
        Me.Posx = New DataGridTextBoxColumnNoActiveCell
        Me.Locx = New DataGridTextBoxColumnNoActiveCell
        Me.Notax = New DataGridTextBoxColumnNoActiveCell
        Me.Perx = New DataGridTextBoxColumnNoActiveCell
        Me.Meserox = New DataGridTextBoxColumnNoActiveCell
        Me.NombreMeserox = New DataGridTextBoxColumnNoActiveCell
        Me.Calsifx = New DataGridTextBoxColumnNoActiveCell
        Me.Cajx = New DataGridTextBoxColumnNoActiveCell
        Me.lblTotal = New System.Windows.Forms.Label
        Me.cmbVerif = New System.Windows.Forms.ComboBox
        Me.ctxtClaveGrupo = New ControlTextBoxString.clase_TextBoxString
        Me.cmnGpo = New System.Windows.Forms.ContextMenu
        Me.cmnConGpo = New System.Windows.Forms.MenuItem
        Me.lblGrupo = New System.Windows.Forms.Label
        Me.ctxtClaveEstado = New ControlTextBoxString.clase_TextBoxString
        Me.cmnEdo = New System.Windows.Forms.ContextMenu
        Me.cmnConEdo = New System.Windows.Forms.MenuItem
        Me.lblEstado = New System.Windows.Forms.Label
        Me.ctxtClaveCiudad = New ControlTextBoxString.clase_TextBoxString
        Me.cmnCiu = New System.Windows.Forms.ContextMenu
        Me.cmnuConCiu = New System.Windows.Forms.MenuItem
        Me.lblConsumos = New System.Windows.Forms.Label
        Me.dtpFecha2 = New System.Windows.Forms.DateTimePicker
        Me.nupMax = New System.Windows.Forms.NumericUpDown
        Me.nupMin = New System.Windows.Forms.NumericUpDown
        Me.cmbTipo = New System.Windows.Forms.ComboBox
        Me.cmbEdoCivil = New System.Windows.Forms.ComboBox
        Me.cmbSexo = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpFecha1 = New System.Windows.Forms.DateTimePicker
        Me.lblDepositos = New System.Windows.Forms.Label
        Me.lblCiudad = New System.Windows.Forms.Label
        Me.txtClaveCer = New System.Windows.Forms.TextBox
        Me.cmnCli = New System.Windows.Forms.ContextMenu
        Me.cnmConCli = New System.Windows.Forms.MenuItem
        Me.lblCliente = New System.Windows.Forms.Label
        Me.cmbMes = New System.Windows.Forms.ComboBox
        Me.cmbDia = New System.Windows.Forms.ComboBox
        Me.txtNombre = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PicLogo = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        CType(Me.grdCdx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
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
        'tbaPrincipal
        '
        Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton9, Me.ToolBarButton1, Me.ExhibeTodo, Me.ToolBarButton11, Me.Imprimir})
        Me.tbaPrincipal.DropDownArrows = True
        Me.tbaPrincipal.ImageList = Me.imlToolBar
        Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tbaPrincipal.Name = "tbaPrincipal"
        Me.tbaPrincipal.ShowToolTips = True
        Me.tbaPrincipal.Size = New System.Drawing.Size(896, 28)
        Me.tbaPrincipal.TabIndex = 83
        '
        'ExhibeTodo
        '
        Me.ExhibeTodo.ImageIndex = 3
        Me.ExhibeTodo.Name = "ExhibeTodo"
        Me.ExhibeTodo.ToolTipText = "Exhibe todo"
        '
        'ToolBarButton11
        '
        Me.ToolBarButton11.Name = "ToolBarButton11"
        Me.ToolBarButton11.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'Imprimir
        '
        Me.Imprimir.ImageIndex = 0
        Me.Imprimir.Name = "Imprimir"
        Me.Imprimir.ToolTipText = "Imprimir"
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
        'grdCdx
        '
        Me.grdCdx.CaptionForeColor = System.Drawing.Color.White
        Me.grdCdx.DataMember = ""
        Me.grdCdx.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdCdx.Location = New System.Drawing.Point(8, 16)
        Me.grdCdx.Name = "grdCdx"
        Me.grdCdx.ReadOnly = True
        Me.grdCdx.Size = New System.Drawing.Size(864, 433)
        Me.grdCdx.TabIndex = 0
        Me.grdCdx.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1})
        Me.ToolTip1.SetToolTip(Me.grdCdx, "Clic en columna para ordenar")
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.DataGrid = Me.grdCdx
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.Certificado, Me.Nombrex, Me.Fechax, Me.Lugarx, Me.Depositos, Me.Consumos, Me.Cuentax, Me.Foliox, Me.Fecx, Me.Abrex, Me.Cobrox, Me.Posx, Me.Locx, Me.Notax, Me.Perx, Me.Meserox, Me.NombreMeserox, Me.Calsifx, Me.Cajx})
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGridTableStyle1.MappingName = "tblGrid"
        Me.DataGridTableStyle1.ReadOnly = True
        '
        'Certificado
        '
        Me.Certificado.Format = ""
        Me.Certificado.FormatInfo = Nothing
        Me.Certificado.HeaderText = "       Certificado"
        Me.Certificado.MappingName = "aCer"
        Me.Certificado.NullText = ""
        Me.Certificado.ReadOnly = True
        Me.Certificado.Width = 110
        '
        'Nombrex
        '
        Me.Nombrex.Format = ""
        Me.Nombrex.FormatInfo = Nothing
        Me.Nombrex.HeaderText = "                      Nombre"
        Me.Nombrex.MappingName = "aNom"
        Me.Nombrex.NullText = ""
        Me.Nombrex.ReadOnly = True
        Me.Nombrex.Width = 240
        '
        'Fechax
        '
        Me.Fechax.Format = ""
        Me.Fechax.FormatInfo = Nothing
        Me.Fechax.HeaderText = "   Fecha"
        Me.Fechax.MappingName = "aFecha"
        Me.Fechax.NullText = ""
        Me.Fechax.ReadOnly = True
        Me.Fechax.Width = 65
        '
        'Lugarx
        '
        Me.Lugarx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lugarx.Format = ""
        Me.Lugarx.FormatInfo = Nothing
        Me.Lugarx.HeaderText = "Lugar"
        Me.Lugarx.MappingName = "aLcc"
        Me.Lugarx.NullText = ""
        Me.Lugarx.ReadOnly = True
        Me.Lugarx.Width = 40
        '
        'Depositos
        '
        Me.Depositos.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Depositos.Format = "#,##0.00"
        Me.Depositos.FormatInfo = Nothing
        Me.Depositos.HeaderText = "Depósitos ."
        Me.Depositos.MappingName = "aImp"
        Me.Depositos.ReadOnly = True
        Me.Depositos.Width = 105
        '
        'Consumos
        '
        Me.Consumos.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Consumos.Format = "#,##0.00"
        Me.Consumos.FormatInfo = Nothing
        Me.Consumos.HeaderText = "Consumos ."
        Me.Consumos.MappingName = "aTot"
        Me.Consumos.NullText = ""
        Me.Consumos.ReadOnly = True
        Me.Consumos.Width = 105
        '
        'Cuentax
        '
        Me.Cuentax.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Cuentax.Format = ""
        Me.Cuentax.FormatInfo = Nothing
        Me.Cuentax.HeaderText = "Cuenta ."
        Me.Cuentax.MappingName = "aCta"
        Me.Cuentax.NullText = ""
        Me.Cuentax.ReadOnly = True
        Me.Cuentax.Width = 50
        '
        'Foliox
        '
        Me.Foliox.Alignment = System.Windows.Forms.HorizontalAlignment.Right
        Me.Foliox.Format = ""
        Me.Foliox.FormatInfo = Nothing
        Me.Foliox.HeaderText = "Folio ."
        Me.Foliox.MappingName = "aFol"
        Me.Foliox.NullText = ""
        Me.Foliox.ReadOnly = True
        Me.Foliox.Width = 50
        '
        'Fecx
        '
        Me.Fecx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Fecx.Format = ""
        Me.Fecx.FormatInfo = Nothing
        Me.Fecx.HeaderText = "Fecha"
        Me.Fecx.MappingName = "aFec"
        Me.Fecx.NullText = ""
        Me.Fecx.ReadOnly = True
        Me.Fecx.Width = 45
        '
        'Abrex
        '
        Me.Abrex.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Abrex.Format = ""
        Me.Abrex.FormatInfo = Nothing
        Me.Abrex.HeaderText = "Abre"
        Me.Abrex.MappingName = "aHra"
        Me.Abrex.NullText = ""
        Me.Abrex.ReadOnly = True
        Me.Abrex.Width = 40
        '
        'Cobrox
        '
        Me.Cobrox.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cobrox.Format = ""
        Me.Cobrox.FormatInfo = Nothing
        Me.Cobrox.HeaderText = "Cobro"
        Me.Cobrox.MappingName = "aHrc"
        Me.Cobrox.NullText = ""
        Me.Cobrox.ReadOnly = True
        Me.Cobrox.Width = 40
        '
        'Posx
        '
        Me.Posx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Posx.Format = ""
        Me.Posx.FormatInfo = Nothing
        Me.Posx.HeaderText = "Pos"
        Me.Posx.MappingName = "aPos"
        Me.Posx.NullText = ""
        Me.Posx.ReadOnly = True
        Me.Posx.Width = 30
        '
        'Locx
        '
        Me.Locx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Locx.Format = ""
        Me.Locx.FormatInfo = Nothing
        Me.Locx.HeaderText = "Loc"
        Me.Locx.MappingName = "aLoc"
        Me.Locx.NullText = ""
        Me.Locx.ReadOnly = True
        Me.Locx.Width = 30
        '
        'Notax
        '
        Me.Notax.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Notax.Format = ""
        Me.Notax.FormatInfo = Nothing
        Me.Notax.HeaderText = "Not"
        Me.Notax.MappingName = "aNot"
        Me.Notax.NullText = ""
        Me.Notax.ReadOnly = True
        Me.Notax.Width = 30
        '
        'Perx
        '
        Me.Perx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Perx.Format = ""
        Me.Perx.FormatInfo = Nothing
        Me.Perx.HeaderText = "Per"
        Me.Perx.MappingName = "aPer"
        Me.Perx.NullText = ""
        Me.Perx.ReadOnly = True
        Me.Perx.Width = 30
        '
        'Meserox
        '
        Me.Meserox.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Meserox.Format = ""
        Me.Meserox.FormatInfo = Nothing
        Me.Meserox.HeaderText = "Mro"
        Me.Meserox.MappingName = "aNum"
        Me.Meserox.NullText = ""
        Me.Meserox.ReadOnly = True
        Me.Meserox.Width = 40
        '
        'NombreMeserox
        '
        Me.NombreMeserox.Format = ""
        Me.NombreMeserox.FormatInfo = Nothing
        Me.NombreMeserox.HeaderText = "Nombre"
        Me.NombreMeserox.MappingName = "aMro"
        Me.NombreMeserox.NullText = ""
        Me.NombreMeserox.Width = 70
        '
        'Calsifx
        '
        Me.Calsifx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Calsifx.Format = ""
        Me.Calsifx.FormatInfo = Nothing
        Me.Calsifx.HeaderText = "Cla"
        Me.Calsifx.MappingName = "aCla"
        Me.Calsifx.NullText = ""
        Me.Calsifx.ReadOnly = True
        Me.Calsifx.Width = 30
        '
        'Cajx
        '
        Me.Cajx.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Cajx.Format = ""
        Me.Cajx.FormatInfo = Nothing
        Me.Cajx.HeaderText = "Caj"
        Me.Cajx.MappingName = "aCaj"
        Me.Cajx.NullText = ""
        Me.Cajx.ReadOnly = True
        Me.Cajx.Width = 40
        '
        'lblTotal
        '
        Me.lblTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotal.Location = New System.Drawing.Point(8, 26)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(40, 16)
        Me.lblTotal.TabIndex = 137
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.lblTotal, "Total de registros")
        '
        'cmbVerif
        '
        Me.cmbVerif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVerif.Items.AddRange(New Object() {"", "Si Verificados", "No verificados"})
        Me.cmbVerif.Location = New System.Drawing.Point(184, 24)
        Me.cmbVerif.Name = "cmbVerif"
        Me.cmbVerif.Size = New System.Drawing.Size(96, 21)
        Me.cmbVerif.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.cmbVerif, "Datos verificados")
        '
        'ctxtClaveGrupo
        '
        Me.ctxtClaveGrupo.ContextMenu = Me.cmnGpo
        Me.ctxtClaveGrupo.Location = New System.Drawing.Point(288, 64)
        Me.ctxtClaveGrupo.MaxLength = 3
        Me.ctxtClaveGrupo.Name = "ctxtClaveGrupo"
        Me.ctxtClaveGrupo.Size = New System.Drawing.Size(32, 20)
        Me.ctxtClaveGrupo.TabIndex = 10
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
        Me.lblGrupo.Location = New System.Drawing.Point(320, 64)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(144, 20)
        Me.lblGrupo.TabIndex = 133
        Me.lblGrupo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblGrupo, "Grupo")
        '
        'ctxtClaveEstado
        '
        Me.ctxtClaveEstado.ContextMenu = Me.cmnEdo
        Me.ctxtClaveEstado.Location = New System.Drawing.Point(472, 64)
        Me.ctxtClaveEstado.MaxLength = 3
        Me.ctxtClaveEstado.Name = "ctxtClaveEstado"
        Me.ctxtClaveEstado.Size = New System.Drawing.Size(32, 20)
        Me.ctxtClaveEstado.TabIndex = 12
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
        Me.lblEstado.Location = New System.Drawing.Point(504, 64)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(160, 20)
        Me.lblEstado.TabIndex = 130
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblEstado, "Estado")
        '
        'ctxtClaveCiudad
        '
        Me.ctxtClaveCiudad.ContextMenu = Me.cmnCiu
        Me.ctxtClaveCiudad.Location = New System.Drawing.Point(472, 24)
        Me.ctxtClaveCiudad.MaxLength = 3
        Me.ctxtClaveCiudad.Name = "ctxtClaveCiudad"
        Me.ctxtClaveCiudad.Size = New System.Drawing.Size(32, 20)
        Me.ctxtClaveCiudad.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.ctxtClaveCiudad, "Clic derecha par consultar ciudades")
        '
        'cmnCiu
        '
        Me.cmnCiu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmnuConCiu})
        '
        'cmnuConCiu
        '
        Me.cmnuConCiu.Index = 0
        Me.cmnuConCiu.Text = "Consulta ciudades"
        '
        'lblConsumos
        '
        Me.lblConsumos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblConsumos.Location = New System.Drawing.Point(136, 26)
        Me.lblConsumos.Name = "lblConsumos"
        Me.lblConsumos.Size = New System.Drawing.Size(80, 16)
        Me.lblConsumos.TabIndex = 127
        Me.lblConsumos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblConsumos, "Total Consumos")
        '
        'dtpFecha2
        '
        Me.dtpFecha2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha2.Location = New System.Drawing.Point(376, 24)
        Me.dtpFecha2.Name = "dtpFecha2"
        Me.dtpFecha2.Size = New System.Drawing.Size(88, 20)
        Me.dtpFecha2.TabIndex = 4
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
        Me.nupMax.TabIndex = 6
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
        Me.nupMin.TabIndex = 5
        Me.nupMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.nupMin, "Edad mínima")
        Me.nupMin.Value = New Decimal(New Integer() {18, 0, 0, 0})
        '
        'cmbTipo
        '
        Me.cmbTipo.DisplayMember = "0"
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.Items.AddRange(New Object() {"Cliente Vip", "Certificado"})
        Me.cmbTipo.Location = New System.Drawing.Point(8, 24)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(80, 21)
        Me.cmbTipo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.cmbTipo, "Tipo: Cliente Vip o Certificado")
        '
        'cmbEdoCivil
        '
        Me.cmbEdoCivil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEdoCivil.Items.AddRange(New Object() {"", "Soltero", "Casado", "Viudo", "Divorciado", "Unión libre"})
        Me.cmbEdoCivil.Location = New System.Drawing.Point(96, 64)
        Me.cmbEdoCivil.Name = "cmbEdoCivil"
        Me.cmbEdoCivil.Size = New System.Drawing.Size(80, 21)
        Me.cmbEdoCivil.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmbEdoCivil, "Estado civil")
        '
        'cmbSexo
        '
        Me.cmbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSexo.Items.AddRange(New Object() {"", "Masculino", "Femenino"})
        Me.cmbSexo.Location = New System.Drawing.Point(96, 24)
        Me.cmbSexo.Name = "cmbSexo"
        Me.cmbSexo.Size = New System.Drawing.Size(80, 21)
        Me.cmbSexo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmbSexo, "Sexo")
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(288, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 16)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "Antigüedad del Certificado"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "Fecha de alta")
        '
        'dtpFecha1
        '
        Me.dtpFecha1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha1.Location = New System.Drawing.Point(288, 24)
        Me.dtpFecha1.Name = "dtpFecha1"
        Me.dtpFecha1.Size = New System.Drawing.Size(88, 20)
        Me.dtpFecha1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtpFecha1, "Fecha mínima")
        Me.dtpFecha1.Value = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'lblDepositos
        '
        Me.lblDepositos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDepositos.Location = New System.Drawing.Point(56, 26)
        Me.lblDepositos.Name = "lblDepositos"
        Me.lblDepositos.Size = New System.Drawing.Size(80, 16)
        Me.lblDepositos.TabIndex = 129
        Me.lblDepositos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.lblDepositos, "Total Depósitos")
        '
        'lblCiudad
        '
        Me.lblCiudad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCiudad.Location = New System.Drawing.Point(504, 24)
        Me.lblCiudad.Name = "lblCiudad"
        Me.lblCiudad.Size = New System.Drawing.Size(160, 20)
        Me.lblCiudad.TabIndex = 139
        Me.lblCiudad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCiudad, "Ciudad")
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
        'cmnCli
        '
        Me.cmnCli.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cnmConCli})
        '
        'cnmConCli
        '
        Me.cnmConCli.Index = 0
        Me.cnmConCli.Text = "Consultar certificados"
        '
        'lblCliente
        '
        Me.lblCliente.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCliente.Location = New System.Drawing.Point(136, 24)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(272, 20)
        Me.lblCliente.TabIndex = 141
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblCliente, "Nombre del cliente o certificado")
        '
        'cmbMes
        '
        Me.cmbMes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMes.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cmbMes.Location = New System.Drawing.Point(232, 64)
        Me.cmbMes.Name = "cmbMes"
        Me.cmbMes.Size = New System.Drawing.Size(40, 21)
        Me.cmbMes.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmbMes, "Mes de Nacimiento")
        '
        'cmbDia
        '
        Me.cmbDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDia.Items.AddRange(New Object() {"", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbDia.Location = New System.Drawing.Point(192, 64)
        Me.cmbDia.Name = "cmbDia"
        Me.cmbDia.Size = New System.Drawing.Size(40, 21)
        Me.cmbDia.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmbDia, "Día de Nacimiento")
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(61, 87)
        Me.txtNombre.MaxLength = 60
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(403, 20)
        Me.txtNombre.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtNombre, "Nombre")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.grdCdx)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(880, 455)
        Me.GroupBox1.TabIndex = 81
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtNombre)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label19)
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
        Me.GroupBox2.Location = New System.Drawing.Point(216, 541)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(672, 116)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(8, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 20)
        Me.Label11.TabIndex = 147
        Me.Label11.Text = "Nombre"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(232, 48)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "Mes"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Location = New System.Drawing.Point(192, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 16)
        Me.Label19.TabIndex = 144
        Me.Label19.Text = "Dia"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(472, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 16)
        Me.Label7.TabIndex = 140
        Me.Label7.Text = "Ciudad"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(184, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 136
        Me.Label10.Text = "Datos verificados"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(288, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(176, 16)
        Me.Label8.TabIndex = 134
        Me.Label8.Text = "Grupo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(472, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 16)
        Me.Label6.TabIndex = 131
        Me.Label6.Text = "Estado"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Tipo"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Label1.Location = New System.Drawing.Point(96, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "Sexo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicLogo
        '
        Me.PicLogo.Location = New System.Drawing.Point(8, 625)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(92, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 138
        Me.PicLogo.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(136, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "Consumos"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lblDepositos)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.lblConsumos)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.lblTotal)
        Me.GroupBox3.Location = New System.Drawing.Point(664, 493)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(224, 48)
        Me.GroupBox3.TabIndex = 85
        Me.GroupBox3.TabStop = False
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(8, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 138
        Me.Label13.Text = "Regs"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(56, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Depósitos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.lblCliente)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtClaveCer)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 493)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(416, 48)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Location = New System.Drawing.Point(136, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(272, 16)
        Me.Label18.TabIndex = 142
        Me.Label18.Text = "Nombre del Cliente o Certificado"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'FrmCer_Detalle
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(896, 668)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.tbaPrincipal)
        Me.Controls.Add(Me.PicLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCer_Detalle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados - Detalle"
        CType(Me.grdCdx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
