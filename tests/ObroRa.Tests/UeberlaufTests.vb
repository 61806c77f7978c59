''' <summary>The overflow sensor lists of the B and C valve pages.</summary>
<Collection("Programm")>
Public Class UeberlaufTests

    Private ReadOnly f As main = Programm.Fenster

    <Fact>
    Public Sub Ein_Ueberlaufsensor_eines_anderen_Ventils_ist_belegt_der_eigene_ausgewaehlt()
        Programm.Seite(f.TabPage4)
        Programm.Ausfuehren(Sub()
                                f.ST_Archiv.astC_Ventil(12).bUeberlauf = 4
                                f.ST_Archiv.astB_Ventil(7).bUeberlauf = 6
                                f.cb_Ventil_Nummer_B_Ventile.SelectedIndex = 7
                                Assert.Equal("--------", f.cb_Ueberlauf_B_Ventile.Items(4))
                                Assert.Equal(6, f.cb_Ueberlauf_B_Ventile.SelectedIndex)
                                ' The shown text is asSpracharray(6) followed by the sensor
                                ' number, here 6.
                                Assert.Equal(f.asSpracharray(6) & 6, f.cb_Ueberlauf_B_Ventile.Text)
                            End Sub)
        Programm.Seite(f.TabPage5)
        Programm.Ausfuehren(Sub()
                                f.cb_Ventil_Nummer_C_Ventile.SelectedIndex = 12
                                Assert.Equal("--------", f.cb_Ueberlauf_C_Ventile.Items(6))
                                Assert.Equal(4, f.cb_Ueberlauf_C_Ventile.SelectedIndex)
                                ' Both sensor assignments are reset so that later tests find them
                                ' free.
                                f.ST_Archiv.astC_Ventil(12).bUeberlauf = 0
                                f.ST_Archiv.astB_Ventil(7).bUeberlauf = 0
                            End Sub)
    End Sub

End Class
