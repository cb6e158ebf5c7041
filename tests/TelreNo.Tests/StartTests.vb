''' <summary>
''' Checks that start-up ran without error, created all ten database files in the data folder,
''' showed the main form and the start page, and loaded "Rechnung" as order type 1.
''' </summary>
Public Class StartTests

    <Test>
    Public Sub Start_InstalliertDatenbankenUndZeigtStartseite()
        Assert.IsNull(Testumgebung.Startfehler)
        For Each Datenbank In {"Artikel_DB.erp2", "Auftraege_DB.erp2", "Bestellungen_DB.erp2", "Fiscal_DB.erp2", "Global_DB.erp2", "Kassenbuch_DB.erp2", "Kunden_DB.erp2", "Mail_DB.erp2", "Onlineshop.erp2", "Wiedervorlagen_DB.erp2"}
            Assert.IsTrue(File.Exists(Path.Combine(Testumgebung.Datenordner, Datenbank)), Datenbank)
        Next
        Assert.IsTrue(Testumgebung.HauptformWarSichtbar)
        Assert.IsTrue(Testumgebung.StartseiteWarSichtbar)
        Assert.AreEqual("Rechnung", AuftragsTypen(1).Bezeichnung)
    End Sub
End Class
