<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Barbeleg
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
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox_Abschlagsbetrag = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Auftragsnummer = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Gesamtbetrag = New System.Windows.Forms.Label()
        Me.btn_zahlungdurchfuehren = New System.Windows.Forms.Button()
        Me.btn_zahlungabbrechem = New System.Windows.Forms.Button()
        Me.lbl_Error = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_Arbeitsbereich = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Gray
        Me.Label31.Location = New System.Drawing.Point(18, 132)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(408, 31)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Zahlbeleg mit QR-Code erstellen"
        '
        'TextBox_Abschlagsbetrag
        '
        Me.TextBox_Abschlagsbetrag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_Abschlagsbetrag.Location = New System.Drawing.Point(174, 227)
        Me.TextBox_Abschlagsbetrag.Name = "TextBox_Abschlagsbetrag"
        Me.TextBox_Abschlagsbetrag.Size = New System.Drawing.Size(120, 20)
        Me.TextBox_Abschlagsbetrag.TabIndex = 103
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Gray
        Me.Label77.Location = New System.Drawing.Point(34, 229)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(61, 13)
        Me.Label77.TabIndex = 102
        Me.Label77.Text = "Zahlbetrag:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(34, 185)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Auftrag:"
        '
        'lbl_Auftragsnummer
        '
        Me.lbl_Auftragsnummer.AutoSize = True
        Me.lbl_Auftragsnummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Auftragsnummer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Auftragsnummer.Location = New System.Drawing.Point(171, 185)
        Me.lbl_Auftragsnummer.Name = "lbl_Auftragsnummer"
        Me.lbl_Auftragsnummer.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Auftragsnummer.TabIndex = 105
        Me.lbl_Auftragsnummer.Text = "RE20210001"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(34, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 106
        Me.Label3.Text = "Gesamtbetrag:"
        '
        'lbl_Gesamtbetrag
        '
        Me.lbl_Gesamtbetrag.AutoSize = True
        Me.lbl_Gesamtbetrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gesamtbetrag.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Gesamtbetrag.Location = New System.Drawing.Point(171, 207)
        Me.lbl_Gesamtbetrag.Name = "lbl_Gesamtbetrag"
        Me.lbl_Gesamtbetrag.Size = New System.Drawing.Size(37, 13)
        Me.lbl_Gesamtbetrag.TabIndex = 107
        Me.lbl_Gesamtbetrag.Text = "€ 0,00"
        '
        'btn_zahlungdurchfuehren
        '
        Me.btn_zahlungdurchfuehren.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_zahlungdurchfuehren.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_zahlungdurchfuehren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_zahlungdurchfuehren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zahlungdurchfuehren.ForeColor = System.Drawing.Color.White
        Me.btn_zahlungdurchfuehren.Location = New System.Drawing.Point(235, 267)
        Me.btn_zahlungdurchfuehren.Name = "btn_zahlungdurchfuehren"
        Me.btn_zahlungdurchfuehren.Size = New System.Drawing.Size(169, 27)
        Me.btn_zahlungdurchfuehren.TabIndex = 329
        Me.btn_zahlungdurchfuehren.Text = "Zahlung durchführen"
        Me.btn_zahlungdurchfuehren.UseVisualStyleBackColor = False
        '
        'btn_zahlungabbrechem
        '
        Me.btn_zahlungabbrechem.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_zahlungabbrechem.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_zahlungabbrechem.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.btn_zahlungabbrechem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_zahlungabbrechem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_zahlungabbrechem.ForeColor = System.Drawing.Color.White
        Me.btn_zahlungabbrechem.Image = My.Resources.Resources.icon_delete_rot_weisserhintergrund
        Me.btn_zahlungabbrechem.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_zahlungabbrechem.Location = New System.Drawing.Point(37, 268)
        Me.btn_zahlungabbrechem.Name = "btn_zahlungabbrechem"
        Me.btn_zahlungabbrechem.Size = New System.Drawing.Size(169, 26)
        Me.btn_zahlungabbrechem.TabIndex = 330
        Me.btn_zahlungabbrechem.Text = " Zahlung abbrechen"
        Me.btn_zahlungabbrechem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_zahlungabbrechem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_zahlungabbrechem.UseVisualStyleBackColor = False
        '
        'lbl_Error
        '
        Me.lbl_Error.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Error.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Error.Location = New System.Drawing.Point(308, 185)
        Me.lbl_Error.Name = "lbl_Error"
        Me.lbl_Error.Size = New System.Drawing.Size(96, 62)
        Me.lbl_Error.TabIndex = 331
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bonitatlogo
        Me.PictureBox2.Location = New System.Drawing.Point(198, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 336
        Me.PictureBox2.TabStop = False
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(153, 94)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 332
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(226, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 334
        Me.Label4.Text = "ERP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(183, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 333
        Me.Label6.Text = "TorleVia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(261, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 335
        Me.Label9.Text = "2 "
        '
        'frm_Barbeleg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(449, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Error)
        Me.Controls.Add(Me.btn_zahlungabbrechem)
        Me.Controls.Add(Me.btn_zahlungdurchfuehren)
        Me.Controls.Add(Me.lbl_Gesamtbetrag)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Auftragsnummer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_Abschlagsbetrag)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label31)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Barbeleg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Abschlagsbetrag As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Auftragsnummer As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Gesamtbetrag As System.Windows.Forms.Label
    Friend WithEvents btn_zahlungdurchfuehren As System.Windows.Forms.Button
    Friend WithEvents btn_zahlungabbrechem As System.Windows.Forms.Button
    Friend WithEvents lbl_Error As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Arbeitsbereich As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
