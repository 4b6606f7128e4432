<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ChoosePlayers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lbl_red = New System.Windows.Forms.Label()
        Me.txt_red_alias = New System.Windows.Forms.TextBox()
        Me.cmb_red_type = New System.Windows.Forms.ComboBox()
        Me.lbl_green = New System.Windows.Forms.Label()
        Me.txt_green_alias = New System.Windows.Forms.TextBox()
        Me.cmb_green_type = New System.Windows.Forms.ComboBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_red
        '
        Me.lbl_red.AutoSize = True
        Me.lbl_red.Location = New System.Drawing.Point(12, 15)
        Me.lbl_red.Name = "lbl_red"
        Me.lbl_red.Size = New System.Drawing.Size(60, 13)
        Me.lbl_red.TabIndex = 0
        Me.lbl_red.Text = "Red player:"
        '
        'txt_red_alias
        '
        Me.txt_red_alias.Location = New System.Drawing.Point(100, 12)
        Me.txt_red_alias.Name = "txt_red_alias"
        Me.txt_red_alias.Size = New System.Drawing.Size(140, 20)
        Me.txt_red_alias.TabIndex = 1
        '
        'cmb_red_type
        '
        Me.cmb_red_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_red_type.Items.AddRange(New Object() {HumanOpponent, ComputerOpponent})
        Me.cmb_red_type.Location = New System.Drawing.Point(250, 12)
        Me.cmb_red_type.Name = "cmb_red_type"
        Me.cmb_red_type.Size = New System.Drawing.Size(140, 21)
        Me.cmb_red_type.TabIndex = 2
        '
        'lbl_green
        '
        Me.lbl_green.AutoSize = True
        Me.lbl_green.Location = New System.Drawing.Point(12, 45)
        Me.lbl_green.Name = "lbl_green"
        Me.lbl_green.Size = New System.Drawing.Size(70, 13)
        Me.lbl_green.TabIndex = 3
        Me.lbl_green.Text = "Green player:"
        '
        'txt_green_alias
        '
        Me.txt_green_alias.Location = New System.Drawing.Point(100, 42)
        Me.txt_green_alias.Name = "txt_green_alias"
        Me.txt_green_alias.Size = New System.Drawing.Size(140, 20)
        Me.txt_green_alias.TabIndex = 4
        '
        'cmb_green_type
        '
        Me.cmb_green_type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_green_type.Items.AddRange(New Object() {HumanOpponent, ComputerOpponent})
        Me.cmb_green_type.Location = New System.Drawing.Point(250, 42)
        Me.cmb_green_type.Name = "cmb_green_type"
        Me.cmb_green_type.Size = New System.Drawing.Size(140, 21)
        Me.cmb_green_type.TabIndex = 5
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(214, 80)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(85, 27)
        Me.btn_ok.TabIndex = 6
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(305, 80)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(85, 27)
        Me.btn_cancel.TabIndex = 7
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'ChoosePlayers
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_red)
        Me.Controls.Add(Me.txt_red_alias)
        Me.Controls.Add(Me.cmb_red_type)
        Me.Controls.Add(Me.lbl_green)
        Me.Controls.Add(Me.txt_green_alias)
        Me.Controls.Add(Me.cmb_green_type)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ChoosePlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose the players"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_red As Label
    Friend WithEvents txt_red_alias As TextBox
    Friend WithEvents cmb_red_type As ComboBox
    Friend WithEvents lbl_green As Label
    Friend WithEvents txt_green_alias As TextBox
    Friend WithEvents cmb_green_type As ComboBox
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_cancel As Button
End Class
