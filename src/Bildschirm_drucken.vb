Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Module Bildschirm_drucken
    Private Sub GetFormImage()

        Dim FormGraphic As Graphics = main.CreateGraphics
        Dim FormSize As Size = main.Size

        'Bitmap-Objekt mit der Hoehe und der Breite des Formulars
        'erstellen. FormGraphic gibt an, dass das Bitmap-Objekt
        'sehr aehnlich zu FormGraphic sein sollte. (Ich finde,
        'dass der dort verwendete Begriff "kompatibel" verwirrend ist, 
        'da die gleichen Elemente wie im Formular-Graphic verwendet werden koennen.)
        'Die Bedeutungen der verschiedenen Parameter finden Sie in der 
        'MSDN Library.

        main.bmFormImage = New Bitmap(FormSize.Width, FormSize.Height, FormGraphic)

        '----------------------------------------------------------------------
        ' Form auf das Bitmap zeichnen
        '----------------------------------------------------------------------
        Dim DrawToBitmap As Graphics = Graphics.FromImage(main.bmFormImage)
        '----------------------------------------------------------------------


        'HDeviceContext des Formular-Grafikobjekts abrufen...
        Dim DeviceContextHandleFormGraphics As IntPtr = FormGraphic.GetHdc()

        'HDeviceContext des Bitmap-Grafikobjekts abrufen...
        Dim DeviceContextHandleBmFormImage As IntPtr = DrawToBitmap.GetHdc()

        'Kopieren des Inhaltes des Device Context in das Bitmap...
        Dim X As Integer = main.Width - main.ClientRectangle.Width
        Dim Y As Integer = main.Height - main.ClientRectangle.Height

        Dim XBorder As Integer = X
        ' YBorder takes the title bar height as the vertical frame minus the horizontal frame.
        ' With a window of 816x639 and a client area of 800x600, X=16, Y=39, XBorder=16 and
        ' YBorder=23.
        Dim YBorder As Integer = Y - XBorder


        ' The negative source offsets move the copy up and left by the border, so the window frame
        ' and title bar land in the bitmap too. &HCC0020 is the GDI SRCCOPY raster operation, a
        ' plain pixel copy.
        main.BitBlt(DeviceContextHandleBmFormImage, 0, 0, main.ClientRectangle.Width + X, main.ClientRectangle.Height + Y, DeviceContextHandleFormGraphics, -XBorder, -YBorder, &HCC0020)

        '----------------------------------------------------------------------
        ' Handles freigeben
        '----------------------------------------------------------------------

        FormGraphic.ReleaseHdc(DeviceContextHandleFormGraphics)
        DrawToBitmap.ReleaseHdc(DeviceContextHandleBmFormImage)

    End Sub

    'Soll die laufende Seite ausgedruckt werden wird NUR
    'der sichtbare Bereich in aktueller Groesse kopiert.
    Public Sub aktuelle_Seite()

        Dim FormGraphic As Graphics = main.CreateGraphics()

        ' The bitmap has the full window size, but only the client area is copied into it, so the
        ' parts beyond the client size are left uncopied.
        main.bmFormImage = New Bitmap(main.Width, main.Height, FormGraphic)

        '----------------------------------------------------------------------
        ' Form auf das Bitmap zeichnen
        '----------------------------------------------------------------------
        Dim DrawToBitmap As Graphics = Graphics.FromImage(main.bmFormImage)
        '----------------------------------------------------------------------


        'HDeviceContext des Formularhintergrundes abrufen...
        Dim DeviceContextHandleFormGraphics As IntPtr = FormGraphic.GetHdc()
        Dim DeviceContextHandleBmFormImage As IntPtr = DrawToBitmap.GetHdc()

        'Kopieren des Inhaltes des Device Context in das Bitmap...
        main.BitBlt(
            DeviceContextHandleBmFormImage,
            0,
            0,
            main.ClientRectangle.Width,
            main.ClientRectangle.Height,
            DeviceContextHandleFormGraphics,
            main.ClientRectangle.X,
            main.ClientRectangle.Y,
            13369376
        )

        '----------------------------------------------------------------------
        ' Handles freigeben
        '----------------------------------------------------------------------

        FormGraphic.ReleaseHdc(DeviceContextHandleFormGraphics)
        FormGraphic.Dispose()
        ' Each HDC must be released before its Graphics object is disposed.
        DrawToBitmap.ReleaseHdc(DeviceContextHandleBmFormImage)
        DrawToBitmap.Dispose()

        '--------------------- Programm drucken lassen ------------------------------------
        main.PageSetupDialog1.Document = main.PrintDocument1
        ' All three dialogs share one PrintDocument, so the page setup and printer choice carry
        ' through to the preview and the print.
        main.PrintDialog1.Document = main.PrintDocument1
        main.PrintPreviewDialog1.Document = main.PrintDocument1

        ' Printing happens only if the page setup and printer dialogs return OK; cancelling either
        ' of them ends without printing. The preview is shown before printing.
        If main.PageSetupDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            If main.PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                main.PrintPreviewDialog1.ShowDialog()

                main.PrintDocument1.Print()
            End If
        End If
        '----------------------------------------------------------------------------------

        FormGraphic.Dispose()

    End Sub
End Module
