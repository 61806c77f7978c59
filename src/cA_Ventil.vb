' Holds one valve's configuration as a class whose public fields are laid out for marshaling to
' and from a fixed-size unmanaged block, with no padding between fields. The block has per-valve
' bytes, then five-slot tables for each weekday, then scalar limits, then seven-entry routine
' tables and two fixed-width strings. Equals compares an instance with another one field by field
' and stops at the first difference.
Imports System.Runtime.InteropServices
''' <summary>
''' Sequential layout with Pack 1 puts every field at the running sum of the sizes before it, so
''' reordering, inserting or resizing a field moves the offset of every field behind it.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cA_Ventil


#Region "Variablen"
    ''' <summary>
    ''' The twelve single-byte fields from here through bHand fill offsets 0 to 11.
    ''' </summary>
    Public bVentilNummer As Byte
    Public bKanalNummer As Byte
    Public bSensorVolumen As Byte
    Public bSensor_Temperatur_Eingang As Byte
    Public bSensor_Temperatur_Ausgang As Byte

    Public bzugeordnetesB_Ventil As Byte             ' 0=deaktiviert 
    '1-8=Bvenitlnummer , wird benötigt bei Druckbehälterkanäle
    Public bLaufzeitOeffnen As Byte
    Public bLaufzeitSchliessen As Byte
    Public bProgramm As Byte
    ''' <summary>
    ''' Fields with an initializer start from that value on a new instance; the others start at
    ''' zero.
    ''' </summary>
    Public bStartdeltaTemperatur As Byte = 25
    Public bStoppdeltaTemperatur As Byte = 23

    Public bHand As Byte = 0

    ''' <summary>
    ''' Five Short slots per weekday, seven days, 70 bytes from offset 12; each initializer lists
    ''' exactly five values to match SizeConst.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, 10}

    ''' <summary>
    ''' The bound 4 gives indices 0 to 4, five elements matching SizeConst 5; all start at zero; the
    ''' block occupies 70 bytes from offset 82.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitMontag(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitDienstag(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitMittwoch(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitDonnerstag(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitFreitag(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitSamstag(4) As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitSonntag(4) As Short

    ''' <summary>
    ''' Integer slots take 4 bytes each, so the seven days cover 140 bytes from offset 152.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMontag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDienstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMittwoch(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDonnerstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenFreitag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSamstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSonntag(4) As Integer

    ''' <summary>
    ''' These start at 60 per slot and fill 70 bytes from offset 292.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerMontag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerDienstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerMittwoch() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerFreitag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerSamstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerSonntag() As Short = {60, 60, 60, 60, 60}


    ''' <summary>
    ''' Two bytes at offset 362; Equals does not compare this field, so objects that differ only
    ''' here count as equal.
    ''' </summary>
    Public Reserve As Short

    ''' <summary>
    ''' Offsets 364 and 368, four bytes each.
    ''' </summary>
    Public iSperrzeit_start As Integer = 80000
    Public iSperrzeit_stopp As Integer = 230000
    ''' <summary>
    ''' Offsets 372 and 374, two bytes each.
    ''' </summary>
    Public iMaxSpuelzeit As Short = 600
    Public iTAbsolut As Short 'Spülzeit max.


    ''' <summary>
    ''' Seven entries each, indices 0 to 6: 28 bytes from offset 376 and 14 bytes from offset 404;
    ''' Equals checks each index by a literal, so a size change must be repeated there.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public aiStartzeitRoutine(6) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public ashDauerRoutine(6) As Short

    ''' <summary>
    ''' ByValTStr reserves a fixed buffer of SizeConst characters that ends in a null terminator, so
    ''' sName holds at most 10 characters and sKommentar 49; under the attribute's default Ansi
    ''' character set they take 11 and 50 bytes from offset 418, for 479 bytes in all.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String

#End Region

#Region "Properties"


#End Region

#Region "Methoden"
    ''' <summary>
    ''' Takes a cA_Ventil and is not declared Overrides, so code that calls Object.Equals or uses
    ''' hashing does not reach this comparison. It returns False at the first differing field and
    ''' True only after all compared fields match.
    ''' </summary>
    Public Function Equals(ByVal x As cA_Ventil) As Boolean


        ' Passing Nothing makes this first field access throw NullReferenceException, since x is
        ' never checked.
        If bVentilNummer <> x.bVentilNummer Then Return False
        If bKanalNummer <> x.bKanalNummer Then Return False
        If bSensorVolumen <> x.bSensorVolumen Then Return False

        If bSensor_Temperatur_Eingang <> x.bSensor_Temperatur_Eingang Then Return False
        If bSensor_Temperatur_Ausgang <> x.bSensor_Temperatur_Ausgang Then Return False
        If bzugeordnetesB_Ventil <> x.bzugeordnetesB_Ventil Then Return False

        If bLaufzeitOeffnen <> x.bLaufzeitOeffnen Then Return False
        If bLaufzeitSchliessen <> x.bLaufzeitSchliessen Then Return False
        If bProgramm <> x.bProgramm Then Return False

        If bStartdeltaTemperatur <> x.bStartdeltaTemperatur Then Return False
        If bStoppdeltaTemperatur <> x.bStoppdeltaTemperatur Then Return False
        If bHand <> x.bHand Then Return False

        Dim i As Integer

        ' Bounds come from x's Monday array and are applied to all fourteen day arrays of both
        ' objects, so every day array on both sides must have at least that many elements; with
        ' the five-element arrays, i runs 0 to 4.
        For i = LBound(x.audiSpuelmengeMontag) To UBound(x.audiSpuelmengeMontag)
            If audiSpuelmengeMontag(i) <> x.audiSpuelmengeMontag(i) Then Return False
            If audiSpuelmengeDienstag(i) <> x.audiSpuelmengeDienstag(i) Then Return False
            If audiSpuelmengeMittwoch(i) <> x.audiSpuelmengeMittwoch(i) Then Return False
            If audiSpuelmengeDonnerstag(i) <> x.audiSpuelmengeDonnerstag(i) Then Return False
            If audiSpuelmengeFreitag(i) <> x.audiSpuelmengeFreitag(i) Then Return False
            If audiSpuelmengeSamstag(i) <> x.audiSpuelmengeSamstag(i) Then Return False
            If audiSpuelmengeSonntag(i) <> x.audiSpuelmengeSonntag(i) Then Return False
        Next

        ' With the zero-filled defaults, two fresh instances pass this loop and the next; only the
        ' Spuelmenge and Dauer tables start non-zero.
        For i = LBound(x.audiSpuelzeitMontag) To UBound(x.audiSpuelzeitMontag)
            If audiSpuelzeitMontag(i) <> x.audiSpuelzeitMontag(i) Then Return False
            If audiSpuelzeitDienstag(i) <> x.audiSpuelzeitDienstag(i) Then Return False
            If audiSpuelzeitMittwoch(i) <> x.audiSpuelzeitMittwoch(i) Then Return False
            If audiSpuelzeitDonnerstag(i) <> x.audiSpuelzeitDonnerstag(i) Then Return False
            If audiSpuelzeitFreitag(i) <> x.audiSpuelzeitFreitag(i) Then Return False
            If audiSpuelzeitSamstag(i) <> x.audiSpuelzeitSamstag(i) Then Return False
            If audiSpuelzeitSonntag(i) <> x.audiSpuelzeitSonntag(i) Then Return False
        Next

        For i = LBound(x.audiStartzeitenMontag) To UBound(x.audiStartzeitenMontag)
            If audiStartzeitenMontag(i) <> x.audiStartzeitenMontag(i) Then Return False
            If audiStartzeitenDienstag(i) <> x.audiStartzeitenDienstag(i) Then Return False
            If audiStartzeitenMittwoch(i) <> x.audiStartzeitenMittwoch(i) Then Return False
            If audiStartzeitenDonnerstag(i) <> x.audiStartzeitenDonnerstag(i) Then Return False
            If audiStartzeitenFreitag(i) <> x.audiStartzeitenFreitag(i) Then Return False
            If audiStartzeitenSamstag(i) <> x.audiStartzeitenSamstag(i) Then Return False
            If audiStartzeitenSonntag(i) <> x.audiStartzeitenSonntag(i) Then Return False
        Next

        For i = LBound(x.audiDauerMontag) To UBound(x.audiDauerMontag)
            If audiDauerMontag(i) <> x.audiDauerMontag(i) Then Return False
            If audiDauerDienstag(i) <> x.audiDauerDienstag(i) Then Return False
            If audiDauerMittwoch(i) <> x.audiDauerMittwoch(i) Then Return False
            If audiDauerDonnerstag(i) <> x.audiDauerDonnerstag(i) Then Return False
            If audiDauerFreitag(i) <> x.audiDauerFreitag(i) Then Return False
            If audiDauerSamstag(i) <> x.audiDauerSamstag(i) Then Return False
            If audiDauerSonntag(i) <> x.audiDauerSonntag(i) Then Return False
        Next

        ' The empty Then branch with Else Return False has the same effect as the <> tests above:
        ' equal values fall through to the next check.
        If iSperrzeit_start = x.iSperrzeit_start Then
        Else : Return False
        End If

        If iSperrzeit_stopp = x.iSperrzeit_stopp Then
        Else : Return False
        End If

        If iMaxSpuelzeit = x.iMaxSpuelzeit Then
        Else : Return False
        End If

        If iTAbsolut = x.iTAbsolut Then
        Else : Return False
        End If


        ' Indices 0 to 6 are written out, so these checks read exactly seven entries regardless of
        ' the arrays' actual length.
        If aiStartzeitRoutine(0) <> x.aiStartzeitRoutine(0) Then Return False
        If aiStartzeitRoutine(1) <> x.aiStartzeitRoutine(1) Then Return False
        If aiStartzeitRoutine(2) <> x.aiStartzeitRoutine(2) Then Return False
        If aiStartzeitRoutine(3) <> x.aiStartzeitRoutine(3) Then Return False
        If aiStartzeitRoutine(4) <> x.aiStartzeitRoutine(4) Then Return False
        If aiStartzeitRoutine(5) <> x.aiStartzeitRoutine(5) Then Return False
        If aiStartzeitRoutine(6) <> x.aiStartzeitRoutine(6) Then Return False

        If ashDauerRoutine(0) <> x.ashDauerRoutine(0) Then Return False
        If ashDauerRoutine(1) <> x.ashDauerRoutine(1) Then Return False
        If ashDauerRoutine(2) <> x.ashDauerRoutine(2) Then Return False
        If ashDauerRoutine(3) <> x.ashDauerRoutine(3) Then Return False
        If ashDauerRoutine(4) <> x.ashDauerRoutine(4) Then Return False
        If ashDauerRoutine(5) <> x.ashDauerRoutine(5) Then Return False
        If ashDauerRoutine(6) <> x.ashDauerRoutine(6) Then Return False

        ' VB's string operators treat Nothing and an empty string as equal, and the project's
        ' Option Compare setting decides whether case differences count.
        If sName <> x.sName Then Return False
        If sKommentar <> x.sKommentar Then Return False

        ' Reached only when every compared field, array element and string matched.
        Return True

    End Function


#End Region

#Region "Internal Methods"


#End Region

End Class
