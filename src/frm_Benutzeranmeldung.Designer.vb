<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Benutzeranmeldung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Benutzeranmeldung))
        Me.Textbox_Passwort = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ComboBox_Benutzer = New System.Windows.Forms.ComboBox()
        Me.btn_SpeichereUserName = New System.Windows.Forms.Button()
        Me.btn_ArtikelLoeschen = New System.Windows.Forms.Button()
        Me.lbl_Panel4Titel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Link_Passwortaendern = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_Arbeitsbereich = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Textbox_Passwort
        '
        Me.Textbox_Passwort.Location = New System.Drawing.Point(139, 203)
        Me.Textbox_Passwort.Name = "Textbox_Passwort"
        Me.Textbox_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Textbox_Passwort.Size = New System.Drawing.Size(170, 20)
        Me.Textbox_Passwort.TabIndex = 79
        Me.Textbox_Passwort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(50, 205)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 13)
        Me.Label30.TabIndex = 78
        Me.Label30.Text = "Anmeldecode:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(73, 179)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Benutzer:"
        '
        'ComboBox_Benutzer
        '
        Me.ComboBox_Benutzer.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox_Benutzer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ComboBox_Benutzer.FormattingEnabled = True
        Me.ComboBox_Benutzer.Location = New System.Drawing.Point(139, 176)
        Me.ComboBox_Benutzer.Name = "ComboBox_Benutzer"
        Me.ComboBox_Benutzer.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox_Benutzer.TabIndex = 80
        '
        'btn_SpeichereUserName
        '
        Me.btn_SpeichereUserName.BackColor = System.Drawing.Color.White
        Me.btn_SpeichereUserName.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SpeichereUserName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SpeichereUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_SpeichereUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_SpeichereUserName.Location = New System.Drawing.Point(214, 238)
        Me.btn_SpeichereUserName.Name = "btn_SpeichereUserName"
        Me.btn_SpeichereUserName.Size = New System.Drawing.Size(187, 26)
        Me.btn_SpeichereUserName.TabIndex = 81
        Me.btn_SpeichereUserName.Text = "anmelden"
        Me.btn_SpeichereUserName.UseVisualStyleBackColor = False
        '
        'btn_ArtikelLoeschen
        '
        Me.btn_ArtikelLoeschen.BackColor = System.Drawing.Color.White
        Me.btn_ArtikelLoeschen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ArtikelLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ArtikelLoeschen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_ArtikelLoeschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_ArtikelLoeschen.Location = New System.Drawing.Point(12, 238)
        Me.btn_ArtikelLoeschen.Name = "btn_ArtikelLoeschen"
        Me.btn_ArtikelLoeschen.Size = New System.Drawing.Size(196, 26)
        Me.btn_ArtikelLoeschen.TabIndex = 83
        Me.btn_ArtikelLoeschen.Text = "abbrechen"
        Me.btn_ArtikelLoeschen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ArtikelLoeschen.UseVisualStyleBackColor = False
        '
        'lbl_Panel4Titel
        '
        Me.lbl_Panel4Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Panel4Titel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Panel4Titel.Location = New System.Drawing.Point(12, 124)
        Me.lbl_Panel4Titel.Name = "lbl_Panel4Titel"
        Me.lbl_Panel4Titel.Size = New System.Drawing.Size(389, 31)
        Me.lbl_Panel4Titel.TabIndex = 84
        Me.lbl_Panel4Titel.Text = "Benutzeranmeldung"
        Me.lbl_Panel4Titel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Location = New System.Drawing.Point(12, 163)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(389, 1)
        Me.Panel1.TabIndex = 85
        '
        'Link_Passwortaendern
        '
        Me.Link_Passwortaendern.AutoSize = True
        Me.Link_Passwortaendern.Location = New System.Drawing.Point(315, 206)
        Me.Link_Passwortaendern.Name = "Link_Passwortaendern"
        Me.Link_Passwortaendern.Size = New System.Drawing.Size(89, 13)
        Me.Link_Passwortaendern.TabIndex = 87
        Me.Link_Passwortaendern.TabStop = True
        Me.Link_Passwortaendern.Text = "Password ändern"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bonitatlogo
        Me.PictureBox2.Location = New System.Drawing.Point(175, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 102
        Me.PictureBox2.TabStop = False
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(130, 94)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 98
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(203, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "ERP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(160, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "TorleVia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(238, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "2 "
        '
        'frm_Benutzeranmeldung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(417, 281)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Link_Passwortaendern)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lbl_Panel4Titel)
        Me.Controls.Add(Me.btn_ArtikelLoeschen)
        Me.Controls.Add(Me.btn_SpeichereUserName)
        Me.Controls.Add(Me.ComboBox_Benutzer)
        Me.Controls.Add(Me.Textbox_Passwort)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label26)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Benutzeranmeldung"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TelreNo Business-Software Benutzeranmeldung"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Textbox_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Benutzer As System.Windows.Forms.ComboBox
    Friend WithEvents btn_SpeichereUserName As System.Windows.Forms.Button
    Friend WithEvents btn_ArtikelLoeschen As System.Windows.Forms.Button
    Friend WithEvents lbl_Panel4Titel As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Link_Passwortaendern As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Arbeitsbereich As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
