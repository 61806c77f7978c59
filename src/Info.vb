''' <summary>
''' Hilfe > Info: the program's name and version, taken from its assembly.
''' </summary>
Public Class Info
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole dialog in code. The label's title and version are read from the assembly
    ''' once, when the form is constructed.
    ''' </summary>
    Public Sub New()
        Dim lbText As New Label
        Dim btOK As New Button

        lbText.Text = My.Application.Info.Title & vbNewLine & "Version " & My.Application.Info.Version.ToString
        lbText.Location = New Point(12, 12)
        lbText.Size = New Size(260, 40)
        btOK.Text = "OK"
        ' DialogResult OK makes the button close a modal ShowDialog call without a click handler.
        ' Because it is also the AcceptButton, pressing Enter does the same.
        btOK.DialogResult = DialogResult.OK
        btOK.Location = New Point(197, 60)

        Me.Text = "Info"
        Me.ClientSize = New Size(284, 95)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.AcceptButton = btOK
        Me.Controls.Add(lbText)
        Me.Controls.Add(btOK)
    End Sub
End Class
