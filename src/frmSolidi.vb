' Keeps eight check boxes in step with the bsld flags of Caldaia(Ncaldaia). Loading copies each
' flag into its box, and the exit button copies the boxes back and then closes the form.
Partial Friend Class frmSolidi
    Inherits System.Windows.Forms.Form


    Private Sub btnUscire_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnUscire.Click
        With Caldaia(Ncaldaia)
            ' The flags are written back only here, so closing the form any other way leaves bsld
            ' unchanged.
            .bsld(0) = _Check1_0.Checked
            .bsld(1) = _Check1_1.Checked
            .bsld(2) = _Check1_2.Checked
            .bsld(3) = _Check1_3.Checked
            .bsld(4) = _Check1_4.Checked
            .bsld(5) = _Check1_5.Checked
            .bsld(6) = _Check1_6.Checked
            .bsld(7) = _Check1_7.Checked
        End With
        Me.Close()
    End Sub


    Private Sub frmSolidi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        With Caldaia(Ncaldaia)
            ' Flag index i maps to box _Check1_i.
            _Check1_0.Checked = .bsld(0)
            _Check1_1.Checked = .bsld(1)
            _Check1_2.Checked = .bsld(2)
            _Check1_3.Checked = .bsld(3)
            _Check1_4.Checked = .bsld(4)
            _Check1_5.Checked = .bsld(5)
            _Check1_6.Checked = .bsld(6)
            _Check1_7.Checked = .bsld(7)
        End With
    End Sub

End Class
