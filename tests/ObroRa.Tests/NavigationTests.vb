''' <summary>Toolbar and tree: the page and the entry the user picks.</summary>
<Collection("Programm")>
Public Class NavigationTests

    Private ReadOnly f As main = Programm.Fenster

    <Fact>
    Public Sub Uebersichtsknoepfe_oeffnen_die_Uebersicht()
        Programm.Seite(f.TabPage1)
        Assert.Same(f.TabPage7, Programm.Ausfuehren(Function()
                                                          f.ToolStripButton6.PerformClick()
                                                          Return f.tab.SelectedTab
                                                      End Function))
        Programm.Seite(f.TabPage1)
        Assert.Same(f.TabPage7, Programm.Ausfuehren(Function()
                                                          f.ToolStripButton11.PerformClick()
                                                          Return f.tab.SelectedTab
                                                      End Function))
    End Sub

    <Fact>
    Public Sub Ein_Ventilknoten_im_Baum_oeffnet_die_Seite_mit_dem_Ventil()
        Programm.Seite(f.TabPage1)
        Programm.Ausfuehren(Sub()
                                f.ST_Archiv.astA_Ventil(4).bVentilNummer = 4
                                f.ST_Archiv.astA_Ventil(4).sName = "Ost"
                                f.ST_Archiv.astB_Ventil(2).bVentilNummer = 2
                                f.Baum_Aktuallisieren()
                                Dim tnA As TreeNode = f.TreeView1.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Ventil 4")
                                Assert.Equal("Ost", tnA.Nodes(0).Nodes(0).Text)
                                f.TreeView1.SelectedNode = tnA
                                Assert.Same(f.TabPage3, f.tab.SelectedTab)
                                Assert.Equal(4, f.cb_Ventil_Nummer_A_Ventile.SelectedIndex)
                                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(1).Nodes(0)
                                Assert.Same(f.TabPage4, f.tab.SelectedTab)
                                Assert.Equal(2, f.cb_Ventil_Nummer_B_Ventile.SelectedIndex)
                            End Sub)
    End Sub

End Class
