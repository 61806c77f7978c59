''' <summary>
''' Empty form that main hides at start (main.2.vb, Neu_Load).
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form
End Class
