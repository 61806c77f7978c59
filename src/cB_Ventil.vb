Imports System.Runtime.InteropServices
''' <summary>
''' B valve record, read and written whole over ADS, in the pattern of cC_Ventil: Sequential
''' layout with Pack 1, so field order and types give the controller's byte layout.
''' </summary>
<StructLayout(LayoutKind.Sequential, Pack:=1)> Public Class cB_Ventil
    ''' <summary>
    ''' The nine single-byte fields come first, so with Pack 1 the first array starts at byte offset
    ''' 9. Reordering or retyping any field moves every later offset away from the controller's
    ''' layout.
    ''' </summary>
    Public bVentilNummer As Byte
    Public bKanalNummer As Byte
    Public bSensor_Volumen As Byte
    Public bUeberlauf As Byte
    Public bLaufzeitOeffnen As Byte
    Public bProgramm As Byte
    Public bStartdeltaTemperatur As Byte
    Public bStoppdeltaTemperatur As Byte
    Public bHand As Byte
    ''' <summary>
    ''' Each Spuelmenge array marshals as exactly five Shorts, 10 bytes, so the seven fill offsets 9
    ''' to 78. The initializer only sets the starting values; the marshaled size comes from
    ''' SizeConst.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeMontag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeDienstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeMittwoch() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeDonnerstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeFreitag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeSamstag() As Short = {10, 10, 10, 10, 10}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelmengeSonntag() As Short = {10, 10, 10, 10, 10}
    ''' <summary>
    ''' The seven Spuelzeit arrays follow at offsets 79 to 148, five Shorts each, starting at 600.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitMontag() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitDienstag() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitMittwoch() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitDonnerstag() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitFreitag() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitSamstag() As Short = {600, 600, 600, 600, 600}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiSpuelzeitSonntag() As Short = {600, 600, 600, 600, 600}
    ''' <summary>
    ''' Upper bound 4 gives five elements, matching SizeConst. At four bytes per Integer, the seven
    ''' Startzeiten arrays take 20 bytes each, offsets 149 to 288, and start all zero.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMontag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDienstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenMittwoch(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenDonnerstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenFreitag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSamstag(4) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiStartzeitenSonntag(4) As Integer
    ''' <summary>
    ''' The Dauer arrays occupy offsets 289 to 358 and start at 60.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerMontag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerDienstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerMittwoch() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerDonnerstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerFreitag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerSamstag() As Short = {60, 60, 60, 60, 60}
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public audiDauerSonntag() As Short = {60, 60, 60, 60, 60}
    ''' <summary>
    ''' Upper bound 6 gives the seven elements SizeConst expects. The Integers fill offsets 359 to
    ''' 386, and the seven Shorts of ashDauerRoutine fill 387 to 400.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public aiStartzeitRoutine(6) As Integer
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public ashDauerRoutine(6) As Short
    ''' <summary>
    ''' ByValTStr reserves a fixed field of 11 characters starting at offset 401. The last position
    ''' takes the terminating null, so at most 10 characters of the name are marshaled and longer
    ''' names are cut. The same rule gives sKommentar 49 usable characters.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=11)> Public sName As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=50)> Public sKommentar As String
End Class
