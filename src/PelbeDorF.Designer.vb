<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PelbeDorF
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
        Me.VReceptResearchB = New System.Windows.Forms.Button()
        Me.MEDLEMSB = New System.Windows.Forms.Button()
        Me.RECEPTB = New System.Windows.Forms.Button()
        Me.LonB = New System.Windows.Forms.Button()
        Me.REDB = New System.Windows.Forms.Button()
        Me.OLFB = New System.Windows.Forms.Button()
        Me.Huvud = New System.Windows.Forms.Button()
        Me.LocationL = New System.Windows.Forms.Label()
        Me.VersionL = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VReceptResearchB
        '
        Me.VReceptResearchB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VReceptResearchB.ForeColor = System.Drawing.Color.Maroon
        Me.VReceptResearchB.Location = New System.Drawing.Point(165, 318)
        Me.VReceptResearchB.Name = "VReceptResearchB"
        Me.VReceptResearchB.Size = New System.Drawing.Size(202, 38)
        Me.VReceptResearchB.TabIndex = 64
        Me.VReceptResearchB.Text = "VReceptResearch"
        Me.VReceptResearchB.UseVisualStyleBackColor = True
        Me.VReceptResearchB.Visible = False
        '
        'MEDLEMSB
        '
        Me.MEDLEMSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MEDLEMSB.ForeColor = System.Drawing.Color.Maroon
        Me.MEDLEMSB.Location = New System.Drawing.Point(165, 274)
        Me.MEDLEMSB.Name = "MEDLEMSB"
        Me.MEDLEMSB.Size = New System.Drawing.Size(202, 38)
        Me.MEDLEMSB.TabIndex = 63
        Me.MEDLEMSB.Text = "DradariaMEDLEMSREGISTER"
        Me.MEDLEMSB.UseVisualStyleBackColor = True
        Me.MEDLEMSB.Visible = False
        '
        'RECEPTB
        '
        Me.RECEPTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECEPTB.ForeColor = System.Drawing.Color.Maroon
        Me.RECEPTB.Location = New System.Drawing.Point(165, 230)
        Me.RECEPTB.Name = "RECEPTB"
        Me.RECEPTB.Size = New System.Drawing.Size(202, 38)
        Me.RECEPTB.TabIndex = 61
        Me.RECEPTB.Text = "DradariaRECEPT"
        Me.RECEPTB.UseVisualStyleBackColor = True
        Me.RECEPTB.Visible = False
        '
        'LonB
        '
        Me.LonB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LonB.ForeColor = System.Drawing.Color.Maroon
        Me.LonB.Location = New System.Drawing.Point(165, 186)
        Me.LonB.Name = "LonB"
        Me.LonB.Size = New System.Drawing.Size(202, 38)
        Me.LonB.TabIndex = 62
        Me.LonB.Text = "DradariaLON"
        Me.LonB.UseVisualStyleBackColor = True
        Me.LonB.Visible = False
        '
        'REDB
        '
        Me.REDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REDB.ForeColor = System.Drawing.Color.Maroon
        Me.REDB.Location = New System.Drawing.Point(165, 132)
        Me.REDB.Name = "REDB"
        Me.REDB.Size = New System.Drawing.Size(202, 38)
        Me.REDB.TabIndex = 59
        Me.REDB.Text = "DradariaRED"
        Me.REDB.UseVisualStyleBackColor = True
        Me.REDB.Visible = False
        '
        'OLFB
        '
        Me.OLFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLFB.ForeColor = System.Drawing.Color.Maroon
        Me.OLFB.Location = New System.Drawing.Point(165, 77)
        Me.OLFB.Name = "OLFB"
        Me.OLFB.Size = New System.Drawing.Size(202, 38)
        Me.OLFB.TabIndex = 60
        Me.OLFB.Text = "DradariaOLF"
        Me.OLFB.UseVisualStyleBackColor = True
        Me.OLFB.Visible = False
        '
        'Huvud
        '
        Me.Huvud.BackColor = System.Drawing.Color.Maroon
        Me.Huvud.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Huvud.ForeColor = System.Drawing.Color.White
        Me.Huvud.Location = New System.Drawing.Point(97, 12)
        Me.Huvud.Name = "Huvud"
        Me.Huvud.Size = New System.Drawing.Size(353, 38)
        Me.Huvud.TabIndex = 58
        Me.Huvud.Text = "DradariaDotNet - Startmeny"
        Me.Huvud.UseVisualStyleBackColor = False
        '
        'LocationL
        '
        Me.LocationL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LocationL.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.LocationL.Location = New System.Drawing.Point(-1, 417)
        Me.LocationL.Name = "LocationL"
        Me.LocationL.Size = New System.Drawing.Size(532, 16)
        Me.LocationL.TabIndex = 66
        Me.LocationL.Text = "Location"
        Me.LocationL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VersionL
        '
        Me.VersionL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VersionL.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.VersionL.Location = New System.Drawing.Point(107, 401)
        Me.VersionL.Name = "VersionL"
        Me.VersionL.Size = New System.Drawing.Size(284, 16)
        Me.VersionL.TabIndex = 65
        Me.VersionL.Text = "Version VisualStudio 2013: 2014-03-18"
        Me.VersionL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PelbeDorF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 437)
        Me.Controls.Add(Me.LocationL)
        Me.Controls.Add(Me.VersionL)
        Me.Controls.Add(Me.VReceptResearchB)
        Me.Controls.Add(Me.MEDLEMSB)
        Me.Controls.Add(Me.RECEPTB)
        Me.Controls.Add(Me.LonB)
        Me.Controls.Add(Me.REDB)
        Me.Controls.Add(Me.OLFB)
        Me.Controls.Add(Me.Huvud)
        Me.Name = "PelbeDorF"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VReceptResearchB As System.Windows.Forms.Button
    Friend WithEvents MEDLEMSB As System.Windows.Forms.Button
    Friend WithEvents RECEPTB As System.Windows.Forms.Button
    Friend WithEvents LonB As System.Windows.Forms.Button
    Friend WithEvents REDB As System.Windows.Forms.Button
    Friend WithEvents OLFB As System.Windows.Forms.Button
    Friend WithEvents Huvud As System.Windows.Forms.Button
    Friend WithEvents LocationL As System.Windows.Forms.Label
    Friend WithEvents VersionL As System.Windows.Forms.Label

End Class
