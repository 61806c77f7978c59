Imports System.Threading

''' <summary>
''' Starts the program once for all tests, as its start does: the form main through its default
''' instance, on a thread of its own with a message loop, in a working folder whose c:/Telviro is a
''' copy of the data folder (MONO_IOMAP=all, set by test.runsettings, maps c:\Telviro there).
''' Tests run code on that thread with Ausfuehren and answer the dialogs it opens.
''' </summary>
Public Class Programm
    Implements IDisposable

    Public Shared Fenster As ObroRa.main
    ''' <summary>What the window showed when it had opened: start screen, its two buttons, toolbars.</summary>
    Public Shared Startbild As Boolean()
    Public Shared Arbeitsordner As String
    ''' <summary>Set when an exception ended the program's thread: every later test then fails at once.</summary>
    Public Shared Beendet As Boolean

    Public Sub New()
        If Fenster IsNot Nothing Then Return
        Dim bereit As New ManualResetEvent(False)

        Arbeitsordner = Path.Combine(Path.GetTempPath(), "obrora-" & Guid.NewGuid().ToString("N"))
        Kopieren(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Telviro"), Path.Combine(Arbeitsordner, "c:", "Telviro"))
        Environment.CurrentDirectory = Arbeitsordner
        ' Mono's file dialogs open in the folder they last used, or else on the desktop; with both
        ' gone they stop on a message. The desktop is set to the working folder.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Arbeitsordner)

        Dim tOberflaeche As New Thread(Sub()
                                           Dim f As ObroRa.main = ObroRa.My.MyProject.Forms.main
                                           AddHandler f.Shown, Sub() bereit.Set()
                                           ' An exception that a handler of the program lets through is written out, as the
                                           ' program's own start would show it, and the window goes on.
                                           AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("UNHANDLED " & e.Exception.ToString())
                                           Fenster = f
                                           Try
                                               Application.Run(f)
                                           Catch ex As Exception
                                               Console.WriteLine("The program's thread ended: " & ex.ToString())
                                               Beendet = True
                                           End Try
                                       End Sub)
        tOberflaeche.SetApartmentState(ApartmentState.STA)
        tOberflaeche.IsBackground = True
        tOberflaeche.Start()
        If Not bereit.WaitOne(180000) Then
            Throw New TimeoutException("main did not open: " & String.Join(" | ", Application.OpenForms.Cast(Of Form)().Select(Function(x) x.GetType().Name & " " & x.Text)))
        End If
        Startbild = Ausfuehren(Function() {Fenster.SplitContainer1.Visible, Fenster.Button1000.Visible, Fenster.Button79.Visible, Fenster.ToolStrip1.Visible, Fenster.ToolStrip2.Visible})
    End Sub

    Private Shared Sub Kopieren(ByVal sQuelle As String, ByVal sZiel As String)
        Directory.CreateDirectory(sZiel)
        For Each sDatei As String In Directory.GetFiles(sQuelle)
            File.Copy(sDatei, Path.Combine(sZiel, Path.GetFileName(sDatei)), True)
        Next
    End Sub

    ''' <summary>Path of a file in the program's c:\Telviro.</summary>
    Public Shared Function Telviro(ByVal sDatei As String) As String
        Return Path.Combine(Arbeitsordner, "c:", "Telviro", sDatei)
    End Function

    ''' <summary>Runs a on the program's thread and waits for it.</summary>
    Public Shared Sub Ausfuehren(ByVal a As Action)
        Ausfuehren(Function()
                       a()
                       Return True
                   End Function)
    End Sub

    ''' <summary>Runs f on the program's thread and returns its result; fails if the thread is stuck.</summary>
    Public Shared Function Ausfuehren(Of T)(ByVal f As Func(Of T)) As T
        If Beendet Then Throw New InvalidOperationException("the program's thread has ended")
        Dim ar As IAsyncResult = Fenster.BeginInvoke(f)
        If Not ar.AsyncWaitHandle.WaitOne(120000) Then Throw New TimeoutException("the program's thread does not answer")
        Return DirectCast(Fenster.EndInvoke(ar), T)
    End Function

    ''' <summary>Goes online or offline with ToolStripButton9, answering its messages, unless the program already is.</summary>
    Public Shared Sub Online(ByVal bOnline As Boolean)
        If (Ausfuehren(Function() Fenster.bOnline) = 1) <> bOnline Then MitDialogen(Sub() Fenster.ToolStripButton9.PerformClick(), AddressOf Bestaetigen)
        Assert.Equal(bOnline, Ausfuehren(Function() Fenster.bOnline) = 1)
    End Sub

    ''' <summary>Reads a variable of the controller, as the device holds it.</summary>
    Public Shared Function Steuerung(ByVal sSymbol As String, ByVal tTyp As Type, Optional ByVal aiArgs As Integer() = Nothing) As Object
        Using ads As New TwinCAT.Ads.TcAdsClient()
            ads.Connect("127.0.0.1.1.1", 801)
            If aiArgs Is Nothing Then Return ads.ReadAny(ads.CreateVariableHandle("MAIN." & sSymbol), tTyp)
            Return ads.ReadAny(ads.CreateVariableHandle("MAIN." & sSymbol), tTyp, aiArgs)
        End Using
    End Function

    ''' <summary>Writes a variable of the controller, as the device would set it.</summary>
    Public Shared Sub Schreiben(ByVal sSymbol As String, ByVal oWert As Object)
        Using ads As New TwinCAT.Ads.TcAdsClient()
            ads.Connect("127.0.0.1.1.1", 801)
            ads.WriteAny(ads.CreateVariableHandle("MAIN." & sSymbol), oWert)
        End Using
    End Sub

    ''' <summary>
    ''' Runs a on the program's thread without waiting, and answers each dialog it opens with
    ''' antwort (which gets the dialog's form and returns True once it closed it), until a is done.
    ''' Returns the texts of the dialogs in the order they came.
    ''' </summary>
    Public Shared Function MitDialogen(ByVal a As Action, ByVal antwort As Func(Of Form, Boolean)) As List(Of String)
        Dim lsTexte As New List(Of String)
        Dim ar As IAsyncResult = Fenster.BeginInvoke(a)
        Dim dtEnde As Date = Now.AddSeconds(60)
        Do Until ar.IsCompleted
            Thread.Sleep(100)
            If Now > dtEnde Then Throw New TimeoutException("a dialog was left open: " & String.Join(" | ", lsTexte))
            Dim fDialog As Form = Ausfuehren(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x IsNot Fenster AndAlso x.Visible AndAlso x.Modal))
            If fDialog IsNot Nothing Then
                Dim sText As String = Ausfuehren(Function() DialogText(fDialog))
                If Ausfuehren(Function() antwort(fDialog)) Then lsTexte.Add(sText)
            End If
        Loop
        Fenster.EndInvoke(ar)
        Return lsTexte
    End Function

    ''' <summary>Opens page tp as the user does: the cold-water view, then the page.</summary>
    Public Shared Sub Seite(ByVal tp As TabPage)
        Ausfuehren(Sub()
                       If Fenster.SplitContainer1.Visible Then Fenster.Button1000.PerformClick()
                       Fenster.tab.SelectedTab = tp
                   End Sub)
    End Sub

    ''' <summary>
    ''' Opens the view of btAnsicht (Button1000 cold water, Button79 hot water) from the start
    ''' screen, then the page of the toolbar button tsb.
    ''' </summary>
    Public Shared Sub Ansicht(ByVal btAnsicht As Button, ByVal tsb As ToolStripButton)
        Ausfuehren(Sub()
                       If Not Fenster.SplitContainer1.Visible Then Fenster.ToolStripButton15.PerformClick()
                       btAnsicht.PerformClick()
                       tsb.PerformClick()
                   End Sub)
    End Sub

    ''' <summary>Closes a message box with its first button.</summary>
    Public Shared Function Bestaetigen(ByVal fDialog As Form) As Boolean
        Dim btErster As Button = Alle(fDialog).OfType(Of Button)().FirstOrDefault()
        If btErster Is Nothing Then Return False
        fDialog.BeginInvoke(New Action(AddressOf btErster.PerformClick))
        Return True
    End Function

    ''' <summary>
    ''' Answers a file dialog with the file sDatei: a save dialog takes the whole path, an open
    ''' dialog first the folder, then the name. Other dialogs get their first button.
    ''' </summary>
    Public Shared Function Datei_waehlen(ByVal sDatei As String) As Func(Of Form, Boolean)
        Dim bImOrdner As Boolean = False
        Return Function(fDialog As Form)
                   Dim cbName As ComboBox = Alle(fDialog).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   If cbName Is Nothing Then Return Bestaetigen(fDialog)
                   Dim btOK As Button = Alle(fDialog).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open")
                   Dim bFertig As Boolean = btOK.Text = "Save" OrElse bImOrdner
                   If btOK.Text = "Save" Then
                       cbName.Text = sDatei
                   ElseIf bImOrdner Then
                       cbName.Text = Path.GetFileName(sDatei)
                   Else
                       cbName.Text = Path.GetDirectoryName(sDatei)
                   End If
                   bImOrdner = True
                   fDialog.BeginInvoke(New Action(AddressOf btOK.PerformClick))
                   Return bFertig
               End Function
    End Function

    ''' <summary>A dialog's title and text (Mono's message box paints its text, kept in msgbox_text).</summary>
    Public Shared Function DialogText(ByVal fDialog As Form) As String
        Dim fiText = fDialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If fiText IsNot Nothing Then Return fDialog.Text & ": " & CStr(fiText.GetValue(fDialog))
        Return fDialog.Text & ": " & String.Join(" ", Alle(fDialog).Where(Function(c) TypeOf c Is Label).Select(Function(c) c.Text))
    End Function

    Public Shared Function Alle(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Alle(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Arbeitsordner, True)
    End Sub
End Class

<CollectionDefinition("Programm")>
Public Class ProgrammSammlung
    Implements ICollectionFixture(Of Programm)
End Class
