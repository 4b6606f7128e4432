<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MovesFrm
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
        Me.lv = New System.Windows.Forms.ListView()
        Me.From_Cell = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.To_Cell = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btn_move = New System.Windows.Forms.Button()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.From_Cell, Me.To_Cell})
        Me.lv.FullRowSelect = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(12, 12)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(270, 156)
        Me.lv.TabIndex = 0
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'From_Cell
        '
        Me.From_Cell.Text = "From"
        Me.From_Cell.Width = 120
        '
        'To_Cell
        '
        Me.To_Cell.Text = "To"
        Me.To_Cell.Width = 120
        '
        'btn_move
        '
        Me.btn_move.Location = New System.Drawing.Point(106, 178)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(85, 27)
        Me.btn_move.TabIndex = 1
        Me.btn_move.Text = "Move"
        Me.btn_move.UseVisualStyleBackColor = True
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(197, 178)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(85, 27)
        Me.btn_cancel.TabIndex = 2
        Me.btn_cancel.Text = "Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'MovesFrm
        '
        Me.AcceptButton = Me.btn_move
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.btn_move)
        Me.Controls.Add(Me.btn_cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "MovesFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Possible moves"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lv As ListView
    Friend WithEvents From_Cell As ColumnHeader
    Friend WithEvents To_Cell As ColumnHeader
    Friend WithEvents btn_move As Button
    Friend WithEvents btn_cancel As Button
End Class
