Imports InaTerm

Public Class AvvioTest

    <Fact>
    Public Sub J1_AvvioSenzaIniMostraAvvisoEDialogoPoiNuovoChiuso()
        ' With no INI text, startup first reports the missing INI and then shows frmApCh; the
        ' asserts below are the defaults of the closed new plant this leaves open.
        Avvia()
        Assert.Equal({"File INI mancante, verrà ricreato", "frmApCh"}, Messaggi)
        With Principale
            Assert.Equal(10, .cmbSedi.Items.Count)
            Assert.Equal("Milano (MI)", .cmbSedi.Items(0))
            Assert.True(chiuso)
            Assert.EndsWith("NuovoChiuso.idn", nomelav)
            Assert.Equal("90", .TxtTmax.Text)
            Assert.Equal("3", .CmbPrexV.SelectedItem)
            ' nCaldTot is the index of the last boiler, not a count: it is 0 here while the tab
            ' already shows one boiler.
            Assert.Equal(0, nCaldTot)
            Assert.Equal("Caldaie (1)", .Tab.TabPages(2).Text)
            Assert.Equal("Nessun problema", .LblProbl.Text)
        End With

        Dim recente As String = Percorso("recente.idn")
        ' The second INI line becomes Citta and the third becomes a recent-file entry, which
        ' appears as FileMenu item 11 with the path in its Tag; with the INI present, the
        ' missing-INI message is gone.
        Avvia("File di configurazione per INATERM" & vbLf & "Pisa" & vbLf & recente & vbLf)
        Assert.Equal({"frmApCh"}, Messaggi)
        Assert.Equal("Pisa", Citta)
        Assert.Equal(recente, Principale.FileMenu.DropDownItems(11).Tag)

        ' ESISTENTE e poi Annulla: un impianto chiuso nuovo, che Salva scrive.
        Avvia(alDialogo:=Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick())
        ' After Cancel the plant has a NuovoChiuso name, and mnuSalva must still write it to that
        ' path.
        Assert.True(chiuso)
        Assert.Equal("3", Principale.CmbPrexV.SelectedItem)
        Principale.mnuSalva.PerformClick()
        Assert.True(File.Exists(nomelav))
        File.Delete(nomelav)

        ' ESISTENTE e poi un file difettoso: dopo il messaggio, lo stesso impianto chiuso nuovo.
        Dim rotto As String = Percorso("rotto.idn")
        File.WriteAllLines(rotto, {"riga uno", "riga due", "riga tre"})
        Avvia(alDialogo:=ScegliFile(rotto))
        ' This Avvia passes no INI text, so the missing-INI message comes back first; the
        ' three-line file is refused after the dialog, and the plant stays a new closed one.
        Assert.Equal({"File INI mancante, verrà ricreato", "frmApCh", "File difettoso"}, Messaggi)
        Assert.True(chiuso)
        Principale.mnuSalva.PerformClick()
        Assert.True(File.Exists(nomelav))
        File.Delete(nomelav)
    End Sub

    <Fact>
    Public Sub J18_InfoMostraLaVersione()
        Avvia()
        Dim versione As String = Nothing
        Rispondi(Sub() Principale.InfoToolStripMenuItem.PerformClick(),
                 Sub(f)
                     ' The label is read inside the callback, before the form is closed.
                     versione = CType(f, AboutBox1).lblVersione.Text
                     f.Close()
                 End Sub)
        Assert.Equal("Versione " & GetType(frmMain).Assembly.GetName.Version.ToString, versione)
    End Sub

    <Fact>
    Public Sub J19_LaGuidaEAccantoAllEseguibile()
        Avvia()
        ' helpfile is a non-public instance field of frmMain, so it is read through reflection.
        Dim guida As String = CStr(GetType(frmMain).GetField("helpfile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Principale))
        Assert.True(File.Exists(guida))
        ' Nothing is asserted after the click: the test only needs the Help command not to throw.
        Principale.HelpMenu.PerformClick()
    End Sub

End Class
