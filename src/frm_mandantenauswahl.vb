''' <summary>
''' Lets the user pick one of four entries from the shared Mandant array and records that choice in
''' shared state. Each start button stamps the current time into that entry's LetzterAufruf, saves
''' through SchreibeMandanten, sets Anwendungspfad and Aktivermandant to the entry, and closes the
''' form. The Load handler fills labels and logos, and hides start buttons for entries 2 to 4 when
''' they are inactive or their folder is missing. It then shrinks the form for unused rows and scans
''' command-line arguments so an entry can be chosen without a click.
''' </summary>
Public Class frm_Mandantenauswahl
	Private Sub btn_Mandant1Starten_Click(sender As Object, e As EventArgs) Handles btn_Mandant1Starten.Click
		' The timestamp is set before SchreibeMandanten so that the saved data already includes
		' this launch.
		Mandant(1).LetzterAufruf = Now
		SchreibeMandanten()
		Anwendungspfad = Mandant(1).Pfad
		Aktivermandant = 1
		Me.Close()
	End Sub


	Private Sub btn_Mandant2Starten_Click(sender As Object, e As EventArgs) Handles btn_Mandant2Starten.Click
		Mandant(2).LetzterAufruf = Now
		SchreibeMandanten()
		Anwendungspfad = Mandant(2).Pfad
		Aktivermandant = 2
		Me.Close()
	End Sub

	Private Sub btn_Mandant3Starten_Click(sender As Object, e As EventArgs) Handles btn_Mandant3Starten.Click
		Mandant(3).LetzterAufruf = Now
		SchreibeMandanten()
		Anwendungspfad = Mandant(3).Pfad
		Aktivermandant = 3
		Me.Close()
	End Sub

	Private Sub btn_Mandant4Starten_Click(sender As Object, e As EventArgs) Handles btn_Mandant4Starten.Click
		Mandant(4).LetzterAufruf = Now
		SchreibeMandanten()
		Anwendungspfad = Mandant(4).Pfad
		Aktivermandant = 4
		Me.Close()
	End Sub

	Private Sub frm_Mandantenauswahl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		lbl_MandantBezeichnung1.Text = Mandant(1).Bezeichnung
		lbl_MandantPfad1.Text = Mandant(1).Pfad
		' A default Date has year 1, so a never-launched entry fails the test and its label keeps
		' its designer text.
		If Year(Mandant(1).LetzterAufruf) > 2018 Then lbl_MandantLetzterStart1.Text = Mandant(1).LetzterAufruf.ToString

		' The logo is optional and is loaded only when this file sits in the entry's folder;
		' Image.FromFile keeps the file open while the image is in use.
		If IO.File.Exists(IO.Path.Combine(Mandant(1).Pfad, "mandantenlogo.jpg")) Then
			MandantenLogo1.Image = Image.FromFile(IO.Path.Combine(Mandant(1).Pfad, "mandantenlogo.jpg"))
			MandantenLogo1.Visible = True
		End If

		lbl_MandantBezeichnung2.Text = Mandant(2).Bezeichnung
		lbl_MandantPfad2.Text = Mandant(2).Pfad
		If Year(Mandant(2).LetzterAufruf) > 2018 Then lbl_MandantLetzterStart2.Text = Mandant(2).LetzterAufruf.ToString
		If Mandant(2).Aktiv Then
			btn_Mandant2Starten.Visible = True
		Else
			btn_Mandant2Starten.Visible = False
		End If
		' This runs after the Aktiv check, so a missing folder hides the button even for an active
		' entry, and nodata appears only when the entry was meant to be usable.
		If IO.Directory.Exists(Mandant(2).Pfad) = False Then
			' The red colour also acts as a flag that the command-line loop below reads to refuse
			' this entry.
			lbl_MandantBezeichnung2.ForeColor = Color.Red
			lbl_MandantPfad2.ForeColor = Color.Red
			lbl_MandantLetzterStart2.ForeColor = Color.Red
			btn_Mandant2Starten.Visible = False
			If Mandant(2).Aktiv Then nodata2.Visible = True
		End If
		If IO.File.Exists(IO.Path.Combine(Mandant(2).Pfad, "mandantenlogo.jpg")) Then
			MandantenLogo2.Image = Image.FromFile(IO.Path.Combine(Mandant(2).Pfad, "mandantenlogo.jpg"))
			MandantenLogo2.Visible = True
		End If

		lbl_MandantBezeichnung3.Text = Mandant(3).Bezeichnung
		lbl_MandantPfad3.Text = Mandant(3).Pfad
		If Year(Mandant(3).LetzterAufruf) > 2018 Then lbl_MandantLetzterStart3.Text = Mandant(3).LetzterAufruf.ToString
		If Mandant(3).Aktiv Then
			btn_Mandant3Starten.Visible = True
		Else
			btn_Mandant3Starten.Visible = False
		End If
		If IO.Directory.Exists(Mandant(3).Pfad) = False Then
			lbl_MandantBezeichnung3.ForeColor = Color.Red
			lbl_MandantPfad3.ForeColor = Color.Red
			lbl_MandantLetzterStart3.ForeColor = Color.Red
			btn_Mandant3Starten.Visible = False
			If Mandant(3).Aktiv Then nodata3.Visible = True
		End If
		If IO.File.Exists(IO.Path.Combine(Mandant(3).Pfad, "mandantenlogo.jpg")) Then
			MandantenLogo3.Image = Image.FromFile(IO.Path.Combine(Mandant(3).Pfad, "mandantenlogo.jpg"))
			MandantenLogo3.Visible = True
		End If

		lbl_MandantBezeichnung4.Text = Mandant(4).Bezeichnung
		lbl_MandantPfad4.Text = Mandant(4).Pfad
		If Year(Mandant(4).LetzterAufruf) > 2018 Then lbl_MandantLetzterStart4.Text = Mandant(4).LetzterAufruf.ToString
		If Mandant(4).Aktiv Then
			btn_Mandant4Starten.Visible = True
		Else
			btn_Mandant4Starten.Visible = False
		End If
		If IO.Directory.Exists(Mandant(4).Pfad) = False Then
			lbl_MandantBezeichnung4.ForeColor = Color.Red
			lbl_MandantPfad4.ForeColor = Color.Red
			lbl_MandantLetzterStart4.ForeColor = Color.Red
			btn_Mandant4Starten.Visible = False
			If Mandant(4).Aktiv Then nodata4.Visible = True
		End If
		If IO.File.Exists(IO.Path.Combine(Mandant(4).Pfad, "mandantenlogo.jpg")) Then
			MandantenLogo4.Image = Image.FromFile(IO.Path.Combine(Mandant(4).Pfad, "mandantenlogo.jpg"))
			MandantenLogo4.Visible = True
		End If

		' Inactive entry 4 gives 544; if entry 3 is also inactive, the height becomes 458. If only
		' entry 3 is inactive, the height stays unchanged.
		If Mandant(4).Aktiv = False Then
			Me.Height = 544
			If Mandant(3).Aktiv = False Then Me.Height = 458
		End If

		'Kontrolle ob Programm direkt übergeben wurde
		For Each Letzterstart As String In My.Application.CommandLineArgs()
			' The match is a case-insensitive substring test, so an argument such as "/Mandant2"
			' selects entry 2. The red colour is the only gate here, and the Aktiv flag is not
			' checked. Label 1 is never turned red, so entry 1 always passes. With ElseIf, an
			' argument containing several names picks the lowest number.
			If InStr(LCase(Letzterstart), "mandant1") <> 0 And lbl_MandantBezeichnung1.ForeColor <> Color.Red Then
				Mandant(1).LetzterAufruf = Now
				SchreibeMandanten()
				Anwendungspfad = Mandant(1).Pfad
				Aktivermandant = 1
				' Close does not leave the loop, so a later argument matching another entry runs
				' its branch too, and its values are the ones kept.
				Me.Close()
			ElseIf InStr(LCase(Letzterstart), "mandant2") <> 0 And lbl_MandantBezeichnung2.ForeColor <> Color.Red Then
				Mandant(2).LetzterAufruf = Now
				SchreibeMandanten()
				Anwendungspfad = Mandant(2).Pfad
				Aktivermandant = 2
				Me.Close()
			ElseIf InStr(LCase(Letzterstart), "mandant3") <> 0 And lbl_MandantBezeichnung3.ForeColor <> Color.Red Then
				Mandant(3).LetzterAufruf = Now
				SchreibeMandanten()
				Anwendungspfad = Mandant(3).Pfad
				Aktivermandant = 3
				Me.Close()
			ElseIf InStr(LCase(Letzterstart), "mandant4") <> 0 And lbl_MandantBezeichnung4.ForeColor <> Color.Red Then
				Mandant(4).LetzterAufruf = Now
				SchreibeMandanten()
				Anwendungspfad = Mandant(4).Pfad
				Aktivermandant = 4
				Me.Close()
			End If
		Next
	End Sub


End Class
