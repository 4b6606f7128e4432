<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(graphics))
        Me.pb_new_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_active = New System.Windows.Forms.PictureBox()
        Me.pb_cast_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_cast_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_cast_enabled = New System.Windows.Forms.PictureBox()
        Me.stick_front = New System.Windows.Forms.PictureBox()
        Me.stick_back = New System.Windows.Forms.PictureBox()
        Me.pb_green = New System.Windows.Forms.PictureBox()
        Me.pb_red = New System.Windows.Forms.PictureBox()
        Me.pb_green65 = New System.Windows.Forms.PictureBox()
        Me.pb_red65 = New System.Windows.Forms.PictureBox()
        Me.pb_grey65 = New System.Windows.Forms.PictureBox()
        Me.token = New System.Windows.Forms.PictureBox()
        Me.green_cw = New System.Windows.Forms.PictureBox()
        Me.green_ccw = New System.Windows.Forms.PictureBox()
        Me.red_ccw = New System.Windows.Forms.PictureBox()
        Me.red_cw = New System.Windows.Forms.PictureBox()
        Me.pb_klaar = New System.Windows.Forms.PictureBox()
        Me.moves_enabled = New System.Windows.Forms.PictureBox()
        Me.moves_gotfocus = New System.Windows.Forms.PictureBox()
        Me.moves_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_stop_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_stop_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_stop_gotfocus = New System.Windows.Forms.PictureBox()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_green65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_red65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_grey65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.token, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_cw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_ccw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_ccw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.red_cw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_klaar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.moves_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_stop_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_new_game_gotfocus
        '
        Me.pb_new_game_gotfocus.Image = CType(resources.GetObject("pb_new_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_game_gotfocus.Location = New System.Drawing.Point(358, 168)
        Me.pb_new_game_gotfocus.Name = "pb_new_game_gotfocus"
        Me.pb_new_game_gotfocus.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_gotfocus.TabIndex = 663
        Me.pb_new_game_gotfocus.TabStop = False
        '
        'pb_new_game_active
        '
        Me.pb_new_game_active.Image = CType(resources.GetObject("pb_new_game_active.Image"), System.Drawing.Image)
        Me.pb_new_game_active.Location = New System.Drawing.Point(358, 136)
        Me.pb_new_game_active.Name = "pb_new_game_active"
        Me.pb_new_game_active.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_active.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game_active.TabIndex = 662
        Me.pb_new_game_active.TabStop = False
        '
        'pb_cast_gotfocus
        '
        Me.pb_cast_gotfocus.Image = CType(resources.GetObject("pb_cast_gotfocus.Image"), System.Drawing.Image)
        Me.pb_cast_gotfocus.Location = New System.Drawing.Point(209, 57)
        Me.pb_cast_gotfocus.Name = "pb_cast_gotfocus"
        Me.pb_cast_gotfocus.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_gotfocus.TabIndex = 661
        Me.pb_cast_gotfocus.TabStop = False
        '
        'pb_cast_disabled
        '
        Me.pb_cast_disabled.Image = CType(resources.GetObject("pb_cast_disabled.Image"), System.Drawing.Image)
        Me.pb_cast_disabled.Location = New System.Drawing.Point(209, 89)
        Me.pb_cast_disabled.Name = "pb_cast_disabled"
        Me.pb_cast_disabled.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_disabled.TabIndex = 660
        Me.pb_cast_disabled.TabStop = False
        '
        'pb_cast_enabled
        '
        Me.pb_cast_enabled.Image = CType(resources.GetObject("pb_cast_enabled.Image"), System.Drawing.Image)
        Me.pb_cast_enabled.Location = New System.Drawing.Point(209, 25)
        Me.pb_cast_enabled.Name = "pb_cast_enabled"
        Me.pb_cast_enabled.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_enabled.TabIndex = 659
        Me.pb_cast_enabled.TabStop = False
        '
        'stick_front
        '
        Me.stick_front.BackColor = System.Drawing.Color.Transparent
        Me.stick_front.Image = CType(resources.GetObject("stick_front.Image"), System.Drawing.Image)
        Me.stick_front.Location = New System.Drawing.Point(13, 25)
        Me.stick_front.Name = "stick_front"
        Me.stick_front.Size = New System.Drawing.Size(170, 22)
        Me.stick_front.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick_front.TabIndex = 658
        Me.stick_front.TabStop = False
        '
        'stick_back
        '
        Me.stick_back.BackColor = System.Drawing.Color.Transparent
        Me.stick_back.Image = CType(resources.GetObject("stick_back.Image"), System.Drawing.Image)
        Me.stick_back.Location = New System.Drawing.Point(13, 53)
        Me.stick_back.Name = "stick_back"
        Me.stick_back.Size = New System.Drawing.Size(170, 22)
        Me.stick_back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick_back.TabIndex = 657
        Me.stick_back.TabStop = False
        '
        'pb_green
        '
        Me.pb_green.BackColor = System.Drawing.Color.Transparent
        Me.pb_green.Image = CType(resources.GetObject("pb_green.Image"), System.Drawing.Image)
        Me.pb_green.Location = New System.Drawing.Point(37, 168)
        Me.pb_green.Name = "pb_green"
        Me.pb_green.Size = New System.Drawing.Size(35, 35)
        Me.pb_green.TabIndex = 736
        Me.pb_green.TabStop = False
        '
        'pb_red
        '
        Me.pb_red.BackColor = System.Drawing.Color.Transparent
        Me.pb_red.Image = CType(resources.GetObject("pb_red.Image"), System.Drawing.Image)
        Me.pb_red.Location = New System.Drawing.Point(37, 117)
        Me.pb_red.Name = "pb_red"
        Me.pb_red.Size = New System.Drawing.Size(35, 35)
        Me.pb_red.TabIndex = 737
        Me.pb_red.TabStop = False
        '
        'pb_green65
        '
        Me.pb_green65.BackColor = System.Drawing.Color.Transparent
        Me.pb_green65.Image = CType(resources.GetObject("pb_green65.Image"), System.Drawing.Image)
        Me.pb_green65.Location = New System.Drawing.Point(127, 129)
        Me.pb_green65.Name = "pb_green65"
        Me.pb_green65.Size = New System.Drawing.Size(65, 65)
        Me.pb_green65.TabIndex = 738
        Me.pb_green65.TabStop = False
        '
        'pb_red65
        '
        Me.pb_red65.BackColor = System.Drawing.Color.Transparent
        Me.pb_red65.Image = CType(resources.GetObject("pb_red65.Image"), System.Drawing.Image)
        Me.pb_red65.Location = New System.Drawing.Point(209, 129)
        Me.pb_red65.Name = "pb_red65"
        Me.pb_red65.Size = New System.Drawing.Size(65, 65)
        Me.pb_red65.TabIndex = 739
        Me.pb_red65.TabStop = False
        '
        'pb_grey65
        '
        Me.pb_grey65.BackColor = System.Drawing.Color.Transparent
        Me.pb_grey65.Image = CType(resources.GetObject("pb_grey65.Image"), System.Drawing.Image)
        Me.pb_grey65.Location = New System.Drawing.Point(280, 129)
        Me.pb_grey65.Name = "pb_grey65"
        Me.pb_grey65.Size = New System.Drawing.Size(65, 65)
        Me.pb_grey65.TabIndex = 740
        Me.pb_grey65.TabStop = False
        '
        'token
        '
        Me.token.BackColor = System.Drawing.Color.Transparent
        Me.token.Image = CType(resources.GetObject("token.Image"), System.Drawing.Image)
        Me.token.Location = New System.Drawing.Point(415, 212)
        Me.token.Name = "token"
        Me.token.Size = New System.Drawing.Size(30, 30)
        Me.token.TabIndex = 759
        Me.token.TabStop = False
        Me.token.Tag = "Owned"
        '
        'green_cw
        '
        Me.green_cw.BackColor = System.Drawing.Color.Transparent
        Me.green_cw.Image = CType(resources.GetObject("green_cw.Image"), System.Drawing.Image)
        Me.green_cw.Location = New System.Drawing.Point(23, 221)
        Me.green_cw.Name = "green_cw"
        Me.green_cw.Size = New System.Drawing.Size(83, 111)
        Me.green_cw.TabIndex = 760
        Me.green_cw.TabStop = False
        '
        'green_ccw
        '
        Me.green_ccw.BackColor = System.Drawing.Color.Transparent
        Me.green_ccw.Image = CType(resources.GetObject("green_ccw.Image"), System.Drawing.Image)
        Me.green_ccw.Location = New System.Drawing.Point(112, 221)
        Me.green_ccw.Name = "green_ccw"
        Me.green_ccw.Size = New System.Drawing.Size(83, 111)
        Me.green_ccw.TabIndex = 761
        Me.green_ccw.TabStop = False
        '
        'red_ccw
        '
        Me.red_ccw.BackColor = System.Drawing.Color.Transparent
        Me.red_ccw.Image = CType(resources.GetObject("red_ccw.Image"), System.Drawing.Image)
        Me.red_ccw.Location = New System.Drawing.Point(290, 221)
        Me.red_ccw.Name = "red_ccw"
        Me.red_ccw.Size = New System.Drawing.Size(83, 111)
        Me.red_ccw.TabIndex = 762
        Me.red_ccw.TabStop = False
        '
        'red_cw
        '
        Me.red_cw.BackColor = System.Drawing.Color.Transparent
        Me.red_cw.Image = CType(resources.GetObject("red_cw.Image"), System.Drawing.Image)
        Me.red_cw.Location = New System.Drawing.Point(201, 221)
        Me.red_cw.Name = "red_cw"
        Me.red_cw.Size = New System.Drawing.Size(83, 111)
        Me.red_cw.TabIndex = 763
        Me.red_cw.TabStop = False
        '
        'pb_klaar
        '
        Me.pb_klaar.BackColor = System.Drawing.Color.Transparent
        Me.pb_klaar.Image = CType(resources.GetObject("pb_klaar.Image"), System.Drawing.Image)
        Me.pb_klaar.Location = New System.Drawing.Point(78, 117)
        Me.pb_klaar.Name = "pb_klaar"
        Me.pb_klaar.Size = New System.Drawing.Size(35, 35)
        Me.pb_klaar.TabIndex = 764
        Me.pb_klaar.TabStop = False
        '
        'moves_enabled
        '
        Me.moves_enabled.BackColor = System.Drawing.Color.Transparent
        Me.moves_enabled.Image = CType(resources.GetObject("moves_enabled.Image"), System.Drawing.Image)
        Me.moves_enabled.Location = New System.Drawing.Point(506, 57)
        Me.moves_enabled.Name = "moves_enabled"
        Me.moves_enabled.Size = New System.Drawing.Size(200, 26)
        Me.moves_enabled.TabIndex = 767
        Me.moves_enabled.TabStop = False
        '
        'moves_gotfocus
        '
        Me.moves_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.moves_gotfocus.Image = CType(resources.GetObject("moves_gotfocus.Image"), System.Drawing.Image)
        Me.moves_gotfocus.Location = New System.Drawing.Point(506, 89)
        Me.moves_gotfocus.Name = "moves_gotfocus"
        Me.moves_gotfocus.Size = New System.Drawing.Size(200, 26)
        Me.moves_gotfocus.TabIndex = 766
        Me.moves_gotfocus.TabStop = False
        '
        'moves_disabled
        '
        Me.moves_disabled.BackColor = System.Drawing.Color.Transparent
        Me.moves_disabled.Image = CType(resources.GetObject("moves_disabled.Image"), System.Drawing.Image)
        Me.moves_disabled.Location = New System.Drawing.Point(506, 121)
        Me.moves_disabled.Name = "moves_disabled"
        Me.moves_disabled.Size = New System.Drawing.Size(200, 26)
        Me.moves_disabled.TabIndex = 765
        Me.moves_disabled.TabStop = False
        '
        'pb_stop_disabled
        '
        Me.pb_stop_disabled.BackColor = System.Drawing.Color.Transparent
        Me.pb_stop_disabled.Image = CType(resources.GetObject("pb_stop_disabled.Image"), System.Drawing.Image)
        Me.pb_stop_disabled.Location = New System.Drawing.Point(605, 221)
        Me.pb_stop_disabled.Name = "pb_stop_disabled"
        Me.pb_stop_disabled.Size = New System.Drawing.Size(32, 33)
        Me.pb_stop_disabled.TabIndex = 770
        Me.pb_stop_disabled.TabStop = False
        Me.pb_stop_disabled.Tag = ""
        '
        'pb_stop_enabled
        '
        Me.pb_stop_enabled.BackColor = System.Drawing.Color.Transparent
        Me.pb_stop_enabled.Image = CType(resources.GetObject("pb_stop_enabled.Image"), System.Drawing.Image)
        Me.pb_stop_enabled.Location = New System.Drawing.Point(643, 221)
        Me.pb_stop_enabled.Name = "pb_stop_enabled"
        Me.pb_stop_enabled.Size = New System.Drawing.Size(32, 33)
        Me.pb_stop_enabled.TabIndex = 769
        Me.pb_stop_enabled.TabStop = False
        Me.pb_stop_enabled.Tag = ""
        '
        'pb_stop_gotfocus
        '
        Me.pb_stop_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.pb_stop_gotfocus.Image = CType(resources.GetObject("pb_stop_gotfocus.Image"), System.Drawing.Image)
        Me.pb_stop_gotfocus.Location = New System.Drawing.Point(567, 221)
        Me.pb_stop_gotfocus.Name = "pb_stop_gotfocus"
        Me.pb_stop_gotfocus.Size = New System.Drawing.Size(32, 33)
        Me.pb_stop_gotfocus.TabIndex = 768
        Me.pb_stop_gotfocus.TabStop = False
        Me.pb_stop_gotfocus.Tag = ""
        '
        'graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 366)
        Me.Controls.Add(Me.pb_stop_disabled)
        Me.Controls.Add(Me.pb_stop_enabled)
        Me.Controls.Add(Me.pb_stop_gotfocus)
        Me.Controls.Add(Me.moves_enabled)
        Me.Controls.Add(Me.moves_gotfocus)
        Me.Controls.Add(Me.moves_disabled)
        Me.Controls.Add(Me.pb_klaar)
        Me.Controls.Add(Me.red_cw)
        Me.Controls.Add(Me.red_ccw)
        Me.Controls.Add(Me.green_ccw)
        Me.Controls.Add(Me.green_cw)
        Me.Controls.Add(Me.token)
        Me.Controls.Add(Me.pb_grey65)
        Me.Controls.Add(Me.pb_red65)
        Me.Controls.Add(Me.pb_green65)
        Me.Controls.Add(Me.pb_red)
        Me.Controls.Add(Me.pb_green)
        Me.Controls.Add(Me.pb_new_game_gotfocus)
        Me.Controls.Add(Me.pb_new_game_active)
        Me.Controls.Add(Me.pb_cast_gotfocus)
        Me.Controls.Add(Me.pb_cast_disabled)
        Me.Controls.Add(Me.pb_cast_enabled)
        Me.Controls.Add(Me.stick_front)
        Me.Controls.Add(Me.stick_back)
        Me.Name = "graphics"
        Me.Text = "graphics"
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_green65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_red65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_grey65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.token, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_cw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_ccw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_ccw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.red_cw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_klaar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.moves_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_stop_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pb_new_game_gotfocus As PictureBox
    Friend WithEvents pb_new_game_active As PictureBox
    Friend WithEvents pb_cast_gotfocus As PictureBox
    Friend WithEvents pb_cast_disabled As PictureBox
    Friend WithEvents pb_cast_enabled As PictureBox
    Friend WithEvents stick_front As PictureBox
    Friend WithEvents stick_back As PictureBox
    Friend WithEvents pb_green As PictureBox
    Friend WithEvents pb_red As PictureBox
    Friend WithEvents pb_green65 As PictureBox
    Friend WithEvents pb_red65 As PictureBox
    Friend WithEvents pb_grey65 As PictureBox
    Friend WithEvents token As PictureBox
    Friend WithEvents green_cw As PictureBox
    Friend WithEvents green_ccw As PictureBox
    Friend WithEvents red_ccw As PictureBox
    Friend WithEvents red_cw As PictureBox
    Friend WithEvents pb_klaar As PictureBox
    Friend WithEvents moves_enabled As PictureBox
    Friend WithEvents moves_gotfocus As PictureBox
    Friend WithEvents moves_disabled As PictureBox
    Friend WithEvents pb_stop_disabled As PictureBox
    Friend WithEvents pb_stop_enabled As PictureBox
    Friend WithEvents pb_stop_gotfocus As PictureBox
End Class
