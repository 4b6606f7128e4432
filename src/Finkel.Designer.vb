<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Finkel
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
        Me.lbl_text = New System.Windows.Forms.Label()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_text
        '
        Me.lbl_text.Location = New System.Drawing.Point(12, 12)
        Me.lbl_text.Name = "lbl_text"
        Me.lbl_text.Size = New System.Drawing.Size(360, 100)
        Me.lbl_text.TabIndex = 0
        Me.lbl_text.Text = "Irving Finkel is a curator in the Department of the Middle East at the British " &
            "Museum in London. He reads cuneiform tablets and studies the board games of the " &
            "ancient world, how they were played and how they travelled between peoples."
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(287, 120)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(85, 27)
        Me.btn_ok.TabIndex = 1
        Me.btn_ok.Text = "OK"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Finkel
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 159)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_text)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Finkel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Professor Irving Finkel"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_text As Label
    Friend WithEvents btn_ok As Button
End Class
