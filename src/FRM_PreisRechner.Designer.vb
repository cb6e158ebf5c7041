<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_PreisRechner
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_PreisRechner))
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_KundenVerwaltungTitel = New System.Windows.Forms.Label()
        Me.btn_auftragabbrechen = New System.Windows.Forms.Button()
        Me.btn_AuftragSpeichern = New System.Windows.Forms.Button()
        Me.Panel_RundUmLaender = New System.Windows.Forms.Panel()
        Me.ListView_Laender = New System.Windows.Forms.ListView()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.TextBox_Bruttopreis = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBox_Steuersatz = New System.Windows.Forms.TextBox()
        Me.Label_Steuersatz = New System.Windows.Forms.Label()
        Me.TextBox_nettopreis = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lbl_Arbeitsbereich = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel_RundUmLaender.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(15, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(331, 13)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "Bitte Bruttopreis und Steuer eingeben um den Nettopreis zu ermitteln."
        '
        'lbl_KundenVerwaltungTitel
        '
        Me.lbl_KundenVerwaltungTitel.AutoSize = True
        Me.lbl_KundenVerwaltungTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_KundenVerwaltungTitel.ForeColor = System.Drawing.Color.Gray
        Me.lbl_KundenVerwaltungTitel.Location = New System.Drawing.Point(12, 21)
        Me.lbl_KundenVerwaltungTitel.Name = "lbl_KundenVerwaltungTitel"
        Me.lbl_KundenVerwaltungTitel.Size = New System.Drawing.Size(351, 31)
        Me.lbl_KundenVerwaltungTitel.TabIndex = 69
        Me.lbl_KundenVerwaltungTitel.Text = "Preiskalkulation brutto/netto"
        '
        'btn_auftragabbrechen
        '
        Me.btn_auftragabbrechen.BackColor = System.Drawing.Color.White
        Me.btn_auftragabbrechen.FlatAppearance.BorderColor = System.Drawing.Color.OrangeRed
        Me.btn_auftragabbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_auftragabbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_auftragabbrechen.ForeColor = System.Drawing.Color.OrangeRed
        Me.btn_auftragabbrechen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_auftragabbrechen.Location = New System.Drawing.Point(537, 282)
        Me.btn_auftragabbrechen.Name = "btn_auftragabbrechen"
        Me.btn_auftragabbrechen.Size = New System.Drawing.Size(121, 29)
        Me.btn_auftragabbrechen.TabIndex = 332
        Me.btn_auftragabbrechen.Text = " abbrechen"
        Me.btn_auftragabbrechen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_auftragabbrechen.UseVisualStyleBackColor = False
        '
        'btn_AuftragSpeichern
        '
        Me.btn_AuftragSpeichern.BackColor = System.Drawing.Color.LimeGreen
        Me.btn_AuftragSpeichern.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_AuftragSpeichern.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_AuftragSpeichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_AuftragSpeichern.ForeColor = System.Drawing.Color.White
        Me.btn_AuftragSpeichern.Image = My.Resources.Resources.floppyicon161
        Me.btn_AuftragSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AuftragSpeichern.Location = New System.Drawing.Point(537, 317)
        Me.btn_AuftragSpeichern.Name = "btn_AuftragSpeichern"
        Me.btn_AuftragSpeichern.Size = New System.Drawing.Size(121, 29)
        Me.btn_AuftragSpeichern.TabIndex = 331
        Me.btn_AuftragSpeichern.Text = "  übernehmen"
        Me.btn_AuftragSpeichern.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_AuftragSpeichern.UseVisualStyleBackColor = False
        '
        'Panel_RundUmLaender
        '
        Me.Panel_RundUmLaender.BackColor = System.Drawing.Color.White
        Me.Panel_RundUmLaender.Controls.Add(Me.ListView_Laender)
        Me.Panel_RundUmLaender.Controls.Add(Me.ListView2)
        Me.Panel_RundUmLaender.Location = New System.Drawing.Point(15, 84)
        Me.Panel_RundUmLaender.Name = "Panel_RundUmLaender"
        Me.Panel_RundUmLaender.Size = New System.Drawing.Size(502, 261)
        Me.Panel_RundUmLaender.TabIndex = 333
        '
        'ListView_Laender
        '
        Me.ListView_Laender.BackColor = System.Drawing.Color.White
        Me.ListView_Laender.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Laender.FullRowSelect = True
        Me.ListView_Laender.GridLines = True
        Me.ListView_Laender.HideSelection = False
        Me.ListView_Laender.Location = New System.Drawing.Point(13, 35)
        Me.ListView_Laender.Name = "ListView_Laender"
        Me.ListView_Laender.ShowItemToolTips = True
        Me.ListView_Laender.Size = New System.Drawing.Size(367, 94)
        Me.ListView_Laender.TabIndex = 36
        Me.ListView_Laender.TabStop = False
        Me.ListView_Laender.UseCompatibleStateImageBehavior = False
        Me.ListView_Laender.View = System.Windows.Forms.View.Details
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
        'TextBox_Bruttopreis
        '
        Me.TextBox_Bruttopreis.Location = New System.Drawing.Point(537, 145)
        Me.TextBox_Bruttopreis.MaxLength = 255
        Me.TextBox_Bruttopreis.Name = "TextBox_Bruttopreis"
        Me.TextBox_Bruttopreis.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_Bruttopreis.TabIndex = 335
        Me.TextBox_Bruttopreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Gray
        Me.Label57.Location = New System.Drawing.Point(534, 129)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 13)
        Me.Label57.TabIndex = 334
        Me.Label57.Text = "Bruttopreis:"
        '
        'TextBox_Steuersatz
        '
        Me.TextBox_Steuersatz.Location = New System.Drawing.Point(537, 193)
        Me.TextBox_Steuersatz.MaxLength = 255
        Me.TextBox_Steuersatz.Name = "TextBox_Steuersatz"
        Me.TextBox_Steuersatz.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_Steuersatz.TabIndex = 337
        Me.TextBox_Steuersatz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_Steuersatz
        '
        Me.Label_Steuersatz.AutoSize = True
        Me.Label_Steuersatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Steuersatz.ForeColor = System.Drawing.Color.Gray
        Me.Label_Steuersatz.Location = New System.Drawing.Point(534, 177)
        Me.Label_Steuersatz.Name = "Label_Steuersatz"
        Me.Label_Steuersatz.Size = New System.Drawing.Size(60, 13)
        Me.Label_Steuersatz.TabIndex = 336
        Me.Label_Steuersatz.Text = "Steuersatz:"
        '
        'TextBox_nettopreis
        '
        Me.TextBox_nettopreis.Enabled = False
        Me.TextBox_nettopreis.Location = New System.Drawing.Point(537, 244)
        Me.TextBox_nettopreis.MaxLength = 255
        Me.TextBox_nettopreis.Name = "TextBox_nettopreis"
        Me.TextBox_nettopreis.Size = New System.Drawing.Size(121, 20)
        Me.TextBox_nettopreis.TabIndex = 340
        Me.TextBox_nettopreis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(534, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 339
        Me.Label1.Text = "errechneter Nettopreis:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.obvirexlogo
        Me.PictureBox2.Location = New System.Drawing.Point(569, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 345
        Me.PictureBox2.TabStop = False
        '
        'lbl_Arbeitsbereich
        '
        Me.lbl_Arbeitsbereich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Arbeitsbereich.ForeColor = System.Drawing.Color.Gray
        Me.lbl_Arbeitsbereich.Location = New System.Drawing.Point(524, 90)
        Me.lbl_Arbeitsbereich.Name = "lbl_Arbeitsbereich"
        Me.lbl_Arbeitsbereich.Size = New System.Drawing.Size(153, 15)
        Me.lbl_Arbeitsbereich.TabIndex = 341
        Me.lbl_Arbeitsbereich.Text = "Business-Software"
        Me.lbl_Arbeitsbereich.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(597, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 16)
        Me.Label4.TabIndex = 343
        Me.Label4.Text = "ERP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(554, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 342
        Me.Label6.Text = "TorleVia"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(632, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 16)
        Me.Label9.TabIndex = 344
        Me.Label9.Text = "2 "
        '
        'FRM_PreisRechner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(678, 366)
        Me.Controls.Add(Me.lbl_Arbeitsbereich)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox_nettopreis)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox_Steuersatz)
        Me.Controls.Add(Me.Label_Steuersatz)
        Me.Controls.Add(Me.TextBox_Bruttopreis)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Panel_RundUmLaender)
        Me.Controls.Add(Me.btn_AuftragSpeichern)
        Me.Controls.Add(Me.btn_auftragabbrechen)
        Me.Controls.Add(Me.lbl_KundenVerwaltungTitel)
        Me.Controls.Add(Me.Label8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_PreisRechner"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelreNo Business Software - Preiskalkulation"
        Me.Panel_RundUmLaender.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_KundenVerwaltungTitel As System.Windows.Forms.Label
    Friend WithEvents btn_AuftragSpeichern As System.Windows.Forms.Button
    Friend WithEvents btn_auftragabbrechen As System.Windows.Forms.Button
    Friend WithEvents Panel_RundUmLaender As System.Windows.Forms.Panel
    Friend WithEvents ListView_Laender As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents TextBox_Bruttopreis As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox_Steuersatz As System.Windows.Forms.TextBox
    Friend WithEvents Label_Steuersatz As System.Windows.Forms.Label
    Friend WithEvents TextBox_nettopreis As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Arbeitsbereich As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
