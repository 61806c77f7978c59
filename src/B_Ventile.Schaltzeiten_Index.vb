Partial Module B_Ventile

    ''' <summary>
    ''' Copies the flushing schedule of one valve and one weekday from ST_Archiv into the input
    ''' fields of the B_Ventile screen, filling five interval rows. It only sets control values and
    ''' writes nothing back to ST_Archiv. When either combo box has no selection, nothing is loaded.
    ''' A weekday index outside 0 to 6 also loads nothing, so the fields keep whatever they showed
    ''' before.
    ''' </summary>
    Public Sub Schaltzeiten_Index_Aenderung()
        ' These are scratch values reused for every interval. dummy1 takes the hours of a start
        ' time or the minutes of a maximum flushing time, and dummy2 takes the minutes or the
        ' seconds. Each is assigned before it is read within the same interval, so nothing carries
        ' over from the previous row.
        Dim dummy1 As Integer
        ' Both scratch variables are Integer, so each value stored in them passes through an
        ' implicit conversion. Every source expression is already wrapped in Fix, so that
        ' conversion never has to round a fractional part, and the whole number computed is the
        ' one that lands in the variable.
        Dim dummy2 As Integer
        ' The selected item position is used directly as the index into astB_Ventil. The valve
        ' list must therefore hold its entries in array order and never have more items than the
        ' array, or the first read below throws IndexOutOfRangeException. Both shared fields are
        ' overwritten on every call, even when the guard below fails, so after a call with no
        ' selection they hold -1.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' The weekday list must be ordered Sunday, Monday and so on up to Saturday, matching the
        ' index tests 0 to 6 in the blocks below.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
        ' SelectedIndex is -1 while a box has no selected item. Without this check, the array
        ' reads below would use -1 as an index and throw. And evaluates both sides, which does no
        ' harm here because both sides are plain comparisons.
        If (main.iZaehler >= 0) And (main.iZaehler2 >= 0) Then
            ' Each weekday has its own set of four arrays in the valve record, and the blocks
            ' differ only in which set they read. They are separate If statements rather than
            ' ElseIf, so they rely on main.iZaehler2 staying unchanged while a block runs.
            ' main.iZaehler is likewise read again on every line instead of being held in a local
            ' variable.
            If main.iZaehler2 = 0 Then 'Sonntag
                ' A start time is stored as one decimal number laid out as HHMMSS. Hours are taken
                ' first because minutes and seconds come from the remainder once the hours are
                ' removed. Example: 143025 / 10000 = 14.3025, truncated to 14 hours.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)
                ' Every Value assignment that changes the number raises ValueChanged. Any handler
                ' on these controls therefore runs between steps and sees a row that is only
                ' partly loaded.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Example continued: 143025 - 14 * 10000 = 3025, and 3025 / 100 = 30.25, truncated
                ' to 30 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - dummy1 * 10000) / 100)
                ' dummy2 must still hold this row's minutes on the next line, because the seconds
                ' are found by removing dummy2 * 100 from the lower digits. Reassigning dummy2
                ' between these two lines would shift the seconds by a multiple of 100.
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Example continued: 143025 - 140000 - 30 * 100 = 25 seconds. Here the minutes are
                ' subtracted outside Fix. With whole-number inputs this gives the same result as
                ' the form used in the Monday block.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - dummy1 * 10000) - dummy2 * 100
                ' Array element n always feeds the controls of interval n + 1, so element 1 goes
                ' to the second row.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)
                ' The hours shown here depend on Fix on the line above. VB's / never divides as
                ' integers, and the implicit conversion to Integer would round: a stored 145959
                ' gives 14.5959, which rounds to 15. The minutes step would then start from 145959
                ' - 150000 = -4041, so the row would show 15, -40 and -41.
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                ' The subtraction runs before the division, so only the lower four digits reach
                ' the division by 100. Example for element 1: 91545 - 90000 = 1545, and Fix(15.45)
                ' = 15 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                ' Continuing 91545: Fix(91545 - 90000) = 1545, and 1545 - 15 * 100 leaves 45
                ' seconds. Fix is applied here to a value that is already whole, so it leaves the
                ' number as it is.
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - dummy1 * 10000) - dummy2 * 100
                ' Rows 3 to 5 repeat the same three steps with array indices 2, 3 and 4. No helper
                ' is shared between the rows or between the seven weekday blocks, so a change to
                ' one row's formula has to be made on the matching line of every row and every
                ' block.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                ' An element holding 0 yields 0 hours, Fix(0 / 100) = 0 minutes and 0 seconds, so
                ' that row shows 0, 0 and 0 rather than being left blank or keeping its old
                ' values.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - dummy1 * 10000) - dummy2 * 100
                ' Only indices 0 to 4 of each array are read. If an array held fewer than five
                ' elements, the read of a missing index would throw after the earlier rows had
                ' already been written, leaving a partly loaded screen.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                ' Hours are not capped: 1000000 gives Fix(100) = 100 hours, and the remaining 0
                ' yields 0 minutes and 0 seconds. The hours control's Maximum decides whether such
                ' a value loads or the assignment throws.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - dummy1 * 10000) - dummy2 * 100
                ' The fifth row is the last set of controls, so every weekday block stops at index
                ' 4 of each array. Elements beyond index 4, if an array has any, are never shown.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - dummy1 * 10000) - dummy2 * 100

                ' A duration is stored as a plain count of seconds, not in the digit layout used
                ' for start times. Example: 125 gives 2 minutes and 5 seconds. Minutes are not
                ' wrapped at 60: 3725 gives 62 minutes and 5 seconds, so the minutes control must
                ' allow values above 59.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) / 60)
                ' Mod keeps the sign of the dividend and Fix truncates toward zero. A negative
                ' stored value such as -125 would therefore show as -2 minutes and -5 seconds,
                ' which only works if the controls accept negative numbers.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Element 1 of audiDauerSonntag belongs to the second row, consistent with the
                ' start times above.
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) / 60)
                ' Mod already yields a whole number for whole inputs, so Fix leaves the remainder
                ' unchanged. Example: 150 Mod 60 = 30 seconds, alongside Fix(2.5) = 2 minutes on
                ' the line above.
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                ' Unlike the start-time split, each duration line computes its value straight from
                ' the stored element and depends on no earlier line. These ten lines could be
                ' reordered without changing the final values; only the order of the ValueChanged
                ' events would differ.
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                ' The minute count comes from Fix of a division with a fractional result. Example:
                ' 7290 gives Fix(121.5) = 121 minutes, and 7290 Mod 60 = 30 seconds. Without Fix
                ' the control would receive 121.5.
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)

                ' The maximum flushing time uses the same seconds-based split as the duration,
                ' only routed through dummy1 and dummy2. Example: 90 gives 1 minute and 30
                ' seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60)
                ' Here dummy1 holds minutes, not hours as in the start-time section. The same
                ' variable changes meaning between sections, so its value is only meaningful on
                ' the line right after it is set.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                ' The seconds come from Mod on the stored element rather than from subtracting
                ' dummy1 * 60, so this line does not depend on the minutes computed above.
                ' Example: 61 gives 1 minute and 61 Mod 60 = 1 second.
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                ' The fifth row's maximum flushing time reads element 4. After this row, dummy1
                ' and dummy2 are not read again in this block, because the volume lines below take
                ' the stored values directly.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Flushing volumes are copied one to one with no scaling, so the control shows the
                ' stored number unchanged. A value outside a control's Minimum and Maximum makes
                ' the Value assignment throw ArgumentOutOfRangeException. Fields set before that
                ' point keep their new values, and all later fields keep their old ones.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)
                ' No unit conversion happens between the stored volume and the control, so
                ' whatever unit the record holds is the unit shown. Code that reads these controls
                ' back into the record must therefore use the same unit.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)
                ' This is the last assignment of the Sunday block. Control then passes through the
                ' remaining If tests, and each one fails because main.iZaehler2 still holds 0.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)

            End If
            ' Monday repeats the Sunday layout using the Montag arrays. Here the seconds are
            ' computed inside a single Fix.
            If main.iZaehler2 = 1 Then      'Montag
                ' The digit split does no range check. A start of 06:00:00 is stored as 60000
                ' because a number keeps no leading zero, and it still yields 6, 0 and 0. A stored
                ' 95 yields 0 hours, 0 minutes and 95 seconds, which the seconds control must
                ' accept or the assignment throws.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)
                ' The Monday block writes the same controls as the Sunday block. No separate
                ' controls exist per weekday, so the fields always show the weekday that was
                ' loaded last.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Example: 123456 gives dummy1 = 12, then (123456 - 120000) / 100 = 34.56,
                ' truncated to 34 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Continuing 123456: 123456 - 120000 - 34 * 100 = 56 seconds, with all three terms
                ' combined before Fix is applied.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - dummy1 * 10000 - dummy2 * 100)
                ' Element 1 supplies row 2 of Monday. The index pattern matches the Sunday block
                ' exactly; only the array name changes from the Sonntag to the Montag arrays.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)
                ' Hours above 23 are not wrapped into a following day: 250000 shows as 25 hours, 0
                ' minutes and 0 seconds.
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - dummy1 * 10000 - dummy2 * 100)

                ' A stored duration of 0 shows as 0 minutes and 0 seconds. Rows are never hidden
                ' or cleared separately; every row is always overwritten.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) / 60)
                ' Monday durations come from audiDauerMontag, an array separate from the Sunday
                ' one. A change to one day's stored duration therefore shows only when that day is
                ' selected.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) / 60)
                ' Example: 61 gives Fix(61 / 60) = Fix(1.0166...) = 1 minute and 61 Mod 60 = 1
                ' second.
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) / 60)
                ' After this line all ten duration controls hold Monday values. The start-time
                ' controls were completed earlier, and the maximum flushing times and volumes
                ' still show the previous load until the lines below run.
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)

                ' Example: a maximum flushing time of 600 seconds shows as 10 minutes and 0
                ' seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60)
                ' Continuing the example of 600: 600 / 60 is exactly 10, so Fix keeps 10. For 659
                ' it would be Fix(10.98...) = 10, and the remaining 59 goes to the seconds.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60)
                ' dummy2 is written to its control right after it is computed, so a ValueChanged
                ' handler reading the seconds control sees the same number dummy2 holds at that
                ' moment.
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Volumes bypass dummy1 and dummy2, so the values those two hold after the
                ' flushing-time section have no effect here.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3)
                ' The Monday block ends after this line. The If tests for days 2 to 6 are still
                ' evaluated, and each one fails.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4)
            End If
            ' Tuesday reads the Dienstag arrays. Intervals 1 to 3 compute the seconds in the
            ' Monday form, and intervals 4 and 5 in the Sunday form. Both forms give the same
            ' number for whole-number inputs.
            If main.iZaehler2 = 2 Then      'Dienstag
                ' Example: 235959 gives 23 hours, 59 minutes and 59 seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)
                ' For the 235959 example: 235959 / 10000 = 23.5959. Fix cuts this to 23, where
                ' rounding would give 24 and push the minutes negative.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Continuing 235959: 235959 - 230000 = 5959, and Fix(59.59) = 59 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Continuing 235959: 235959 - 230000 - 5900 = 59 seconds, all computed inside one
                ' Fix.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - dummy1 * 10000 - dummy2 * 100)
                ' Whichever form a row uses for its seconds, it reads only the dummy1 and dummy2
                ' set in that same row. The form chosen therefore has no effect on which row's
                ' data is shown.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - dummy1 * 10000 - dummy2 * 100)
                ' A stored time below 10000 has no hour digits. Example: 4530 gives Fix(0.453) = 0
                ' hours, then 45 minutes and 30 seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                ' The minutes are subtracted after Fix here. Example: 80530 - 8 * 10000 = 530, and
                ' subtracting 5 * 100 leaves 30 seconds.
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - dummy1 * 10000) - dummy2 * 100
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                ' dummy2 must still hold this row's minutes on the next line, because the seconds
                ' are the lower digits minus dummy2 * 100.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                ' Example: 120005 gives 12 hours, Fix(0.05) = 0 minutes, then 5 - 0 = 5 seconds.
                ' An empty minute pair in the middle therefore does not shift the seconds.
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - dummy1 * 10000) - dummy2 * 100

                ' Example: 59 gives 0 minutes and 59 seconds, while 60 rolls over to 1 minute and
                ' 0 seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) / 60)
                ' Continuing the example: 59 Mod 60 = 59 seconds and 60 Mod 60 = 0 seconds,
                ' matching the minute rollover on the line above.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) / 60)
                ' Each duration row is set independently of the start time in the same row.
                ' Nothing here checks that a start time plus its duration stays within one day.
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) / 60)
                ' Example: 3600 gives Fix(60.0) = 60 minutes and 0 seconds. A duration is never
                ' split into hours.
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)

                ' Tuesday's maximum flushing times come from audiSpuelzeitDienstag. Each value is
                ' split into minutes first, so dummy1 is set before the control that shows it.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                ' Example: 7 gives 0 minutes from Fix(0.1166...) and 7 seconds from 7 Mod 60.
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                ' Row 5 reads element 4 last. The values dummy1 and dummy2 hold afterwards are not
                ' used by the volume lines that follow.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Tuesday volumes come from audiSpuelmengeDienstag, one element per row, in the
                ' same index order as the other sections.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)
                ' With this line the Tuesday block has written all 40 controls: 15 for start
                ' times, 10 for durations, 10 for maximum flushing times and 5 for volumes. Every
                ' weekday block writes the same 40 controls.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)
            End If
            ' Wednesday reads the Mittwoch arrays, and all five start times are split in the
            ' Monday form.
            If main.iZaehler2 = 3 Then      'Mittwoch
                ' For values of zero and above, Fix(x / 10000) equals integer division by 10000.
                ' Example: 9999 gives 0 hours, then 99 minutes and 99 seconds, because nothing
                ' stops the lower digit pairs from exceeding 59.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)
                ' For the 9999 example, dummy1 = Fix(0.9999) = 0, so the whole 9999 is left for
                ' the minute and second split.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Continuing 9999: Fix(9999 / 100) = Fix(99.99) = 99 minutes. The minutes control
                ' must accept 99, or the assignment throws.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Continuing 9999: 9999 - 0 - 9900 = 99 seconds.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)
                ' Each Value here receives a whole number. Converting a whole number of this size
                ' to the control's Decimal value is exact, so no rounding is added on the way to
                ' the screen.
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)
                ' Example: 100 gives 0 hours, Fix(1.0) = 1 minute and 0 seconds. A stored 100
                ' therefore shows as one minute, not as 100 seconds.
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - dummy1 * 10000 - dummy2 * 100)

                ' Each minutes control receives Fix(seconds / 60) and each seconds control the Mod
                ' 60 remainder. Minutes * 60 + seconds therefore always adds back up to the stored
                ' whole number, negative values included: -125 gives -2 * 60 - 5 = -125.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60)
                ' Example: 1 gives 0 minutes and 1 second. The zero minutes value is still written
                ' to its control.
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)

                ' The same rule holds for the maximum flushing times: dummy1 * 60 + dummy2 equals
                ' the stored element for whole-number inputs.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                ' Example: 3661 gives Fix(61.0166...) = 61 minutes and 1 second. The maximum
                ' flushing time has no hours field, so large values stay in the minutes.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Wednesday volumes map element 0 to row 1 and so on through element 4 to row 5.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)
            End If
            ' Thursday reads the Donnerstag arrays. The maximum flushing time follows the duration
            ' directly, with no other step between them.
            If main.iZaehler2 = 4 Then      'Donnerstag
                ' Example: a stored 1 gives 0 hours, 0 minutes and 1 second, and a stored 0 shows
                ' as 0, 0 and 0.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)
                ' Continuing the example of 1: dummy1 = Fix(0.0001) = 0, so the hours control
                ' receives 0.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Continuing the example of 1: Fix((1 - 0) / 100) = Fix(0.01) = 0 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Continuing the example of 1: 1 - 0 - 0 = 1 second.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - dummy1 * 10000 - dummy2 * 100)
                ' Every Thursday row computes its seconds inside a single Fix, as the Monday,
                ' Wednesday and Friday blocks do.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - dummy1 * 10000 - dummy2 * 100)
                ' Example: 200000 gives 20 hours, then Fix(0 / 100) = 0 minutes and 0 seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - dummy1 * 10000 - dummy2 * 100)

                ' Thursday durations come from audiDauerDonnerstag. They belong to the same rows
                ' as the start times above because both use the same index.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                ' Example: 599 gives Fix(9.9833...) = 9 minutes and 599 Mod 60 = 59 seconds. A
                ' rounding conversion instead of Fix would show 10 minutes and 59 seconds, 60
                ' seconds too many.
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)
                ' Example: a maximum flushing time of 3599 seconds shows as 59 minutes and 59
                ' seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60)
                ' Continuing 3599: Fix(59.9833...) = 59 goes to the minutes control, where a
                ' rounding conversion would have given 60.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                ' Continuing 3599: 3599 Mod 60 = 59 seconds.
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                ' The fifth maximum flushing time comes from element 4, after which the block
                ' moves on to the volumes.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Thursday volumes come from audiSpuelmengeDonnerstag. The only range check they
                ' receive is the one the controls enforce through their Minimum and Maximum.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)
            End If
            ' Friday reads the Freitag arrays, and all start times are split in the Monday form.
            If main.iZaehler2 = 5 Then      'Freitag
                ' Friday start times follow the Monday pattern. The hours come first, from Fix of
                ' the division by 10000, and they feed the minute and second steps that follow.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Example: 170000 gives 17 hours, then Fix(0 / 100) = 0 minutes and 0 seconds.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - dummy1 * 10000 - dummy2 * 100)
                ' Example: 5 gives 0 hours, Fix(0.05) = 0 minutes and 5 seconds. A value with only
                ' the last digit pair set becomes seconds alone.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - dummy1 * 10000 - dummy2 * 100)
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - dummy1 * 10000 - dummy2 * 100)

                ' Example: a duration of 300 gives 5 minutes and 0 seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) / 60)
                ' Continuing 300: 300 Mod 60 = 0 seconds.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) / 60)
                ' Example: 45 gives Fix(0.75) = 0 minutes, not 1, and then 45 seconds.
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)

                ' Example: 120 gives Fix(2.0) = 2 minutes and 120 Mod 60 = 0 seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60)
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' Friday volumes come from audiSpuelmengeFreitag, with element n going to row n +
                ' 1.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)
            End If
            ' Saturday reads the Samstag arrays. Like Sunday, it subtracts the minutes outside Fix
            ' for all five start times.
            If main.iZaehler2 = 6 Then      'Samstag
                ' For the 73015 example: 73015 / 10000 = 7.3015, truncated to 7 hours.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = dummy1
                ' Continuing 73015: 73015 - 70000 = 3015, and Fix(30.15) = 30 minutes.
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = dummy2
                ' Example: 73015 gives 7 hours and 30 minutes, then 73015 - 70000 = 3015, and
                ' subtracting 3000 leaves 15 seconds.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - dummy1 * 10000) - dummy2 * 100
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - dummy1 * 10000) - dummy2 * 100
                ' Example: 213045 gives 21 hours, then 213045 - 210000 = 3045 and Fix(30.45) = 30
                ' minutes, then 3045 - 3000 = 45 seconds.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - dummy1 * 10000) - dummy2 * 100
                ' Nothing here blocks a negative value. Example: -10100 gives Fix(-1.01) = -1
                ' hour, then Fix(-100 / 100) = -1 minute, then -100 + 100 = 0 seconds. The
                ' controls need a negative Minimum to load it.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - dummy1 * 10000) - dummy2 * 100
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - dummy1 * 10000) / 100)
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = dummy2
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - dummy1 * 10000) - dummy2 * 100

                ' Example: 90 gives Fix(1.5) = 1 minute, where a rounding conversion would give 2,
                ' and 90 Mod 60 = 30 seconds.
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) / 60)
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) / 60)
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) / 60)
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) / 60)
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) / 60)
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)

                ' Example: 45 gives 0 minutes and 45 seconds. The minutes field is always set,
                ' even when it is 0.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60)
                ' Continuing 45: Fix(0.75) = 0 goes to the minutes control.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60)
                ' Continuing 45: 45 Mod 60 = 45 seconds.
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60)
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60)
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60)
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = dummy2
                ' The fifth maximum flushing time reads element 4, the same index used for row 5
                ' in every other section.
                dummy1 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60)
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = dummy1
                dummy2 = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60)
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = dummy2

                ' The rows show only the weekday that was selected at the time of the call.
                ' Changing either box has no effect on the fields until this method runs again.
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)
                ' Element 1 of audiSpuelmengeSamstag feeds row 2, as in every other section.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)
                ' This is the last write of the method. It returns no value or status, so a caller
                ' cannot tell from the call whether anything was loaded and has to check the
                ' combo-box selections itself.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)
            End If
        End If
    End Sub
End Module
