<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Donate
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
        Me.Label_Donate = New System.Windows.Forms.Label()
        Me.Button_Donate = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label_Donate
        '
        Me.Label_Donate.Location = New System.Drawing.Point(12, 12)
        Me.Label_Donate.Name = "Label_Donate"
        Me.Label_Donate.Size = New System.Drawing.Size(296, 60)
        Me.Label_Donate.TabIndex = 0
        Me.Label_Donate.Text = "The unregistered version is limited to 2 players." & vbCrLf & vbCrLf & _
            "Donate and register to unlock up to 8 players!"
        '
        'Button_Donate
        '
        Me.Button_Donate.Location = New System.Drawing.Point(100, 80)
        Me.Button_Donate.Name = "Button_Donate"
        Me.Button_Donate.Size = New System.Drawing.Size(120, 28)
        Me.Button_Donate.TabIndex = 1
        Me.Button_Donate.Text = "Donate"
        Me.Button_Donate.UseVisualStyleBackColor = True
        '
        'Form_Donate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(320, 120)
        Me.Controls.Add(Me.Button_Donate)
        Me.Controls.Add(Me.Label_Donate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Donate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Donate & register"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Donate As System.Windows.Forms.Label
    Friend WithEvents Button_Donate As System.Windows.Forms.Button

End Class
