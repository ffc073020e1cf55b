<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fish
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fish))
        Me.think = New System.Windows.Forms.Timer(Me.components)
        Me.idle = New System.Windows.Forms.Timer(Me.components)
        Me.intro = New System.Windows.Forms.Timer(Me.components)
        Me.desplegable = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiAlgoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MueveteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MoverBBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BloquearMovimientoManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsarMicrofonoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SiempreEncimaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VestidorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModoShitpostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModoSilencioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.wbfta_timer = New System.Windows.Forms.Timer(Me.components)
        Me.look = New System.Windows.Forms.Timer(Me.components)
        Me.talk = New System.Windows.Forms.Timer(Me.components)
        Me.ps2_outro_timer = New System.Windows.Forms.Timer(Me.components)
        Me.touch = New System.Windows.Forms.Timer(Me.components)
        Me.gotoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.first_time_intro = New System.Windows.Forms.Timer(Me.components)
        Me.first_time_talk = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.desplegable.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'think
        '
        Me.think.Interval = 5000
        '
        'idle
        '
        Me.idle.Interval = 1342
        '
        'intro
        '
        Me.intro.Enabled = True
        Me.intro.Interval = 500
        '
        'desplegable
        '
        Me.desplegable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainMenuToolStripMenuItem, Me.ToolStripSeparator1, Me.DiAlgoToolStripMenuItem, Me.MueveteToolStripMenuItem, Me.ToolStripSeparator2, Me.MoverBBToolStripMenuItem, Me.BloquearMovimientoManualToolStripMenuItem, Me.UsarMicrofonoToolStripMenuItem, Me.ToolStripSeparator3, Me.SiempreEncimaToolStripMenuItem, Me.VestidorToolStripMenuItem, Me.ToolStripSeparator4, Me.ModoSilencioToolStripMenuItem, Me.SalirToolStripMenuItem})
        Me.desplegable.Name = "desplegable"
        Me.desplegable.Size = New System.Drawing.Size(341, 248)
        '
        'MainMenuToolStripMenuItem
        '
        Me.MainMenuToolStripMenuItem.Name = "MainMenuToolStripMenuItem"
        Me.MainMenuToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.MainMenuToolStripMenuItem.Text = "My Talking Billy Bass™"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(337, 6)
        '
        'DiAlgoToolStripMenuItem
        '
        Me.DiAlgoToolStripMenuItem.Name = "DiAlgoToolStripMenuItem"
        Me.DiAlgoToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.DiAlgoToolStripMenuItem.Text = "Di algo..."
        '
        'MueveteToolStripMenuItem
        '
        Me.MueveteToolStripMenuItem.Name = "MueveteToolStripMenuItem"
        Me.MueveteToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.MueveteToolStripMenuItem.Text = "Muevete..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(337, 6)
        '
        'MoverBBToolStripMenuItem
        '
        Me.MoverBBToolStripMenuItem.Name = "MoverBBToolStripMenuItem"
        Me.MoverBBToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.MoverBBToolStripMenuItem.Text = "Permitir que Billy Bass se mueva automáticamente"
        '
        'BloquearMovimientoManualToolStripMenuItem
        '
        Me.BloquearMovimientoManualToolStripMenuItem.Name = "BloquearMovimientoManualToolStripMenuItem"
        Me.BloquearMovimientoManualToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.BloquearMovimientoManualToolStripMenuItem.Text = "Bloquear movimiento manual"
        '
        'UsarMicrofonoToolStripMenuItem
        '
        Me.UsarMicrofonoToolStripMenuItem.Enabled = False
        Me.UsarMicrofonoToolStripMenuItem.Name = "UsarMicrofonoToolStripMenuItem"
        Me.UsarMicrofonoToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.UsarMicrofonoToolStripMenuItem.Text = "Usar micrófono"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(337, 6)
        '
        'SiempreEncimaToolStripMenuItem
        '
        Me.SiempreEncimaToolStripMenuItem.Name = "SiempreEncimaToolStripMenuItem"
        Me.SiempreEncimaToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SiempreEncimaToolStripMenuItem.Text = "Mantener siempre encima"
        '
        'VestidorToolStripMenuItem
        '
        Me.VestidorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModoShitpostToolStripMenuItem, Me.LiteToolStripMenuItem, Me.DebugToolStripMenuItem})
        Me.VestidorToolStripMenuItem.Name = "VestidorToolStripMenuItem"
        Me.VestidorToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.VestidorToolStripMenuItem.Text = "Aspectos™"
        '
        'ModoShitpostToolStripMenuItem
        '
        Me.ModoShitpostToolStripMenuItem.Name = "ModoShitpostToolStripMenuItem"
        Me.ModoShitpostToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ModoShitpostToolStripMenuItem.Text = "Modo shitpost ඞ"
        '
        'LiteToolStripMenuItem
        '
        Me.LiteToolStripMenuItem.Name = "LiteToolStripMenuItem"
        Me.LiteToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.LiteToolStripMenuItem.Text = "Billy Bass™ Lite®"
        '
        'DebugToolStripMenuItem
        '
        Me.DebugToolStripMenuItem.Name = "DebugToolStripMenuItem"
        Me.DebugToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DebugToolStripMenuItem.Text = "</> Debug </>"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(337, 6)
        '
        'ModoSilencioToolStripMenuItem
        '
        Me.ModoSilencioToolStripMenuItem.Name = "ModoSilencioToolStripMenuItem"
        Me.ModoSilencioToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.ModoSilencioToolStripMenuItem.Text = "Desactivar IA"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'wbfta_timer
        '
        Me.wbfta_timer.Interval = 10
        '
        'look
        '
        Me.look.Interval = 986
        '
        'talk
        '
        Me.talk.Interval = 200
        '
        'ps2_outro_timer
        '
        Me.ps2_outro_timer.Interval = 40
        '
        'touch
        '
        Me.touch.Interval = 7119
        '
        'gotoTimer
        '
        Me.gotoTimer.Interval = 10
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        '
        'first_time_intro
        '
        Me.first_time_intro.Interval = 80
        '
        'first_time_talk
        '
        Me.first_time_talk.Interval = 44000
        '
        'PictureBox1
        '
        Me.PictureBox1.ContextMenuStrip = Me.desplegable
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = My.Resources.Resources.look
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 173)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "El mismísimo Billy Bass")
        '
        'fish
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(420, 173)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fish"
        Me.Opacity = 0R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fish"
        Me.desplegable.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents think As Timer
    Friend WithEvents idle As Timer
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents intro As Timer
    Friend WithEvents wbfta_timer As Timer
    Friend WithEvents desplegable As ContextMenuStrip
    Friend WithEvents MainMenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DiAlgoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MueveteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents MoverBBToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BloquearMovimientoManualToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UsarMicrofonoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents SiempreEncimaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents look As Timer
    Friend WithEvents talk As Timer
    Friend WithEvents ps2_outro_timer As Timer
    Friend WithEvents VestidorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ModoShitpostToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents touch As Timer
    Friend WithEvents gotoTimer As Timer
    Friend WithEvents ModoSilencioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DebugToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents first_time_intro As Timer
    Friend WithEvents first_time_talk As Timer
End Class
