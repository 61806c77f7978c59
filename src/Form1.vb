''' <summary>
''' Empty form that main hides at start (main.Formular_Laden.vb, Neu_Load).
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form
End Class
