''' <summary>Toolbar and tree: the page and the entry the user picks.</summary>
<Collection("Programm")>
Public Class NavigationTests

    ''' <summary>
    ''' Each test instance takes the one window that Programm shares across the "Programm"
    ''' collection.
    ''' </summary>
    Private ReadOnly f As main = Programm.Fenster

    <Fact>
    Public Sub Uebersichtsknoepfe_oeffnen_die_Uebersicht()
        ' The test starts on TabPage1 so that a switch to TabPage7 can be seen. It goes back to
        ' TabPage1 before the second button, because the first one leaves TabPage7 open.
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
                                ' The tree layout is as follows: the first root holds one group
                                ' per valve kind (A first, B second). Each valve node is named
                                ' "Ventil n", and its first child's first child carries the name
                                ' text.
                                Dim tnA As TreeNode = f.TreeView1.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = "Ventil 4")
                                Assert.Equal("Ost", tnA.Nodes(0).Nodes(0).Text)
                                f.TreeView1.SelectedNode = tnA
                                Assert.Same(f.TabPage3, f.tab.SelectedTab)
                                Assert.Equal(4, f.cb_Ventil_Nummer_A_Ventile.SelectedIndex)
                                ' B valve 2 is taken as the first node of the B group, which holds
                                ' only while no lower B valve number is set.
                                f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes(1).Nodes(0)
                                Assert.Same(f.TabPage4, f.tab.SelectedTab)
                                Assert.Equal(2, f.cb_Ventil_Nummer_B_Ventile.SelectedIndex)
                            End Sub)
    End Sub

    <Fact>
    Public Sub Startseite_Warmwasser_und_Kaltwasser_wechseln_die_Ansicht()
        Programm.Ausfuehren(Sub()
                                ' ToolStripButton15 returns to the start view with
                                ' SplitContainer1. From there, Button79 switches to TreeView2 and
                                ' ToolStrip2 with bTWK 0, and Button1000 switches to TreeView1 and
                                ' ToolStrip1 with bTWK 1.
                                If Not f.SplitContainer1.Visible Then f.ToolStripButton15.PerformClick()
                                Assert.True(f.SplitContainer1.Visible)
                                f.Button79.PerformClick()
                                Assert.False(f.SplitContainer1.Visible)
                                Assert.Equal({False, True, True}, {f.TreeView1.Visible, f.TreeView2.Visible, f.ToolStrip2.Visible})
                                Assert.Equal(CByte(0), f.bTWK)
                                f.ToolStripButton15.PerformClick()
                                f.Button1000.PerformClick()
                                Assert.Equal({True, False, True}, {f.TreeView1.Visible, f.TreeView2.Visible, f.ToolStrip1.Visible})
                                Assert.Equal(CByte(1), f.bTWK)
                            End Sub)
    End Sub

    ''' <summary>Whether the inner parts of every number field lie on it, none of them covering its text box.</summary>
    Private Function Zahlenfelder_lesbar() As Boolean
        ' Each NumericUpDown must have exactly one TextBox child, since Single throws otherwise.
        ' Every child must lie inside the control's own rectangle from (0,0), and no child other
        ' than the text box may fully contain the text box's bounds.
        Return Programm.Alle(f).OfType(Of NumericUpDown)().All(Function(nud)
                                                                   Dim tbText As Control = nud.Controls.OfType(Of TextBox)().Single()
                                                                   Return nud.Controls.Cast(Of Control)().All(Function(c) New Rectangle(Point.Empty, nud.Size).Contains(c.Bounds) AndAlso
                                                                                                                 (c Is tbText OrElse Not c.Bounds.Contains(tbText.Bounds)))
                                                               End Function)
    End Function

    <Fact>
    Public Sub Groesseres_Fenster_vergroessert_die_Steuerelemente_mit()
        Programm.Seite(f.TabPage1)
        Programm.Ausfuehren(Sub()
                                Dim iBreite As Integer = f.tab.Width
                                Dim szVorher As Size = f.Size
                                Assert.True(Zahlenfelder_lesbar())
                                Try
                                    ' The window is widened by 200 pixels, and the tab control
                                    ' must grow with it while the number fields stay readable.
                                    f.Size = New Size(szVorher.Width + 200, szVorher.Height)
                                    Assert.True(f.tab.Width > iBreite)
                                    Assert.True(Zahlenfelder_lesbar())
                                Finally
                                    ' This runs in Finally so the original size returns even after
                                    ' a failed assert. The tab width is then expected to come back
                                    ' exactly to its old value.
                                    f.Size = szVorher
                                End Try
                                Assert.Equal(iBreite, f.tab.Width)
                            End Sub)
    End Sub

End Class
