Imports InaTerm

''' <summary>
''' Tests that drive the main form's menus, as a user would, and check the RTF and PDF files written
''' into the test folder. Each test first calls Avvia, so it starts from a new main form and an
''' empty folder.
''' </summary>
Public Class StampaTest

    ''' <summary>
    ''' Impianto chiuso di due caldaie, la seconda sul vaso della prima, salvato nella cartella del
    ''' test.
    ''' </summary>
    Private Shared Sub DueCaldaie(nome As String)
        With Principale
            .cmbSedi.SelectedIndex = 6
            .Utente_resp.Text = "Bianchi Spa"
            .Impianto_indirizzo.Text = "Via Roma 5"
            .Denunciante_cognome.Text = "Rossi"
            .Ditta_nomeDitta.Text = "Termoidraulica Verdi"
            .Tab.SelectedTab = .TabCald
            ' Scrivi also raises LostFocus, so the form handles the value as if the user had left
            ' the field.
            Scrivi(.TxtCostruttore, "Alfa")
            .btnAggCaldaia.PerformClick()
            ' After btnAggCaldaia, the same field takes the second boiler's maker. J17 expects
            ' both Alfa and Beta in the PDF.
            Scrivi(.TxtCostruttore, "Beta")
            .CmbCondividi.SelectedIndex = 1
            .BtnPrev.PerformClick()
        End With
        ' The saved name is the base of the outputs. For "bollo", the letter is written as
        ' bollo_Bollo.rtf.
        SalvaCome(Percorso(nome & ".idn"))
    End Sub

    Private Shared Function Leggi(nome As String) As String
        ' Code page 1252 matches the \ansicpg1252 header, so accented text such as "È installata"
        ' compares equal.
        Return File.ReadAllText(Percorso(nome), Text.Encoding.GetEncoding(1252))
    End Function

    ''' <summary>
    ''' Il testo del PDF, una voce a pagina.
    ''' </summary>
    Private Shared Function Pagine(nome As String) As String()
        ' The "-" argument sends the text to standard output. The path is quoted so that spaces in
        ' the temp folder survive.
        Dim info As New Diagnostics.ProcessStartInfo("pdftotext", """" & Percorso(nome) & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using p As Diagnostics.Process = Diagnostics.Process.Start(info)
            ' Reading everything before WaitForExit keeps a full output pipe from blocking
            ' pdftotext while this waits.
            Dim testo As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            ' pdftotext closes each page with a form feed, so Split leaves one extra piece at the
            ' end. For example, "a\fb\f" splits into {"a","b",""}, and Take(2) keeps only the two
            ' pages.
            Return testo.Split(ChrW(12)).Take(testo.Count(Function(c) c = ChrW(12))).ToArray
        End Using
    End Function

    <Fact>
    Public Sub J14_LetteraConIDatiDelFormECircuitiBarrati()
        ' With no alDialogo, the frmApCh dialog is answered with CHIUSO.
        Avvia()
        DueCaldaie("bollo")
        ' Inside Rispondi, any message box the command opens is answered Yes, so the call does not
        ' block.
        Rispondi(Sub() Principale.mnuBollo.PerformClick())
        Dim testo As String = Leggi("bollo_Bollo.rtf")
        Assert.StartsWith("{\rtf1", testo)
        Assert.Contains("Dipartimento di ROMA", testo)
        Assert.Contains("UTENTE: Bianchi Spa", testo)
        Assert.Contains("Il sottoscritto Rossi", testo)
        Assert.Contains("della ditta Termoidraulica Verdi", testo)
        ' With no extra circuit, the circuits line is written struck through.
        Assert.Contains("\strike\f3\f16\fs22 - Mod. RR/Circuiti \cf0\strike0 Nessun circuito aggiuntivo", testo)
    End Sub

    <Fact>
    Public Sub J15_RelazioneVasoSingoloCondivisoEAperto()
        Avvia()
        Principale.Tab.SelectedTab = Principale.TabCald
        ' The lambda answers only the first modal dialog that is neither a message nor frmApCh,
        ' because Rispondi clears AlDialogo before calling it.
        Rispondi(Sub() Principale.btnScaricoTermico.PerformClick(),
                 Sub(f)
                     Dim t As frmTermico = CType(f, frmTermico)
                     t.txTermicoKgH.Text = "150"
                     t.optParziale.Checked = True
                     t.btnOK.PerformClick()
                 End Sub)
        SalvaCome(Percorso("singolo.idn"))
        Rispondi(Sub() Principale.mnuRelazione.PerformClick())
        Dim testo As String = Leggi("singolo_Relazione.rtf")
        Assert.Contains("reintegro di tipo parziale.", testo)
        Assert.Contains("È installata", testo)
        Assert.StartsWith("{\rtf1\ansi\ansicpg1252\deff0\deflang1040{\fonttbl{\f0\fswiss\fcharset0 Arial;}{\f1", testo)
        Assert.Contains("Volume del vaso Vn: = Ve / (1 - P1 / P2 ) \tab Vn\tab 4,0\tab L", testo)

        DueCaldaie("condiviso")
        Rispondi(Sub() Principale.mnuRelazione.PerformClick())
        testo = Leggi("condiviso_Relazione.rtf")
        Assert.Contains("Vaso per caldaie n.  1, 2", testo)
        Assert.Contains("Pa\tab 3,30\tab bar", testo)
        ' P2 è Pa più 1 bar più il dislivello di 1 m.
        Assert.Contains("Pressione finale P2: = 3,30+1,0/10 + 1 =\tab \tab 4,40\tab bar (ass.)", testo)
        Assert.Contains("Vn\tab 7\tab L", testo)

        ' This is called outside Rispondi, so a modal dialog opened here would have no timer to
        ' answer it.
        Principale.mnuNuovoA.PerformClick()
        SalvaCome(Percorso("aperto.idn"))
        Rispondi(Sub() Principale.mnuRelazione.PerformClick())
        testo = Leggi("aperto_Relazione.rtf")
        Assert.Contains("Tubo di sicurezza (protetto dal gelo) diametro interno\tab 32,0\tab mm", testo)
        Assert.Contains("Tubo di carico (protetto dal gelo) diametro interno\tab 25,0\tab mm", testo)
    End Sub

    <Fact>
    Public Sub J16_DichiarazioniDietroLIntestazione()
        Avvia()
        SalvaCome(Percorso("dich.idn"))
        Rispondi(Sub() Principale.mnuDichiara.PerformClick())
        ' Avvia copies intest.rtf next to the executable, and the output is compared against that
        ' copy.
        Dim intestazione As String = File.ReadAllText(Path.Combine(Application.StartupPath, "intest.rtf"))
        Dim testo As String = Leggi("dich_Dichiarazioni.rtf")
        ' The header's last character is dropped, so the declarations text must follow the rest of
        ' the header directly.
        Assert.StartsWith(intestazione.Substring(0, intestazione.Length - 1) & "\plain\qc\f8\fs14 \par \par \plain\b\f8 DICHIARAZIONI", testo)
        Assert.EndsWith("Firma del Tecnico }", testo)
    End Sub

    <Fact>
    Public Sub J17_ModuliPdfUnaPaginaPerCaldaiaEICircuiti()
        Avvia()
        DueCaldaie("moduli")
        With Principale
            .Tab.SelectedTab = .TabCirc
            ' Filling the circuit fields adds the fifth page, which carries "Nord" and "120".
            Scrivi(.C1a, "Nord")
            Scrivi(.C1b, "120")
            Rispondi(Sub() .mnuPDF.PerformClick())
            Dim testi As String() = Pagine("moduli.pdf")
            Assert.Equal(5, testi.Length)
            Assert.Contains("Mod. RD", testi(0))
            Assert.Contains("Via Roma 5", testi(0))
            Assert.Contains("Bianchi Spa", testi(0))
            Assert.Contains("232,0", testi(0))
            Assert.Contains("Alfa", testi(1))
            Assert.Contains("Beta", testi(1))
            Assert.Contains("Mod. RR/Generatori", testi(3))
            Assert.Contains("282,4", testi(2))
            Assert.Contains("Nord", testi(4))
            Assert.Contains("120", testi(4))

            ' With C1a empty and C1b still 120, the circuits page is left out and four pages
            ' remain.
            Scrivi(.C1a, "")
            Rispondi(Sub() .mnuPDF.PerformClick())
            Assert.Equal(4, Pagine("moduli.pdf").Length)

            .mnuNuovoA.PerformClick()
            SalvaCome(Percorso("aperto.idn"))
            Rispondi(Sub() .mnuPDF.PerformClick())
            ' The new document saved as aperto.idn gives three pages, and the last one carries
            ' "500".
            testi = Pagine("aperto.pdf")
            Assert.Equal(3, testi.Length)
            Assert.Contains("500", testi(2))
        End With
    End Sub

End Class
