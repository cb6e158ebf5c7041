<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Mandantenauswahl
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Mandantenauswahl))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_Panel4Titel = New System.Windows.Forms.Label()
        Me.btn_Mandant1Starten = New System.Windows.Forms.Button()
        Me.lbl_MandantLetzterStart1 = New System.Windows.Forms.Label()
        Me.lbl_MandantPfad1 = New System.Windows.Forms.Label()
        Me.lbl_MandantBezeichnung1 = New System.Windows.Forms.Label()
        Me.lbl_MandantLetzterStart2 = New System.Windows.Forms.Label()
        Me.lbl_MandantPfad2 = New System.Windows.Forms.Label()
        Me.lbl_MandantBezeichnung2 = New System.Windows.Forms.Label()
        Me.btn_Mandant2Starten = New System.Windows.Forms.Button()
        Me.lbl_MandantLetzterStart3 = New System.Windows.Forms.Label()
        Me.lbl_MandantPfad3 = New System.Windows.Forms.Label()
        Me.lbl_MandantBezeichnung3 = New System.Windows.Forms.Label()
        Me.btn_Mandant3Starten = New System.Windows.Forms.Button()
        Me.lbl_MandantLetzterStart4 = New System.Windows.Forms.Label()
        Me.lbl_MandantPfad4 = New System.Windows.Forms.Label()
        Me.lbl_MandantBezeichnung4 = New System.Windows.Forms.Label()
        Me.btn_Mandant4Starten = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.nodata2 = New System.Windows.Forms.PictureBox()
        Me.nodata3 = New System.Windows.Forms.PictureBox()
        Me.nodata4 = New System.Windows.Forms.PictureBox()
        Me.MandantenLogo1 = New System.Windows.Forms.PictureBox()
        Me.MandantenLogo2 = New System.Windows.Forms.PictureBox()
        Me.MandantenLogo3 = New System.Windows.Forms.PictureBox()
        Me.MandantenLogo4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Arbeitsbereich = New System.Windows.Forms.Label()
        CType(Me.nodata2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nodata3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nodata4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantenLogo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantenLogo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantenLogo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MandantenLogo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(13, 217)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 1)
        Me.Panel1.TabIndex = 99
        '
        'lbl_Panel4Titel
        '
        Me.lbl_Panel4Titel.AutoSize = True
        Me.lbl_Panel4Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel4Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel4Titel.Location = New System.Drawing.Point(210, 176)
        Me.lbl_Panel4Titel.Name = "lbl_Panel4Titel"
        Me.lbl_Panel4Titel.Size = New System.Drawing.Size(212, 31)
        Me.lbl_Panel4Titel.TabIndex = 98
        Me.lbl_Panel4Titel.Text = "Mandant wählen"
        '
        'btn_Mandant1Starten
        '
        Me.btn_Mandant1Starten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Mandant1Starten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Mandant1Starten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Mandant1Starten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mandant1Starten.ForeColor = System.Drawing.Color.White
        Me.btn_Mandant1Starten.Location = New System.Drawing.Point(496, 251)
        Me.btn_Mandant1Starten.Name = "btn_Mandant1Starten"
        Me.btn_Mandant1Starten.Size = New System.Drawing.Size(113, 29)
        Me.btn_Mandant1Starten.TabIndex = 96
        Me.btn_Mandant1Starten.Text = "starten"
        Me.btn_Mandant1Starten.UseVisualStyleBackColor = False
        '
        'lbl_MandantLetzterStart1
        '
        Me.lbl_MandantLetzterStart1.AutoSize = True
        Me.lbl_MandantLetzterStart1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantLetzterStart1.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantLetzterStart1.Location = New System.Drawing.Point(25, 270)
        Me.lbl_MandantLetzterStart1.Name = "lbl_MandantLetzterStart1"
        Me.lbl_MandantLetzterStart1.Size = New System.Drawing.Size(10, 13)
        Me.lbl_MandantLetzterStart1.TabIndex = 106
        Me.lbl_MandantLetzterStart1.Text = "-"
        '
        'lbl_MandantPfad1
        '
        Me.lbl_MandantPfad1.AutoSize = True
        Me.lbl_MandantPfad1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantPfad1.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantPfad1.Location = New System.Drawing.Point(25, 256)
        Me.lbl_MandantPfad1.Name = "lbl_MandantPfad1"
        Me.lbl_MandantPfad1.Size = New System.Drawing.Size(60, 13)
        Me.lbl_MandantPfad1.TabIndex = 105
        Me.lbl_MandantPfad1.Text = "Datenpfad:"
        '
        'lbl_MandantBezeichnung1
        '
        Me.lbl_MandantBezeichnung1.AutoSize = True
        Me.lbl_MandantBezeichnung1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantBezeichnung1.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantBezeichnung1.Location = New System.Drawing.Point(24, 240)
        Me.lbl_MandantBezeichnung1.Name = "lbl_MandantBezeichnung1"
        Me.lbl_MandantBezeichnung1.Size = New System.Drawing.Size(71, 13)
        Me.lbl_MandantBezeichnung1.TabIndex = 104
        Me.lbl_MandantBezeichnung1.Text = "Mandant 1:"
        '
        'lbl_MandantLetzterStart2
        '
        Me.lbl_MandantLetzterStart2.AutoSize = True
        Me.lbl_MandantLetzterStart2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantLetzterStart2.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantLetzterStart2.Location = New System.Drawing.Point(25, 357)
        Me.lbl_MandantLetzterStart2.Name = "lbl_MandantLetzterStart2"
        Me.lbl_MandantLetzterStart2.Size = New System.Drawing.Size(10, 13)
        Me.lbl_MandantLetzterStart2.TabIndex = 115
        Me.lbl_MandantLetzterStart2.Text = "-"
        '
        'lbl_MandantPfad2
        '
        Me.lbl_MandantPfad2.AutoSize = True
        Me.lbl_MandantPfad2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantPfad2.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantPfad2.Location = New System.Drawing.Point(25, 343)
        Me.lbl_MandantPfad2.Name = "lbl_MandantPfad2"
        Me.lbl_MandantPfad2.Size = New System.Drawing.Size(60, 13)
        Me.lbl_MandantPfad2.TabIndex = 114
        Me.lbl_MandantPfad2.Text = "Datenpfad:"
        '
        'lbl_MandantBezeichnung2
        '
        Me.lbl_MandantBezeichnung2.AutoSize = True
        Me.lbl_MandantBezeichnung2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantBezeichnung2.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantBezeichnung2.Location = New System.Drawing.Point(24, 327)
        Me.lbl_MandantBezeichnung2.Name = "lbl_MandantBezeichnung2"
        Me.lbl_MandantBezeichnung2.Size = New System.Drawing.Size(71, 13)
        Me.lbl_MandantBezeichnung2.TabIndex = 113
        Me.lbl_MandantBezeichnung2.Text = "Mandant 1:"
        '
        'btn_Mandant2Starten
        '
        Me.btn_Mandant2Starten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Mandant2Starten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Mandant2Starten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Mandant2Starten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mandant2Starten.ForeColor = System.Drawing.Color.White
        Me.btn_Mandant2Starten.Location = New System.Drawing.Point(496, 339)
        Me.btn_Mandant2Starten.Name = "btn_Mandant2Starten"
        Me.btn_Mandant2Starten.Size = New System.Drawing.Size(113, 29)
        Me.btn_Mandant2Starten.TabIndex = 110
        Me.btn_Mandant2Starten.Text = "starten"
        Me.btn_Mandant2Starten.UseVisualStyleBackColor = False
        '
        'lbl_MandantLetzterStart3
        '
        Me.lbl_MandantLetzterStart3.AutoSize = True
        Me.lbl_MandantLetzterStart3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantLetzterStart3.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantLetzterStart3.Location = New System.Drawing.Point(25, 442)
        Me.lbl_MandantLetzterStart3.Name = "lbl_MandantLetzterStart3"
        Me.lbl_MandantLetzterStart3.Size = New System.Drawing.Size(10, 13)
        Me.lbl_MandantLetzterStart3.TabIndex = 124
        Me.lbl_MandantLetzterStart3.Text = "-"
        '
        'lbl_MandantPfad3
        '
        Me.lbl_MandantPfad3.AutoSize = True
        Me.lbl_MandantPfad3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantPfad3.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantPfad3.Location = New System.Drawing.Point(25, 428)
        Me.lbl_MandantPfad3.Name = "lbl_MandantPfad3"
        Me.lbl_MandantPfad3.Size = New System.Drawing.Size(60, 13)
        Me.lbl_MandantPfad3.TabIndex = 123
        Me.lbl_MandantPfad3.Text = "Datenpfad:"
        '
        'lbl_MandantBezeichnung3
        '
        Me.lbl_MandantBezeichnung3.AutoSize = True
        Me.lbl_MandantBezeichnung3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantBezeichnung3.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantBezeichnung3.Location = New System.Drawing.Point(24, 412)
        Me.lbl_MandantBezeichnung3.Name = "lbl_MandantBezeichnung3"
        Me.lbl_MandantBezeichnung3.Size = New System.Drawing.Size(71, 13)
        Me.lbl_MandantBezeichnung3.TabIndex = 122
        Me.lbl_MandantBezeichnung3.Text = "Mandant 1:"
        '
        'btn_Mandant3Starten
        '
        Me.btn_Mandant3Starten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Mandant3Starten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Mandant3Starten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Mandant3Starten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mandant3Starten.ForeColor = System.Drawing.Color.White
        Me.btn_Mandant3Starten.Location = New System.Drawing.Point(496, 420)
        Me.btn_Mandant3Starten.Name = "btn_Mandant3Starten"
        Me.btn_Mandant3Starten.Size = New System.Drawing.Size(113, 29)
        Me.btn_Mandant3Starten.TabIndex = 119
        Me.btn_Mandant3Starten.Text = "starten"
        Me.btn_Mandant3Starten.UseVisualStyleBackColor = False
        '
        'lbl_MandantLetzterStart4
        '
        Me.lbl_MandantLetzterStart4.AutoSize = True
        Me.lbl_MandantLetzterStart4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantLetzterStart4.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantLetzterStart4.Location = New System.Drawing.Point(25, 528)
        Me.lbl_MandantLetzterStart4.Name = "lbl_MandantLetzterStart4"
        Me.lbl_MandantLetzterStart4.Size = New System.Drawing.Size(10, 13)
        Me.lbl_MandantLetzterStart4.TabIndex = 133
        Me.lbl_MandantLetzterStart4.Text = "-"
        '
        'lbl_MandantPfad4
        '
        Me.lbl_MandantPfad4.AutoSize = True
        Me.lbl_MandantPfad4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantPfad4.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantPfad4.Location = New System.Drawing.Point(25, 514)
        Me.lbl_MandantPfad4.Name = "lbl_MandantPfad4"
        Me.lbl_MandantPfad4.Size = New System.Drawing.Size(60, 13)
        Me.lbl_MandantPfad4.TabIndex = 132
        Me.lbl_MandantPfad4.Text = "Datenpfad:"
        '
        'lbl_MandantBezeichnung4
        '
        Me.lbl_MandantBezeichnung4.AutoSize = True
        Me.lbl_MandantBezeichnung4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_MandantBezeichnung4.ForeColor = System.Drawing.Color.Black
        Me.lbl_MandantBezeichnung4.Location = New System.Drawing.Point(24, 498)
        Me.lbl_MandantBezeichnung4.Name = "lbl_MandantBezeichnung4"
        Me.lbl_MandantBezeichnung4.Size = New System.Drawing.Size(71, 13)
        Me.lbl_MandantBezeichnung4.TabIndex = 131
        Me.lbl_MandantBezeichnung4.Text = "Mandant 1:"
        '
        'btn_Mandant4Starten
        '
        Me.btn_Mandant4Starten.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_Mandant4Starten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Mandant4Starten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Mandant4Starten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mandant4Starten.ForeColor = System.Drawing.Color.White
        Me.btn_Mandant4Starten.Location = New System.Drawing.Point(496, 510)
        Me.btn_Mandant4Starten.Name = "btn_Mandant4Starten"
        Me.btn_Mandant4Starten.Size = New System.Drawing.Size(113, 29)
        Me.btn_Mandant4Starten.TabIndex = 128
        Me.btn_Mandant4Starten.Text = "starten"
        Me.btn_Mandant4Starten.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Location = New System.Drawing.Point(13, 307)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(600, 1)
        Me.Panel2.TabIndex = 100
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(13, 394)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 1)
        Me.Panel3.TabIndex = 135
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Location = New System.Drawing.Point(13, 480)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(600, 1)
        Me.Panel4.TabIndex = 136
        '
        'nodata2
        '
        Me.nodata2.Image = Global.TelreNo.My.Resources.Resources.nodata64
        Me.nodata2.Location = New System.Drawing.Point(522, 319)
        Me.nodata2.Name = "nodata2"
        Me.nodata2.Size = New System.Drawing.Size(64, 64)
        Me.nodata2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.nodata2.TabIndex = 137
        Me.nodata2.TabStop = False
        Me.nodata2.Visible = False
        '
        'nodata3
        '
        Me.nodata3.Image = Global.TelreNo.My.Resources.Resources.nodata64
        Me.nodata3.Location = New System.Drawing.Point(522, 404)
        Me.nodata3.Name = "nodata3"
        Me.nodata3.Size = New System.Drawing.Size(64, 64)
        Me.nodata3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.nodata3.TabIndex = 138
        Me.nodata3.TabStop = False
        Me.nodata3.Visible = False
        '
        'nodata4
        '
        Me.nodata4.Image = Global.TelreNo.My.Resources.Resources.nodata64
        Me.nodata4.Location = New System.Drawing.Point(522, 492)
        Me.nodata4.Name = "nodata4"
        Me.nodata4.Size = New System.Drawing.Size(64, 64)
        Me.nodata4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.nodata4.TabIndex = 139
        Me.nodata4.TabStop = False
        Me.nodata4.Visible = False
        '
        'MandantenLogo1
        '
        Me.MandantenLogo1.Image = Global.TelreNo.My.Resources.Resources.chartsgruen
        Me.MandantenLogo1.Location = New System.Drawing.Point(314, 225)
        Me.MandantenLogo1.Name = "MandantenLogo1"
        Me.MandantenLogo1.Size = New System.Drawing.Size(151, 77)
        Me.MandantenLogo1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MandantenLogo1.TabIndex = 140
        Me.MandantenLogo1.TabStop = False
        Me.MandantenLogo1.Visible = False
        '
        'MandantenLogo2
        '
        Me.MandantenLogo2.Image = Global.TelreNo.My.Resources.Resources.chartsgruen
        Me.MandantenLogo2.Location = New System.Drawing.Point(314, 312)
        Me.MandantenLogo2.Name = "MandantenLogo2"
        Me.MandantenLogo2.Size = New System.Drawing.Size(151, 77)
        Me.MandantenLogo2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MandantenLogo2.TabIndex = 141
        Me.MandantenLogo2.TabStop = False
        Me.MandantenLogo2.Visible = False
        '
        'MandantenLogo3
        '
        Me.MandantenLogo3.Image = Global.TelreNo.My.Resources.Resources.chartsgruen
        Me.MandantenLogo3.Location = New System.Drawing.Point(314, 399)
        Me.MandantenLogo3.Name = "MandantenLogo3"
        Me.MandantenLogo3.Size = New System.Drawing.Size(151, 77)
        Me.MandantenLogo3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MandantenLogo3.TabIndex = 142
        Me.MandantenLogo3.TabStop = False
        Me.MandantenLogo3.Visible = False
        '
        'MandantenLogo4
        '
        Me.MandantenLogo4.Image = Global.TelreNo.My.Resources.Resources.chartsgruen
        Me.MandantenLogo4.Location = New System.Drawing.Point(314, 485)
        Me.MandantenLogo4.Name = "MandantenLogo4"
        Me.MandantenLogo4.Size = New System.Drawing.Size(151, 77)
        Me.MandantenLogo4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MandantenLogo4.TabIndex = 143
        Me.MandantenLogo4.TabStop = False
        Me.MandantenLogo4.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.TelreNo.My.Resources.Resources.bonitlogo
        Me.PictureBox3.Location = New System.Drawing.Point(33, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(555, 124)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 149
        Me.PictureBox3.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(313, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 146
        Me.Label4.Text = "ERP"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(348, 138)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 147
        Me.Label9.Text = "2 "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(267, 138)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 145
        Me.Label6.Text = "TorleVia"
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(241, 154)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 144
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Mandantenauswahl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(628, 578)
        Me.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.MandantenLogo4)
        Me.Controls.Add(Me.MandantenLogo3)
        Me.Controls.Add(Me.MandantenLogo2)
        Me.Controls.Add(Me.MandantenLogo1)
        Me.Controls.Add(Me.btn_Mandant1Starten)
        Me.Controls.Add(Me.nodata4)
        Me.Controls.Add(Me.nodata3)
        Me.Controls.Add(Me.nodata2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lbl_MandantLetzterStart4)
        Me.Controls.Add(Me.lbl_MandantPfad4)
        Me.Controls.Add(Me.lbl_MandantBezeichnung4)
        Me.Controls.Add(Me.btn_Mandant4Starten)
        Me.Controls.Add(Me.lbl_MandantLetzterStart3)
        Me.Controls.Add(Me.lbl_MandantPfad3)
        Me.Controls.Add(Me.lbl_MandantBezeichnung3)
        Me.Controls.Add(Me.btn_Mandant3Starten)
        Me.Controls.Add(Me.lbl_MandantLetzterStart2)
        Me.Controls.Add(Me.lbl_MandantPfad2)
        Me.Controls.Add(Me.lbl_MandantBezeichnung2)
        Me.Controls.Add(Me.btn_Mandant2Starten)
        Me.Controls.Add(Me.lbl_MandantLetzterStart1)
        Me.Controls.Add(Me.lbl_MandantPfad1)
        Me.Controls.Add(Me.lbl_MandantBezeichnung1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_Panel4Titel)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Mandantenauswahl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelreNo Business-Software Mandantenauswahl"
        CType(Me.nodata2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nodata3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nodata4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantenLogo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantenLogo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantenLogo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MandantenLogo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbl_Panel4Titel As System.Windows.Forms.Label
    Friend WithEvents btn_Mandant1Starten As System.Windows.Forms.Button
    Friend WithEvents lbl_MandantLetzterStart1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantPfad1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantBezeichnung1 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantLetzterStart2 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantPfad2 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantBezeichnung2 As System.Windows.Forms.Label
    Friend WithEvents btn_Mandant2Starten As System.Windows.Forms.Button
    Friend WithEvents lbl_MandantLetzterStart3 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantPfad3 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantBezeichnung3 As System.Windows.Forms.Label
    Friend WithEvents btn_Mandant3Starten As System.Windows.Forms.Button
    Friend WithEvents lbl_MandantLetzterStart4 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantPfad4 As System.Windows.Forms.Label
    Friend WithEvents lbl_MandantBezeichnung4 As System.Windows.Forms.Label
    Friend WithEvents btn_Mandant4Starten As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents nodata2 As System.Windows.Forms.PictureBox
    Friend WithEvents nodata3 As System.Windows.Forms.PictureBox
    Friend WithEvents nodata4 As System.Windows.Forms.PictureBox
    Friend WithEvents MandantenLogo1 As System.Windows.Forms.PictureBox
    Friend WithEvents MandantenLogo2 As System.Windows.Forms.PictureBox
    Friend WithEvents MandantenLogo3 As System.Windows.Forms.PictureBox
    Friend WithEvents MandantenLogo4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Arbeitsbereich As System.Windows.Forms.Label
End Class
