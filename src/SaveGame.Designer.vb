<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SaveGame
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
        Me.lbl_game_id = New System.Windows.Forms.Label()
        Me.txt_game_id = New System.Windows.Forms.TextBox()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_game_id
        '
        Me.lbl_game_id.AutoSize = True
        Me.lbl_game_id.Location = New System.Drawing.Point(12, 15)
        Me.lbl_game_id.Name = "lbl_game_id"
        Me.lbl_game_id.Size = New System.Drawing.Size(50, 13)
        Me.lbl_game_id.TabIndex = 0
        Me.lbl_game_id.Text = "Game ID:"
        '
        'txt_game_id
        '
        Me.txt_game_id.Location = New System.Drawing.Point(90, 12)
        Me.txt_game_id.Name = "txt_game_id"
        Me.txt_game_id.ReadOnly = True
        Me.txt_game_id.Size = New System.Drawing.Size(71, 20)
        Me.txt_game_id.TabIndex = 1
        Me.txt_game_id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_description
        '
        Me.lbl_description.AutoSize = True
        Me.lbl_description.Location = New System.Drawing.Point(12, 45)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(63, 13)
        Me.lbl_description.TabIndex = 2
        Me.lbl_description.Text = "Description:"
        '
        'txt_description
        '
        Me.txt_description.Location = New System.Drawing.Point(90, 42)
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(300, 20)
        Me.txt_description.TabIndex = 3
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(214, 80)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(85, 27)
        Me.btn_save.TabIndex = 4
        Me.btn_save.Text = "Save"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(305, 80)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(85, 27)
        Me.btn_cancel.TabIndex = 5
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'SaveGame
        '
        Me.AcceptButton = Me.btn_save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_game_id)
        Me.Controls.Add(Me.txt_game_id)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.txt_description)
        Me.Controls.Add(Me.btn_save)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SaveGame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Save current Game"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_game_id As Label
    Friend WithEvents txt_game_id As TextBox
    Friend WithEvents lbl_description As Label
    Friend WithEvents txt_description As TextBox
    Friend WithEvents btn_save As Button
    Friend WithEvents btn_cancel As Button
End Class
