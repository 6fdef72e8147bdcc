Imports System.Reflection
Imports InaTerm

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Avvia InaTerm come lo avvia l'utente e risponde ai dialoghi modali che il programma apre.
''' </summary>
Friend Module Programma

    ''' <summary>
    ''' Testi dei messaggi e nomi dei dialoghi visti, in ordine.
    ''' </summary>
    Public Messaggi As New List(Of String)
    ''' <summary>
    ''' Risposta ai dialoghi del programma che non sono un messaggio né frmApCh.
    ''' </summary>
    Public AlDialogo As Action(Of Form)
    ''' <summary>
    ''' Cartella di lavoro del test, per i file .idn e i documenti.
    ''' </summary>
    Public Cartella As String

    Public ReadOnly Property Principale As frmMain
        Get
            Return Global.InaTerm.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Mette i file di dati accanto all'eseguibile, scrive Inaterm.ini (o lo toglie, senza ini) e
    ''' apre una finestra principale nuova, scegliendo CHIUSO; con alDialogo sceglie ESISTENTE e
    ''' alDialogo risponde al dialogo di file.
    ''' </summary>
    Public Sub Avvia(Optional ini As String = Nothing, Optional alDialogo As Action(Of Form) = Nothing)
        ' Il form di un test precedente resta nascosto: chiuderlo ne svuoterebbe le combo, e i
        ' loro gestori scatterebbero come se l'utente avesse scelto.
        With Global.InaTerm.My.MyProject.Forms
            If .m_frmMain IsNot Nothing Then .m_frmMain.Hide()
            .m_frmMain = Nothing
        End With
        For Each nome As String In {"SediInail.csv", "intest.rtf", "InaTerm.htm"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nome), Path.Combine(Application.StartupPath, nome), True)
        Next
        File.Delete(Path.Combine(Application.StartupPath, "Inaterm.ini"))
        If ini IsNot Nothing Then File.WriteAllText(Path.Combine(Application.StartupPath, "Inaterm.ini"), ini)
        Cartella = Path.Combine(Path.GetTempPath(), "inaterm-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Cartella)
        ' Come all'avvio di un processo nuovo, così i gestori non scattano mentre il form si crea.
        DisCirc = False
        Ncaldaia = -1
        nomelav = ""
        dfDirectory = ""
        Citta = Nothing
        Ultimi4File.Clear()
        chiuso = False
        Rispondi(Sub() Principale.Show(), alDialogo)
    End Sub

    ''' <summary>
    ''' Esegue azione mentre un timer risponde ai dialoghi modali; restituisce i messaggi visti.
    ''' </summary>
    Public Function Rispondi(azione As Action, Optional alDialogo As Action(Of Form) = Nothing) As List(Of String)
        Messaggi.Clear()
        Programma.AlDialogo = alDialogo
        Dim orologio As New Timer With {.Interval = 20}
        AddHandler orologio.Tick, AddressOf Rispondi
        orologio.Start()
        Try
            azione()
        Finally
            orologio.Dispose()
        End Try
        Return Messaggi
    End Function

    Private Sub Rispondi(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not f.Modal OrElse Not f.Visible Then Continue For
            If TypeOf f Is frmApCh Then
                Messaggi.Add("frmApCh")
                If AlDialogo Is Nothing Then CType(f, frmApCh).btnChiuso.PerformClick() Else CType(f, frmApCh).btnEsiste.PerformClick()
            ElseIf f.GetType.Name = "MessageBoxForm" Then
                Messaggi.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = DialogResult.Yes
            ElseIf AlDialogo IsNot Nothing Then
                Dim risposta As Action(Of Form) = AlDialogo
                AlDialogo = Nothing
                risposta(f)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Risposta a un dialogo di file: scrive il percorso e preme Apri o Salva.
    ''' </summary>
    Public Function ScegliFile(percorso As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = percorso
                   f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' File > Salva con nome.
    ''' </summary>
    Public Sub SalvaCome(file As String)
        Rispondi(Sub() Principale.mnuSaveAs.PerformClick(), ScegliFile(file))
    End Sub

    ''' <summary>
    ''' Scrive il testo nel campo e ne esce, come fa l'utente passando al campo seguente.
    ''' </summary>
    Public Sub Scrivi(campo As Control, testo As String)
        campo.Text = testo
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Preme un tasto nel campo; restituisce il carattere che il campo riceve.
    ''' </summary>
    Public Function Digita(campo As Control, tasto As Char) As Char
        Dim e As New KeyPressEventArgs(tasto)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {e})
        Return e.KeyChar
    End Function

    Public Function Percorso(nome As String) As String
        Return Path.Combine(Cartella, nome)
    End Function

End Module
