''' <summary>
''' Datei › Drucken prints the current screen: the window copied into bmFormImage, then page setup,
''' print and preview, and the print itself (on the test machine a CUPS queue that writes a PDF
''' into ~/PDF, set up by .ci/run).
''' </summary>
<Collection("Programm")>
Public Class DruckTests

    <Fact>
    Public Sub Drucken_kopiert_das_Fenster_und_druckt_es_nach_den_drei_Dialogen()
        Dim f As main = Programm.Fenster
        Dim sAblage As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim dtVorher As Date = Now.AddSeconds(-1)

        Dim lsDialoge = Programm.MitDialogen(Sub() f.ToolStripMenuItem1.PerformClick(),
                                             Function(d)
                                                 Dim btOK = Programm.Alle(d).OfType(Of Button)().FirstOrDefault(Function(x) x.Text = "OK")
                                                 If btOK Is Nothing Then d.Close() Else btOK.PerformClick()
                                                 Return True
                                             End Function)

        Assert.Equal({"Page Setup", "Print", ""}, lsDialoge.Select(Function(s) s.Split(":"c)(0).Trim()))
        Dim iFarben As Integer = Programm.Ausfuehren(Function() Enumerable.Range(0, 50).Select(Function(i) f.bmFormImage.GetPixel(i * f.bmFormImage.Width \ 50, i * f.bmFormImage.Height \ 50)).Distinct().Count())
        Assert.True(iFarben > 2)
        Dim dtEnde As Date = Now.AddSeconds(30)
        Do Until Directory.Exists(sAblage) AndAlso Directory.GetFiles(sAblage, "*.pdf").Any(Function(p) File.GetLastWriteTime(p) > dtVorher)
            Assert.True(Now < dtEnde, "no printout in " & sAblage)
            Threading.Thread.Sleep(300)
        Loop
    End Sub

End Class
