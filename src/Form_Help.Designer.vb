<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Help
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
        Me.Label_Help = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Help
        '
        Me.Label_Help.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Help.Name = "Label_Help"
        Me.Label_Help.Padding = New System.Windows.Forms.Padding(10)
        Me.Label_Help.TabIndex = 0
        Me.Label_Help.Text = "The game" & vbCrLf & _
            "The grid holds 5 x 5 letters. Click letters one after the other to make a word: each cell can be used once in a word. " & _
            "A word has at least 4 and at most 13 letters. ""Confirm Word"" adds it to your words, ""Delete Word"" drops it. " & _
            "A word already found in the turn scores nothing." & vbCrLf & vbCrLf & _
            "Turns" & vbCrLf & _
            "Each player has the turn time chosen in the settings (1 to 5 minutes); ""End turn"" ends it early. " & _
            "The next player gets 5 seconds to get ready, then a new grid. After the last player the game ends: " & _
            "the highest score wins, equal top scores are a draw." & vbCrLf & vbCrLf & _
            "Score points: 2 a letter, plus a bonus from 5 letters" & vbCrLf & _
            "4 letters: 8 points" & vbTab & "9 letters: 23 points" & vbCrLf & _
            "5 letters: 11 points" & vbTab & "10 letters: 26 points" & vbCrLf & _
            "6 letters: 14 points" & vbTab & "11 letters: 28 points" & vbCrLf & _
            "7 letters: 17 points" & vbTab & "12 letters: 30 points" & vbCrLf & _
            "8 letters: 20 points" & vbTab & "13 letters: 32 points"
        '
        'Form_Help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(420, 280)
        Me.Controls.Add(Me.Label_Help)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Game & score points help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label_Help As System.Windows.Forms.Label

End Class
