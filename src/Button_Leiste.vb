''' <summary>
''' Drives the main form's toolbar images from one view number. Image 0 of main.ImageList1 marks the
''' chosen view, image 1 is the normal look and image 5 is the greyed look. ImageList1 must
''' therefore hold at least six images, or the indexer throws.
''' </summary>
Module Button_Leiste

    ''' <summary>
    ''' auswahl selects the view to highlight. Every button image is rewritten on each call, so it
    ''' can be called repeatedly with the same value. It sets control properties on the form's
    ''' default instance, so it belongs on the UI thread. Buttons 9, 11 and 17 are never touched
    ''' here.
    ''' </summary>
    Sub toolbar(ByVal auswahl As Byte)

        Dim ua As Byte

        ' Mapping: 0 and 1 highlight button 1. The values 2, 3, 4, 5, 7, 8, 10, 12, 13, 14, 15, 16
        ' and 18 each highlight the button with the same number. The values 6, 11 and 17 leave
        ' every listed button normal. A value with no Case, such as 9 or anything above 18,
        ' changes nothing here, but the greying step after the Select still runs.
        Select Case auswahl
            ' Cases 0 and 1 set exactly the same images, so both show button 1 as chosen.
            Case 0
                ' Each With block below assigns Image on the same thirteen buttons: 1, 2, 3, 4, 5,
                ' 7, 10, 12, 13, 14, 15, 16 and 18. Button 8 is also assigned, under its
                ' condition. Because every listed button is written, their end images do not
                ' depend on the view shown before the call. A button added to this list must be
                ' added to every Case, or it keeps the image of whichever earlier view last set
                ' it.
                With main
                    ' Worked result for auswahl 0 with bTWK = 0 and bStoermeldung = 0. Button 1
                    ' ends with image 0. Buttons 2, 3, 4, 6, 7, 12 and 13 end with image 5 from
                    ' the greying step. Buttons 5, 8, 10, 14, 15, 16 and 18 end with image 1.
                    ' Buttons 9, 11 and 17 keep the images they had before the call.
                    .ToolStripButton1.Image = main.ImageList1.Images(0)
                    ' Several buttons are written twice per call: once in the Select and once in
                    ' the greying step. Only the later write is visible. So the images chosen here
                    ' for buttons 2, 3, 4, 7, 12 and 13 show only while bTWK is 1. The images for
                    ' buttons 1 and 16 show only while bTWK is not 1.
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    ' Button 13 gets image 5 rather than the normal image 1 in every case except
                    ' its own. So outside view 13 it always looks greyed, whatever bTWK is.
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    ' Button 8 is only repainted while bStoermeldung is 0. With any other value it
                    ' keeps whatever image the fault display gave it, so a view change cannot hide
                    ' an active fault.
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' With auswahl 1 and bTWK = 1, button 1 is greyed after the Select, so no button ends
            ' with image 0 for this view. Buttons 1, 6, 13 and 16 end with image 5. The other
            ' listed buttons end with image 1, button 8 only if bStoermeldung is 0.
            Case 1
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(0)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' Worked result for auswahl 2. With bTWK = 1, button 2 keeps image 0 and buttons 1, 6,
            ' 13 and 16 show image 5. With bTWK = 0, button 2 is overwritten with image 5 together
            ' with 3, 4, 6, 7, 12 and 13, so no button shows the chosen image.
            Case 2
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(0)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' View 3 behaves like view 2. The other branch of the greying step writes image 5 to
            ' button 3 after this block, so the highlight survives only while bTWK is 1.
            Case 3
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(0)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' For view 4, button 4 ends with image 0 when bTWK is 1 and with image 5 otherwise. A
            ' call with auswahl 4 never leaves it at image 1.
            Case 4
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(0)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' Button 5 is in neither greying list, so for view 5 it ends with image 0 whatever
            ' bTWK is. The same holds for views 10, 14, 15 and 18 and their buttons.
            Case 5
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(0)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' View 6 highlights none of the buttons handled here; all are set to normal or greyed.
            Case 6
                ' After auswahl 6, no button handled by this method shows image 0, whatever bTWK
                ' and bStoermeldung are. Buttons 9, 11 and 17 still show whatever they had before
                ' the call.
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' View 7's highlight behaves like those of views 2, 3 and 4. The greying step writes
            ' image 5 to button 7 unless bTWK is 1, so button 7 ends with image 0 only in that
            ' case.
            Case 7
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(0)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
            ' View 8 marks button 8 only while no fault is active. With bStoermeldung not 0, no
            ' button is highlighted for this view.
            Case 8
                ' Worked result for auswahl 8 with bStoermeldung = 0 and bTWK = 0. Button 8 ends
                ' with image 0. Buttons 2, 3, 4, 6, 7, 12 and 13 end with image 5. Buttons 1, 5,
                ' 10, 14, 15, 16 and 18 end with image 1. Button 8 is in neither greying list, so
                ' bTWK never changes it.
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    ' Same condition as in the other cases, but with image 0. The fault image
                    ' still wins over the view highlight.
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(0)
                End With
            ' Worked result for auswahl 10 with bTWK = 1. Button 10 ends with image 0. Buttons 1,
            ' 6, 13 and 16 end with image 5. Buttons 2, 3, 4, 5, 7, 12, 14, 15 and 18 end with
            ' image 1, and button 8 also does if bStoermeldung is 0.
            Case 10
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(0)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With


            ' View 11 highlights none of the buttons handled here.
            Case 11
                ' The assignments in this block are the same as in Cases 6 and 17. These three
                ' values therefore give the same end state for a given bTWK and bStoermeldung.
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With

            ' Button 12 is in the greying list for bTWK values other than 1, so for view 12 it
            ' ends with image 0 only while bTWK is 1.
            Case 12
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(0)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With

            ' View 13 is the only case that gives button 13 anything other than image 5. When bTWK
            ' is not 1, the greying block below turns it back to image 5 anyway.
            Case 13
                ' Worked result for auswahl 13 with bTWK = 1. Button 13 keeps image 0 and buttons
                ' 1, 6 and 16 end with image 5. Buttons 2, 3, 4, 5, 7, 10, 12, 14, 15 and 18 end
                ' with image 1.
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(0)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With

            ' Every Case writes image 1 to the listed buttons it does not highlight, apart from
            ' the greyed button 13. So between two calls with different views from 5, 10, 14, 15
            ' and 18, the button highlighted before returns to image 1.
            Case 14
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(0)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With


            ' Case 15 differs from Case 14 only in which of buttons 14 and 15 gets image 0.
            Case 15
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(0)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With

            ' Button 16 is greyed by the bTWK = 1 branch, so view 16 shows its highlight only
            ' while bTWK is not 1. This is the reverse of views 2, 3, 4, 7, 12 and 13.
            Case 16
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(0)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With


            ' View 17 highlights none of the buttons handled here.
            Case 17
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(1)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With

            ' Case 18 is the highest value handled. After a call with 18 and bTWK = 0, a call with
            ' 20 leaves button 18 at image 0. Only the greying step runs for 20, and button 18 is
            ' in neither greying list.
            Case 18
                With main
                    .ToolStripButton1.Image = main.ImageList1.Images(1)
                    .ToolStripButton2.Image = main.ImageList1.Images(1)
                    .ToolStripButton3.Image = main.ImageList1.Images(1)
                    .ToolStripButton4.Image = main.ImageList1.Images(1)
                    .ToolStripButton5.Image = main.ImageList1.Images(1)
                    .ToolStripButton7.Image = main.ImageList1.Images(1)
                    .ToolStripButton10.Image = main.ImageList1.Images(1)
                    .ToolStripButton12.Image = main.ImageList1.Images(1)
                    .ToolStripButton13.Image = main.ImageList1.Images(5)
                    .ToolStripButton14.Image = main.ImageList1.Images(1)
                    .ToolStripButton15.Image = main.ImageList1.Images(1)
                    .ToolStripButton16.Image = main.ImageList1.Images(1)
                    .ToolStripButton18.Image = main.ImageList1.Images(0)
                    If main.bStoermeldung = 0 Then .ToolStripButton8.Image = main.ImageList1.Images(1)
                End With
        End Select

        ' This step must stay after the Select so that greying overrides any highlight set above.
        ' For example, auswahl 0 with bTWK = 1 first gives button 1 image 0, then image 5 here.
        ' Only Image is changed; Enabled is left as it was.
        If main.bTWK = 1 Then
            ' With bTWK = 1, views 0, 1 and 16 end with their own button greyed rather than
            ' highlighted.
            main.ToolStripButton1.Image = main.ImageList1.Images(5)
            ' On this branch, buttons 1, 6 and 16 end with image 5 for every auswahl. The other
            ' branch leaves buttons 1 and 16 to the Select.
            main.ToolStripButton6.Image = main.ImageList1.Images(5)
            main.ToolStripButton16.Image = main.ImageList1.Images(5)
        Else
            ' This branch runs for every bTWK value other than 1, not just 0. Views 2, 3, 4, 7, 12
            ' and 13 then end with their button greyed.
            main.ToolStripButton2.Image = main.ImageList1.Images(5)
            ' On this branch, buttons 2, 3, 4, 6, 7, 12 and 13 end with image 5 for every auswahl.
            ' Their assignments in the Select have no visible effect here.
            main.ToolStripButton3.Image = main.ImageList1.Images(5)
            main.ToolStripButton4.Image = main.ImageList1.Images(5)
            ' Button 6 is greyed in both branches and never set in the Select, so after any call
            ' it shows image 5.
            main.ToolStripButton6.Image = main.ImageList1.Images(5)
            main.ToolStripButton7.Image = main.ImageList1.Images(5)
            main.ToolStripButton12.Image = main.ImageList1.Images(5)
            ' Only Case 13 gives button 13 an image other than 5. So on this branch this write
            ' changes the result only after auswahl 13, or after an unhandled value that followed
            ' a view-13 call with bTWK = 1.
            main.ToolStripButton13.Image = main.ImageList1.Images(5)
        End If

    End Sub

End Module
