Imports InaTerm

Public Class CaldaieTest

    <Fact>
    Public Sub J9_CaldaieProblemiPortataEVasoCondiviso()
        Avvia()
        With Principale
            .Tab.SelectedTab = .TabCald
            ' With the default valve DN, the valve flow label starts at 282,35.
            Assert.Equal("282,35", .Qvlvkg.Text)
            Scrivi(.TxtVasoL, "1")
            ' A 1 L vessel is reported as too small, and 35 L clears every problem.
            Assert.Contains("Vaso insufficiente", .LblProbl.Text)
            Scrivi(.TxtVasoL, "35")
            Assert.Equal("Nessun problema", .LblProbl.Text)
            ' Emptying these fields must leave the stored values alone, as the vasolt and kWnom
            ' asserts show; a non-numeric "-" in the power field is ignored the same way.
            For Each campo As TextBox In {.TxtBolloCld, .TxtKWfoc, .txtNumCirc, .TxtH2o, .txtMtsopraVaso, .TxtVasiBl, .TxtVasoL, .txtVolPrePre}
                Scrivi(campo, "")
            Next
            .TxtKWResi.Text = "-"
            Assert.Equal(35, Caldaia(0).vasolt)
            Assert.Equal(100, Caldaia(0).kWnom)
            .TxtKWResi.Text = "600"
            ' A single change to 600 kW raises three separate problems in the same label.
            Assert.Contains("Portata valvole insufficiente", .LblProbl.Text)
            Assert.Contains("Occorrono due valvole di sicurezza", .LblProbl.Text)
            Assert.Contains("Potenzialita' scorrette", .LblProbl.Text)
            .TxtKWResi.Text = "100"
            .CmbDnVsic.SelectedIndex = 1
            ' A larger DN, at index 1, raises the valve flow to 425,7 and clears the flow problem.
            Assert.Equal("425,7", .Qvlvkg.Text)

            Scrivi(.TxtCostruttore, "Alfa")
            .btnAggCaldaia.PerformClick()
            ' btnAggCaldaia appends a blank boiler: index 1 has an empty Costr even though "Alfa"
            ' was typed before the click.
            Assert.Equal("Caldaie (2)", .Tab.TabPages(2).Text)
            Assert.Equal("", Caldaia(1).Costr)
            Scrivi(.TxtCostruttore, "Beta")
            Scrivi(.TxtH2o, "80")
            .btnAggiungiUguale.PerformClick()
            ' btnAggiungiUguale copies the boiler on screen into index 2; nCaldTot becomes 2 while
            ' lblNcald shows the one-based number "3".
            Assert.Equal(2, nCaldTot)
            Assert.Equal("3", .lblNcald.Text)
            Assert.Equal("Beta", Caldaia(2).Costr)
            ' La copia ha i suoi flag: cambiarli non tocca la caldaia da cui è copiata.
            Caldaia(2).bsld(5) = True
            ' bsld is checked on index 1 because boiler 2 was copied from boiler 1.
            Assert.False(Caldaia(1).bsld(5))
            .CmbCondividi.SelectedIndex = 1
            ' condividi 1 means boiler index 2 uses the expansion vessel of the first boiler.
            Assert.Equal(1, Caldaia(2).condividi)

            .BtnPrev.PerformClick()
            .BtnPrev.PerformClick()
            Assert.Equal("1", .lblNcald.Text)
            Assert.Equal("Espansione primaria utilizzata anche da  3 ( 130 L tot.)", .lblCondividi.Text)
            ' Deleting is disabled on the first boiler, and that boiler's label lists the boilers
            ' that share its vessel, with the total litres.
            Assert.False(.btnEliminaCaldaia.Enabled)

            .btnNext.PerformClick()
            .btnEliminaCaldaia.PerformClick()
            ' Deleting index 1 shifts the later boilers down: "Beta" moves to index 1 and keeps
            ' condividi 1, still pointing at the first boiler.
            Assert.Equal(1, nCaldTot)
            Assert.Equal("Beta", Caldaia(1).Costr)
            Assert.Equal(1, Caldaia(1).condividi)
        End With
    End Sub

    <Fact>
    Public Sub J10_ScaricoTermicoScriveLaCaldaia()
        Avvia()
        With Principale
            .Tab.SelectedTab = .TabCald
            Rispondi(Sub() .btnScaricoTermico.PerformClick(),
                     Sub(f)
                         Dim t As frmTermico = CType(f, frmTermico)
                         ' Digitato come l'utente: il filtro DEC cambia il punto in virgola.
                         t.txTermicoKgH.Text = ""
                         ' The first OK comes with the flow field empty; the values asserted below
                         ' come from the second OK, after the fields are filled.
                         t.btnOK.PerformClick()
                         For Each tasto As Char In "350.5"
                             ' Each key goes through Digita, which returns the character the
                             ' field's filter lets through, so the text ends as "350,5" and is
                             ' stored as 350.5.
                             t.txTermicoKgH.Text &= Digita(t.txTermicoKgH, tasto)
                         Next
                         t.txTermicoSistReintegro.Text = "rete idrica"
                         ' The partial option is stored as termicotipor True, and the lock check
                         ' box as termicobl.
                         t.optParziale.Checked = True
                         t.CheckTermicoBlocco.Checked = True
                         t.btnOK.PerformClick()
                     End Sub)
        End With
        With Caldaia(0)
            Assert.Equal(350.5F, .termicokgh)
            Assert.Equal("rete idrica", .termicosist)
            Assert.True(.termicotipor)
            Assert.True(.termicobl)
        End With
    End Sub

    <Fact>
    Public Sub J11_CombustibileSolidoScriveGliOttoFlag()
        Avvia()
        With Principale
            .Tab.SelectedTab = .TabCald
            .CmbComb.SelectedIndex = 0
            ' Fuel index 0 enables the solid-fuel button, and index 3 disables it again.
            Assert.True(.btnSolido.Enabled)
            Rispondi(Sub() .btnSolido.PerformClick(),
                     Sub(f)
                         Dim s As frmSolidi = CType(f, frmSolidi)
                         s._Check1_0.Checked = True
                         s._Check1_3.Checked = True
                         s.btnUscire.PerformClick()
                     End Sub)
            ' The two ticked boxes set positions 0 and 3 of the eight bsld flags, and leave the
            ' other six False.
            Assert.Equal({True, False, False, True, False, False, False, False}, Caldaia(0).bsld)
            .Tab.SelectedTab = .TabDatiImp
            Scrivi(.TxtTmax, "95")
            ' With solid fuel, a maximum temperature above 90 °C is reported.
            Assert.Contains("T. max per comb. solidi <= 90°C", .LblProbl.Text)
            .CmbComb.SelectedIndex = 3
            Assert.False(.btnSolido.Enabled)
        End With
    End Sub

End Class
