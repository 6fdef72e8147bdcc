Imports InaTerm

Public Class CircuitiTest

    <Fact>
    Public Sub J12_CircuitiVolumeRichiestoEProcedi()
        Avvia()
        With Principale
            .Tab.SelectedTab = .TabCirc
            Scrivi(.C1a, "Nord")
            Scrivi(.C1b, "400")
            Scrivi(.C1c, "5")
            Assert.Equal("Nord", Circuito(0).nome)
            Assert.Equal(400, Circuito(0).H2o)
            ' 400 L per 0,03469 / (1 - 1,3 / 4,1) servono 20,3 L di vaso.
            Assert.Equal("20,3", .ToolTip.GetToolTip(.C1c))
            Assert.Equal(Color.Red, .C1c.ForeColor)
            ' 25 L covers the 20,3 L required, so the field turns black; the empty water field
            ' that follows leaves H2o at 400.
            Scrivi(.C1c, "25")
            Scrivi(.C1b, "")
            Assert.Equal(400, Circuito(0).H2o)
            Assert.Equal(Color.Black, .C1c.ForeColor)
            Scrivi(.C1g, "15")
            Assert.Equal(Color.Red, .C1g.ForeColor)
            .C1x.Checked = False
            Assert.False(Circuito(0).tipo)

            ' BtnUguali fills the circuits from defaults: C1d becomes "10", Circuito(5).Hidr 10
            ' and C6e "1", and C1x is checked again, so tipo is back to True.
            .BtnUguali.PerformClick()
            Assert.Equal("10", .C1d.Text)
            Assert.Equal(10, Circuito(5).Hidr)
            Assert.Equal("1", .C6e.Text)
            Assert.True(.C1x.Checked)
            Assert.True(Circuito(0).tipo)
        End With
    End Sub

End Class
