''' <summary>The start and the window's own jobs: start screen, views, Info, languages.</summary>
<Collection("Programm")>
Public Class StartTests

    <Fact>
    Public Sub Start_zeigt_das_Startbild_mit_Kaltwasser_und_Warmwasser()
        Assert.Equal({True, True, True, False, False}, Programm.Startbild)
    End Sub

    <Fact>
    Public Sub Info_zeigt_Name_und_Version()
        Dim f As main = Programm.Fenster
        Dim lsTexte = Programm.MitDialogen(Sub() f.InfoToolStripMenuItem.PerformClick(), AddressOf Programm.Bestaetigen)
        Assert.Contains("ObroRa", lsTexte.Single())
        Assert.Contains(GetType(main).Assembly.GetName().Version.ToString(), lsTexte.Single())
    End Sub

End Class
