' Declares the plant's data records. The fixed-layout classes mirror controller variables byte for
' byte so they can be marshalled whole, and cArchiv groups arrays of them into one object. Plain
' holder classes keep copied day schedules, language texts, settings and the old time-switch
' programs. The layout classes depend on Sequential order, Pack 1 and the MarshalAs sizes, so
' field order, field types and array lengths are the contract with the controller. Only cC_Ventil
' has behaviour: an Equals that compares field by field. The Speicher_Tag classes repeat the
' schedule fields and defaults of the records but have no layout attributes.
Imports TwinCAT.Ads
Imports System.Runtime.InteropServices
''' <summary>
''' Sequential with Pack 1 places fields in declaration order with no padding, and Size 0 lets the
''' size follow from the fields. That is 12 single bytes, then 28 five-element arrays (7×10 + 7×10 +
''' 7×20 + 7×10 = 350 bytes), Reserve2, four scalars (12 bytes), the routine arrays (28 + 14) and
''' the strings (11 + 50), 479 bytes in all. Reordering or retyping any field shifts every later
''' offset.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, _
    Size:=0)> Public Class cC_Ventil
    ''' <summary>
    ''' The twelve Byte fields take offsets 0 to 11, one byte each, so each holds 0 to 255. The
    ''' first array starts right after them at offset 12.
    ''' </summary>
    Public bVentilNummer As Byte
    Public bKanalNummer As Byte
    Public bSensor_Volumen As Byte
    Public bSensor_Temperatur_Eingang As Byte
    Public bSensor_Temperatur_Ausgang As Byte
    Public bUeberlauf As Byte
    Public bLaufzeitOeffnen As Byte
    Public bLaufzeitSchliessen As Byte
    Public Program As Byte
    ''' <summary>
    ''' Defaults 25 and, on the next line, 23, so a new record starts with the start value two above
    ''' the stop value.
    ''' </summary>
    Public bStartdeltaTemperatur As Byte = 25
    Public bStoppdeltaTemperatur As Byte = 23
    Public bHand As Byte
    ''' <summary>
    ''' SizeConst 5 must equal the array length; the initializer gives five elements, indices 0 to
    ''' 4. An array of another length no longer fits the fixed layout, and Equals assumes all seven
    ''' day arrays of a group share one length.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, _
                                              10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, _
                                                10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, _
                                                10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, _
                                                  10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, _
                                               10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, _
                                               10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, _
                                               10}
    ''' <summary>
    ''' Seven Short arrays of five at 2 bytes each fill 70 bytes, so this group starts at offset 82;
    ''' every element defaults to 600.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitMontag() As Short = {600, 600, 600, 600, _
                                             600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitDienstag() As Short = {600, 600, 600, 600, _
                                               600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitMittwoch() As Short = {600, 600, 600, 600, _
                                               600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitDonnerstag() As Short = {600, 600, 600, 600, _
                                                 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitFreitag() As Short = {600, 600, 600, 600, _
                                              600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitSamstag() As Short = {600, 600, 600, 600, _
                                              600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiSpuelzeitSonntag() As Short = {600, 600, 600, 600, _
                                              600}
    ''' <summary>
    ''' Upper bound 4 gives five Integer elements, all 0 by default, matching SizeConst 5. At 4
    ''' bytes each, one weekday takes 20 bytes and the group 140, from offset 152.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenMontag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenDienstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenMittwoch(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenDonnerstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenFreitag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenSamstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiStartzeitenSonntag(4) As Integer
    ''' <summary>
    ''' Last of the four weekday groups, from offset 292; every element defaults to 60.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerMontag() As Short = {60, 60, 60, 60, _
                                         60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerDienstag() As Short = {60, 60, 60, 60, _
                                           60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerMittwoch() As Short = {60, 60, 60, 60, _
                                           60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, _
                                             60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerFreitag() As Short = {60, 60, 60, 60, _
                                          60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerSamstag() As Short = {60, 60, 60, 60, _
                                          60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> _
    Public audiDauerSonntag() As Short = {60, 60, 60, 60, _
                                          60}
    ''' <summary>
    ''' Sits at offset 362; removing it would move Sperrzeit_start from 364 to 362 and shift every
    ''' field after it.
    ''' </summary>
    Public Reserve2 As Short
    ''' <summary>
    ''' Defaults 80000 here and 230000 on the next line, stored as 4-byte Integers at offsets 364
    ''' and 368.
    ''' </summary>
    Public Sperrzeit_start As Integer = 80000
    Public iSperrzeit_stopp As Integer = 230000
    ''' <summary>
    ''' Default 600, the same as every element of the audiSpuelzeit arrays.
    ''' </summary>
    Public iMaxSpuelzeit As Short = 600
    Public iTAbsolut As Short
    ''' <summary>
    ''' Upper bound 6 gives seven elements, matching SizeConst 7: 28 bytes here and 14 for
    ''' ashDauerRoutine. Equals compares both by fixed indices 0 to 6.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
    Public aiStartzeitRoutine(6) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> _
    Public ashDauerRoutine(6) As Short
    ''' <summary>
    ''' ByValTStr with SizeConst 11 reserves a fixed 11-byte Ansi buffer that includes the
    ''' terminating null, so at most 10 characters reach the controller and longer names are cut;
    ''' sKommentar likewise keeps at most 49.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
    ''' <summary>
    ''' Returns True only if every compared field matches and returns False at the first difference.
    ''' It checks scalars first, then the four weekday groups in loops, the routine arrays by fixed
    ''' index and the strings last. The parameter is typed cC_Ventil and the method has no
    ''' Overrides, so calls through Object.Equals(Object), as collections make, still compare
    ''' references. x must not be Nothing, or the first comparison throws NullReferenceException.
    ''' </summary>
    Public Function Equals(ByVal x As cC_Ventil) As Boolean
        Dim i As Integer
        Dim iLower As Integer
        Dim iUpper As Integer
        Dim iLower1 As Integer
        Dim iUpper1 As Integer
        Dim iLower2 As Integer
        Dim iUpper2 As Integer
        ' Each scalar mismatch returns False at once, so no array is indexed for records that
        ' already differ here.
        If Me.bVentilNummer <> x.bVentilNummer Then Return False
        If Me.bKanalNummer <> x.bKanalNummer Then Return False
        If Me.bSensor_Volumen <> x.bSensor_Volumen Then Return False
        If Me.bSensor_Temperatur_Eingang <> x.bSensor_Temperatur_Eingang Then Return False
        If Me.bSensor_Temperatur_Ausgang <> x.bSensor_Temperatur_Ausgang Then Return False
        If Me.bUeberlauf <> x.bUeberlauf Then Return False
        If Me.bLaufzeitOeffnen <> x.bLaufzeitOeffnen Then Return False
        If Me.bLaufzeitSchliessen <> x.bLaufzeitSchliessen Then Return False
        If Me.Program <> x.Program Then Return False
        If Me.bStartdeltaTemperatur <> x.bStartdeltaTemperatur Then Return False
        If Me.bStoppdeltaTemperatur <> x.bStoppdeltaTemperatur Then Return False
        If Me.bHand <> x.bHand Then Return False

        ' Bounds come from x's Monday array and serve all seven days of both records. With the
        ' five-element defaults, i runs from 0 to 4. If any other day array on either side is
        ' shorter, indexing throws IndexOutOfRangeException, and elements past x's Monday bound
        ' are never compared.
        iLower = LBound(x.audiSpuelmengeMontag) : iUpper = UBound(x.audiSpuelmengeMontag) : i = iLower
        While i <= iUpper
            If Me.audiSpuelmengeMontag(i) <> x.audiSpuelmengeMontag(i) Then Return False
            If Me.audiSpuelmengeDienstag(i) <> x.audiSpuelmengeDienstag(i) Then Return False
            If Me.audiSpuelmengeMittwoch(i) <> x.audiSpuelmengeMittwoch(i) Then Return False
            If Me.audiSpuelmengeDonnerstag(i) <> x.audiSpuelmengeDonnerstag(i) Then Return False
            If Me.audiSpuelmengeFreitag(i) <> x.audiSpuelmengeFreitag(i) Then Return False
            If Me.audiSpuelmengeSamstag(i) <> x.audiSpuelmengeSamstag(i) Then Return False
            If Me.audiSpuelmengeSonntag(i) <> x.audiSpuelmengeSonntag(i) Then Return False
            i += 1
        End While

        ' Same pattern for the run-time arrays, with bounds taken from x.audiSpuelzeitMontag.
        iLower1 = LBound(x.audiSpuelzeitMontag) : iUpper1 = UBound(x.audiSpuelzeitMontag) : i = iLower1
        While i <= iUpper1
            If Me.audiSpuelzeitMontag(i) <> x.audiSpuelzeitMontag(i) Then Return False
            If Me.audiSpuelzeitDienstag(i) <> x.audiSpuelzeitDienstag(i) Then Return False
            If Me.audiSpuelzeitMittwoch(i) <> x.audiSpuelzeitMittwoch(i) Then Return False
            If Me.audiSpuelzeitDonnerstag(i) <> x.audiSpuelzeitDonnerstag(i) Then Return False
            If Me.audiSpuelzeitFreitag(i) <> x.audiSpuelzeitFreitag(i) Then Return False
            If Me.audiSpuelzeitSamstag(i) <> x.audiSpuelzeitSamstag(i) Then Return False
            If Me.audiSpuelzeitSonntag(i) <> x.audiSpuelzeitSonntag(i) Then Return False
            i += 1
        End While

        ' For Integer start times with upper bound 4, the loop makes 5 × 7 = 35 comparisons when
        ' all of them match.
        iLower2 = LBound(x.audiStartzeitenMontag) : iUpper2 = UBound(x.audiStartzeitenMontag) : i = iLower2
        While i <= iUpper2
            If Me.audiStartzeitenMontag(i) <> x.audiStartzeitenMontag(i) Then Return False
            If Me.audiStartzeitenDienstag(i) <> x.audiStartzeitenDienstag(i) Then Return False
            If Me.audiStartzeitenMittwoch(i) <> x.audiStartzeitenMittwoch(i) Then Return False
            If Me.audiStartzeitenDonnerstag(i) <> x.audiStartzeitenDonnerstag(i) Then Return False
            If Me.audiStartzeitenFreitag(i) <> x.audiStartzeitenFreitag(i) Then Return False
            If Me.audiStartzeitenSamstag(i) <> x.audiStartzeitenSamstag(i) Then Return False
            If Me.audiStartzeitenSonntag(i) <> x.audiStartzeitenSonntag(i) Then Return False
            i += 1
        End While

        ' iLower2 and iUpper2 are reused but reset here from x.audiDauerMontag, so their values
        ' from the start-time loop have no effect.
        iLower2 = LBound(x.audiDauerMontag) : iUpper2 = UBound(x.audiDauerMontag) : i = iLower2
        While i <= iUpper2
            If Me.audiDauerMontag(i) <> x.audiDauerMontag(i) Then Return False
            If Me.audiDauerDienstag(i) <> x.audiDauerDienstag(i) Then Return False
            If Me.audiDauerMittwoch(i) <> x.audiDauerMittwoch(i) Then Return False
            If Me.audiDauerDonnerstag(i) <> x.audiDauerDonnerstag(i) Then Return False
            If Me.audiDauerFreitag(i) <> x.audiDauerFreitag(i) Then Return False
            If Me.audiDauerSamstag(i) <> x.audiDauerSamstag(i) Then Return False
            If Me.audiDauerSonntag(i) <> x.audiDauerSonntag(i) Then Return False
            i += 1
        End While
        If Me.Sperrzeit_start <> x.Sperrzeit_start Then Return False
        If Me.iSperrzeit_stopp <> x.iSperrzeit_stopp Then Return False
        If Me.iMaxSpuelzeit <> x.iMaxSpuelzeit Then Return False
        If Me.iTAbsolut <> x.iTAbsolut Then Return False
        ' Fixed indices 0 to 6 assume both routine arrays keep seven elements; a shorter array on
        ' either side throws IndexOutOfRangeException.
        If Me.aiStartzeitRoutine(0) <> x.aiStartzeitRoutine(0) Then Return False
        If Me.aiStartzeitRoutine(1) <> x.aiStartzeitRoutine(1) Then Return False
        If Me.aiStartzeitRoutine(2) <> x.aiStartzeitRoutine(2) Then Return False
        If Me.aiStartzeitRoutine(3) <> x.aiStartzeitRoutine(3) Then Return False
        If Me.aiStartzeitRoutine(4) <> x.aiStartzeitRoutine(4) Then Return False
        If Me.aiStartzeitRoutine(5) <> x.aiStartzeitRoutine(5) Then Return False
        If Me.aiStartzeitRoutine(6) <> x.aiStartzeitRoutine(6) Then Return False
        If Me.ashDauerRoutine(0) <> x.ashDauerRoutine(0) Then Return False
        If Me.ashDauerRoutine(1) <> x.ashDauerRoutine(1) Then Return False
        If Me.ashDauerRoutine(2) <> x.ashDauerRoutine(2) Then Return False
        If Me.ashDauerRoutine(3) <> x.ashDauerRoutine(3) Then Return False
        If Me.ashDauerRoutine(4) <> x.ashDauerRoutine(4) Then Return False
        If Me.ashDauerRoutine(5) <> x.ashDauerRoutine(5) Then Return False
        If Me.ashDauerRoutine(6) <> x.ashDauerRoutine(6) Then Return False

        ' The VB <> operator on strings treats Nothing like an empty string, so a record whose
        ' name was never set equals one whose name is "".
        If Me.sName <> x.sName Then Return False
        If Me.sKommentar <> x.sKommentar Then Return False


        ' Reached only when every compared field has matched.
        Return True
    End Function 'Equals

End Class


''' <summary>
''' The plant configuration: every valve, drainage and sensor plus the project header. Saved and
''' opened with XmlSerializer, so all fields are public. Index 0 of each array stays empty.
''' </summary>
Public Class cArchiv
    ''' <summary>
    ''' Upper bound 50 gives 51 slots, indices 0 to 50. The declaration creates the array but not
    ''' the records, so every slot is Nothing until an object is assigned.
    ''' </summary>
    Public astA_Ventil(50) As cA_Ventil
    Public astB_Ventil(50) As cB_Ventil
    Public astC_Ventil(50) As cC_Ventil
    Public astEntwaesserungen(50) As cEntwaesserungen
    ''' <summary>
    ''' Upper bound 51 gives 52 slots, one more than the other device arrays; the temperature-sensor
    ''' fault array below has the same size.
    ''' </summary>
    Public astTemperatur_Sensoren(51) As cTemperatur_Sensoren
    Public astVolumen_Sensoren(50) As cVolumen_Sensoren
    ''' <summary>
    ''' Upper bound 100 gives 101 slots, twice the range of the other device arrays.
    ''' </summary>
    Public astTemperaturSensorWarmWasser(100) As cTemperaturSensorWarmWasser
    ''' <summary>
    ''' cDruck_Sensoren and cUeberlauf_Sensoren declare no fields, so entries in these two arrays
    ''' carry no data.
    ''' </summary>
    Public astDruck_Sensoren(50) As cDruck_Sensoren
    Public astUeberlauf_Sensoren(50) As cUeberlauf_Sensoren
    Public astNenngroesse(50) As cNenngroesse
    Public astFehlermeldungen_A_Ventil(50) As cFehlermeldungen_A_Ventil
    Public astFehlermeldungen_B_Ventil(50) As cFehlermeldungen_B_Ventil
    Public astFehlermeldungen_C_Ventil(50) As cFehlermeldungen_C_Ventil
    Public astFehlermeldungen_Entwaesserungen(50) As cFehlermeldungen_Entwaesserungen
    Public astFehlermeldungen_TemperaturSensoren(51) As cFehlermeldungen_TemperaturSensoren
    Public astFehlermeldungen_VolumenSensoren(50) As cFehlermeldungen_VolumenSensoren
    ''' <summary>
    ''' A single record rather than an array, so it is Nothing until one is assigned.
    ''' </summary>
    Public astFehlermeldungen_Allgemein As cFehlermeldungen_Allgemein
    Public sAMS_NET_ID As String
    ''' <summary>
    ''' The header strings are free-length text, unlike the 11- and 50-byte buffers in the
    ''' marshalled records.
    ''' </summary>
    Public sProjekt As String
    Public sAnlage As String
    Public sBearbeiter As String
End Class

''' <summary>
''' B valve as the controller reads it: the reduced record of cB_Ventil.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cB_Ventil_T
    ''' <summary>
    ''' Five single-byte fields, then the 11- and 50-byte strings, make 66 bytes with Pack 1. The
    ''' order differs from cC_Ventil, where the volume sensor comes before the running time.
    ''' </summary>
    Public bVentilNummer As Byte
    Public bKanalNummer As Byte
    Public bLaufzeitOeffnen As Byte
    Public bSensor_Volumen As Byte
    Public bUeberlaufsensor As Byte
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class

''' <summary>
''' Drainage record (start times HHMMSS, five per weekday), read and written whole over ADS.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cEntwaesserungen
    ''' <summary>
    ''' Three bytes put Monday's start times at offset 3. Pack 1 prevents padding to 4, so the
    ''' record is 3 + 140 + 61 = 204 bytes.
    ''' </summary>
    Public bVentilNummer As Byte
    Public bKanalNummer As Byte
    Public bHand As Byte
    ''' <summary>
    ''' Each array has upper bound 4 and SizeConst 5, five Integers starting at 0. Unlike cC_Ventil,
    ''' there are no amount, run-time or duration arrays.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMontag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDienstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMittwoch(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDonnerstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenFreitag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSamstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSonntag(4) As Integer
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class

''' <summary>
''' Two bytes and the two fixed strings make 63 bytes with Pack 1.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cTemperatur_Sensoren
    Public bSensorNummer As Byte
    Public bKanalNummer As Byte
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class

''' <summary>
''' shMessbereich is the code of the measuring range (1 to 6).
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cVolumen_Sensoren
    Public bSensorNummer As Byte
    Public bKanalNummer As Byte
    ''' <summary>
    ''' A 2-byte Short at offset 2, after the two bytes, so the record is 2 + 2 + 61 = 65 bytes.
    ''' </summary>
    Public shMessbereich As Short
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class

''' <summary>
''' Hot-water sensor: type, limits in degrees and six measuring times (HHMMSS) per weekday.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cTemperaturSensorWarmWasser
    ''' <summary>
    ''' Two bytes, a Short and three threshold bytes make a 7-byte header. Pack 1 leaves the first
    ''' time array unaligned at offset 7, giving 7 + 168 + 61 = 236 bytes.
    ''' </summary>
    Public bSensorNummer As Byte
    Public bKanalNummer As Byte
    Public shSensortyp As Short
    ''' <summary>
    ''' Defaults 55 and 60 for the two thresholds and 70 for bThermischeDesinfektion, each one
    ''' unsigned byte.
    ''' </summary>
    Public bMinTemperaturschwelle As Byte = 55
    Public bMaxTemperaturschwelle As Byte = 60
    Public bThermischeDesinfektion As Byte = 70
    ''' <summary>
    ''' Upper bound 5 gives six elements, matching SizeConst 6, so one weekday takes 24 bytes and
    ''' the seven days 168.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenMontag(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenDienstag(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenMittwoch(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenDonnerstag(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenFreitag(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenSamstag(5) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public audiMesszeitenSonntag(5) As Integer
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_A_Ventil
    ''' <summary>
    ''' Each stamp array takes 8 × 4 = 32 bytes. Four arrays plus bStoerung make a 129-byte record,
    ''' with the flag at offset 128.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_B_Ventil
    ''' <summary>
    ''' Same 129-byte layout as cFehlermeldungen_A_Ventil; only the type differs.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_C_Ventil
    ''' <summary>
    ''' Same 129-byte layout as the other fault records.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_Entwaesserungen
    ''' <summary>
    ''' Same 129-byte layout as the other fault records.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_TemperaturSensoren
    ''' <summary>
    ''' Same 129-byte layout; cArchiv holds 52 of these to match the temperature-sensor array.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Fault record of the controller: time stamps (date and time of coming and going) as arrays of
''' 8 Integer, read with ReadAny(h, GetType(Integer()), {8}), and the fault flag.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_Allgemein
    ''' <summary>
    ''' Same 129-byte layout, but cArchiv holds a single instance rather than an array.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelKommt_T(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_D(7) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=8)> Public asZeitstempelGeht_T(7) As Integer
    Public bStoerung As Byte
End Class

''' <summary>
''' Declares no fields, so its entries in cArchiv hold no data.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cFehlermeldungen_VolumenSensoren
End Class

''' <summary>
''' Copied day (element 1) or week (element 2) of an A valve.
''' </summary>
Public Class cA_Ventil_Speicher_Tag
    ''' <summary>
    ''' Defaults equal cC_Ventil's (25, 23, 80000, 230000, 600, and arrays of 10, 600, 0 and 60), so
    ''' a new copy holds the same values as a new valve record. There are no layout or MarshalAs
    ''' attributes, so nothing here fixes array lengths.
    ''' </summary>
    Public bStartdeltaTemperatur As Byte = 25
    Public bStoppdeltaTemperatur As Byte = 23
    Public iSperrzeit_start As Integer = 80000
    Public iSperrzeit_stopp As Integer = 230000
    Public iMaxSpuelzeit As Short = 600
    ''' <summary>
    ''' Written as five literals on one line, the same five elements as the record arrays.
    ''' </summary>
    Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelzeitMontag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDienstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitMittwoch() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDonnerstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitFreitag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSamstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSonntag() As Short = {600, 600, 600, 600, 600}
    ''' <summary>
    ''' Upper bound 4 gives five Integers, all 0, like the start-time arrays of the records.
    ''' </summary>
    Public audiStartzeitenMontag(4) As Integer
    Public audiStartzeitenDienstag(4) As Integer
    Public audiStartzeitenMittwoch(4) As Integer
    Public audiStartzeitenDonnerstag(4) As Integer
    Public audiStartzeitenFreitag(4) As Integer
    Public audiStartzeitenSamstag(4) As Integer
    Public audiStartzeitenSonntag(4) As Integer
    Public audiDauerMontag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDienstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerMittwoch() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerFreitag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSamstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSonntag() As Short = {60, 60, 60, 60, 60}
End Class

''' <summary>
''' Same schedule arrays and defaults as cA_Ventil_Speicher_Tag, without bStartdeltaTemperatur,
''' bStoppdeltaTemperatur, the Sperrzeit fields and iMaxSpuelzeit.
''' </summary>
Public Class cB_Ventil_Speicher_Tag
    Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelzeitMontag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDienstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitMittwoch() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDonnerstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitFreitag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSamstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSonntag() As Short = {600, 600, 600, 600, 600}
    Public audiStartzeitenMontag(4) As Integer
    Public audiStartzeitenDienstag(4) As Integer
    Public audiStartzeitenMittwoch(4) As Integer
    Public audiStartzeitenDonnerstag(4) As Integer
    Public audiStartzeitenFreitag(4) As Integer
    Public audiStartzeitenSamstag(4) As Integer
    Public audiStartzeitenSonntag(4) As Integer
    Public audiDauerMontag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDienstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerMittwoch() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerFreitag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSamstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSonntag() As Short = {60, 60, 60, 60, 60}
End Class

''' <summary>
''' Field for field the same as cA_Ventil_Speicher_Tag, defaults included.
''' </summary>
Public Class cC_Ventil_Speicher_Tag
    Public bStartdeltaTemperatur As Byte = 25
    Public bStoppdeltaTemperatur As Byte = 23
    Public iSperrzeit_start As Integer = 80000
    Public iSperrzeit_stopp As Integer = 230000
    Public iMaxSpuelzeit As Short = 600
    Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, 10}
    Public audiSpuelzeitMontag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDienstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitMittwoch() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitDonnerstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitFreitag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSamstag() As Short = {600, 600, 600, 600, 600}
    Public audiSpuelzeitSonntag() As Short = {600, 600, 600, 600, 600}
    Public audiStartzeitenMontag(4) As Integer
    Public audiStartzeitenDienstag(4) As Integer
    Public audiStartzeitenMittwoch(4) As Integer
    Public audiStartzeitenDonnerstag(4) As Integer
    Public audiStartzeitenFreitag(4) As Integer
    Public audiStartzeitenSamstag(4) As Integer
    Public audiStartzeitenSonntag(4) As Integer
    Public audiDauerMontag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDienstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerMittwoch() As Short = {60, 60, 60, 60, 60}
    Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerFreitag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSamstag() As Short = {60, 60, 60, 60, 60}
    Public audiDauerSonntag() As Short = {60, 60, 60, 60, 60}
End Class

''' <summary>
''' Holds only the seven start-time arrays of cEntwaesserungen, five Integers each, all 0 by
''' default.
''' </summary>
Public Class cEntwaesserungen_Speicher_Tag
    Public audiStartzeitenMontag(4) As Integer
    Public audiStartzeitenDienstag(4) As Integer
    Public audiStartzeitenMittwoch(4) As Integer
    Public audiStartzeitenDonnerstag(4) As Integer
    Public audiStartzeitenFreitag(4) As Integer
    Public audiStartzeitenSamstag(4) As Integer
    Public audiStartzeitenSonntag(4) As Integer
End Class

''' <summary>
''' Holds only the seven six-element time arrays of cTemperaturSensorWarmWasser, without the
''' thresholds or sensor data.
''' </summary>
Public Class cTemperaturSensorWW_Speicher_Tag
    Public audiMesszeitenMontag(5) As Integer
    Public audiMesszeitenDienstag(5) As Integer
    Public audiMesszeitenMittwoch(5) As Integer
    Public audiMesszeitenDonnerstag(5) As Integer
    Public audiMesszeitenFreitag(5) As Integer
    Public audiMesszeitenSamstag(5) As Integer
    Public audiMesszeitenSonntag(5) As Integer
End Class

''' <summary>
''' Running times of a nominal size: bLaufzeit1 opening, bLaufzeit2 closing.
''' </summary>
Public Class cNenngroesse
    ''' <summary>
    ''' Both are Bytes, like bLaufzeitOeffnen and bLaufzeitSchliessen in cC_Ventil, so values fit
    ''' those fields without conversion.
    ''' </summary>
    Public bLaufzeit1 As Byte
    Public bLaufzeit2 As Byte
End Class

''' <summary>
''' One entry of Sprachen.xml: a control name (entries from 200 on) or a message (entries 2 to
''' 201), with its text in each language.
''' </summary>
Public Class cSprachen
    ''' <summary>
    ''' Control names the entry; each of the four language fields holds its text in that language.
    ''' </summary>
    Public Control As String
    Public Deutsch As String
    Public Englisch As String
    Public Französisch As String
    Public Spanisch As String
End Class

''' <summary>
''' One program of the old time switch: ten switching points and the weekdays it runs on.
''' </summary>
Public Class cZeitsteuerung
    ''' <summary>
    ''' Ein, Aus, Stunden, Minuten and Sekunden are parallel arrays of ten (upper bound 9). Index k
    ''' across all five describes one switching point, so they must be changed together.
    ''' </summary>
    Public Ein(9) As CheckState
    Public Aus(9) As CheckState
    Public Stunden(9) As Decimal
    Public Minuten(9) As Decimal
    Public Sekunden(9) As Decimal
    ''' <summary>
    ''' One CheckState per weekday, shared by all ten switching points of the program.
    ''' </summary>
    Public Montag As CheckState
    Public Dienstag As CheckState
    Public Mittwoch As CheckState
    Public Donnerstag As CheckState
    Public Freitag As CheckState
    Public Samstag As CheckState
    Public Sonntag As CheckState
End Class

Public Class cEinstellungen
    ''' <summary>
    ''' A plain Integer, 0 until it is set.
    ''' </summary>
    Public isprach_auswahl As Integer
End Class

Public Class cSchaltpunkt
End Class

Public Class cAnzeige
End Class

''' <summary>
''' Element type of cArchiv.astDruck_Sensoren; it has no fields, so each element carries no data.
''' </summary>
Public Class cDruck_Sensoren
End Class

''' <summary>
''' Element type of cArchiv.astUeberlauf_Sensoren; it has no fields, so each element carries no
''' data.
''' </summary>
Public Class cUeberlauf_Sensoren
End Class
