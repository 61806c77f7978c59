' Shows the stored schedule of one valve for one weekday in the editing controls on main. The
' SelectedIndex of main.cb_Ventil_Nummer_B_Ventile picks the record in main.ST_Archiv.astB_Ventil.
' The SelectedIndex of main.cb_Wochentag_B_Ventile, 0 Sonntag through 6 Samstag, picks which
' day-named arrays of that record are read. For five intervals, indices 0 to 4, packed start times
' are split into hours, minutes and seconds, Dauer and Spuelzeit are split from seconds into
' minutes and seconds, and Spuelmenge is copied unchanged. Data only flows from the archive into
' the controls, and both indices stay in shared fields on main.
Partial Module B_Ventile

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are the two selection indices and the
    ''' archive record. Its result is the Value of forty controls: three start-time, two Dauer, two
    ''' Spuelzeit and one Spuelmenge control for each of the five intervals. Each weekday branch
    ''' sets all forty, so none of them keeps a value from an earlier valve or day. Nothing is
    ''' written back to main.ST_Archiv here, so whatever was typed into these controls is replaced
    ''' by the archived values unless other code stored it first.
    ''' </summary>
    Public Sub Wochentag_Index_Aenderung()
        ' The valve index goes into a field on main rather than a local, so it stays readable
        ' after the call and is overwritten by every call. It is used directly as the subscript
        ' into astB_Ventil, so item n of the valve list must correspond to array entry n. The
        ' value -1, which SelectedIndex holds when no item is chosen, is filtered out by the guard
        ' below.
        main.iZaehler = main.cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' The weekday index selects the branch: 0 Sonntag, 1 Montag, 2 Dienstag, 3 Mittwoch, 4
        ' Donnerstag, 5 Freitag, 6 Samstag. The weekday list must therefore hold the days in that
        ' order, starting with Sunday. Like iZaehler, this index lives on main and keeps its value
        ' after the method returns.
        main.iZaehler2 = main.cb_Wochentag_B_Ventile.SelectedIndex
        ' Both selections must exist before any array is touched. If either index is -1 the method
        ' does nothing at all, and the controls keep whatever they showed before instead of being
        ' cleared. VB's And evaluates both comparisons, which is harmless here because both sides
        ' are plain integer tests with no side effects.
        If main.iZaehler >= 0 And main.iZaehler2 >= 0 Then
            ' iSekunden is declared once at this level and is used only by the Spuelzeit steps of
            ' each branch. iStunden and iMinuten are declared inside each weekday branch instead.
            ' VB gives each If block its own scope, so the seven branches can declare variables of
            ' the same name without clashing.
            Dim iSekunden As Integer
            ' Sunday branch, index 0. The seven weekday branches are separate If statements rather
            ' than ElseIf, but all test the same value of iZaehler2, read once above, so at most
            ' one of them runs. An index of 7 or more matches none and leaves the controls
            ' unchanged. Each branch has the same layout and differs only in the day suffix of the
            ' arrays it reads, so a change to the layout has to be repeated in all seven.
            If main.iZaehler2 = 0 Then 'Sonntag
                ' Start times are packed as HHMMSS in one number: hours times 10000, plus minutes
                ' times 100, plus seconds. Dividing by 10000 gives the hours with the rest as a
                ' fraction, e.g. 143025 / 10000 = 14.3025, and Fix drops the fraction, giving 14.
                ' Fix matters because assigning a Double to an Integer in VB rounds to nearest:
                ' 145959 / 10000 = 14.5959 would become 15 without Fix, one hour too late.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) / 10000)   'Zeitaufschlüsselung in Stunden [0]
                ' The hour goes to the control as computed, and nothing here limits it to 0 to 23.
                ' A stored value such as 250000 would put 25 into the hour control, subject only
                ' to whatever bounds that control itself enforces.
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                            '[0]
                ' Subtracting the whole hours leaves MMSS, and dividing by 100 isolates the
                ' minutes: (143025 - 140000) / 100 = 30.25, and Fix gives 30. The same rounding
                ' reason applies as for the hours: (145959 - 140000) / 100 = 59.59 would become 60
                ' without Fix, which is not a valid minute of a clock time.
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - iStunden * 10000) / 100)                              'Zeitaufschlüsselung in Minuten [0]
                ' iMinuten is kept in a variable, not only written to the control, because the
                ' seconds step that follows needs it.
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                                                                           '[0]
                ' The seconds are what remains after removing both hours and minutes: 143025 - 14
                ' * 10000 - 30 * 100 = 25, so interval 1 shows 14:30:25. With whole-number inputs
                ' this expression is already whole, so Fix changes nothing and only strips a
                ' fraction if the stored value has one.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(0) - iStunden * 10000 - iMinuten * 100)
                ' Interval [1] reuses iStunden and iMinuten. The order hours, then minutes, then
                ' seconds is required because each step subtracts the parts found before it for
                ' the same entry. Take 61500 after interval [0] held 143025: hours become 6, then
                ' (61500 - 60000) / 100 gives 15 minutes and 0 seconds remain, i.e. 06:15:00. If
                ' the minutes were computed before iStunden was updated, they would use 14 from
                ' interval [0] and give (61500 - 140000) / 100 = -785.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                                    '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                                    '[1]
                ' Writing the seconds last completes interval [1]. All three parts of one interval
                ' must come from the same array element, here audiStartzeitenSonntag(1), or the
                ' displayed time would mix two entries.
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(1) - iStunden * 10000 - iMinuten * 100)
                ' Interval [2]. A start before one o'clock has fewer than five digits: 4500 /
                ' 10000 = 0.45, and Fix gives 0 hours. Then (4500 - 0) / 100 gives 45 minutes and
                ' 0 seconds remain, i.e. 00:45:00. The split needs no leading zeros in the stored
                ' number.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                                    '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                                    '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(2) - iStunden * 10000 - iMinuten * 100)
                ' Interval [3]. A stored 0 yields 0 hours, 0 minutes and 0 seconds, so an interval
                ' holding 0 appears as 00:00:00. This method treats a stored 0 exactly like a
                ' start at midnight.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                                    '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                                    '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(3) - iStunden * 10000 - iMinuten * 100)
                ' Interval [4], the last of the five; the arrays are read at indices 0 to 4 only.
                ' The largest regular value, 235959, splits into 23 hours, then (235959 - 230000)
                ' / 100 = 59.59 truncated to 59 minutes, then 235959 - 230000 - 5900 = 59 seconds.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                                    '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                                    '[4]
                ' A stored value whose last two digits exceed 59 is not normalised here. For
                ' example, 10099 gives 1 hour, (10099 - 10000) / 100 = 0.99 truncated to 0
                ' minutes, and 99 seconds.
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSonntag(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Sonntag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) / 60) 'in Sekunden
                ' Dauer is stored in seconds, as the trailing note above says, and is split into
                ' whole minutes and the remaining seconds. For 754 seconds, 754 / 60 = 12.57 and
                ' Fix gives 12 minutes, while 754 Mod 60 = 34 seconds. The Fix on the minutes line
                ' makes the control receive the whole number 12 rather than 12.57.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(0) Mod 60)
                ' Interval [1]. At the boundaries, exactly 60 seconds shows 1 minute and 0
                ' seconds, 59 shows 0 minutes and 59 seconds, and 0 shows 0 and 0.
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(1) Mod 60)
                ' Interval [2]. Minutes are not folded into hours, so a long Dauer of 3725 seconds
                ' shows as 62 minutes and 5 seconds. The minute control has to accept values above
                ' 59 for such durations.
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(2) Mod 60)
                ' Interval [3]. The Fix around the Mod result changes nothing for whole-number
                ' seconds, since x Mod 60 of a whole non-negative number is already whole and lies
                ' in 0 to 59.
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(3) Mod 60)
                ' Interval [4] completes the Dauer part. Unlike the start times, Dauer uses base
                ' 60 directly rather than decimal digit groups, so the same number means different
                ' things in the two fields: 130 as a Dauer is 2 minutes 10 seconds, but as a start
                ' time it would be 00:01:30.
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSonntag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Sonntag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                ' 90 Mod 60 = 30, so interval 1 shows 1 minute 30 seconds. The variable is
                ' assigned before the control because the control line only copies it.
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) / 60) 'Minuten
                ' Interval [1]. VB's Integer conversion rounds halves to the nearest even number,
                ' so without Fix 150 / 60 = 2.5 would become 2 and 210 / 60 = 3.5 would become 4.
                ' With Fix both truncate consistently, to 2 and 3, matching 2:30 and 3:30.
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) / 60) 'Minuten
                ' Interval [2]. A Spuelzeit of 0 gives 0 minutes and 0 seconds; no minimum is
                ' applied here.
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60) 'Minuten
                ' Interval [3]. For 600 seconds, 600 / 60 = 10 exactly and 600 Mod 60 = 0, so the
                ' controls show 10 minutes and 0 seconds.
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) / 60) 'Minuten
                ' Interval [4] finishes the Spuelzeit part; after this, iMinuten and iSekunden are
                ' not read again in this branch.
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSonntag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Sonntag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(3)
                ' Last assignment of the Sunday branch. At this point all forty controls show
                ' Sunday's values for the selected valve.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSonntag(4)

            End If
            ' Monday branch, index 1. It repeats the Sunday layout but reads the Montag arrays of
            ' the same record, so any difference between days comes from the stored data, not from
            ' the decoding.
            If main.iZaehler2 = 1 Then 'Montag
                ' Example for Montag: 71500 / 10000 = 7.15, and Fix gives 7 hours.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) / 10000)    'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                            '[0]
                ' (71500 - 70000) / 100 = 15 minutes. iMinuten is declared again with Dim because
                ' this branch has its own scope and cannot see the Sunday branch's variable.
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - iStunden * 10000) / 100)       'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                            '[0]
                ' 71500 - 70000 - 1500 = 0 seconds, so interval 1 shows 07:15:00.
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(0) - iStunden * 10000 - iMinuten * 100)
                ' Interval [1] for Monday. For 120005, the split gives 12 hours, then (120005 -
                ' 120000) / 100 = 0.05 truncated to 0 minutes, then 5 seconds, i.e. 12:00:05.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                            '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                            '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(1) - iStunden * 10000 - iMinuten * 100)
                ' Interval [2]. For 95930, the split gives 9 hours, then (95930 - 90000) / 100 =
                ' 59.3 truncated to 59 minutes, then 30 seconds.
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                            '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                            '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                            '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                            '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                            '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                            '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMontag(4) - iStunden * 10000 - iMinuten * 100)

                'Dauer Intervall 1...5 Montag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) / 60) 'in Sekunden
                ' Monday Dauer uses the same base-60 split as Sunday. For example, 300 seconds
                ' gives 300 / 60 = 5 minutes and 300 Mod 60 = 0 seconds.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMontag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Montag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) / 60) 'Minuten
                ' Monday Spuelzeit [0]. iMinuten was just recomputed from audiSpuelzeitMontag(0),
                ' replacing the start-time minutes of interval [4] it held until then.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMontag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Montag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(0)
                ' Monday Spuelmenge values are copied as stored, the same as Sunday's.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMontag(4)
            End If
            ' Tuesday branch, index 2, reading the Dienstag arrays with the same order of steps.
            If main.iZaehler2 = 2 Then 'Dienstag
                ' Example: 183000 / 10000 = 18.3, and Fix gives 18 hours.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) / 10000)     'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                                '[0]
                ' (183000 - 180000) / 100 = 30 minutes, and the seconds step gives 0, i.e.
                ' 18:30:00.
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - iStunden * 10000) / 100)          'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                                '[0]
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(0) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                            '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                            '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(1) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                            '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                            '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                            '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                            '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                            '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                            '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDienstag(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Dienstag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) / 60) 'in Sekunden
                ' Tuesday Dauer. For 45 seconds, 45 / 60 = 0.75 truncates to 0 minutes and 45 Mod
                ' 60 = 45 seconds, so durations under a minute show only seconds.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDienstag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Dienstag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) / 60) 'Minuten
                ' Tuesday Spuelzeit [0]. For 3599 seconds, 59.98 truncates to 59 minutes and 3599
                ' Mod 60 = 59 seconds.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDienstag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Dienstag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(0)
                ' Tuesday Spuelmenge values are copied unchanged, like the other days.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDienstag(4)
            End If
            ' Wednesday branch, index 3, reading the Mittwoch arrays.
            If main.iZaehler2 = 3 Then 'Mittwoch
                ' Example: 54510 / 10000 = 5.451 gives 5 hours. Then (54510 - 50000) / 100 = 45.1
                ' gives 45 minutes and 10 seconds remain, i.e. 05:45:10.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) / 10000)     'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                                '[0]
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - iStunden * 10000) / 100)          'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                                '[0]
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(0) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                            '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                            '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(1) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                            '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                            '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                            '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                            '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                            '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                            '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenMittwoch(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Mittwoch
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) / 60) 'in Sekunden
                ' Wednesday Dauer. For 61 seconds, the split gives 1 minute and 61 Mod 60 = 1
                ' second.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerMittwoch(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Mittwoch
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) / 60) 'Minuten
                ' Wednesday Spuelzeit [0]. For 120 seconds, the split gives 2 minutes and 0
                ' seconds.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitMittwoch(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Mittwoch
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(0)
                ' Wednesday Spuelmenge values are copied unchanged.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeMittwoch(4)
            End If
            ' Thursday branch, index 4, reading the Donnerstag arrays.
            If main.iZaehler2 = 4 Then 'Donnerstag
                ' Example: 200000 / 10000 = 20 exactly, and the minutes and seconds steps both
                ' yield 0, i.e. 20:00:00.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) / 10000)   'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                                '[0]
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - iStunden * 10000) / 100)          'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                                    '[0]
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(0) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                                '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                                '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(1) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                                '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                                '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                                '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                                '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                                '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                                '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenDonnerstag(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Donnerstag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) / 60) 'in Sekunden
                ' Thursday Dauer uses the same split into whole minutes and Mod 60 seconds, with
                ' no carry into hours.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerDonnerstag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Donnerstag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) / 60) 'Minuten
                ' Thursday Spuelzeit [0] goes through iMinuten and iSekunden like the other days.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitDonnerstag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Donnerstag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(0)
                ' Thursday Spuelmenge values are copied unchanged.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeDonnerstag(4)
            End If
            ' Friday branch, index 5, reading the Freitag arrays.
            If main.iZaehler2 = 5 Then 'Freitag
                ' Example: 100101 / 10000 = 10.0101 gives 10 hours. Then (100101 - 100000) / 100 =
                ' 1.01 gives 1 minute and 1 second remains, i.e. 10:01:01.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) / 10000)      'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                                '[0]
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - iStunden * 10000) / 100)        'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten                                                '[0]
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(0) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                                '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                                '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(1) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                                '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                                '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                                '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                                '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                                '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                                '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenFreitag(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Freitag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) / 60) 'in Sekunden
                ' Friday Dauer uses the same split as the other days.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerFreitag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Freitag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) / 60) 'Minuten
                ' Friday Spuelzeit [0] uses the same split through the shared variables.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitFreitag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Freitag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(0)
                ' Friday Spuelmenge values are copied unchanged.
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(3)
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeFreitag(4)
            End If
            ' Saturday branch, index 6, the highest index any branch handles; it reads the Samstag
            ' arrays.
            If main.iZaehler2 = 6 Then 'Samstag
                ' Example: a stored 1 gives 0 hours, 0 minutes and 1 second, i.e. 00:00:01, since
                ' anything under 100 lands entirely in the seconds.
                Dim iStunden As Integer = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) / 10000)      'Zeitaufschlüsselung in Stunden [0]
                main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Value = iStunden                                                '[0]
                Dim iMinuten As Integer = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - iStunden * 10000) / 100)        'Zeitaufschlüsselung in Minuten [0]
                main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(0) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) / 10000)                         'Zeitaufschlüsselung in Stunden [1]
                main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Value = iStunden                                                '[1]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [1]
                main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                                                '[1]
                main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(1) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) / 10000)                         'Zeitaufschlüsselung in Stunden [2]
                main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Value = iStunden                                                '[2]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [2]
                main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                                                '[2]
                main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(2) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) / 10000)                         'Zeitaufschlüsselung in Stunden [3]
                main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Value = iStunden                                                '[3]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [3]
                main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                                                '[3]
                main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(3) - iStunden * 10000 - iMinuten * 100)
                iStunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) / 10000)                         'Zeitaufschlüsselung in Stunden [4]
                main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Value = iStunden                                                '[4]
                iMinuten = Fix((main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - iStunden * 10000) / 100)      'Zeitaufschlüsselung in Minuten [4]
                main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                                                '[4]
                main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiStartzeitenSamstag(4) - iStunden * 10000 - iMinuten * 100)
                '
                ' Dauer Intervall 1...5 Samstag
                main.nud_Dauer_Minuten_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) / 60) 'in Sekunden
                ' Saturday Dauer uses the same split as the other days.
                main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(0) Mod 60)
                main.nud_Dauer_Minuten_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(1) Mod 60)
                main.nud_Dauer_Minuten_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(2) Mod 60)
                main.nud_Dauer_Minuten_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(3) Mod 60)
                main.nud_Dauer_Minuten_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) / 60) 'in Sekunden
                main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Value = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiDauerSamstag(4) Mod 60)
                '
                ' SpuelZeit Intervall 1...5 Samstag
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) / 60) 'Minuten
                ' Saturday Spuelzeit [0] uses the same split through iMinuten and iSekunden.
                main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Value = iMinuten
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(0) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Value = iSekunden
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Value = iMinuten                         '[1]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(1) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Value = iSekunden                       '[1]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Value = iMinuten                         '[2]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(2) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Value = iSekunden                       '[2]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Value = iMinuten                         '[3]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(3) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Value = iSekunden                       '[3]
                '
                iMinuten = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) / 60) 'Minuten
                main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Value = iMinuten                         '[4]
                iSekunden = Fix(main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelzeitSamstag(4) Mod 60) 'Sekunden
                main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Value = iSekunden                       '[4]
                '
                ' SpuelMenge Intervall 1...5 Samstag
                main.nud_Spuelmenge_1Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(0)
                main.nud_Spuelmenge_2Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(1)
                main.nud_Spuelmenge_3Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(2)
                main.nud_Spuelmenge_4Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(3)
                ' Last assignment of the method. The Samstag branch ends like the others, with all
                ' forty controls set, and the method returns without validating or saving
                ' anything.
                main.nud_Spuelmenge_5Intervall_B_Ventile.Value = main.ST_Archiv.astB_Ventil(main.iZaehler).audiSpuelmengeSamstag(4)
            End If
        End If
    End Sub

End Module
