''' <summary>The clocks and the old time switch page.</summary>
<Collection("Programm")>
Public Class ZeitTests

    ''' <summary>
    ''' Every test in the "Programm" collection shares this one window, and xUnit runs tests in the
    ''' same collection one after another rather than in parallel.
    ''' </summary>
    Private ReadOnly f As main = Programm.Fenster

    <Fact>
    Public Sub PC_Datum_und_Uhrzeit_laufen_mit()
        ' The time box is cleared first so that, after the pause, a readable time can only come
        ' from the clock writing it again.
        Programm.Ausfuehren(Sub() f.pcTime.Text = "")
        Threading.Thread.Sleep(500)
        Programm.Ausfuehren(Sub()
                                Assert.Equal(Now.ToShortDateString, f.pcDate.Text)
                                ' The three-second tolerance allows for the delay between the
                                ' clock's update and this check.
                                Assert.True(Math.Abs((Date.Parse(f.pcTime.Text) - Now).TotalSeconds) < 3)
                            End Sub)
    End Sub

    <Fact>
    Public Sub Schaltzeit_einfuegen_speichert_den_Schaltpunkt_und_geht_zum_naechsten()
        Programm.Seite(f.TabPage6)
        Programm.Ausfuehren(Sub()
                                f.Schaltauswahl.SelectedIndex = 2
                                f.Aus.Checked = True
                                ' Checking Ein must clear Aus, so the two behave as an exclusive
                                ' pair.
                                f.Ein.Checked = True
                                Assert.False(f.Aus.Checked)
                                f.stunden.Value = 6
                                f.minuten.Value = 45
                                f.CheckBox_Montag.Checked = True
                                f.Button2.PerformClick()
                                ' The saved switch point lands in slot 2, the selected index, of
                                ' the record for the current program type.
                                With f.astZeitsteuerung(f.iProgrammTyp)
                                    Assert.Equal(CheckState.Checked, .Ein(2))
                                    Assert.Equal(6D, .Stunden(2))
                                    Assert.Equal(45D, .Minuten(2))
                                    Assert.Equal(CheckState.Checked, .Montag)
                                End With
                                ' After saving, the selection moves on from 2 to 3.
                                Assert.Equal(3, f.Schaltauswahl.SelectedIndex)
                            End Sub)
    End Sub

End Class
