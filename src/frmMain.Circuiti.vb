' Checks one circuit against its expansion vessel, and handles a new safety-valve setting.
' ContrCirc derives a coefficient from the circuit's heights and the valve pressure, scales the
' circuit's water content by it, and colours two of the circuit's controls, which it finds by name
' through reflection. The combo handler checks the valve setting against hi + hi3, stores it in
' pValvSic and pValvSicNdx, then calls DisCaldaia and Controlla.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    Private Sub ContrCirc(ByVal rg As Integer)

        Dim Coeff As Single
        If DisCirc Then
            ' The two formulas differ only for tipo; e.g. with Hidr + hi3 = 10, pValvSic = 3 and
            ' VasoValv = 0 (first term 2, second 4), true gives espansione / 0.5 and false gives
            ' espansione / 0.25.
            If Circuito(rg).tipo Then
                With Circuito(rg)
                    Coeff = espansione / (1 - (.Hidr + hi3 + 10) / 10 / (pValvSic + 1 + .VasoValv / 10))
                End With
            Else
                With Circuito(rg)
                    Coeff = espansione / ((1 / ((.Hidr + hi3 + 10) / 10)) - (1 / (pValvSic + 1 + .VasoValv / 10)))
                End With
            End If

            Dim Nome As String
            Dim cntrl As Control
            ' Control names are 1-based, so rg = 0 yields "C1c".
            Nome = "C" & (rg + 1) & "c"

            ' A name with no matching field leaves cntrl as Nothing, so using it throws and the
            ' Catch leaves the method.
            Try
                cntrl = IndividuoControlloDalNome(Nome, Me)

                With Circuito(rg)
                    ToolTip.SetToolTip(cntrl, (.H2o * Coeff).ToString("##0.0"))
                    ' Red marks a scaled volume above the vessel size.
                    If (.H2o * Coeff <= .vaso) Then
                        cntrl.ForeColor = Color.Black
                    Else
                        cntrl.ForeColor = Color.Red
                    End If
                End With


                Nome = "C" & (rg + 1) & "g"
                cntrl = IndividuoControlloDalNome(Nome, Me)
                With Circuito(rg)
                    If (.PhiTubo < 18) Then
                        cntrl.ForeColor = Color.Red
                    Else
                        cntrl.ForeColor = Color.Black
                    End If
                End With


            Catch
                Exit Sub
            End Try
        End If
    End Sub

    Public Shared Function IndividuoControlloDalNome(ByVal Nome As String, ByRef F As Form) As Control
        Dim Campo As System.Reflection.FieldInfo
        ' The lookup is case-insensitive and searches public and non-public instance fields.
        Campo = F.GetType.GetField("_" & Nome, System.Reflection.BindingFlags.IgnoreCase Or System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
        If Campo Is Nothing Then
            Return Nothing
        End If
        Return Campo.GetValue(F)
    End Function

    Private Sub CmbPrexV_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmbPrexV.SelectedIndexChanged
        If (hi + hi3) / 10 >= CmbPrexV.SelectedItem Then
            MessageBox.Show("Taratura troppo bassa", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Changing the index raises this handler again, so the next item is checked the same
            ' way.
            CmbPrexV.SelectedIndex = CmbPrexV.SelectedIndex + 1
        End If
        pValvSic = CmbPrexV.SelectedItem
        pValvSicNdx = CmbPrexV.SelectedIndex
        Call DisCaldaia(Ncaldaia)
        Call Controlla()

    End Sub

End Class
