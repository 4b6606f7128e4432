<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Restoregame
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Restoregame))
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.grp_restore = New System.Windows.Forms.GroupBox()
        Me.btn_restore = New System.Windows.Forms.Button()
        Me.btn_exit = New System.Windows.Forms.Button()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.txt_date = New System.Windows.Forms.TextBox()
        Me.txt_game_id = New System.Windows.Forms.TextBox()
        Me.lbl_batch_list = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.Game_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TimeStamp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grp_restore.SuspendLayout()
        Me.lbl_status.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_cancel
        '
        Me.btn_cancel.Image = CType(resources.GetObject("btn_cancel.Image"), System.Drawing.Image)
        Me.btn_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_cancel.Location = New System.Drawing.Point(425, 1)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(88, 27)
        Me.btn_cancel.TabIndex = 104
        Me.btn_cancel.Tag = ""
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'grp_restore
        '
        Me.grp_restore.Controls.Add(Me.btn_restore)
        Me.grp_restore.Controls.Add(Me.btn_exit)
        Me.grp_restore.Controls.Add(Me.txt_description)
        Me.grp_restore.Controls.Add(Me.txt_date)
        Me.grp_restore.Controls.Add(Me.txt_game_id)
        Me.grp_restore.Location = New System.Drawing.Point(27, 205)
        Me.grp_restore.Name = "grp_restore"
        Me.grp_restore.Size = New System.Drawing.Size(486, 91)
        Me.grp_restore.TabIndex = 103
        Me.grp_restore.TabStop = False
        Me.grp_restore.Text = "Restore Game:"
        '
        'btn_restore
        '
        Me.btn_restore.Image = CType(resources.GetObject("btn_restore.Image"), System.Drawing.Image)
        Me.btn_restore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_restore.Location = New System.Drawing.Point(6, 54)
        Me.btn_restore.Name = "btn_restore"
        Me.btn_restore.Size = New System.Drawing.Size(161, 27)
        Me.btn_restore.TabIndex = 90
        Me.btn_restore.Text = "Restore Game"
        Me.btn_restore.UseVisualStyleBackColor = True
        '
        'btn_exit
        '
        Me.btn_exit.Image = CType(resources.GetObject("btn_exit.Image"), System.Drawing.Image)
        Me.btn_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_exit.Location = New System.Drawing.Point(392, 54)
        Me.btn_exit.Name = "btn_exit"
        Me.btn_exit.Size = New System.Drawing.Size(88, 27)
        Me.btn_exit.TabIndex = 89
        Me.btn_exit.Tag = ""
        Me.btn_exit.Text = "Exit"
        Me.btn_exit.UseVisualStyleBackColor = True
        '
        'txt_description
        '
        Me.txt_description.Location = New System.Drawing.Point(198, 28)
        Me.txt_description.Name = "txt_description"
        Me.txt_description.ReadOnly = True
        Me.txt_description.Size = New System.Drawing.Size(282, 20)
        Me.txt_description.TabIndex = 2
        '
        'txt_date
        '
        Me.txt_date.Location = New System.Drawing.Point(80, 28)
        Me.txt_date.Name = "txt_date"
        Me.txt_date.ReadOnly = True
        Me.txt_date.Size = New System.Drawing.Size(113, 20)
        Me.txt_date.TabIndex = 1
        Me.txt_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_game_id
        '
        Me.txt_game_id.Location = New System.Drawing.Point(6, 28)
        Me.txt_game_id.Name = "txt_game_id"
        Me.txt_game_id.ReadOnly = True
        Me.txt_game_id.Size = New System.Drawing.Size(71, 20)
        Me.txt_game_id.TabIndex = 0
        Me.txt_game_id.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_batch_list
        '
        Me.lbl_batch_list.AutoSize = True
        Me.lbl_batch_list.Location = New System.Drawing.Point(24, 18)
        Me.lbl_batch_list.Name = "lbl_batch_list"
        Me.lbl_batch_list.Size = New System.Drawing.Size(180, 13)
        Me.lbl_batch_list.TabIndex = 102
        Me.lbl_batch_list.Text = "Saved Games currently in Database:"
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Game_ID, Me.TimeStamp, Me.Description})
        Me.lv.FullRowSelect = True
        Me.lv.Location = New System.Drawing.Point(27, 34)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(486, 156)
        Me.lv.TabIndex = 101
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'Game_ID
        '
        Me.Game_ID.Text = "Game ID"
        '
        'TimeStamp
        '
        Me.TimeStamp.Text = "Time Stamp"
        Me.TimeStamp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TimeStamp.Width = 120
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 400
        '
        'lbl_status
        '
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 310)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(547, 22)
        Me.lbl_status.TabIndex = 100
        Me.lbl_status.Text = "StatusStrip1"
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 17)
        '
        'Restoregame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 332)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.grp_restore)
        Me.Controls.Add(Me.lbl_batch_list)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.lbl_status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Restoregame"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore previous Game"
        Me.grp_restore.ResumeLayout(False)
        Me.grp_restore.PerformLayout()
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_cancel As Button
    Friend WithEvents grp_restore As GroupBox
    Friend WithEvents btn_restore As Button
    Friend WithEvents btn_exit As Button
    Friend WithEvents txt_description As TextBox
    Friend WithEvents txt_date As TextBox
    Friend WithEvents txt_game_id As TextBox
    Friend WithEvents lbl_batch_list As Label
    Friend WithEvents lv As ListView
    Friend WithEvents Game_ID As ColumnHeader
    Friend WithEvents TimeStamp As ColumnHeader
    Friend WithEvents Description As ColumnHeader
    Friend WithEvents lbl_status As StatusStrip
    Friend WithEvents status As ToolStripStatusLabel
End Class
