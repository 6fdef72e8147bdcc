''' <summary>
''' Holds the shared state of a heating-plant project (boiler records in Caldaia, six circuit
''' records in Circuito, plant-wide flags and values) and the routines that reset, save, load and
''' display it. NuovoImp clears the form and state, then calls Nuova to fill boiler 0 with defaults.
''' Salva writes a line-per-field text file that Leggi and LeggiDitta read back by position, so the
''' two must keep exactly the same field order. After loading, DisCircuiti copies the circuit
''' records into the circuit tab's controls. LeggiSedi, LeggiINI, AddMRU and ScriviIni manage the
''' office list and the recent-files queue, and AddCheckNumerico and AddCheckNumCirc attach key
''' filters to text boxes according to their Tag.
''' </summary>
Module MdGlob
#Region "Calcolo Impianto"
    ''' <summary>
    ''' Six circuit records, indexes 0 to 5; Salva, Leggi and NuovoImp all loop over the six, and
    ''' the circuit tab's control names carry the digit 1 to 6, which maps to index digit minus 1.
    ''' </summary>
    Public Circuito(5) As Cr
    ''' <summary>
    ''' Recent-files list in insertion order; AddMRU caps it at four entries, ScriviIni writes it
    ''' after the two header lines of the ini file, and LeggiINI refills it from that file.
    ''' </summary>
    Public Ultimi4File As New Queue(Of String)

    ''' <summary>
    ''' Closed/open switch: Salva stores it as "C" or "A" in the first character of the flags line,
    ''' and NuovoImp and Nuova choose their file name and defaults from it, so it must be set before
    ''' those are called.
    ''' </summary>
    Public chiuso As Boolean
    Public acqua As Integer
    ''' <summary>
    ''' Index of the last boiler, not the count: the file stores nCaldTot + 1, and Caldaia is
    ''' redimensioned to exactly this upper bound.
    ''' </summary>
    Public nCaldTot As Short = 0
    Public bstoppompe As Boolean
    Public bmonofase As Boolean
    Public bduecirc As Boolean
    ''' <summary>
    ''' Index into the 19-letter string "ABCDEFGHILMNOPQRSTZ", so the valid range is 0 to 18; Salva
    ''' stores the letter, and Leggi maps a letter not in the string back to 0.
    ''' </summary>
    Public ndxDest As Short
    Public ndxNuovo As Short
    Public hi As Single
    Public hi3 As Single
    Public kwtot As Single
    ''' <summary>
    ''' One boiler record. Salva packs the codes and eight flags into one fixed-position string and
    ''' writes the other fields one per line; Leggi unpacks them by the same offsets.
    ''' </summary>
    Public Structure Cald
        Public ndxCodCald As Short 'Tipo caldaia
        Public Costr As String 'costruttore
        Public numf As String 'numero di fabbrica
        Public kWfoc As Single 'potenza termica al focolare caldaia
        Public kWnom As Single 'potenza termica nominale
        Public pmax As Single 'Pressione max di ammissibilitá
        Public combust As Short 'tipo di combustibile
        Public h2o As Integer 'acqua presente nel generatore lt
        Public MetroPiu As Single 'metri di tubo dell'impianto
        Public circuiti As Short 'numero di circuiti idraulici connessi
        Public vasolt As Integer 'Volume del vaso di espansione (valvola di sicurezza)
        Public ndxvaso As Short
        Public ndxTipoV As Short
        Public VasiBollo As Single 'Numero di bollitori tipo unitario
        Public phiTubo As Integer 'Diametro dei tubi (ramo principale)
        Public numVsic As Short 'numero di valvole di sicurezza
        Public phivalvNdx As Short 'diametro delle valvole di sic
        Public TreVie As Boolean 'Flag Valvola tre vie
        Public termicokgh As Single 'Portata termica in vapore
        Public termicosist As String 'Sistema di scarico primario
        Public termicobl As Boolean 'Flag valvola di blocco lato gas a spegnimento automatico
        Public termicotipor As Boolean 'Flag tipo automatica a riarmo manuale
        Public condividi As Integer 'Caldaia comune con...
        Public PrePre As Integer 'Numero svolgimenti
        Public flussostato As Boolean 'Flag per flussostato
        Public tblocco2 As Boolean 'Flag termocoppia
        Public VIC As Boolean 'Regolatore a velocità variabile
        Public Vfluido As Boolean 'Sistema a fluido IN ALTERNATIVA al regolatore
        Public IntFluido As Boolean 'Intercettazione del fluido manuale (generica)
        ''' <summary>
        ''' Dimensioned to 8 elements (ReDim .bsld(7)) by both Nuova and Leggi; Salva reads indexes
        ''' 0 to 7, so a record must pass through one of them before it is saved.
        ''' </summary>
        Public bsld() As Boolean 'campo booleano che memorizza le 8 variabili
        Public nota1 As String 'prima nota della caldaia (prima riga)
        Public nota2 As String 'seconda nota della caldaia
        Public h2oRif As Integer 'tubo minimale per seconda
        Public WRif As Single 'kW termico minimale per seconda
    End Structure
    ''' <summary>
    ''' Starts with a single element whose bsld array is not yet dimensioned; NuovoImp and Leggi
    ''' ReDim it without Preserve, which discards all earlier boiler records.
    ''' </summary>
    Public Caldaia() As Cald = {New Cald}

    Public StampaRel As Boolean
    Public espansione As Single
    Public pValvSicNdx As Integer
    Public pValvSic As Single
    Public SicSovraPrex As Integer
    Public fscalam As Single
    Public PrexMin As Single
    Public BollitoreLt As Integer
    Public BollBar As Single
    Public BollDnVs As Single
    Public BollVsBar As Single

    ''' <summary>
    ''' One hydraulic circuit record; in the file, tipo is stored as "D" for True and "P" for False.
    ''' </summary>
    Public Structure Cr
        Public nome As String 'nome del circuito
        Public H2o As Single 'acqua presente nel circuito lt
        Public vaso As Single 'Volume del vaso espansione lt
        Public Hidr As Single 'Volume effettivo dell'impianto per riempimento
        Public VasoValv As Single 'valvola di sicurezza del vaso
        Public tipo As Boolean 'Flag se circuito da dimensionare DISMESSO
        Public Piniz As Single 'Pressione iniziale circuito
        Public Pbollo As Single 'Pressione di bollo circuito
        Public PhiTubo As Single 'Tubo calcolato RIFERITO A CISC
    End Structure

    ''' <summary>
    ''' Path of the current project file; Salva writes to it, and NuovoImp points it at a default
    ''' file in dfDirectory.
    ''' </summary>
    Public nomelav As String = ""
    Public Ncaldaia As Short = -1
    ''' <summary>
    ''' Up to 41 rows of 5 text columns, filled by LeggiSedi with one row per data line of the CSV;
    ''' columns 0 and 4 build the combo entry.
    ''' </summary>
    Public Sedi(40, 4) As String
    Public DefSedeIsp As String
    Public DefIndIsp As String
    Public DefCAPIsp As String
    Public blModulari As Boolean
    Public Citta As String
    ''' <summary>
    ''' Folder prefix that NuovoImp joins directly to a file name, so it has to be empty or end with
    ''' a backslash; LeggiINI derives it from the last recent file.
    ''' </summary>
    Public dfDirectory As String = ""
    Public Cambiato As Boolean = False
    ''' <summary>
    ''' Feeds the espansione formula; NuovoImp resets it to 90 and Leggi loads it from the file.
    ''' </summary>
    Public tmax As Integer = 95
    Public Acp As String = Environment.NewLine
    ''' <summary>
    ''' When False, Leggi sets every loaded boiler's condividi to 0.
    ''' </summary>
    Public NET As Boolean = True
    ''' <summary>
    ''' Cleared while DisCircuiti writes circuit values into the tab's controls and set again once
    ''' it has finished.
    ''' </summary>
    Public DisCirc As Boolean = False
    Public Sh(,) As Single = {{1.3, 19.5}, {10.7, 19.5}, {1.3, 12}, {10.7, 12}, {1.3, 4.7}, {10.7, 4.7}}
    Public fscala() As Single = {0.6, 1, 1.6, 2.5, 4, 6, 10}
    ''' <summary>
    ''' Eleven values in ascending order; TminD returns the first one that is not smaller than its
    ''' argument, so the order matters.
    ''' </summary>
    Public phiCommD() As Single = {18, 20, 25, 32, 40, 50, 64, 80, 100, 125, 150}
    ''' <summary>
    ''' Four entries; Nuova's comment ties phivalvNdx 0, 1, ... to these values in order.
    ''' </summary>
    Public DNValvSic() As Short = {15, 20, 25, 32}
    ''' <summary>
    ''' Fifteen rows of four columns, as many columns as DNValvSic has entries; values rise down
    ''' each column and across each row.
    ''' </summary>
    Public TbValvSic(,) As Single = {
        {140.38, 211.66, 434.38, 598.47},
        {175.73, 264.95, 543.74, 749.13},
        {211.17, 318.38, 653.4, 900.22},
        {226.39, 341.33, 700.49, 965.1},
        {246.36, 371.45, 762.3, 1050.25},
        {261.76, 394.66, 809.94, 1115.89},
        {282.35, 425.7, 873.65, 1203.66},
        {318.09, 479.59, 984.23, 1356.02},
        {353.93, 533.63, 1095.13, 1508.81},
        {386.6, 582.89, 1196.22, 1648.09},
        {425.91, 642.16, 1317.87, 1815.69},
        {456.89, 688.87, 1413.72, 1947.74},
        {483.25, 728.61, 1495.28, 2060.11},
        {558.42, 841.95, 1727.88, 2380.57},
        {628.22, 947.19, 1943.86, 2678.14}}

    ''' <summary>
    ''' Writes the project to nomelav one value per line. Leggi reads positionally in the same
    ''' order, so a new field must be added at the same place in both. The writer is created outside
    ''' the Try, so a failure to open the file propagates before anything is written, and the
    ''' Finally disposes the writer on every later exit.
    ''' </summary>
    Public Sub Salva()
        Dim writer As IO.StreamWriter
        writer = New IO.StreamWriter(nomelav)
        Dim stringa As String
        Dim i As Integer
        Dim l As Integer
        Dim m As Integer
        Try
            ' First line is only a marker; Leggi reads it and does not check it.
            writer.WriteLine("INAIL-NET") 'prima era ISPESL-NET
            writer.WriteLine(frmMain.ISPESL_sede.Text)
            writer.WriteLine(frmMain.ISPESL_indirizzo.Text)
            writer.WriteLine(frmMain.ISPESL_CAP.Text)
            writer.WriteLine(frmMain.Impianto_indirizzo.Text)
            writer.WriteLine(frmMain.Impianto_Citta.Text)
            writer.WriteLine(frmMain.Impianto_CAP.Text)
            writer.WriteLine(frmMain.Impianto_Prov.Text)
            writer.WriteLine(frmMain.Utente_resp.Text)
            writer.WriteLine(frmMain.Utente_indir.Text)
            writer.WriteLine(frmMain.Utente_citta.Text)
            writer.WriteLine(frmMain.Utente_CAP.Text)
            writer.WriteLine(frmMain.Utente_prov.Text)
            ' Two codes joined by "§" on one line; Leggi splits on that character, and a line
            ' without it goes entirely into the first field.
            writer.WriteLine(frmMain.Utente_CFIVA.Text & "§" & frmMain.Den_CFIVA.Text)
            writer.WriteLine(frmMain.Ditta_nomeDitta.Text)
            writer.WriteLine(frmMain.Ditta_indirizzo.Text)
            writer.WriteLine(frmMain.Ditta_citta.Text)
            writer.WriteLine(frmMain.Ditta_CAP.Text)
            writer.WriteLine(frmMain.Ditta_Prov.Text)
            writer.WriteLine(frmMain.Ditta_cognome.Text)
            writer.WriteLine(frmMain.Ditta_Titolare_nome.Text)
            writer.WriteLine(frmMain.Denunciante_cognome.Text)
            writer.WriteLine(frmMain.Denunciante_nome.Text)
            writer.WriteLine(frmMain.Denunciante_indirizzo.Text)
            writer.WriteLine(frmMain.Denunciante_citta.Text)
            writer.WriteLine(frmMain.Denunciante_CAP.Text)
            writer.WriteLine(frmMain.Denunciante_Prov.Text)
            writer.WriteLine(frmMain.Denunciante_qualifica.Text)
            writer.WriteLine(frmMain.TxtAppunti.Text)
            ' Builds the fixed-position flags line that Leggi reads by offset: 0 C/A, 1 X/-, 2
            ' always "-", 3 N/V, 4 letter for ndxDest, 5 y/n, 6 m/d, then three positions that
            ' hold X or f, p, c. Example: closed, heating checked, Rbtn1, ndxDest 2, report on,
            ' not modular, no other flags gives "CX-NCydfpc".
            If chiuso Then
                stringa = "C"
            Else
                stringa = "A"
            End If
            If frmMain.CheckBoxRisc.Checked Then
                stringa &= "X"
            Else
                stringa &= "-"
            End If
            stringa &= "-"
            If frmMain.Rbtn1.Checked Then
                stringa &= "N"
            Else
                stringa &= "V"
            End If
            ' Substring throws for ndxDest outside 0 to 18; no Catch covers this part, so the
            ' exception leaves Salva after the writer is disposed.
            stringa &= "ABCDEFGHILMNOPQRSTZ".Substring(ndxDest, 1)
            If frmMain.CheckRelazione.Checked Then
                stringa &= "y"
            Else
                stringa &= "n"
            End If
            If blModulari Then
                stringa &= "m"
            Else
                stringa &= "d"
            End If
            If bmonofase Then
                stringa &= "X"
            Else
                stringa &= "f"
            End If
            If bstoppompe Then
                stringa &= "X"
            Else
                stringa &= "p"
            End If
            If bduecirc Then
                stringa &= "X"
            Else
                stringa &= "c"
            End If
            writer.WriteLine(stringa)
            writer.WriteLine(frmMain.txtProt.Text)
            ' Written in the current culture's number format; Leggi parses it with Double.Parse
            ' under the same culture.
            writer.WriteLine(hi)
            writer.WriteLine(hi3.ToString)
            writer.WriteLine(acqua)
            'vecchia generaz
            writer.WriteLine(0)
            writer.WriteLine(0)
            writer.WriteLine(PrexMin.ToString)
            writer.WriteLine(tmax.ToString)
            writer.WriteLine(SicSovraPrex.ToString)
            ' Stores the combo's selected index rather than pValvSic; Leggi restores the index and
            ' takes pValvSic from the selected item.
            writer.WriteLine(frmMain.CmbPrexV.SelectedIndex.ToString)
            writer.WriteLine(frmMain.TxtAnno.Text)
            writer.WriteLine(frmMain.TxtBollLt.Text)
            writer.WriteLine(frmMain.TxtBollBar.Text)
            writer.WriteLine(frmMain.TxtBollVsDN.Text)
            writer.WriteLine(frmMain.TxtBollVsicBar.Text)
            ' Count line (nCaldTot + 1), followed by one 21-line block for each boiler.
            writer.WriteLine(nCaldTot + 1)
            For i = 0 To nCaldTot
                With Caldaia(i)
                    ' Code string: position 0 is a letter of "AFGHV", 1 is combust + 1, 2 is a
                    ' letter of "PAD", 3 is a letter of "QCO", and 4 to 11 are eight X/space
                    ' flags. Nuova's defaults (1, 3, 2, 0, no flags) give "F4DQ" followed by eight
                    ' spaces. Leggi reads one character for the fuel, so combust must stay within
                    ' 0 to 8.
                    stringa = "AFGHV".Substring(.ndxCodCald, 1)
                    stringa &= (.combust + 1).ToString
                    stringa &= "PAD".Substring(.ndxvaso, 1)
                    stringa &= "QCO".Substring(.ndxTipoV, 1)
                    If .termicobl Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .termicotipor Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .tblocco2 Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .flussostato Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .VIC Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .Vfluido Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .IntFluido Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    If .TreVie Then
                        stringa &= "X"
                    Else
                        stringa &= " "
                    End If
                    writer.WriteLine(stringa)
                    writer.WriteLine(.Costr)
                    writer.WriteLine(.numf)
                    ' Commas become dots so these values are written with a dot decimal; Leggi
                    ' turns dots back into commas before parsing.
                    writer.WriteLine(.pmax.ToString.Replace(",", "."))
                    writer.WriteLine(.kWfoc.ToString.Replace(",", "."))
                    writer.WriteLine(.kWnom.ToString.Replace(",", "."))
                    writer.WriteLine(.h2o)
                    writer.WriteLine(.vasolt)
                    writer.WriteLine(.MetroPiu.ToString)
                    writer.WriteLine(CInt(.circuiti))
                    writer.WriteLine(.VasiBollo.ToString.Replace(",", "."))
                    writer.WriteLine(CInt(.numVsic))
                    writer.WriteLine(CInt(.phivalvNdx))
                    'vecchio tipo combustibile
                    writer.WriteLine("nulla")
                    writer.WriteLine(.termicokgh.ToString.Replace(",", "."))
                    writer.WriteLine(.termicosist)
                    writer.WriteLine(.PrePre)
                    writer.WriteLine(.nota1)
                    writer.WriteLine(.nota2)
                    writer.WriteLine(.condividi)
                    stringa = ""
                    ' Eight characters, X for True and space for False; Leggi pads the line before
                    ' reading it, so lost trailing spaces are harmless.
                    For l = 0 To 7
                        If .bsld(l) Then
                            stringa &= "X"
                        Else
                            stringa &= " "
                        End If
                    Next 'l
                    writer.WriteLine(stringa)
                End With 'caldaia(i)
            Next 'i
            ' The empty Catch swallows any failure while writing the circuits, and the "Fine file"
            ' line is still written afterwards.
            Try
                writer.WriteLine("Circuiti")
                ' Nine lines for each of the six circuits, read back by Leggi in the same order.
                For m = 0 To 5
                    With Circuito(m)
                        writer.WriteLine(.nome)
                        writer.WriteLine(.H2o.ToString)
                        writer.WriteLine(.vaso.ToString)
                        writer.WriteLine(.Hidr.ToString)
                        writer.WriteLine(.VasoValv.ToString)
                        If .tipo Then
                            writer.WriteLine("D")
                        Else
                            writer.WriteLine("P")
                        End If
                        writer.WriteLine(.Piniz.ToString)
                        writer.WriteLine(.Pbollo.ToString)
                        writer.WriteLine(.PhiTubo.ToString)
                    End With
                Next 'm
            Catch
            End Try
            ' End marker; Leggi stops after the last circuit and never reads it.
            writer.WriteLine("Fine file")
        Finally
            ' Disposing the writer flushes the buffered lines to the file.
            If Not (writer Is Nothing) Then writer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Resets the state and the form to a blank project. The default file name depends on chiuso,
    ''' so callers set chiuso first. Ends by leaving exactly one boiler with Nuova's defaults.
    ''' </summary>
    Public Sub NuovoImp()
        If chiuso Then
            nomelav = dfDirectory & "NuovoChiuso.idn"
            hi3 = 3
            SicSovraPrex = 11
        Else
            nomelav = dfDirectory & "NuovoAperto.idn"
            hi3 = 50
            SicSovraPrex = 20
        End If
        ' The window title shows the new default path.
        frmMain.Text = "INATERM - " & nomelav
        frmMain.ISPESL_sede.Text = ""
        frmMain.ISPESL_indirizzo.Text = ""
        frmMain.ISPESL_CAP.Text = ""
        frmMain.Impianto_indirizzo.Text = ""
        frmMain.Impianto_Citta.Text = ""
        frmMain.Impianto_CAP.Text = ""
        frmMain.Impianto_Prov.Text = ""
        frmMain.Utente_resp.Text = ""
        frmMain.Utente_indir.Text = ""
        frmMain.Utente_citta.Text = ""
        frmMain.Utente_CAP.Text = ""
        frmMain.Utente_prov.Text = ""
        frmMain.Utente_CFIVA.Text = ""
        frmMain.Den_CFIVA.Text = ""
        frmMain.Ditta_nomeDitta.Text = ""
        frmMain.Ditta_indirizzo.Text = ""
        frmMain.Ditta_citta.Text = ""
        frmMain.Ditta_CAP.Text = ""
        frmMain.Ditta_Prov.Text = ""
        frmMain.Ditta_cognome.Text = ""
        frmMain.Ditta_Titolare_nome.Text = ""
        frmMain.Denunciante_cognome.Text = ""
        frmMain.Denunciante_nome.Text = ""
        frmMain.Denunciante_indirizzo.Text = ""
        frmMain.Denunciante_citta.Text = ""
        frmMain.Denunciante_CAP.Text = ""
        frmMain.Denunciante_Prov.Text = ""
        frmMain.Denunciante_qualifica.Text = ""
        frmMain.TxtAppunti.Text = ""
        tmax = 90
        frmMain.TxtTmax.Text = CStr(tmax)
        frmMain.TxtPmin.Text = "5"
        ' Example with tmax = 90: 0.00039 × 8100 = 3.159, plus 0.31 gives 3.469, divided by 100
        ' gives 0.03469.
        espansione = (0.31 + (0.00039 * tmax * tmax)) / 100
        frmMain.CheckBoxRisc.Checked = True
        frmMain.TxtAnno.Text = ""
        hi = 10
        frmMain.TxtHi.Text = CStr(hi)
        hi3 = 3
        frmMain.TxtHi3.Text = hi3.ToString
        ndxDest = 0
        frmMain.CmbDest.SelectedIndex = ndxDest
        ndxNuovo = 0
        frmMain.Rbtn1.Checked = True
        blModulari = False
        bmonofase = False
        bstoppompe = False
        bduecirc = False
        frmMain.CheckModulare.Checked = False
        frmMain.CheckMono.Checked = False
        frmMain.Check3vieOK.Checked = False
        frmMain.Check2Circ.Checked = False
        frmMain.CheckBlkPompe.Checked = False
        frmMain.CheckRelazione.Checked = True 'cosí dato il default
        frmMain.txtProt.Text = ""
        ' Index 6 and pValvSic = 3 are set together here, whereas Leggi derives pValvSic from the
        ' combo item.
        frmMain.CmbPrexV.SelectedIndex = 6
        pValvSicNdx = 6
        pValvSic = 3
        SicSovraPrex = 10
        acqua = 500
        BollitoreLt = 0
        BollBar = 0
        BollDnVs = 0
        BollVsBar = 0
        ' Index of the last boiler, so 0 means one boiler.
        nCaldTot = 0
        ' Restores every circuit's fields to their blank defaults except Hidr, which keeps its old
        ' value.
        For j As Integer = 0 To 5
            With Circuito(j)
                .nome = ""
                .H2o = 0
                .vaso = 0
                .VasoValv = 1
                .tipo = True
                .Piniz = 0
                .Pbollo = 0
                .PhiTubo = 20
            End With
        Next 'j
        ' Discards all boiler records; Nuova then fills the one remaining element, including bsld,
        ' so that Salva can run.
        ReDim Caldaia(0)
        Nuova(0)
    End Sub

    ''' <summary>
    ''' Blanks every circuit text box on the tab and sets every circuit's tipo back to True.
    ''' Controls are found by naming convention, with "C" first and the circuit digit 1 to 6 second.
    ''' </summary>
    Public Sub ZeroCirc()
        Dim ctrl As Control
        Dim chk As CheckBox
        Dim ndx As Integer
        For Each ctrl In frmMain.TabCirc.Controls
            ' And evaluates both sides, so every control on the tab needs a non-empty name, or
            ' Substring throws.
            If TypeOf ctrl Is TextBox And ctrl.Name.Substring(0, 1) = "C" Then
                ctrl.Text = ""
            ElseIf TypeOf ctrl Is CheckBox And ctrl.Name.Substring(0, 1) = "C" Then
                ' Second name character must be a digit 1 to 6; for example "C3x" maps to
                ' Circuito(2).
                ndx = CInt(ctrl.Name.Substring(1, 1)) - 1
                chk = CType(ctrl, CheckBox)
                Circuito(ndx).tipo = True
                chk.Checked = Circuito(ndx).tipo
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills Caldaia(n) with defaults, so Caldaia must already have index n; n is not changed.
    ''' Fields not assigned here (VIC, Vfluido, IntFluido, condividi, PrePre, and in the open case
    ''' VasiBollo, numVsic and phivalvNdx) keep what the element held, which is zero or False right
    ''' after a ReDim.
    ''' </summary>
    Public Sub Nuova(ByRef n As Short)
        Dim i As Short
        With Caldaia(n)
            .ndxCodCald = 1 'questo è anche il default
            .Costr = "" 'costruttore
            .numf = "" 'numero di fabbrica
            .combust = 3
            .pmax = 5
            .kWfoc = 116 'pfoc
            .kWnom = 100 'pnom
            .h2o = 50
            .vasolt = 35
            .ndxvaso = 2
            .ndxTipoV = 0
            .TreVie = False
            .termicokgh = 0
            .termicobl = False
            .termicotipor = False
            .termicosist = ""
            .tblocco2 = False
            .flussostato = False
            .nota1 = ""
            .nota2 = ""
            'variabili logiche non determinate a default
            ReDim .bsld(7)
            For i = 0 To 7
                .bsld(i) = False
            Next i
            If chiuso Then
                .MetroPiu = 1
                .circuiti = 1
                .VasiBollo = 5
                .numVsic = 1
                .phivalvNdx = 0 'vale 0=15,1=20..il codice della valvola di sicurezza
            Else
                .MetroPiu = 10 'aperto
                .circuiti = 0 'aperto
            End If
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Loads the office list from a semicolon-separated file in the program folder; if the file is
    ''' missing, it shows an error and End terminates the application. The header line is skipped,
    ''' each data line fills one Sedi row, and the rows are added to the combo. A line with fewer
    ''' than five fields, or more than 41 data lines, raises an exception that is not caught here.
    ''' </summary>
    Public Sub LeggiSedi()
        Dim i As Integer = -1
        Dim nomeFile As String = Application.StartupPath & "\SediInail.csv"
        Dim fileInfo As New IO.FileInfo(nomeFile)
        If Not fileInfo.Exists Then
            MessageBox.Show("Manca il file degli indirizzi INAIL", "Errore grave", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End If
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(nomeFile)
        Dim campi() As String
        Dim j As Integer
        Try
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.SetDelimiters(";")
            'la prima riga è l'intestazione
            campi = MyReader.ReadFields
            While Not MyReader.EndOfData
                ' Incremented before parsing, so a malformed line still uses up its row index;
                ' that row keeps its earlier contents and is still added to the combo.
                i += 1 'indice
                Try
                    campi = MyReader.ReadFields
                    For j = 0 To 4
                        Sedi(i, j) = campi(j)
                    Next
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    MessageBox.Show("Linea " & ex.Message & " non valida, sarà ignorata", "File difettoso", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End While
        Finally
            If MyReader IsNot Nothing Then
                MyReader.Dispose()
            End If
        End Try
        ' Combo entries are column 0 followed by column 4 in parentheses; for example, "X;a;b;c;Y"
        ' gives "X (Y)".
        For j = 0 To i
            frmMain.cmbSedi.Items.Add(Sedi(j, 0) & " (" & Sedi(j, 4) & ")")
        Next
    End Sub

    ''' <summary>
    ''' Reads a project file in the order Salva writes it, assigning form controls and module fields
    ''' as it goes. Any exception, including a short file where ReadLine returns Nothing, makes it
    ''' return False, and whatever was assigned before the failure stays assigned. On success it
    ''' refreshes the circuit tab through DisCircuiti.
    ''' </summary>
    Public Function Leggi(ByRef NomeFile As String) As Boolean 'apre il file di input impianto lav
        Dim stringa As String
        Dim codici(1) As String
        Try
            Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(NomeFile)
            Try
                stringa = MyReader.ReadLine
                frmMain.ISPESL_sede.Text = MyReader.ReadLine
                frmMain.ISPESL_indirizzo.Text = MyReader.ReadLine
                frmMain.ISPESL_CAP.Text = MyReader.ReadLine
                frmMain.Impianto_indirizzo.Text = MyReader.ReadLine
                frmMain.Impianto_Citta.Text = MyReader.ReadLine
                frmMain.Impianto_CAP.Text = MyReader.ReadLine
                frmMain.Impianto_Prov.Text = MyReader.ReadLine
                frmMain.Utente_resp.Text = MyReader.ReadLine
                frmMain.Utente_indir.Text = MyReader.ReadLine
                frmMain.Utente_citta.Text = MyReader.ReadLine
                frmMain.Utente_CAP.Text = MyReader.ReadLine
                frmMain.Utente_prov.Text = MyReader.ReadLine
                'cf§denunciante
                stringa = MyReader.ReadLine
                ' The "§" separator yields both codes; a line without it is an older layout
                ' holding only the first code.
                If stringa.Contains("§") Then
                    codici = stringa.Split("§"c)
                    frmMain.Utente_CFIVA.Text = codici(0)
                    frmMain.Den_CFIVA.Text = codici(1)
                Else
                    frmMain.Utente_CFIVA.Text = stringa 'c.f.
                    frmMain.Den_CFIVA.Text = ""
                End If
                frmMain.Ditta_nomeDitta.Text = MyReader.ReadLine
                frmMain.Ditta_indirizzo.Text = MyReader.ReadLine
                frmMain.Ditta_citta.Text = MyReader.ReadLine
                frmMain.Ditta_CAP.Text = MyReader.ReadLine
                frmMain.Ditta_Prov.Text = MyReader.ReadLine
                frmMain.Ditta_cognome.Text = MyReader.ReadLine
                frmMain.Ditta_Titolare_nome.Text = MyReader.ReadLine
                frmMain.Denunciante_cognome.Text = MyReader.ReadLine
                frmMain.Denunciante_nome.Text = MyReader.ReadLine
                frmMain.Denunciante_indirizzo.Text = MyReader.ReadLine
                frmMain.Denunciante_citta.Text = MyReader.ReadLine
                frmMain.Denunciante_CAP.Text = MyReader.ReadLine
                frmMain.Denunciante_Prov.Text = MyReader.ReadLine
                frmMain.Denunciante_qualifica.Text = MyReader.ReadLine
                frmMain.TxtAppunti.Text = MyReader.ReadLine
                stringa = MyReader.ReadLine
                ' Offsets match Salva's flags line; a line shorter than ten characters makes
                ' Substring throw, so Leggi returns False.
                chiuso = stringa.Substring(0, 1) = "C"
                frmMain.CheckBoxRisc.Checked = stringa.Substring(1, 1) = "X"
                If stringa.Substring(3, 1) = "N" Then
                    frmMain.Rbtn1.Checked = True
                Else
                    frmMain.Rbtn2.Checked = True
                End If
                ' IndexOf returns -1 for an unknown letter, which the next line turns into 0.
                ndxDest = CShort("ABCDEFGHILMNOPQRSTZ".IndexOf(stringa.Substring(4, 1)))
                If ndxDest < 0 Then ndxDest = 0
                frmMain.CmbDest.SelectedIndex = ndxDest
                StampaRel = stringa.Substring(5, 1) = "y"
                If StampaRel Then
                    frmMain.CheckRelazione.Checked = True
                Else
                    frmMain.CheckRelazione.Checked = False
                End If
                blModulari = stringa.Substring(6, 1) = "m"
                If blModulari Then
                    frmMain.CheckModulare.Checked = True
                Else
                    frmMain.CheckModulare.Checked = False
                End If
                bmonofase = stringa.Substring(7, 1) = "X"
                bstoppompe = stringa.Substring(8, 1) = "X"
                bduecirc = stringa.Substring(9, 1) = "X"
                frmMain.CheckMono.Checked = bmonofase
                frmMain.Check2Circ.Checked = bduecirc
                frmMain.CheckBlkPompe.Checked = bstoppompe
                frmMain.txtProt.Text = MyReader.ReadLine
                ' Double.Parse uses the current culture, matching the way Salva wrote these
                ' values.
                hi = CSng(Double.Parse(MyReader.ReadLine))
                frmMain.TxtHi.Text = hi.ToString
                hi3 = CSng(Double.Parse(MyReader.ReadLine))
                frmMain.TxtHi3.Text = hi3.ToString
                acqua = CInt(Double.Parse(MyReader.ReadLine))
                frmMain.txtH2oAp.Text = acqua.ToString
                'vecchia generaz
                MyReader.ReadLine()
                MyReader.ReadLine()
                PrexMin = CSng(Double.Parse(MyReader.ReadLine))
                frmMain.TxtPmin.Text = PrexMin.ToString
                tmax = CInt(Double.Parse(MyReader.ReadLine))
                frmMain.TxtTmax.Text = CStr(tmax)
                SicSovraPrex = CInt(Double.Parse(MyReader.ReadLine))
                frmMain.txtSovra.Text = SicSovraPrex.ToString
                pValvSicNdx = CInt(Double.Parse(MyReader.ReadLine))
                frmMain.CmbPrexV.SelectedIndex = pValvSicNdx
                ' Requires the combo items to be numeric text, because CSng converts the selected
                ' item.
                pValvSic = CSng(frmMain.CmbPrexV.SelectedItem)
                ' Recomputed from the loaded tmax, using the same formula as NuovoImp.
                espansione = (0.31 + (0.00039 * tmax * tmax)) / 100
                frmMain.TxtAnno.Text = MyReader.ReadLine
                BollitoreLt = CInt(Double.Parse(MyReader.ReadLine))
                BollBar = CSng(Double.Parse(MyReader.ReadLine))
                BollDnVs = CSng(Double.Parse(MyReader.ReadLine))
                BollVsBar = CSng(Double.Parse(MyReader.ReadLine))
                ' The file stores the count; for example, 3 gives nCaldTot = 2 and indexes 0 to 2.
                ' A count of 0 gives ReDim Caldaia(-1), an empty array, and the loop does not run.
                nCaldTot = CShort(CInt(Double.Parse(MyReader.ReadLine)) - 1)
                ReDim Caldaia(nCaldTot)
                For i As Integer = 0 To nCaldTot
                    With Caldaia(i)
                        ' Padded with spaces so the Substring calls up to position 11 work even if
                        ' the line lost its trailing blank flags; for example, "F4DQ" gives all
                        ' eight flags False.
                        stringa = MyReader.ReadLine & "              "
                        ' An unknown letter gives -1 here; unlike ndxDest, these three indexes are
                        ' not clamped.
                        .ndxCodCald = CShort("AFGHV".IndexOf(stringa.Substring(0, 1)))
                        ' Reverses Salva's combust + 1; for example, "4" gives 3.
                        .combust = CShort(Double.Parse(stringa.Substring(1, 1)) - 1)
                        .ndxvaso = CShort("PAD".IndexOf(stringa.Substring(2, 1)))
                        .ndxTipoV = CShort("QCO".IndexOf(stringa.Substring(3, 1)))
                        .termicobl = stringa.Substring(4, 1) = "X"
                        .termicotipor = stringa.Substring(5, 1) = "X"
                        .tblocco2 = stringa.Substring(6, 1) = "X"
                        .flussostato = stringa.Substring(7, 1) = "X"
                        .VIC = stringa.Substring(8, 1) = "X"
                        .Vfluido = stringa.Substring(9, 1) = "X"
                        .IntFluido = stringa.Substring(10, 1) = "X"
                        .TreVie = stringa.Substring(11, 1) = "X"
                        .Costr = MyReader.ReadLine
                        .numf = MyReader.ReadLine
                        ' Dots become commas before Double.Parse, the reverse of the replacement
                        ' in Salva.
                        .pmax = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .kWfoc = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        ' Adds each boiler's kWfoc to kwtot, on top of whatever value kwtot held
                        ' before the call.
                        kwtot += .kWfoc
                        .kWnom = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        ' Rounds sqrt(kWnom / 1.163) up to a value in phiCommD; with kWnom = 100:
                        ' 100 / 1.163 ≈ 85.98, its square root ≈ 9.27, and TminD returns 18.
                        Dim dm As Single = TminD(CSng((.kWnom / 1.163) ^ 0.5))
                        .h2o = CInt(Double.Parse(MyReader.ReadLine))
                        .vasolt = CInt(Double.Parse(MyReader.ReadLine))
                        .MetroPiu = CSng(Double.Parse(MyReader.ReadLine))
                        .circuiti = CShort(Double.Parse(MyReader.ReadLine))
                        .VasiBollo = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .numVsic = CShort(Double.Parse(MyReader.ReadLine))
                        .phivalvNdx = CShort(Double.Parse(MyReader.ReadLine))
                        ' Reads the filler line that Salva writes and ignores it.
                        stringa = MyReader.ReadLine
                        .termicokgh = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .termicosist = MyReader.ReadLine
                        ' TryParse means an unreadable value does not abort the load.
                        Double.TryParse(MyReader.ReadLine.Replace(".", ","), .PrePre)
                        .nota1 = MyReader.ReadLine
                        .nota2 = MyReader.ReadLine
                        Double.TryParse(MyReader.ReadLine, .condividi)
                        ' condividi is kept only when NET is True, the boiler is not the first,
                        ' and condividi - 1 ≤ nCaldTot. With three boilers (nCaldTot = 2), a value
                        ' of 3 is kept and 4 becomes 0; boiler 0 always gets 0.
                        If Not (NET And i > 0 And .condividi - 1 <= nCaldTot) Then .condividi = 0
                        ' Padding guarantees eight readable positions for the bsld flags.
                        stringa = MyReader.ReadLine & "          "
                        ReDim .bsld(7)
                        For k As Integer = 0 To 7
                            .bsld(k) = stringa.Substring(k, 1) = "X"
                        Next k
                    End With 'caldaia(i)
                Next 'i
                ' Reads the "Circuiti" marker line without checking it.
                stringa = MyReader.ReadLine
                For j As Integer = 0 To 5
                    With Circuito(j)
                        .nome = MyReader.ReadLine
                        .H2o = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .vaso = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .Hidr = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .VasoValv = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        ' Any line other than "D" sets tipo to False.
                        If MyReader.ReadLine = "D" Then
                            .tipo = True
                        Else
                            .tipo = False
                        End If
                        .Piniz = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .Pbollo = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                        .PhiTubo = CSng(Double.Parse(MyReader.ReadLine.Replace(".", ",")))
                    End With 'Circuito
                Next 'j
            Finally
                If MyReader IsNot Nothing Then
                    MyReader.Dispose()
                End If
            End Try
            ' Pushes the loaded circuit records into the circuit tab.
            DisCircuiti()
            Leggi = True
        Catch
            Leggi = False
        End Try
    End Function

    ''' <summary>
    ''' Loads only the company fields from a project file. It skips the first 14 lines (marker, 3
    ''' office, 4 plant, 5 user and the code line), which is where Salva places them. It returns
    ''' False on any exception, leaving already-filled fields changed.
    ''' </summary>
    Public Function LeggiDitta(ByRef NomeFile As String) As Boolean
        Dim stringa As String
        Dim i As Integer
        Try
            Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(NomeFile)
            Try
                For i = 0 To 13
                    stringa = MyReader.ReadLine
                Next
                frmMain.Ditta_nomeDitta.Text = MyReader.ReadLine
                frmMain.Ditta_indirizzo.Text = MyReader.ReadLine
                frmMain.Ditta_citta.Text = MyReader.ReadLine
                frmMain.Ditta_CAP.Text = MyReader.ReadLine
                frmMain.Ditta_Prov.Text = MyReader.ReadLine
                frmMain.Ditta_cognome.Text = MyReader.ReadLine
                frmMain.Ditta_Titolare_nome.Text = MyReader.ReadLine
            Finally
                If (Not MyReader Is Nothing) Then
                    MyReader.Dispose()
                End If
            End Try
            LeggiDitta = True
        Catch
            LeggiDitta = False
        End Try
    End Function
    ''' <summary>
    ''' KeyPress filter for decimal text boxes. It lets through digits, the minus sign, codes 8 and
    ''' 24, "." and ",", and turns "." into ",". A comma is refused in an empty box or when a comma
    ''' already follows the first character. Refused keys are rewritten to character code 0. For
    ''' example, "." typed into "12" becomes ",", and "," typed into "1,5" is refused.
    ''' </summary>
    Private Sub DEC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim nCod As Short
        nCod = CShort(Char.ConvertToUtf32(e.KeyChar, 0))
        Dim Txt As Control = CType(sender, TextBox)
        ' And binds tighter than Or, so codes above 57 are refused on their own and the long And
        ' chain covers codes below 48.
        If (nCod < 48) And (nCod <> 24) And (nCod <> 8) And (nCod <> 45) And (e.KeyChar <> ".") And (e.KeyChar <> ",") Or (nCod > 57) Then
            nCod = 0
        End If
        If e.KeyChar = "." Then
            nCod = 44
        End If
        If Txt.Text.Length = 0 And nCod = 44 Then
            nCod = 0
        End If
        If (nCod = 44 And Txt.Text.IndexOf(",") > 0) Then
            nCod = 0
        End If
        e.KeyChar = CChar(Char.ConvertFromUtf32(nCod))
    End Sub
    ''' <summary>
    ''' Same filter without the decimal separators: only digits, the minus sign and codes 8 and 24
    ''' get through.
    ''' </summary>
    Private Sub INT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim nCod As Short
        nCod = CShort(Char.ConvertToUtf32(e.KeyChar, 0))
        If (nCod < 48) And (nCod <> 24) And (nCod <> 8) And (nCod <> 45) Or (nCod > 57) Then
            nCod = 0
        End If
        e.KeyChar = CChar(Char.ConvertFromUtf32(nCod))
    End Sub
    'da printcircuito
    Public Sub xCircuiti(Contr As Control)
        Dim ctrl As Control
        Dim chk As CheckBox
        Dim ndx As Integer
        Dim curChar As String
        For Each ctrl In Contr.Controls
            ' Read for every child before the type test, so a name shorter than three characters
            ' throws here.
            curChar = ctrl.Name.Substring(2, 1)
            If TypeOf ctrl Is TextBox And ctrl.Name.Substring(0, 1) = "C" Then
                ndx = CInt(ctrl.Name.Substring(1, 1))
                With Circuito(ndx - 1)
                    Select Case curChar
                        Case "a"
                            ctrl.Text = .nome
                        Case "b"
                            ctrl.Text = .H2o.ToString
                        Case "c"
                            ctrl.Text = .vaso.ToString
                        Case "d"
                            ctrl.Text = .Hidr.ToString
                        Case "e"
                            ctrl.Text = .VasoValv.ToString
                        Case "f"
                            ctrl.Text = .Pbollo.ToString
                        Case "g"
                            ctrl.Text = .PhiTubo.ToString
                    End Select
                End With
            ElseIf TypeOf ctrl Is CheckBox And ctrl.Name.Substring(0, 1) = "C" And curChar = "x" Then
                ndx = CInt(ctrl.Name.Substring(1, 1)) - 1
                chk = CType(ctrl, CheckBox)
                chk.Checked = Circuito(ndx).tipo
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same name-based copy as xCircuiti, but on frmMain.TabCirc, with DisCirc held False for the
    ''' duration.
    ''' </summary>
    Public Sub DisCircuiti()
        DisCirc = False
        Dim ctrl As Control
        Dim chk As CheckBox
        Dim ndx As Integer
        Dim curChar As String
        For Each ctrl In frmMain.TabCirc.Controls
            curChar = ctrl.Name.Substring(2, 1)
            If TypeOf ctrl Is TextBox And ctrl.Name.Substring(0, 1) = "C" Then
                ndx = CInt(ctrl.Name.Substring(1, 1))
                With Circuito(ndx - 1)
                    Select Case curChar
                        Case "a"
                            ctrl.Text = .nome
                        Case "b"
                            ctrl.Text = .H2o.ToString
                        Case "c"
                            ctrl.Text = .vaso.ToString
                        Case "d"
                            ctrl.Text = .Hidr.ToString
                        Case "e"
                            ctrl.Text = .VasoValv.ToString
                        Case "f"
                            ctrl.Text = .Pbollo.ToString
                        Case "g"
                            ctrl.Text = .PhiTubo.ToString
                    End Select
                End With
            ElseIf TypeOf ctrl Is CheckBox And ctrl.Name.Substring(0, 1) = "C" And curChar = "x" Then
                ndx = CInt(ctrl.Name.Substring(1, 1)) - 1
                chk = CType(ctrl, CheckBox)
                chk.Checked = Circuito(ndx).tipo
            End If
        Next
        DisCirc = True
    End Sub

    ''' <summary>
    ''' Walks Contr and all its descendants, attaching INT_KeyPress to text boxes tagged "INT" and
    ''' DEC_KeyPress to those tagged "DEC". Each call adds another handler, so a tree should be
    ''' processed once.
    ''' </summary>
    Public Sub AddCheckNumerico(Contr As Control)
        Dim ctrl As Control
        Dim prm As String
        For Each ctrl In Contr.Controls
            If TypeOf (ctrl) Is TextBox Then
                prm = CStr(ctrl.Tag)
                If prm = "INT" Then
                    AddHandler ctrl.KeyPress, New KeyPressEventHandler(AddressOf INT_KeyPress)
                ElseIf prm = "DEC" Then
                    AddHandler ctrl.KeyPress, New KeyPressEventHandler(AddressOf DEC_KeyPress)
                End If
            End If
            ' Recurses into any control that has children, so text boxes nested in panels or tabs
            ' are reached too.
            If ctrl.HasChildren Then
                Call AddCheckNumerico(ctrl)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Only direct children of Contr are handled: tags "2" and "3" get the integer filter, "4", "5"
    ''' and "7" the decimal one, and other tags get nothing.
    ''' </summary>
    Public Sub AddCheckNumCirc(Contr As Control)
        Dim ctrl As Control
        Dim prm As String
        For Each ctrl In Contr.Controls
            If TypeOf (ctrl) Is TextBox Then
                prm = CStr(ctrl.Tag)
                Select Case prm
                    Case "2", "3"
                        AddHandler ctrl.KeyPress, New KeyPressEventHandler(AddressOf INT_KeyPress)
                    Case "4", "5", "7"
                        'scarico non decimale, aggiunta la velocitá
                        AddHandler ctrl.KeyPress, New KeyPressEventHandler(AddressOf DEC_KeyPress)
                End Select
            End If
        Next
    End Sub
    'MRU
    Public Sub AddMRU(ByVal FileName As String)
        If Not (Ultimi4File.Contains(FileName)) Then
            Ultimi4File.Enqueue(FileName)
        Else
            Exit Sub
        End If
        If Ultimi4File.Count >= 5 Then
            Ultimi4File.Dequeue()
        End If
        Call ScriviIni()
        frmMain.AggiornaMRU()
    End Sub
    ''' <summary>
    ''' Overwrites the ini file with a header line, Citta, and then the recent files in queue order,
    ''' the layout LeggiINI expects.
    ''' </summary>
    Public Sub ScriviIni()
        Dim writer As New IO.StreamWriter(Application.StartupPath & "\Inaterm.ini")
        Dim str As String
        Try
            writer.WriteLine("File di configurazione per INATERM")
            writer.WriteLine(Citta)
            For Each str In Ultimi4File
                writer.WriteLine(str)
            Next
            writer.Close()
        Finally
            If Not (writer Is Nothing) Then writer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the ini file from the program folder: header, Citta, then every remaining line as a
    ''' recent file. A missing file only shows a message and leaves the state unchanged. dfDirectory
    ''' comes from the last line read.
    ''' </summary>
    Public Sub LeggiINI()
        Dim FILE_NAME As String = Application.StartupPath & "\Inaterm.ini"
        Dim fileInfo As New IO.FileInfo(FILE_NAME)
        Dim riga As String = ""
        If fileInfo.Exists Then
            Dim r As IO.StreamReader
            r = New System.IO.StreamReader(FILE_NAME, System.Text.Encoding.ASCII)
            Try
                Dim intestazione As String
                ' The empty Catch lets a failure on the first two lines pass; reading then
                ' continues with the recent-files part.
                Try
                    intestazione = r.ReadLine()
                    Citta = r.ReadLine()
                Catch
                End Try
                Ultimi4File.Clear()

                ' No cap of four here: every remaining line is queued.
                While r.Peek() >= 0
                    riga = r.ReadLine()
                    Ultimi4File.Enqueue(riga)
                End While
                frmMain.AggiornaMRU()
                ' Keeps everything up to and including the last backslash: "C:\a\b.idn" gives
                ' "C:\a\". A line without a backslash, or no recent files at all, gives an empty
                ' string.
                dfDirectory = riga.Substring(0, riga.LastIndexOf("\") + 1)
            Finally
                If r IsNot Nothing Then r.Dispose()
            End Try
        Else
            MessageBox.Show("File INI mancante, verrà ricreato", "File di configurazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Returns the smallest phiCommD entry not less than Phi: 9.27 gives 18, 20 gives 20, and 21
    ''' gives 25. A Phi above 150 runs past the end of the array and throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Function TminD(ByVal Phi As Single) As Single
        Dim i As Integer = 0
        While Phi > phiCommD(i)
            i += 1
        End While
        Return phiCommD(i)
    End Function

End Module
