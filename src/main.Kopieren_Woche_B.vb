Partial Public Class main
    Inherits System.Windows.Forms.Form

#Region "Dosieren Bandventil"


    ''' <summary>
    ''' Copies the whole week of the valve chosen in cb_Ventil_Nummer_B_Ventile from ST_Archiv into
    ''' slot 2 of astB_Ventil_ZeitenSpeicher_Tag, then leaves only the paste-week button usable.
    ''' Each day has four lists (start times, durations, flush times, flush volumes) of five entries
    ''' each, so 7 × 4 × 5 = 140 values are copied.
    ''' </summary>
    Private Sub Button84_Click(sender As Object, e As EventArgs) Handles btKopieren_W_B.Click

        ' The buttons change state before any value is read, so they are already switched if a
        ' read below throws.
        btEinfuegen_T_B.Enabled = False
        ' Enabling the week-paste button is the only link this handler makes to pasting. Nothing
        ' checks whether slot 2 already held data, so a second click overwrites the same slot with
        ' whichever valve is selected then.
        btEinfuegen_W_B.Enabled = True
        ' SelectedIndex is used directly as the index into ST_Archiv.astB_Ventil, so the combo box
        ' entries must be in the same order as that array. With nothing selected SelectedIndex is
        ' -1, and the first read below throws IndexOutOfRangeException.
        iZaehler = cb_Ventil_Nummer_B_Ventile.SelectedIndex
        ' Values are assigned one element at a time into arrays the buffer already holds, so the
        ' buffer never shares an array with the archive entry. Assigning a whole array instead
        ' would copy only the reference, and later edits to the valve would then show up in the
        ' buffer. Slot 2 and all 28 of its arrays must exist with at least five entries before
        ' this runs, or a NullReferenceException or IndexOutOfRangeException stops the copy part
        ' way through.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(0)
        ' Every line reads ST_Archiv.astB_Ventil(iZaehler) again instead of going through a local
        ' copy. For example, with the third combo box entry selected, iZaehler is 2 and this line
        ' reads index 1 of ST_Archiv.astB_Ventil(2).audiStartzeitenSonntag.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(1)
        ' Both sides of each assignment name the same field and the same index. The buffer
        ' therefore keeps each value at the position it had in the archive, and no conversion,
        ' clamping or range check is applied to the values themselves.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(2)
        ' Only slot 2 of astB_Ventil_ZeitenSpeicher_Tag is written here. Any other slots in that
        ' array keep exactly what they held before the click.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(3)
        ' Only indexes 0 to 4 are copied for each list; any entries past index 4 keep whatever the
        ' buffer held before.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSonntag(4)
        ' Durations are copied with the same indexes 0 to 4 as the start times. Entry k of each
        ' buffer list comes from entry k of the matching archive list, so any pairing by index
        ' that the archive has is kept.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSonntag(4)
        ' Flush times follow the same scheme. Nothing here walks the structure's fields, so a list
        ' added to the structure is left out of the week copy unless seven new groups of five
        ' lines, one per day, are written for it.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(2)
        ' A literal index, not a loop variable, picks each entry. The width of five is fixed by
        ' the text of these lines and does not follow the arrays' real length.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSonntag(4)
        ' Flush volumes close the Sunday block: once this group finishes, 4 lists × 5 entries = 20
        ' of the 140 values are in the buffer.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(3)
        ' If this line throws, the 19 Sunday values before it are already in slot 2 while index 4
        ' of the flush volumes keeps its old content. A failure at any point leaves the buffer
        ' holding a mix of old and new data.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSonntag(4)
        ' Days are copied Sunday first, then Monday to Saturday. No assignment depends on another,
        ' so the order has no effect on the result.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(0)
        ' From Monday on, each day repeats the Sunday pattern field for field, with only the day
        ' in the name changed. The day must match on both sides: the compiler accepts a pair such
        ' as Montag on the left with Dienstag on the right and would copy the wrong day without
        ' any error.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMontag(4)
        ' Monday durations are values 26 to 30 of the 140, after 20 Sunday values and 5 Monday
        ' start times.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMontag(4)
        ' Monday flush times are values 31 to 35.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMontag(4)
        ' Monday flush volumes; when this group finishes, two days or 40 values are done.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMontag(4)
        ' Tuesday begins at value 41. Like every other day it is copied in full even when its
        ' archive lists hold only zeros, because no line tests a value before copying it.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDienstag(4)
        ' Tuesday durations are values 46 to 50.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDienstag(4)
        ' Tuesday flush times are values 51 to 55.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDienstag(4)
        ' Tuesday flush volumes bring the total to 60 values, three of the seven days.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDienstag(4)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenMittwoch(4)
        ' Wednesday durations are values 66 to 70.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(2)
        ' Worked failure case: if the archive entry's Wednesday duration list held only three
        ' entries, reading its index 3 here would throw after 60 + 5 + 3 = 68 values. Sunday to
        ' Tuesday would then be new, Wednesday partly new, and Thursday to Saturday old.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerMittwoch(4)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitMittwoch(4)
        ' Wednesday flush volumes are values 76 to 80; after them the copy has passed the middle
        ' of the week.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeMittwoch(4)
        ' Thursday starts the last three days, whose 60 lines use the same layout. A change to one
        ' day's block has to be repeated in all seven blocks, or the days in the buffer stop
        ' matching each other.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenDonnerstag(4)
        ' Thursday durations are values 86 to 90.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerDonnerstag(4)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitDonnerstag(4)
        ' Thursday flush volumes end at value 100, leaving 40 to copy.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeDonnerstag(4)
        ' Friday comes from the same archive entry as every other day, so the week is never taken
        ' from two valves. The selection is read once into iZaehler before the first assignment,
        ' and nothing in this method changes iZaehler afterwards.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenFreitag(4)
        ' Friday durations are values 106 to 110.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerFreitag(4)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitFreitag(4)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(3)
        ' Friday ends at value 120; only Saturday's 20 values remain.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeFreitag(4)
        ' Saturday is copied last. The buffer is filled by field name, not by position, so the
        ' order of the day blocks here has no bearing on where the data ends up.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiStartzeitenSamstag(4)
        ' Saturday durations are values 126 to 130.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiDauerSamstag(4)
        ' Saturday flush times are values 131 to 135.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(3)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelzeitSamstag(4)
        ' Saturday flush volumes are the final group; its five lines take the count from 135 to
        ' 140.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(0) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(0)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(1) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(1)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(2) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(2)
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(3) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(3)
        ' This is the 140th and last value. The handler then returns without refreshing any
        ' control or reading the buffer back, so the button states set at the start are the only
        ' visible sign that the copy ran.
        astB_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(4) = ST_Archiv.astB_Ventil(iZaehler).audiSpuelmengeSamstag(4)

    End Sub

#End Region

End Class
