' Holds the shared state of the main form of a program that imports the TwinCAT ADS library. Most
' of it is public arrays: valve, sensor, drainage and warm-water objects, matching Integer
' transfer arrays, Byte arrays for open and closed states, and error arrays with come and go
' times. The arrays run in parallel, so one index addresses the same device in each group, and
' their bounds decide which indices are usable. Field initializers run after the base constructor
' and before InitializeComponent, and Dispose releases the designer's components container.
Imports TwinCAT.Ads

Partial Public Class main
    Inherits System.Windows.Forms.Form

    ' Für das Grundpaket 'REFERENCEN' > 'PLC Interop.Beckhoff (ADS.NET API)' > Hinzufügen (PLC Interop.Beckhoff (ADS.NET API))

    ' Ende
    '_________________________________________
#Region "Grunddeklarationen"

#End Region
#Region "Klassdeklarationen"
    ''' <summary>
    ''' These fixed values are set by field initializers, so they are already in place before
    ''' InitializeComponent runs.
    ''' </summary>
    Public iRoutine_Startzeit_fixwert As Integer = 100000
    Public iRoutine_Dauer_fixwert As Integer = 60

    ''' <summary>
    ''' In Visual Basic the number in an array declaration is the upper bound, not the count, so
    ''' each (50) array holds 51 slots, indices 0 to 50, and any index outside that range throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public astA_Ventil(50) As cA_Ventil
    Public astA_Ventil_ZeitenSpeicher_Tag(2) As cA_Ventil_Speicher_Tag
    Public astB_Ventil_ZeitenSpeicher_Tag(2) As cB_Ventil_Speicher_Tag
    Public astC_Ventil_ZeitenSpeicher_Tag(2) As cC_Ventil_Speicher_Tag
    Public astEntwaesserungen_ZeitenSpeicher_Tag(2) As cEntwaesserungen_Speicher_Tag

    Public astTemperaturSensorWW_ZeitenSpeicher_Tag(2) As cTemperaturSensorWW_Speicher_Tag


    Public astB_Ventil(50) As cB_Ventil
    ''' <summary>
    ''' Bound 10 gives only indices 0 to 10, unlike the 0 to 50 of astB_Ventil; the B-valve open and
    ''' closed transfer and Byte arrays below share this smaller limit.
    ''' </summary>
    Public astB_Ventil_Fuer_Steuerung(10) As cB_Ventil_T
    Public astC_Ventil(50) As cC_Ventil

    Public astVolumenSensoren(50) As cVolumen_Sensoren
    ''' <summary>
    ''' Bound 51 gives 52 slots, and the temperature transfer and error arrays use the same bound,
    ''' so index 51 is valid here but not in the 50-bound valve and volume arrays.
    ''' </summary>
    Public astTemperaturSensoren(51) As cTemperatur_Sensoren

    Public astDruckSensoren(50) As cDruck_Sensoren
    Public astUeberlaufSensoren(50) As cUeberlauf_Sensoren
    Public astNenngroessen(50) As cNenngroesse

    Public aiA_Ventile_uebertragung(50) As Integer
    Public aiB_Ventile_uebertragung(50) As Integer
    Public aiB_Ventile_uebertragung_Fuer_Steuerung(50) As Integer
    Public aiC_Ventile_uebertragung(50) As Integer
    Public aiTemperaturSensoren_uebertragung(51) As Integer
    Public aiVolumenSensoren_uebertragung(50) As Integer
    Public aiEntwaesserungen_uebertragung(50) As Integer
    ''' <summary>
    ''' The warm-water arrays use bound 100 (101 slots), an index range separate from the other
    ''' sensor groups.
    ''' </summary>
    Public aiTemperaturSensorWW_uebertragung(100) As Integer

    Public astFehlermeldungen_A_Ventil(50) As cFehlermeldungen_A_Ventil
    Public astFehlermeldungen_B_Ventil(50) As cFehlermeldungen_B_Ventil
    Public astFehlermeldungen_C_Ventil(50) As cFehlermeldungen_C_Ventil
    Public astFehlermeldungen_TemperaturSensoren(51) As cFehlermeldungen_TemperaturSensoren
    Public astFehlermeldungen_VolumenSensoren(50) As cFehlermeldungen_VolumenSensoren
    Public astFehlermeldungen_Entwaesserungen(50) As cFehlermeldungen_Entwaesserungen
    Public astEntwaesserungen(50) As cEntwaesserungen
    Public astTemperaturSensorWarmWasser(100) As cTemperaturSensorWarmWasser
    '______________________________________________________________________________________________
    'Ventile
    Public aiA_Ventil_offen_uebertragung(50) As Integer
    Public aiA_Ventil_zu_uebertragung(50) As Integer
    'B-Ventile
    Public aiB_Ventil_offen_uebertragung(10) As Integer
    Public aiB_Ventil_zu_uebertragung(10) As Integer
    'C- Ventile 
    Public aiC_Ventil_offen_uebertragung(50) As Integer
    Public aiC_Ventil_zu_uebertragung(50) As Integer
    ' Sensoren
    Public aiFehler_VolumenSensorenl_uebertragung(50) As Integer
    Public aiFehler_TemperaturSensoren_uebertragung(51) As Integer
    Public aiFehler_TemperaturSensorenWarmWasser_uebertragung(100) As Integer
    ''' <summary>
    ''' These threshold and disinfection transfer arrays are Integer, while the matching bMin, bMax
    ''' and bThermische arrays further down are Byte and hold only 0 to 255.
    ''' </summary>
    Public bMinTemperaturschwelle_ue_TWW(100) As Integer
    Public bMaxTemperaturschwelle_ue_TWW(100) As Integer
    Public bThermischeDesinfektion_ue_TWW(100) As Integer
    'Entwasserungen & Zugaben
    Public aiEntwaesserungen_offen_uebertragung(50) As Integer
    Public aiEntwaesserungen_zu_uebertragung(50) As Integer
    Public iDB_Entwaesserung_uebertragen(50) As Integer
    Public DB_E_z_ue(50) As Integer

    ''' <summary>
    ''' Open and closed states are kept as Byte values, 0 to 255, not Boolean.
    ''' </summary>
    Public abA_Ventil_offen(50) As Byte
    Public abA_Ventil_zu(50) As Byte
    Public abB_Ventil_offen(10) As Byte
    Public abB_Ventil_zu(10) As Byte
    Public abC_Ventil_offen(50) As Byte
    Public abC_Ventil_zu(50) As Byte

    ' Sensoren
    Public asVolumenSensor_volumen(50) As Single
    Public asTemperaturSensor_Temperatur(51) As Single
    Public asTemperaturSensorWarmWasser_Temperatur(100) As Single

    Public bConnect As Byte = 0
    Public bOnline As Byte = 0

    'Fehlvariablen
    Public aiFehler_A_Ventil_ueberagung(50) As Integer
    Public aiFehler_A_Ventil_alterWert(50) As Integer

    ''' <summary>
    ''' Despite the ai prefix these old-value arrays are Byte, so they hold only 0 to 255, unlike
    ''' the Integer old-value arrays of the valves.
    ''' </summary>
    Public aiFehler_TemperaturSensorenl_alterWert(51) As Byte
    Public aiFehler_VolumenSensoren_alterWert(50) As Byte
    Public aiFehler_Entwaesserungen_alterWert(50) As Byte

    Public aiFehler_A_Ventil_Stoerung(50) As Integer
    Public Fehler_alt_a(50) As Integer
    Public aiFehler_B_Ventil_ueberagung(50) As Integer
    Public Fehler_b(50) As Integer
    Public aiFehler_Allgemein_Stoerung(50) As Integer

    Public aiFehler_B_Ventil_ZeitKommt_D(50) As Integer
    Public aiFehler_B_Ventil_ZeitKommt_T(50) As Integer
    Public aiFehler_B_Ventil_ZeitGeht_D(50) As Integer
    Public aiFehler_B_Ventil_ZeitGeht_T(50) As Integer
    Public aiFehler_B_Ventil_Stoerung(50) As Integer

    Public aiFehler_Entwaesserungen_ZeitKommt_D(50) As Integer
    Public aiFehler_Entwaesserungen_ZeitKommt_T(50) As Integer
    Public aiFehler_Entwaesserungen_ZeitGeht_D(50) As Integer
    Public aiFehler_Entwaesserungen_ZeitGeht_T(50) As Integer
    Public aiFehler_Entwaesserung_uebertragung(50) As Integer

    Public aiFehler_B_Ventil_alterWert(50) As Integer

    Public aiFehler_C_Ventil_ueberagung(50) As Integer
    Public Fehler_c(50) As Integer

    Public aiFehler_C_Ventil_ZeitKommt_D(50) As Integer
    Public aiFehler_C_Ventil_ZeitKommt_T(50) As Integer
    Public aiFehler_C_Ventil_ZeitGeht_D(50) As Integer
    Public aiFehler_C_Ventil_ZeitGeht_T(50) As Integer
    Public aiFehler_C_Ventil_Stoerung(50) As Integer

    Public aiFehler_C_Ventil_alterWert(50) As Integer

    'Temperaturfehler

    Public aiFehler_TemperaturSensoren_ueberagung(51) As Integer
    Public Fehler_st(51) As Integer

    Public aiFehler_TemperaturSensoren_ZeitKommt_D(51) As Integer
    Public aiFehler_TemperaturSensoren_ZeitKommt_T(51) As Integer
    Public aiFehler_TemperaturSensoren_ZeitGeht_D(51) As Integer
    Public aiFehler_TemperaturSensoren_ZeitGeht_T(51) As Integer

    Public aiFehler_TemperaturSensor_Stoerung(51) As Integer

    Public aiFehler_TemperaturSensor_alterWert(51) As Integer

    ' Volumen 

    Public aiFehler_VolumenSensoren_ueberagung(51) As Integer
    Public Fehler_sv(50) As Integer

    Public aiFehler_VolumenSensor_ZeitKommt_D(50) As Integer
    Public aiFehler_VolumenSensor_ZeitKommt_T(50) As Integer
    Public aiFehler_VolumenSensor_ZeitGeht_D(50) As Integer
    Public aiFehler_VolumenSensor_ZeitGeht_T(50) As Integer
    Public aiFehler_VolumenSensor_bStoerung(50) As Integer

    Public aiFehler_VolumenSensor_alterWert(50) As Integer

    ''' <summary>
    ''' Starts at 1 rather than 0.
    ''' </summary>
    Public iFehler_nummer As Integer = 1


    ' Fehlerbehandlung aktuellste Fehlermeldung

    Public Fehler_a_ZeitKommt_D(50) As Integer
    Public Fehler_a_ZeitKommt_T(50) As Integer
    Public Fehler_a_ZeitGeht_D(50) As Integer
    Public Fehler_a_ZeitGeht_T(50) As Integer

    ''' <summary>
    ''' Byte flags with an initializer start as shown: bFehler_behoben and bHandbetrieb at 1, and
    ''' bConnect and bOnline above at 0. Fields without one start at 0.
    ''' </summary>
    Public bFehler_behoben As Byte = 1


    Public bMinTemperaturschwelle_WarmWasser(100) As Byte
    Public bMaxTemperaturschwelle_WarmWasser(100) As Byte
    Public bThermischeDesinfektion_WarmWasser(100) As Byte

    Public bHandbetrieb As Byte = 1

    Public astSchaltpunkt(10) As cSchaltpunkt
    Public astZeitsteuerung(10) As cZeitsteuerung
    ''' <summary>
    ''' Two tables of 3051 entries each (bound 3050) with the same element type, so both can be read
    ''' with the same index.
    ''' </summary>
    Public astSprachen(3050) As cSprachen
    Public astSprachen2(3050) As cSprachen
    ''' <summary>
    ''' Bound 7 gives eight slots, 0 to 7.
    ''' </summary>
    Public asTage(7) As String
    Public iVentilIndex As Integer = 1


    Public stAnzeige(10) As cAnzeige

    Public asSpracharray(200) As String
    Public asLaufzeit(50) As String
    Public test As Int16 = 16
    ' CPU Last 
    Public x1 As Integer = 0
    Public x2 As Integer = 0
    Public x3 As Integer = 0
    Public x4 As Integer = 0
    Public x5 As Integer = 0
    Public x6 As Integer = 0
    Public x7 As Integer = 0

    ''' <summary>
    ''' Bound 170 gives 171 channel numbers, while iKanalVolumen below has 162 slots, so entries
    ''' read by the same index must stay within 0 to 161.
    ''' </summary>
    Public aiKanalnummern(170) As Integer

    Public iKanalVolumen(161) As Integer

    ''' <summary>
    ''' The Hashtable stores keys and values as Object, so readers must cast what they get back.
    ''' meClientSize starts as an empty 0 by 0 Size.
    ''' </summary>
    Public htControls As New Hashtable()
    Public meClientSize As New Size
    Public iReset_uebernommen As Integer = 0

    Public stEinstellung As cEinstellungen
    Public iProgrammTyp As Integer
    Public iZaehler3 As Integer
    Public bStoermeldung As Byte
    Public bBetriebsartHand As Byte
    Public bBlinken As Byte
    Public bTWK As Byte
    Public bGlobal_Hand As Byte
    ''' <summary>
    ''' A Bitmap field is Nothing until assigned, so it must be set before anything draws with it.
    ''' </summary>
    Public bmFormImage As Bitmap
    Public aiFehler_Allgemeinl_alterWert As Byte

    ' ADS-Handles
    Public iQuit As Integer
    Public iWerkseinstellung_uebertragung As Integer
    Public iGlobalHand_uebertragung As Integer
    Public iSpuelung_uebertragen As Integer
    Public iIp_AdresseNeu_uebertragung As Integer
    Public iSubnetzmaskeNeu_uebertragung As Integer
    Public iStandardgatewayNeu_uebertragung As Integer
    Public bIpUebernehmen_ueber As Integer
    Public iNameNeu_uebertragung As Integer
    Public iAMSNeu_uebertragung As Integer
#End Region
#Region "Generated Region"
    ''' <summary>
    ''' MyBase.New runs first, then this class's field initializers, and only then
    ''' InitializeComponent, so the designer code already sees the initialized values.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Alle Initialisierungen werden nach dem Aufruf von InitializeComponent() vorgenommen.

    End Sub
    'Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; when the finalizer calls in,
        ' managed components are left alone.
        If disposing Then
            ' The Nothing check avoids a NullReferenceException when the components container was
            ' never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs for both values of disposing, so the form always releases its own
        ' resources and window handle.
        MyBase.Dispose(disposing)
    End Sub


    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer
#End Region
End Class
