<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BehörighetNyF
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
        Me.BehorRegDGV = New System.Windows.Forms.DataGridView()
        Me.SparaB = New System.Windows.Forms.Button()
        Me.NyB = New System.Windows.Forms.Button()
        CType(Me.BehorRegDGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BehorRegDGV
        '
        Me.BehorRegDGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BehorRegDGV.AllowUserToAddRows = False
        Me.BehorRegDGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BehorRegDGV.Location = New System.Drawing.Point(12, 12)
        Me.BehorRegDGV.Name = "BehorRegDGV"
        Me.BehorRegDGV.Size = New System.Drawing.Size(960, 480)
        Me.BehorRegDGV.TabIndex = 0
        '
        'SparaB
        '
        Me.SparaB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SparaB.Location = New System.Drawing.Point(877, 505)
        Me.SparaB.Name = "SparaB"
        Me.SparaB.Size = New System.Drawing.Size(95, 25)
        Me.SparaB.TabIndex = 1
        Me.SparaB.Text = "Spara"
        Me.SparaB.UseVisualStyleBackColor = True
        '
        'NyB
        '
        Me.NyB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NyB.Location = New System.Drawing.Point(776, 505)
        Me.NyB.Name = "NyB"
        Me.NyB.Size = New System.Drawing.Size(95, 25)
        Me.NyB.TabIndex = 2
        Me.NyB.Text = "Ny användare"
        Me.NyB.UseVisualStyleBackColor = True
        '
        'BehörighetNyF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 542)
        Me.Controls.Add(Me.NyB)
        Me.Controls.Add(Me.SparaB)
        Me.Controls.Add(Me.BehorRegDGV)
        Me.Name = "BehörighetNyF"
        Me.Text = "Behörighetsregister"
        CType(Me.BehorRegDGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BehorRegDGV As System.Windows.Forms.DataGridView
    Friend WithEvents SparaB As System.Windows.Forms.Button
    Friend WithEvents NyB As System.Windows.Forms.Button
End Class
