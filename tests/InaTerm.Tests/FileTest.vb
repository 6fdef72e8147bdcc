Imports InaTerm

Public Class FileTest

    <Fact>
    Public Sub J2_NuovoApertoRiportaIValoriIniziali()
        Avvia()
        With Principale
            .ISPESL_sede.Text = "ROMA"
            .Tab.SelectedTab = .TabCald
            .btnAggCaldaia.PerformClick()
            ' Adding a boiler makes nCaldTot 1, so the asserts below show that mnuNuovoA resets it
            ' to 0.
            Assert.Equal(1, nCaldTot)
            .mnuNuovoA.PerformClick()
            ' mnuNuovoA starts an open plant: chiuso False, a NuovoAperto name, office fields
            ' cleared, and MetroPiu back to 10.
            Assert.False(chiuso)
            Assert.EndsWith("NuovoAperto.idn", nomelav)
            Assert.Equal("", .ISPESL_sede.Text)
            Assert.Equal(0, nCaldTot)
            Assert.Equal(10, Caldaia(0).MetroPiu)
            ' Bollo 5 bar e altezza 10 m (1 bar): basta; 0,5 bar no.
            Assert.DoesNotContain("Bollo caldaia insufficiente", .lblContVA.Text)
            ' 0,5 bar is under the 1 bar of a 10 m height, so the warning appears.
            Scrivi(.TxtBolloCld, "0,5")
            Assert.Contains("Bollo caldaia insufficiente", .lblContVA.Text)
            .Tab.SelectedIndex = 1
            ' Tab 1 shows pnlGenA only for an open plant; mnuNuovoC hides it again.
            Assert.True(.pnlGenA.Visible)
            .mnuNuovoC.PerformClick()
            Assert.True(chiuso)
            Assert.False(.pnlGenA.Visible)
        End With
    End Sub

    <Fact>
    Public Sub J3_ApriRiempieIlFormEAggiungeAiRecenti()
        Avvia()
        Dim file As String = Percorso("apri.idn")
        With Principale
            .Impianto_Citta.Text = "Pisa"
            SalvaCome(file)
            .mnuNuovoC.PerformClick()
            ' CheckMono and the boiler tab are changed after saving, so the asserts show that Apri
            ' restores the saved values and returns to tab 0.
            .CheckMono.Checked = True
            .Tab.SelectedTab = .TabCald
            Rispondi(Sub() .mnuApri.PerformClick(), ScegliFile(file))
            Assert.Equal("Pisa", .Impianto_Citta.Text)
            Assert.False(.CheckMono.Checked)
            Assert.Equal(0, .Tab.SelectedIndex)
            Assert.Equal("INAIL - " & file, .Text)
            ' Opening the file sets the title, and makes the file the only recent entry, which is
            ' also FileMenu item 11.
            Assert.Equal({file}, Ultimi4File)
            Assert.Equal(file, .FileMenu.DropDownItems(11).Tag)
            ' Annullare il dialogo lascia l'impianto aperto com'è.
            Scrivi(.TxtCostruttore, "Gamma")
            Rispondi(Sub() .mnuApri.PerformClick(), Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick())
            Assert.Equal("Gamma", Caldaia(0).Costr)

            Dim rotto As String = Percorso("rotto.idn")
            ' A two-line file with a valid-looking header is still refused as defective.
            IO.File.WriteAllText(rotto, "INAIL-NET" & vbCrLf & "ROMA")
            Assert.Equal({"File difettoso"}, Rispondi(Sub() .mnuApri.PerformClick(), ScegliFile(rotto)))
        End With
    End Sub

    <Fact>
    Public Sub J4_SalvaERileggiRestituisconoLoStessoImpianto()
        Avvia()
        Dim file As String = Percorso("impianto.idn")
        With Principale
            For Each t As TextBox In .TabDatiAn.Controls.OfType(Of TextBox)
                ' Each text box gets its own name as text, so the read-back loop can compare each
                ' field with its name.
                t.Text = t.Name
            Next
            Scrivi(.TxtHi, "12")
            .CmbDest.SelectedIndex = 9
            .CheckMono.Checked = True
            .Tab.SelectedTab = .TabCald
            Scrivi(.TxtCostruttore, "Alfa")
            .btnAggCaldaia.PerformClick()
            Scrivi(.TxtCostruttore, "Beta")
            Scrivi(.TxtBolloCld, "6,5")
            Scrivi(.TxtVasiBl, "2,5")
            .CmbCondividi.SelectedIndex = 1
            Scrivi(.C2a, "Nord")
            Scrivi(.C2b, "120,5")
            SalvaCome(file)
            Scrivi(.TxtNota1, "nota")
            ' mnuSalva writes back to the file chosen in SalvaCome, which is why the note typed
            ' later is read back.
            .mnuSalva.PerformClick()

            .mnuNuovoA.PerformClick()
            Assert.True(Leggi(file))
            For Each t As TextBox In .TabDatiAn.Controls.OfType(Of TextBox)
                Assert.Equal(t.Name, t.Text)
            Next
            ' Leggi brings back the closed plant type even though mnuNuovoA had made the plant
            ' open.
            Assert.True(chiuso)
            Assert.Equal(12, hi)
            Assert.Equal(9, ndxDest)
            Assert.True(bmonofase)
            ' nCaldTot 1 means two boilers, index 0 and 1.
            Assert.Equal(1, nCaldTot)
            Assert.Equal("Alfa", Caldaia(0).Costr)
            Assert.Equal("Beta", Caldaia(1).Costr)
            Assert.Equal("nota", Caldaia(1).nota1)
            Assert.Equal(6.5F, Caldaia(1).pmax)
            Assert.Equal(2.5F, Caldaia(1).VasiBollo)
            Assert.Equal(1, Caldaia(1).condividi)
            Assert.Equal("Nord", Circuito(1).nome)
            Assert.Equal(120.5F, Circuito(1).H2o)
        End With
    End Sub

    <Fact>
    Public Sub J5_RecentiApronoIlFileTolgonoQuelloMancanteEFinisconoNellIni()
        Avvia()
        Dim file As String = Percorso("recente.idn")
        With Principale
            .Impianto_Citta.Text = "Lucca"
            SalvaCome(file)
            .mnuNuovoC.PerformClick()
            Rispondi(Sub() .mnuApri.PerformClick(), ScegliFile(file))
            .Impianto_Citta.Text = ""
            .FileMenu.DropDownItems(11).PerformClick()
            ' The recent item reopens the saved file and puts the city back.
            Assert.Equal("Lucca", .Impianto_Citta.Text)

            IO.File.Delete(file)
            ' A missing file is reported and removed from Ultimi4File, and the menu drops back to
            ' 11 items, so item 11 was the only recent entry.
            Assert.Equal({"File non trovato"}, Rispondi(Sub() .FileMenu.DropDownItems(11).PerformClick()))
            Assert.Empty(Ultimi4File)
            Assert.Equal(11, .FileMenu.DropDownItems.Count)

            SalvaCome(file)
            Rispondi(Sub() .mnuApri.PerformClick(), ScegliFile(file))
            ' Exit writes the INI: the header, an empty city line because no Citta was set, then
            ' the recent file.
            .mnuEsci.PerformClick()
        End With
        Dim ini As String() = IO.File.ReadAllLines(Path.Combine(Application.StartupPath, "Inaterm.ini"))
        Assert.Equal({"File di configurazione per INATERM", "", file}, ini)
    End Sub

    <Fact>
    Public Sub J6_ImportaInstallatorePrendeSoloLaDitta()
        Avvia()
        Dim file As String = Percorso("ditta.idn")
        With Principale
            .Ditta_nomeDitta.Text = "Termoidraulica Verdi"
            .Ditta_Titolare_nome.Text = "Luca"
            .Utente_resp.Text = "Bianchi"
            SalvaCome(file)
            .mnuNuovoC.PerformClick()
            Rispondi(Sub() .mnuLeggiDitta.PerformClick(), ScegliFile(file))
            ' Importing the installer takes only the company fields from the file: the user's
            ' responsible person stays empty.
            Assert.Equal("Termoidraulica Verdi", .Ditta_nomeDitta.Text)
            Assert.Equal("Luca", .Ditta_Titolare_nome.Text)
            Assert.Equal("", .Utente_resp.Text)
        End With
    End Sub

End Class
