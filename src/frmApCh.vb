''' <summary>
''' Dialog that can close only through its buttons: two set chiuso to True or False before closing,
''' while btnEsiste closes leaving chiuso unchanged.
''' </summary>
Public Class frmApCh
    Dim OKclose As Boolean = False
    Private Sub btnChiuso_Click(sender As System.Object, e As System.EventArgs) Handles btnChiuso.Click
        chiuso = True
        OKclose = True
        Me.Close()
    End Sub

    Private Sub btnAperto_Click(sender As System.Object, e As System.EventArgs) Handles btnAperto.Click
        chiuso = False
        OKclose = True
        Me.Close()
    End Sub

    Private Sub frmApCh_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close not begun by a button, such as the title-bar close box, is cancelled because
        ' OKclose is still False.
        If OKclose = False Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' chiuso keeps whatever value it held before this form opened.
    ''' </summary>
    Private Sub btnEsiste_Click(sender As System.Object, e As System.EventArgs) Handles btnEsiste.Click
        OKclose = True
        Me.Close()
    End Sub
End Class
