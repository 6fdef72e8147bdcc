''' <summary>
''' Builds the paperwork for a hot-water heating plant from the global Caldaia and Circuito records
''' and the main form's fields: a PDF of fill-in forms and three RTF documents. Each PDF page pairs
''' a *fix routine, which draws the static grid through the shared clPDF writer, with a *var routine
''' that prints the values at fixed centimetre positions through SiNo, nPdfInt, nPdfReal and
''' nPdfAggiungi. The RTF routines build their text in the shared rel buffer, and helpers such as
''' SingolaC, MultiplaC, TermicoRel, TrevieRel and Solidi append to it while a document is being
''' built. StampaPDF fills the h2oRif and WRif totals that RR1var and Relazione's vessel sections
''' later read.
''' </summary>
Module mdStampa

    ''' <summary>
    ''' Single PDF writer shared by every page routine in this module. StampaPDF swaps in a new
    ''' instance after finishing a file, so each export starts with a creator that has not yet been
    ''' used.
    ''' </summary>
    Public clPDF As New clsPDFCreator
    ''' <summary>
    ''' RTF text buffer shared by Relazione, BolloRTF and StampaDich and by the helpers they call.
    ''' Each of the three top-level routines resets or overwrites it before building. The helpers
    ''' only append, so their output lands in whichever document is being built at that moment.
    ''' </summary>
    Private rel As String
    ''' <summary>
    ''' Path of the PDF produced by StampaPDF. It is used as the document title, as the file that is
    ''' written and as the file opened at the end.
    ''' </summary>
    Private strFile As String
    ''' <summary>
    ''' Module-level Single counter reused by the boiler loops in StampaPDF, RDvar and Relazione.
    ''' Each of those For loops starts it again from 0.
    ''' </summary>
    Private i As Single

    ''' <summary>
    ''' Writes the whole form set as one PDF. Before drawing, it asks about overwriting and rebuilds
    ''' the shared-vessel totals. It then sets up the page and the fonts and emits the pages in a
    ''' fixed order: the RD page, the RR page, one RR/Generatori page per boiler and, when circuits
    ''' exist, the RR/circuiti page. Finally it closes the file and hands it to the system to open.
    ''' </summary>
    Public Sub StampaPDF()
        ' Starts as True, so when no file exists at the path the export goes ahead without a
        ' prompt.
        Dim continua As Boolean = True

        ' The PDF takes the project file's path with its ".idn" extension swapped for ".pdf". It
        ' is written next to the project.
        strFile = nomelav.Replace(".idn", ".pdf")
        ' Only a Yes answer keeps continua True. A No leaves the existing PDF untouched and
        ' returns before anything is computed or drawn.
        If System.IO.File.Exists(strFile) Then continua = MessageBox.Show("Il file " & strFile & Acp & "esiste, sovrascrivo ?", "File esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
        If Not continua Then Exit Sub

        ' Resets every boiler's reference totals to its own water content and nominal power.
        ' Without this reset, the += in the next loop would add the sharers' values again on top
        ' of the totals left by an earlier export.
        For nc As Integer = 0 To nCaldTot
            Caldaia(nc).h2oRif = Caldaia(nc).h2o
            Caldaia(nc).WRif = Caldaia(nc).kWnom
        Next
        ' condividi holds the 1-based number of the boiler whose expansion vessel this one uses,
        ' and 0 means the boiler has its own. For example, if boiler 0 has 100 L and 50 kW and
        ' boiler 2 has 30 L and 20 kW with condividi 1, host 0 ends with h2oRif 130 and WRif 70.
        ' Only direct links are added. When a host itself shares, it passes on its own h2o and
        ' kWnom, not the values it received.
        Dim condivide As Integer = 0
        For nc As Integer = 0 To nCaldTot
            condivide = Caldaia(nc).condividi
            If condivide > 0 Then
                With Caldaia(condivide - 1)
                    .h2oRif += Caldaia(nc).h2o
                    .WRif += Caldaia(nc).kWnom
                End With

            End If

        Next

        ' All later coordinates are in centimetres on an A4 portrait sheet with the margin set to
        ' zero, so every DrawText, MoveTo and Rectangle position is an absolute place on the page.
        With clPDF
            .Title = strFile
            .ScaleMode = clsPDFCreator.pdfScaleMode.pdfCentimeter
            .PaperSize = clsPDFCreator.pdfPaperSize.pdfA4
            .Margin = 0
            .Orientation = clsPDFCreator.pdfPageOrientation.pdfPortrait
            'carico file
            .InitPDFFile(strFile)
            .LoadFontStandard("Fnt1", "TimesNewRoman", clsPDFCreator.pdfFontStyle.pdfNormal)
            .LoadFontStandard("Fnt2", "Arial", clsPDFCreator.pdfFontStyle.pdfNormal)
            .LoadFont("Fnt3", "Courier New", clsPDFCreator.pdfFontStyle.pdfNormal)
            .LoadFontStandard("Fnt5", "Arial", clsPDFCreator.pdfFontStyle.pdfBold)
            Try
                ' The logo resource is read as text and handed to LoadImgDaStream. Any exception
                ' here only shows a message, and page generation carries on.
                Dim sLogo As String = New System.IO.StringReader(My.Resources.Resources.Stream).ReadToEnd
                .LoadImgDaStream(sLogo)
            Catch ex As Exception
                MessageBox.Show("Risorsa non trovata!", "Error")
            End Try
            ' Page one holds the RD form. The static frame is drawn before the values, so the data
            ' is printed over the grid.
            .BeginPage()
            '--- pagina attiva + RD  -- prima pagina
            RDfix()
            RDvar()
            .EndPage()
            ' Page two holds the RR form. Like page one, it is drawn frame first, then data.
            .BeginPage()
            RRfix()
            RRvar()
            .EndPage()

            'seconda pagina + RR1
            For i = 0 To nCaldTot
                ' One RR/Generatori page per boiler, 0 to nCaldTot inclusive. The same frame is
                ' drawn each time, and RR1var(i) adds that boiler's number and values.
                .BeginPage()
                RR1fix()
                RR1var(i)
                .EndPage()
            Next
            'terza pagina + RRcirc
            If Circuito(0).nome <> "" Then
                ' This page is drawn only when the first circuit has a name. RRcircVar stops at
                ' the first unnamed circuit, so an empty first name means there is nothing to
                ' print. BolloRTF uses the same test to strike the circuits attachment from its
                ' list.
                .BeginPage()
                RRcircFix()
                RRcircVar()
                .EndPage()
            End If

            ' The file is closed before Process.Start passes the path to the system's default
            ' handler for PDFs.
            .ClosePDFFile()
        End With

        Try
            ' The catch covers any failure to launch a viewer. The message points the user to the
            ' file probably being open elsewhere.
            Process.Start(strFile)
        Catch
            MessageBox.Show("Impossibile creare il file " & strFile & Acp & ", probabilmente è già aperto", "Errore file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' A new creator replaces the used one, so the next call to StampaPDF does not reuse this
        ' export's instance.
        clPDF = New clsPDFCreator

    End Sub

    ''' <summary>
    ''' Draws the static part of a per-boiler page: the open-vessel panel on the left and the
    ''' closed-vessel panel on the right, then the three-way valve, thermal-discharge, control,
    ''' temperature-safety, protection and solid-fuel sections, and the signature and notes area.
    ''' RR1var later prints into the blanks and SI/NO boxes drawn here, so their coordinates must
    ''' stay in step with those in RR1var.
    ''' </summary>
    Private Sub RR1fix()

        With clPDF
            .SetLineWidth(0.01)

            .DrawText(17.6, 28.7, "Mod. RR/Generatori", "Fnt1", 9)
            .DrawText(1.6, 28, "DATI TECNICI DELL'IMPIANTO", "Fnt5", 8)
            .DrawText(7.2, 28, "(R)", "Fnt5", 9)
            .Rectangle(7, 27.8, 5.8, 0.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.9, 28.2)
            .LineTo(7.9, 27.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.9, 27.9)
            .LineTo(12.5, 27.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.5, 28.2)
            .LineTo(12.5, 27.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.6, 26.8, "Contenuto d'acqua del circuito:", "Fnt1", 9)
            .MoveTo(6.8, 26.8)
            .LineTo(10.8, 26.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(11, 26.8, "litri", "Fnt1", 9)
            .DrawText(13.8, 28, "Con riferimento al generatore n.", "Fnt1", 9)
            .MoveTo(18.2, 27.9)
            .LineTo(20, 27.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.8, 27.6, "(barrare solo le caselle interessate)", "Fnt1", 8)
            .Rectangle(1.6, 18.3, 8.6, 8.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.6, 25.8)
            .LineTo(10.2, 25.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.8, 26, "VASO DI ESPANSIONE APERTO", "Fnt5", 8)
            .DrawText(1.8, 25.2, "Capacita' totale :", "Fnt1", 8)
            .DrawText(5.7, 25.2, "litri", "Fnt1", 8)
            .DrawText(7.4, 25.2, "utile:", "Fnt1", 8)
            .DrawText(9.6, 25.2, "litri", "Fnt1", 8)
            .MoveTo(4.1, 25.2)
            .LineTo(5.5, 25.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8, 25.2)
            .LineTo(9.5, 25.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 24.7, "Dislivello vaso/generatore", "Fnt1", 8)
            .DrawText(7.6, 24.7, "m", "Fnt1", 8)
            .MoveTo(4.8, 24.7)
            .LineTo(7.5, 24.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 23.5, "Tubo di sfogo", "Fnt1", 8)
            .DrawText(5.2, 23.8, "diametro interno", "Fnt1", 8)
            .DrawText(9.6, 23.8, "mm", "Fnt1", 8)
            .MoveTo(7.3, 23.8)
            .LineTo(9.5, 23.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(5.2, 23.3, "protezione dal gelo", "Fnt1", 8)
            ' SiNo draws an SI box at x and a NO box at x + 1. RR1var ticks them by printing at
            ' about x + 0.1 for SI or x + 1.1 for NO.
            SiNo(8.1, 23.2)

            ' Horizontal scaling at 50 narrows the two large braces that group the sub-rows for
            ' the vent and overflow pipes. Scaling goes back to 100 at once, so later text is
            ' drawn at normal width.
            .SetTextHorizontalScaling(50)
            .DrawText(4.6, 23.4, "{", "Fnt1", 21)
            .DrawText(4.6, 22, "{", "Fnt1", 21)
            .SetTextHorizontalScaling(100)

            .DrawText(1.8, 22.2, "Tubo di troppo pieno", "Fnt1", 8)
            .DrawText(5.2, 22.7, "diametro interno", "Fnt1", 8)
            .DrawText(9.6, 22.7, "mm", "Fnt1", 8)
            .MoveTo(7.3, 22.7)
            .LineTo(9.5, 22.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(5.2, 22.2, "scarico visibile", "Fnt1", 8)
            SiNo(8.1, 22.1)
            .DrawText(5.2, 21.7, "protezione dal gelo", "Fnt1", 8)
            SiNo(8.1, 21.6)
            .DrawText(1.8, 20.8, "TUBAZIONE DI SICUREZZA:", "Fnt5", 8)
            .DrawText(5.7, 20.8, "protezione dal gelo", "Fnt1", 8)
            SiNo(8.1, 20.7)
            .DrawText(1.8, 20.3, "Potenzialità nominale resa all'acqua", "Fnt1", 8)
            .DrawText(1.8, 20, "dei generatori serviti  . . . . . . . . . . . . . . . . . . .                  ", "Fnt1", 8)
            .DrawText(9.3, 20, "kW", "Fnt1", 8)
            .MoveTo(7.6, 20)
            .LineTo(9.2, 20, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 19.5, "Diametro interno minimo  . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .DrawText(9.3, 19.5, "mm", "Fnt1", 8)
            .MoveTo(7.6, 19.5)
            .LineTo(9.2, 19.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 19, "TUBAZIONE DI carico:", "Fnt5", 8)
            .DrawText(5.7, 19, "protezione dal gelo", "Fnt1", 8)
            SiNo(8.1, 18.9)
            ' These rows redraw, at the same coordinates, the power and diameter rows already
            ' drawn above under the safety pipe. The y 18.5 row below is the extra one for the
            ' charge pipe's diameter.
            .DrawText(1.8, 20.3, "Potenzialità nominale resa all'acqua", "Fnt1", 8)
            .DrawText(1.8, 20, "dei generatori serviti  . . . . . . . . . . . . . . . . . . .                  ", "Fnt1", 8)
            .DrawText(9.3, 20, "kW", "Fnt1", 8)
            .MoveTo(7.6, 20)
            .LineTo(9.2, 20, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 19.5, "Diametro interno minimo  . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .DrawText(9.3, 19.5, "mm", "Fnt1", 8)
            .MoveTo(7.6, 19.5)
            .LineTo(9.2, 19.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 18.5, "Diametro interno minimo  . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .DrawText(9.3, 18.5, "mm", "Fnt1", 8)
            .MoveTo(7.6, 18.5)
            .LineTo(9.2, 18.5, clsPDFCreator.pdfPathOptions.Stroked)

            ' Right-hand panel for the closed vessel. RR1var fills it only when chiuso is set, and
            ' strikes it with a diagonal when the boiler shares another boiler's vessel.
            .Rectangle(10.4, 18.3, 9.8, 8.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(10.4, 25.8)
            .LineTo(20.2, 25.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.3, 26, "VASO DI ESPANSIONE CHIUSO", "Fnt5", 8)
            .DrawText(12.9, 25.3, "Capacità totale :", "Fnt1", 8)
            .DrawText(17.1, 25.3, "litri", "Fnt1", 8)
            .MoveTo(14.7, 25.3)
            .LineTo(17, 25.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 24.9, "Dislivello generatore/sommità impianto . . . . . . . . . . . . . .", "Fnt1", 8)
            .DrawText(19.3, 24.9, "m", "Fnt1", 8)
            .MoveTo(17.6, 24.9)
            .LineTo(19.2, 24.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 24.4, "Dislivello valvola di sicurezza/vaso . . . . . . . . . . . . . . . . " & ChrW(177), "Fnt1", 8)
            .DrawText(19.3, 24.4, "m", "Fnt1", 8)
            .MoveTo(17.6, 24.4)
            .LineTo(19.2, 24.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 23.9, "Tipo:            autopressurizzato          a diaframma            pre-pressurizzato", "Fnt1", 8)
            ' The three type boxes sit at x 11.6, 14.3 and 16.6. RR1var's ndxvaso switch prints
            ' its X at 11.7, 14.4 or 16.7, just inside the chosen box.
            .Rectangle(11.6, 23.9, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(14.3, 23.9, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(16.6, 23.9, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 23.4, "Potenzialità nominale dei generatori serviti:", "Fnt1", 8)
            .MoveTo(17.6, 23.4)
            .LineTo(19.2, 23.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 23.4, "kW ", "Fnt1", 9)
            .DrawText(10.6, 22.9, "Ripartita su numero", "Fnt1", 8)
            .MoveTo(14, 22.9)
            .LineTo(16, 22.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(16.2, 22.9, "circuiti intercettabili", "Fnt1", 8)
            .DrawText(10.6, 22.4, "Pressione iniziale p1 . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 22.4)
            .LineTo(19.2, 22.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 22.4, "bar", "Fnt1", 8)
            .DrawText(10.6, 21.9, "Pressione di targa  . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 21.9)
            .LineTo(19.2, 21.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 21.9, "bar", "Fnt1", 8)
            .DrawText(10.6, 21.4, "Diametro interno tubo di collegamento . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 21.4)
            .LineTo(19.2, 21.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 21.4, "mm", "Fnt1", 8)
            ' The number of safety valves goes in the gap inside the parentheses. RR1var prints
            ' numVsic right-aligned at x 16.7.
            .DrawText(12.4, 20.9, "VALVOLE DI SICUREZZA (n.              )", "Fnt1", 8)
            .DrawText(10.6, 20.4, "Tipo:              ordinaria               ad alzata controllata            qualificata", "Fnt1", 8)
            ' Valve-type boxes at 11.7, 13.8 and 16.9. RR1var's ndxTipoV switch ticks them at 12,
            ' 14 and 17.
            .Rectangle(11.7, 20.4, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(13.8, 20.4, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(16.9, 20.3, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 19.9, "Diametro interno orifizio  . . . . . . . . . . . . . . . . . . . . . . . ", "Fnt1", 8)
            .MoveTo(17.6, 19.9)
            .LineTo(19.2, 19.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 19.9, "mm", "Fnt1", 8)
            .DrawText(10.6, 19.4, "Pressione di taratura . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 19.4)
            .LineTo(19.2, 19.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 19.4, "bar", "Fnt1", 8)
            .DrawText(10.6, 18.9, "Sovrapressione  . . . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 18.9)
            .LineTo(19.2, 18.9, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 18.9, "%", "Fnt1", 8)
            .DrawText(10.6, 18.4, "Portata di scarico vapore  . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            .MoveTo(17.6, 18.4)
            .LineTo(19.2, 18.4, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(19.3, 18.4, "kg/h", "Fnt1", 8)

            ' Scaling at 98 narrows this long heading slightly. It is reset to 100 right after.
            .SetTextHorizontalScaling(98)
            .DrawText(1.7, 17.5, "VALVOLA A TRE VIE DI INTERCETTAZIONE DEL GENERATORE", "Fnt5", 8)
            .SetTextHorizontalScaling(100)
            .Rectangle(1.6, 16, 8.6, 2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.6, 17.3)
            .LineTo(10.2, 17.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.8, 16.8, "Diametro della valvola ", "Fnt1", 9)
            .DrawText(9.3, 16.8, "mm", "Fnt1", 9)
            .MoveTo(7.6, 16.8)
            .LineTo(9.2, 16.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3, 16.3, "Tubo di sfogo: diametro interno", "Fnt1", 9)
            .DrawText(9.3, 16.3, "mm", "Fnt1", 9)
            .MoveTo(7.6, 16.3)
            .LineTo(9.2, 16.3, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(1.6, 12.5, 8.6, 3.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.1, 15.3, "VALVOLA DI SCARICO TERMICO", "Fnt5", 8)

            .MoveTo(1.6, 15)
            .LineTo(10.2, 15, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.8, 14.6, "Portata di scarico acqua ", "Fnt1", 8)
            .MoveTo(5.5, 14.6)
            .LineTo(8.5, 14.6, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(9.3, 14.6, "kg/h", "Fnt1", 8)
            .DrawText(1.8, 14, "Esiste blocco del flusso di combustibile", "Fnt1", 8)
            SiNo(7.9, 13.9)

            ' "parziale" and "totale" are stacked just above and below the sentence line. RR1var
            ' strikes out the one that does not apply by printing dashes over it.
            .DrawText(1.8, 13.5, "Il reintegro è                  con il seguente sistema:", "Fnt1", 8)
            .DrawText(3.5, 13.65, "parziale", "Fnt1", 8)
            .DrawText(3.6, 13.3, "totale", "Fnt1", 8)
            .MoveTo(3.4, 13.55)
            .LineTo(4.4, 13.55, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.8, 12.7)
            .LineTo(9.8, 12.7, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(10.4, 16, 9.8, 2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(10.4, 17.3)
            .LineTo(20.2, 17.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13, 17.5, "DISPOSITIVI DI CONTROLLO", "Fnt5", 8)

            .DrawText(10.6, 16.8, "Manometro, graduato in              fino a                 con flangia per il controllo", "Fnt1", 8)
            .MoveTo(13.4, 16.7)
            .LineTo(14.2, 16.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(15, 16.7)
            .LineTo(15.9, 16.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 16.3, "Termometro, graduato fino a                   " & ChrW(176) & "C con pozzetto per il controllo", "Fnt1", 8)
            .MoveTo(14.3, 16.2)
            .LineTo(15.2, 16.2, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(10.4, 12.5, 9.8, 3.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(10.4, 15)
            .LineTo(20.2, 15, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(12, 15.2, "DISPOSITIVI DI SICUREZZA TEMPERATURA", "Fnt5", 8)
            .DrawText(10.6, 14.6, "Temperatura massima di progetto                               " & ChrW(176) & "C", "Fnt1", 8)
            .MoveTo(15.3, 14.5)
            .LineTo(16.3, 14.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.6, 14, "Esiste la valvola di intercettazione del combustibile ?", "Fnt1", 8)
            SiNo(17.8, 14)
            .DrawText(10.6, 13.4, "Esiste la valvola di intercettazione fluido primario ?", "Fnt1", 8)
            SiNo(17.8, 13.4)
            .DrawText(10.6, 12.8, "Esiste il sistema di intercettazione del fluido primario ?", "Fnt1", 8)
            SiNo(17.8, 12.8)

            .Rectangle(1.6, 9.2, 18.6, 3)
            .MoveTo(1.6, 11.5)
            .LineTo(20.2, 11.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(8, 11.7, "DISPOSITIVI DI PROTEZIONE", "Fnt5", 8)
            .DrawText(1.9, 10.9, "Esiste l'interruttore termico automatico di regolazione ?", "Fnt1", 8)
            SiNo(8.9, 10.8)
            .DrawText(1.9, 10.4, "Esiste l'interruttore termico automatico di blocco ?", "Fnt1", 8)
            SiNo(8.9, 10.3)
            .DrawText(1.9, 9.9, "Esiste il pressostato di blocco ?", "Fnt1", 8)
            SiNo(8.9, 9.8)
            .DrawText(1.9, 9.4, "Esiste il flussostato ?", "Fnt1", 8)
            SiNo(8.9, 9.3)
            .DrawText(11.1, 10.9, "Esiste un secondo interruttore automatico di blocco ?", "Fnt1", 8)
            SiNo(17.8, 10.8)
            .DrawText(11.1, 10.4, "Esiste dispositivo protezione livello/pressione minima ?", "Fnt1", 8)
            SiNo(17.8, 10.3)
            .DrawText(11.1, 9.9, "Tarato a", "Fnt1", 8)
            .MoveTo(12.5, 9.9)
            .LineTo(16, 9.9, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(1.6, 4.3, 18.6, 4.6, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.6, 8.2)
            .LineTo(20.2, 8.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(5.5, 8.4, "DISPOSITIVI E SISTEMI SPECIALI PER IMPIANTI ALIMENTATI A COMBUSTIBILE SOLIDO", "Fnt5", 8)
            .DrawText(1.9, 7.6, "Esiste il dispositivo di allarme acustico   ? . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            SiNo(17.8, 7.5)
            .DrawText(1.9, 7.1, "Esiste il dispositivo di arresto automatico dell'aria comburente ? . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            SiNo(17.8, 7)
            .DrawText(1.9, 6.6, "L'impianto è a circolazione naturale, senza organi di intercettazione sul circuito dell'acqua ?  . . . . . . . . . . . .  . . . . . . . . . . . . . . . . . . . . ", "Fnt1", 8)
            SiNo(17.8, 6.5)
            .DrawText(1.9, 6.1, "Il generatore è corredato di:", "Fnt1", 8)
            .DrawText(6, 6.1, "riscaldatore d'acqua di consumo", "Fnt1", 8)
            .DrawText(11, 6.1, "Dispositivo di dissipazione della potenza residua", "Fnt1", 8)
            .Rectangle(10.5, 6.1, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(6, 5.6, "scambiatore di calore di emergenza", "Fnt1", 8)
            .Rectangle(5.5, 6.1, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(5.5, 5.6, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.9, 5.1, "Il riscaldatore (o scambiatore) è munito di scarico di sicurezza termico ? . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            SiNo(17.8, 5.1)
            .DrawText(1.9, 4.6, "Il generatore è corredato di focolare meccanico, con adduzione meccanica dell'aria comburente ?. . . . . . . . . . . . . . . . . . . . . . . . . . . . . . .", "Fnt1", 8)
            SiNo(17.8, 4.5)

            .DrawText(1.5, 3.6, "Allegati: Calcolo di dimensionamento dell'eventuale valvola di scarico termico con reintegro totale.", "Fnt1", 8)
            .DrawText(15.6, 3.7, "IL TECNICO", "Fnt1", 8)
            .DrawText(15.3, 3.4, "(Firma e timbro dell'Albo)", "Fnt1", 8)
            .MoveTo(15, 2.2)
            .LineTo(19, 2.2, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(1.5, 2.8)
            .LineTo(14, 2.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.5, 2.2, "NOTE:", "Fnt1", 8)
            .MoveTo(2.4, 2.2)
            .LineTo(14, 2.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.5, 1.7, "N.B.  - Per impianti più complessi presentare una separata relazione, firmata.", "Fnt1", 8)

            ' These fixed values in the value font go on every boiler page: the "bar" unit of the
            ' manometer, and SI ticks for the regulation and blocking thermostat rows, whose SiNo
            ' boxes start at x 8.9.
            .DrawText(13.5, 16.8, "bar", "Fnt3", 10)
            .DrawText(9, 10.9, "X", "Fnt3", 10)
            .DrawText(9, 10.4, "X", "Fnt3", 10)

        End With
    End Sub
    ''' <summary>
    ''' Fills one boiler page. The result depends on the global chiuso. With a closed vessel, the
    ''' boiler's vessel, valve and pressure data are printed unless it shares another boiler's
    ''' vessel. With an open vessel, boiler 0 carries the plant-wide open-vessel data and the others
    ''' get the panel struck through plus their own pipe sizes. The sections below the panels are
    ''' filled for every boiler from its own record.
    ''' </summary>
    Sub RR1var(ByRef num As Short)

        With Caldaia(num)

            ' The 1-based boiler number is printed right-aligned at the end of the "generatore n."
            ' blank.
            nPdfInt(19.2, 28, num + 1)

            If chiuso Then
                'caldaia col vaso chiuso
                If .condividi > 0 Then
                    'caldaia collegata ad altra che ha vaso proprio
                    clPDF.MoveTo(11, 21.5)
                    clPDF.LineTo(19, 25.5, clsPDFCreator.pdfPathOptions.Stroked)
                Else
                    ' h2oRif already includes the water of every boiler sharing this vessel, as
                    ' summed in StampaPDF. The host's page therefore shows the whole circuit's
                    ' content.
                    nPdfInt(8.2, 27, .h2oRif)
                    nPdfInt(16, 25.4, .vasolt)
                    nPdfReal(19, 25, hi)
                    ' Both sections print an explicit sign: 1.5 gives "+1.5" and -0.8 gives
                    ' "-0.8". Zero falls in the first section and prints "+0.0".
                    clPDF.DrawText(19, 24.5, .MetroPiu.ToString("+###0.0;-###0.0"), "Fnt3", 10, clsPDFCreator.pdfTextAlign.pdfAlignRight)
                    Select Case .ndxvaso
                        Case 0
                            nPdfAggiungi(16.7, 23.9, "X")
                        Case 1
                            nPdfAggiungi(11.7, 23.9, "X")
                        Case 2
                            nPdfAggiungi(14.4, 23.9, "X")
                    End Select
                    ' WRif is this boiler's power plus that of its sharers, the power served by
                    ' this vessel.
                    nPdfReal(19, 23.5, Caldaia(num).WRif)
                    nPdfInt(15, 23, .circuiti)
                    ' The initial pressure in bar is the sum of the two heights in metres divided
                    ' by 10. For example, hi 12 and hi3 3 give 1.5. Relazione prints the same
                    ' figure as the precharge.
                    nPdfReal(19, 22.5, (hi + hi3) / 10)
                    nPdfReal(19, 22, Caldaia(num).VasiBollo)
                    ' The connecting-pipe diameter is the square root of the served power over
                    ' 1.163, passed through TminD. For example, WRif 116.3 gives √100 = 10 before
                    ' TminD.
                    nPdfReal(19, 21.5, TminD((.WRif / 1.163) ^ 0.5))
                End If

                ' Printed for every closed-vessel boiler, sharers included, because it sits
                ' outside the condividi test.
                nPdfInt(16.7, 20.9, .numVsic)

                ' ndxTipoV 2 ticks the first type box, 1 the second and 0 the third.
                Select Case Caldaia(num).ndxTipoV
                    Case 2
                        nPdfAggiungi(12, 20.4, "x")
                    Case 1
                        nPdfAggiungi(14, 20.4, "x")
                    Case 0
                        nPdfAggiungi(17, 20.4, "x")

                End Select
                ' The orifice diameter comes from the main form's combo box, not from the boiler
                ' record, so every boiler page shows the same value.
                ' In parentheses, so the ByRef parameter does not write the number back into the combo.
                nPdfInt(19, 20, (frmMain.CmbDnVsic.SelectedItem))

                ' Set pressure and overpressure are plant-wide values, so every boiler page shows
                ' the same two figures.
                nPdfReal(19, 19.5, pValvSic)
                nPdfInt(19, 19, SicSovraPrex)

                ' The discharge capacity is a table entry, picked by the set-pressure index and
                ' this boiler's valve-diameter index, multiplied by the number of valves. For
                ' example, an entry of 120 kg/h with 2 valves prints 240.0.
                nPdfReal(19, 18.5, TbValvSic(pValvSicNdx, Caldaia(num).phivalvNdx) * Caldaia(num).numVsic)
            Else
                If num > 0 Then
                    ' For boilers after the first, a diagonal strikes the open-vessel panel, whose
                    ' data appears on boiler 1's page. Only this boiler's safety and charge pipe
                    ' rows are filled.
                    clPDF.MoveTo(2, 21.5)
                    clPDF.LineTo(9.5, 25.5, clsPDFCreator.pdfPathOptions.Stroked)
                    nPdfAggiungi(8.2, 20.8, "x")
                    nPdfReal(9, 20.1, .kWnom)
                    nPdfAggiungi(8.2, 19, "x")
                    ' The safety pipe is sized as 15 + 1.4·√kW and the charge pipe as 15 + √kW,
                    ' both from this boiler's kWnom and passed through TminD. For example, 100 kW
                    ' gives 29 and 25 before TminD.
                    nPdfReal(9, 19.6, TminD(15 + 1.4 * .kWnom ^ 0.5))
                    nPdfReal(9, 18.6, TminD(15 + .kWnom ^ 0.5))
                Else
                    ' Boiler 0 carries the plant-wide open-vessel figures. acqua is the total
                    ' water, hi3 the total capacity and SicSovraPrex the useful capacity, matching
                    ' the labels Relazione prints for the same globals in the open-vessel case.
                    nPdfInt(8.2, 26.9, acqua)
                    nPdfInt(5.4, 25.3, hi3)
                    nPdfInt(9.4, 25.3, SicSovraPrex)
                    ' The frost-protection rows get x at 8.2, inside the SI boxes drawn at 8.1, so
                    ' they are marked yes unconditionally.
                    nPdfAggiungi(8.2, 23.3, "x")
                    nPdfAggiungi(8.2, 22.2, "x")
                    nPdfAggiungi(8.2, 21.7, "x")
                    nPdfAggiungi(8.2, 20.8, "x")
                    nPdfReal(6.7, 24.8, hi)
                    ' kwtot still holds the sum of kWfoc computed in RDvar, which runs on page one
                    ' before any RR1var. The vent and overflow pipes are therefore sized on the
                    ' whole plant. For example, kwtot 225 gives 15 + 1.4·15 = 36 before TminD.
                    nPdfReal(9, 23.9, TminD(15 + 1.4 * kwtot ^ 0.5))
                    nPdfReal(9, 22.8, TminD(15 + 1.4 * kwtot ^ 0.5))
                    nPdfReal(9, 20.1, kwtot)
                    nPdfAggiungi(8.2, 19, "x")
                    nPdfReal(9, 19.6, TminD(15 + 1.4 * kwtot ^ 0.5))
                    nPdfReal(9, 18.6, TminD(15 + kwtot ^ 0.5))
                End If
            End If
        End With
        ' The thermometer full scale is fixed at 120 in this code, the same figure Relazione
        ' writes for the thermometer.
        nPdfAggiungi(14.4, 16.3, "120")
        ' tmax is printed right-aligned at 16.2, inside the blank before "°C" in the maximum
        ' design temperature row.
        nPdfInt(16.2, 14.6, tmax)

        ' x at 17.9 lands in the SI box of SiNo(17.8, …) and 18.9 in its NO box. The same pairing
        ' is used for every yes/no row in the right column.
        If Caldaia(num).VIC Then nPdfAggiungi(17.9, 14.1, "x") Else nPdfAggiungi(18.9, 14.1, "x")
        If Caldaia(num).Vfluido Then nPdfAggiungi(17.9, 13.5, "x") Else nPdfAggiungi(18.9, 13.5, "x")
        If Caldaia(num).IntFluido Then nPdfAggiungi(17.9, 12.9, "x") Else nPdfAggiungi(18.9, 12.9, "x")

        ' The minimum-pressure setting is copied as typed from the form, followed by a fixed
        ' "bar".
        nPdfAggiungi(13, 10, frmMain.TxtPmin.Text)
        nPdfAggiungi(13.8, 10, "bar")

        ' Both three-way valve rows get the same number, from this boiler's own kWnom rather than
        ' WRif. A closed vessel uses √(kW/1.163) and an open one 15 + 1.4·√kW. nPdfInt then rounds
        ' the result to a whole number.
        If Caldaia(num).TreVie Then
            If chiuso Then
                nPdfInt(9, 16.9, TminD((Caldaia(num).kWnom / 1.163) ^ 0.5))
                nPdfInt(9, 16.4, TminD((Caldaia(num).kWnom / 1.163) ^ 0.5))
            Else
                nPdfInt(9, 16.9, TminD(15 + 1.4 * Caldaia(num).kWnom ^ 0.5))
                nPdfInt(9, 16.4, TminD(15 + 1.4 * Caldaia(num).kWnom ^ 0.5))
            End If
        End If

        ' The thermal-discharge section stays blank unless a positive discharge flow is recorded.
        If Caldaia(num).termicokgh > 0 Then
            nPdfReal(8, 14.65, Caldaia(num).termicokgh)
            ' termicobl chooses the SI or NO box of the fuel-flow blocking row.
            If Caldaia(num).termicobl Then nPdfAggiungi(8, 14, "x") Else nPdfAggiungi(9.1, 14, "x")
            ' The dashes strike out the word that does not apply: True (reintegro parziale) strikes
            ' "totale", False strikes "parziale".
            If Caldaia(num).termicotipor Then nPdfAggiungi(3.5, 13.24, "----") Else nPdfAggiungi(3.5, 13.64, "----")
            ' termicosist is printed as free text on the line that closes the section.
            nPdfAggiungi(1.8, 12.8, Caldaia(num).termicosist)
        End If
        ' The manometer full scale goes in the first blank of the control row, just before the
        ' fixed "bar" drawn by RR1fix.
        nPdfReal(16, 16.8, fscalam)

        If chiuso Then
            ' The blocking pressure switch row is ticked SI for a closed vessel and NO for an open
            ' one.
            nPdfAggiungi(9, 9.9, "x")
        Else
            nPdfAggiungi(10, 9.9, "x")
        End If

        ' The second blocking switch follows tblocco2. The minimum level/pressure device row below
        ' is ticked SI on every page.
        If Caldaia(num).tblocco2 Then nPdfAggiungi(17.9, 10.9, "X") Else nPdfAggiungi(18.9, 10.9, "X")
        nPdfAggiungi(17.9, 10.4, "X")
        If Caldaia(num).flussostato Then nPdfAggiungi(9, 9.4, "x") Else nPdfAggiungi(10, 9.4, "x")
        'SECONDA COLONNA

        If Caldaia(num).bsld(0) Then
            ' This code runs only when bsld(0) is set, and the alarm row is then ticked SI.
            ' bsld(1) to bsld(7) follow the rows as RR1fix draws them. Flags 3, 4 and 7 tick plain
            ' checkboxes and leave them empty when False, while the others choose between SI and
            ' NO.
            nPdfAggiungi(17.9, 7.6, "x")
            If Caldaia(num).bsld(1) Then nPdfAggiungi(17.9, 7.1, "x") Else nPdfAggiungi(18.9, 7.1, "x")
            If Caldaia(num).bsld(2) Then nPdfAggiungi(17.9, 6.6, "x") Else nPdfAggiungi(18.9, 6.6, "x")
            If Caldaia(num).bsld(3) Then nPdfAggiungi(5.55, 6.15, "x")
            If Caldaia(num).bsld(4) Then nPdfAggiungi(5.55, 5.65, "x")
            If Caldaia(num).bsld(5) Then nPdfAggiungi(17.9, 5.2, "x") Else nPdfAggiungi(18.9, 5.2, "x")
            If Caldaia(num).bsld(6) Then nPdfAggiungi(17.9, 4.6, "x") Else nPdfAggiungi(18.9, 4.6, "x")
            If Caldaia(num).bsld(7) Then nPdfAggiungi(10.6, 6.15, "x")
        End If

        ' Notes of one character or less are skipped. Longer ones are printed on the two NOTE
        ' lines.
        If Caldaia(num).nota1.Length > 1 Then nPdfAggiungi(2.5, 2.9, Caldaia(num).nota1)
        If Caldaia(num).nota2.Length > 1 Then nPdfAggiungi(2.5, 2.3, Caldaia(num).nota2)

    End Sub

    ''' <summary>
    ''' Draws the static RD page. It starts with the LogoInail header, then the boxes for the
    ''' installation address, the user, the installer, the installation type and destination, the
    ''' declarant and the office-use protocol strip. RDvar writes into these blanks next.
    ''' </summary>
    Private Sub RDfix()
        With clPDF
            .SetLineWidth(0.02)
            .DrawText(18.3, 28.7, "Mod. RD", "Fnt1", 9)
            LogoInail()
            .Rectangle(1, 22.9, 19, 2.3)
            .MoveTo(1.5, 24.2)
            .LineTo(19.6, 24.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(8.6, 23.9, "indirizzo di installazione dell'impianto", "Fnt1", 6)
            .DrawText(1.5, 23.1, "COMUNE", "Fnt1", 8)
            .MoveTo(3, 23.1)
            .LineTo(10.6, 23.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(10.8, 23.1, "PROVINCIA", "Fnt1", 8)
            .MoveTo(12.6, 23.1)
            .LineTo(15.5, 23.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(15.8, 23.1, "CAP ", "Fnt1", 8)
            .MoveTo(16.5, 23.1)
            .LineTo(19, 23.1, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(1, 19.2, 19, 3.4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2, 22.6)
            .LineTo(2, 19.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2.4, 21.6)
            .LineTo(19.4, 21.6, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(5.8, 21.3, "nome o ragione sociale", "Fnt1", 6)

            .DrawText(17, 21.3, "P.IVA/CF", "Fnt1", 6)
            .MoveTo(2.4, 20.6)
            .LineTo(19.4, 20.6, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(9.5, 20.3, "indirizzo per invio corrisondenza", "Fnt1", 6)
            .DrawText(2.5, 19.5, "COMUNE", "Fnt1", 8)
            .MoveTo(4, 19.5)
            .LineTo(10.7, 19.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(11.1, 19.5, "PROVINCIA", "Fnt1", 8)
            .MoveTo(12.9, 19.5)
            .LineTo(15.6, 19.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(15.8, 19.5, "CAP", "Fnt1", 8)
            .MoveTo(16.5, 19.5)
            .LineTo(19.3, 19.5, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(1, 15.4, 19, 3.5, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2, 15.4)
            .LineTo(2, 18.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2.4, 17.8)
            .LineTo(19.4, 17.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(5.8, 17.5, "nome o ragione sociale", "Fnt1", 6)
            .DrawText(17, 17.5, "P.IVA/CF", "Fnt1", 6)
            .MoveTo(2.4, 16.8)
            .LineTo(19.4, 16.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(9.5, 16.5, "indirizzo per invio corrispondenza", "Fnt1", 6)
            .DrawText(2.5, 15.6, "COMUNE", "Fnt1", 8)
            .MoveTo(4, 15.6)
            .LineTo(10.7, 15.6, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(11.1, 15.6, "PROVINCIA", "Fnt1", 8)
            .MoveTo(12.9, 15.6)
            .LineTo(15.4, 15.6, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(15.8, 15.6, "CAP", "Fnt1", 8)
            .MoveTo(16.5, 15.6)
            .LineTo(19.3, 15.6, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(1, 11.2, 19, 3.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2, 11.2)
            .LineTo(2, 15.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(2.5, 14.2, "POTENZIALITA' GLOBALE (*)", "Fnt1", 8)
            .MoveTo(6.9, 14.2)
            .LineTo(14.7, 14.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(14.9, 14.2, "kW", "Fnt1", 8)
            .MoveTo(15.5, 14.2)
            .LineTo(15.5, 14.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(15.5, 14.2)
            .LineTo(19.3, 14.2, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(19.3, 14.2)
            .LineTo(19.3, 14.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(14.4, 13.7, "Estremi impianto modificato", "Fnt1", 8)
            .Rectangle(11.6, 12.3, 7.7, 1.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(12, 13, "(R)", "Fnt1", 10)
            .MoveTo(12.7, 12.8)
            .LineTo(12.7, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.7, 12.8)
            .LineTo(13.7, 12.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(13.7, 12.8)
            .LineTo(13.7, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(14.2, 12.8)
            .LineTo(14.2, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(14.2, 12.8)
            .LineTo(17.3, 12.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.3, 12.8)
            .LineTo(17.3, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.8, 12.8)
            .LineTo(17.8, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.8, 12.8)
            .LineTo(18.8, 12.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(18.8, 12.8)
            .LineTo(18.8, 13.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(12.8, 12.5, "Anno", "Fnt1", 8)
            .DrawText(15.2, 12.5, "Matricola", "Fnt1", 8)
            .DrawText(18, 12.5, "Sigla", "Fnt1", 8)
            ' The NUOVO and MODIFICATO boxes sit at x 3.2 and 6.7, and the destination boxes at
            ' 6.2 and 11.3. RDvar prints its x marks at or just inside these positions.
            .Rectangle(3.2, 13, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.7, 13, "NUOVO", "Fnt1", 9)
            .Rectangle(6.7, 13, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(7.1, 13, "MODIFICATO", "Fnt1", 9)
            .DrawText(2.5, 11.5, "DESTINAZIONE", "Fnt1", 9)
            .Rectangle(6.2, 11.5, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(6.7, 11.5, "RISCALDAMENTO AMBIENTI", "Fnt1", 9)
            .Rectangle(11.3, 11.5, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(11.8, 11.5, "PRODUZIONE ACQUA CALDA PER SERVIZI", "Fnt1", 9)

            .Rectangle(1, 5.3, 19, 5.5, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2, 5.3)
            .LineTo(2, 10.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(2, 8.1)
            .LineTo(20, 8.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(2.5, 10, "Cognome", "Fnt1", 9)
            .MoveTo(4.3, 10)
            .LineTo(13.5, 10, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.7, 10, "Nome", "Fnt1", 9)
            .MoveTo(15, 10)
            .LineTo(19, 10, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(2.5, 9.2, "Recapito: COMUNE", "Fnt1", 9)
            .MoveTo(5.5, 9.2)
            .LineTo(13.5, 9.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.7, 9.2, "PROVINCIA", "Fnt1", 9)
            .MoveTo(15.6, 9.2)
            .LineTo(19.1, 9.2, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(2.5, 8.4, "Indirizzo", "Fnt1", 9)
            .MoveTo(4.3, 8.4)
            .LineTo(19, 8.4, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(2.5, 7.1, "Nella mia qualità di (**)", "Fnt1", 9)
            .MoveTo(5.9, 7.1)
            .LineTo(19.1, 7.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(2.5, 6.6, "dichiaro che gli elementi forniti corrispondono alla realtà", "Fnt1", 9)

            .DrawText(3.3, 5.9, "Data:", "Fnt1", 9)
            .MoveTo(4.1, 6.3)
            .LineTo(4.1, 5.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(5.1, 6.3)
            .LineTo(5.1, 5.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(6.1, 6.3)
            .LineTo(6.1, 5.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.1, 6.3)
            .LineTo(7.1, 5.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(4.1, 5.8)
            .LineTo(7.1, 5.8, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(4.5, 5.5, "gg", "Fnt1", 6)
            .DrawText(5.5, 5.5, "mm", "Fnt1", 6)
            .DrawText(6.5, 5.5, "aa", "Fnt1", 6)
            .DrawText(10.9, 5.9, "Firma", "Fnt1", 9)
            .MoveTo(12.2, 5.9)
            .LineTo(19.1, 5.9, clsPDFCreator.pdfPathOptions.Stroked)

            ' The footnote defines the global power as the furnace power summed over generators.
            ' RDvar fills that blank with the sum of kWfoc, in line with it.
            .DrawText(1.1, 5.05, "(*)  Per potenzialità si intende quella al focolare (cioè quella del bruciatore). Nel caso di impianti con più di un generatore la potenzialità è la somma", "Fnt1", 6)
            .DrawText(1.6, 4.8, "delle potenzialità dei vari generatori.", "Fnt1", 6)
            .DrawText(1.1, 4.5, "(**) Utente,Amministratore del condominio o Installatore", "Fnt1", 6)

            '---- Protocollo
            .Rectangle(1, 1, 19, 3.3)
            ' The narrow strip between x 1 and the divider at x 2 holds the section labels drawn
            ' at the end of this routine.
            .MoveTo(2, 4.3)
            .LineTo(2, 1, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(5, 3.1, 7.7, 1)
            .MoveTo(6, 3.5)
            .LineTo(6, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(6.5, 3.5)
            .LineTo(6.5, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7, 3.5)
            .LineTo(7, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(6, 3.5)
            .LineTo(7, 3.5, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(7.5, 3.5)
            .LineTo(7.5, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8, 3.5)
            .LineTo(8, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8.5, 3.5)
            .LineTo(8.5, 4, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(9, 3.5)
            .LineTo(9, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(9.5, 3.5)
            .LineTo(9.5, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(10, 3.5)
            .LineTo(10, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(10.5, 3.5)
            .LineTo(10.5, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.5, 3.5)
            .LineTo(10.5, 3.5, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(11, 3.5)
            .LineTo(11, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(11.5, 3.5)
            .LineTo(11.5, 4, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12, 3.5)
            .LineTo(12, 4, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(11, 3.5)
            .LineTo(12, 3.5, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(2.4, 3.2, "N. della pratica:", "Fnt1", 7)
            .DrawText(6.1, 3.2, "Anno", "Fnt1", 7)
            .DrawText(8.5, 3.2, "Matricola", "Fnt1", 7)
            .DrawText(11.3, 3.2, "Sigla", "Fnt1", 7)
            .MoveTo(2.4, 2.2)
            .LineTo(19.2, 2.2, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(2.4, 1.4)
            .LineTo(19.2, 1.4, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(5.3, 3.7, "(R)", "Fnt1", 9)
            ' These labels take the extra argument 90 and are placed in the narrow left strip of
            ' each box.
            .DrawText(1.4, 19.5, "DATI ANAGRAFICI", "Fnt1", 9, , 90)
            .DrawText(1.8, 19.8, "DELL'UTENTE", "Fnt1", 9, , 90)

            .DrawText(1.4, 15.7, "DATI ANAGRAFICI", "Fnt1", 9, , 90)
            .DrawText(1.8, 15.5, "DELL'INSTALLATORE", "Fnt1", 9, , 90)
            .DrawText(1.7, 12, "INSTALLAZIONE", "Fnt1", 9, , 90)
            .DrawText(1.7, 7, "DENUNCIANTE", "Fnt1", 9, , 90)
            .DrawText(1.4, 1.6, "RISERVATO", "Fnt1", 9, , 90)
            .DrawText(1.8, 1.6, "AGLI UFFICI", "Fnt1", 9, , 90)

        End With
    End Sub

    ''' <summary>
    ''' Copies the form's address, user, installer and declarant fields onto page one and computes
    ''' the global power. Each value is placed just above or beside its blank.
    ''' </summary>
    Public Sub RDvar()

        nPdfAggiungi(3.2, 24.3, frmMain.Impianto_indirizzo.Text)
        nPdfAggiungi(3.7, 23.2, frmMain.Impianto_Citta.Text)
        nPdfAggiungi(12.5, 23.2, frmMain.Impianto_Prov.Text)
        nPdfAggiungi(16.6, 23.2, frmMain.Impianto_CAP.Text)

        nPdfAggiungi(3, 21.7, frmMain.Utente_resp.Text)
        nPdfAggiungi(16.5, 21.7, frmMain.Utente_CFIVA.Text)
        nPdfAggiungi(3, 20.7, frmMain.Utente_indir.Text)

        nPdfAggiungi(4.5, 19.6, frmMain.Utente_citta.Text)
        nPdfAggiungi(13, 19.6, frmMain.Utente_prov.Text)
        nPdfAggiungi(16.6, 19.6, frmMain.Utente_CAP.Text)

        nPdfAggiungi(3, 17.9, frmMain.Ditta_nomeDitta.Text)
        nPdfAggiungi(16.5, 17.9, frmMain.Den_CFIVA.Text)
        nPdfAggiungi(3, 16.9, frmMain.Ditta_indirizzo.Text)

        nPdfAggiungi(4.5, 15.7, frmMain.Ditta_citta.Text)
        nPdfAggiungi(13, 15.7, frmMain.Ditta_Prov.Text)
        nPdfAggiungi(16.6, 15.7, frmMain.Ditta_CAP.Text)

        ' kwtot is reset and then summed over kWfoc, and it stays in the global for the later
        ' RR1var pages. The spaces in the format are literal: 123.5 prints as "     123.5", and 0
        ' prints as "     .0".
        kwtot = 0
        For i = 0 To nCaldTot
            kwtot += Caldaia(i).kWfoc
        Next
        nPdfAggiungi(15.9, 14.4, kwtot.ToString("     ######.0"))

        'FINE IMPIANTO
        Select Case ndxNuovo
            ' ndxNuovo 0 ticks NUOVO and 1 ticks MODIFICATO. Any other value leaves both boxes
            ' empty on this page, although RRvar also maps 2 to modificato.
            Case 0
                nPdfAggiungi(3.2, 13.1, "x")
            Case 1
                nPdfAggiungi(6.8, 13.1, "x")
        End Select


        ' The hot-water box is ticked whenever the litres field is not exactly "0", so an empty
        ' field also ticks it.
        If frmMain.CheckBoxRisc.Checked Then nPdfAggiungi(6.2, 11.6, "x")
        If frmMain.TxtBollLt.Text <> "0" Then nPdfAggiungi(11.3, 11.6, "x")

        nPdfAggiungi(5, 10.1, frmMain.Denunciante_cognome.Text)
        nPdfAggiungi(15.5, 10.1, frmMain.Denunciante_nome.Text)
        nPdfAggiungi(4.5, 8.5, frmMain.Denunciante_indirizzo.Text)

        nPdfAggiungi(5.5, 9.3, frmMain.Denunciante_citta.Text)
        nPdfAggiungi(16.2, 9.3, frmMain.Denunciante_Prov.Text)
        nPdfAggiungi(6, 7.2, frmMain.Denunciante_qualifica.Text)


    End Sub
    ''' <summary>
    ''' Draws six identical closed-vessel panels for intercepted circuits, plus the shared signature
    ''' and notes footer. Each panel's row is laid out relative to lx and ly, taken as two values
    ''' per index from MdGlob.Sh. RRcircVar reads the same pairs, so the values it prints line up
    ''' with these panels.
    ''' </summary>
    Public Sub RRcircFix()
        Dim cont As Byte
        Dim lx, ly As Single

        lx = 0
        ly = 0
        With clPDF
            .SetLineWidth(0.01)

            .DrawText(17.6, 28.7, "Mod. RR/circuiti", "Fnt1", 9)
            .DrawText(1.6, 28, "DATI TECNICI DELL'IMPIANTO", "Fnt5", 8)
            .DrawText(7.2, 28, "(R)", "Fnt5", 9)
            .Rectangle(7, 27.6, 5.8, 0.9)
            .MoveTo(7.9, 28.2)
            .LineTo(7.9, 27.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.9, 27.7)
            .LineTo(12.5, 27.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.5, 28.2)
            .LineTo(12.5, 27.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.8, 28, "Con riferimento ai circuiti intercettabili", "Fnt1", 9)
            .DrawText(13.8, 27.6, "(barrare solo le caselle interessate)", "Fnt1", 8)

            ' Panels 0 to 5. A Byte counter covers that range.
            For cont = 0 To 5
                lx = MdGlob.Sh(cont, 0)
                ly = MdGlob.Sh(cont, 1)

                .Rectangle(lx, ly, 9, 7)
                .DrawText(lx + 2, ly + 6.5, "VASO DI ESPANSIONE CHIUSO", "Fnt5", 9)
                .MoveTo(lx, ly + 6.4)
                .LineTo(lx + 9, ly + 6.4, clsPDFCreator.pdfPathOptions.Stroked)

                .DrawText(lx + 0.2, ly + 5.8, "Nome del circuito", "Fnt1", 9)

                .MoveTo(lx + 2.7, ly + 5.8)
                .LineTo(lx + 8.7, ly + 5.8, clsPDFCreator.pdfPathOptions.Stroked)

                .DrawText(lx + 0.2, ly + 5, "Contenuto d'acqua del circuito", "Fnt1", 9)
                .MoveTo(lx + 4.5, ly + 5)
                .LineTo(lx + 7.8, ly + 5, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 5, "litri", "Fnt1", 9)

                .DrawText(lx + 0.2, ly + 4.3, "Capacità totale vaso/i", "Fnt1", 9)
                .MoveTo(lx + 4.5, ly + 4.3)
                .LineTo(lx + 7.8, ly + 4.3, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 4.3, "litri", "Fnt1", 9)

                .DrawText(lx + 0.2, ly + 3.5, "Dislivello sommità impianto/vaso", "Fnt1", 9)
                .MoveTo(lx + 5, ly + 3.5)
                .LineTo(lx + 7.8, ly + 3.5, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 3.5, "m", "Fnt1", 9)

                .DrawText(lx + 0.2, ly + 3, "Dislivello valvola di sicurezza/vaso +/-", "Fnt1", 9)
                .MoveTo(lx + 5.5, ly + 3)
                .LineTo(lx + 7.8, ly + 3, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 3, "m", "Fnt1", 9)

                .DrawText(lx + 0.2, ly + 2.1, "Tipo:          pre-pressurizzato          a diaframma", "Fnt1", 8)
                .Rectangle(lx + 1, ly + 2.1, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
                .Rectangle(lx + 3.7, ly + 2.1, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)

                .DrawText(lx + 0.2, ly + 1.3, "Pressione iniziale P1 relativa", "Fnt1", 9)
                .MoveTo(lx + 4.5, ly + 1.3)
                .LineTo(lx + 7.8, ly + 1.3, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 1.3, "bar", "Fnt1", 9)


                .DrawText(lx + 0.2, ly + 0.8, "Pressione di targa", "Fnt1", 9)
                .MoveTo(lx + 4.5, ly + 0.8)
                .LineTo(lx + 7.8, ly + 0.8, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 0.8, "bar", "Fnt1", 9)

                .DrawText(lx + 0.2, ly + 0.2, "Diametro interno tubo di collegamento", "Fnt1", 9)
                .MoveTo(lx + 5.5, ly + 0.2)
                .LineTo(lx + 7.8, ly + 0.2, clsPDFCreator.pdfPathOptions.Stroked)
                .DrawText(lx + 8.2, ly + 0.2, "mm", "Fnt1", 9)

            Next
            .DrawText(1.5, 3.6, "Allegati: Calcolo di dimensionamento dell'eventuale valvola di scarico termico con reintegro totale.", "Fnt1", 8)
            .DrawText(15.6, 3.7, "IL TECNICO", "Fnt1", 8)
            .DrawText(15.3, 3.4, "(Firma e timbro dell'Albo)", "Fnt1", 8)
            .MoveTo(15, 2.2)
            .LineTo(19, 2.2, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(1.5, 2.8)
            .LineTo(14, 2.8, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.5, 2.2, "NOTE:", "Fnt1", 8)
            .MoveTo(2.4, 2.2)
            .LineTo(14, 2.2, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(1.5, 1.7, "N.B.  - Per impianti più complessi presentare una separata relazione, firmata.", "Fnt1", 8)

        End With
    End Sub

    ''' <summary>
    ''' Prints each named circuit's data into its panel. It stops at the first circuit whose name is
    ''' empty, or after index 5, whichever comes first.
    ''' </summary>
    Public Sub RRcircVar()
        Dim lx, ly As Single
        Dim cont As Integer

        lx = 0
        ly = 0
        cont = 0

        Do
            ' An empty name ends the list. Circuits after a gap are never printed.
            If Circuito(cont).nome = "" Then Exit Do
            lx = MdGlob.Sh(cont, 0)
            ly = MdGlob.Sh(cont, 1)

            nPdfAggiungi(lx + 2.8, ly + 5.9, Circuito(cont).nome)
            nPdfInt(lx + 7.3, ly + 5.1, Circuito(cont).H2o)
            nPdfInt(lx + 7.3, ly + 4.4, Circuito(cont).vaso)

            nPdfReal(lx + 7.3, ly + 3.6, Circuito(cont).Hidr)
            nPdfReal(lx + 7.3, ly + 3.1, Circuito(cont).VasoValv)
            ' tipo True ticks the "a diaframma" box at lx + 3.7, and False ticks the
            ' "pre-pressurizzato" box at lx + 1.
            If Circuito(cont).tipo Then
                nPdfAggiungi(lx + 3.75, ly + 2.15, "X")
            Else
                nPdfAggiungi(lx + 1.05, ly + 2.15, "X")
            End If
            ' The initial pressure uses the circuit's own height plus the plant's hi3, divided by
            ' 10. For example, Hidr 8 and hi3 3 give 1.1 bar.
            nPdfReal(lx + 7.3, ly + 1.4, (Circuito(cont).Hidr + hi3) / 10)

            nPdfReal(lx + 7.3, ly + 0.9, Circuito(cont).Pbollo)
            nPdfReal(lx + 7.3, ly + 0.3, Circuito(cont).PhiTubo)
            ' The loop condition caps the output at six panels even when more circuits are named.
            cont += 1
        Loop While cont <= 5

    End Sub
    ''' <summary>
    ''' Draws the static RR page. It covers the location, new/modified status, vessel type and
    ''' destination, a five-row generator table with the global power cell, and the legends for
    ''' generator type, fuel and destination codes. RRvar depends on these row positions and code
    ''' orders.
    ''' </summary>
    Private Sub RRfix()

        With clPDF
            .SetLineWidth(0.01)
            LogoInail()
            .DrawText(18.6, 28.6, "Mod. RR", "Fnt1", 9)
            .DrawText(1.9, 23, "UBICAZIONE", "Fnt1", 8, , 90)
            .DrawText(2.3, 23.2, "IMPIANTO", "Fnt1", 8, , 90)


            .Rectangle(1.5, 22.8, 18.5, 2.3)
            .MoveTo(2.5, 25.1)
            .LineTo(2.5, 22.8, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(3.4, 24.1)
            .LineTo(19.8, 24.1, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(9.8, 23.8, "indirizzo e localita'", "Fnt1", 9)
            .DrawText(3, 23, "COMUNE", "Fnt1", 9)
            .MoveTo(4.5, 23)
            .LineTo(13.7, 23, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(13.8, 23, "PROVINCIA", "Fnt1", 9)
            .MoveTo(15.8, 23)
            .LineTo(19.8, 23, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(7.8, 22.3, "CARATTERISTICHE GENERALI DELL'IMPIANTO", "Fnt5", 9)

            .Rectangle(1.5, 18.6, 9, 3.5)
            .MoveTo(1.5, 19.5)
            .LineTo(10.5, 19.5, clsPDFCreator.pdfPathOptions.Stroked)
            .Rectangle(2.7, 21.1, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.2, 21.1, "IMPIANTO NUOVO", "Fnt1", 9)
            .Rectangle(2.7, 20.4, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(3.2, 20.4, "IMPIANTO MODIFICATO", "Fnt1", 9)
            .DrawText(1.9, 18.9, "ANNO DI INSTALLAZIONE DELL'IMPIANTO", "Fnt1", 9)
            .MoveTo(8.3, 18.8)
            .LineTo(10.3, 18.8, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(11, 18.6, 9, 3.5)
            .MoveTo(11, 20.7)
            .LineTo(20, 20.7, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(14.3, 21.7, "VASO DI ESPANSIONE", "Fnt5", 8)
            .Rectangle(11.7, 20.8, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(12.2, 20.8, "APERTO", "Fnt1", 9)
            .Rectangle(17.5, 20.8, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(18.7, 20.8, "CHIUSO", "Fnt1", 9)


            .DrawText(15, 20.3, "DESTINAZIONE", "Fnt1", 9)
            .Rectangle(11.7, 19.5, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(12.2, 19.5, "RISCALDAMENTO AMBIENTI", "Fnt1", 9)
            .Rectangle(11.7, 18.9, 0.3, 0.3, clsPDFCreator.pdfPathOptions.Stroked)
            .DrawText(12.2, 18.9, "PRODUZIONE ACQUA CALDA PER SERVIZI", "Fnt1", 9)


            .DrawText(6.1, 18.1, "CARATTERISTICHE DEI GENERATORI FACENTI PARTE DELL'IMPIANTO", "Fnt5", 9)
            .Rectangle(1.5, 13.9, 18.5, 4)
            .MoveTo(2.8, 17.9)
            .LineTo(2.8, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(4.3, 17.9)
            .LineTo(4.3, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8.5, 17.9)
            .LineTo(8.5, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(13.5, 17.9)
            .LineTo(13.5, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(15.7, 17.9)
            .LineTo(15.7, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.6, 17.9)
            .LineTo(17.6, 13.2, clsPDFCreator.pdfPathOptions.Stroked)
            ' Row labels 1 to 5 sit at y 16.4 down to 14.0 in steps of 0.6. RRvar starts at 16.4
            ' and subtracts 0.6 per boiler, so boiler n lands on row n.
            .DrawText(2, 16.4, "1", "Fnt1", 9)
            .DrawText(2, 15.8, "2", "Fnt1", 9)
            .DrawText(2, 15.2, "3", "Fnt1", 9)
            .DrawText(2, 14.6, "4", "Fnt1", 9)
            .DrawText(2, 14, "5", "Fnt1", 9)
            .DrawText(2, 17.5, "N.", "Fnt1", 9)
            .DrawText(1.6, 17.2, "d'ordine.", "Fnt1", 9)
            .DrawText(3.1, 17.5, "Codice", "Fnt1", 9)
            .DrawText(3.2, 17.2, "tipo(*)", "Fnt1", 9)


            .DrawText(5.2, 17.3, "COSTRUTTORE", "Fnt1", 9)
            .DrawText(9.2, 17.3, "NUMERO DI FABBRICA", "Fnt1", 9)
            .DrawText(13.8, 17.5, "Pressione di", "Fnt1", 9)
            .DrawText(13.8, 17.2, "di targa (bar)", "Fnt1", 9)
            .DrawText(16, 17.5, "Codice", "Fnt1", 9)
            .DrawText(15.8, 17.2, "combustibile.", "Fnt1", 9)
            .DrawText(17.8, 17.5, "Potenzialità del", "Fnt1", 9)
            .DrawText(17.8, 17.2, "focolare (kW)", "Fnt1", 9)


            .MoveTo(1.5, 16.9)
            .LineTo(20, 16.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.5, 16.3)
            .LineTo(20, 16.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.5, 15.7)
            .LineTo(20, 15.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.5, 15.1)
            .LineTo(20, 15.1, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(1.5, 14.5)
            .LineTo(20, 14.5, clsPDFCreator.pdfPathOptions.Stroked)


            .MoveTo(20, 13.2)
            .LineTo(20, 13.9, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.6, 13.2)
            .LineTo(20, 13.2, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(1.5, 13.3, "(*) Usare solamente i codici sotto indicati", "Fnt1", 9)

            .DrawText(11, 13.3, "POTENZIALITA' GLOBALE DELL'IMPIANTO", "Fnt5", 8)

            .Rectangle(1.5, 8.6, 6.8, 4.2)

            .MoveTo(1.5, 12)
            .LineTo(8.3, 12, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(3.3, 12.2, "CODICE TIPO GENERATORI", "Fnt5", 8)

            .Rectangle(2.4, 11.2, 0.4, 0.4)
            .Rectangle(2.4, 10.6, 0.4, 0.4)
            .Rectangle(2.4, 10, 0.4, 0.4)
            .Rectangle(2.4, 9.4, 0.4, 0.4)
            .Rectangle(2.4, 8.8, 0.4, 0.4)

            ' The generator-type letters run A, F, G, H, V. RRvar picks the letter for a boiler
            ' from "AFGHV" by index, so the two orders must agree.
            .DrawText(2, 11.3, "A          Ad elementi di ghisa", "Fnt1", 9)
            .DrawText(2, 10.7, "F          A tubi d'acqua/fumo", "Fnt1", 9)
            .DrawText(2, 10.1, "G          Scambiatore", "Fnt1", 9)
            .DrawText(2, 9.5, "H          A condensazione", "Fnt1", 9)
            .DrawText(2, 8.9, "V          Altri tipi", "Fnt1", 9)


            .Rectangle(8.5, 8.6, 11.5, 4.2)
            .DrawText(11.8, 12.2, "CODICE COMBUSTIBILI E FLUIDI PRIMARI", "Fnt5", 8)

            .MoveTo(8.5, 12)
            .LineTo(20, 12, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(9.2, 11.2, 0.4, 0.4)
            .Rectangle(9.2, 10.6, 0.4, 0.4)
            .Rectangle(9.2, 10, 0.4, 0.4)
            .Rectangle(9.2, 9.4, 0.4, 0.4)

            ' Fuel codes are numbered 1 to 9. RRvar prints the boiler's combo index plus one, so
            ' index 0 maps to code 1.
            .DrawText(8.8, 11.3, "1           Fluido solare", "Fnt1", 9)
            .DrawText(8.8, 10.7, "2           Olio combustibile", "Fnt1", 9)
            .DrawText(8.8, 10.1, "3           Gasolio", "Fnt1", 9)
            .DrawText(8.8, 9.5, "4           Metano", "Fnt1", 9)

            .MoveTo(14.3, 12)
            .LineTo(14.3, 8.6, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(14.6, 11.3, "5          Acqua surriscaldata", "Fnt1", 9)
            .DrawText(14.6, 10.7, "6          G P L", "Fnt1", 9)
            .DrawText(14.6, 10.1, "7          Vapore", "Fnt1", 9)
            .DrawText(14.6, 9.5, "8", "Fnt1", 9)
            .DrawText(14.6, 8.9, "9          Altro tipo", "Fnt1", 9)

            .Rectangle(15, 11.2, 0.4, 0.4)
            .Rectangle(15, 10.6, 0.4, 0.4)
            .Rectangle(15, 10, 0.4, 0.4)
            .Rectangle(15, 9.4, 0.4, 0.4)
            .Rectangle(15, 8.8, 0.4, 0.4)

            .Rectangle(1.5, 3.3, 18.5, 5.1)
            .MoveTo(1.5, 7.6)
            .LineTo(20, 7.6, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(8.3, 7.6)
            .LineTo(8.3, 3.3, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(14.3, 7.6)
            .LineTo(14.3, 3.3, clsPDFCreator.pdfPathOptions.Stroked)

            .Rectangle(2.4, 7, 0.4, 0.4)
            .Rectangle(2.4, 6.4, 0.4, 0.4)
            .Rectangle(2.4, 5.8, 0.4, 0.4)
            .Rectangle(2.4, 5.2, 0.4, 0.4)
            .Rectangle(2.4, 4.6, 0.4, 0.4)
            .Rectangle(2.4, 4, 0.4, 0.4)
            .Rectangle(2.4, 3.4, 0.4, 0.4)

            .Rectangle(9.2, 7, 0.4, 0.4)
            .Rectangle(9.2, 6.4, 0.4, 0.4)
            .Rectangle(9.2, 5.8, 0.4, 0.4)
            .Rectangle(9.2, 5.2, 0.4, 0.4)
            .Rectangle(9.2, 4.6, 0.4, 0.4)
            .Rectangle(9.2, 4, 0.4, 0.4)
            .Rectangle(9.2, 3.4, 0.4, 0.4)

            .Rectangle(15.1, 7, 0.4, 0.4)
            .Rectangle(15.1, 6.4, 0.4, 0.4)
            .Rectangle(15.1, 5.8, 0.4, 0.4)
            .Rectangle(15.1, 5.2, 0.4, 0.4)
            .Rectangle(15.1, 4.6, 0.4, 0.4)
            .Rectangle(15.1, 4, 0.4, 0.4)
            .Rectangle(15.1, 3.4, 0.4, 0.4)

            .DrawText(8.8, 7.8, "DESTINAZIONE LOCALI RISCALDATI", "Fnt5", 8)
            ' The destination legend has three columns of seven rows at x 2, 8.8 and 14.7. RRvar
            ' turns ndxDest into a column and a row.
            .DrawText(2, 7.1, "A        Abitazioni permanenti", "Fnt1", 9)
            .DrawText(2, 6.5, "B          Abitazioni per vacanza", "Fnt1", 9)
            .DrawText(2, 5.9, "C          Albergo", "Fnt1", 9)
            .DrawText(2, 5.3, "D          Casa di cura", "Fnt1", 9)
            .DrawText(2, 4.7, "E          Casa di riposo", "Fnt1", 9)
            .DrawText(2, 4.1, "F          Caserma", "Fnt1", 9)
            .DrawText(2, 3.5, "G          Collegio", "Fnt1", 9)

            .DrawText(8.8, 7.1, "H          Impianto sportivo", "Fnt1", 9)
            .DrawText(8.8, 6.5, "I           Luogo di culto", "Fnt1", 9)
            .DrawText(8.8, 5.9, "L         Mostra, Museo", "Fnt1", 9)
            .DrawText(8.8, 5.3, "M         Negozio, Magazzino", "Fnt1", 9)
            .DrawText(8.8, 4.7, "N         Ospedale", "Fnt1", 9)
            .DrawText(8.8, 4.1, "O         Pubblico spettacolo", "Fnt1", 9)
            .DrawText(8.8, 3.5, "P         Ristorante", "Fnt1", 9)


            .DrawText(14.7, 7.1, "Q         Scuola", "Fnt1", 9)
            .DrawText(14.7, 6.5, "R         Stabilimento industriale", "Fnt1", 9)
            .DrawText(14.7, 5.9, "S         Studio, Ufficio privato", "Fnt1", 9)
            .DrawText(14.7, 5.3, "T         Ufficio pubblico", "Fnt1", 9)
            .DrawText(14.7, 3.5, "Z         Altre non elencate", "Fnt1", 9)

            .Rectangle(1.5, 1, 18.5, 1.8)

            .MoveTo(6.6, 2.2)
            .LineTo(6.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(7.6, 2.2)
            .LineTo(7.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8.6, 2.2)
            .LineTo(8.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(9.6, 2.2)
            .LineTo(9.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(11.5, 2.2)
            .LineTo(11.5, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(11.9, 2.2)
            .LineTo(11.9, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.2, 2.2)
            .LineTo(12.2, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.6, 2.2)
            .LineTo(12.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.5, 2.2)
            .LineTo(17.5, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(19.5, 2.2)
            .LineTo(19.5, 1.7, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(6.6, 1.7)
            .LineTo(9.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(11.5, 1.7)
            .LineTo(11.9, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(12.2, 1.7)
            .LineTo(12.6, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(17.5, 1.7)
            .LineTo(19.5, 1.7, clsPDFCreator.pdfPathOptions.Stroked)

            .MoveTo(7.1, 2.2)
            .LineTo(7.1, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(8.1, 2.2)
            .LineTo(8.1, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(9.1, 2.2)
            .LineTo(9.1, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(18, 2.2)
            .LineTo(18, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(18.5, 2.2)
            .LineTo(18.5, 1.7, clsPDFCreator.pdfPathOptions.Stroked)
            .MoveTo(19, 2.2)
            .LineTo(19, 1.7, clsPDFCreator.pdfPathOptions.Stroked)

            .DrawText(2, 2, "Riservato all'Ufficio.", "Fnt1", 9)
            .DrawText(2, 1.7, "ESAME PROGETTO:       Data", "Fnt1", 9)
            .DrawText(10.5, 1.7, "n. ore", "Fnt1", 9)
            .DrawText(13.5, 1.7, "Matricola Tecnico I.S.P.E.S.L.", "Fnt1", 9)


            .DrawText(12, 1.8, ",", "Fnt1", 9)
            .DrawText(7.1, 1.4, "gg", "Fnt1", 9)
            .DrawText(8.1, 1.4, "mm", "Fnt1", 9)
            .DrawText(9.1, 1.4, "aa", "Fnt1", 9)

        End With
    End Sub
    ''' <summary>
    ''' Fills page two. It covers the location, status and vessel marks, one table row per boiler
    ''' with its type letter, maker, serial, pressure, fuel code and furnace power, the recomputed
    ''' total power and the destination mark.
    ''' </summary>
    Private Sub RRvar()
        Dim x As Single
        Dim cont As Short
        Dim y As Single
        Dim yDest As Single

        nPdfAggiungi(3.8, 24.2, frmMain.Impianto_indirizzo.Text)
        nPdfAggiungi(4.8, 23.1, frmMain.Impianto_Citta.Text)
        nPdfAggiungi(15.8, 23.1, frmMain.Impianto_Prov.Text)

        ' Both 1 and 2 tick IMPIANTO MODIFICATO here.
        Select Case ndxNuovo
            Case 0
                nPdfAggiungi(2.8, 21.2, "x")
            Case 1, 2
                nPdfAggiungi(2.8, 20.5, "x")
        End Select

        nPdfAggiungi(9.1, 18.9, frmMain.TxtAnno.Text)
        ' A closed vessel ticks the CHIUSO box at 17.5, and an open one ticks the APERTO box at
        ' 11.7.
        If chiuso Then nPdfAggiungi(17.6, 20.8, "x") Else nPdfAggiungi(11.75, 21, "x")

        If frmMain.CheckBoxRisc.Checked Then nPdfAggiungi(11.8, 19.6, "x")
        If frmMain.TxtBollLt.Text <> "0" Then nPdfAggiungi(11.8, 19, "x")

        '----------CALDAIA-------

        y = 16.4
        ' kwtot is recomputed here as the same sum of kWfoc that RDvar produced, and the total is
        ' printed in the global-power cell.
        kwtot = 0
        For cont = 0 To nCaldTot
            With Caldaia(cont)
                kwtot += .kWfoc
                ' ndxCodCald picks one letter: 0 gives "A" and 2 gives "G". An index outside 0 to
                ' 4 makes Substring throw ArgumentOutOfRangeException.
                nPdfAggiungi(3.4, y, "AFGHV".Substring(.ndxCodCald, 1))
                nPdfAggiungi(4.6, y, .Costr)
                nPdfAggiungi(8.6, y, .numf)
                ' The "###.0" format drops a leading zero: 3 prints "3.0" and 0.5 prints ".5".
                nPdfAggiungi(14.5, y, .pmax.ToString("###.0"))
                nPdfAggiungi(16.5, y, (.combust + 1).ToString)
                nPdfReal(19.7, y, .kWfoc)
            End With
            ' Moves down one table row, 0.6 cm.
            y -= 0.6
        Next
        nPdfReal(19.7, 13.3, kwtot)
        ' The column comes from the index in groups of seven: 0–6 use x 2.5, 7–13 use 9.3 and
        ' 14–20 use 15.2.
        Select Case ndxDest
            Case 0, 1, 2, 3, 4, 5, 6
                x = 2.5
            Case 7, 8, 9, 10, 11, 12, 13
                x = 9.3
            Case 14, 15, 16, 17, 18, 19, 20
                x = 15.2
        End Select
        ' The row comes from the position within the column, 7.1 down to 3.5. For example, ndxDest
        ' 9 gives x 9.3 and y 5.9, the third row of the middle column. Only the listed indices are
        ' assigned a row.
        Select Case ndxDest
            Case 0, 7, 14
                yDest = 7.1
            Case 1, 8, 15
                yDest = 6.5
            Case 2, 9, 16
                yDest = 5.9
            Case 3, 10, 17
                yDest = 5.3
            Case 4, 11
                yDest = 4.7
            Case 5, 12
                yDest = 4.1
            Case 6, 13, 20
                yDest = 3.5
        End Select
        nPdfAggiungi(x, yDest, "X")

    End Sub
    ''' <summary>
    ''' Draws one SI/NO pair: two 0.5 × 0.4 boxes, one at x and one 1 cm to the right, each labelled
    ''' in small type. The *var routines tick them at about x + 0.1 or x + 1.1.
    ''' </summary>
    Private Sub SiNo(ByRef x As Single, ByRef y As Single)
        With clPDF
            .Rectangle(x, y, 0.5, 0.4)
            .Rectangle(x + 1, y, 0.5, 0.4)
            .DrawText(x + 0.1, y + 0.1, "SI", "Fnt1", 7)
            .DrawText(x + 1.05, y + 0.1, "NO", "Fnt1", 7)
        End With

    End Sub
    ''' <summary>
    ''' Prints a number rounded to a whole value, right-aligned so that x marks where the digits
    ''' end. For example, 28.6 prints "29". Short and Integer arguments widen to Single.
    ''' </summary>
    Private Sub nPdfInt(ByRef x As Single, ByRef y As Single, ByRef cifra As Single)
        clPDF.DrawText(x, y, cifra.ToString("#0"), "Fnt3", 10, clsPDFCreator.pdfTextAlign.pdfAlignRight)
    End Sub
    ''' <summary>
    ''' Prints a number with one decimal, right-aligned at x. For example, 3.14 prints "3.1" and
    ''' 0.04 prints "0.0".
    ''' </summary>
    Private Sub nPdfReal(ByRef x As Single, ByRef y As Single, ByRef cifra As Single)
        clPDF.DrawText(x, y, cifra.ToString("#0.0"), "Fnt3", 10, clsPDFCreator.pdfTextAlign.pdfAlignRight)
    End Sub
    ''' <summary>
    ''' Prints text left-aligned from x, in the same value font as the number helpers, so filled-in
    ''' data looks alike on every page.
    ''' </summary>
    Private Sub nPdfAggiungi(ByRef x As Single, ByRef y As Single, ByRef testo As String)
        clPDF.DrawText(x, y, testo, "Fnt3", 10, clsPDFCreator.pdfTextAlign.pdfAlignLeft)
    End Sub
    ''' <summary>
    ''' Writes the technical report as RTF. It builds the body in rel: boiler data, plant data,
    ''' control devices, then either per-boiler closed-vessel safety data with vessel sizing from
    ''' SingolaC and MultiplaC, or the open-vessel pipe data, followed by the hot-water tank and
    ''' modular notes. It then prepends a header, either taken from intest.rtf or a fallback.
    ''' </summary>
    Public Sub Relazione()
        Dim h2otot As Integer = 0
        Dim potenza As Single
        Dim nc As Short


        Dim continua As Boolean = True
        Dim filex As String
        ' The report goes next to the project, with "_Relazione.rtf" replacing ".idn".
        filex = nomelav.Replace(".idn", "_Relazione.rtf")
        If System.IO.File.Exists(filex) Then continua = MessageBox.Show("Il file " & filex & Acp & "esiste, sovrascrivo ?", "File esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

        Try
            If continua Then

                rel = ""
                ' The body has no opening RTF group. That comes from the header prepended at the
                ' end, and the single "}" closing the body ends the whole document.
                rel &= "\plain\qc\f8\fs14 \par \par \plain\b\f8 RELAZIONE TECNICA\plain\f8 \par "
                rel &= "\plain\qc\f8\fs8 \par \par \plain\b\f8 (Come da Raccolta R-2009 e UNI-10412-1)\plain\f8 \par "
                rel &= "\plain\qj\f8\fs20 \par Oggetto: Impianto termico sito in " & frmMain.Impianto_indirizzo.Text.Replace("°", "\u176\'b0 ") & " - " & frmMain.Impianto_Citta.Text & " - " & frmMain.Impianto_Prov.Text & "\par \par "

                '------------------ Caldaia  -----------------------------
                rel &= "\plain\b\f8\fs20 CARATTERISTICHE GENERATORE/I DI CALORE\plain\f8\fs20 "
                For nc = 0 To nCaldTot
                    With Caldaia(nc)
                        '---acqua e vasi----------------
                        potenza += .kWnom
                        ' potenza and h2otot accumulate kWnom and water over all boilers while
                        ' their paragraphs are written. potenza starts from the Single default of
                        ' 0.
                        h2otot += .h2o
                        ' Str gives positive numbers a leading space, so the text reads "N.  1".
                        rel &= "\par \pard\qj\tqr\tx9071 - Caldaia:\tab N. " & Str(nc + 1)
                        rel &= "\par - Costruttore:\tab " & .Costr & "\par - Modello:\tab "
                        rel &= .numf & "\par \pard\qj\tqr\tx8640\tx8782 - "
                        rel &= "Pressione di esercizio:\tab " & .pmax.ToString("#0.0") & "\tab bar\par - Potenza termica "
                        rel &= "resa:\tab " & .kWnom.ToString("###0.0") & "\tab kW\par - Potenza termica al focolare:\tab "
                        rel &= .kWfoc.ToString("###0.0") & "\tab kW\par \pard\qj\tqr\tx9071 - Combustibile:\tab "
                        ' The fuel and type names are read back from the main form's combo boxes
                        ' by the stored indices, so the indices must be within those lists.
                        rel &= frmMain.CmbComb.Items(.combust).ToString & "\par "
                        rel &= "- Tipologia:\tab " & frmMain.CmbTipoCald.Items(.ndxCodCald).ToString & "\par "


                    End With

                Next
                ' With an open vessel, the plant-wide acqua replaces the summed boiler water in
                ' the total.
                If Not chiuso Then h2otot = acqua


                '------------------- Impianto -----------------------------
                rel &= "\pard\qj\li142\fi-142\tqr\tx8640\tx8782 \par \plain\b\f8\fs20 "
                rel &= "CARATTERISTICHE IMPIANTO\plain\f8\fs20\pard\qj\tqr\tx8640\tx8782 \par "
                rel &= "- Altezza idrostatica:\tab " & hi.ToString("#0.0")
                rel &= "\tab m\par - Contenuto acqua in totale:\tab " & h2otot & "\tab lt\par "
                rel &= "- Potenzialit\u224\'e0 nominale totale:\tab " & potenza.ToString("####0.0") & "\tab kW\par \par "
                rel &= "- Temperatura di intervento del termostato di blocco \tab tm\tab " & tmax.ToString("N0") & "\tab \u176\'b0C\par "
                ' n is espansione × 100, so espansione holds n/100. SingolaC and MultiplaC
                ' multiply it directly by the water content.
                rel &= "- Coefficiente di dilatazione termica\tab  n\tab " & (espansione * 100).ToString("#0.00") & "\par "
                rel &= "      (con n = 0,31 + 3,9 x10\super -4.\nosupersub t\sub m\super 2 \nosupersub  )\par \par "

                '----------------commuti------------
                rel &= "\plain\b\f8\fs20 DISPOSITIVI DI CONTROLLO posti su ciascun generatore."
                rel &= "\plain\f8\fs20 \par - Termostato di regolazione con max. " & tmax & "\u176\'b0C\par "
                rel &= "- Termostato di blocco a immersione a riarmo manuale n. "
                ' The number of blocking thermostats comes from boiler 0 alone and is written once
                ' for the whole plant.
                If Caldaia(0).tblocco2 Then rel &= "2" Else rel &= "1"
                rel &= " (temperatura max. intervento " & tmax.ToString & " \u176\'b0C)\par "
                rel &= "- Termometro graduato ad immersione divisione 2 \u176\'b0C. - fondo scala 120 \u176\'b0C\par "
                rel &= "- Pozzetto termometrico di prova avente diametro di 10 mm.\par "
                rel &= "- Idrometro con rubinetto porta idrometro e flangia per il collegamento dello "
                rel &= "strumento di controllo\par  fondo scala " & fscalam.ToString("#0.0") & " bar\par "
                If chiuso Then
                    '-------------sicurezza acmp---------
                    For i = 0 To nCaldTot

                        ' One safety section per boiler with a closed vessel. The pressure switch
                        ' settings, valve type and overpressure are plant-wide, while the valve
                        ' count, diameter, level difference and discharge come from this boiler.
                        With Caldaia(i)
                            rel &= "\pard\qj\li142\fi-142\tqr\tx8640\tx8782 \par "
                            rel &= "\plain\b\f8\fs20 DISPOSITIVI DI SICUREZZA POSTI SUL GENERATORE N. " & Str(i + 1) & "\plain\f8\fs20 \par "
                            If .VIC Then rel &= "- Valvola di intercettazione combustibile\par "
                            rel &= "\pard\qj\tqr\tx8640\tx8782 "
                            rel &= "- Pressostato a riarmo manuale:\tab taratura " & pValvSic.ToString("#0.0") & "\tab bar\par "
                            rel &= "- Pressostato di blocco per minima pressione:\tab taratura " & frmMain.TxtPmin.Text & "\tab bar\par "
                            rel &= "- Dispositivo di blocco del bruciatore in caso di arresto pompe.\par "

                            rel &= "\plain\b\f8\fs20 "
                            rel &= "Valvola di sicurezza\par \pard\qj\tqr\tx9072 \plain\f8\fs20 "
                            rel &= "- Tipo\tab  qualificato\par "
                            rel &= "- Omologazione:\tab I.S.P.E.S.L.\par "
                            rel &= "- Quantit\u224\'e0 :\tab n. " & Str(.numVsic) & "\par \pard\qj\tqr\tx8640\tx8782 "
                            rel &= "- Diametro interno:\tab " & DNValvSic(.phivalvNdx).ToString("###0") & "\tab mm\par "
                            rel &= "- Pressione di taratura:\tab " & pValvSic.ToString("#0.0") & "\tab bar\par "
                            rel &= "- Sovrapressione:\tab " & SicSovraPrex.ToString("##") & "\tab %\par "
                            rel &= "- Dislivello valvola di sicurezza - vaso di espansione:\tab " & .MetroPiu.ToString("#0.0") & "\tab m\par "
                            rel &= "- Taratura valvola di sicurezza + sovrapressione valvola:\tab "
                            ' Set pressure plus overpressure: 3.0 bar with 10 % gives 3.30.
                            rel &= (pValvSic * (1 + SicSovraPrex * 0.01)).ToString("##.00") & "\tab bar\par "
                            rel &= "- Portata di scarico di caduna valvola di sicurezza:\tab " & TbValvSic(pValvSicNdx, .phivalvNdx).ToString("####0.0") & "\tab kg/h\par "
                            ' The total-discharge line appears only with two or more valves. The
                            ' per-valve figure above is printed in every case.
                            If .numVsic > 1 Then
                                rel &= "Portata di scarico totale\tab " & (TbValvSic(pValvSicNdx, .phivalvNdx) * .numVsic).ToString("####0.0") & "\tab kg/h\par "
                            End If
                            ' These helpers append to rel in place, so their text lands right
                            ' after this boiler's valve data.
                            If .termicokgh > 0 Then Call TermicoRel(i)
                            If .TreVie Then Call TrevieRel(i)

                            ' In this branch the solid-fuel paragraph also needs combustion index
                            ' 0 or 6. The open-vessel branch checks bsld(0) alone.
                            If (.combust = 0 Or .combust = 6) And .bsld(0) Then Call Solidi(i)
                        End With

                    Next
                    '-------------vaso chiuso--------
                    rel &= "\pard\qj\tqr\tx8640\tx8782 \par \plain\b\f8\fs20 "
                    Dim h3 As Single

                    ' The vessel precharge in bar comes from the two heights: hi 12 and hi3 3 give
                    ' 1.5, and P1 below becomes 2.5 bar absolute.
                    h3 = (hi + hi3) / 10
                    '-------------acmp-totale--------------------

                    rel &= "VASI DI ESPANSIONE CHIUSI \par \plain\f8\fs20"
                    rel &= "\par \pard\b Dati generali \b0\par "
                    rel &= "\tx6000 \tqr\tx6900 \tx7100"
                    rel &= "Temperatura di intervento del termostato di blocco \tab tm\tab " & tmax.ToString("N0") & "\tab \u176\'b0C\par "
                    rel &= "Coefficiente di dilatazione termica\tab  n\tab " & (espansione * 100).ToString("#0.00") & "\par "
                    rel &= "     con n = 0,31 + 3,9 x10\super -4.\nosupersub t\sub m\super 2 \nosupersub\par\pard\plain \s0"
                    rel &= "Dislivello generatore / sommit\u224\'e0   impianto \tab HI\tab " & hi.ToString("#0.0") & "\tab metri\par "
                    rel &= "Precarica vasi espansione\tab Pr\tab " & h3.ToString("N1") & "\tab bar\par "
                    rel &= "Pressione iniziale P1: (precarica + 1 )\tab\tab " & (h3 + 1).ToString("N1") & "\tab bar (ass.)\par "
                    rel &= "Pressione di taratura della valvola di sicurezza\tab Pt\tab " & pValvSic.ToString("N1") & "\tab bar\par "
                    rel &= "Sovrapressione massima della valvola di sicurezza\tab\tab " & SicSovraPrex.ToString("N1") & "\tab %\par "
                    ' Pa scales the set pressure by the overpressure percentage: 3 bar at 10 %
                    ' gives 3.30.
                    rel &= "Pressione taratura pi\u249\'f9 sovrapressione valvola di sicurezza\tab Pa\tab " & (pValvSic * (100 + SicSovraPrex) / 100).ToString("N2") & "\tab bar\par "
                    rel &= "\par "
                    '------------caldaie capientazzio-----------------
                    For i = 0 To nCaldTot
                        ' Boilers that share another's vessel get no paragraph of their own. The
                        ' host's MultiplaC lists them and adds their water and power.
                        If Caldaia(i).condividi > 0 Then
                        Else
                            ' A boiler whose h2oRif still equals its own h2o received nothing from
                            ' sharers and gets the single-vessel calculation. A host whose sharers
                            ' all have 0 litres also ends up here. h2oRif is set in this module
                            ' only by StampaPDF, so the choice follows the state left by the last
                            ' PDF export.
                            If Caldaia(i).h2oRif = Caldaia(i).h2o And Caldaia(i).condividi = 0 Then
                                Call SingolaC(i)
                            Else
                                Call MultiplaC(i)
                            End If
                        End If
                    Next
                    rel &= "\pard\qj\li142\fi-142\par - La tubazione di collegamento al vaso di espansione "
                    ' Boiler 0's TreVie decides this closing sentence for the whole plant, while
                    ' the open-vessel branch uses each boiler's own flag.
                    If Caldaia(0).TreVie Then
                        rel &= "\u232\'e8 intercettabile solo con le valvole a tre vie a passaggio totale precedentemente descritte; non "
                    Else
                        rel &= "non \u232\'e8 intercettabile e non "
                    End If
                    rel &= "presenta in alcun punto sezione inferiore a quella prescritta; le eventuali curve "
                    rel &= "misurate sull'asse del tubo, hanno raggio di curvatura non inferiore a 1,5 volte "
                    rel &= "il diametro interno del tubo.\par "

                Else
                    ' Open-vessel case: no vessel sizing is calculated, only the capacities and
                    ' the pipe diameters.
                    rel &= "\par \plain\b\f8\fs20 VASO DI ESPANSIONE APERTO\par \plain\f8\fs20 \pard\qj\tqr\tx8640\tx8782 "
                    rel &= "- Protetto dal gelo\par "
                    ' In the open-vessel case, SicSovraPrex and hi3 carry the useful and total
                    ' capacity, the same pairing RR1var prints for boiler 0.
                    rel &= "- Capacita' utile\tab " & SicSovraPrex & "\tab lt\par "
                    rel &= "- Capacita' totale\tab " & hi3.ToString("#0") & "\tab lt\par "
                    With Caldaia(0)
                        ' The shared pipes of the open vessel are sized from boiler 0's kWnom
                        ' alone. potenza is reused for the diameter after the plant total has
                        ' already been written into the plant section.
                        potenza = TminD(15 + 1.4 * (.kWnom) ^ 0.5)
                        rel &= "- Tubo di sicurezza (protetto dal gelo) diametro interno\tab " & potenza.ToString("####0.0") & "\tab mm\par "
                        rel &= "- Tubo di sfogo (protetto dal gelo) diametro interno\tab " & potenza.ToString("####0.0") & "\tab mm\par "
                        rel &= "- Tubo di troppo pieno (protetto dal gelo) diametro interno\tab " & potenza.ToString("####0.0") & "\tab mm\par "
                        rel &= "- Tubo di carico (protetto dal gelo) diametro interno\tab " & TminD(15 + 1 * (.kWnom) ^ 0.5).ToString("####0.0") & "\tab mm\par "
                    End With
                    ' Each boiler gets its own safety and charge pipe paragraph, sized from its
                    ' own kWnom, followed by its optional three-way, fuel-valve, thermal-discharge
                    ' and solid-fuel text.
                    For i = 0 To nCaldTot
                        With Caldaia(i)

                            rel &= "\par \plain\b\f8\fs20  TUBAZIONE DI SICUREZZA DEL GENERATORE NUMERO " & Str(i + 1)
                            rel &= "\pard\qj\li142\fi-142\tqr\tx8640\tx8782 \par \plain\f8\fs20 "
                            rel &= "- Protetta dal gelo\par "
                            potenza = TminD(15 + 1.4 * (.kWnom) ^ 0.5)
                            rel &= "- Diametro interno:\tab " & potenza.ToString("####0.0") & "\tab mm\pard\qj\tqr\tx8640\tx8782 \par "

                            rel &= "TUBAZIONE DI CARICO\par "
                            rel &= "- Protetta dal gelo\par "
                            rel &= "- Diametro interno:\tab " & TminD(15 + 1 * (.kWnom) ^ 0.5).ToString("####0.0") & "\tab mm\par "
                            If .TreVie Then Call TrevieRel(i)
                            If .VIC Then rel &= "E' installata una valvola di intercettazione combustibile\par "
                            If .termicokgh > 0 Then Call TermicoRel(i)
                            If .bsld(0) Then Call Solidi(i)
                            rel &= "\pard\qj\li142\fi-142\par - La tubazione di collegamento al vaso di espansione "
                            If Caldaia(i).TreVie Then
                                rel &= "\u232\'e8 intercettabile solo con le valvole a tre vie a passaggio totale precedentemente descritte; non "
                            Else
                                rel &= "non \u232\'e8 intercettabile e non "
                            End If
                            rel &= "presenta in alcun punto sezione inferiore a quella prescritta; le eventuali curve "
                            rel &= "misurate sull'asse del tubo, hanno raggio di curvatura non inferiore a 1,5 volte "
                            rel &= "il diametro interno del tubo\par "
                        End With
                    Next


                End If

                '----------------------- Bollitore ---------------------------
                If frmMain.TxtBollLt.Text > "0" Then
                    rel &= "\par \pard\b BOLLITORE  \b0\par "
                    rel &= "E' installato un bollitore ad accumulo per acqua calda di consumo."
                    rel &= "\pard\qj\tqr\tx8640\tx8782 \par "
                    rel &= "- Capacita':\tab " & BollitoreLt.ToString & "\tab lt\par "
                    rel &= "- Pressione di bollo:\tab " & BollBar.ToString & "\tab bar\par "
                    rel &= "- Diametro interno valvola di sicurezza\tab " & BollDnVs.ToString & "\tab mm\par "
                    rel &= "- Taratura:\tab " & BollVsBar.ToString & "\tab bar\par "
                End If

                '-----------------modulari-----------------------

                If blModulari Then
                    rel &= "\par Caldaie modulari:\par "
                    rel &= "E'garantita una portata del fluido termovettore adeguata alla potenza di ciascun modulo.\par "
                End If
                ' This brace closes the document opened by the header, whose own final brace is
                ' removed below.
                rel &= "\par \par \tab \tab \tab Firma del Tecnico }"

                ' The header file's last character is dropped before the body is appended. The
                ' file must therefore end with its closing brace and no trailing newline for the
                ' body to fall inside the header's group.
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\intest.rtf") Then
                    Dim text As String = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\intest.rtf")
                    rel = text.Substring(0, text.Length - 1) & rel
                Else
                    Dim intestazione As String
                    ' Fallback header with a one-font table and a visible notice that no personal
                    ' header exists.
                    intestazione = "{\rtf1\ansi\ansicpg1252\deff0\deflang1040{\fonttbl{\f0\fswiss\fcharset0 Arial;}}"
                    intestazione &= "\viewkind4\uc1\pard\f0\fs20 Non hai una tua intestazione !\par "
                    intestazione &= "\par \par "
                    rel = intestazione & rel
                End If

                System.IO.File.WriteAllText(filex, rel, System.Text.Encoding.GetEncoding(1252))


            End If
            ' This runs even when the overwrite was declined, so declining opens the existing
            ' report. Any failure here or above shows the same "cannot write" message.
            Process.Start(filex)

        Catch
            MessageBox.Show("Non posso scrivere il file " & filex & Acp & "E' possibile che sia in uso", "Problema file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the thermal-discharge valve paragraph for boiler j: refill type, refill system and
    ''' discharge flow, plus a total line when there are several safety valves. j is ByRef, but it
    ''' is only read.
    ''' </summary>
    Private Sub TermicoRel(ByRef j As Short)
        With Caldaia(j)
            rel &= "\pard\qj\li142\fi-142\tqr\tx8640\tx8782 "
            ' termicotipor True means "parziale". This appends to rel, so it belongs only inside
            ' Relazione.
            rel &= "È installata una valvola di scarico termico con reintegro di tipo "
            If .termicotipor Then rel &= "parziale." Else rel &= "totale."
            rel &= " Il reintegro avviene per mezzo di " & .termicosist & "\par "
            rel &= "- portata di scarico\tab " & .termicokgh.ToString("####0.0") & "\tab kg/h\par "
            ' The total line is the safety-valve table entry times the valve count, the same
            ' figure Relazione's valve section prints.
            If .numVsic > 1 Then
                rel &= "Portata di scarico totale\tab " & (TbValvSic(pValvSicNdx, .phivalvNdx) * .numVsic).ToString("####0.0") & "\tab kg/h\par "

            End If
        End With

    End Sub
    ''' <summary>
    ''' Appends the solid-fuel paragraph for boiler nc, turning the bsld flags into sentences in the
    ''' same order as the rows drawn on the RR/Generatori page.
    ''' </summary>
    Private Sub Solidi(ByVal nc As Short)
        rel &= "\plain\b\f8\fs20 \par "
        rel &= " Dispositivi di sicurezza per combustibile solido\par \pard\qj\tqr\tx9072 \plain\f8\fs20 \par "

        With Caldaia(nc)
            rel &= "Il generatore \'e8 dotato di allarme acustico "
            ' bsld(1) extends the alarm sentence with the air shut-off device. Without it the
            ' sentence just ends after "acustico".
            If .bsld(1) Then
                rel &= "con dispositivo automatico di arresto dell'aria comburente.\par "
            Else
                rel &= ".\par "
            End If
            rel &= "L'impianto \'e8 a circolazione "
            ' bsld(2) chooses natural circulation without shut-off devices. Otherwise the text
            ' states forced circulation.
            If .bsld(2) Then
                rel &= "naturale, senza organi di intercettazione.\par "

            Else
                rel &= "forzata.\par "
            End If


            rel &= "Il generatore \'e8 corredato di"
            ' Each fitted item adds its own paragraph, and a lone "." paragraph follows. With no
            ' items the sentence ends right after "corredato di".
            If .bsld(3) Then rel &= " -  riscaldatore di acqua di consumo\par "
            If .bsld(4) Then rel &= " -  scambiatore di calore di emergenza\par "
            If .bsld(5) Then rel &= " -  scarico di sicurezza termico\par "
            rel &= ".\par "

            If .bsld(6) Then rel &= "Il generatore \'e8 a focolare meccanico, con adduzione totale dell'aria comburente.\par "
            If .bsld(7) Then rel &= "Il generatore \'e8 dotato di dispositivo di dissipazione della potenza termica.\par "

        End With
    End Sub
    ''' <summary>
    ''' Appends the three-way valve paragraph for boiler j. Its diameter follows the same rule as
    ''' the RR/Generatori page: √(kW/1.163) for a closed vessel and 15 + 1.4·√kW for an open one,
    ''' passed through TminD and shown with one decimal.
    ''' </summary>
    Private Sub TrevieRel(ByRef j As Short)
        With Caldaia(j)
            rel &= "\pard\qj\li142\fi-142\tqr\tx8640\tx8782 "
            rel &= "Sulla tubazione \'e8 installata una valvola a tre vie per l''esclusione "
            rel &= "del generatore, di tipo omologato\par "
            If chiuso Then
                rel &= "- diametro interno\tab " & TminD((.kWnom / 1.163) ^ 0.5).ToString("N1") & "\tab mm\par "
            Else
                rel &= "- diametro interno\tab " & TminD(15 + 1.4 * (.kWnom) ^ 0.5).ToString("N1") & "\tab mm\par "
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the cover letter requesting the project review as a self-contained RTF with its own
    ''' header, without intest.rtf. It lists the user and applicant data from the form and the
    ''' attachments matching the PDF pages and the report.
    ''' </summary>
    Public Sub BolloRTF()
        Dim continua As Boolean = True
        Dim filex As String

        filex = nomelav.Replace(".idn", "_Bollo.rtf")
        If System.IO.File.Exists(filex) Then continua = MessageBox.Show("Il file " & filex & Acp & "esiste, sovrascrivo ?", "File esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
        Try
            If continua Then

                ' The fonts are defined here as f16, f8 and f0, and the letter body uses f16.
                ' Margins and paper size are given in twips, as RTF requires.
                rel = "{\rtf1\ansi \deff0{\fonttbl{\f16\froman Times New Roman;}{\f8\fswiss MS Sans Serif;}"
                rel &= "{\f0\fmodern Courier New;}}{\colortbl;\red0\green0\blue0;\red0\green0\blue255;\red0\green255\blue255;\red0\green255\blue0;"
                rel &= "\red255\green0\blue255;\red255\green0\blue0;\red255\green255\blue0;\red128\green128\blue128;\red255\green255\blue255;"
                rel &= "\red0\green0\blue128;\red0\green128\blue128;\red0\green128\blue0;\red128\green0\blue128;\red128\green0\blue0;"
                rel &= "\red192\green192\blue192;\red0\green0\blue0;}\margt615\margb519\margl1134\margr1134\paperh16840\paperw11907\ftnbj \sectd{\header \pard\plain\par }"
                rel &= "{\footer \pard\plain\par }\pard \plain\b\f16\fs20 \par \par \par \par \par \par \par "
                rel &= "\pard\tx4536 \plain\f16\fs22 \tab Spett.le\par \plain\b\f16\fs22 \tab INAIL - Settore Ricerca, Certificazione e Verifica\par \plain\f16\fs22 \tab "
                rel &= "\b\f16\fs22 \ Dipartimento di " & frmMain.ISPESL_sede.Text
                ' "°" in the address becomes an RTF Unicode escape with a code-page fallback, as
                ' in Relazione.
                rel &= "\plain\fs22 \tab \plain\b\f16\fs32 \par \plain\fs22 \tab \plain\b\f16\fs32 \par \plain\f16\fs16 \tab \plain\f16\fs22 " & frmMain.ISPESL_indirizzo.Text.Replace("°", "\u176\'b0 ")
                rel &= "\plain\f16\fs16 \par \plain\fs22 \tab \tab \tab \plain\b\f16\fs32 \par \plain\f16\fs16 \tab \plain\f16\fs22 "
                rel &= frmMain.ISPESL_CAP.Text & " " & frmMain.ISPESL_sede.Text & "\plain\f16\fs16 \par \plain\f16\fs22 \par \pard \par \par \pard\li993\fi-993\tx993 OGGETTO: Denuncia di impianto termico ad acqua calda, ai sensi dell'art. 18 del D.M. 01.12.75.\par "

                ' Two bordered one-cell table rows frame the user's name and address, then the
                ' municipality, province and postcode.
                rel &= "\par \trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrt\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9628\pard\intbl\nowidctlpar\fi-993\li993\tx1986\f1\fs22 UTENTE: "
                rel &= frmMain.Utente_resp.Text & "\tab \tab " & frmMain.Utente_indir.Text.Replace("°", "\u176\'b0 ")
                rel &= "\f0\fs20\cell\row\trowd\trgaph10\trleft-10\trpaddl10\trpaddr10\trpaddfl3\trpaddfr3\clbrdrl\brdrw1\brdrs\brdrcf1\clbrdrr\brdrw1\brdrs\brdrcf1\clbrdrb\brdrw1\brdrs\brdrcf1 \cellx9628\pard\intbl\nowidctlpar\fi-993\li993\tx1986\f1\fs22 COMUNE: "
                rel &= frmMain.Utente_citta.Text & "\tab \tab PROV. " & frmMain.Utente_prov.Text & "\tab \tab CAP " & frmMain.Utente_CAP.Text
                rel &= "\f0\fs20\cell\row\pard\nowidctlpar\fi-993\li993\tx1986\par "
                rel &= "\f16\fs22 Codice Cliente INAIL: " & frmMain.txtProt.Text & "\par "

                rel &= "Il sottoscritto " & frmMain.Denunciante_cognome.Text & " " & frmMain.Denunciante_nome.Text
                rel &= "\par titolare/legale rappresentante della ditta " & frmMain.Ditta_nomeDitta.Text
                rel &= "\plain\f16\fs16 \tab \par \plain\f16\fs22 con sede sociale nel Comune di " & frmMain.Denunciante_citta.Text & "  " & frmMain.Denunciante_Prov.Text

                rel &= "\par P.IVA/CF:  " & frmMain.Den_CFIVA.Text
                rel &= "\par " & frmMain.Denunciante_indirizzo.Text.Replace("°", "\u176\'b0 ") & " \tab \tab \tab \tab \tab Tel. ______________ \par "
                rel &= "fax ________________________________   "
                rel &= "nella sua qualit\'e0 di \tab " & frmMain.Denunciante_qualifica.Text

                rel &= "\par \par\qc \plain\i\f16\fs20 C H I E D E\par \ql \plain\f16\fs20 \par \plain\f16\fs22 l'esame preventivo del progetto relativo all'impianto di riscaldamento installato nel Comune di \par "
                rel &= frmMain.Impianto_Citta.Text & "   via " & frmMain.Impianto_indirizzo.Text.Replace("°", "\u176\'b0 ") & "   Prov. " & frmMain.Impianto_Prov.Text & "  CAP " & frmMain.Impianto_CAP.Text & "\par "
                rel &= "\par di cui si allega la documentazione in triplice copia\plain\fs22 \tab \plain\f16\fs22 \par "
                rel &= "   In attesa di riscontro, porgo distinti saluti. \par \par "

                rel &= "Localit\'e0 e data \tab \tab \tab \tab \tab \tab \tab \tab Timbro e Firma\par "
                rel &= "\par ________________________ \tab \tab \tab  ________________________________ \par \pard"
                rel &= "\plain\f16\fs22 Allegati (in triplice copia):\par \par - Mod. RD.\par - Mod. RR.\par - Mod. RR/Generatori\par "
                ' An unnamed first circuit means StampaPDF wrote no circuits page, so that
                ' attachment is struck through and marked as absent.
                If Circuito(0).nome = "" Then
                    rel &= "\cf1\strike\f3\f16\fs22 - Mod. RR/Circuiti \cf0\strike0 Nessun circuito aggiuntivo\f0\par "
                Else
                    rel &= "- Mod. RR/Circuiti\par "
                End If
                rel &= "\f16\fs22 - Schema idraulico di progetto.\par - Dati complementari della Relazione tecnica Cap.R.5.A.\par "
                If frmMain.CheckRelazione.Checked Then
                    rel &= "- Relazione tecnica\par "
                End If

                ' Closes the RTF group opened at the top.
                rel &= "}"
                System.IO.File.WriteAllText(filex, rel, System.Text.Encoding.GetEncoding(1252))
            End If
            Process.Start(filex)

        Catch
            MessageBox.Show("Non posso scrivere il file " & filex & Acp & "E' possibile che sia in uso", "Problema file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the expansion-vessel sizing for boiler j when it uses its own vessel and no other
    ''' boiler shares it. From the heights and the valve setting it derives P1 and P2 in absolute
    ''' bar, computes the expansion volume from the boiler's water, and then the required vessel
    ''' volume by the formula for the vessel type. It also lists the chosen vessel and the
    ''' connecting pipe.
    ''' </summary>
    Private Sub SingolaC(ByRef j As Integer)
        Dim p1, p2, h3 As Single
        Dim ve, vt, irim As Single
        Dim tcarico As String


        ' The precharge comes from the heights, and P1 = h3 + 1 in absolute bar. Here p2 is the
        ' set pressure plus 1 with no overpressure, unlike in MultiplaC.
        h3 = (hi + hi3) / 10
        p1 = h3 + 1
        p2 = pValvSic + 1
        ve = 0
        irim = 0
        rel &= "\pard \tx6000 \tqr\tx6900 \tx7100"
        With Caldaia(j)
            rel &= "\par \b Caldaia n. " & CStr(j + 1) & "\b0\par "
            rel &= "Tipo di vaso di espansione: "
            Select Case MdGlob.Caldaia(j).ndxvaso
                Case 2
                    rel &= "a DIAFRAMMA\par "
                Case 1
                    rel &= "AUTOPRESSURIZZATO\par "
                Case 0
                    rel &= "PRE-PRESSURIZZATO\par "
            End Select
            rel &= "Contenuto di acqua del circuito:\tab Va\tab " & .h2o & "\tab litri\par "

            rel &= "Dislivello vasi circuito / valvola di sicurezza\tab\tab "
            tcarico = ""
            ' Negative level differences keep their own minus, while zero and positive ones get a
            ' "+": 1.5 gives "+1.5" and 0 gives "+0.0".
            If .MetroPiu < 0 Then
                tcarico = .MetroPiu.ToString("#0.0")
            Else
                tcarico = "+" & .MetroPiu.ToString("#0.0")
            End If

            rel &= tcarico & "\tab m\par "
            ' The text shows the set pressure, the signed level difference and the result. For
            ' example, pValvSic 3 and MetroPiu 1.5 print "3.00+1.5/10 + 1 = 4.15".
            rel &= "Pressione finale P2: = " & (p2 - 1).ToString("N2") & tcarico & "/10 + 1 =\tab \tab " & (p2 + .MetroPiu / 10).ToString("N2") & "\tab bar (ass.)\par "
            ' For example, espansione 0.035 and 200 L of water give Ve 7.0 L.
            ve = espansione * .h2o
            rel &= "Volume espansione Ve: = Va x n/100 \tab Ve\tab " & ve.ToString("N1") & "\tab L\par "
            Select Case MdGlob.Caldaia(j).ndxvaso
                Case 0, 2
                    'PRE-PRESSURIZZATO e a diaframma!
                    vt = ve / (1 - p1 / (p2 + .MetroPiu / 10))
                    rel &= "Volume del vaso Vn: = Ve / (1 - P1 / P2 ) \tab Vn\tab " & vt.ToString("N1") & "\tab L\par "
                Case 1
                    'AUTOPRESSURIZZATO !
                    vt = ve / (1 / p1 - 1 / (p2 + .MetroPiu / 10))
                    rel &= "Volume del vaso Vn: = Ve / (1/P1-1/P2 ) \tab Vn\tab " & vt.ToString("N1") & "\tab L\par "

            End Select
            rel &= "Volume del vaso previsto \tab \tab " & .vasolt.ToString("N1") & "\tab L\par "
            ' The raw minimum diameter is √(kW/1.163), and the next line prints the TminD value of
            ' the same expression. For example, 116.3 kW gives 10.0.
            rel &= "Diametro minimo del tubo di collegamento\tab \tab " & ((.kWnom / 1.163) ^ 0.5).ToString("N1") & "\tab mm\par "
            rel &= "Diametro effettivo del tubo di collegamento\tab \tab " & TminD((.kWnom / 1.163) ^ 0.5).ToString & "\tab mm\par "
            rel &= "Pressione di bollo del vaso previsto\tab \tab " & .VasiBollo.ToString("N0") & "\tab bar\par "
            rel &= "\par "
        End With


    End Sub
    ''' <summary>
    ''' Appends the sizing for a vessel shared by host j and every boiler whose condividi points to
    ''' it. It lists the member boilers, adds the cold water held in a pre-pressurised vessel to the
    ''' summed water, and sizes the vessel against P2 including overpressure. It then gives each
    ''' member's connecting pipe and the common pipe to the vessel, sized on the summed power.
    ''' </summary>
    Private Sub MultiplaC(ByRef j As Integer)
        Dim p1, p2, h3 As Single
        Dim ve, vt, irim, ptar, potenza As Single
        Dim h2otot As Integer = 0
        Dim i As Integer

        Dim elenco() As String
        Dim ultimo As Integer
        '--------------------------condivide--------------------
        h3 = (hi + hi3) / 10
        p1 = h3 + 1
        ' P2 here includes the overpressure: 3 bar at 10 % gives 3·1.1 + 1 = 4.3 bar absolute.
        p2 = pValvSic * (1 + SicSovraPrex / 100) + 1
        vt = 0
        potenza = 0
        irim = 0
        ' elenco lists the host first, then every boiler whose condividi points to it, in index
        ' order. Indices are stored as strings and converted back when used.
        ReDim elenco(0)
        ultimo = 0
        elenco(ultimo) = j
        ' Members are found by scanning all boilers for condividi − 1 = j. The host is already at
        ' position 0, and i <> j keeps it from being added twice.
        For i = 0 To nCaldTot
            If Caldaia(i).condividi - 1 = j And i <> j Then
                ultimo += 1
                ReDim Preserve elenco(ultimo)
                elenco(ultimo) = i
            End If
        Next

        With Caldaia(j)
            rel &= "\pard \tx5500 \tqr\tx6900 \tx7200 "
            rel &= "\par \b Vaso per caldaie n. "
            ' The heading reads like "Vaso per caldaie n.  1, 3": each entry is converted back to
            ' a number and increased by one, and commas go between entries.
            For i = 0 To ultimo
                rel &= " " & CStr(elenco(i) + 1)
                If i < ultimo Then rel &= ","
            Next
            rel &= "\b0\par "

            rel &= "Tipo di vaso di espansione: "
            Select Case MdGlob.Caldaia(j).ndxvaso
                Case 2
                    rel &= "a DIAFRAMMA\par "
                Case 1
                    rel &= "AUTOPRESSURIZZATO\par "
                Case 0
                    rel &= "PRE-PRESSURIZZATO\par "
                    ' Only the pre-pressurised type also prints the geometric capacity PrePre,
                    ' which feeds the cold-water term below.
                    rel &= "Capacit\'e0 geometrica del vaso :\tab Vl\tab " & .PrePre.ToString & "\tab litri\par "

            End Select

            rel &= "Capacit\'e0 utile del vaso previsto \tab \tab " & .vasolt & "\tab L\par "
            '------------caldaie afferenti----------------
            For i = 0 To ultimo
                rel &= "Contenuto di acqua del circuito " & CStr(elenco(i) + 1) & ":\tab Va" & CStr(elenco(i) + 1) & "\tab " & CStr(Caldaia(elenco(i)).h2o) & "\tab litri\par "
            Next

            ' For a pre-pressurised vessel, the water it holds when cold is the geometric capacity
            ' minus the useful one. For example, 300 − 200 gives 100 L, added to h2oRif. Other
            ' types add nothing.
            If Caldaia(j).ndxvaso = 0 Then
                irim = .PrePre - .vasolt
                rel &= "Contenuto di acqua del vaso a freddo :\tab Vv\tab " & irim & "\tab litri\par "
            Else
                irim = 0
            End If
            h2otot = .h2oRif + irim

            rel &= "Contenuto di acqua totale :\tab Va\tab " & h2otot & "\tab litri\par "

            rel &= "Dislivello vasi circuito / valvola di sicurezza\tab\tab "
            Dim tcarico As String = ""
            If .MetroPiu < 0 Then
                tcarico = .MetroPiu.ToString("#0.0")
            Else
                tcarico = "+" & .MetroPiu.ToString("#0.0")
            End If
            rel &= tcarico & "\tab m\par "
            rel &= "Pressione finale P2: = " & (p2 - 1).ToString("N2") & tcarico & "/10 + 1 =\tab \tab " & (p2 + .MetroPiu / 10).ToString("N2") & "\tab bar (ass.)\par "

            ' The expansion volume uses the group's total water, not the host's alone.
            ve = espansione * h2otot
            rel &= "Volume espansione Ve: = Va x n/100 \tab Ve\tab " & ve.ToString("N1") & "\tab L\par "
            Select Case MdGlob.Caldaia(j).ndxvaso
                Case 0, 2
                    'PRE-PRESSURIZZATO e a diaframma!
                    vt = ve / (1 - p1 / (p2 + .MetroPiu / 10))
                    ' Unlike SingolaC, the volume is shown with no decimals. For example, Ve 7
                    ' with P1 2.5 and P2 4.3 gives 7 / 0.4186, printed as "17".
                    rel &= "Volume del vaso Vn: = Ve / (1 - P1 / P2 ) \tab Vn\tab " & vt.ToString("N0") & "\tab L\par "
                Case 1
                    'AUTOPRESSURIZZATO !
                    vt = ve / (1 / p1 - 1 / (p2 + .MetroPiu / 10))
                    rel &= "Volume del vaso Vn: = Ve / (1/P1-1/P2 ) \tab Vn\tab " & vt.ToString("N0") & "\tab L\par "

            End Select

            rel &= "Pressione di bollo del vaso previsto\tab \tab " & Caldaia(j).VasiBollo.ToString("N0") & "\tab bar\par "
            'ricerca tubazione
            rel &= "\b Tubi di collegamento al vaso di espansione:\b0   D= (P/1.163) \super 0.5\nosupersub \par "
            ' Each member's pipe is sized on its own kWnom, and the pipe to the vessel on their
            ' sum. For example, two 116.3 kW boilers give 10.0 mm each and √200 = 14.1 mm for the
            ' shared pipe, before TminD.
            ptar = 0
            potenza = 0
            For i = 0 To ultimo
                ptar = TminD((Caldaia(elenco(i)).kWnom / 1.163) ^ 0.5)
                potenza += Caldaia(elenco(i)).kWnom
                rel &= "Circuito " & CStr(elenco(i) + 1) & " ( " & Caldaia(elenco(i)).kWnom & " Kw nom. )   \fs24\'d8 \fs20 calcolato=" & (Math.Pow(Caldaia(elenco(i)).kWnom / 1.163, 0.5)).ToString("N1") & " mm    \fs24\'d8 \fs20 effettivo " & ptar.ToString("N1") & " mm\par "
            Next
            ptar = TminD(Math.Pow(potenza / 1.163, 0.5))
            rel &= "Al vaso    ( " & potenza & " Kw nom. )    \fs24\'d8 \fs20 calcolato=" & (Math.Pow(potenza / 1.163, 0.5)).ToString("N1") & " mm    \fs24\'d8 \fs20 effettivo " & ptar.ToString("N1") & " mm\par "

            rel &= "Su tutti i circuiti sono installate valvole a tre vie con sezione non inferiore a quella della relativa tubazione.\par "
            ' The list of vessel fittings is written only for the pre-pressurised type.
            If Caldaia(j).ndxvaso = 0 Then
                rel &= " Il vaso \'e8 dotato di:\par "
                rel &= "\pard\nowidctlpar\fi-142\li284\qj\tqr\tx8640\tx8782 Valvola di sicurezza per aria DN 20, taratura 6 bar\par "
                rel &= "Tubo per livello visibile,\par "
                rel &= "Manometro\par Livellostato di minima\par Livellostato di massima\par "
                rel &= "Pressostato di minima\par Pressostato di massima\par Passo d\rquote uomo\par "
            End If
            rel &= "\par "
        End With


    End Sub

    ''' <summary>
    ''' Writes the fixed list of declarations as RTF. None of the text depends on plant data apart
    ''' from the address line in the heading. It prepends intest.rtf in the same way Relazione does,
    ''' but with no fallback.
    ''' </summary>
    Public Sub StampaDich()
        Dim continua As Boolean = True
        Dim filex As String

        filex = nomelav.Replace(".idn", "_Dichiarazioni.rtf")
        If System.IO.File.Exists(filex) Then continua = MessageBox.Show("Il file " & filex & Acp & "esiste, sovrascrivo ?", "File esistente", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
        Try
            If continua Then
                rel = ""
                rel &= "\plain\qc\f8\fs14 \par \par \plain\b\f8 DICHIARAZIONI\plain\f8 \par "
                rel &= "\plain\qc\f8\fs8 \par \par \plain\b\f8 (Come da Raccolta R-2009 R.5.A)\plain\f8 \par "
                rel &= "\plain\qj\f8\fs20 \par Oggetto: Impianto termico sito in " & frmMain.Impianto_indirizzo.Text.Replace("°", "\u176\'b0 ") & " - " & frmMain.Impianto_Citta.Text & " - " & frmMain.Impianto_Prov.Text & "\par \par "
                rel &= "\pard\fi-360\li1068\sl360\slmult1\f0\fs20 a)\f1\fs14\~\~\~\~ \f0\fs20 che lo scarico dei tubi di sicurezza, delle valvole di sicurezza, delle valvole di scarico termico e delle eventuali valvole di intercettazione a tre vie risulta ubicato in modo da non arrecare danni alle persone o alle cose in caso di intervento;\f1\fs24\par "
                rel &= "\f0\fs20 b)\f1\fs14\~\~\~\~ \f0\fs20 che la distanza di dispositivi di protezione e sicurezza dall'uscita del generatore non \'e8 maggiore dei valori previsti;\f1\fs24\par "
                rel &= "\f0\fs20 c)\f1\fs14\~\~\~\~ \f0\fs20 che il bruciatore \'e8 azionato da motore monofase;\f1\fs24\par"
                rel &= "\f0\fs20 d)\f1\fs14\~\~\~\~ \f0\fs20 che il bruciatore \'e8 azionato da circuito trifase e pertanto \'e8 attuata l'indipendenza dei dispositivo di protezione mediante almeno due circuiti separati;\f1\fs24\par "
                rel &= "\f0\fs20 e)\f1\fs14\~\~\~\~ \f0\fs20 che le valvole di intercettazione a tre vie non presentano posizioni di manovra in cui risultano contemporaneamente intercettate entrambe le vie di uscita oppure in cui una delle due vie sia completamente chiusa e l'altra aperta solo parzialmente;\f1\fs24\par "
                rel &= "\f0\fs20 f)\f1\fs14\~\~\~\~\~\~ \f0\fs20 che \'e8 comunque assicurata la libera circolazione dell'acqua nel generatore tale da garantire il regolare intervento dei dispositivi di sicurezza e protezione;\f1\fs24\par "
                rel &= "\f0\fs20 g)\f1\fs14\~\~\~\~ \f0\fs20 che nel caso di generatori di calore con bruciatore a gas del tipo atmosferico, ad aria aspirata, i due termostati di limitazione e blocco agiscono su due distinte elettrovalvole di intercettazione del gas anche raggruppabili in un unico corpo valvola.\f1\fs24\par "
                rel &= "\f0\fs20 h)\f1\fs14\~\~\~\~ \f0\fs20 Che la pressione di esercizio dichiarata per il generatore sia tale da assicurare la sua stabilit\'e0 anche alla temperatura massima di intervento degli organi di sicurezza.\f1\fs24\par "
                rel &= "\pard\li708\sl360\slmult1\f0\fs20\~\f1\fs24\par "
                rel &= "\b\f0\fs20 Per gli impianti a vaso aperto:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - Il vaso di \cf1 espansione\cf0 , il tubo di sicurezza e di carico, nonch\'e9 quello di sfogo sono protetti dall\rquote azione del gelo.\f1\fs24\par "
                rel &= "\b\f0\fs20 Per gli impianti a vaso chiuso:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - che il vaso di espansione \'e8 protetto dal gelo.\f1\fs24\par "
                rel &= "\f0\fs20 - che nei casi previsti viene interrotto l'apporto di calore in caso di arresto della circolazione.\f1\fs24\par "
                rel &= "\b\f0\fs20 Per gli impianti con generatori a combustibile solido non polverizzato:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - che i sistemi di combustione a disinserimento rapido o parziale, nonch\'e9 il dispositivo di dissipazione della potenza, sono idonei in relazione alla potenza dell\rquote impianto.\f1\fs24\par "
                rel &= "\b\f0\fs20 Per i riscaldatori d\rquote acqua:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - il volume del riscaldatore;\f1\fs24\par "
                rel &= "\f0\fs20 - il diametro della valvola di sicurezza.\f1\fs24\par "
                rel &= "\b\f0\fs20 Per gli impianti con generatori di calore modulari:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - che \'e8 garantita una portata del fluido termovettore adeguata alla potenza di ciascun modulo.\f1\fs24\par "
                rel &= "\b\f0\fs20 Per i generatori sprovvisti di targa di costruzione:\b0\f1\fs24\par "
                rel &= "\f0\fs20 - che il generatore \'e8 stato provvisto di targa di identificazione o altro mezzo.\f1\fs24\par "
                rel &= "\pard\par "
                rel &= "\f0\fs20 \par \par \tab \tab \tab Firma del Tecnico }"

                ' The header file is read without an existence check. If it is missing, the
                ' exception goes to the catch below and shows the "cannot write" message.
                Dim text As String = System.IO.File.ReadAllText(My.Application.Info.DirectoryPath & "\intest.rtf")
                rel = text.Substring(0, text.Length - 1) & rel
                System.IO.File.WriteAllText(filex, rel, System.Text.Encoding.GetEncoding(1252))

            End If
            ' As in Relazione, this runs whether or not the file was rewritten.
            Process.Start(filex)
        Catch
            MessageBox.Show("Non posso scrivere il file " & filex & Acp & "E' possibile che sia in uso", "Problema file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Draws the shared page header used by RDfix and RRfix: the image registered under Img1 (the
    ''' logo loaded in StampaPDF), the title lines, and the department line filled from the main
    ''' form.
    ''' </summary>
    Private Sub LogoInail()
        With clPDF


            .DrawImg("Img1", 1, 28.4, 4.7, 0.9)
            .SetLineWidth(0.01)
            .DrawText(6.5, 28, "ISTITUTO NAZIONALE PER L'ASSICURAZIONE", "Fnt1", 14)
            .DrawText(7.5, 27.4, "CONTRO GLI INFORTUNI SUL LAVORO", "Fnt1", 14)
            .DrawText(4.2, 26.6, "Denuncia di impianto centrale di riscaldamento ad acqua calda", "Fnt5", 11)
            .DrawText(1.2, 25.9, "SETTORE RICERCA, CERTIFICAZIONE E VERIFICA", "Fnt1", 8)
            .DrawText(1.2, 25.5, "DIPARTIMENTO TERRITORIALE DI", "Fnt1", 8)
            .MoveTo(8, 25.5)
            .LineTo(18.5, 25.5, clsPDFCreator.pdfPathOptions.Stroked)
            nPdfAggiungi(9, 25.6, frmMain.ISPESL_sede.Text)

        End With
    End Sub

End Module
