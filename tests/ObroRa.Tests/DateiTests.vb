''' <summary>Datei › Speichern and Öffnen: the plant configuration as an XML file.</summary>
<Collection("Programm")>
Public Class DateiTests

    <Fact>
    Public Sub Speichern_und_Oeffnen_bringen_jeden_Zeitplan_zurueck()
        Dim f As main = Programm.Fenster
        Dim sDatei As String = Path.Combine(Programm.Arbeitsordner, "anlage")
        Programm.Ausfuehren(Sub()
                                f.ST_Archiv.astA_Ventil(3).bVentilNummer = 3
                                f.ST_Archiv.astA_Ventil(3).sName = "Strang 3"
                                f.ST_Archiv.astA_Ventil(3).audiStartzeitenDienstag(2) = 61500
                                f.ST_Archiv.astB_Ventil(2).audiDauerFreitag(4) = 90
                                f.ST_Archiv.astC_Ventil(5).audiSpuelmengeSamstag(1) = 25
                                f.ST_Archiv.astEntwaesserungen(7).audiStartzeitenMontag(0) = 120000
                                f.ST_Archiv.astTemperaturSensorWarmWasser(9).audiMesszeitenSonntag(5) = 230000
                                f.TextBox1.Text = "Projekt X"
                            End Sub)

        Programm.MitDialogen(Sub() f.SpeichernToolStripMenuItem.PerformClick(), Programm.Datei_waehlen(sDatei))
        Assert.True(File.Exists(sDatei & ".xml"))

        Programm.Ausfuehren(Sub()
                                f.Stoermeldungen.Enabled = False
                                f.ST_Archiv = New cArchiv
                                f.TextBox1.Text = ""
                            End Sub)
        Programm.MitDialogen(Sub() f.ÖffnenToolStripMenuItem.PerformClick(), Programm.Datei_waehlen(sDatei & ".xml"))

        Programm.Ausfuehren(Sub()
                                Assert.Equal("Strang 3", f.ST_Archiv.astA_Ventil(3).sName)
                                Assert.Equal(61500, f.ST_Archiv.astA_Ventil(3).audiStartzeitenDienstag(2))
                                Assert.Equal(CShort(90), f.ST_Archiv.astB_Ventil(2).audiDauerFreitag(4))
                                Assert.Equal(CShort(600), f.ST_Archiv.astB_Ventil(2).audiSpuelzeitFreitag(4))
                                Assert.Equal(CShort(25), f.ST_Archiv.astC_Ventil(5).audiSpuelmengeSamstag(1))
                                Assert.Equal(120000, f.ST_Archiv.astEntwaesserungen(7).audiStartzeitenMontag(0))
                                Assert.Equal(230000, f.ST_Archiv.astTemperaturSensorWarmWasser(9).audiMesszeitenSonntag(5))
                                f.Stoermeldungen.Enabled = True
                                Assert.Equal("Projekt X", f.TextBox1.Text)
                            End Sub)
    End Sub

End Class
