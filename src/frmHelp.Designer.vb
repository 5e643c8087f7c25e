<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblRulesANDHelp As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHelp = New System.Windows.Forms.Label
        Me.lblRulesANDHelp = New System.Windows.Forms.Label
        Me.btnHighScores = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHelp
        '
        Me.lblHelp.Location = New System.Drawing.Point(0, 32)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(240, 368)
        Me.lblHelp.TabIndex = 0
        '
        'lblRulesANDHelp
        '
        Me.lblRulesANDHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRulesANDHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRulesANDHelp.Location = New System.Drawing.Point(0, 0)
        Me.lblRulesANDHelp.Name = "lblRulesANDHelp"
        Me.lblRulesANDHelp.Size = New System.Drawing.Size(240, 24)
        Me.lblRulesANDHelp.TabIndex = 1
        Me.lblRulesANDHelp.Text = "Rules and Help"
        Me.lblRulesANDHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnHighScores
        '
        Me.btnHighScores.BackColor = System.Drawing.Color.Gainsboro
        Me.btnHighScores.Location = New System.Drawing.Point(24, 352)
        Me.btnHighScores.Name = "btnHighScores"
        Me.btnHighScores.Size = New System.Drawing.Size(176, 40)
        Me.btnHighScores.TabIndex = 2
        Me.btnHighScores.Text = "High Scores"
        '
        'frmHelp
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(240, 398)
        Me.Controls.Add(Me.btnHighScores)
        Me.Controls.Add(Me.lblRulesANDHelp)
        Me.Controls.Add(Me.lblHelp)
        Me.MaximizeBox = False
        Me.Name = "frmHelp"
        Me.Text = "Black Jack Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnHighScores As System.Windows.Forms.Button
End Class
