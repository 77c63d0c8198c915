Partial Class PersonligMenyF
    Inherits System.Windows.Forms.Form

    'OBS! The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PersonligMenyF))
        Me.Ver = New System.Windows.Forms.GroupBox()
        Me.Gnamn = New System.Windows.Forms.Label()
        Me.KlientIdl = New System.Windows.Forms.Label()
        Me.odbcsource = New System.Windows.Forms.Label()
        Me.databas = New System.Windows.Forms.Label()
        Me.datum = New System.Windows.Forms.Label()
        Me.Versionl = New System.Windows.Forms.Label()
        Me.Huvud = New System.Windows.Forms.Button()
        Me.AvslutaK = New System.Windows.Forms.Button()
        Me.OLF09L = New System.Windows.Forms.Label()
        Me.OLF08L = New System.Windows.Forms.Label()
        Me.OLF07L = New System.Windows.Forms.Label()
        Me.OLF06L = New System.Windows.Forms.Label()
        Me.OLF05L = New System.Windows.Forms.Label()
        Me.OLF04L = New System.Windows.Forms.Label()
        Me.OLF03L = New System.Windows.Forms.Label()
        Me.OLF02L = New System.Windows.Forms.Label()
        Me.OLF01L = New System.Windows.Forms.Label()
        Me.OLF05B = New System.Windows.Forms.Button()
        Me.OLF07B = New System.Windows.Forms.Button()
        Me.OLF09B = New System.Windows.Forms.Button()
        Me.OLF06B = New System.Windows.Forms.Button()
        Me.OLF04B = New System.Windows.Forms.Button()
        Me.OLF03B = New System.Windows.Forms.Button()
        Me.OLF01B = New System.Windows.Forms.Button()
        Me.OLF02B = New System.Windows.Forms.Button()
        Me.OLF08B = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RED05L = New System.Windows.Forms.Label()
        Me.RED04L = New System.Windows.Forms.Label()
        Me.RED03L = New System.Windows.Forms.Label()
        Me.RED02L = New System.Windows.Forms.Label()
        Me.RED01L = New System.Windows.Forms.Label()
        Me.RED03B = New System.Windows.Forms.Button()
        Me.RED02B = New System.Windows.Forms.Button()
        Me.RED01B = New System.Windows.Forms.Button()
        Me.RED04B = New System.Windows.Forms.Button()
        Me.RED05B = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OLFStartB = New System.Windows.Forms.Button()
        Me.REDStartB = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CALStartB = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RECStartB = New System.Windows.Forms.Button()
        Me.REC01L = New System.Windows.Forms.Label()
        Me.REC02L = New System.Windows.Forms.Label()
        Me.REC02B = New System.Windows.Forms.Button()
        Me.REC01B = New System.Windows.Forms.Button()
        Me.LAB05L = New System.Windows.Forms.Label()
        Me.LAB04L = New System.Windows.Forms.Label()
        Me.LAB03L = New System.Windows.Forms.Label()
        Me.LAB02L = New System.Windows.Forms.Label()
        Me.LAB01L = New System.Windows.Forms.Label()
        Me.LAB05B = New System.Windows.Forms.Button()
        Me.LAB04B = New System.Windows.Forms.Button()
        Me.LAB03B = New System.Windows.Forms.Button()
        Me.LAB02B = New System.Windows.Forms.Button()
        Me.LAB01B = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.LABStartB = New System.Windows.Forms.Button()
        Me.UserNamnL = New System.Windows.Forms.Label()
        Me.UserIDdL = New System.Windows.Forms.Label()
        Me.UserpasswordL = New System.Windows.Forms.Label()
        Me.OLFStartL = New System.Windows.Forms.Label()
        Me.REDStartL = New System.Windows.Forms.Label()
        Me.RECStartL = New System.Windows.Forms.Label()
        Me.LABStartL = New System.Windows.Forms.Label()
        Me.CALStartL = New System.Windows.Forms.Label()
        Me.OLFStartCB = New System.Windows.Forms.CheckBox()
        Me.OLF01CB = New System.Windows.Forms.CheckBox()
        Me.OLF02CB = New System.Windows.Forms.CheckBox()
        Me.OLF03CB = New System.Windows.Forms.CheckBox()
        Me.OLF04CB = New System.Windows.Forms.CheckBox()
        Me.OLF05CB = New System.Windows.Forms.CheckBox()
        Me.OLF06CB = New System.Windows.Forms.CheckBox()
        Me.OLF07CB = New System.Windows.Forms.CheckBox()
        Me.OLF08CB = New System.Windows.Forms.CheckBox()
        Me.OLF09CB = New System.Windows.Forms.CheckBox()
        Me.REDStartCB = New System.Windows.Forms.CheckBox()
        Me.RED01CB = New System.Windows.Forms.CheckBox()
        Me.RED02CB = New System.Windows.Forms.CheckBox()
        Me.RED03CB = New System.Windows.Forms.CheckBox()
        Me.RED04CB = New System.Windows.Forms.CheckBox()
        Me.RED05CB = New System.Windows.Forms.CheckBox()
        Me.CALStartCB = New System.Windows.Forms.CheckBox()
        Me.SparaB = New System.Windows.Forms.Button()
        Me.NyB = New System.Windows.Forms.Button()
        Me.RECStartCB = New System.Windows.Forms.CheckBox()
        Me.REC01CB = New System.Windows.Forms.CheckBox()
        Me.REC02CB = New System.Windows.Forms.CheckBox()
        Me.LABStartCB = New System.Windows.Forms.CheckBox()
        Me.LAB01CB = New System.Windows.Forms.CheckBox()
        Me.LAB02CB = New System.Windows.Forms.CheckBox()
        Me.LAB03CB = New System.Windows.Forms.CheckBox()
        Me.LAB04CB = New System.Windows.Forms.CheckBox()
        Me.LAB05CB = New System.Windows.Forms.CheckBox()
        Me.ForetagsnamnL = New System.Windows.Forms.Label()
        Me.TillStartMenyB = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserIDCB = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BehorighetB = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OLFVerL = New System.Windows.Forms.Label()
        Me.REDVerL = New System.Windows.Forms.Label()
        Me.RECVerL = New System.Windows.Forms.Label()
        Me.LABVerL = New System.Windows.Forms.Label()
        Me.CALVerL = New System.Windows.Forms.Label()
        Me.Ver.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ver
        '
        Me.Ver.Controls.Add(Me.Gnamn)
        Me.Ver.Controls.Add(Me.KlientIdl)
        Me.Ver.Controls.Add(Me.odbcsource)
        Me.Ver.Controls.Add(Me.databas)
        Me.Ver.Controls.Add(Me.datum)
        Me.Ver.Controls.Add(Me.Versionl)
        Me.Ver.ForeColor = System.Drawing.Color.Gray
        Me.Ver.Location = New System.Drawing.Point(26, 729)
        Me.Ver.Name = "Ver"
        Me.Ver.Size = New System.Drawing.Size(197, 73)
        Me.Ver.TabIndex = 22
        Me.Ver.TabStop = False
        Me.Ver.Text = "MenyVer:"
        '
        'Gnamn
        '
        Me.Gnamn.Location = New System.Drawing.Point(9, 57)
        Me.Gnamn.Name = "Gnamn"
        Me.Gnamn.Size = New System.Drawing.Size(182, 13)
        Me.Gnamn.TabIndex = 17
        Me.Gnamn.Text = "Företagsnamn"
        Me.Gnamn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'KlientIdl
        '
        Me.KlientIdl.Location = New System.Drawing.Point(6, 13)
        Me.KlientIdl.Name = "KlientIdl"
        Me.KlientIdl.Size = New System.Drawing.Size(185, 13)
        Me.KlientIdl.TabIndex = 4
        Me.KlientIdl.Text = "Klientid"
        Me.KlientIdl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'odbcsource
        '
        Me.odbcsource.Location = New System.Drawing.Point(6, 42)
        Me.odbcsource.Name = "odbcsource"
        Me.odbcsource.Size = New System.Drawing.Size(185, 13)
        Me.odbcsource.TabIndex = 3
        Me.odbcsource.Text = "Odbcsource"
        Me.odbcsource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'databas
        '
        Me.databas.Location = New System.Drawing.Point(6, 26)
        Me.databas.Name = "databas"
        Me.databas.Size = New System.Drawing.Size(185, 13)
        Me.databas.TabIndex = 2
        Me.databas.Text = "Databas"
        Me.databas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'datum
        '
        Me.datum.AutoSize = True
        Me.datum.Location = New System.Drawing.Point(120, 0)
        Me.datum.Name = "datum"
        Me.datum.Size = New System.Drawing.Size(38, 13)
        Me.datum.TabIndex = 1
        Me.datum.Text = "Datum"
        '
        'Versionl
        '
        Me.Versionl.AutoSize = True
        Me.Versionl.Location = New System.Drawing.Point(22, 16)
        Me.Versionl.Name = "Versionl"
        Me.Versionl.Size = New System.Drawing.Size(0, 13)
        Me.Versionl.TabIndex = 0
        '
        'Huvud
        '
        Me.Huvud.BackColor = System.Drawing.Color.DimGray
        Me.Huvud.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Huvud.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Huvud.ForeColor = System.Drawing.Color.White
        Me.Huvud.Location = New System.Drawing.Point(27, 0)
        Me.Huvud.Name = "Huvud"
        Me.Huvud.Size = New System.Drawing.Size(974, 32)
        Me.Huvud.TabIndex = 23
        Me.Huvud.Text = "Personlig meny"
        Me.Huvud.UseVisualStyleBackColor = False
        '
        'AvslutaK
        '
        Me.AvslutaK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvslutaK.ForeColor = System.Drawing.Color.Maroon
        Me.AvslutaK.Location = New System.Drawing.Point(818, 759)
        Me.AvslutaK.Name = "AvslutaK"
        Me.AvslutaK.Size = New System.Drawing.Size(95, 25)
        Me.AvslutaK.TabIndex = 233
        Me.AvslutaK.Text = "Avsluta"
        Me.AvslutaK.UseVisualStyleBackColor = True
        '
        'OLF09L
        '
        Me.OLF09L.AutoSize = True
        Me.OLF09L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF09L.Location = New System.Drawing.Point(195, 676)
        Me.OLF09L.Name = "OLF09L"
        Me.OLF09L.Size = New System.Drawing.Size(30, 9)
        Me.OLF09L.TabIndex = 379
        Me.OLF09L.Text = "OLF 09"
        '
        'OLF08L
        '
        Me.OLF08L.AutoSize = True
        Me.OLF08L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF08L.Location = New System.Drawing.Point(195, 632)
        Me.OLF08L.Name = "OLF08L"
        Me.OLF08L.Size = New System.Drawing.Size(30, 9)
        Me.OLF08L.TabIndex = 378
        Me.OLF08L.Text = "OLF 08"
        '
        'OLF07L
        '
        Me.OLF07L.AutoSize = True
        Me.OLF07L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF07L.Location = New System.Drawing.Point(195, 587)
        Me.OLF07L.Name = "OLF07L"
        Me.OLF07L.Size = New System.Drawing.Size(30, 9)
        Me.OLF07L.TabIndex = 377
        Me.OLF07L.Text = "OLF 07"
        '
        'OLF06L
        '
        Me.OLF06L.AutoSize = True
        Me.OLF06L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF06L.Location = New System.Drawing.Point(195, 539)
        Me.OLF06L.Name = "OLF06L"
        Me.OLF06L.Size = New System.Drawing.Size(30, 9)
        Me.OLF06L.TabIndex = 376
        Me.OLF06L.Text = "OLF 06"
        '
        'OLF05L
        '
        Me.OLF05L.AutoSize = True
        Me.OLF05L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF05L.Location = New System.Drawing.Point(195, 494)
        Me.OLF05L.Name = "OLF05L"
        Me.OLF05L.Size = New System.Drawing.Size(30, 9)
        Me.OLF05L.TabIndex = 375
        Me.OLF05L.Text = "OLF 05"
        '
        'OLF04L
        '
        Me.OLF04L.AutoSize = True
        Me.OLF04L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF04L.Location = New System.Drawing.Point(195, 449)
        Me.OLF04L.Name = "OLF04L"
        Me.OLF04L.Size = New System.Drawing.Size(30, 9)
        Me.OLF04L.TabIndex = 374
        Me.OLF04L.Text = "OLF 04"
        '
        'OLF03L
        '
        Me.OLF03L.AutoSize = True
        Me.OLF03L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF03L.Location = New System.Drawing.Point(195, 405)
        Me.OLF03L.Name = "OLF03L"
        Me.OLF03L.Size = New System.Drawing.Size(30, 9)
        Me.OLF03L.TabIndex = 373
        Me.OLF03L.Text = "OLF 03"
        '
        'OLF02L
        '
        Me.OLF02L.AutoSize = True
        Me.OLF02L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF02L.Location = New System.Drawing.Point(195, 360)
        Me.OLF02L.Name = "OLF02L"
        Me.OLF02L.Size = New System.Drawing.Size(30, 9)
        Me.OLF02L.TabIndex = 372
        Me.OLF02L.Text = "OLF 02"
        '
        'OLF01L
        '
        Me.OLF01L.AutoSize = True
        Me.OLF01L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF01L.Location = New System.Drawing.Point(195, 317)
        Me.OLF01L.Name = "OLF01L"
        Me.OLF01L.Size = New System.Drawing.Size(30, 9)
        Me.OLF01L.TabIndex = 371
        Me.OLF01L.Text = "OLF 01"
        '
        'OLF05B
        '
        Me.OLF05B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF05B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF05B.Location = New System.Drawing.Point(26, 463)
        Me.OLF05B.Name = "OLF05B"
        Me.OLF05B.Size = New System.Drawing.Size(202, 38)
        Me.OLF05B.TabIndex = 370
        Me.OLF05B.Text = "Arbetsorder"
        Me.OLF05B.UseVisualStyleBackColor = True
        '
        'OLF07B
        '
        Me.OLF07B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF07B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF07B.Location = New System.Drawing.Point(26, 556)
        Me.OLF07B.Name = "OLF07B"
        Me.OLF07B.Size = New System.Drawing.Size(202, 38)
        Me.OLF07B.TabIndex = 369
        Me.OLF07B.Text = "Beställningar"
        Me.OLF07B.UseVisualStyleBackColor = True
        '
        'OLF09B
        '
        Me.OLF09B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF09B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF09B.Location = New System.Drawing.Point(25, 645)
        Me.OLF09B.Name = "OLF09B"
        Me.OLF09B.Size = New System.Drawing.Size(202, 38)
        Me.OLF09B.TabIndex = 368
        Me.OLF09B.Text = "Statistik"
        Me.OLF09B.UseVisualStyleBackColor = True
        '
        'OLF06B
        '
        Me.OLF06B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF06B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF06B.Location = New System.Drawing.Point(26, 508)
        Me.OLF06B.Name = "OLF06B"
        Me.OLF06B.Size = New System.Drawing.Size(202, 38)
        Me.OLF06B.TabIndex = 367
        Me.OLF06B.Text = "Inleveranser "
        Me.OLF06B.UseVisualStyleBackColor = True
        '
        'OLF04B
        '
        Me.OLF04B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF04B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF04B.Location = New System.Drawing.Point(26, 418)
        Me.OLF04B.Name = "OLF04B"
        Me.OLF04B.Size = New System.Drawing.Size(202, 38)
        Me.OLF04B.TabIndex = 366
        Me.OLF04B.Text = "Order/Fakturering"
        Me.OLF04B.UseVisualStyleBackColor = True
        '
        'OLF03B
        '
        Me.OLF03B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF03B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF03B.Location = New System.Drawing.Point(26, 374)
        Me.OLF03B.Name = "OLF03B"
        Me.OLF03B.Size = New System.Drawing.Size(202, 38)
        Me.OLF03B.TabIndex = 365
        Me.OLF03B.Text = "Kundreskontra"
        Me.OLF03B.UseVisualStyleBackColor = True
        '
        'OLF01B
        '
        Me.OLF01B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF01B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF01B.Location = New System.Drawing.Point(26, 286)
        Me.OLF01B.Name = "OLF01B"
        Me.OLF01B.Size = New System.Drawing.Size(202, 38)
        Me.OLF01B.TabIndex = 364
        Me.OLF01B.Text = "KundRegister"
        Me.OLF01B.UseVisualStyleBackColor = True
        '
        'OLF02B
        '
        Me.OLF02B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF02B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF02B.Location = New System.Drawing.Point(26, 330)
        Me.OLF02B.Name = "OLF02B"
        Me.OLF02B.Size = New System.Drawing.Size(202, 38)
        Me.OLF02B.TabIndex = 363
        Me.OLF02B.Text = "Produktregister"
        Me.OLF02B.UseVisualStyleBackColor = True
        '
        'OLF08B
        '
        Me.OLF08B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLF08B.ForeColor = System.Drawing.Color.Maroon
        Me.OLF08B.Location = New System.Drawing.Point(25, 601)
        Me.OLF08B.Name = "OLF08B"
        Me.OLF08B.Size = New System.Drawing.Size(202, 38)
        Me.OLF08B.TabIndex = 362
        Me.OLF08B.Text = "Rapporter"
        Me.OLF08B.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(62, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 25)
        Me.Label3.TabIndex = 380
        Me.Label3.Text = "DradariaOLF"
        '
        'RED05L
        '
        Me.RED05L.AutoSize = True
        Me.RED05L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED05L.Location = New System.Drawing.Point(518, 521)
        Me.RED05L.Name = "RED05L"
        Me.RED05L.Size = New System.Drawing.Size(29, 9)
        Me.RED05L.TabIndex = 482
        Me.RED05L.Text = "Red 05"
        '
        'RED04L
        '
        Me.RED04L.AutoSize = True
        Me.RED04L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED04L.Location = New System.Drawing.Point(518, 464)
        Me.RED04L.Name = "RED04L"
        Me.RED04L.Size = New System.Drawing.Size(29, 9)
        Me.RED04L.TabIndex = 481
        Me.RED04L.Text = "Red 04"
        '
        'RED03L
        '
        Me.RED03L.AutoSize = True
        Me.RED03L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED03L.Location = New System.Drawing.Point(518, 411)
        Me.RED03L.Name = "RED03L"
        Me.RED03L.Size = New System.Drawing.Size(29, 9)
        Me.RED03L.TabIndex = 480
        Me.RED03L.Text = "Red 03"
        '
        'RED02L
        '
        Me.RED02L.AutoSize = True
        Me.RED02L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED02L.Location = New System.Drawing.Point(518, 360)
        Me.RED02L.Name = "RED02L"
        Me.RED02L.Size = New System.Drawing.Size(29, 9)
        Me.RED02L.TabIndex = 479
        Me.RED02L.Text = "Red 02"
        '
        'RED01L
        '
        Me.RED01L.AutoSize = True
        Me.RED01L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED01L.Location = New System.Drawing.Point(518, 314)
        Me.RED01L.Name = "RED01L"
        Me.RED01L.Size = New System.Drawing.Size(29, 9)
        Me.RED01L.TabIndex = 478
        Me.RED01L.Text = "Red 01"
        '
        'RED03B
        '
        Me.RED03B.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED03B.ForeColor = System.Drawing.Color.Maroon
        Me.RED03B.Location = New System.Drawing.Point(326, 382)
        Me.RED03B.Margin = New System.Windows.Forms.Padding(4)
        Me.RED03B.Name = "RED03B"
        Me.RED03B.Size = New System.Drawing.Size(232, 39)
        Me.RED03B.TabIndex = 477
        Me.RED03B.Text = "Leverantörsregister"
        Me.RED03B.UseVisualStyleBackColor = True
        '
        'RED02B
        '
        Me.RED02B.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED02B.ForeColor = System.Drawing.Color.Maroon
        Me.RED02B.Location = New System.Drawing.Point(326, 334)
        Me.RED02B.Margin = New System.Windows.Forms.Padding(4)
        Me.RED02B.Name = "RED02B"
        Me.RED02B.Size = New System.Drawing.Size(232, 35)
        Me.RED02B.TabIndex = 476
        Me.RED02B.Text = "Leverantörsreskontra"
        Me.RED02B.UseVisualStyleBackColor = True
        '
        'RED01B
        '
        Me.RED01B.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED01B.ForeColor = System.Drawing.Color.Maroon
        Me.RED01B.Location = New System.Drawing.Point(326, 287)
        Me.RED01B.Margin = New System.Windows.Forms.Padding(4)
        Me.RED01B.Name = "RED01B"
        Me.RED01B.Size = New System.Drawing.Size(232, 36)
        Me.RED01B.TabIndex = 475
        Me.RED01B.Text = "Dagbokföring/LevresRegistrering"
        Me.RED01B.UseVisualStyleBackColor = True
        '
        'RED04B
        '
        Me.RED04B.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED04B.ForeColor = System.Drawing.Color.Maroon
        Me.RED04B.Location = New System.Drawing.Point(326, 438)
        Me.RED04B.Margin = New System.Windows.Forms.Padding(4)
        Me.RED04B.Name = "RED04B"
        Me.RED04B.Size = New System.Drawing.Size(232, 35)
        Me.RED04B.TabIndex = 474
        Me.RED04B.Text = "Kontoplan"
        Me.RED04B.UseVisualStyleBackColor = True
        '
        'RED05B
        '
        Me.RED05B.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RED05B.ForeColor = System.Drawing.Color.Maroon
        Me.RED05B.Location = New System.Drawing.Point(326, 489)
        Me.RED05B.Margin = New System.Windows.Forms.Padding(4)
        Me.RED05B.Name = "RED05B"
        Me.RED05B.Size = New System.Drawing.Size(232, 34)
        Me.RED05B.TabIndex = 473
        Me.RED05B.Text = "Rapporter"
        Me.RED05B.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(370, 195)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(137, 25)
        Me.Label16.TabIndex = 483
        Me.Label16.Text = "DradariaRED"
        '
        'OLFStartB
        '
        Me.OLFStartB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLFStartB.ForeColor = System.Drawing.Color.Maroon
        Me.OLFStartB.Location = New System.Drawing.Point(26, 240)
        Me.OLFStartB.Name = "OLFStartB"
        Me.OLFStartB.Size = New System.Drawing.Size(202, 38)
        Me.OLFStartB.TabIndex = 484
        Me.OLFStartB.Text = "Start meny"
        Me.OLFStartB.UseVisualStyleBackColor = True
        '
        'REDStartB
        '
        Me.REDStartB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REDStartB.ForeColor = System.Drawing.Color.Maroon
        Me.REDStartB.Location = New System.Drawing.Point(326, 242)
        Me.REDStartB.Name = "REDStartB"
        Me.REDStartB.Size = New System.Drawing.Size(232, 38)
        Me.REDStartB.TabIndex = 485
        Me.REDStartB.Text = "Start meny"
        Me.REDStartB.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(369, 602)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(134, 25)
        Me.Label17.TabIndex = 486
        Me.Label17.Text = "DradariaCAL"
        '
        'CALStartB
        '
        Me.CALStartB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALStartB.ForeColor = System.Drawing.Color.Maroon
        Me.CALStartB.Location = New System.Drawing.Point(326, 645)
        Me.CALStartB.Name = "CALStartB"
        Me.CALStartB.Size = New System.Drawing.Size(232, 38)
        Me.CALStartB.TabIndex = 487
        Me.CALStartB.Text = "Start"
        Me.CALStartB.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(703, 197)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(137, 25)
        Me.Label18.TabIndex = 488
        Me.Label18.Text = "DradariaREC"
        '
        'RECStartB
        '
        Me.RECStartB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECStartB.ForeColor = System.Drawing.Color.Maroon
        Me.RECStartB.Location = New System.Drawing.Point(659, 240)
        Me.RECStartB.Name = "RECStartB"
        Me.RECStartB.Size = New System.Drawing.Size(232, 38)
        Me.RECStartB.TabIndex = 491
        Me.RECStartB.Text = "Start meny"
        Me.RECStartB.UseVisualStyleBackColor = True
        '
        'REC01L
        '
        Me.REC01L.AutoSize = True
        Me.REC01L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REC01L.Location = New System.Drawing.Point(847, 321)
        Me.REC01L.Name = "REC01L"
        Me.REC01L.Size = New System.Drawing.Size(32, 9)
        Me.REC01L.TabIndex = 495
        Me.REC01L.Text = "REC 01"
        '
        'REC02L
        '
        Me.REC02L.AutoSize = True
        Me.REC02L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REC02L.Location = New System.Drawing.Point(847, 381)
        Me.REC02L.Name = "REC02L"
        Me.REC02L.Size = New System.Drawing.Size(32, 9)
        Me.REC02L.TabIndex = 494
        Me.REC02L.Text = "REC 02"
        '
        'REC02B
        '
        Me.REC02B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REC02B.ForeColor = System.Drawing.Color.Maroon
        Me.REC02B.Location = New System.Drawing.Point(656, 352)
        Me.REC02B.Name = "REC02B"
        Me.REC02B.Size = New System.Drawing.Size(235, 38)
        Me.REC02B.TabIndex = 493
        Me.REC02B.Text = "OmtappningOrder"
        Me.REC02B.UseVisualStyleBackColor = True
        '
        'REC01B
        '
        Me.REC01B.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REC01B.ForeColor = System.Drawing.Color.Maroon
        Me.REC01B.Location = New System.Drawing.Point(656, 292)
        Me.REC01B.Name = "REC01B"
        Me.REC01B.Size = New System.Drawing.Size(235, 38)
        Me.REC01B.TabIndex = 492
        Me.REC01B.Text = "Recepthantering"
        Me.REC01B.UseVisualStyleBackColor = True
        '
        'LAB05L
        '
        Me.LAB05L.AutoSize = True
        Me.LAB05L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB05L.Location = New System.Drawing.Point(850, 674)
        Me.LAB05L.Name = "LAB05L"
        Me.LAB05L.Size = New System.Drawing.Size(29, 9)
        Me.LAB05L.TabIndex = 509
        Me.LAB05L.Text = "LAB 05"
        '
        'LAB04L
        '
        Me.LAB04L.AutoSize = True
        Me.LAB04L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB04L.Location = New System.Drawing.Point(850, 632)
        Me.LAB04L.Name = "LAB04L"
        Me.LAB04L.Size = New System.Drawing.Size(29, 9)
        Me.LAB04L.TabIndex = 508
        Me.LAB04L.Text = "LAB 04"
        '
        'LAB03L
        '
        Me.LAB03L.AutoSize = True
        Me.LAB03L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB03L.Location = New System.Drawing.Point(850, 593)
        Me.LAB03L.Name = "LAB03L"
        Me.LAB03L.Size = New System.Drawing.Size(29, 9)
        Me.LAB03L.TabIndex = 507
        Me.LAB03L.Text = "LAB 03"
        '
        'LAB02L
        '
        Me.LAB02L.AutoSize = True
        Me.LAB02L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB02L.Location = New System.Drawing.Point(850, 556)
        Me.LAB02L.Name = "LAB02L"
        Me.LAB02L.Size = New System.Drawing.Size(29, 9)
        Me.LAB02L.TabIndex = 506
        Me.LAB02L.Text = "LAB 02"
        '
        'LAB01L
        '
        Me.LAB01L.AutoSize = True
        Me.LAB01L.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB01L.Location = New System.Drawing.Point(850, 520)
        Me.LAB01L.Name = "LAB01L"
        Me.LAB01L.Size = New System.Drawing.Size(29, 9)
        Me.LAB01L.TabIndex = 505
        Me.LAB01L.Text = "LAB 01"
        '
        'LAB05B
        '
        Me.LAB05B.BackColor = System.Drawing.Color.White
        Me.LAB05B.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB05B.ForeColor = System.Drawing.Color.Maroon
        Me.LAB05B.Location = New System.Drawing.Point(659, 658)
        Me.LAB05B.Name = "LAB05B"
        Me.LAB05B.Size = New System.Drawing.Size(232, 25)
        Me.LAB05B.TabIndex = 504
        Me.LAB05B.Text = "Besökregister"
        Me.LAB05B.UseVisualStyleBackColor = False
        '
        'LAB04B
        '
        Me.LAB04B.BackColor = System.Drawing.Color.White
        Me.LAB04B.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB04B.ForeColor = System.Drawing.Color.Maroon
        Me.LAB04B.Location = New System.Drawing.Point(659, 616)
        Me.LAB04B.Name = "LAB04B"
        Me.LAB04B.Size = New System.Drawing.Size(232, 25)
        Me.LAB04B.TabIndex = 503
        Me.LAB04B.Text = "Anteckningar"
        Me.LAB04B.UseVisualStyleBackColor = False
        '
        'LAB03B
        '
        Me.LAB03B.BackColor = System.Drawing.Color.White
        Me.LAB03B.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB03B.ForeColor = System.Drawing.Color.Maroon
        Me.LAB03B.Location = New System.Drawing.Point(659, 577)
        Me.LAB03B.Name = "LAB03B"
        Me.LAB03B.Size = New System.Drawing.Size(232, 25)
        Me.LAB03B.TabIndex = 502
        Me.LAB03B.Text = "Batch reporter"
        Me.LAB03B.UseVisualStyleBackColor = False
        '
        'LAB02B
        '
        Me.LAB02B.BackColor = System.Drawing.Color.White
        Me.LAB02B.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB02B.ForeColor = System.Drawing.Color.Maroon
        Me.LAB02B.Location = New System.Drawing.Point(659, 539)
        Me.LAB02B.Name = "LAB02B"
        Me.LAB02B.Size = New System.Drawing.Size(232, 25)
        Me.LAB02B.TabIndex = 501
        Me.LAB02B.Text = "POL beställningar"
        Me.LAB02B.UseVisualStyleBackColor = False
        '
        'LAB01B
        '
        Me.LAB01B.BackColor = System.Drawing.Color.White
        Me.LAB01B.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAB01B.ForeColor = System.Drawing.Color.Maroon
        Me.LAB01B.Location = New System.Drawing.Point(659, 504)
        Me.LAB01B.Name = "LAB01B"
        Me.LAB01B.Size = New System.Drawing.Size(232, 25)
        Me.LAB01B.TabIndex = 500
        Me.LAB01B.Text = "Provhantering"
        Me.LAB01B.UseMnemonic = False
        Me.LAB01B.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(703, 411)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(133, 25)
        Me.Label26.TabIndex = 510
        Me.Label26.Text = "DradariaLAB"
        '
        'LABStartB
        '
        Me.LABStartB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LABStartB.ForeColor = System.Drawing.Color.Maroon
        Me.LABStartB.Location = New System.Drawing.Point(659, 463)
        Me.LABStartB.Name = "LABStartB"
        Me.LABStartB.Size = New System.Drawing.Size(232, 32)
        Me.LABStartB.TabIndex = 511
        Me.LABStartB.Text = "Start meny"
        Me.LABStartB.UseVisualStyleBackColor = True
        '
        'UserNamnL
        '
        Me.UserNamnL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UserNamnL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserNamnL.Location = New System.Drawing.Point(32, 85)
        Me.UserNamnL.Name = "UserNamnL"
        Me.UserNamnL.Size = New System.Drawing.Size(365, 25)
        Me.UserNamnL.TabIndex = 512
        Me.UserNamnL.Text = " "
        '
        'UserIDdL
        '
        Me.UserIDdL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UserIDdL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserIDdL.Location = New System.Drawing.Point(32, 120)
        Me.UserIDdL.Name = "UserIDdL"
        Me.UserIDdL.Size = New System.Drawing.Size(475, 25)
        Me.UserIDdL.TabIndex = 513
        Me.UserIDdL.Text = " "
        '
        'UserpasswordL
        '
        Me.UserpasswordL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.UserpasswordL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserpasswordL.Location = New System.Drawing.Point(29, 160)
        Me.UserpasswordL.Name = "UserpasswordL"
        Me.UserpasswordL.Size = New System.Drawing.Size(194, 25)
        Me.UserpasswordL.TabIndex = 514
        Me.UserpasswordL.Text = " "
        '
        'OLFStartL
        '
        Me.OLFStartL.AutoSize = True
        Me.OLFStartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLFStartL.Location = New System.Drawing.Point(185, 269)
        Me.OLFStartL.Name = "OLFStartL"
        Me.OLFStartL.Size = New System.Drawing.Size(38, 9)
        Me.OLFStartL.TabIndex = 515
        Me.OLFStartL.Text = "OLF Start"
        '
        'REDStartL
        '
        Me.REDStartL.AutoSize = True
        Me.REDStartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.REDStartL.Location = New System.Drawing.Point(509, 271)
        Me.REDStartL.Name = "REDStartL"
        Me.REDStartL.Size = New System.Drawing.Size(40, 9)
        Me.REDStartL.TabIndex = 516
        Me.REDStartL.Text = "RED Start"
        '
        'RECStartL
        '
        Me.RECStartL.AutoSize = True
        Me.RECStartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECStartL.Location = New System.Drawing.Point(847, 269)
        Me.RECStartL.Name = "RECStartL"
        Me.RECStartL.Size = New System.Drawing.Size(37, 9)
        Me.RECStartL.TabIndex = 517
        Me.RECStartL.Text = "Rec Start"
        '
        'LABStartL
        '
        Me.LABStartL.AutoSize = True
        Me.LABStartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LABStartL.Location = New System.Drawing.Point(846, 485)
        Me.LABStartL.Name = "LABStartL"
        Me.LABStartL.Size = New System.Drawing.Size(37, 9)
        Me.LABStartL.TabIndex = 518
        Me.LABStartL.Text = "LAB Start"
        '
        'CALStartL
        '
        Me.CALStartL.AutoSize = True
        Me.CALStartL.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CALStartL.Location = New System.Drawing.Point(512, 670)
        Me.CALStartL.Name = "CALStartL"
        Me.CALStartL.Size = New System.Drawing.Size(38, 9)
        Me.CALStartL.TabIndex = 519
        Me.CALStartL.Text = "CAL Start"
        '
        'OLFStartCB
        '
        Me.OLFStartCB.AutoSize = True
        Me.OLFStartCB.Location = New System.Drawing.Point(229, 261)
        Me.OLFStartCB.Name = "OLFStartCB"
        Me.OLFStartCB.Size = New System.Drawing.Size(15, 14)
        Me.OLFStartCB.TabIndex = 520
        Me.OLFStartCB.UseVisualStyleBackColor = True
        '
        'OLF01CB
        '
        Me.OLF01CB.AutoSize = True
        Me.OLF01CB.Location = New System.Drawing.Point(229, 307)
        Me.OLF01CB.Name = "OLF01CB"
        Me.OLF01CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF01CB.TabIndex = 521
        Me.OLF01CB.UseVisualStyleBackColor = True
        '
        'OLF02CB
        '
        Me.OLF02CB.AutoSize = True
        Me.OLF02CB.Location = New System.Drawing.Point(229, 354)
        Me.OLF02CB.Name = "OLF02CB"
        Me.OLF02CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF02CB.TabIndex = 522
        Me.OLF02CB.UseVisualStyleBackColor = True
        '
        'OLF03CB
        '
        Me.OLF03CB.AutoSize = True
        Me.OLF03CB.Location = New System.Drawing.Point(229, 398)
        Me.OLF03CB.Name = "OLF03CB"
        Me.OLF03CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF03CB.TabIndex = 523
        Me.OLF03CB.UseVisualStyleBackColor = True
        '
        'OLF04CB
        '
        Me.OLF04CB.AutoSize = True
        Me.OLF04CB.Location = New System.Drawing.Point(229, 440)
        Me.OLF04CB.Name = "OLF04CB"
        Me.OLF04CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF04CB.TabIndex = 524
        Me.OLF04CB.UseVisualStyleBackColor = True
        '
        'OLF05CB
        '
        Me.OLF05CB.AutoSize = True
        Me.OLF05CB.Location = New System.Drawing.Point(229, 489)
        Me.OLF05CB.Name = "OLF05CB"
        Me.OLF05CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF05CB.TabIndex = 525
        Me.OLF05CB.UseVisualStyleBackColor = True
        '
        'OLF06CB
        '
        Me.OLF06CB.AutoSize = True
        Me.OLF06CB.Location = New System.Drawing.Point(229, 534)
        Me.OLF06CB.Name = "OLF06CB"
        Me.OLF06CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF06CB.TabIndex = 526
        Me.OLF06CB.UseVisualStyleBackColor = True
        '
        'OLF07CB
        '
        Me.OLF07CB.AutoSize = True
        Me.OLF07CB.Location = New System.Drawing.Point(229, 580)
        Me.OLF07CB.Name = "OLF07CB"
        Me.OLF07CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF07CB.TabIndex = 527
        Me.OLF07CB.UseVisualStyleBackColor = True
        '
        'OLF08CB
        '
        Me.OLF08CB.AutoSize = True
        Me.OLF08CB.Location = New System.Drawing.Point(229, 625)
        Me.OLF08CB.Name = "OLF08CB"
        Me.OLF08CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF08CB.TabIndex = 528
        Me.OLF08CB.UseVisualStyleBackColor = True
        '
        'OLF09CB
        '
        Me.OLF09CB.AutoSize = True
        Me.OLF09CB.Location = New System.Drawing.Point(229, 669)
        Me.OLF09CB.Name = "OLF09CB"
        Me.OLF09CB.Size = New System.Drawing.Size(15, 14)
        Me.OLF09CB.TabIndex = 529
        Me.OLF09CB.UseVisualStyleBackColor = True
        '
        'REDStartCB
        '
        Me.REDStartCB.AutoSize = True
        Me.REDStartCB.Location = New System.Drawing.Point(561, 264)
        Me.REDStartCB.Name = "REDStartCB"
        Me.REDStartCB.Size = New System.Drawing.Size(15, 14)
        Me.REDStartCB.TabIndex = 530
        Me.REDStartCB.UseVisualStyleBackColor = True
        '
        'RED01CB
        '
        Me.RED01CB.AutoSize = True
        Me.RED01CB.Location = New System.Drawing.Point(561, 307)
        Me.RED01CB.Name = "RED01CB"
        Me.RED01CB.Size = New System.Drawing.Size(15, 14)
        Me.RED01CB.TabIndex = 531
        Me.RED01CB.UseVisualStyleBackColor = True
        '
        'RED02CB
        '
        Me.RED02CB.AutoSize = True
        Me.RED02CB.Location = New System.Drawing.Point(561, 356)
        Me.RED02CB.Name = "RED02CB"
        Me.RED02CB.Size = New System.Drawing.Size(15, 14)
        Me.RED02CB.TabIndex = 532
        Me.RED02CB.UseVisualStyleBackColor = True
        '
        'RED03CB
        '
        Me.RED03CB.AutoSize = True
        Me.RED03CB.Location = New System.Drawing.Point(561, 407)
        Me.RED03CB.Name = "RED03CB"
        Me.RED03CB.Size = New System.Drawing.Size(15, 14)
        Me.RED03CB.TabIndex = 533
        Me.RED03CB.UseVisualStyleBackColor = True
        '
        'RED04CB
        '
        Me.RED04CB.AutoSize = True
        Me.RED04CB.Location = New System.Drawing.Point(557, 461)
        Me.RED04CB.Name = "RED04CB"
        Me.RED04CB.Size = New System.Drawing.Size(15, 14)
        Me.RED04CB.TabIndex = 534
        Me.RED04CB.UseVisualStyleBackColor = True
        '
        'RED05CB
        '
        Me.RED05CB.AutoSize = True
        Me.RED05CB.Location = New System.Drawing.Point(557, 509)
        Me.RED05CB.Name = "RED05CB"
        Me.RED05CB.Size = New System.Drawing.Size(15, 14)
        Me.RED05CB.TabIndex = 535
        Me.RED05CB.UseVisualStyleBackColor = True
        '
        'CALStartCB
        '
        Me.CALStartCB.AutoSize = True
        Me.CALStartCB.Location = New System.Drawing.Point(561, 669)
        Me.CALStartCB.Name = "CALStartCB"
        Me.CALStartCB.Size = New System.Drawing.Size(15, 14)
        Me.CALStartCB.TabIndex = 536
        Me.CALStartCB.UseVisualStyleBackColor = True
        '
        'SparaB
        '
        Me.SparaB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SparaB.ForeColor = System.Drawing.Color.Maroon
        Me.SparaB.Location = New System.Drawing.Point(818, 712)
        Me.SparaB.Name = "SparaB"
        Me.SparaB.Size = New System.Drawing.Size(95, 25)
        Me.SparaB.TabIndex = 537
        Me.SparaB.Text = "Spara"
        Me.SparaB.UseVisualStyleBackColor = True
        '
        'NyB
        '
        Me.NyB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NyB.ForeColor = System.Drawing.Color.Maroon
        Me.NyB.Location = New System.Drawing.Point(660, 712)
        Me.NyB.Name = "NyB"
        Me.NyB.Size = New System.Drawing.Size(95, 25)
        Me.NyB.TabIndex = 538
        Me.NyB.Text = "Ny/Förändra"
        Me.NyB.UseVisualStyleBackColor = True
        '
        'RECStartCB
        '
        Me.RECStartCB.AutoSize = True
        Me.RECStartCB.Location = New System.Drawing.Point(897, 265)
        Me.RECStartCB.Name = "RECStartCB"
        Me.RECStartCB.Size = New System.Drawing.Size(15, 14)
        Me.RECStartCB.TabIndex = 539
        Me.RECStartCB.UseVisualStyleBackColor = True
        '
        'REC01CB
        '
        Me.REC01CB.AutoSize = True
        Me.REC01CB.Location = New System.Drawing.Point(897, 317)
        Me.REC01CB.Name = "REC01CB"
        Me.REC01CB.Size = New System.Drawing.Size(15, 14)
        Me.REC01CB.TabIndex = 540
        Me.REC01CB.UseVisualStyleBackColor = True
        '
        'REC02CB
        '
        Me.REC02CB.AutoSize = True
        Me.REC02CB.Location = New System.Drawing.Point(897, 376)
        Me.REC02CB.Name = "REC02CB"
        Me.REC02CB.Size = New System.Drawing.Size(15, 14)
        Me.REC02CB.TabIndex = 541
        Me.REC02CB.UseVisualStyleBackColor = True
        '
        'LABStartCB
        '
        Me.LABStartCB.AutoSize = True
        Me.LABStartCB.Location = New System.Drawing.Point(897, 481)
        Me.LABStartCB.Name = "LABStartCB"
        Me.LABStartCB.Size = New System.Drawing.Size(15, 14)
        Me.LABStartCB.TabIndex = 542
        Me.LABStartCB.UseVisualStyleBackColor = True
        '
        'LAB01CB
        '
        Me.LAB01CB.AutoSize = True
        Me.LAB01CB.Location = New System.Drawing.Point(897, 515)
        Me.LAB01CB.Name = "LAB01CB"
        Me.LAB01CB.Size = New System.Drawing.Size(15, 14)
        Me.LAB01CB.TabIndex = 543
        Me.LAB01CB.UseVisualStyleBackColor = True
        '
        'LAB02CB
        '
        Me.LAB02CB.AutoSize = True
        Me.LAB02CB.Location = New System.Drawing.Point(897, 556)
        Me.LAB02CB.Name = "LAB02CB"
        Me.LAB02CB.Size = New System.Drawing.Size(15, 14)
        Me.LAB02CB.TabIndex = 544
        Me.LAB02CB.UseVisualStyleBackColor = True
        '
        'LAB03CB
        '
        Me.LAB03CB.AutoSize = True
        Me.LAB03CB.Location = New System.Drawing.Point(897, 589)
        Me.LAB03CB.Name = "LAB03CB"
        Me.LAB03CB.Size = New System.Drawing.Size(15, 14)
        Me.LAB03CB.TabIndex = 545
        Me.LAB03CB.UseVisualStyleBackColor = True
        '
        'LAB04CB
        '
        Me.LAB04CB.AutoSize = True
        Me.LAB04CB.Location = New System.Drawing.Point(897, 628)
        Me.LAB04CB.Name = "LAB04CB"
        Me.LAB04CB.Size = New System.Drawing.Size(15, 14)
        Me.LAB04CB.TabIndex = 546
        Me.LAB04CB.UseVisualStyleBackColor = True
        '
        'LAB05CB
        '
        Me.LAB05CB.AutoSize = True
        Me.LAB05CB.Location = New System.Drawing.Point(897, 672)
        Me.LAB05CB.Name = "LAB05CB"
        Me.LAB05CB.Size = New System.Drawing.Size(15, 14)
        Me.LAB05CB.TabIndex = 547
        Me.LAB05CB.UseVisualStyleBackColor = True
        '
        'ForetagsnamnL
        '
        Me.ForetagsnamnL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ForetagsnamnL.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForetagsnamnL.Location = New System.Drawing.Point(29, 35)
        Me.ForetagsnamnL.Name = "ForetagsnamnL"
        Me.ForetagsnamnL.Size = New System.Drawing.Size(549, 40)
        Me.ForetagsnamnL.TabIndex = 548
        Me.ForetagsnamnL.Text = " "
        '
        'TillStartMenyB
        '
        Me.TillStartMenyB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillStartMenyB.ForeColor = System.Drawing.Color.Maroon
        Me.TillStartMenyB.Location = New System.Drawing.Point(250, 764)
        Me.TillStartMenyB.Name = "TillStartMenyB"
        Me.TillStartMenyB.Size = New System.Drawing.Size(95, 25)
        Me.TillStartMenyB.TabIndex = 549
        Me.TillStartMenyB.Text = "Till Startmeny"
        Me.TillStartMenyB.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Location = New System.Drawing.Point(587, 120)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(270, 49)
        Me.Label11.TabIndex = 550
        Me.Label11.Text = "OBS: Tillgång till Startmeny i OLF systemet inkluderar det känsliga Grundinfo och " &
    "Behörighetsystemet"
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(323, 539)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 31)
        Me.Label1.TabIndex = 551
        Me.Label1.Text = "OBS: Tillgång till Startmeny i RED systemet inkluderar det känsliga Grundinfo "
        '
        'UserIDCB
        '
        Me.UserIDCB.FormattingEnabled = True
        Me.UserIDCB.Location = New System.Drawing.Point(584, 45)
        Me.UserIDCB.Name = "UserIDCB"
        Me.UserIDCB.Size = New System.Drawing.Size(350, 21)
        Me.UserIDCB.TabIndex = 552
        '
        'Label2
        '
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(587, 69)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(298, 41)
        Me.Label2.TabIndex = 553
        Me.Label2.Text = "OBS: Personligameny användare måste ligga i behörighetsregister"
        '
        'BehorighetB
        '
        Me.BehorighetB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BehorighetB.ForeColor = System.Drawing.Color.Maroon
        Me.BehorighetB.Location = New System.Drawing.Point(375, 764)
        Me.BehorighetB.Name = "BehorighetB"
        Me.BehorighetB.Size = New System.Drawing.Size(166, 25)
        Me.BehorighetB.TabIndex = 554
        Me.BehorighetB.Text = "Till Behörighets register"
        Me.BehorighetB.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Location = New System.Drawing.Point(288, 160)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(253, 35)
        Me.Label4.TabIndex = 555
        Me.Label4.Text = "OBS: Denna påloggad användaren har MaxBehörighet"
        '
        'OLFVerL
        '
        Me.OLFVerL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.OLFVerL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.OLFVerL.Location = New System.Drawing.Point(67, 219)
        Me.OLFVerL.Name = "OLFVerL"
        Me.OLFVerL.Size = New System.Drawing.Size(112, 16)
        Me.OLFVerL.TabIndex = 556
        Me.OLFVerL.Text = " "
        Me.OLFVerL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'REDVerL
        '
        Me.REDVerL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.REDVerL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.REDVerL.Location = New System.Drawing.Point(375, 219)
        Me.REDVerL.Name = "REDVerL"
        Me.REDVerL.Size = New System.Drawing.Size(128, 16)
        Me.REDVerL.TabIndex = 557
        Me.REDVerL.Text = " "
        Me.REDVerL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RECVerL
        '
        Me.RECVerL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.RECVerL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.RECVerL.Location = New System.Drawing.Point(708, 219)
        Me.RECVerL.Name = "RECVerL"
        Me.RECVerL.Size = New System.Drawing.Size(128, 16)
        Me.RECVerL.TabIndex = 558
        Me.RECVerL.Text = " "
        Me.RECVerL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LABVerL
        '
        Me.LABVerL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LABVerL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.LABVerL.Location = New System.Drawing.Point(708, 436)
        Me.LABVerL.Name = "LABVerL"
        Me.LABVerL.Size = New System.Drawing.Size(128, 16)
        Me.LABVerL.TabIndex = 559
        Me.LABVerL.Text = " "
        Me.LABVerL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CALVerL
        '
        Me.CALVerL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CALVerL.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.CALVerL.Location = New System.Drawing.Point(374, 626)
        Me.CALVerL.Name = "CALVerL"
        Me.CALVerL.Size = New System.Drawing.Size(128, 16)
        Me.CALVerL.TabIndex = 560
        Me.CALVerL.Text = " "
        Me.CALVerL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PersonligMenyF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(946, 800)
        Me.Controls.Add(Me.CALVerL)
        Me.Controls.Add(Me.LABVerL)
        Me.Controls.Add(Me.RECVerL)
        Me.Controls.Add(Me.REDVerL)
        Me.Controls.Add(Me.OLFVerL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.BehorighetB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UserIDCB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TillStartMenyB)
        Me.Controls.Add(Me.ForetagsnamnL)
        Me.Controls.Add(Me.LAB05CB)
        Me.Controls.Add(Me.LAB04CB)
        Me.Controls.Add(Me.LAB03CB)
        Me.Controls.Add(Me.LAB02CB)
        Me.Controls.Add(Me.LAB01CB)
        Me.Controls.Add(Me.LABStartCB)
        Me.Controls.Add(Me.REC02CB)
        Me.Controls.Add(Me.REC01CB)
        Me.Controls.Add(Me.RECStartCB)
        Me.Controls.Add(Me.NyB)
        Me.Controls.Add(Me.SparaB)
        Me.Controls.Add(Me.CALStartCB)
        Me.Controls.Add(Me.RED05CB)
        Me.Controls.Add(Me.RED04CB)
        Me.Controls.Add(Me.RED03CB)
        Me.Controls.Add(Me.RED02CB)
        Me.Controls.Add(Me.RED01CB)
        Me.Controls.Add(Me.REDStartCB)
        Me.Controls.Add(Me.OLF09CB)
        Me.Controls.Add(Me.OLF08CB)
        Me.Controls.Add(Me.OLF07CB)
        Me.Controls.Add(Me.OLF06CB)
        Me.Controls.Add(Me.OLF05CB)
        Me.Controls.Add(Me.OLF04CB)
        Me.Controls.Add(Me.OLF03CB)
        Me.Controls.Add(Me.OLF02CB)
        Me.Controls.Add(Me.OLF01CB)
        Me.Controls.Add(Me.OLFStartCB)
        Me.Controls.Add(Me.CALStartL)
        Me.Controls.Add(Me.LABStartL)
        Me.Controls.Add(Me.RECStartL)
        Me.Controls.Add(Me.REDStartL)
        Me.Controls.Add(Me.OLFStartL)
        Me.Controls.Add(Me.UserpasswordL)
        Me.Controls.Add(Me.UserIDdL)
        Me.Controls.Add(Me.UserNamnL)
        Me.Controls.Add(Me.LABStartB)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.LAB05L)
        Me.Controls.Add(Me.LAB04L)
        Me.Controls.Add(Me.LAB03L)
        Me.Controls.Add(Me.LAB02L)
        Me.Controls.Add(Me.LAB01L)
        Me.Controls.Add(Me.LAB05B)
        Me.Controls.Add(Me.LAB04B)
        Me.Controls.Add(Me.LAB03B)
        Me.Controls.Add(Me.LAB02B)
        Me.Controls.Add(Me.LAB01B)
        Me.Controls.Add(Me.REC01L)
        Me.Controls.Add(Me.REC02L)
        Me.Controls.Add(Me.REC02B)
        Me.Controls.Add(Me.REC01B)
        Me.Controls.Add(Me.RECStartB)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CALStartB)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.REDStartB)
        Me.Controls.Add(Me.OLFStartB)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.RED05L)
        Me.Controls.Add(Me.RED04L)
        Me.Controls.Add(Me.RED03L)
        Me.Controls.Add(Me.RED02L)
        Me.Controls.Add(Me.RED01L)
        Me.Controls.Add(Me.RED03B)
        Me.Controls.Add(Me.RED02B)
        Me.Controls.Add(Me.RED01B)
        Me.Controls.Add(Me.RED04B)
        Me.Controls.Add(Me.RED05B)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.OLF09L)
        Me.Controls.Add(Me.OLF08L)
        Me.Controls.Add(Me.OLF07L)
        Me.Controls.Add(Me.OLF06L)
        Me.Controls.Add(Me.OLF05L)
        Me.Controls.Add(Me.OLF04L)
        Me.Controls.Add(Me.OLF03L)
        Me.Controls.Add(Me.OLF02L)
        Me.Controls.Add(Me.OLF01L)
        Me.Controls.Add(Me.OLF05B)
        Me.Controls.Add(Me.OLF07B)
        Me.Controls.Add(Me.OLF09B)
        Me.Controls.Add(Me.OLF06B)
        Me.Controls.Add(Me.OLF04B)
        Me.Controls.Add(Me.OLF03B)
        Me.Controls.Add(Me.OLF01B)
        Me.Controls.Add(Me.OLF02B)
        Me.Controls.Add(Me.OLF08B)
        Me.Controls.Add(Me.AvslutaK)
        Me.Controls.Add(Me.Huvud)
        Me.Controls.Add(Me.Ver)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PersonligMenyF"
        Me.Text = "PersonligMeny"
        Me.Ver.ResumeLayout(False)
        Me.Ver.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
