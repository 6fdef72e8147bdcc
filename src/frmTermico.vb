''' <summary>
''' Edits the thermal settings of one boiler, the Caldaia entry indexed by Ncaldaia. Load copies the
''' stored values into the controls, and OK writes them back and closes the form. Both handlers read
''' Ncaldaia, so it must name a valid entry while the form is open.
''' </summary>
Friend Class frmTermico
	

    Private Sub btnOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOK.Click
        With Caldaia(Ncaldaia)
            ' Checked first: empty or non-numeric text leaves before any field is written, so the
            ' boiler keeps its old values and the dialog stays open.
            If Not Double.TryParse(txTermicoKgH.Text, Nothing) Then Exit Sub
            .termicokgh = Double.Parse(txTermicoKgH.Text)
            .termicosist = txTermicoSistReintegro.Text
            ' Only Checked gives True, so an Indeterminate box is stored as False.
            .termicobl = CheckTermicoBlocco.CheckState = System.Windows.Forms.CheckState.Checked
            ' True means partial; when optTotale is selected it stores False, which Load maps back
            ' to optTotale.
            .termicotipor = optParziale.Checked
        End With
        Me.Close()
    End Sub

    Private Sub frmTermico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Caldaia(Ncaldaia)
            txTermicoKgH.Text = .termicokgh
            txTermicoSistReintegro.Text = .termicosist
            If .termicotipor Then
                optParziale.Checked = True
            Else
                optTotale.Checked = True
            End If
            If .termicobl Then
                CheckTermicoBlocco.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                CheckTermicoBlocco.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End With
    End Sub
End Class
