<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCer_CierreAnual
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pbar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFinProceso As System.Windows.Forms.Label
    Friend WithEvents tbtnAyuda As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbtnSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbaPrincipal As System.Windows.Forms.ToolBar
    Friend WithEvents Iniciar As System.Windows.Forms.ToolBarButton
    Friend WithEvents imgToolBar As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCer_CierreAnual))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pbar1 = New System.Windows.Forms.ProgressBar()
        Me.lblFinProceso = New System.Windows.Forms.Label()
        Me.tbtnAyuda = New System.Windows.Forms.ToolBarButton()
        Me.tbtnSep1 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.tbaPrincipal = New System.Windows.Forms.ToolBar()
        Me.Iniciar = New System.Windows.Forms.ToolBarButton()
        Me.imgToolBar = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pbar1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(352, 64)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'pbar1
        '
        Me.pbar1.Location = New System.Drawing.Point(16, 24)
        Me.pbar1.Name = "pbar1"
        Me.pbar1.Size = New System.Drawing.Size(320, 24)
        Me.pbar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbar1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.pbar1, "Avance")
        '
        'lblFinProceso
        '
        Me.lblFinProceso.ForeColor = System.Drawing.Color.Blue
        Me.lblFinProceso.Location = New System.Drawing.Point(239, 104)
        Me.lblFinProceso.Name = "lblFinProceso"
        Me.lblFinProceso.Size = New System.Drawing.Size(121, 16)
        Me.lblFinProceso.TabIndex = 61
        '
        'tbtnAyuda
        '
        Me.tbtnAyuda.ImageIndex = 0
        Me.tbtnAyuda.Name = "tbtnAyuda"
        Me.tbtnAyuda.ToolTipText = "Información de este proceso"
        '
        'tbtnSep1
        '
        Me.tbtnSep1.Name = "tbtnSep1"
        Me.tbtnSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbaPrincipal
        '
        Me.tbaPrincipal.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbtnSep1, Me.tbtnAyuda, Me.ToolBarButton1, Me.Iniciar})
        Me.tbaPrincipal.DropDownArrows = True
        Me.tbaPrincipal.ImageList = Me.imgToolBar
        Me.tbaPrincipal.Location = New System.Drawing.Point(0, 0)
        Me.tbaPrincipal.Name = "tbaPrincipal"
        Me.tbaPrincipal.ShowToolTips = True
        Me.tbaPrincipal.Size = New System.Drawing.Size(368, 28)
        Me.tbaPrincipal.TabIndex = 63
        '
        'Iniciar
        '
        Me.Iniciar.ImageIndex = 2
        Me.Iniciar.Name = "Iniciar"
        Me.Iniciar.ToolTipText = "Iniciar cierre anual"
        '
        'imgToolBar
        '
        Me.imgToolBar.ImageStream = CType(resources.GetObject("imgToolBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolBar.TransparentColor = System.Drawing.Color.Transparent
        Me.imgToolBar.Images.SetKeyName(0, "")
        Me.imgToolBar.Images.SetKeyName(1, "")
        Me.imgToolBar.Images.SetKeyName(2, "")
        '
        'PicLogo
        '
        Me.PicLogo.Location = New System.Drawing.Point(8, 104)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(96, 32)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 62
        Me.PicLogo.TabStop = False
        '
        'frmCer_CierreAnual
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 142)
        Me.Controls.Add(Me.tbaPrincipal)
        Me.Controls.Add(Me.PicLogo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblFinProceso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCer_CierreAnual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema de Certificados - Cierre Anual"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
