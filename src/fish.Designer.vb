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
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.VestidorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModoSilencioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.desplegable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripSeparator2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripSeparator3, Me.ToolStripMenuItem7, Me.VestidorToolStripMenuItem, Me.ToolStripSeparator4, Me.ModoSilencioToolStripMenuItem, Me.ToolStripMenuItem9})
        Me.desplegable.Name = "desplegable"
        Me.desplegable.Size = New System.Drawing.Size(341, 248)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem1.Text = "My Talking Billy Bass™"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(337, 6)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem2.Text = "Di algo..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem3.Text = "Muevete..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(337, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem4.Text = "Permitir que Billy Bass se mueva automáticamente"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem5.Text = "Bloquear movimiento manual"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Enabled = False
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem6.Text = "Usar micrófono"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(337, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem7.Text = "Mantener siempre encima"
        '
        'VestidorToolStripMenuItem
        '
        Me.VestidorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem10, Me.DebugToolStripMenuItem})
        Me.VestidorToolStripMenuItem.Name = "VestidorToolStripMenuItem"
        Me.VestidorToolStripMenuItem.Size = New System.Drawing.Size(340, 22)
        Me.VestidorToolStripMenuItem.Text = "Aspectos™"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem8.Text = "Modo shitpost ඞ"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(164, 22)
        Me.ToolStripMenuItem10.Text = "Billy Bass™ Lite®"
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
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(340, 22)
        Me.ToolStripMenuItem9.Text = "Salir"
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
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents look As Timer
    Friend WithEvents talk As Timer
    Friend WithEvents ps2_outro_timer As Timer
    Friend WithEvents VestidorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As ToolStripMenuItem
    Friend WithEvents touch As Timer
    Friend WithEvents gotoTimer As Timer
    Friend WithEvents ModoSilencioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DebugToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents first_time_intro As Timer
    Friend WithEvents first_time_talk As Timer
End Class
