<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Foretag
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
        Me.ForetagL = New System.Windows.Forms.Label()
        Me.ForetagCB = New System.Windows.Forms.ComboBox()
        Me.UserIDL = New System.Windows.Forms.Label()
        Me.UserIDTB = New System.Windows.Forms.TextBox()
        Me.LosenL = New System.Windows.Forms.Label()
        Me.LosenTB = New System.Windows.Forms.TextBox()
        Me.LoggaInB = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ForetagL
        '
        Me.ForetagL.AutoSize = True
        Me.ForetagL.Location = New System.Drawing.Point(20, 23)
        Me.ForetagL.Name = "ForetagL"
        Me.ForetagL.Size = New System.Drawing.Size(46, 13)
        Me.ForetagL.TabIndex = 0
        Me.ForetagL.Text = "Företag"
        '
        'ForetagCB
        '
        Me.ForetagCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ForetagCB.FormattingEnabled = True
        Me.ForetagCB.Location = New System.Drawing.Point(110, 20)
        Me.ForetagCB.Name = "ForetagCB"
        Me.ForetagCB.Size = New System.Drawing.Size(220, 21)
        Me.ForetagCB.TabIndex = 1
        '
        'UserIDL
        '
        Me.UserIDL.AutoSize = True
        Me.UserIDL.Location = New System.Drawing.Point(20, 58)
        Me.UserIDL.Name = "UserIDL"
        Me.UserIDL.Size = New System.Drawing.Size(72, 13)
        Me.UserIDL.TabIndex = 2
        Me.UserIDL.Text = "Användar-ID"
        '
        'UserIDTB
        '
        Me.UserIDTB.Location = New System.Drawing.Point(110, 55)
        Me.UserIDTB.Name = "UserIDTB"
        Me.UserIDTB.Size = New System.Drawing.Size(220, 20)
        Me.UserIDTB.TabIndex = 3
        '
        'LosenL
        '
        Me.LosenL.AutoSize = True
        Me.LosenL.Location = New System.Drawing.Point(20, 93)
        Me.LosenL.Name = "LosenL"
        Me.LosenL.Size = New System.Drawing.Size(52, 13)
        Me.LosenL.TabIndex = 4
        Me.LosenL.Text = "Lösenord"
        '
        'LosenTB
        '
        Me.LosenTB.Location = New System.Drawing.Point(110, 90)
        Me.LosenTB.Name = "LosenTB"
        Me.LosenTB.Size = New System.Drawing.Size(220, 20)
        Me.LosenTB.TabIndex = 5
        Me.LosenTB.UseSystemPasswordChar = True
        '
        'LoggaInB
        '
        Me.LoggaInB.Location = New System.Drawing.Point(235, 130)
        Me.LoggaInB.Name = "LoggaInB"
        Me.LoggaInB.Size = New System.Drawing.Size(95, 25)
        Me.LoggaInB.TabIndex = 6
        Me.LoggaInB.Text = "Logga in"
        Me.LoggaInB.UseVisualStyleBackColor = True
        '
        'Foretag
        '
        Me.AcceptButton = Me.LoggaInB
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 175)
        Me.Controls.Add(Me.LoggaInB)
        Me.Controls.Add(Me.LosenTB)
        Me.Controls.Add(Me.LosenL)
        Me.Controls.Add(Me.UserIDTB)
        Me.Controls.Add(Me.UserIDL)
        Me.Controls.Add(Me.ForetagCB)
        Me.Controls.Add(Me.ForetagL)
        Me.Name = "Foretag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dradaria - Logga in"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ForetagL As System.Windows.Forms.Label
    Friend WithEvents ForetagCB As System.Windows.Forms.ComboBox
    Friend WithEvents UserIDL As System.Windows.Forms.Label
    Friend WithEvents UserIDTB As System.Windows.Forms.TextBox
    Friend WithEvents LosenL As System.Windows.Forms.Label
    Friend WithEvents LosenTB As System.Windows.Forms.TextBox
    Friend WithEvents LoggaInB As System.Windows.Forms.Button
End Class
