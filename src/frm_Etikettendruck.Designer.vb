<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Etikettendruck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Etikettendruck))
        Me.lbl_Panel4Titel = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.btn_drucken = New System.Windows.Forms.Button()
        Me.btn_abbrechen = New System.Windows.Forms.Button()
        Me.ComboBox_Etikettenlayout = New System.Windows.Forms.ComboBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox_Etikettendrucker = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_Arbeitsbereich = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Panel4Titel
        '
        Me.lbl_Panel4Titel.AutoSize = True
        Me.lbl_Panel4Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel4Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel4Titel.Location = New System.Drawing.Point(171, 39)
        Me.lbl_Panel4Titel.Name = "lbl_Panel4Titel"
        Me.lbl_Panel4Titel.Size = New System.Drawing.Size(225, 31)
        Me.lbl_Panel4Titel.TabIndex = 103
        Me.lbl_Panel4Titel.Text = "Etiketten drucken"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(504, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(77, 70)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 104
        Me.PictureBox6.TabStop = False
        '
        'btn_drucken
        '
        Me.btn_drucken.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_drucken.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_drucken.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_drucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_drucken.ForeColor = System.Drawing.Color.White
        Me.btn_drucken.Location = New System.Drawing.Point(394, 196)
        Me.btn_drucken.Name = "btn_drucken"
        Me.btn_drucken.Size = New System.Drawing.Size(187, 26)
        Me.btn_drucken.TabIndex = 5
        Me.btn_drucken.Text = "Etiketten drucken"
        Me.btn_drucken.UseVisualStyleBackColor = False
        '
        'btn_abbrechen
        '
        Me.btn_abbrechen.BackColor = System.Drawing.Color.OrangeRed
        Me.btn_abbrechen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_abbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_abbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_abbrechen.ForeColor = System.Drawing.Color.White
        Me.btn_abbrechen.Location = New System.Drawing.Point(177, 196)
        Me.btn_abbrechen.Name = "btn_abbrechen"
        Me.btn_abbrechen.Size = New System.Drawing.Size(187, 26)
        Me.btn_abbrechen.TabIndex = 4
        Me.btn_abbrechen.Text = "abbrechen"
        Me.btn_abbrechen.UseVisualStyleBackColor = False
        '
        'ComboBox_Etikettenlayout
        '
        Me.ComboBox_Etikettenlayout.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Etikettenlayout.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Etikettenlayout.FormattingEnabled = True
        Me.ComboBox_Etikettenlayout.Items.AddRange(New Object() {"1 Barcode, Preis, Text, 30 * 60 mm", "2 Preis, Text, 30 * 60 mm", "3 Preis, Text, 20 * 60 mm", "4 Nur Barcode (60mm/29mm)", "5 Barcode, Text, 30 * 60 mm", "6 Preis, Text, (60mm/29mm)", "7 Barcode, Bild, Text, 30 * 60 mm", "8 Bild, Preis, Text, 30 * 60 mm", "9 Barcode, Bild, Preis, Text, 115 * 60 mm"})
        Me.ComboBox_Etikettenlayout.Location = New System.Drawing.Point(276, 98)
        Me.ComboBox_Etikettenlayout.Name = "ComboBox_Etikettenlayout"
        Me.ComboBox_Etikettenlayout.Size = New System.Drawing.Size(305, 21)
        Me.ComboBox_Etikettenlayout.TabIndex = 3
        Me.ComboBox_Etikettenlayout.Text = "1 Barcode, Preis, Text, 30 * 60 mm"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Gray
        Me.Label171.Location = New System.Drawing.Point(174, 101)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(87, 13)
        Me.Label171.TabIndex = 347
        Me.Label171.Text = "Etiketten-Layout:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(174, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 348
        Me.Label1.Text = "Etiketten-Drucker:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(174, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 349
        Me.Label2.Text = "Kopien:"
        '
        'ComboBox_Etikettendrucker
        '
        Me.ComboBox_Etikettendrucker.Enabled = False
        Me.ComboBox_Etikettendrucker.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Etikettendrucker.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Etikettendrucker.FormattingEnabled = True
        Me.ComboBox_Etikettendrucker.Location = New System.Drawing.Point(276, 125)
        Me.ComboBox_Etikettendrucker.Name = "ComboBox_Etikettendrucker"
        Me.ComboBox_Etikettendrucker.Size = New System.Drawing.Size(305, 21)
        Me.ComboBox_Etikettendrucker.TabIndex = 2
        Me.ComboBox_Etikettendrucker.Text = "... bitte Drucker wählen ..."
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(276, 153)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown1.TabIndex = 1
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.obvirexlogo
        Me.PictureBox2.Location = New System.Drawing.Point(45, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 354
        Me.PictureBox2.TabStop = False
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(0, 100)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 350
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(73, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 352
        Me.Label4.Text = "ERP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(30, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 351
        Me.Label6.Text = "TorleVia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(108, 86)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 353
        Me.Label9.Text = "2 "
        '
        'frm_Etikettendruck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(604, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.ComboBox_Etikettendrucker)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.ComboBox_Etikettenlayout)
        Me.Controls.Add(Me.btn_abbrechen)
        Me.Controls.Add(Me.btn_drucken)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lbl_Panel4Titel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Etikettendruck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelreNo Business-Software Etikettendruck"
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_Panel4Titel As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_drucken As System.Windows.Forms.Button
    Friend WithEvents btn_abbrechen As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Etikettenlayout As System.Windows.Forms.ComboBox
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Etikettendrucker As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Arbeitsbereich As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
