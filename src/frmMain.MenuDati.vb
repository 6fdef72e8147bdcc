' Handles the main form's menus and its data-entry fields: opening, saving and reloading plant
' files, keeping a recent-files list under the File menu, and checking boiler values as each field
' loses focus. Every way of opening a file (menu, recent list, command line) calls Leggi first.
' Only on success does it set nomelav, record the path with AddMRU, retitle the window and refresh
' with AggiornaC_A. Load runs the startup order: numeric checks, sedi and ini reading, an optional
' command-line file, a choice dialog when nothing is loaded, then drawing boilers and circuits.
' Caldaia is resized to upper bound nCaldTot, and Ncaldaia is the boiler on screen.
Imports System.IO



Partial Public Class frmMain


    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Called from the Apri menu and from frmMain_Load with sender = Me. The closing block depends
    ''' on that sender. A cancelled dialog reads nothing and leaves nomelav as it was.
    ''' </summary>
    Private Sub mnuApriFile(sender As System.Object, e As System.EventArgs) Handles mnuApri.Click
        Dim dlgFile As New OpenFileDialog
        ' The comparison is true only for a non-empty folder setting, so an empty setting leaves
        ' the dialog on its default folder.
        If dfDirectory > "" Then
            dlgFile.InitialDirectory = dfDirectory
        End If

        dlgFile.Filter = "File di Denuncia INAIL (*.idn)|*.idn"
        If dlgFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Carica il file
            If Leggi(dlgFile.FileName) Then
                ' nomelav changes only after Leggi returns True, so a file that fails to read
                ' never becomes the target of a later Salva.
                nomelav = dlgFile.FileName
                Call AddMRU(nomelav)
                Me.Text = "INAIL - " & nomelav
                AggiornaC_A()
            Else
                MessageBox.Show("File difettoso", "Errore file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
        If sender Is Me And nomelav = "" Then
            ' At start, where frmMain_Load passes Me and nomelav is still empty, a cancelled dialog
            ' or a damaged file does not leave the form empty: chiuso is set and a new closed
            ' plant is started, with its name, as CHIUSO does. From the menu the plant is kept.
            chiuso = True
            Call NuovoImp()
        End If
    End Sub

    Private Sub mnuBollo_Click(sender As Object, e As EventArgs) Handles mnuBollo.Click
        mdStampa.BolloRTF()
    End Sub

    Private Sub mnuRelazione_Click(sender As Object, e As EventArgs) Handles mnuRelazione.Click
        mdStampa.Relazione()
    End Sub

    Private Sub mnuPDF_Click(sender As Object, e As EventArgs) Handles mnuPDF.Click
        mdStampa.StampaPDF()
    End Sub

    ''' <summary>
    ''' nomelav is switched to the chosen path before Salva runs. The plain Salva menu then keeps
    ''' writing to this new path.
    ''' </summary>
    Private Sub mnuSaveAs_Click(sender As Object, e As EventArgs) Handles mnuSaveAs.Click
        Dim dlgFile As New SaveFileDialog
        If dfDirectory > "" Then
            dlgFile.InitialDirectory = dfDirectory
        Else
            ' Unlike the open dialogs, saving falls back to the Documents folder when no folder is
            ' set.
            dlgFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If

        dlgFile.Filter = "File di INATERM (*.idn)|*.idn"

        If dlgFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            nomelav = dlgFile.FileName
            Call Salva()
            Me.Text = "INATERM - " & nomelav
        End If

    End Sub

    Private Sub mnuEsci_Click(sender As Object, e As EventArgs) Handles mnuEsci.Click
        Close()
    End Sub

    ''' <summary>
    ''' Reads the chosen file only through LeggiDitta. Unlike opening, it leaves nomelav, the window
    ''' title and the recent list unchanged, so the current file stays the save target.
    ''' </summary>
    Private Sub mnuLeggiDitta_Click(sender As Object, e As EventArgs) Handles mnuLeggiDitta.Click
        Dim dlgFile As New OpenFileDialog

        If dfDirectory > "" Then
            dlgFile.InitialDirectory = dfDirectory
        End If

        dlgFile.Filter = "File di INATERM (*.idn)|*.idn"
        If dlgFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Carica il file
            If Not LeggiDitta(dlgFile.FileName) Then
                MessageBox.Show("File difettoso", "Errore file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub


    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub mnuSalva_Click(sender As Object, e As EventArgs) Handles mnuSalva.Click
        Salva()
    End Sub

    ''' <summary>
    ''' Circuits are cleared before chiuso is set and NuovoImp builds the new plant, and the view is
    ''' refreshed last. mnuNuovoA_Click follows the same steps and differs only in setting chiuso to
    ''' False.
    ''' </summary>
    Private Sub mnuNuovoC_Click(sender As Object, e As EventArgs) Handles mnuNuovoC.Click
        ZeroCirc()
        chiuso = True
        NuovoImp()
        AggiornaC_A()
        Exit Sub
    End Sub

    Private Sub mnuNuovoA_Click(sender As Object, e As EventArgs) Handles mnuNuovoA.Click
        ZeroCirc()
        chiuso = False
        NuovoImp()
        AggiornaC_A()
    End Sub

    Private Sub HelpMenu_Click(sender As Object, e As EventArgs) Handles HelpMenu.Click
        Help.ShowHelp(Me, helpfile, HelpNavigator.TableOfContents)
    End Sub

    Private Sub mnuDichiara_Click(sender As Object, e As EventArgs) Handles mnuDichiara.Click
        StampaDich()
    End Sub

    ''' <summary>
    ''' The first 11 File menu items are fixed entries. Everything beyond them is an earlier
    ''' recent-file item and is removed first, so repeated calls rebuild the list instead of
    ''' appending duplicates.
    ''' </summary>
    Public Sub AggiornaMRU()
        Dim LastFile As String
        Dim ToolStripMenuItem1 As ToolStripMenuItem

        While FileMenu.DropDownItems.Count > 11
            FileMenu.DropDownItems.RemoveAt(FileMenu.DropDownItems.Count - 1)
        End While

        For Each LastFile In Ultimi4File
            ' The caption is the text after the last backslash, e.g. "C:\Dati\imp.idn" shows
            ' "imp.idn". With no backslash, LastIndexOf gives -1, so +1 gives 0 and the whole
            ' string is shown. The full path stays in Tag for LastFileClick.
            ToolStripMenuItem1 = New ToolStripMenuItem(LastFile.Substring(LastFile.LastIndexOf("\") + 1), Nothing, New EventHandler(AddressOf LastFileClick))
            ToolStripMenuItem1.Tag = LastFile
            FileMenu.DropDownItems.Add(ToolStripMenuItem1)
        Next
    End Sub

    ''' <summary>
    ''' Any failed read is reported as a missing file, and the entry is dropped from the recent
    ''' list.
    ''' </summary>
    Private Sub LastFileClick(sender As System.Object, e As EventArgs)
        Dim nomeFile As String
        nomeFile = DirectCast(sender, ToolStripMenuItem).Tag
        If Leggi(nomeFile) Then
            nomelav = nomeFile
            Call AddMRU(nomelav)
            Me.Text = "InaTerm - " & nomelav
            AggiornaC_A()
        Else
            MessageBox.Show("File non trovato", "Errore file", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            EliminaDaMru(nomeFile)
        End If

    End Sub

    ''' <summary>
    ''' Builds a new queue in the same order, keeping only names that differ from FileName when both
    ''' are upper-cased. Every matching entry is dropped, duplicates included. The result is then
    ''' written out and the menu rebuilt.
    ''' </summary>
    Private Sub EliminaDaMru(ByVal FileName As String)
        Dim TempQueue As Queue(Of String)
        Dim LastFile As String = ""
        TempQueue = New Queue(Of String)
        ' Elimina file inesistente dai 4 MRU
        For Each LastFile In Ultimi4File
            If LastFile.ToUpper <> FileName.ToUpper Then
                TempQueue.Enqueue(LastFile)
            End If
        Next
        Ultimi4File = TempQueue
        'ripristina sul file conf
        ScriviIni()
        ' Aggiorna il menu File
        AggiornaMRU()

    End Sub

    Private Sub frmMain_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load

        Application.EnableVisualStyles()
        AddCheckNumerico(Me)
        AddCheckNumerico(frmTermico)
        Call LeggiSedi()
        Call LeggiINI()
        helpfile = Application.StartupPath & "\InaTerm.htm"

        ' Only the first argument is used. It must name an existing file that Leggi reads without
        ' error, or startup continues as if no file were given.
        If My.Application.CommandLineArgs.Count > 0 Then
            Dim pFile As FileInfo
            pFile = New FileInfo(My.Application.CommandLineArgs(0))
            If pFile.Exists Then
                If Leggi(My.Application.CommandLineArgs(0)) Then
                    nomelav = My.Application.CommandLineArgs(0)
                    AddMRU(nomelav)
                    Me.Text = "InaTerm - " & nomelav
                    Tab.TabPages(0).Show()
                    DisCaldaia(0)
                    ' Cambiato is cleared so a file that was just loaded does not count as
                    ' changed.
                    Cambiato = False
                End If
            End If
        End If

        ' With no file loaded, the frmApCh dialog runs first. The value of chiuso after it decides
        ' between opening a file and starting a new plant.
        If nomelav = "" Then
            frmApCh.ShowDialog()
            If Not chiuso Then
                ' Passing Me lets mnuApriFile fall back to a new closed plant when the dialog is
                ' cancelled or the file fails.
                mnuApriFile(Me, EventArgs.Empty)
            Else
                Call NuovoImp()
            End If
        End If

        Call AggiornaC_A()

        ' Each boiler 1..nCaldTot is drawn in turn and boiler 0 last, so the first boiler ends up
        ' on screen. Ncaldaia is then set to match it.
        For i = 1 To nCaldTot
            Call DisCaldaia(i)
        Next

        DisCaldaia(0)
        Ncaldaia = 0
        DisCircuiti()
        ' Checks the six circuits 0 to 5. DisCirc is set only after the circuits have been drawn
        ' and checked.
        For selez = 0 To 5
            ContrCirc(selez)
        Next selez
        DisCirc = True
    End Sub

    Private Sub frmMain_FormClosing(sender As System.Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Writes the settings file on every close, including the recent-file queue changed during
        ' the session.
        Call ScriviIni()
    End Sub


    Private Sub cmbSedi_SelectedIndexChanged(sender As System.Object, e As EventArgs) Handles cmbSedi.SelectedIndexChanged
        ' Sedi is read row by row with the combo's index. Column 0 gives the office name
        ' (upper-cased), column 1 the address, column 2 the CAP.
        ISPESL_sede.Text = Sedi(cmbSedi.SelectedIndex, 0).ToUpper
        ISPESL_indirizzo.Text = Sedi(cmbSedi.SelectedIndex, 1)
        ISPESL_CAP.Text = Sedi(cmbSedi.SelectedIndex, 2)
    End Sub

    Private Sub btnCopiaInstallatore_Click(sender As System.Object, e As EventArgs) Handles btnCopiaInstallatore.Click
        ' Fills every denunciante field from the installer's data. ChkDellaDitta records that the
        ' installer was the source.
        Denunciante_qualifica.Text = "Installatore"
        Denunciante_cognome.Text = Ditta_cognome.Text
        Denunciante_nome.Text = Ditta_Titolare_nome.Text
        Denunciante_indirizzo.Text = Ditta_indirizzo.Text
        Denunciante_citta.Text = Ditta_citta.Text
        Denunciante_CAP.Text = Ditta_CAP.Text
        Denunciante_Prov.Text = Ditta_Prov.Text
        ChkDellaDitta.Checked = True
    End Sub

    Private Sub btnCopiaUtente_Click(sender As System.Object, e As EventArgs) Handles btnCopiaUtente.Click
        ' Copies only the user's address fields. Surname, name and qualifica stay as they were,
        ' and ChkDellaDitta is cleared.
        Denunciante_indirizzo.Text = Utente_indir.Text
        Denunciante_citta.Text = Utente_citta.Text
        Denunciante_CAP.Text = Utente_CAP.Text
        Denunciante_Prov.Text = Utente_prov.Text
        ChkDellaDitta.Checked = False
    End Sub

    Private Sub CheckModulare_Click(sender As System.Object, e As EventArgs) Handles CheckModulare.Click
        blModulari = CheckModulare.Checked
    End Sub

    Private Sub CmbDest_SelectedIndexChanged(sender As System.Object, e As EventArgs) Handles CmbDest.SelectedIndexChanged
        ndxDest = CmbDest.SelectedIndex
    End Sub

    Private Sub CheckMono_CheckedChanged(sender As System.Object, e As EventArgs) Handles CheckMono.CheckedChanged
        If CheckMono.Checked Then
            bmonofase = True
        Else
            bmonofase = False
        End If

    End Sub

    Private Sub Check2Circ_CheckedChanged(sender As System.Object, e As EventArgs) Handles Check2Circ.CheckedChanged
        If Check2Circ.Checked Then
            bduecirc = True
        Else
            bduecirc = False
        End If
    End Sub

    Private Sub CheckBlkPompe_CheckedChanged(sender As System.Object, e As EventArgs) Handles CheckBlkPompe.CheckedChanged
        If CheckBlkPompe.Checked Then
            bstoppompe = True
        Else
            bstoppompe = False
        End If
    End Sub

    Private Sub TxtHi_LostFocus(sender As Object, e As System.EventArgs) Handles TxtHi.LostFocus
        Dim sngHW As Single

        ' Non-numeric text is ignored: hi keeps its value and the box keeps what was typed.
        If Not Double.TryParse(TxtHi.Text, Nothing) Then Exit Sub
        sngHW = Double.Parse(TxtHi.Text)
        ' hi plus hi3 must stay at or below 70, and one tenth of that sum at or below pValvSic.
        ' E.g. 25 + 20 = 45 passes the first check, but 4.5 > 4 fails when pValvSic is 4. On any
        ' failure the box is reset to the stored hi.
        If sngHW + hi3 > 70 Then
            MessageBox.Show("Eccessivo, non ti pare?", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHi.Text = hi
            Exit Sub
        End If
        If (sngHW + hi3) / 10 > pValvSic Then
            MessageBox.Show("Troppo alta per la v. di sicurezza", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHi.Text = hi
            Exit Sub
        End If
        hi = sngHW
        Call DisCaldaia(Ncaldaia)

    End Sub

    ''' <summary>
    ''' Same checks as TxtHi_LostFocus, with the roles of hi and hi3 swapped.
    ''' </summary>
    Private Sub TxtHi3_LostFocus(sender As Object, e As EventArgs) Handles TxtHi3.LostFocus
        Dim sngHW As Single

        If Not Double.TryParse(TxtHi3.Text, Nothing) Then Exit Sub
        sngHW = Double.Parse(TxtHi3.Text)
        If sngHW + hi > 70 Then
            MessageBox.Show("Eccessivo, non ti pare?", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHi3.Text = hi3
            Exit Sub
        End If
        If (hi + sngHW) / 10 > pValvSic Then
            MessageBox.Show("Troppo alta per la v. di sicurezza", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtHi3.Text = hi3
            Exit Sub
        End If
        hi3 = sngHW
        Call DisCaldaia(Ncaldaia)
    End Sub

    Private Sub txtSovra_LostFocus(sender As Object, e As EventArgs) Handles txtSovra.LostFocus
        If Not Integer.TryParse(txtSovra.Text, Nothing) Then Exit Sub
        SicSovraPrex = Integer.Parse(txtSovra.Text)
        Call DisCaldaia(Ncaldaia)
    End Sub

    Private Sub TxtTmax_LostFocus(sender As Object, e As EventArgs) Handles TxtTmax.LostFocus
        If Not Double.TryParse(TxtTmax.Text, Nothing) Then Exit Sub
        tmax = Double.Parse(TxtTmax.Text)
        ' Example: tmax 90 gives 0.00039·8100 = 3.159, plus 0.31 = 3.469, divided by 100 =
        ' 0.03469.
        espansione = (0.31 + 0.00039 * tmax * tmax) / 100
        DisCaldaia(Ncaldaia)
    End Sub

    Private Sub txtH2oAp_LostFocus(sender As Object, e As EventArgs) Handles txtH2oAp.LostFocus
        Dim intH2o As Integer

        If Not Double.TryParse(txtH2oAp.Text, Nothing) Then Exit Sub
        ' The value is parsed as Double but stored in an Integer, so it is rounded to even, e.g.
        ' 12.5 becomes 12 and 13.5 becomes 14.
        intH2o = Double.Parse(txtH2oAp.Text)
        acqua = intH2o
        DisCaldaia(Ncaldaia)
        ' Controlla runs after the redraw, on the new water value.
        Controlla()
    End Sub

    Private Sub btnNext_Click(sender As System.Object, e As EventArgs) Handles btnNext.Click
        DisCaldaia(Ncaldaia + 1)
    End Sub


    Private Sub BtnPrev_Click(sender As System.Object, e As EventArgs) Handles BtnPrev.Click
        DisCaldaia(Ncaldaia - 1)
    End Sub

    Private Sub btnScaricoTermico_Click(sender As System.Object, e As EventArgs) Handles btnScaricoTermico.Click
        frmTermico.ShowDialog()
        Exit Sub
    End Sub

    Private Sub btnSolido_Click(sender As System.Object, e As EventArgs) Handles btnSolido.Click
        frmSolidi.ShowDialog()
    End Sub

    Private Sub btnAggCaldaia_Click(sender As Object, e As EventArgs) Handles btnAggCaldaia.Click
        ' Grows the array by one slot, fills it with Nuova and shows the new boiler.
        nCaldTot += 1
        ReDim Preserve Caldaia(nCaldTot)
        Nuova(nCaldTot)
        DisCaldaia(nCaldTot)
    End Sub

    Private Sub btnAggiungiUguale_Click(sender As Object, e As EventArgs) Handles btnAggiungiUguale.Click
        nCaldTot += 1
        ReDim Preserve Caldaia(nCaldTot)
        ' Copies the boiler on screen into the new last slot.
        Caldaia(nCaldTot) = Caldaia(Ncaldaia)
        ' The structure copy shares the bsld array, so the copy gets its own.
        Caldaia(nCaldTot).bsld = Caldaia(Ncaldaia).bsld.Clone()
        DisCaldaia(nCaldTot)
    End Sub

    Private Sub btnEliminaCaldaia_Click(sender As Object, e As EventArgs) Handles btnEliminaCaldaia.Click
        Dim iCont As Integer
        ' Shifts every boiler after Ncaldaia down by one, overwriting it, then trims the last
        ' slot. E.g. with nCaldTot 3 and Ncaldaia 1: 2 moves to 1, 3 moves to 2, and the upper
        ' bound becomes 2. The view then returns to boiler 0.
        For iCont = Ncaldaia + 1 To nCaldTot
            Caldaia(iCont - 1) = Caldaia(iCont)
        Next
        nCaldTot -= 1
        ReDim Preserve Caldaia(nCaldTot)
        DisCaldaia(0)
    End Sub

End Class
