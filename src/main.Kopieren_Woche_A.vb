Imports TwinCAT.Ads
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the selected valve's limits, lock-out times and full weekly schedule into slot 2 of
    ''' astA_Ventil_ZeitenSpeicher_Tag, so that array must hold at least three elements. The Handles
    ''' clause binds this method to btKopieren_W_A, not its name, so the method can be renamed
    ''' without breaking the button.
    ''' </summary>
    Private Sub Button80_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btKopieren_W_A.Click

        ' A week copy enables only the week paste and switches the day paste off.
        btEinfügen_T_A.Enabled = False
        ' Both Enabled flags are set before any value is read, so if an exception is thrown
        ' further down, the week paste button stays enabled while slot 2 holds only the fields
        ' written before the failure, plus whatever it held from an earlier copy. Because both
        ' flags are set in the same handler, this click never leaves the day paste and the week
        ' paste enabled together.
        btEinfügen_W_A.Enabled = True

        ' The combo box index is used directly as the archive index, so the entries in
        ' cb_Ventil_Nummer_A_Ventile must stay in the same order as ST_Archiv.astA_Ventil. With
        ' nothing selected, SelectedIndex is -1 and the first archive access below throws
        ' IndexOutOfRangeException.
        iZaehler = cb_Ventil_Nummer_A_Ventile.SelectedIndex

        ' The maximum flush time is stored in seconds, so 5 min 30 s gives 330. CShort throws
        ' OverflowException above 32767 seconds. It also rounds any fractional value from the
        ' controls instead of truncating it.
        astA_Ventil_ZeitenSpeicher_Tag(2).iMaxSpuelzeit = CShort(nud_maxSpuelzeit_Minuten_A_Ventile.Value * 60 + nud_maxSpuelzeit_Sekunden_A_Ventile.Value)
        ' CByte throws OverflowException for values outside 0 to 255, so the limits of both
        ' temperature controls must stay inside that range.
        astA_Ventil_ZeitenSpeicher_Tag(2).bStartdeltaTemperatur = CByte(nud_Temperatur_Start_A_Ventile.Value)
        ' The start and stop deltas are converted separately, and no relation between them is
        ' checked here, so a stop value above the start value is copied unchanged. CByte rounds a
        ' half value to the nearest even number, so 12.5 becomes 12 and 13.5 becomes 14.
        astA_Ventil_ZeitenSpeicher_Tag(2).bStoppdeltaTemperatur = CByte(nud_Temperatur_Stopp_A_Ventile.Value)
        ' The lock-out start is packed as HHMMSS in one integer: hours times 10000, plus minutes
        ' times 100, plus seconds. For example, 6 h 30 min 15 s gives 63015. The three parts only
        ' stay separable as digit pairs while minutes and seconds are below 100.
        astA_Ventil_ZeitenSpeicher_Tag(2).iSperrzeit_start = CInt(nud_Sperrzeit_Start_Stunden_A_Ventile.Value * 10000 + nud_Sperrzeit_Start_MInuten_A_Ventile.Value * 100 + nud_Sperrzeit_Start_Sekunden_A_Ventile.Value)
        ' The lock-out end uses the same HHMMSS packing as the start, so 22 h 5 min 0 s becomes
        ' 220500.
        astA_Ventil_ZeitenSpeicher_Tag(2).iSperrzeit_stopp = CInt(nud_Sperrzeit_End_Stunden_A_Ventile.Value * 10000 + nud_Sperrzeit_End_Minuten_A_Ventile.Value * 100 + nud_Sperrzeit_End_Sekunden_A_Ventile.Value)

        ' Konfigurationen kopieren
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(0)
        ' The five values above come from the on-screen controls, so unsaved edits there are
        ' captured. The weekly schedules come from ST_Archiv, so schedule edits not yet in the
        ' archive are not copied. Each day copies indices 0 to 4 only, so the buffer arrays must
        ' already be allocated with at least five elements. Any elements beyond index 4 are left
        ' as they were.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(1)
        ' Only element values are assigned, never the array itself, so the buffer keeps its own
        ' array object and is never made to point at the archive's array.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSonntag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSonntag(4)
        ' The Dauer arrays use the same indices 0 to 4 as the Startzeiten arrays, so entry i of
        ' each of a day's four arrays keeps the same position in the buffer as it has in the
        ' archive.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSonntag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSonntag(4)
        ' The Spuelzeit arrays here are separate from iMaxSpuelzeit above; that limit comes from
        ' the controls, while these per-entry values come from the archive entry.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSonntag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSonntag(4)
        ' A source or buffer array with fewer than five elements throws IndexOutOfRangeException
        ' at its first missing index. The slot is then left partly copied: the fields and days
        ' written before the failing line have the new values, and the rest keep what they held
        ' before.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSonntag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSonntag(4)

        ' The Montag block follows the same order as the Sonntag block: Startzeiten, Dauer,
        ' Spuelzeit, then Spuelmenge, each for indices 0 to 4. The seven day blocks hold 28
        ' arrays, so there are 140 element copies. Adding a sixth entry per day means extending
        ' every one of those 28 arrays.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMontag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMontag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMontag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMontag(4)
        ' Spuelzeit and Spuelmenge are copied for the same five indices as the start times, so a
        ' day's entries are copied as complete rows whether or not an entry is in use.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMontag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMontag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMontag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMontag(4)


        ' ST_Archiv.astA_Ventil(iZaehler) is indexed again on every line. iZaehler is not declared
        ' in this method, so the value set above persists after the handler returns, and any code
        ' that reads it later sees the index of the last valve copied.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDienstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDienstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDienstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDienstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDienstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDienstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDienstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDienstag(4)

        ' The order of the day blocks does not change the result. Each block reads only its own
        ' day's arrays from the source and writes only the same day's arrays in the buffer.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenMittwoch(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenMittwoch(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerMittwoch(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerMittwoch(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitMittwoch(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitMittwoch(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeMittwoch(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeMittwoch(4)

        ' Any iZaehler outside the bounds of ST_Archiv.astA_Ventil has already failed at the first
        ' archive read. From there on, every read uses the same archive entry.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenDonnerstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenDonnerstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerDonnerstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerDonnerstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitDonnerstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitDonnerstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeDonnerstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeDonnerstag(4)

        ' Only slot 2 of the buffer is written. Slots 0 and 1, and any slots after 2, are left
        ' untouched by the week copy.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenFreitag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenFreitag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerFreitag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerFreitag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitFreitag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitFreitag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeFreitag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeFreitag(4)

        ' This is the last day block. After it the handler returns without writing to ST_Archiv or
        ' to anything other than slot 2 and the Enabled flags of the two paste buttons.
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiStartzeitenSamstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiStartzeitenSamstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiDauerSamstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiDauerSamstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelzeitSamstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelzeitSamstag(4)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(0) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(0)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(1) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(1)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(2) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(2)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(3) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(3)
        astA_Ventil_ZeitenSpeicher_Tag(2).audiSpuelmengeSamstag(4) = ST_Archiv.astA_Ventil(iZaehler).audiSpuelmengeSamstag(4)
    End Sub

    ''' <summary>
    ''' Bound to the day paste button, which the week copy disables.
    ''' </summary>
    Private Sub Button81_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfügen_T_A.Click
        ' startzeiten in das Archiv für die Verschiedenen Tage einfügen
        A_Ventile.einfuegen_T()

    End Sub

    ''' <summary>
    ''' Bound to the week paste button, which the week copy enables.
    ''' </summary>
    Private Sub Button82_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEinfügen_W_A.Click
        ' No arguments are passed to einfuegen_W, so whatever it works on must come from state it
        ' can reach. The week copy handler above is the code here that fills slot 2 and enables
        ' this button.
        A_Ventile.einfuegen_W()
    End Sub


End Class
