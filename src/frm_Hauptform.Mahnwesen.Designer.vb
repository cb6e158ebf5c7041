Partial Class frm_Hauptform
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.btn_MahnLangtextaendern3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnLangtextaendern3.ForeColor = System.Drawing.Color.Green
        Me.btn_MahnLangtextaendern3.Location = New System.Drawing.Point(612, 91)
        Me.btn_MahnLangtextaendern3.Name = "btn_MahnLangtextaendern3"
        Me.btn_MahnLangtextaendern3.Size = New System.Drawing.Size(51, 22)
        Me.btn_MahnLangtextaendern3.TabIndex = 136
        Me.btn_MahnLangtextaendern3.Text = "ändern"
        Me.btn_MahnLangtextaendern3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnLangtextaendern3.UseVisualStyleBackColor = False
        '
        'btn_MahnLangtextaendern2
        '
        Me.btn_MahnLangtextaendern2.BackColor = System.Drawing.Color.White
        Me.btn_MahnLangtextaendern2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnLangtextaendern2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MahnLangtextaendern2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnLangtextaendern2.ForeColor = System.Drawing.Color.Green
        Me.btn_MahnLangtextaendern2.Location = New System.Drawing.Point(612, 68)
        Me.btn_MahnLangtextaendern2.Name = "btn_MahnLangtextaendern2"
        Me.btn_MahnLangtextaendern2.Size = New System.Drawing.Size(51, 22)
        Me.btn_MahnLangtextaendern2.TabIndex = 135
        Me.btn_MahnLangtextaendern2.Text = "ändern"
        Me.btn_MahnLangtextaendern2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnLangtextaendern2.UseVisualStyleBackColor = False
        '
        'btn_MahnLangtextaendern1
        '
        Me.btn_MahnLangtextaendern1.BackColor = System.Drawing.Color.White
        Me.btn_MahnLangtextaendern1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnLangtextaendern1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MahnLangtextaendern1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnLangtextaendern1.ForeColor = System.Drawing.Color.Green
        Me.btn_MahnLangtextaendern1.Location = New System.Drawing.Point(612, 45)
        Me.btn_MahnLangtextaendern1.Name = "btn_MahnLangtextaendern1"
        Me.btn_MahnLangtextaendern1.Size = New System.Drawing.Size(51, 22)
        Me.btn_MahnLangtextaendern1.TabIndex = 134
        Me.btn_MahnLangtextaendern1.Text = "ändern"
        Me.btn_MahnLangtextaendern1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnLangtextaendern1.UseVisualStyleBackColor = False
        '
        'CheckBox_MahnungLangtextDrucken
        '
        Me.CheckBox_MahnungLangtextDrucken.AutoSize = True
        Me.CheckBox_MahnungLangtextDrucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_MahnungLangtextDrucken.ForeColor = System.Drawing.Color.Green
        Me.CheckBox_MahnungLangtextDrucken.Location = New System.Drawing.Point(613, 20)
        Me.CheckBox_MahnungLangtextDrucken.Name = "CheckBox_MahnungLangtextDrucken"
        Me.CheckBox_MahnungLangtextDrucken.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox_MahnungLangtextDrucken.TabIndex = 133
        Me.CheckBox_MahnungLangtextDrucken.Text = "Mahnung Langtext drucken"
        Me.CheckBox_MahnungLangtextDrucken.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Gray
        Me.Label65.Location = New System.Drawing.Point(406, 25)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(107, 13)
        Me.Label65.TabIndex = 132
        Me.Label65.Text = "Auftragsbezeichnung"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Gray
        Me.Label62.Location = New System.Drawing.Point(276, 25)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(63, 13)
        Me.Label62.TabIndex = 131
        Me.Label62.Text = "Mahndatum"
        '
        'ComboBox_FormularMahnung3
        '
        Me.ComboBox_FormularMahnung3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FormularMahnung3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_FormularMahnung3.FormattingEnabled = True
        Me.ComboBox_FormularMahnung3.Items.AddRange(New Object() {"3. Zahlungserinnerung", "Zahlungserinnerung", "Mahnung"})
        Me.ComboBox_FormularMahnung3.Location = New System.Drawing.Point(409, 91)
        Me.ComboBox_FormularMahnung3.Name = "ComboBox_FormularMahnung3"
        Me.ComboBox_FormularMahnung3.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_FormularMahnung3.TabIndex = 130
        Me.ComboBox_FormularMahnung3.Text = "3. Zahlungserinnerung"
        '
        'ComboBox_FormularMahnung2
        '
        Me.ComboBox_FormularMahnung2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FormularMahnung2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_FormularMahnung2.FormattingEnabled = True
        Me.ComboBox_FormularMahnung2.Items.AddRange(New Object() {"2. Zahlungserinnerung", "Zahlungserinnerung", "Mahnung"})
        Me.ComboBox_FormularMahnung2.Location = New System.Drawing.Point(409, 68)
        Me.ComboBox_FormularMahnung2.Name = "ComboBox_FormularMahnung2"
        Me.ComboBox_FormularMahnung2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_FormularMahnung2.TabIndex = 129
        Me.ComboBox_FormularMahnung2.Text = "2. Zahlungserinnerung"
        '
        'ComboBox_FormularMahnung1
        '
        Me.ComboBox_FormularMahnung1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_FormularMahnung1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_FormularMahnung1.FormattingEnabled = True
        Me.ComboBox_FormularMahnung1.Items.AddRange(New Object() {"1. Zahlungserinnerung", "Zahlungserinnerung", "Mahnung"})
        Me.ComboBox_FormularMahnung1.Location = New System.Drawing.Point(409, 45)
        Me.ComboBox_FormularMahnung1.Name = "ComboBox_FormularMahnung1"
        Me.ComboBox_FormularMahnung1.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox_FormularMahnung1.TabIndex = 128
        Me.ComboBox_FormularMahnung1.Text = "1. Zahlungserinnerung"
        '
        'btn_MahnungMailen3
        '
        Me.btn_MahnungMailen3.BackColor = System.Drawing.Color.White
        Me.btn_MahnungMailen3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MahnungMailen3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnungMailen3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen3.Location = New System.Drawing.Point(665, 91)
        Me.btn_MahnungMailen3.Name = "btn_MahnungMailen3"
        Me.btn_MahnungMailen3.Size = New System.Drawing.Size(115, 22)
        Me.btn_MahnungMailen3.TabIndex = 127
        Me.btn_MahnungMailen3.Text = "mailen/drucken"
        Me.btn_MahnungMailen3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnungMailen3.UseVisualStyleBackColor = False
        '
        'btn_MahnungMailen2
        '
        Me.btn_MahnungMailen2.BackColor = System.Drawing.Color.White
        Me.btn_MahnungMailen2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MahnungMailen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnungMailen2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen2.Location = New System.Drawing.Point(665, 68)
        Me.btn_MahnungMailen2.Name = "btn_MahnungMailen2"
        Me.btn_MahnungMailen2.Size = New System.Drawing.Size(115, 22)
        Me.btn_MahnungMailen2.TabIndex = 126
        Me.btn_MahnungMailen2.Text = "mailen/drucken"
        Me.btn_MahnungMailen2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnungMailen2.UseVisualStyleBackColor = False
        '
        'btn_MahnungMailen1
        '
        Me.btn_MahnungMailen1.BackColor = System.Drawing.Color.White
        Me.btn_MahnungMailen1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_MahnungMailen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_MahnungMailen1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_MahnungMailen1.Location = New System.Drawing.Point(665, 45)
        Me.btn_MahnungMailen1.Name = "btn_MahnungMailen1"
        Me.btn_MahnungMailen1.Size = New System.Drawing.Size(115, 22)
        Me.btn_MahnungMailen1.TabIndex = 125
        Me.btn_MahnungMailen1.Text = "mailen/drucken"
        Me.btn_MahnungMailen1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_MahnungMailen1.UseVisualStyleBackColor = False
        '
        'btn_delMahnDatum3
        '
        Me.btn_delMahnDatum3.BackColor = System.Drawing.Color.White
        Me.btn_delMahnDatum3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_delMahnDatum3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_delMahnDatum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delMahnDatum3.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_delMahnDatum3.Location = New System.Drawing.Point(379, 90)
        Me.btn_delMahnDatum3.Name = "btn_delMahnDatum3"
        Me.btn_delMahnDatum3.Size = New System.Drawing.Size(26, 22)
        Me.btn_delMahnDatum3.TabIndex = 124
        Me.btn_delMahnDatum3.Text = "X"
        Me.btn_delMahnDatum3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_delMahnDatum3.UseVisualStyleBackColor = False
        '
        'TextBox_Mahndatum3
        '
        Me.TextBox_Mahndatum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Mahndatum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Mahndatum3.Location = New System.Drawing.Point(275, 90)
        Me.TextBox_Mahndatum3.Name = "TextBox_Mahndatum3"
        Me.TextBox_Mahndatum3.Size = New System.Drawing.Size(74, 22)
        Me.TextBox_Mahndatum3.TabIndex = 123
        Me.TextBox_Mahndatum3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_SetMahnDatum3
        '
        Me.btn_SetMahnDatum3.BackColor = System.Drawing.Color.White
        Me.btn_SetMahnDatum3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SetMahnDatum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SetMahnDatum3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum3.Location = New System.Drawing.Point(351, 90)
        Me.btn_SetMahnDatum3.Name = "btn_SetMahnDatum3"
        Me.btn_SetMahnDatum3.Size = New System.Drawing.Size(26, 22)
        Me.btn_SetMahnDatum3.TabIndex = 122
        Me.btn_SetMahnDatum3.Text = "←"
        Me.btn_SetMahnDatum3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SetMahnDatum3.UseVisualStyleBackColor = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Gray
        Me.Label80.Location = New System.Drawing.Point(178, 94)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(81, 13)
        Me.Label80.TabIndex = 121
        Me.Label80.Text = "3. Mahnung am"
        '
        'btn_delMahnDatum2
        '
        Me.btn_delMahnDatum2.BackColor = System.Drawing.Color.White
        Me.btn_delMahnDatum2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_delMahnDatum2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_delMahnDatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delMahnDatum2.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_delMahnDatum2.Location = New System.Drawing.Point(379, 67)
        Me.btn_delMahnDatum2.Name = "btn_delMahnDatum2"
        Me.btn_delMahnDatum2.Size = New System.Drawing.Size(26, 22)
        Me.btn_delMahnDatum2.TabIndex = 120
        Me.btn_delMahnDatum2.Text = "X"
        Me.btn_delMahnDatum2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_delMahnDatum2.UseVisualStyleBackColor = False
        '
        'TextBox_Mahndatum2
        '
        Me.TextBox_Mahndatum2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Mahndatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Mahndatum2.Location = New System.Drawing.Point(275, 67)
        Me.TextBox_Mahndatum2.Name = "TextBox_Mahndatum2"
        Me.TextBox_Mahndatum2.Size = New System.Drawing.Size(74, 22)
        Me.TextBox_Mahndatum2.TabIndex = 119
        Me.TextBox_Mahndatum2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_SetMahnDatum2
        '
        Me.btn_SetMahnDatum2.BackColor = System.Drawing.Color.White
        Me.btn_SetMahnDatum2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SetMahnDatum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SetMahnDatum2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum2.Location = New System.Drawing.Point(351, 67)
        Me.btn_SetMahnDatum2.Name = "btn_SetMahnDatum2"
        Me.btn_SetMahnDatum2.Size = New System.Drawing.Size(26, 22)
        Me.btn_SetMahnDatum2.TabIndex = 118
        Me.btn_SetMahnDatum2.Text = "←"
        Me.btn_SetMahnDatum2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SetMahnDatum2.UseVisualStyleBackColor = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Gray
        Me.Label79.Location = New System.Drawing.Point(178, 71)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(81, 13)
        Me.Label79.TabIndex = 117
        Me.Label79.Text = "2. Mahnung am"
        '
        'btn_delMahnDatum1
        '
        Me.btn_delMahnDatum1.BackColor = System.Drawing.Color.White
        Me.btn_delMahnDatum1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_delMahnDatum1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_delMahnDatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_delMahnDatum1.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_delMahnDatum1.Location = New System.Drawing.Point(379, 44)
        Me.btn_delMahnDatum1.Name = "btn_delMahnDatum1"
        Me.btn_delMahnDatum1.Size = New System.Drawing.Size(26, 22)
        Me.btn_delMahnDatum1.TabIndex = 116
        Me.btn_delMahnDatum1.Text = "X"
        Me.btn_delMahnDatum1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_delMahnDatum1.UseVisualStyleBackColor = False
        '
        'TextBox_Mahndatum1
        '
        Me.TextBox_Mahndatum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Mahndatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_Mahndatum1.Location = New System.Drawing.Point(275, 44)
        Me.TextBox_Mahndatum1.Name = "TextBox_Mahndatum1"
        Me.TextBox_Mahndatum1.Size = New System.Drawing.Size(74, 22)
        Me.TextBox_Mahndatum1.TabIndex = 115
        Me.TextBox_Mahndatum1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_SetMahnDatum1
        '
        Me.btn_SetMahnDatum1.BackColor = System.Drawing.Color.White
        Me.btn_SetMahnDatum1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SetMahnDatum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SetMahnDatum1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SetMahnDatum1.Location = New System.Drawing.Point(351, 44)
        Me.btn_SetMahnDatum1.Name = "btn_SetMahnDatum1"
        Me.btn_SetMahnDatum1.Size = New System.Drawing.Size(26, 22)
        Me.btn_SetMahnDatum1.TabIndex = 114
        Me.btn_SetMahnDatum1.Text = "←"
        Me.btn_SetMahnDatum1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_SetMahnDatum1.UseVisualStyleBackColor = False
        '
        'CheckBox_Mahnungdurchgefuehrt
        '
        Me.CheckBox_Mahnungdurchgefuehrt.AutoSize = True
        Me.CheckBox_Mahnungdurchgefuehrt.Checked = True
        Me.CheckBox_Mahnungdurchgefuehrt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Mahnungdurchgefuehrt.Enabled = False
        Me.CheckBox_Mahnungdurchgefuehrt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Mahnungdurchgefuehrt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Mahnungdurchgefuehrt.Location = New System.Drawing.Point(10, 38)
        Me.CheckBox_Mahnungdurchgefuehrt.Name = "CheckBox_Mahnungdurchgefuehrt"
        Me.CheckBox_Mahnungdurchgefuehrt.Size = New System.Drawing.Size(73, 17)
        Me.CheckBox_Mahnungdurchgefuehrt.TabIndex = 97
        Me.CheckBox_Mahnungdurchgefuehrt.Text = "Mahnstufe"
        Me.CheckBox_Mahnungdurchgefuehrt.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Gray
        Me.Label76.Location = New System.Drawing.Point(178, 48)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(81, 13)
        Me.Label76.TabIndex = 95
        Me.Label76.Text = "1. Mahnung am"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label75.Location = New System.Drawing.Point(6, 9)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(114, 24)
        Me.Label75.TabIndex = 94
        Me.Label75.Text = "Mahnwesen"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.btn_Sendungsverfolgung)
        Me.TabPage5.Controls.Add(Me.TextBox_AuftragFreifeld1)
        Me.TabPage5.Controls.Add(Me.Label183)
        Me.TabPage5.Controls.Add(Me.Label181)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.CheckBox_AuftragGemailt)
        Me.TabPage5.Controls.Add(Me.CheckBox_Auftraggedruckt)
        Me.TabPage5.Controls.Add(Me.CheckBox_AuftragArchiviert)
        Me.TabPage5.Controls.Add(Me.RichTextBox_AuftragZusatzText)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(855, 124)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Interne Informationen"
        '
        'btn_Sendungsverfolgung
        '
        Me.btn_Sendungsverfolgung.BackColor = System.Drawing.Color.White
        Me.btn_Sendungsverfolgung.ContextMenuStrip = Me.ContextMenuSendungsVerfolgung
        Me.btn_Sendungsverfolgung.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Sendungsverfolgung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Sendungsverfolgung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sendungsverfolgung.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_Sendungsverfolgung.Image = Global.TelreNo.My.Resources.Resources.lupe
        Me.btn_Sendungsverfolgung.Location = New System.Drawing.Point(741, 8)
        Me.btn_Sendungsverfolgung.Name = "btn_Sendungsverfolgung"
        Me.btn_Sendungsverfolgung.Size = New System.Drawing.Size(104, 22)
        Me.btn_Sendungsverfolgung.TabIndex = 338
        Me.btn_Sendungsverfolgung.Text = "Tracking"
        Me.btn_Sendungsverfolgung.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Sendungsverfolgung.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Sendungsverfolgung.UseVisualStyleBackColor = False
        '
        'ContextMenuSendungsVerfolgung
        '
        Me.ContextMenuSendungsVerfolgung.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem40, Me.ToolStripMenuItem41, Me.DPDToolStripMenuItem, Me.UPSToolStripMenuItem, Me.GLSToolStripMenuItem, Me.HermesToolStripMenuItem})
        Me.ContextMenuSendungsVerfolgung.Name = "ContextMenuAuftragsPosVorschau"
        Me.ContextMenuSendungsVerfolgung.Size = New System.Drawing.Size(182, 136)
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem40.Text = "Österreichische Post"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem41.Text = "DHL"
        '
        'DPDToolStripMenuItem
        '
        Me.DPDToolStripMenuItem.Name = "DPDToolStripMenuItem"
        Me.DPDToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.DPDToolStripMenuItem.Text = "DPD"
        '
        'UPSToolStripMenuItem
        '
        Me.UPSToolStripMenuItem.Name = "UPSToolStripMenuItem"
        Me.UPSToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.UPSToolStripMenuItem.Text = "UPS"
        '
        'GLSToolStripMenuItem
        '
        Me.GLSToolStripMenuItem.Name = "GLSToolStripMenuItem"
        Me.GLSToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.GLSToolStripMenuItem.Text = "GLS"
        '
        'HermesToolStripMenuItem
        '
        Me.HermesToolStripMenuItem.Name = "HermesToolStripMenuItem"
        Me.HermesToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.HermesToolStripMenuItem.Text = "Hermes"
        '
        'TextBox_AuftragFreifeld1
        '
        Me.TextBox_AuftragFreifeld1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_AuftragFreifeld1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_AuftragFreifeld1.Location = New System.Drawing.Point(486, 8)
        Me.TextBox_AuftragFreifeld1.Name = "TextBox_AuftragFreifeld1"
        Me.TextBox_AuftragFreifeld1.Size = New System.Drawing.Size(246, 22)
        Me.TextBox_AuftragFreifeld1.TabIndex = 337
        Me.TextBox_AuftragFreifeld1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.Gray
        Me.Label183.Location = New System.Drawing.Point(332, 12)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(140, 13)
        Me.Label183.TabIndex = 336
        Me.Label183.Text = "Sendungsnummer / Freifeld:"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Gray
        Me.Label181.Location = New System.Drawing.Point(373, 14)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(0, 13)
        Me.Label181.TabIndex = 335
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Gray
        Me.Label78.Location = New System.Drawing.Point(7, 12)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(197, 13)
        Me.Label78.TabIndex = 98
        Me.Label78.Text = "Interne Auftragsinfos und Bemerkungen:"
        '
        'CheckBox_AuftragGemailt
        '
        Me.CheckBox_AuftragGemailt.AutoSize = True
        Me.CheckBox_AuftragGemailt.Checked = True
        Me.CheckBox_AuftragGemailt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_AuftragGemailt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AuftragGemailt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AuftragGemailt.Location = New System.Drawing.Point(743, 87)
        Me.CheckBox_AuftragGemailt.Name = "CheckBox_AuftragGemailt"
        Me.CheckBox_AuftragGemailt.Size = New System.Drawing.Size(93, 17)
        Me.CheckBox_AuftragGemailt.TabIndex = 97
        Me.CheckBox_AuftragGemailt.Text = "Auftrag gemailt"
        Me.CheckBox_AuftragGemailt.UseVisualStyleBackColor = True
        '
        'CheckBox_Auftraggedruckt
        '
        Me.CheckBox_Auftraggedruckt.AutoSize = True
        Me.CheckBox_Auftraggedruckt.Checked = True
        Me.CheckBox_Auftraggedruckt.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Auftraggedruckt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_Auftraggedruckt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_Auftraggedruckt.Location = New System.Drawing.Point(743, 66)
        Me.CheckBox_Auftraggedruckt.Name = "CheckBox_Auftraggedruckt"
        Me.CheckBox_Auftraggedruckt.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox_Auftraggedruckt.TabIndex = 96
        Me.CheckBox_Auftraggedruckt.Text = "Auftrag gedruckt"
        Me.CheckBox_Auftraggedruckt.UseVisualStyleBackColor = True
        '
        'CheckBox_AuftragArchiviert
        '
        Me.CheckBox_AuftragArchiviert.AutoSize = True
        Me.CheckBox_AuftragArchiviert.Checked = True
        Me.CheckBox_AuftragArchiviert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_AuftragArchiviert.Enabled = False
        Me.CheckBox_AuftragArchiviert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox_AuftragArchiviert.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CheckBox_AuftragArchiviert.Location = New System.Drawing.Point(743, 45)
        Me.CheckBox_AuftragArchiviert.Name = "CheckBox_AuftragArchiviert"
        Me.CheckBox_AuftragArchiviert.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox_AuftragArchiviert.TabIndex = 95
        Me.CheckBox_AuftragArchiviert.Text = "Auftrag archiviert"
        Me.CheckBox_AuftragArchiviert.UseVisualStyleBackColor = True
        '
        'RichTextBox_AuftragZusatzText
        '
        Me.RichTextBox_AuftragZusatzText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox_AuftragZusatzText.Location = New System.Drawing.Point(10, 37)
        Me.RichTextBox_AuftragZusatzText.Name = "RichTextBox_AuftragZusatzText"
        Me.RichTextBox_AuftragZusatzText.Size = New System.Drawing.Size(725, 80)
        Me.RichTextBox_AuftragZusatzText.TabIndex = 0
        Me.RichTextBox_AuftragZusatzText.Text = ""
        '
        'btn_AuftragDruckenImAuftrag
        '
        Me.btn_AuftragDruckenImAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_AuftragDruckenImAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragDruckenImAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragDruckenImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragDruckenImAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AuftragDruckenImAuftrag.Image = Global.TelreNo.My.Resources.Resources.DruckerIconFuerListview
        Me.btn_AuftragDruckenImAuftrag.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragDruckenImAuftrag.Location = New System.Drawing.Point(900, 529)
        Me.btn_AuftragDruckenImAuftrag.Name = "btn_AuftragDruckenImAuftrag"
        Me.btn_AuftragDruckenImAuftrag.Size = New System.Drawing.Size(118, 29)
        Me.btn_AuftragDruckenImAuftrag.TabIndex = 329
        Me.btn_AuftragDruckenImAuftrag.Text = " drucken"
        Me.btn_AuftragDruckenImAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragDruckenImAuftrag.UseVisualStyleBackColor = False
        '
        'Panel_NeuerAuftragOben
        '
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.TextBox_Auftragsnummer)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label58)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.DateTimePicker_Auftragsdatum)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label52)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label53)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.DateTimePicker_Lieferdatum)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label51)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.ComboBox_Bestellreferenz)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.ComboBox_Bearbeiter)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label54)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.Label45)
        Me.Panel_NeuerAuftragOben.Controls.Add(Me.ComboBox_Auftragsart)
        Me.Panel_NeuerAuftragOben.Location = New System.Drawing.Point(230, 20)
        Me.Panel_NeuerAuftragOben.Name = "Panel_NeuerAuftragOben"
        Me.Panel_NeuerAuftragOben.Size = New System.Drawing.Size(795, 62)
        Me.Panel_NeuerAuftragOben.TabIndex = 116
        '
        'TextBox_Auftragsnummer
        '
        Me.TextBox_Auftragsnummer.Enabled = False
        Me.TextBox_Auftragsnummer.Location = New System.Drawing.Point(98, 32)
        Me.TextBox_Auftragsnummer.Name = "TextBox_Auftragsnummer"
        Me.TextBox_Auftragsnummer.Size = New System.Drawing.Size(126, 20)
        Me.TextBox_Auftragsnummer.TabIndex = 93
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Gray
        Me.Label58.Location = New System.Drawing.Point(5, 34)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 13)
        Me.Label58.TabIndex = 92
        Me.Label58.Text = "Auftragsnummer:"
        '
        'DateTimePicker_Auftragsdatum
        '
        Me.DateTimePicker_Auftragsdatum.CustomFormat = ""
        Me.DateTimePicker_Auftragsdatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Auftragsdatum.Location = New System.Drawing.Point(331, 9)
        Me.DateTimePicker_Auftragsdatum.Name = "DateTimePicker_Auftragsdatum"
        Me.DateTimePicker_Auftragsdatum.Size = New System.Drawing.Size(133, 20)
        Me.DateTimePicker_Auftragsdatum.TabIndex = 302
        Me.DateTimePicker_Auftragsdatum.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Gray
        Me.Label52.Location = New System.Drawing.Point(247, 11)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(78, 13)
        Me.Label52.TabIndex = 68
        Me.Label52.Text = "Auftragsdatum:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Gray
        Me.Label53.Location = New System.Drawing.Point(514, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(58, 13)
        Me.Label53.TabIndex = 70
        Me.Label53.Text = "Bearbeiter:"
        '
        'DateTimePicker_Lieferdatum
        '
        Me.DateTimePicker_Lieferdatum.CustomFormat = ""
        Me.DateTimePicker_Lieferdatum.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker_Lieferdatum.Location = New System.Drawing.Point(332, 31)
        Me.DateTimePicker_Lieferdatum.Name = "DateTimePicker_Lieferdatum"
        Me.DateTimePicker_Lieferdatum.Size = New System.Drawing.Size(132, 20)
        Me.DateTimePicker_Lieferdatum.TabIndex = 303
        Me.DateTimePicker_Lieferdatum.Value = New Date(2018, 10, 1, 13, 21, 6, 0)
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Gray
        Me.Label51.Location = New System.Drawing.Point(261, 34)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(65, 13)
        Me.Label51.TabIndex = 66
        Me.Label51.Text = "Lieferdatum:"
        '
        'ComboBox_Bestellreferenz
        '
        Me.ComboBox_Bestellreferenz.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Bestellreferenz.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Bestellreferenz.FormattingEnabled = True
        Me.ComboBox_Bestellreferenz.Items.AddRange(New Object() {"Online Shop Bestellung ", "telefonische Anfrage", "telefonische Bestellung", "Email Anfrage", "Email Bestellung", "ebay Bestellung", "Amazon Bestellung"})
        Me.ComboBox_Bestellreferenz.Location = New System.Drawing.Point(586, 31)
        Me.ComboBox_Bestellreferenz.Name = "ComboBox_Bestellreferenz"
        Me.ComboBox_Bestellreferenz.Size = New System.Drawing.Size(202, 21)
        Me.ComboBox_Bestellreferenz.TabIndex = 305
        Me.ComboBox_Bestellreferenz.Text = "Online Shop Bestellung 1248541454"
        '
        'ComboBox_Bearbeiter
        '
        Me.ComboBox_Bearbeiter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Bearbeiter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Bearbeiter.FormattingEnabled = True
        Me.ComboBox_Bearbeiter.Location = New System.Drawing.Point(586, 9)
        Me.ComboBox_Bearbeiter.Name = "ComboBox_Bearbeiter"
        Me.ComboBox_Bearbeiter.Size = New System.Drawing.Size(202, 21)
        Me.ComboBox_Bearbeiter.TabIndex = 304
        Me.ComboBox_Bearbeiter.Text = "Max"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Gray
        Me.Label54.Location = New System.Drawing.Point(492, 34)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(79, 13)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "Bestellreferenz:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Gray
        Me.Label45.Location = New System.Drawing.Point(68, 11)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(23, 13)
        Me.Label45.TabIndex = 58
        Me.Label45.Text = "Art:"
        '
        'ComboBox_Auftragsart
        '
        Me.ComboBox_Auftragsart.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Auftragsart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Auftragsart.FormattingEnabled = True
        Me.ComboBox_Auftragsart.Items.AddRange(New Object() {"Rechnung", "Angebot", "Gutschrift", "Auftragsbestätigung", "Lieferschein", "Reparatur", "Rechnung"})
        Me.ComboBox_Auftragsart.Location = New System.Drawing.Point(98, 8)
        Me.ComboBox_Auftragsart.Name = "ComboBox_Auftragsart"
        Me.ComboBox_Auftragsart.Size = New System.Drawing.Size(126, 21)
        Me.ComboBox_Auftragsart.TabIndex = 301
        Me.ComboBox_Auftragsart.Text = "Angebot"
        '
        'lbl_textart
        '
        Me.lbl_textart.AutoSize = True
        Me.lbl_textart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_textart.ForeColor = System.Drawing.Color.Gray
        Me.lbl_textart.Location = New System.Drawing.Point(19, 409)
        Me.lbl_textart.Name = "lbl_textart"
        Me.lbl_textart.Size = New System.Drawing.Size(31, 13)
        Me.lbl_textart.TabIndex = 123
        Me.lbl_textart.Text = "Text:"
        '
        'Panel_TrennerAuftrag3
        '
        Me.Panel_TrennerAuftrag3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_TrennerAuftrag3.Location = New System.Drawing.Point(0, 479)
        Me.Panel_TrennerAuftrag3.Name = "Panel_TrennerAuftrag3"
        Me.Panel_TrennerAuftrag3.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_TrennerAuftrag3.TabIndex = 115
        '
        'lbl_titelart
        '
        Me.lbl_titelart.AutoSize = True
        Me.lbl_titelart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_titelart.ForeColor = System.Drawing.Color.Gray
        Me.lbl_titelart.Location = New System.Drawing.Point(19, 383)
        Me.lbl_titelart.Name = "lbl_titelart"
        Me.lbl_titelart.Size = New System.Drawing.Size(39, 13)
        Me.lbl_titelart.TabIndex = 122
        Me.lbl_titelart.Text = "Artikel:"
        '
        'btn_PosLoeschen
        '
        Me.btn_PosLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_PosLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PosLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PosLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PosLoeschen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PosLoeschen.Location = New System.Drawing.Point(754, 448)
        Me.btn_PosLoeschen.Name = "btn_PosLoeschen"
        Me.btn_PosLoeschen.Size = New System.Drawing.Size(68, 25)
        Me.btn_PosLoeschen.TabIndex = 114
        Me.btn_PosLoeschen.Text = "löschen"
        Me.btn_PosLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PosLoeschen.UseVisualStyleBackColor = False
        '
        'btn_ArtNeuVerwerfen
        '
        Me.btn_ArtNeuVerwerfen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtNeuVerwerfen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_ArtNeuVerwerfen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtNeuVerwerfen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtNeuVerwerfen.ForeColor = System.Drawing.Color.White
        Me.btn_ArtNeuVerwerfen.Location = New System.Drawing.Point(455, 381)
        Me.btn_ArtNeuVerwerfen.Name = "btn_ArtNeuVerwerfen"
        Me.btn_ArtNeuVerwerfen.Size = New System.Drawing.Size(98, 41)
        Me.btn_ArtNeuVerwerfen.TabIndex = 321
        Me.btn_ArtNeuVerwerfen.Text = "verwerfen"
        Me.btn_ArtNeuVerwerfen.UseVisualStyleBackColor = False
        '
        'btn_PosBearbeiten
        '
        Me.btn_PosBearbeiten.BackColor = System.Drawing.Color.White
        Me.btn_PosBearbeiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PosBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_PosBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_PosBearbeiten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_PosBearbeiten.Location = New System.Drawing.Point(674, 448)
        Me.btn_PosBearbeiten.Name = "btn_PosBearbeiten"
        Me.btn_PosBearbeiten.Size = New System.Drawing.Size(75, 25)
        Me.btn_PosBearbeiten.TabIndex = 113
        Me.btn_PosBearbeiten.Text = "bearbeiten"
        Me.btn_PosBearbeiten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_PosBearbeiten.UseVisualStyleBackColor = False
        '
        'btn_ArtNeuUebernehmen
        '
        Me.btn_ArtNeuUebernehmen.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_ArtNeuUebernehmen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_ArtNeuUebernehmen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtNeuUebernehmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtNeuUebernehmen.ForeColor = System.Drawing.Color.White
        Me.btn_ArtNeuUebernehmen.Location = New System.Drawing.Point(455, 424)
        Me.btn_ArtNeuUebernehmen.Name = "btn_ArtNeuUebernehmen"
        Me.btn_ArtNeuUebernehmen.Size = New System.Drawing.Size(98, 48)
        Me.btn_ArtNeuUebernehmen.TabIndex = 966
        Me.btn_ArtNeuUebernehmen.Text = "übernehmen"
        Me.btn_ArtNeuUebernehmen.UseVisualStyleBackColor = False
        '
        'btn_posdown
        '
        Me.btn_posdown.BackColor = System.Drawing.Color.White
        Me.btn_posdown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_posdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_posdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_posdown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_posdown.Location = New System.Drawing.Point(618, 448)
        Me.btn_posdown.Name = "btn_posdown"
        Me.btn_posdown.Size = New System.Drawing.Size(51, 25)
        Me.btn_posdown.TabIndex = 112
        Me.btn_posdown.Text = "Pos ▼"
        Me.btn_posdown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_posdown.UseVisualStyleBackColor = False
        '
        'btn_posup
        '
        Me.btn_posup.BackColor = System.Drawing.Color.White
        Me.btn_posup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_posup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_posup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_posup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_posup.Location = New System.Drawing.Point(561, 448)
        Me.btn_posup.Name = "btn_posup"
        Me.btn_posup.Size = New System.Drawing.Size(51, 25)
        Me.btn_posup.TabIndex = 111
        Me.btn_posup.Text = "Pos ▲"
        Me.btn_posup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_posup.UseVisualStyleBackColor = False
        '
        'Txt_ArtNeuArtikelbezeichnung
        '
        Me.Txt_ArtNeuArtikelbezeichnung.Location = New System.Drawing.Point(64, 381)
        Me.Txt_ArtNeuArtikelbezeichnung.MaxLength = 255
        Me.Txt_ArtNeuArtikelbezeichnung.Name = "Txt_ArtNeuArtikelbezeichnung"
        Me.Txt_ArtNeuArtikelbezeichnung.Size = New System.Drawing.Size(277, 20)
        Me.Txt_ArtNeuArtikelbezeichnung.TabIndex = 964
        '
        'TextBox_AnsprechpartnerImAuftrag
        '
        Me.TextBox_AnsprechpartnerImAuftrag.Location = New System.Drawing.Point(133, 195)
        Me.TextBox_AnsprechpartnerImAuftrag.MaxLength = 255
        Me.TextBox_AnsprechpartnerImAuftrag.Name = "TextBox_AnsprechpartnerImAuftrag"
        Me.TextBox_AnsprechpartnerImAuftrag.Size = New System.Drawing.Size(273, 20)
        Me.TextBox_AnsprechpartnerImAuftrag.TabIndex = 308
        Me.TextBox_AnsprechpartnerImAuftrag.Text = "Ansprechpartner"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gray
        Me.Label38.Location = New System.Drawing.Point(17, 198)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 107
        Me.Label38.Text = "Ansprechpartner:"
        '
        'TextBox_EmailImAuftrag
        '
        Me.TextBox_EmailImAuftrag.Location = New System.Drawing.Point(133, 241)
        Me.TextBox_EmailImAuftrag.MaxLength = 255
        Me.TextBox_EmailImAuftrag.Name = "TextBox_EmailImAuftrag"
        Me.TextBox_EmailImAuftrag.Size = New System.Drawing.Size(273, 20)
        Me.TextBox_EmailImAuftrag.TabIndex = 310
        Me.TextBox_EmailImAuftrag.Text = "firma.vorname.nachname@firmendomain.example"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(17, 244)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 105
        Me.Label37.Text = "Email:"
        '
        'TextBox_TelefonImAuftrag
        '
        Me.TextBox_TelefonImAuftrag.Location = New System.Drawing.Point(133, 218)
        Me.TextBox_TelefonImAuftrag.MaxLength = 255
        Me.TextBox_TelefonImAuftrag.Name = "TextBox_TelefonImAuftrag"
        Me.TextBox_TelefonImAuftrag.Size = New System.Drawing.Size(305, 20)
        Me.TextBox_TelefonImAuftrag.TabIndex = 309
        Me.TextBox_TelefonImAuftrag.Text = "0049 12345 67890"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gray
        Me.Label36.Location = New System.Drawing.Point(17, 221)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 13)
        Me.Label36.TabIndex = 103
        Me.Label36.Text = "Telefon:"
        '
        'btn_AnsprechpartnerAendern
        '
        Me.btn_AnsprechpartnerAendern.BackColor = System.Drawing.Color.White
        Me.btn_AnsprechpartnerAendern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AnsprechpartnerAendern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AnsprechpartnerAendern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AnsprechpartnerAendern.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_AnsprechpartnerAendern.Image = Global.TelreNo.My.Resources.Resources.Button_neuefunktionen
        Me.btn_AnsprechpartnerAendern.Location = New System.Drawing.Point(409, 195)
        Me.btn_AnsprechpartnerAendern.Name = "btn_AnsprechpartnerAendern"
        Me.btn_AnsprechpartnerAendern.Size = New System.Drawing.Size(29, 20)
        Me.btn_AnsprechpartnerAendern.TabIndex = 102
        Me.btn_AnsprechpartnerAendern.UseVisualStyleBackColor = False
        '
        'btn_KundeAendernAusAuftrag
        '
        Me.btn_KundeAendernAusAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_KundeAendernAusAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeAendernAusAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KundeAendernAusAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_KundeAendernAusAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_KundeAendernAusAuftrag.Location = New System.Drawing.Point(370, 116)
        Me.btn_KundeAendernAusAuftrag.Name = "btn_KundeAendernAusAuftrag"
        Me.btn_KundeAendernAusAuftrag.Size = New System.Drawing.Size(68, 26)
        Me.btn_KundeAendernAusAuftrag.TabIndex = 101
        Me.btn_KundeAendernAusAuftrag.Text = "bearbeiten"
        Me.btn_KundeAendernAusAuftrag.UseVisualStyleBackColor = False
        '
        'Panel_RundUmLieferadresse
        '
        Me.Panel_RundUmLieferadresse.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmLieferadresse.Controls.Add(Me.RichTextBox_LieferadresseImAuftrag)
        Me.Panel_RundUmLieferadresse.Location = New System.Drawing.Point(737, 131)
        Me.Panel_RundUmLieferadresse.Name = "Panel_RundUmLieferadresse"
        Me.Panel_RundUmLieferadresse.Size = New System.Drawing.Size(282, 130)
        Me.Panel_RundUmLieferadresse.TabIndex = 100
        '
        'RichTextBox_LieferadresseImAuftrag
        '
        Me.RichTextBox_LieferadresseImAuftrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_LieferadresseImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_LieferadresseImAuftrag.Location = New System.Drawing.Point(12, 73)
        Me.RichTextBox_LieferadresseImAuftrag.Name = "RichTextBox_LieferadresseImAuftrag"
        Me.RichTextBox_LieferadresseImAuftrag.Size = New System.Drawing.Size(175, 48)
        Me.RichTextBox_LieferadresseImAuftrag.TabIndex = 80
        Me.RichTextBox_LieferadresseImAuftrag.Text = "Lieferadresse"
        '
        'Panel_RundUmRechnungsadresse
        '
        Me.Panel_RundUmRechnungsadresse.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmRechnungsadresse.Controls.Add(Me.RichTextBox_RechnungsadresseImAuftrag)
        Me.Panel_RundUmRechnungsadresse.Location = New System.Drawing.Point(447, 131)
        Me.Panel_RundUmRechnungsadresse.Name = "Panel_RundUmRechnungsadresse"
        Me.Panel_RundUmRechnungsadresse.Size = New System.Drawing.Size(284, 130)
        Me.Panel_RundUmRechnungsadresse.TabIndex = 99
        '
        'RichTextBox_RechnungsadresseImAuftrag
        '
        Me.RichTextBox_RechnungsadresseImAuftrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox_RechnungsadresseImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_RechnungsadresseImAuftrag.Location = New System.Drawing.Point(8, 71)
        Me.RichTextBox_RechnungsadresseImAuftrag.Name = "RichTextBox_RechnungsadresseImAuftrag"
        Me.RichTextBox_RechnungsadresseImAuftrag.Size = New System.Drawing.Size(175, 48)
        Me.RichTextBox_RechnungsadresseImAuftrag.TabIndex = 79
        Me.RichTextBox_RechnungsadresseImAuftrag.Text = "Rechnungsadresse"
        '
        'Panel_TrennerAuftrag2
        '
        Me.Panel_TrennerAuftrag2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel_TrennerAuftrag2.Location = New System.Drawing.Point(0, 279)
        Me.Panel_TrennerAuftrag2.Name = "Panel_TrennerAuftrag2"
        Me.Panel_TrennerAuftrag2.Size = New System.Drawing.Size(1200, 6)
        Me.Panel_TrennerAuftrag2.TabIndex = 98
        '
        'Panel_RundUmAuftragsPositionen
        '
        Me.Panel_RundUmAuftragsPositionen.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmAuftragsPositionen.Controls.Add(Me.ListView_AuftragsPosInAuftrag)
        Me.Panel_RundUmAuftragsPositionen.Controls.Add(Me.ListView2)
        Me.Panel_RundUmAuftragsPositionen.Location = New System.Drawing.Point(561, 298)
        Me.Panel_RundUmAuftragsPositionen.Name = "Panel_RundUmAuftragsPositionen"
        Me.Panel_RundUmAuftragsPositionen.Size = New System.Drawing.Size(458, 146)
        Me.Panel_RundUmAuftragsPositionen.TabIndex = 95
        '
        'ListView_AuftragsPosInAuftrag
        '
        Me.ListView_AuftragsPosInAuftrag.BackColor = System.Drawing.Color.White
        Me.ListView_AuftragsPosInAuftrag.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_AuftragsPosInAuftrag.FullRowSelect = True
        Me.ListView_AuftragsPosInAuftrag.GridLines = True
        Me.ListView_AuftragsPosInAuftrag.HideSelection = False
        Me.ListView_AuftragsPosInAuftrag.Location = New System.Drawing.Point(17, 27)
        Me.ListView_AuftragsPosInAuftrag.Name = "ListView_AuftragsPosInAuftrag"
        Me.ListView_AuftragsPosInAuftrag.ShowItemToolTips = True
        Me.ListView_AuftragsPosInAuftrag.Size = New System.Drawing.Size(367, 94)
        Me.ListView_AuftragsPosInAuftrag.TabIndex = 36
        Me.ListView_AuftragsPosInAuftrag.TabStop = False
        Me.ListView_AuftragsPosInAuftrag.UseCompatibleStateImageBehavior = False
        Me.ListView_AuftragsPosInAuftrag.View = System.Windows.Forms.View.Details
        '
        'ListView2
        '
        Me.ListView2.BackColor = System.Drawing.Color.White
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(13, 17)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.ShowItemToolTips = True
        Me.ListView2.Size = New System.Drawing.Size(404, 30)
        Me.ListView2.TabIndex = 35
        Me.ListView2.TabStop = False
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'TextBox_UIDImAuftrag
        '
        Me.TextBox_UIDImAuftrag.Enabled = False
        Me.TextBox_UIDImAuftrag.Location = New System.Drawing.Point(133, 172)
        Me.TextBox_UIDImAuftrag.MaxLength = 255
        Me.TextBox_UIDImAuftrag.Name = "TextBox_UIDImAuftrag"
        Me.TextBox_UIDImAuftrag.Size = New System.Drawing.Size(109, 20)
        Me.TextBox_UIDImAuftrag.TabIndex = 307
        '
        'btn_ArtikelSucheImAuftrag
        '
        Me.btn_ArtikelSucheImAuftrag.BackColor = System.Drawing.Color.White
        Me.btn_ArtikelSucheImAuftrag.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelSucheImAuftrag.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ArtikelSucheImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelSucheImAuftrag.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_ArtikelSucheImAuftrag.Image = Global.TelreNo.My.Resources.Resources.lupe
        Me.btn_ArtikelSucheImAuftrag.Location = New System.Drawing.Point(520, 298)
        Me.btn_ArtikelSucheImAuftrag.Name = "btn_ArtikelSucheImAuftrag"
        Me.btn_ArtikelSucheImAuftrag.Size = New System.Drawing.Size(33, 26)
        Me.btn_ArtikelSucheImAuftrag.TabIndex = 100
        Me.btn_ArtikelSucheImAuftrag.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ArtikelSucheImAuftrag.UseVisualStyleBackColor = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(17, 174)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(71, 13)
        Me.Label57.TabIndex = 86
        Me.Label57.Text = "UID-Nummer:"
        '
        'TextBox_ArtikelnummerImAuftrag
        '
        Me.TextBox_ArtikelnummerImAuftrag.BackColor = System.Drawing.Color.LightGreen
        Me.TextBox_ArtikelnummerImAuftrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_ArtikelnummerImAuftrag.Location = New System.Drawing.Point(155, 298)
        Me.TextBox_ArtikelnummerImAuftrag.Name = "TextBox_ArtikelnummerImAuftrag"
        Me.TextBox_ArtikelnummerImAuftrag.Size = New System.Drawing.Size(364, 26)
        Me.TextBox_ArtikelnummerImAuftrag.TabIndex = 311
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Gray
        Me.Label56.Location = New System.Drawing.Point(734, 113)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(138, 13)
        Me.Label56.TabIndex = 81
        Me.Label56.Text = "Lieferadresse / Zusatzinfos:"
        '
        'ComboBox_PositionArt
        '
        Me.ComboBox_PositionArt.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_PositionArt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_PositionArt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_PositionArt.FormattingEnabled = True
    End Sub

End Class
