Imports InaTerm

Public Class DatiTest

    <Fact>
    Public Sub J7_SedeECopieSulDenunciante()
        Avvia()
        With Principale
            .cmbSedi.SelectedIndex = 6
            ' Office index 6 fills sede ROMA and CAP 00100, and leaves the address empty.
            Assert.Equal("ROMA", .ISPESL_sede.Text)
            Assert.Equal("", .ISPESL_indirizzo.Text)
            Assert.Equal("00100", .ISPESL_CAP.Text)

            .Ditta_cognome.Text = "Rossi"
            .Ditta_Titolare_nome.Text = "Mario"
            .Ditta_citta.Text = "Pisa"
            .btnCopiaInstallatore.PerformClick()
            ' Copying the installer fills the applicant's name, surname and city and ticks
            ' ChkDellaDitta.
            Assert.Equal("Installatore", .Denunciante_qualifica.Text)
            Assert.Equal("Rossi", .Denunciante_cognome.Text)
            Assert.Equal("Mario", .Denunciante_nome.Text)
            Assert.Equal("Pisa", .Denunciante_citta.Text)
            Assert.True(.ChkDellaDitta.Checked)

            .Utente_indir.Text = "Via Po 1"
            .Utente_citta.Text = "Lucca"
            .btnCopiaUtente.PerformClick()
            ' Copying the user overwrites only address and city, keeps the surname copied earlier
            ' and clears ChkDellaDitta.
            Assert.Equal("Via Po 1", .Denunciante_indirizzo.Text)
            Assert.Equal("Lucca", .Denunciante_citta.Text)
            Assert.Equal("Rossi", .Denunciante_cognome.Text)
            Assert.False(.ChkDellaDitta.Checked)
        End With
    End Sub

    <Fact>
    Public Sub J8_AltezzeTemperaturaETaraturaConIControlliDelCodice()
        Avvia()
        With Principale
            .Tab.SelectedTab = .TabDatiImp
            ' 68 m is refused and the field is reset to "10"; 30 m is refused for the safety valve
            ' and hi stays 10; 20 m is accepted and the precharge label becomes 2,3.
            Assert.Equal({"Eccessivo, non ti pare?"}, Rispondi(Sub() Scrivi(.TxtHi, "68")))
            Assert.Equal("10", .TxtHi.Text)
            Assert.Equal({"Troppo alta per la v. di sicurezza"}, Rispondi(Sub() Scrivi(.TxtHi, "30")))
            Assert.Equal(10, hi)
            Scrivi(.TxtHi, "20")
            Assert.Equal(20, hi)
            Assert.Equal("2,3", .lbPrecarica.Text)

            Scrivi(.TxtTmax, "100")
            ' A 100 °C maximum gives an expansion factor of 0.0421, compared with the 0,03469 used
            ' at the default temperature.
            Assert.Equal(0.0421F, espansione, 6)

            ' "2" e "2,25" non superano la precarica di 2,3 bar: la combo sale fino a "2,5".
            Assert.Equal({"Taratura troppo bassa", "Taratura troppo bassa"}, Rispondi(Sub() .CmbPrexV.SelectedIndex = 2))
            ' Each refused step shows one message, so there are two, and the index ends at 4 with
            ' pValvSic 2.5.
            Assert.Equal(2.5F, pValvSic)
            Assert.Equal(4, pValvSicNdx)
            Scrivi(.txtSovra, "20")
            ' The overpressure percentage is shown next to the setting: 2,5 with 20 gives "2,5
            ' (+20 %)".
            Assert.Equal("2,5 (+20 %)", .lblPressV.Text)

            Scrivi(.txtH2oAp, "750")
            Assert.Equal(750, acqua)
            Scrivi(.TxtPmin, "1,5")
            Assert.Equal(1.5F, PrexMin)
            .CmbDest.SelectedIndex = 4
            ' Destination index 4 is stored directly as ndxDest.
            Assert.Equal(4, ndxDest)
            ' Un campo lasciato vuoto non cambia il valore.
            For Each campo As TextBox In {.TxtHi, .TxtHi3, .txtSovra, .TxtTmax, .txtH2oAp, .TxtPmin}
                Scrivi(campo, "")
            Next
            Assert.Equal(20, hi)
            Assert.Equal(750, acqua)
            Assert.Equal(1.5F, PrexMin)
            .CheckBlkPompe.Checked = True
            .CheckModulare.Checked = True
            ' Ticking CheckModulare after the pump lock leaves bstoppompe True.
            Assert.True(bstoppompe)
        End With
    End Sub

    <Fact>
    Public Sub J13_CampiNumericiRifiutanoLettereEConvertonoIlPunto()
        Avvia()
        With Principale
            .TxtHi.Text = "10"
            ' Digita returns ChrW(0) for a refused key: a letter is refused, "." turns into ","
            ' while the text has no comma, a second separator is refused, and so is a separator in
            ' an empty field.
            Assert.Equal(ChrW(0), Digita(.TxtHi, "a"c))
            Assert.Equal(","c, Digita(.TxtHi, "."c))
            Assert.Equal("5"c, Digita(.TxtHi, "5"c))
            .TxtHi.Text = "10,5"
            Assert.Equal(ChrW(0), Digita(.TxtHi, ","c))
            .TxtHi.Text = ""
            Assert.Equal(ChrW(0), Digita(.TxtHi, "."c))

            ' The temperature field takes no decimal separator at all, and backspace passes
            ' through; the protocol and CAP fields refuse letters.
            Assert.Equal(ChrW(0), Digita(.TxtTmax, "."c))
            Assert.Equal("7"c, Digita(.TxtTmax, "7"c))
            Assert.Equal(ChrW(8), Digita(.TxtTmax, ChrW(8)))
            Assert.Equal(ChrW(0), Digita(.txtProt, "x"c))
            Assert.Equal(ChrW(0), Digita(.ISPESL_CAP, "x"c))
        End With
    End Sub

End Class
