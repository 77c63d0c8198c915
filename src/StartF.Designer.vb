<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartF))
        Me.VReceptResearchB = New System.Windows.Forms.Button()
        Me.VreceptResearchUpB = New System.Windows.Forms.Button()
        Me.MEDLEMSB = New System.Windows.Forms.Button()
        Me.RECEPTB = New System.Windows.Forms.Button()
        Me.LonB = New System.Windows.Forms.Button()
        Me.REDB = New System.Windows.Forms.Button()
        Me.OLFB = New System.Windows.Forms.Button()
        Me.LocationL = New System.Windows.Forms.Label()
        Me.VmedlemsregB = New System.Windows.Forms.Button()
        Me.Lonuppdb = New System.Windows.Forms.Button()
        Me.DradariaRECEPTB = New System.Windows.Forms.Button()
        Me.DradariaREDnetUP = New System.Windows.Forms.Button()
        Me.VOLFUP = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Huvud = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VersionL = New System.Windows.Forms.Label()
        Me.VlabB = New System.Windows.Forms.Button()
        Me.VbokningUppB = New System.Windows.Forms.Button()
        Me.VCALB = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PersonligMenyB = New System.Windows.Forms.Button()
        Me.DirektPMCB = New System.Windows.Forms.CheckBox()
        Me.UppdateringL = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'VReceptResearchB
        '
        Me.VReceptResearchB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VReceptResearchB.ForeColor = System.Drawing.Color.Maroon
        Me.VReceptResearchB.Location = New System.Drawing.Point(178, 295)
        Me.VReceptResearchB.Name = "VReceptResearchB"
        Me.VReceptResearchB.Size = New System.Drawing.Size(202, 38)
        Me.VReceptResearchB.TabIndex = 57
        Me.VReceptResearchB.Text = "VReceptResearch"
        Me.VReceptResearchB.UseVisualStyleBackColor = True
        '
        'VreceptResearchUpB
        '
        Me.VreceptResearchUpB.Location = New System.Drawing.Point(395, 294)
        Me.VreceptResearchUpB.Name = "VreceptResearchUpB"
        Me.VreceptResearchUpB.Size = New System.Drawing.Size(73, 22)
        Me.VreceptResearchUpB.TabIndex = 58
        Me.VreceptResearchUpB.Text = "Uppdatera"
        Me.VreceptResearchUpB.UseVisualStyleBackColor = True
        Me.VreceptResearchUpB.Visible = False
        '
        'MEDLEMSB
        '
        Me.MEDLEMSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MEDLEMSB.ForeColor = System.Drawing.Color.Maroon
        Me.MEDLEMSB.Location = New System.Drawing.Point(178, 250)
        Me.MEDLEMSB.Name = "MEDLEMSB"
        Me.MEDLEMSB.Size = New System.Drawing.Size(202, 38)
        Me.MEDLEMSB.TabIndex = 53
        Me.MEDLEMSB.Text = "DradariaMEDLEMSREGISTER"
        Me.MEDLEMSB.UseVisualStyleBackColor = True
        '
        'RECEPTB
        '
        Me.RECEPTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECEPTB.ForeColor = System.Drawing.Color.Maroon
        Me.RECEPTB.Location = New System.Drawing.Point(178, 203)
        Me.RECEPTB.Name = "RECEPTB"
        Me.RECEPTB.Size = New System.Drawing.Size(202, 38)
        Me.RECEPTB.TabIndex = 47
        Me.RECEPTB.Text = "DradariaRECEPT"
        Me.RECEPTB.UseVisualStyleBackColor = True
        '
        'LonB
        '
        Me.LonB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LonB.ForeColor = System.Drawing.Color.Maroon
        Me.LonB.Location = New System.Drawing.Point(178, 159)
        Me.LonB.Name = "LonB"
        Me.LonB.Size = New System.Drawing.Size(202, 38)
        Me.LonB.TabIndex = 49
        Me.LonB.Text = "DradariaLON"
        Me.LonB.UseVisualStyleBackColor = True
        '
        'REDB
        '
        Me.REDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REDB.ForeColor = System.Drawing.Color.Maroon
        Me.REDB.Location = New System.Drawing.Point(178, 115)
        Me.REDB.Name = "REDB"
        Me.REDB.Size = New System.Drawing.Size(202, 38)
        Me.REDB.TabIndex = 42
        Me.REDB.Text = "DradariaRED"
        Me.REDB.UseVisualStyleBackColor = True
        '
        'OLFB
        '
        Me.OLFB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLFB.ForeColor = System.Drawing.Color.Maroon
        Me.OLFB.Location = New System.Drawing.Point(178, 68)
        Me.OLFB.Name = "OLFB"
        Me.OLFB.Size = New System.Drawing.Size(202, 38)
        Me.OLFB.TabIndex = 43
        Me.OLFB.Text = "DradariaOLF"
        Me.OLFB.UseVisualStyleBackColor = True
        '
        'LocationL
        '
        Me.LocationL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LocationL.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.LocationL.Location = New System.Drawing.Point(19, 534)
        Me.LocationL.Name = "LocationL"
        Me.LocationL.Size = New System.Drawing.Size(481, 16)
        Me.LocationL.TabIndex = 56
        Me.LocationL.Text = "Location"
        Me.LocationL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VmedlemsregB
        '
        Me.VmedlemsregB.Location = New System.Drawing.Point(395, 250)
        Me.VmedlemsregB.Name = "VmedlemsregB"
        Me.VmedlemsregB.Size = New System.Drawing.Size(73, 22)
        Me.VmedlemsregB.TabIndex = 54
        Me.VmedlemsregB.Text = "Uppdatera"
        Me.VmedlemsregB.UseVisualStyleBackColor = True
        Me.VmedlemsregB.Visible = False
        '
        'Lonuppdb
        '
        Me.Lonuppdb.Location = New System.Drawing.Point(395, 159)
        Me.Lonuppdb.Name = "Lonuppdb"
        Me.Lonuppdb.Size = New System.Drawing.Size(73, 22)
        Me.Lonuppdb.TabIndex = 50
        Me.Lonuppdb.Text = "Uppdatera"
        Me.Lonuppdb.UseVisualStyleBackColor = True
        Me.Lonuppdb.Visible = False
        '
        'DradariaRECEPTB
        '
        Me.DradariaRECEPTB.Location = New System.Drawing.Point(395, 203)
        Me.DradariaRECEPTB.Name = "DradariaRECEPTB"
        Me.DradariaRECEPTB.Size = New System.Drawing.Size(73, 22)
        Me.DradariaRECEPTB.TabIndex = 48
        Me.DradariaRECEPTB.Text = "Uppdatera"
        Me.DradariaRECEPTB.UseVisualStyleBackColor = True
        Me.DradariaRECEPTB.Visible = False
        '
        'DradariaREDnetUP
        '
        Me.DradariaREDnetUP.Location = New System.Drawing.Point(395, 115)
        Me.DradariaREDnetUP.Name = "DradariaREDnetUP"
        Me.DradariaREDnetUP.Size = New System.Drawing.Size(73, 22)
        Me.DradariaREDnetUP.TabIndex = 46
        Me.DradariaREDnetUP.Text = "Uppdatera"
        Me.DradariaREDnetUP.UseVisualStyleBackColor = True
        Me.DradariaREDnetUP.Visible = False
        '
        'VOLFUP
        '
        Me.VOLFUP.Location = New System.Drawing.Point(395, 68)
        Me.VOLFUP.Name = "VOLFUP"
        Me.VOLFUP.Size = New System.Drawing.Size(73, 22)
        Me.VOLFUP.TabIndex = 45
        Me.VOLFUP.Text = "Uppdatera"
        Me.VOLFUP.UseVisualStyleBackColor = True
        Me.VOLFUP.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Maroon
        Me.Button1.Location = New System.Drawing.Point(231, 475)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 25)
        Me.Button1.TabIndex = 44
        Me.Button1.Text = "Avsluta"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Huvud
        '
        Me.Huvud.BackColor = System.Drawing.Color.Maroon
        Me.Huvud.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Huvud.ForeColor = System.Drawing.Color.White
        Me.Huvud.Location = New System.Drawing.Point(100, -2)
        Me.Huvud.Name = "Huvud"
        Me.Huvud.Size = New System.Drawing.Size(353, 38)
        Me.Huvud.TabIndex = 41
        Me.Huvud.Text = "Dradaria2026 - Startmeny"
        Me.Huvud.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label2.Location = New System.Drawing.Point(139, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(284, 16)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Databas förbindelse via OleDB"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VersionL
        '
        Me.VersionL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.VersionL.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.VersionL.Location = New System.Drawing.Point(127, 518)
        Me.VersionL.Name = "VersionL"
        Me.VersionL.Size = New System.Drawing.Size(284, 16)
        Me.VersionL.TabIndex = 55
        Me.VersionL.Text = "Version VisualStudio 2013: 2014-03-18"
        Me.VersionL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VlabB
        '
        Me.VlabB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlabB.ForeColor = System.Drawing.Color.Maroon
        Me.VlabB.Location = New System.Drawing.Point(178, 339)
        Me.VlabB.Name = "VlabB"
        Me.VlabB.Size = New System.Drawing.Size(202, 38)
        Me.VlabB.TabIndex = 61
        Me.VlabB.Text = "VLab"
        Me.VlabB.UseVisualStyleBackColor = True
        '
        'VbokningUppB
        '
        Me.VbokningUppB.Location = New System.Drawing.Point(395, 339)
        Me.VbokningUppB.Name = "VbokningUppB"
        Me.VbokningUppB.Size = New System.Drawing.Size(73, 22)
        Me.VbokningUppB.TabIndex = 62
        Me.VbokningUppB.Text = "Uppdatera"
        Me.VbokningUppB.UseVisualStyleBackColor = True
        Me.VbokningUppB.Visible = False
        '
        'VCALB
        '
        Me.VCALB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VCALB.ForeColor = System.Drawing.Color.Maroon
        Me.VCALB.Location = New System.Drawing.Point(178, 384)
        Me.VCALB.Name = "VCALB"
        Me.VCALB.Size = New System.Drawing.Size(202, 38)
        Me.VCALB.TabIndex = 63
        Me.VCALB.Text = "VCalender"
        Me.VCALB.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(395, 388)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(73, 22)
        Me.Button3.TabIndex = 64
        Me.Button3.Text = "Uppdatera"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'PersonligMenyB
        '
        Me.PersonligMenyB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PersonligMenyB.ForeColor = System.Drawing.Color.Maroon
        Me.PersonligMenyB.Location = New System.Drawing.Point(178, 431)
        Me.PersonligMenyB.Name = "PersonligMenyB"
        Me.PersonligMenyB.Size = New System.Drawing.Size(202, 38)
        Me.PersonligMenyB.TabIndex = 65
        Me.PersonligMenyB.Text = "Personlig Meny"
        Me.PersonligMenyB.UseVisualStyleBackColor = True
        '
        'DirektPMCB
        '
        Me.DirektPMCB.AutoSize = True
        Me.DirektPMCB.Location = New System.Drawing.Point(12, 80)
        Me.DirektPMCB.Name = "DirektPMCB"
        Me.DirektPMCB.Size = New System.Drawing.Size(140, 17)
        Me.DirektPMCB.TabIndex = 66
        Me.DirektPMCB.Text = "Direkt till Personlig meny"
        Me.DirektPMCB.UseVisualStyleBackColor = True
        '
        'UppdateringL
        '
        Me.UppdateringL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UppdateringL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UppdateringL.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.UppdateringL.Location = New System.Drawing.Point(12, 49)
        Me.UppdateringL.Name = "UppdateringL"
        Me.UppdateringL.Size = New System.Drawing.Size(284, 16)
        Me.UppdateringL.TabIndex = 67
        Me.UppdateringL.Text = " "
        Me.UppdateringL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StartF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(536, 565)
        Me.Controls.Add(Me.UppdateringL)
        Me.Controls.Add(Me.DirektPMCB)
        Me.Controls.Add(Me.PersonligMenyB)
        Me.Controls.Add(Me.VCALB)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.VlabB)
        Me.Controls.Add(Me.VbokningUppB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VReceptResearchB)
        Me.Controls.Add(Me.VreceptResearchUpB)
        Me.Controls.Add(Me.MEDLEMSB)
        Me.Controls.Add(Me.RECEPTB)
        Me.Controls.Add(Me.LonB)
        Me.Controls.Add(Me.REDB)
        Me.Controls.Add(Me.OLFB)
        Me.Controls.Add(Me.LocationL)
        Me.Controls.Add(Me.VersionL)
        Me.Controls.Add(Me.VmedlemsregB)
        Me.Controls.Add(Me.Lonuppdb)
        Me.Controls.Add(Me.DradariaRECEPTB)
        Me.Controls.Add(Me.DradariaREDnetUP)
        Me.Controls.Add(Me.VOLFUP)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Huvud)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StartF"
        Me.Text = "Startform"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents VReceptResearchB As System.Windows.Forms.Button
    Friend WithEvents VreceptResearchUpB As System.Windows.Forms.Button
    Friend WithEvents MEDLEMSB As System.Windows.Forms.Button
    Friend WithEvents RECEPTB As System.Windows.Forms.Button
    Friend WithEvents LonB As System.Windows.Forms.Button
    Friend WithEvents REDB As System.Windows.Forms.Button
    Friend WithEvents OLFB As System.Windows.Forms.Button
    Friend WithEvents LocationL As System.Windows.Forms.Label
    Friend WithEvents VmedlemsregB As System.Windows.Forms.Button
    Friend WithEvents Lonuppdb As System.Windows.Forms.Button
    Friend WithEvents DradariaRECEPTB As System.Windows.Forms.Button
    Friend WithEvents DradariaREDnetUP As System.Windows.Forms.Button
    Friend WithEvents VOLFUP As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Huvud As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents VersionL As System.Windows.Forms.Label
    Friend WithEvents VlabB As System.Windows.Forms.Button
    Friend WithEvents VbokningUppB As System.Windows.Forms.Button
    Friend WithEvents VCALB As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PersonligMenyB As System.Windows.Forms.Button
    Friend WithEvents DirektPMCB As System.Windows.Forms.CheckBox
    Friend WithEvents UppdateringL As System.Windows.Forms.Label
End Class
