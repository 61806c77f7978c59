' Switches the scheduling controls on the form reached through main between visible and hidden
' after the B_Ventile program type in cb_Programmtyp_B_Ventile changes. Programm_aenderung
' compares SelectedIndex in four separate If blocks: 0 is circulation, 1 is intervals with fixed
' duration, 2 is intervals with fixed flush quantity and 3 is intervals with maximum flush time.
' SelectedIndex holds a single value, so at most one block runs, and any other index, such as -1
' with nothing selected, changes nothing. Each block only calls Show or Hide, so values already
' entered in the numeric fields are neither read nor cleared when the type changes. Within a block
' the last call on a control decides its visibility.
Imports TwinCAT.Ads

Partial Module B_Ventile

    '=================================================================================================================
    '================================= B_Ventile: Programm wurde geändert ============================================
    '=================================================================================================================
    Public Sub Programm_aenderung()

        '=================================================================
        '======================== Kreislauf ==============================
        '=================================================================

        If (main.cb_Programmtyp_B_Ventile.SelectedIndex = 0) Then

            '=========== Sektion ausblenden ===========

            'Programmierungsaufwand verschönern
            main.btKopieren_T_B.Hide()
            ' Circulation hides every scheduling control: the btKopieren and btEinfuegen buttons,
            ' Button54 and Button55, zeiten_b, and the start, duration, quantity and maximum flush
            ' time fields of all five intervals, plus their labels.
            main.btKopieren_W_B.Hide()
            main.btEinfuegen_T_B.Hide()
            main.btEinfuegen_W_B.Hide()
            main.Button55.Hide()
            main.Button54.Hide()

            ' zeiten_b is hidden only in circulation. All three interval types show it.
            main.zeiten_b.Hide()

            ' The interval 1 start fields are hidden again in the five-interval block further
            ' down. Hiding a control that is already hidden has no effect, so either call alone
            ' gives the same result.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Hide()
            ' The weekday selector and Label85 are shown and hidden together in branches 0 to 2.
            ' Maximum-flush-time mode hides the selector but does not touch Label85.
            main.cb_Wochentag_B_Ventile.Hide()
            main.Label85.Hide()

            ' Duration, flush quantity and maximum flush time of all five intervals go hidden
            ' here. The same three groups are hidden once more below, which leaves the state
            ' unchanged.
            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Hide()

            main.nud_Spuelmenge_1Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_2Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_3Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_4Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_5Intervall_B_Ventile.Hide()

            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Hide()

            ' The labels Label352 to Label411 are all hidden here. Across the other branches they
            ' move in runs of twelve numbers: 352 to 363, 364 to 375, 376 to 387, 388 to 399 and
            ' 400 to 411. In each run, five labels follow the flush-quantity fields and three
            ' follow the duration fields. The remaining four show in both timed modes and are
            ' hidden only in circulation. Label365 appears twice in this list, and the second Hide
            ' changes nothing.
            main.Label396.Hide()
            main.Label360.Hide()
            main.Label372.Hide()
            main.Label384.Hide()
            main.Label408.Hide()
            main.Label363.Hide()
            main.Label375.Hide()
            main.Label387.Hide()
            main.Label399.Hide()
            main.Label411.Hide()
            main.Label361.Hide()
            main.Label373.Hide()
            main.Label385.Hide()
            main.Label397.Hide()
            main.Label409.Hide()
            main.Label374.Hide()
            main.Label362.Hide()
            main.Label386.Hide()
            main.Label398.Hide()
            main.Label410.Hide()
            main.Label407.Hide()
            main.Label359.Hide()
            main.Label371.Hide()
            main.Label383.Hide()
            main.Label395.Hide()
            main.Label406.Hide()
            main.Label365.Hide()
            main.Label370.Hide()
            main.Label382.Hide()
            main.Label394.Hide()
            main.Label357.Hide()
            main.Label369.Hide()
            main.Label381.Hide()
            main.Label393.Hide()
            main.Label405.Hide()
            main.Label404.Hide()
            main.Label356.Hide()
            main.Label368.Hide()
            main.Label380.Hide()
            main.Label392.Hide()
            main.Label352.Hide()
            main.Label364.Hide()
            main.Label376.Hide()
            main.Label400.Hide()
            main.Label403.Hide()
            main.Label391.Hide()
            main.Label379.Hide()
            main.Label367.Hide()
            main.Label355.Hide()
            main.Label354.Hide()
            main.Label366.Hide()
            main.Label402.Hide()
            main.Label378.Hide()
            main.Label390.Hide()
            main.Label353.Hide()
            main.Label365.Hide()
            main.Label377.Hide()
            main.Label389.Hide()
            main.Label401.Hide()
            main.Label358.Hide()
            main.Label388.Hide()

            ' The start fields of all five intervals are hidden, so no start time can be edited in
            ' circulation.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Hide()

            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Hide()

            ' Quantity and maximum flush time are hidden, just as in fixed-duration mode. Only
            ' fixed-quantity mode shows them.
            main.nud_Spuelmenge_1Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_2Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_3Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_4Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_5Intervall_B_Ventile.Hide()

            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Hide()

        End If


        '=================================================================
        '=============== Intervall mit zeitlich fester Dauer =============
        '=================================================================
        If (main.cb_Programmtyp_B_Ventile.SelectedIndex = 1) Then

            '=========== Sektion aufklappen  ===========

            'Programmierungsaufwand verschönern
            main.btKopieren_T_B.Show()
            ' Fixed duration shows the btKopieren and btEinfuegen buttons, Button54, Button55 and
            ' zeiten_b. It also shows the start time and duration of all five intervals and hides
            ' every quantity and maximum flush time field.
            main.btKopieren_W_B.Show()
            main.btEinfuegen_T_B.Show()
            main.btEinfuegen_W_B.Show()
            ' Button55 and Button54 are visible in both timed modes. They are hidden in
            ' circulation and in maximum-flush-time mode.
            main.Button55.Show()
            main.Button54.Show()
            main.zeiten_b.Show()

            ' The interval 1 start time, the weekday selector and Label85 are shown together. The
            ' same group appears in fixed-quantity mode and is hidden in circulation.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.cb_Wochentag_B_Ventile.Show()
            main.Label85.Show()

            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Show()

            ' The interval 1 quantity and maximum flush time fields are hidden here and again with
            ' all five intervals further down. The later calls give the same result.
            main.nud_Spuelmenge_1Intervall_B_Ventile.Hide()

            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Hide()

            ' All five start times become visible. The interval 1 Show calls repeat the ones above
            ' and leave it visible.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Show()
            ' All five durations are shown. This is the only branch that makes duration fields
            ' visible.
            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Show()
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Show()
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Show()
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Show()
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Show()
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Show()

            ' The five groups of five labels from here to Label401 are hidden together with the
            ' flush-quantity fields. They are shown only in fixed-quantity mode, where those
            ' fields are visible.
            main.Label356.Hide() 'Spülmengelabel
            main.Label352.Hide()
            main.Label355.Hide()
            main.Label354.Hide()
            main.Label353.Hide()

            main.Label368.Hide()
            main.Label364.Hide()
            main.Label367.Hide()
            main.Label366.Hide()
            main.Label365.Hide()

            main.Label380.Hide()
            main.Label376.Hide()
            main.Label379.Hide()
            main.Label378.Hide()
            main.Label377.Hide()

            main.Label392.Hide()
            main.Label388.Hide()
            main.Label391.Hide()
            main.Label390.Hide()
            main.Label389.Hide()

            main.Label404.Hide()
            main.Label400.Hide()
            main.Label403.Hide()
            main.Label402.Hide()
            main.Label401.Hide()

            ' The quantity and maximum flush time fields of every interval stay hidden in this
            ' mode. The interval 1 fields were already hidden above.
            main.nud_Spuelmenge_1Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_2Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_3Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_4Intervall_B_Ventile.Hide()
            main.nud_Spuelmenge_5Intervall_B_Ventile.Hide()

            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Hide()

            ' This list includes three labels per run (357 to 359, 369 to 371, 381 to 383, 393 to
            ' 395 and 405 to 407). Fixed-quantity mode hides them at the end of its branch, so
            ' only this mode leaves them visible, alongside the durations. Label385 is shown
            ' twice, and the second call changes nothing.
            main.Label360.Show()
            main.Label363.Show()
            main.Label362.Show()
            main.Label359.Show()
            main.Label358.Show()
            main.Label357.Show()
            main.Label361.Show()
            main.Label385.Show()
            main.Label372.Show()
            main.Label375.Show()
            main.Label373.Show()
            main.Label374.Show()
            main.Label371.Show()
            main.Label370.Show()
            main.Label369.Show()
            main.Label384.Show()
            main.Label387.Show()
            main.Label385.Show()
            main.Label386.Show()
            main.Label383.Show()
            main.Label382.Show()
            main.Label381.Show()
            main.Label396.Show()
            main.Label399.Show()
            main.Label397.Show()
            main.Label398.Show()
            main.Label395.Show()
            main.Label394.Show()
            main.Label393.Show()
            main.Label408.Show()
            main.Label411.Show()
            main.Label409.Show()
            main.Label410.Show()
            main.Label407.Show()
            main.Label406.Show()
            main.Label405.Show()

        End If


        '=================================================================
        '=============== Intervall mit fester Spülmenge ==================
        '=================================================================
        If (main.cb_Programmtyp_B_Ventile.SelectedIndex = 2) Then

            '=========== Sektion ausblenden ===========

            'Programmierungsaufwand verschönern
            main.btKopieren_T_B.Show()
            ' Fixed quantity shows the same buttons and zeiten_b as fixed duration. It shows all
            ' five start times, flush quantities and maximum flush times, and hides every duration
            ' field.
            main.btKopieren_W_B.Show()
            main.btEinfuegen_T_B.Show()
            main.btEinfuegen_W_B.Show()
            main.Button55.Show()
            main.Button54.Show()
            main.zeiten_b.Show()
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.cb_Wochentag_B_Ventile.Show()
            main.Label85.Show()

            ' The durations are hidden here and again in the block further down. Both passes give
            ' the same state.
            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Hide()

            ' Unlike fixed duration, this mode shows both the quantity and the maximum flush time
            ' of every interval. The second pass over the maximum flush time fields below leaves
            ' them visible.
            main.nud_Spuelmenge_1Intervall_B_Ventile.Show()
            main.nud_Spuelmenge_2Intervall_B_Ventile.Show()
            main.nud_Spuelmenge_3Intervall_B_Ventile.Show()
            main.nud_Spuelmenge_4Intervall_B_Ventile.Show()
            main.nud_Spuelmenge_5Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Show()

            ' These Show calls include Label357 to Label359 and the matching three labels of every
            ' later run. The Hide block at the end of this branch reverses those fifteen labels.
            ' Because that block runs last, they end up hidden. Moving it above these calls would
            ' leave them visible beside hidden duration fields.
            main.Label360.Show()
            main.Label363.Show()
            main.Label362.Show()
            main.Label359.Show()
            main.Label358.Show()
            main.Label357.Show()
            main.Label361.Show()
            main.Label385.Show()

            ' Each label group of five between here and Label389 is shown together with the five
            ' flush-quantity fields. The group ending at Label401 follows further down.
            main.Label356.Show() 'Spülmengelabel
            main.Label352.Show()
            main.Label355.Show()
            main.Label354.Show()
            main.Label353.Show()

            main.Label372.Show()
            main.Label375.Show()
            main.Label373.Show()
            main.Label374.Show()
            main.Label371.Show()
            main.Label370.Show()
            main.Label369.Show()

            main.Label368.Show()
            main.Label364.Show()
            main.Label367.Show()
            main.Label366.Show()
            main.Label365.Show()

            main.Label384.Show()
            main.Label387.Show()
            main.Label385.Show()
            main.Label386.Show()
            main.Label383.Show()
            main.Label382.Show()
            main.Label381.Show()

            main.Label380.Show()
            main.Label376.Show()
            main.Label379.Show()
            main.Label378.Show()
            main.Label377.Show()

            main.Label396.Show()
            main.Label399.Show()
            main.Label397.Show()
            main.Label398.Show()
            main.Label395.Show()
            main.Label394.Show()
            main.Label393.Show()

            main.Label392.Show()
            main.Label388.Show()
            main.Label391.Show()
            main.Label390.Show()
            main.Label389.Show()

            main.Label408.Show()
            main.Label411.Show()
            main.Label409.Show()
            main.Label410.Show()
            main.Label407.Show()
            main.Label406.Show()
            main.Label405.Show()

            ' Label400 to Label404 are shown only here and hidden by circulation and fixed duration.
            main.Label404.Show()
            main.Label400.Show()
            main.Label403.Show()
            main.Label402.Show()
            main.Label401.Show()

            ' The start fields were already shown at the top of this branch, so repeating Show
            ' leaves them visible.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_2Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_3Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_4Intervall_B_Ventile.Show()
            main.nud_Startzeit_Stunden_5Intervall_B_Ventile.Show()
            main.nud_Startzeit_Minuten_5Intervall_B_Ventile.Show()
            main.nud_Startzeit_Sekunden_5Intervall_B_Ventile.Show()

            ' The second pass over the durations keeps them hidden, matching the first pass.
            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_2Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_3Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_4Intervall_B_Ventile.Hide()
            main.nud_Dauer_Minuten_5Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_5Intervall_B_Ventile.Hide()

            ' The maximum flush time fields were shown above, so this pass repeats that result.
            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_2Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_2Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_3Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_3Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_4Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_4Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Minuten_5Intervall_B_Ventile.Show()
            main.nud_maxSpuelzeit_Sekunden_5Intervall_B_Ventile.Show()

            ' This is the last step of this branch, so it overrides the earlier Show calls on
            ' these fifteen labels. In branches 0 to 2 they share visibility with the duration
            ' fields, and this mode hides those fields.
            main.Label359.Hide()
            main.Label358.Hide()
            main.Label357.Hide()
            main.Label371.Hide()
            main.Label370.Hide()
            main.Label369.Hide()
            main.Label383.Hide()
            main.Label382.Hide()
            main.Label381.Hide()
            main.Label395.Hide()
            main.Label394.Hide()
            main.Label393.Hide()
            main.Label407.Hide()
            main.Label406.Hide()
            main.Label405.Hide()

        End If

        '=================================================================
        '=============== Intervall mit maximaler Spülzeit ================
        '=================================================================
        If (main.cb_Programmtyp_B_Ventile.SelectedIndex = 3) Then

            '=========== Sektion ausblenden ===========

            'Programmierungsaufwand verschönern
            main.btKopieren_T_B.Show()
            ' Maximum flush time touches only the controls listed here. The btKopieren and
            ' btEinfuegen buttons and zeiten_b become visible, Button54 and Button55 are hidden,
            ' and the interval 1 start, weekday, duration, quantity and maximum flush time fields
            ' are hidden. Label85, all labels and the fields of intervals 2 to 5 get no call. They
            ' keep the visibility left by the type selected before.
            main.btKopieren_W_B.Show()
            main.btEinfuegen_T_B.Show()
            main.btEinfuegen_W_B.Show()
            main.Button55.Hide()
            main.Button54.Hide()
            main.zeiten_b.Show()
            ' The interval 1 start time is hidden here, although both other interval modes show
            ' it.
            main.nud_Startzeit_Stunden_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Startzeit_Sekunden_1Intervall_B_Ventile.Hide()
            ' cb_Wochentag_B_Ventile is hidden. Label85, which follows it in every other branch,
            ' is left as it was.
            main.cb_Wochentag_B_Ventile.Hide()

            main.nud_Dauer_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_Dauer_Sekunden_1Intervall_B_Ventile.Hide()

            ' Interval 1's quantity field is hidden. Its counterparts for intervals 2 to 5 keep
            ' their earlier state. For example, after switching from index 2 to 3, the interval 2
            ' quantity field stays visible.
            main.nud_Spuelmenge_1Intervall_B_Ventile.Hide()

            ' The interval 1 maximum flush time is hidden. The same fields of intervals 2 to 5 are
            ' not changed, so after switching from fixed-quantity mode they remain visible. After
            ' switching from circulation they remain hidden.
            main.nud_maxSpuelzeit_Minuten_1Intervall_B_Ventile.Hide()
            main.nud_maxSpuelzeit_Sekunden_1Intervall_B_Ventile.Hide()
        End If

    End Sub

End Module
