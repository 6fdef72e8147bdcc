' Backs the boiler and circuit tabs of the main form by copying each control edit into a field of
' the selected boiler record Caldaia(Ncaldaia) or of a Circuito entry. Many boiler handlers then
' call Controlla, which recomputes the expansion, valve and rating checks and writes the problem
' messages. DisCaldaia does the reverse: it makes a boiler current, adds up the water of boilers
' that share its expansion, fills every control from the record and ends with Controlla.
' AggiornaC_A switches the panels between closed and open systems (chiuso) and reloads boiler 0.
' Circuit controls are matched to a circuit and field by their names, and DisCirc mutes their
' handlers during bulk writes.
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub Rbtn_Click(sender As Object, e As EventArgs) Handles Rbtn1.Click, Rbtn2.Click
        ' The Tag holds an integer; only 0 to 2 are stored in ndxNuovo, and any other tag is
        ' ignored, though Controlla still runs.
        Dim n As Integer = CInt(CType(sender, RadioButton).Tag)
        Select Case n
            Case 0, 1, 2
                ndxNuovo = n
        End Select
        Controlla()
    End Sub

    ''' <summary>
    ''' Tags 0 to 2 pick the vessel kind (ndxvaso) and tags 3 to 5 pick the valve type (ndxTipoV).
    ''' For example, tag 4 stores ndxTipoV = 1.
    ''' </summary>
    Private Sub RbtV_Click(sender As Object, e As EventArgs) Handles RbtV1.Click, RbtV2.Click, RbtV3.Click, RbtVs1.Click, RbtVs2.Click, RbtVs3.Click
        Dim n As Integer = CInt(CType(sender, RadioButton).Tag)
        With Caldaia(Ncaldaia)
            Select Case n
                Case 0, 1, 2
                    .ndxvaso = n
                Case 3, 4, 5
                    .ndxTipoV = n - 3
            End Select
            ' Any tag but 0 hides GroupPrePre, including the valve-type tags. In a closed system
            ' DisCaldaia then sets its visibility again from ndxvaso.
            If n = 0 Then GroupPrePre.Visible = True Else GroupPrePre.Visible = False
        End With
        DisCaldaia(Ncaldaia)
        Controlla()
    End Sub
    Private Sub CmbComb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbComb.SelectedIndexChanged
        With Caldaia(Ncaldaia)
            .combust = CmbComb.SelectedIndex
            ' Fuel indexes 0 and 6 are the same ones Controlla tests for its solid-fuel 90°C
            ' message.
            If .combust = 0 Or .combust = 6 Then btnSolido.Enabled = True Else btnSolido.Enabled = False
        End With
    End Sub
    Private Sub TxtBolloCld_LostFocus(sender As Object, e As EventArgs) Handles TxtBolloCld.LostFocus
        ' A text that does not parse leaves the stored value unchanged and skips Controlla. The
        ' text is parsed a second time on the next line to get the value.
        If Not Double.TryParse(TxtBolloCld.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).pmax = Double.Parse(TxtBolloCld.Text)
        Controlla()
    End Sub
    Private Sub TxtCostruttore_LostFocus(sender As Object, e As EventArgs) Handles TxtCostruttore.LostFocus
        Caldaia(Ncaldaia).Costr = TxtCostruttore.Text
    End Sub
    Private Sub CmbTipoCald_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTipoCald.SelectedIndexChanged
        Caldaia(Ncaldaia).ndxCodCald = CmbTipoCald.SelectedIndex
    End Sub
    Private Sub TxtKWfoc_LostFocus(sender As Object, e As EventArgs) Handles TxtKWfoc.LostFocus
        If Not Double.TryParse(TxtKWfoc.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).kWfoc = Double.Parse(TxtKWfoc.Text)
        Controlla()
    End Sub
    ''' <summary>
    ''' This uses TextChanged rather than LostFocus, so it runs on every keystroke and also when
    ''' DisCaldaia writes TxtKWResi.Text while loading a boiler.
    ''' </summary>
    Private Sub TxtKWResi_TextChanged(sender As Object, e As EventArgs) Handles TxtKWResi.TextChanged
        If Not Double.TryParse(TxtKWResi.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).kWnom = Double.Parse(TxtKWResi.Text)
        Controlla()
    End Sub

    Private Sub TxtMatricola_TextChanged(sender As Object, e As EventArgs) Handles TxtMatricola.TextChanged
        Caldaia(Ncaldaia).numf = TxtMatricola.Text
    End Sub

    Private Sub TxtNota1_LostFocus(sender As Object, e As EventArgs) Handles TxtNota1.LostFocus
        Caldaia(Ncaldaia).nota1 = TxtNota1.Text
    End Sub

    Private Sub TxtNota2_LostFocus(sender As Object, e As EventArgs) Handles TxtNota2.LostFocus
        Caldaia(Ncaldaia).nota2 = TxtNota2.Text
    End Sub

    Private Sub ChkTerm2_CheckedChanged(sender As Object, e As EventArgs) Handles ChkTerm2.CheckedChanged
        Caldaia(Ncaldaia).tblocco2 = ChkTerm2.Checked
    End Sub
    Private Sub ChkFlussostato_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFlussostato.CheckedChanged
        Caldaia(Ncaldaia).flussostato = ChkFlussostato.Checked
    End Sub
    Private Sub txtNumCirc_LostFocus(sender As Object, e As EventArgs) Handles txtNumCirc.LostFocus
        If Not Double.TryParse(txtNumCirc.Text, Nothing) Then Exit Sub
        ' The value is stored without calling Controlla, because no check there reads circuiti.
        Caldaia(Ncaldaia).circuiti = Double.Parse(txtNumCirc.Text)
    End Sub
    Private Sub TxtH2o_LostFocus(sender As Object, e As EventArgs) Handles TxtH2o.LostFocus
        If Not Double.TryParse(TxtH2o.Text, Nothing) Then Exit Sub
        ' h2oRif differs from h2o only when DisCaldaia has added the water of other boilers that
        ' share this expansion. The old h2o is replaced by the new one in that total. For example,
        ' h2oRif 300, h2o 100 and a new value of 150 give 350.
        If Caldaia(Ncaldaia).h2oRif <> Caldaia(Ncaldaia).h2o Then
            Caldaia(Ncaldaia).h2oRif = Caldaia(Ncaldaia).h2oRif - Caldaia(Ncaldaia).h2o + Double.Parse(TxtH2o.Text)
            LitriRif = " (" + Caldaia(Ncaldaia).h2oRif.ToString + " L tot.)"
            lblCondividi.Text = "Espansione primaria utilizzata anche da " + strCondividi + LitriRif
        End If
        ' This must come after the h2oRif update, which needs the old h2o.
        Caldaia(Ncaldaia).h2o = Double.Parse(TxtH2o.Text)
        Controlla()
    End Sub

    Private Sub txtMtsopraVaso_LostFocus(sender As Object, e As EventArgs) Handles txtMtsopraVaso.LostFocus
        If Not Double.TryParse(txtMtsopraVaso.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).MetroPiu = Double.Parse(txtMtsopraVaso.Text)
        Controlla()
    End Sub

    Private Sub TxtVasiBl_LostFocus(sender As Object, e As EventArgs) Handles TxtVasiBl.LostFocus
        If Not Double.TryParse(TxtVasiBl.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).VasiBollo = Double.Parse(TxtVasiBl.Text)
        Controlla()
    End Sub
    Private Sub UpDowNmValv_Click(sender As Object, e As EventArgs) Handles UpDowNmValv.Click
        ' DisCaldaia is called, not just Controlla, so the valve capacity shown in Qvlvkg is
        ' recomputed with the new valve count.
        Caldaia(Ncaldaia).numVsic = CShort(UpDowNmValv.Value)
        DisCaldaia(Ncaldaia)
    End Sub

    Private Sub TxtVasoL_LostFocus(sender As Object, e As EventArgs) Handles TxtVasoL.LostFocus
        If Not Double.TryParse(TxtVasoL.Text, Nothing) Then Exit Sub
        ' The parsed litres are rounded to a whole number by CInt, because vasolt is compared as
        ' an integer in Controlla.
        Caldaia(Ncaldaia).vasolt = CInt(Double.Parse(TxtVasoL.Text))
        Controlla()
    End Sub

    Private Sub CmbCondividi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCondividi.SelectedIndexChanged
        ' Index 0 is the "Autonomo" entry. DisCaldaia counts boiler i as sharing boiler nm when
        ' condividi - 1 = nm.
        Caldaia(Ncaldaia).condividi = CmbCondividi.SelectedIndex
        If CmbCondividi.SelectedIndex > 0 Then
            For Each c As Control In TabCald.Controls
                ' While sharing, every control on the tab lying below y = 401 is disabled.
                ' Choosing index 0 re-enables the whole tab.
                If c.Location.Y > 401 Then c.Enabled = False
            Next
        Else
            For Each c As Control In TabCald.Controls
                c.Enabled = True
            Next
        End If
    End Sub
    Private Sub txtVolPrePre_LostFocus(sender As Object, e As EventArgs) Handles txtVolPrePre.LostFocus
        ' Integer.TryParse rejects decimals, so only whole volumes are stored.
        If Not Integer.TryParse(txtVolPrePre.Text, Nothing) Then Exit Sub
        Caldaia(Ncaldaia).PrePre = Integer.Parse(txtVolPrePre.Text)
    End Sub

    Private Sub CheckIntComb_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIntComb.CheckedChanged
        Caldaia(Ncaldaia).VIC = CheckIntComb.Checked
    End Sub

    Private Sub CheckIntPrimario_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIntPrimario.CheckedChanged
        Caldaia(Ncaldaia).Vfluido = CheckIntPrimario.Checked
    End Sub

    Private Sub CheckSistPrimario_CheckedChanged(sender As Object, e As EventArgs) Handles CheckSistPrimario.CheckedChanged
        Caldaia(Ncaldaia).IntFluido = CheckSistPrimario.Checked
    End Sub

    Private Sub TxtPmin_LostFocus(sender As Object, e As EventArgs) Handles TxtPmin.LostFocus
        If Not Double.TryParse(TxtPmin.Text, Nothing) Then Exit Sub
        ' PrexMin is one global value rather than a per-boiler field. Only the open-system check
        ' hi < PrexMin * 10 in Controlla uses it.
        PrexMin = Double.Parse(TxtPmin.Text)
    End Sub

    Private Sub Check3vieOK_CheckedChanged(sender As Object, e As EventArgs) Handles Check3vieOK.CheckedChanged
        If Check3vieOK.Checked Then
            Caldaia(Ncaldaia).TreVie = True
        Else
            Caldaia(Ncaldaia).TreVie = False
        End If
    End Sub

    Private Sub DisCaldaia(nm As Integer)
        Dim condivisa As Boolean
        ' An index of -1 means no boiler is selected. The method exits before Ncaldaia or any
        ' control is changed.
        If nm = -1 Then Exit Sub
        txtSovra.Text = SicSovraPrex.ToString
        txtH2oAp.Text = acqua.ToString
        strCondividi = ""
        Ncaldaia = nm
        lblNcald.Text = CStr(nm + 1)
        lblPressV.Text = pValvSic.ToString("N1") + " (+" + SicSovraPrex.ToString + " %)"
        ' hi + hi3 is divided by 10 to show bar, matching the 0.5 bar check (hi + hi3 < 5) in
        ' Controlla.
        lbPrecarica.Text = ((hi + hi3) / 10).ToString("N1")
        ' All controls are re-enabled first. Setting CmbCondividi.SelectedIndex further down may
        ' disable the lower ones again through its handler.
        For Each c As Control In TabCald.Controls
            c.Enabled = True
        Next
        condivisa = False
        CmbCondividi.Visible = False
        ' The total starts from this boiler's own water, and the water of every other boiler whose
        ' condividi - 1 equals nm is added. If boilers 2 and 3 share with boiler 1, strCondividi
        ' becomes " 2 e 3".
        Caldaia(nm).h2oRif = Caldaia(nm).h2o
        For i As Integer = 0 To nCaldTot
            If Caldaia(i).condividi - 1 = nm And nm <> i Then
                If condivisa Then strCondividi += " e"
                strCondividi = strCondividi + " " + (i + 1).ToString
                Caldaia(nm).h2oRif += Caldaia(i).h2o
                condivisa = True
            End If
        Next
        ' In an open system sharing is ignored, so the shared label and the delete lock are never
        ' applied.
        If Not chiuso Then condivisa = False
        LitriRif = " ( " + Caldaia(nm).h2oRif.ToString + " L tot.)"
        ' With a single boiler (nCaldTot = 0) deleting is disabled. Nothing in this method enables
        ' the button again.
        If nCaldTot = 0 Then btnEliminaCaldaia.Enabled = False
        If chiuso Then
            If condivisa Then
                lblCondividi.Text = "Espansione primaria utilizzata anche da " + strCondividi + LitriRif
                btnEliminaCaldaia.Enabled = False
            ElseIf nm = 0 Then
                lblCondividi.Text = "Espansione primaria non condivisa"
            Else
                lblCondividi.Text = "Espansione in comune con .."
                ' The list holds "Autonomo" followed by every other boiler that is not itself
                ' sharing, labelled with its maker and its 1-based number.
                CmbCondividi.Items.Clear()
                CmbCondividi.Items.Add("Autonomo")
                For j As Integer = 0 To nCaldTot
                    If j <> nm And Caldaia(j).condividi = 0 Then
                        CmbCondividi.Items.Add(Caldaia(j).Costr + "( " + (j + 1).ToString + ")")
                    End If
                Next
                CmbCondividi.Visible = True
                ' Setting SelectedIndex raises CmbCondividi_SelectedIndexChanged, which writes
                ' condividi back and enables or disables the lower controls.
                CmbCondividi.SelectedIndex = Caldaia(nm).condividi
            End If
        Else
            lblCondividi.Text = ""
            CmbCondividi.Visible = False
        End If
        With Caldaia(nm)
            CmbComb.SelectedIndex = .combust
            CmbTipoCald.SelectedIndex = .ndxCodCald
            TxtKWfoc.Text = .kWfoc.ToString
            TxtKWResi.Text = .kWnom.ToString
            TxtCostruttore.Text = .Costr
            TxtMatricola.Text = .numf
            TxtNota1.Text = .nota1
            TxtNota2.Text = .nota2
            GroupPrePre.Visible = False
            If chiuso Then
                ' The mapping runs in reverse: ndxvaso 0 checks RbtV3 and also shows GroupPrePre,
                ' while ndxvaso 2 checks RbtV1.
                Select Case .ndxvaso
                    Case 0
                        RbtV3.Checked = True
                        GroupPrePre.Visible = True
                    Case 1
                        RbtV2.Checked = True
                    Case 2
                        RbtV1.Checked = True
                End Select
                Select Case .ndxTipoV
                    Case 0
                        RbtVs1.Checked = True
                    Case 1
                        RbtVs2.Checked = True
                    Case 2
                        RbtVs3.Checked = True
                End Select
            End If
            If .tblocco2 Then ChkTerm2.Checked = True
            If .flussostato Then ChkFlussostato.Checked = True
            TxtH2o.Text = CStr(.h2o)
            TxtVasoL.Text = CStr(.vasolt)
            TxtVasiBl.Text = CStr(.VasiBollo)
            CmbDnVsic.SelectedIndex = .phivalvNdx
            TxtBolloCld.Text = CStr(.pmax)
            ' A stored count of 0 is shown as 1, but the record keeps 0 until the control is
            ' clicked.
            If .numVsic > 0 Then UpDowNmValv.Value = .numVsic Else UpDowNmValv.Value = 1
            txtMtsopraVaso.Text = CStr(.MetroPiu)
            txtNumCirc.Text = CStr(.circuiti)
            If chiuso Then
                ' Valve capacity is the TbValvSic entry for the set-pressure index and the
                ' valve-diameter index, multiplied by the number of valves.
                Qvlvkg.Text = (TbValvSic(pValvSicNdx, .phivalvNdx) * .numVsic).ToString
            End If
            ChkTerm2.Checked = .tblocco2
            Check3vieOK.Checked = .TreVie
            ChkFlussostato.Checked = .flussostato
            txtVolPrePre.Text = CStr(.PrePre)
            If .VIC Then CheckIntComb.Checked = True Else CheckIntComb.Checked = False
            If .Vfluido Then CheckIntPrimario.Checked = True Else CheckIntPrimario.Checked = False
            If .IntFluido Then CheckSistPrimario.Checked = True Else CheckSistPrimario.Checked = False
        End With
        TxtBollLt.Text = BollitoreLt.ToString
        TxtBollBar.Text = BollBar.ToString
        TxtBollVsDN.Text = BollDnVs.ToString
        TxtBollVsicBar.Text = BollVsBar.ToString
        If Ncaldaia = nCaldTot Then btnNext.Enabled = False Else btnNext.Enabled = True
        If Ncaldaia = 0 Then BtnPrev.Enabled = False Else BtnPrev.Enabled = True
        ' nCaldTot is the last boiler index, so one is added to show the count.
        Tab.TabPages(2).Text = "Caldaie (" + CStr(nCaldTot + 1) + ")"
        Controlla()
    End Sub

    Private Sub AggiornaC_A()
        If chiuso Then
            pnlGenA.Visible = False
            PnlCldAperto.Visible = False
            lblMemoCirc.Visible = False
        Else
            pnlGenA.Visible = True
            pnlGenA.Location = New Point(0, 228)
            PnlCldAperto.Visible = True
            lblMemoCirc.Visible = True
        End If
        DisCaldaia(0)
        Tab.SelectedIndex = 0
        Controlla()
    End Sub

    Private Sub Controlla()
        Dim coeff As Single
        Dim msg As String
        Dim litri As Integer
        ' Without a selected boiler there is no record to check.
        If Ncaldaia = -1 Then Exit Sub
        msg = ""
        If chiuso Then
            PnlCldAperto.Visible = False
            With Caldaia(Ncaldaia)
                ' The closed-system coefficient uses absolute pressures. The precharge is (hi +
                ' hi3 + 10) / 10, and the final pressure is the valve setting plus 1 plus MetroPiu
                ' / 10. Only vessel kind 1 uses the 1/Pi - 1/Pf form and adds the overpressure
                ' percentage.
                If .ndxvaso = 1 Then
                    coeff = espansione / (1 / ((hi + hi3 + 10) / 10) - 1 / (pValvSic * (1 + SicSovraPrex / 100) + 1 + .MetroPiu / 10))
                Else
                    ' Example: hi + hi3 = 15, pValvSic = 3, MetroPiu = 0 and espansione = 0.04
                    ' give 0.04 / (1 - 2.5 / 4) ≈ 0.107. 300 L of water then needs a vessel of
                    ' about 32 L.
                    coeff = espansione / (1 - (hi + hi3 + 10) / 10 / (pValvSic + 1 + .MetroPiu / 10))
                End If
                If Cnt1.Enabled Then
                    ' Cnt1 is the water the installed vessel can serve, and Cnt2 is the vessel
                    ' volume the boiler's water needs.
                    Cnt1.Text = (.vasolt / coeff).ToString("##,##0")
                    Cnt2.Text = (.h2o * coeff).ToString("##,##0")
                Else
                    Cnt1.Text = ""
                    Cnt2.Text = ""
                End If
                If .vasolt < CInt(.h2o * coeff) Then msg = "Vaso insufficiente" + Acp
                If pValvSic <= (hi + hi3) / 10 Then msg = msg + "Taratura valvola bassa" + Acp
                If hi + hi3 < 5 Then msg = msg + "Precarica inferiore a 0.5 Bar" + Acp
                ' The power divided by 0.58 must stay below the total valve capacity. For example,
                ' 116 kW gives 200.
                If .kWnom / 0.58 >= TbValvSic(pValvSicNdx, .phivalvNdx) * .numVsic Then msg = msg + "Portata valvole insufficiente" + Acp
                ' From 580 kW nominal power, at least two safety valves are required whatever
                ' their capacity.
                If .kWnom >= 580 And .numVsic < 2 Then msg = msg + "Occorrono due valvole di sicurezza" + Acp
                If .kWnom >= .kWfoc Then msg = msg + "Potenzialita' scorrette" + Acp
                ' The boiler rating must reach the valve setting raised by the overpressure
                ' percentage. The vessel rating must also cover the height term MetroPiu / 10.
                If .pmax < pValvSic * (1 + SicSovraPrex / 100) Then msg = msg + "Bollo caldaia insufficiente" + Acp
                If .VasiBollo < pValvSic * (1 + SicSovraPrex / 100) + .MetroPiu / 10 Then msg = msg + "Bollo vasi insufficiente" + Acp
                If tmax > 90 And .bsld(0) And (.combust = 0 Or .combust = 6) Then msg = msg + "T. max per comb. solidi <= 90°C" + Acp
                If msg = "" Then LblProbl.Text = "Nessun problema" Else LblProbl.Text = msg
                ' The gauge full scale is the first of fscala(0) to fscala(6) above 1.25 times the
                ' valve setting. If none is larger, fscalam and the label keep their previous
                ' values.
                For i As Integer = 0 To 6
                    If pValvSic * 1.25 < fscala(i) Then
                        fscalam = fscala(i)
                        lblFSMan.Text = CStr(fscala(i))
                        Exit For
                    End If
                Next
            End With
        Else
            PnlCldAperto.Visible = True
            PnlCldAperto.Location = New Point(0, 259)
            With Caldaia(Ncaldaia)
                ' The required useful volume is acqua × espansione, rounded to an integer. The
                ' message fires when SicSovraPrex is below it.
                litri = CInt(acqua * espansione)
                If SicSovraPrex < litri Then msg = "Vaso insufficiente, almeno L " + litri.ToString + " utili" + Acp
                If hi < 5 Then msg = msg + "Pressione inf. a 0.5 Bar" + Acp
                If hi < PrexMin * 10 Then msg = msg + "Taratura pressostato di min. > idrostatica" + Acp
                If .kWnom >= .kWfoc Then msg = msg + "Pot. termica > portata " + Acp
                ' pmax is in bar and hi is in tenths, so pmax is multiplied by 10 before
                ' comparing.
                If .pmax * 10 < hi Then msg = msg + "Bollo caldaia insufficiente" + Acp
                If tmax > 90 And .bsld(0) And (.combust = 0 Or .combust = 6) Then msg = msg + "T. max per comb. solidi <= 90°C" + Acp
                If msg = "" Then lblContVA.Text = "Nessun problema" Else lblContVA.Text = msg
                ' In an open system only fscala(0) to fscala(5) are tried, based on hi × 1.25 /
                ' 10.
                For i As Integer = 0 To 5
                    If hi * 1.25 / 10 < fscala(i) Then
                        fscalam = fscala(i)
                        lblFSMan.Text = CStr(fscala(i))
                        Exit For
                    End If
                Next
            End With
        End If
    End Sub

    Private Sub CmbDnVsic_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDnVsic.SelectedIndexChanged
        Caldaia(Ncaldaia).phivalvNdx = CmbDnVsic.SelectedIndex
        DisCaldaia(Ncaldaia)
    End Sub

    Private Sub CircLostFcs(sender As Object, e As EventArgs) Handles C1a.LostFocus, C1b.LostFocus, C1c.LostFocus, C1d.LostFocus, C1e.LostFocus, C1f.LostFocus, C1g.LostFocus,
            C2a.LostFocus, C2b.LostFocus, C2c.LostFocus, C2d.LostFocus, C2e.LostFocus, C2f.LostFocus, C2g.LostFocus,
            C3a.LostFocus, C3b.LostFocus, C3c.LostFocus, C3d.LostFocus, C3e.LostFocus, C3f.LostFocus, C3g.LostFocus,
            C4a.LostFocus, C4b.LostFocus, C4c.LostFocus, C4d.LostFocus, C4e.LostFocus, C4f.LostFocus, C4g.LostFocus,
            C5a.LostFocus, C5b.LostFocus, C5c.LostFocus, C5d.LostFocus, C5e.LostFocus, C5f.LostFocus, C5g.LostFocus,
            C6a.LostFocus, C6b.LostFocus, C6c.LostFocus, C6d.LostFocus, C6e.LostFocus, C6f.LostFocus, C6g.LostFocus
        Dim campo, nome As String
        Dim n As Integer
        Dim testo As String
        ' DisCirc is False while BtnUguali fills the controls, so those writes are not parsed back
        ' here.
        If Not DisCirc Then Exit Sub
        nome = CStr(sender.name)
        testo = CStr(sender.text)
        ' Names are "C", a circuit digit from 1 to 6 and a field letter. For example, "C3d" is
        ' field d of Circuito(2).
        n = CByte(nome.Substring(1, 1)) - 1
        campo = nome.Substring(2, 1)
        ' Dots are turned into commas so input like "1.5" parses under a culture whose decimal
        ' separator is a comma. Field "a" is a name, so it is stored without parsing.
        If campo <> "a" And Not Double.TryParse(testo.Replace(".", ","), Nothing) Then Exit Sub
        With Circuito(n)
            Select Case campo
                Case "a"
                    .nome = testo
                Case "b"
                    .H2o = Double.Parse(testo.Replace(".", ","))
                Case "c"
                    .vaso = Double.Parse(testo.Replace(".", ","))
                Case "d"
                    .Hidr = Double.Parse(testo.Replace(".", ","))
                Case "e"
                    .VasoValv = Double.Parse(testo.Replace(".", ","))
                Case "f"
                    .Pbollo = Double.Parse(testo.Replace(".", ","))
                Case "g"
                    .PhiTubo = Double.Parse(testo.Replace(".", ","))
            End Select
        End With
        ' The edited circuit is re-checked after every accepted change.
        ContrCirc(n)
    End Sub

    Private Sub Circ_CheckedChanged(sender As Object, e As EventArgs) Handles C1x.CheckedChanged, C2x.CheckedChanged, C3x.CheckedChanged, C4x.CheckedChanged, C5x.CheckedChanged, C6x.CheckedChanged
        If Not DisCirc Then Exit Sub
        Dim n As Integer
        n = CInt(sender.name.Substring(1, 1)) - 1
        ' The handler toggles tipo rather than reading Checked, so each CheckedChanged must match
        ' exactly one change. This is why BtnUguali mutes the handler and sets tipo itself.
        Circuito(n).tipo = Not Circuito(n).tipo
        ContrCirc(n)
    End Sub

    Private Sub BtnUguali_Click(sender As Object, e As EventArgs) Handles BtnUguali.Click
        ' This mutes CircLostFcs and Circ_CheckedChanged while Text and Checked are written below.
        DisCirc = False
        For Each ctl As Control In TabCirc.Controls
            If TypeOf ctl Is TextBox And ctl.Name.Substring(0, 1) = "C" Then
                ' The name digit is 1-based, so n - 1 indexes Circuito.
                Dim n As Integer = CInt(ctl.Name.Substring(1, 1))
                Dim campo As String = ctl.Name.Substring(2, 1)
                With Circuito(n - 1)
                    Select Case campo
                        Case "d"
                            ' Every circuit gets hi as field d and the first boiler's MetroPiu as
                            ' field e. The text box and the record are set together, so they stay
                            ' in step without the handler.
                            ctl.Text = hi.ToString
                            .Hidr = hi
                        Case "e"
                            ctl.Text = CStr(Caldaia(0).MetroPiu)
                            .VasoValv = Caldaia(0).MetroPiu
                    End Select
                End With
            ElseIf TypeOf ctl Is CheckBox And ctl.Name.Substring(0, 1) = "C" Then
                Dim idx As Integer = CInt(ctl.Name.Substring(1, 1)) - 1
                Dim chk As CheckBox = CType(ctl, CheckBox)
                ' Every circuit's checkbox and tipo follow whether boiler 0 has vessel kind 2.
                If Caldaia(0).ndxvaso = 2 Then
                    chk.Checked = True
                    Circuito(idx).tipo = True
                Else
                    chk.Checked = False
                    Circuito(idx).tipo = False
                End If
            End If
        Next
        DisCirc = True
        ' Once the handlers are live again, all six circuits are re-checked, because the bulk
        ' writes skipped ContrCirc.
        For i As Integer = 0 To 5
            ContrCirc(i)
        Next
    End Sub
End Class
