<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class gfx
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(gfx))
        Me.cbShake = New System.Windows.Forms.CheckBox()
        Me.cbExp = New System.Windows.Forms.CheckBox()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.cbFullScreen = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cbShake
        '
        Me.cbShake.AutoSize = True
        Me.cbShake.Checked = True
        Me.cbShake.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbShake.Location = New System.Drawing.Point(12, 12)
        Me.cbShake.Name = "cbShake"
        Me.cbShake.Size = New System.Drawing.Size(92, 17)
        Me.cbShake.TabIndex = 0
        Me.cbShake.Text = "Screen shake"
        Me.cbShake.UseVisualStyleBackColor = True
        '
        'cbExp
        '
        Me.cbExp.AutoSize = True
        Me.cbExp.Checked = True
        Me.cbExp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbExp.Location = New System.Drawing.Point(12, 35)
        Me.cbExp.Name = "cbExp"
        Me.cbExp.Size = New System.Drawing.Size(76, 17)
        Me.cbExp.TabIndex = 1
        Me.cbExp.Text = "Explosions"
        Me.cbExp.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.Font = New System.Drawing.Font("Impact", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Location = New System.Drawing.Point(156, 12)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(128, 48)
        Me.btnDone.TabIndex = 2
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'cbFullScreen
        '
        Me.cbFullScreen.AutoSize = True
        Me.cbFullScreen.Location = New System.Drawing.Point(12, 58)
        Me.cbFullScreen.Name = "cbFullScreen"
        Me.cbFullScreen.Size = New System.Drawing.Size(77, 17)
        Me.cbFullScreen.TabIndex = 3
        Me.cbFullScreen.Text = "Full screen"
        Me.cbFullScreen.UseVisualStyleBackColor = True
        '
        'gfx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 83)
        Me.Controls.Add(Me.cbFullScreen)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.cbExp)
        Me.Controls.Add(Me.cbShake)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "gfx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[Space Fire] Graphics"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbShake As System.Windows.Forms.CheckBox
    Friend WithEvents cbExp As System.Windows.Forms.CheckBox
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents cbFullScreen As System.Windows.Forms.CheckBox
End Class
