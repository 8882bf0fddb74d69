' Holds the program's shared state: seven fixed record layouts, H-prefixed variables named after
' their fields, processing-code constants with their lookup tables, message texts, amount limits,
' and scratch values for sorting, settlement, screen layout and printing. Every member is Public
' in a Module, so all routines share one copy. Loading another record into a structure or its
' mirror variables replaces what the previous caller left there, so values must be set before the
' routines that read them run. Each structure ends in a filler string sized so that its fields add
' up exactly to the matching record-length constant; the structure comments trace the sums byte by
' byte.
Option Strict On
Option Explicit On

''' <summary>
''' Module members are implicitly Shared and can be reached from anywhere in the project without a
''' qualifier. The field initializers (arrays, New String, CDate) run once, when the module is first
''' touched. If one of them throws, the runtime reports a TypeInitializationException and the module
''' stays unusable for the rest of the process.
''' </summary>
Module H5PKonst

    ' Programm-Identder, Menü Hilfe, Info über "Test"-Version des Programms
    Public Const HVersionMET As String = "T"
    Public Const HProgVer As String = "HAUS6.17.1 Test  "
    Public Const HVers1 As String = "Testversion vom 25.06.2023"

    ' Für 13.12.2021  Wasserdaten eingefügt

    ' gemäß VB Haus6Climn.vb am 21.09.2019
    ' Tastencode von KeyDown übertragen
    Public Hilfe As String

    ' Für H6ClasPrint
    Public ZKeyPress As Integer
    ''' <summary>
    ''' MsgBoxResult is an enumeration over Integer. Under Option Strict, a plain Integer can only
    ''' be stored here through CType(..., MsgBoxResult), while MsgBox already returns this type. The
    ''' default 0 matches no button result, since Ok is 1.
    ''' </summary>
    Public result As MsgBoxResult '= ja letztendlich ein INTEGER
    ' Deklariert für Formular-Steuerung (Spalten rücken nach Datensatz-Ansicht oder -Verarbeitung)
    Public Hilf1 As Decimal 'Ab- oder Rückrechnung
    Public Hilf2 As Decimal
    Public Hilf3 As Decimal 'Rückzahlung
    Public Hilf4 As Decimal 'Auto Vorjahreszeitr.
    Public Hilf5 As Decimal 'Noch Soll
    Public Hilf6 As Decimal 'Auto EL im letzten Monat gemäß Miete
    ''' <summary>
    ''' HText1 to HText5 are message texts assembled at run time and start as Nothing. The &amp;
    ''' operator treats Nothing as an empty text, so an unset entry silently adds nothing to a
    ''' combined message instead of failing.
    ''' </summary>
    Public HText1 As String 'Meldung für Eht bei Verarbeitung Einzahlungen
    Public HText2 As String 'Meldung für Eht bei Verarbeitung Mieterzahlungen
    Public HText3 As String
    Public HText4 As String 'Meldung für Aufruf Eigentümer- oder Mieterkontoauszug für Ehts im Sa
    Public HText5 As String 'Meldung für Aufruf Eigentümer- oder Mieterkontoauszug für Ehts ges
    ' Menütexte Kontoauszüge
    Public HMnuAusKontoTextM As String = "Kontoauszüge für Mieter"
    Public HMnuAusKontoTextE As String = "Kontoauszüge für Woh.-Eigentümer"
    ' Anzahl Buchungssätze für Kontoauszug und Buchungslisten (Abrechnungs-Kto 6,Werbungs-Kto 7)
    Public Z1 As Integer 'Anzahl Sätze Ehts
    Public Z2 As Integer 'Anzahl Datensätze aktuelles Jahr
    Public Z3 As Integer 'Anzahl Datensätze Vorjahr
    Public Z4 As Integer 'Anzahl Datensätze 2 Jahre zurück
    Public Z5 As Integer 'Anzahl Datensätze 3 Jahre zurück
    ''' <summary>
    ''' HSortSpalte is a Short, so it cannot hold a column index above 32767. Under Option Strict an
    ''' Integer index needs CShort before it is stored. The two String fields that follow hold the
    ''' title and text shown for the chosen sort column.
    ''' </summary>
    Public HSortSpalte As Short 'Für gewählte Spalten-Sortierung ListView mit Anzeige von Spalte 1-3 Stellen
    Public HSortSpalte1 As String 'Für gewählte Spalten-Sortierung ListView mit AnzeigeTitel
    Public HSortSpalte2 As String 'Für gewählte Spalten-Sortierung ListView mit Anzeige
    ''' <summary>
    ''' These sort helpers are Strings, so any digits they carry sort character by character. As
    ''' text, "10" orders before "9"; numbers therefore need equal width with leading zeros, such as
    ''' "09" and "10", to sort in numeric order.
    ''' </summary>
    Public HZwIBANSortAb As String '(Absteigend) Sortierhilfe ALL-Bank-IBAN-Datei
    Public HZwAlphaCode As String 'Sortierung Alphafeld durch WSC
    Public HZwAlphaCodeSortAb As String '(absteigend) Sortierhilfe bei StammdatenEhten "Angezeigt Sortieren nach Daten aus Alphacode"
    Public HZwStaEhtNr12SortAuf As String 'Für Sortierung Ehten
    Public HZwStaEhtNr12SortAb As String
    Public HZwZalDatSortAuf As String 'Für Sortierung Zahlungen
    Public HZwZalDatSortAb As String
    Public HZwZalAbMoSortAuf As String
    Public HZwZalAbMoSortAb As String
    ' Für Sortierung beim Aufbauen der Tabelle zum Anzeigen in ListView
    Public HSortBetrAuf As Decimal
    Public HSortBetrAb As Decimal
    Public HSortBetrAusgabeStr As String 'Ausgabestring nach Verarbeitung mit HSortBetrAuf/HSortBetrAb
    Public HSortAlphaFeldAbVorgabe As String '(absteigend) nach Vorgabe
    Public HSortAlphaFeldAbAusgabe As String '(absteigend) für Ausgabe
    ' Für Text bei Verarbeitung (Z. B. sortieren ..)
    Public HColTextGes As String
    Public HColTextOhneSortPfeil As String
    Public HColZeichenRechts As String = Nothing
    ' Für Markieren der Zeile beim Verändern der Spalte sowie für Sortier-Richtung nach Pfeil oben/unten
    Public Const HPfeilZeileMarkiert As String = "►"
    Public HPfeilSortAuf As String = "▲" '"▲" alternativ "↑"
    ''' <summary>
    ''' HPfeilSortAb is declared As Object although it holds a string. Under Option Strict every use
    ''' as text therefore needs CStr or DirectCast(..., String). Comparing it with = against a
    ''' String is rejected by the compiler until one of those conversions is applied.
    ''' </summary>
    Public HPfeilSortAb As Object = "▼" '"▼" alternativ "↓"
    ''' <summary>
    ''' Declares two String fields on one line, both explicitly Nothing. The &amp; operator treats
    ''' them as empty until some routine assigns them.
    ''' </summary>
    Public HZwZalEhtNr12SortAuf As String = Nothing, HZwZalEhtNr12SortAb As String = Nothing
    ''' <summary>
    ''' HZwSortEndeString is twenty capital Z characters. In ordinal comparison, any text starting
    ''' with a character below 'Z' orders before it. Lowercase letters and letters with umlauts have
    ''' higher character codes and order after it, so it sits above upper-case text only.
    ''' </summary>
    Public HZwSortEndeString As String = New String("Z"c, 20)

    ' Index der Spalten Listview um in allen Spalten sortieren und aktualisieren zu können
    ' Index angepasst bei gewünschtem Einblenden/Ändern von Views
    Public HListViewAnwNrIndex As Integer
    Public HListViewObjNrIndex As Integer
    Public HListViewEhtNrIndex As Integer
    Public HListViewAnzeigeIndex As Integer
    Public HListViewVKtoNrIndex As Integer

    ' ------   Bankkonto-Bildschirm   (k6kursub.vb) ----
    ' Bankkonto-Anzeige nach Auswahl in Tool-Komboboxen
    ' Standard-Belegung  Anzeige-Bankkonto und Ausgabe als PDF
    ' Bank-Konto-Bildschirm erfassen von/bis Datum gewähltes Jahr
    '  Zahl1  =Ausgabemöglichkeit   5-Jahres-Uebersicht
    Public HBkVonDatumZahl1String As String
    Public HBkBisDatumZahl1String As String
    ' Bank-Konto-Bildschirm erfassen von/bis Datum gewähltes Zeitraum / Zahl2 = Ausgabemöglichkeit 
    Public HBkVonDatumZahl2String As String
    Public HBkBisDatumZahl2String As String
    ' Bank-Konto-Bildschirm erfassen von/bis Datum gewähltes Quartal / Zahl3  = Ausgabemöglichkeit 
    Public HBkVonDatumZahl3String As String
    Public HBkBisDatumZahl3String As String
    ' Von/Bis-Datum Bankkontoauszüge
    Public HBkVonDatumZahl4String As String
    Public HBkBisDatumZahl4String As String

    ' Bank-Konto-Bildschirm erfassen von/bis Datum 5-Jahres-Uebersicht / Zahl5 = Ausgabemöglichkeit 
    Public HBkVonDatumZahl5String As String
    Public HBkBisDatumZahl5String As String

    ' Bank-Konto-Kontoauszug von/bis Datum letzte 7 Tage / Zahl6 = Ausgabemöglichkeit
    Public HBkVonDatumZahl6String As String
    Public HBkBisDatumZahl6String As String

    ''' <summary>
    ''' HBkAkt1 to HBkAkt6 are Decimal and start at 0. Their numbering runs to six, like the six
    ''' bank blocks of the house record (ObjBkAnf1 to ObjBkAnf6 and the fields that follow each).
    ''' </summary>
    Public HBkAkt1 As Decimal
    Public HBkAkt2 As Decimal
    Public HBkAkt3 As Decimal
    Public HBkAkt4 As Decimal
    Public HBkAkt5 As Decimal
    Public HBkAkt6 As Decimal
    ''' <summary>
    ''' HBkBevBank16 and HBK are Short, as are the bank numbers stored in the records: ZalBk and
    ''' EhtKautAlt01Bank to EhtKautAlt10Bank. Values can move between them without conversion, but
    ''' an Integer needs CShort under Option Strict.
    ''' </summary>
    Public HBkBevBank16 As Short
    Public HBK As Short
    ''' <summary>
    ''' The house record keeps the bank name in 30 characters, the holder in 27, the IBAN in 30 and
    ''' the BIC in 20. A value held here that is longer than its record field loses its tail when it
    ''' is written into the record.
    ''' </summary>
    Public HGewBkBez As String
    Public HGewBkKtoInh As String
    Public HGewBkIBAN As String 'IBAN Nr
    Public HGewBkBIC As String 'BIC=Nr
    ' Für Textausgabe (Zwischen)
    Public IndBuTexte As Short
    Public HBuTextSp As Boolean 'Für Spargiro, False = Zahlungseingang

    ' Bildschirm-Erfassungsmaske(BsController.vb / BsLoader.vb/ BsSub.vb/ BsLeseStamm.vb)
    ' Weiterverarbeitung auch bei gleichem Namen in anderen Dateien
    Public H6Lw As String
    Public Haus6ProgLw As String 'Haus6ProgLw = H6Lw + "H6PROG.EXE"
    Public Haus6DatenLw As String 'Haus6DatenLw = H6Lw + "HAUS6DATEN\"
    ''' <summary>
    ''' These Short fields carry house, account, bank and unit numbers. Under Option Strict an
    ''' Integer must go through CShort, which throws OverflowException above 32767.
    ''' </summary>
    Public HUebergabeObjNr As Short
    Public HUebergabeVKtoNr As Short
    Public HUebergabeBk As Short
    Public HUebergabeEht1Nr As Short
    Public HUebergabeEht2Nr As Short

    ' Für Menü Sichern
    ' und Tabelle mit Anzahl Stammdaten und Buchungen
    Public HAufrufEhtSuAbr As String
    Public HAufrufObj1Anz As String
    Public HAufrufEhtAnz As String
    Public HAufrufJourAnz As String
    Public HAufrufObjAuAnz As String
    Public HAufrufKontoAnz As String

    ' Für Menüs Anzeige-Ehten 
    Public Const HAnzNeuText As String = "Anzeige neu"
    '
    ' Transportdateien, abweichender Namen
    Public HComDia1 As String
    ' Für  H6Abrechnung.vb geändert 17.08.2017 und H6Abr6St.vb am 20.08.2017
    ' Rückzahlung (früher Einzahlung) für Ab- und Rückrechnung   "1" gemäß Monatssumme
    '                "2" für Auszahlung bei RRbeh = True (bei Wohn.Rückzahlung keine vorgesehen)
    Public HAbr1PE As String
    Public H3FormAbr As String
    ' Für Formular-Steuerung (Sp/Sp) 67St
    Public HAbrLblOben1 As String

    ' Für Formular-Steuerung (Sp/Sp) bei Ab- und Rückrechnung
    Public HAbr2RueckSu1 As Decimal
    Public HAbr2RueckSu2 As Decimal
    Public HAbr2RueckSu3 As Decimal
    Public HAbr2RueckSu4 As Decimal
    ' Für Formular-Steuerung (Sp/Sp) bei Einzelrückrechnung mit Jahresabrechnung
    Public HEinzRueckSu1AbrJ As Decimal
    Public HEinzRueckSu1VorJ As Decimal
    Public HEinzRueckSu2AbrJ As Decimal
    Public HEinzRueckSu2VorJ As Decimal
    Public HEinzRueckSu3AbrJ As Decimal
    Public HEinzRueckSu3VorJ As Decimal
    Public HEinzRueckSu4AbrJ As Decimal
    Public HEinzRueckSu4VorJ As Decimal

    'Betrag der Rückzahlung (Bsp 67St./Z1) abhängig von Abr1PE
    Public HRueckAuft1 As Decimal
    Public HRueckAuft2 As Decimal
    Public HRueckAuft3 As Decimal
    Public HRueckAuft4 As Decimal
    ''' <summary>
    ''' An upper bound of 4 gives each array five elements, indices 0 to 4. A loop For i = 1 To 4
    ''' fills four of them and leaves index 0 at its default. Both arrays have the same bound, so
    ''' one index addresses matching slots.
    ''' </summary>
    Public TAuftVKtoNr4(4) As Short
    Public TAuftVKtoSu4(4) As Decimal

    ' Für Ab-/Rückrechnung   "1" gemäß Monatssumme
    '                        "2" für Auszahlung bei RRbeh = True
    Public HZRueckBew1 As Short 'Zeile bewerten, gemäß Belegung GewBkNr, also mit oder ohne Bankkonto-Verarbeitung
    Public HZRueckBew2 As Short
    Public HZRueckBew3 As Short
    Public HZRueckBew4 As Short
    ' Für Rückzahlung (Bewertung Feld1)           Für Rückzahlung (Bewertung Feld12)
    Public HSuRueckEnt1 As Decimal '             Auszahlung-E, nur bei E und "1" für aktuelles Jahr
    Public HSuRueckEnt2 As Decimal '             Zahlung-B und "2" für letztes Jahr
    Public HSuRueckEnt3 As Decimal '             Zahlung-B und "3" für vorletztes Jahr
    Public HSuRueckEnt4 As Decimal '             Zahlung-B und "4" für vorvorletztes Jahr
    ' Für Sonderzinsertrag      (Bewertung Feld2)        Für Rückzahlung (Bewertung Feld2)
    Public HSuZiErtr1 As Decimal '               Zinsertrag-E               Zahlung-B und "5" 
    Public HSuZiErtr2 As Decimal '               Zinsertrag-E               Zahlung-B und "6" 
    Public HSuZiErtr3 As Decimal '               Zinsertrag-E               Zahlung-B und "7" 
    Public HSuZiErtr4 As Decimal
    ' Für Sonderzinsertrag           (Bewertung Feld2)
    Public HSuSoErtr1 As Decimal '               SonderZinsertrag-E         Zahlung-B und "8"
    Public HSuSoErtr2 As Decimal '               SonderZinsertrag-E         Zahlung-B und "9"
    Public HSuSoErtr3 As Decimal '               SonderZinsertrag-E         Zahlung-B und "10"
    Public HSuSoErtr4 As Decimal '               SonderZinsertrag-E         Zahlung-B und "11"
    'Testweise ab 10.09.2021 (Bewertung Feld0 bis11)                       Zahlung-B und "12" bis "15"
    Public HSuRueckEnt1Arbeit2 As Decimal
    Public HSuRueckEnt1Arbeit3 As Decimal
    Public HSuRueckEnt1Arbeit4 As Decimal
    Public HSuRueckEnt2Arbeit2 As Decimal
    Public HSuRueckEnt2Arbeit3 As Decimal
    Public HSuRueckEnt2Arbeit4 As Decimal
    Public HSuRueckEnt3Arbeit2 As Decimal
    Public HSuRueckEnt3Arbeit3 As Decimal
    Public HSuRueckEnt3Arbeit4 As Decimal
    Public HSuRueckEnt4Arbeit2 As Decimal
    Public HSuRueckEnt4Arbeit3 As Decimal
    Public HSuRueckEnt4Arbeit4 As Decimal
    ' Für Rückzahlung (Bewertung Feld1)
    Public HSuRueckEnt1Vst As Decimal '           Auszahlung-E VSt, nur bei E und "1" für aktuelles Jahr
    Public HSuRueckEnt2Vst As Decimal '           Zahlung-M/B und "2" für letztes Jahr
    Public HSuRueckEnt3Vst As Decimal '           Zahlung-M/B und "3" für vorletztes Jahr
    Public HSuRueckEnt4Vst As Decimal '           Zahlung-M/B und "4" für vorvorletztes Jahr
    ' Für Sonderzinsertrag  (Bewertung Feld2)        Für Rückzahlung (Bewertung Feld2)
    Public HSuKESt1 As Decimal '               KESt-E               und "5" 
    Public HSuKESt2 As Decimal '               KESt-E                und "6" 
    Public HSuKESt3 As Decimal '               KESt-E               und "7" 
    Public HSuKESt4 As Decimal
    ' Für Sonderzinsertrag            (Bewertung Feld2)
    Public HSuSoli1 As Decimal '               SolidaritätsZuschlag-E         und "8"
    Public HSuSoli2 As Decimal '               SolidaritätsZuschlag-E         und "9"
    Public HSuSoli3 As Decimal '               SolidaritätsZuschlag-E         und "10"
    Public HSuSoli4 As Decimal '               SolidaritätsZuschlag-E         und "11"

    ' Für Abr6Std03.vb Stundenabrechnung   und  Übergabe für Formular Ehtdatei integer von JMon, JMon3 byte
    Public HAbrVonAbMoString As String 'für Ab- und Rückrechnung 'für Verarbeitungen
    Public HAbrBisAbMoString As String
    Public HAbrVonAbMoDate As Date 'für erfassen
    Public HAbrBisAbMoDate As Date
    Public HAbrVonDatumString As String
    Public HAbrBisDatumString As String
    ' Für Abr1Gesamsum.vb und H6Abrpview.vb
    Public HWAbrVon As String 'Abrechnungszeitraum ArbeitsZwischendatei (EhtALLG) für alle Druckformulare
    Public HWAbrBis As String
    ' Für Tage im Abr-Zeitraum
    Public HObjAbrTT As Integer
    ' Für Belegung Strom/Gas (IndE1M2,IndE1M2x)
    Public IndAbrE1M2 As Short '0=Strom/1=Gas
    ' Für Formular-Steuerung (Sp/Sp) bei Ab- und Rückrechnung früher: right.vb
    Public HFRe1 As Decimal
    Public HFRe2 As Decimal
    Public HFRe3 As Decimal
    Public HFRe4 As Decimal
    Public HFRe5 As Decimal
    Public HVKtoAus As Decimal
    Public HVKtoVSt As Decimal
    ''' <summary>
    ''' HWB4 is an Integer among Decimal neighbours. Under Option Strict, assigning a Decimal needs
    ''' CInt, which rounds halves to the nearest even number. So 2.5 becomes 2 and 3.5 becomes 4,
    ''' which can differ from the Decimal neighbours.
    ''' </summary>
    Public HWB1 As Decimal 'für WB0 einschl. bis 06 ausschl.
    Public HWB2 As Decimal
    Public HWB3 As Decimal
    Public HWB4 As Integer
    Public HWB5 As Decimal 'Ehemals MR
    Public HWB6 As Decimal 'Ehemals MU
    Public HWPlaLblOben1 As String
    ''' <summary>
    ''' As with the settlement period, each WPla bound exists as text and as Date, for the current
    ''' and the Alt period. That makes four independent pairs that must be kept consistent by
    ''' whoever sets them.
    ''' </summary>
    Public HWPlaAbMoVonString As String 'für Labelanzeige mit 4 Monats-Label unten lang
    Public HWPlaAbMoBisString As String
    Public HWPlaAbMoVonDate As Date 'eigentlich Monat-Label 1
    Public HWPlaAbMoBisDate As Date '                       4 (10 Varianten a/n)
    Public HWPlaAltAbMoVonString As String 'früher für Anzeige erfasste Datei
    Public HWPlaAltAbMoBisString As String
    Public HWPlaAltAbMoVonDate As Date
    Public HWPlaAltAbMoBisDate As Date
    ''' <summary>
    ''' HSuAlt, HSuNeu and HSu1 to HSu21 are Decimal totals that start at 0. They are not reset by
    ''' anything in this module.
    ''' </summary>
    Public HSuAlt As Decimal
    Public HSuNeu As Decimal
    Public HSu1 As Decimal 'früher VSu
    Public HSu11 As Decimal
    Public HSu2 As Decimal 'früher FSu
    Public HSu21 As Decimal
    Public HWPla4RueckSu1 As Decimal 'früher RV1 Betrag Vorjahresrückzahlung
    Public HWPla4RueckSu2 As Decimal 'früher RV2 Betrag Vorjahresrückzahlung
    Public HWPla4RueckSu3 As Decimal 'früher RV3 Betrag Vorjahresrückzahlung
    Public HWPla4RueckSu4 As Decimal 'früher RV4 Betrag Vorjahresrückzahlung
    ' Für Sicherungsordner
    Public Const HSicherungsOrdnerNameTeil1 As String = "HAUS6Sicherung\"
    Public HSicherungsOrdnerNameTeil2 As String
    ' Anzahl Funktionsanzahl in str.vb abhängig der ComboBox-Auswahl
    Public HFunAnz1 As Integer ' "einfach"
    Public HFunAnz2 As Integer ' "erweitert"

    ' zunächst für Erfassen bei verschiedenen Datumsvarianten
    ' für IBAN nr ibansub.vb
    Public HEingabeDatumVonDate As Date ' gemäß EingabeDatumStartDate VB.NET
    Public HEingabeDatumBisDate As Date ' gemäß EingabeDatumEndeDate VB.NET
    Public HEingabeDatumDate As Date
    Public HDateHilfTTMMJJJJ As Date
    ''' <summary>
    ''' HTagesDatumTTMMJJJJ is text, while HDateHilfTTMMJJJJ is a Date. Converting between them
    ''' depends on the current culture.
    ''' </summary>
    Public HTagesDatumTTMMJJJJ As String
    ' Grenzdaten
    Public HDate2100 As Date = CDate("31.12.2100")
    Public HDate1900 As Date = CDate("01.01.1900")
    ' Für Abrechnungsverarbeitungen
    Public HEingabeAbMoVonDate As Date ' zunächst für Erfassen bei verschiedenen Datumsvarianten
    Public HEingabeAbMoBisDate As Date
    Public HEingabeAbMoDate As Date
    ''' <summary>
    ''' HZwAlphaFeld starts as Nothing and is shared by the two places named in its comment. Each
    ''' writer replaces what the other left there.
    ''' </summary>
    Public HZwAlphaFeld As String 'in H6Climn.. und H6content
    Public HDatei1 As Integer 'früher für Datei1, ab 03.06.2021 nicht mehr verwendet
    Public HDatei36 As String ' Für H6Kformatsub ab 21.05.2021 durch DateiName ersetzt

    ' für Überprüfung zu welcher Wohnungsart Garage/Stellplatz oder Treppe gehört
    ' Ab 13.02.2021 werden nur noch 4-stellige Treppenhaus-Nr verwendet
    Public HHUmr As Decimal 'Einlesen aus UmlageSchluesselNr
    ''' <summary>
    ''' The Integer fields HH3 to HH700, and HW3 to HW900 further down, all start at 0. Each group
    ''' is listed in ascending order of its numeric suffix, so a new field belongs at its place in
    ''' that order within its own group.
    ''' </summary>
    Public HH3 As Integer ' 3-5
    Public HH6 As Integer
    Public HH9 As Integer
    Public HH12 As Integer
    Public HH15 As Integer
    Public HH18 As Integer
    Public HH21 As Integer
    Public HH24 As Integer
    Public HH27 As Integer
    Public HH30 As Integer
    Public HH39 As Integer
    Public HH45 As Integer
    Public HH48 As Integer
    Public HH60 As Integer
    Public HH66 As Integer
    Public HH75 As Integer
    Public HH120 As Integer
    Public HH150 As Integer
    Public HH180 As Integer
    Public HH300 As Integer
    Public HH360 As Integer 'noch offen per 11.10.2022
    Public HH400 As Integer '25.06.2023
    Public HH450 As Integer 'noch offen per 11.10.2022
    Public HH510 As Integer 'noch offen per 11.10.2022
    Public HH540 As Integer 'noch offen per 11.10.2022
    Public HH600 As Integer '25.06.2023
    Public HH650 As Integer '25.06.2023 neu anmelden
    Public HH700 As Integer '25.06.2023 neu anmelden
    Public HWUmr As Decimal 'Einlesen aus UmlageSchluesselNr
    Public HW3 As Integer
    Public HW6 As Integer
    Public HW9 As Integer
    Public HW18 As Integer
    Public HW24 As Integer
    Public HW33 As Integer
    Public HW45 As Integer
    Public HW57 As Integer
    Public HW75 As Integer
    Public HW81 As Integer
    Public HW90 As Integer
    Public HW105 As Integer
    Public HW111 As Integer
    Public HW126 As Integer
    Public HW140 As Integer
    Public HW150 As Integer 'offen neu anmelden
    Public HW165 As Integer
    Public HW176 As Integer
    Public HW200 As Integer 'ab 4-7-stellig
    Public HW210 As Integer 'nächste Ausbaustufe
    Public HW240 As Integer 'nächste Ausbaustufe
    Public HW250 As Integer
    Public HW280 As Integer 'offen neu anmelden
    Public HW290 As Integer 'offen evtl weglassen
    Public HW300 As Integer
    Public HW315 As Integer 'offen neu anmelden
    Public HW330 As Integer
    Public HW350 As Integer
    Public HW360 As Integer
    Public HW415 As Integer
    Public HW440 As Integer
    Public HW450 As Integer
    Public HW480 As Integer 'nächste Ausbaustufe offen di 11.10.2022
    Public HW520 As Integer
    Public HW570 As Integer
    Public HW600 As Integer
    Public HW710 As Integer
    Public HW740 As Integer
    Public HW800 As Integer
    Public HW900 As Integer

    ' Für Konvertieren im Onlinebetrieb (betraege.vb, H6Climn.vb-ClimFilesSub-H6Klsund.vb-Kompletteinlesen.vb)
    Public HNumD As Decimal
    Public HNumI As Integer
    ' Höchstwerte für Beträge (Stellen vor/nach dem Komma)
    Public Const ConstMax62Plu As Decimal = 999999.99D
    Public Const ConstMax62Min As Decimal = -999999.99D
    Public Const ConstMax72Plu As Decimal = 9999999.99D
    Public Const ConstMax72Min As Decimal = -9999999.99D
    ''' <summary>
    ''' Decimal literals keep their scale, so ConstMax73Plu is exactly 9999999.999. An amount of
    ''' 9999999.995 lies inside this limit but above ConstMax72Plu.
    ''' </summary>
    Public Const ConstMax73Plu As Decimal = 9999999.999D
    Public Const ConstMax73Min As Decimal = -9999999.999D

    ' Für Tabelle5 (Vorjahr) und zum Akuellen Seitenposition (zeilenweise/spaltenweise)
    Public XPos As Single 'Für Tabelle5 (Vorjahr)
    Public XPos1 As Single 'Für Tabelle5 (Vorjahr)

    ''' <summary>
    ''' XPosAnw2 is a Const, so unlike XPos and XPosDatumSeite it cannot be moved at run time.
    ''' </summary>
    Public Const XPosAnw2 As Single = 110 ' Für Alle "Mieter"-Anwendungen
    ' Datum-Seitenposition zum Drucken Spaltenweise
    Public XPosDatumSeite As Single 'Datum-Seitenposition zum Drucken spaltenweise
    Public SF As Drawing.StringFormat 'StringFormat abhängig Orientation of Text
    ' Wichtig für Bildschirm-Anzeige und Druck
    ' für Alle Anzeigen Mieter Kto und Zahlungen (StrKtosub, K6Saldio) Abr-Anzeigen, WPla-Anzeigen
    ' YPos = Zeilenposition = Hoehe
    ' YPos1 = Position abhängig der Zeilenumbruchposition der Anschrift, Mieter oder Eigentümer
    '  Drucken
    Public HDruBlattHoeheGes As Single
    Public HDruBlattWeiteGes As Single
    Public YPos As Single
    Public YPos1 As Single 'Abhängig Spalte2 oder 3 (Anschriftposition Y Bedingung Zeilenumbruch)
    Public YPosAnschrift As Single = 55

    ''' <summary>
    ''' HDruZeilenhoehe, HDruStriWeite, HDruLVWeite and HDruFeldWeite are Single measures shared by
    ''' several print routines. A change made for one table stays in effect for the next one
    ''' printed.
    ''' </summary>
    Public HDruZeilenhoehe As Single 'zeileninhalt.vb im Menü für Formular 67 und Tabelle 4und5
    Public HDruStriWeite As Single 'Für Ziffertrenner = Strich
    Public HDruLVWeite As Single
    ' Für LV bei Tabelle 1-4 (außer Formular 5)
    Public HDruFeldWeite As Single
    ' Für Druckbefehl Formular 3 (für Anschrift) Tabelle 2 und 3
    Public HDruZ1 As Integer
    Public HDruZ2 As Integer
    ''' <summary>
    ''' Four left-hand address lines (Li1 to Li4) and six right-hand lines (Re1 to Re6) are plain
    ''' text. Each starts as Nothing, and &amp; treats an unset line as empty.
    ''' </summary>
    Public HDruAnschriftLi1 As String
    Public HDruAnschriftLi2 As String
    Public HDruAnschriftLi3 As String
    Public HDruAnschriftLi4 As String
    Public HDruAnschriftObjNrRe1 As String
    Public HDruAnschriftObjStrRe2 As String
    Public HDruAnschriftObjPLZOrtRe3 As String
    Public HDruAnschriftEhtNr12LageRe4 As String
    Public HDruAnschriftGesTageRe5 As String
    Public HDruAnschriftIhrZeitrRe6 As String
    ' Für Druckversuch
    Public HDruckerName As String
    Public HDruKZ As String
    ' Für Tabelle hin- und herschieben und Blattende
    Public SZ As Integer
    Public ZZ As Integer
    ' Für Anschrift Eigentümer bei Sammel-Anzeige
    Public HTextUebOben As String 'Änderung zusätzlich für Listen-Überschrift ..K-Mieter bzw ..K-WEG
    Public HTextUeb1 As String 'Für Zahlung ..
    ' Für Datum Formular 5 (nach Berechnung in H6Klfor)
    Public HDruBlattAnfObj As Boolean 'True: Blatt ab Objekt, False: ab Haus-Nr
    ' Für Formular 5 bei Drucken
    Public HDruIhrAnsprechJN As Boolean
    Public HDruIhrAnsprechZ1 As String
    Public HDruIhrAnsprechZ2 As String
    Public HDruIhrAnsprechZ3 As String

    ' Meldungen für zentrale Anzeige
    ' Für Allgemein, Fehlermeldung Haus und Konto und Eht-Nr
    ' Verarbeitung Abrechnung gemäß H6Abr1Gesamsum, Abr2Einzel, Abr3Stunden
    ' und Rückrechnung gemäß Abr13Stunden, Abr4Neu

    Public Const HMsgFehlAbMoVonBis As String = "Abrechnungsmonate von-bis prüfen !"
    Public Const HMsgFehlDatumVonBis As String = "Buchungsdatum von-bis prüfen !"
    ''' <summary>
    ''' Six lines are joined with vbCrLf at compile time, which a Const allows because every operand
    ''' is constant. A MsgBox shows them as six separate lines.
    ''' </summary>
    Public Const HMsgFehlKeineHaeuser As String = "Noch kein Haus gespeichert !" & vbCrLf &
                                               "Nur Aufruf" & vbCrLf &
                                               ">Stammdaten Häuser/Konten/Wohnungen<" & vbCrLf &
                                               ">Häuser bearbeiten<" & vbCrLf &
                                               ">Haus erfassen< " & vbCrLf &
                                               "möglich !"
    ''' <summary>
    ''' HMsgFehlHausNr and HMsgFehlKontoNr only state the ranges 1-999 and 1-99 as text; the
    ''' constants enforce nothing. If a range changes, the text must change with it.
    ''' </summary>
    Public Const HMsgFehlHausNr As String = "Haus Nr. von 1 - 999 !"
    Public Const HMsgFehlKeineWohnung As String = "Die Stammdaten für Wohnungen fehlen in diesem Haus !" & vbCrLf &
                      "Keine weitere Verarbeitung möglich !"
    Public Const HMsgFehlKeineKonten As String = "Die Stammdaten für die HAUS6-Konten fehlen In diesem Haus !" &
                      vbCrLf & "Keine weitere Verarbeitung möglich !"
    ' Hauskonto-Nr von 1 bis 99
    ' Falsche Verarbeitungsart  im HAUS6-Konto-Nr.: XX
    Public Const HMsgFehlKontoNr As String = "HAUS6-Konto-Nr. von 1 - 99 !"
    ''' <summary>
    ''' The text ends in a blank, and &amp; converts a numeric account number to text. So
    ''' HMsgFehlKontoVer &amp; 12 reads "...Konto Nr. 12", using the blank from the constant.
    ''' </summary>
    Public Const HMsgFehlKontoVer As String = "Falsche Verarbeitungsart im HAUS6-Konto Nr. " 'in SubKFormat
    Public Const HMsgFehlKontoStamm As String = "siehe Stammdaten/HAUS6-Konten bearbeiten!"
    Public Const HMsgFehlKeineIBAN As String = "Die IBAN-Nr. für die markierte Bank fehlt !"

    Public Const HMsgFehlSieheObjSt As String = "siehe Stammdaten/Häuser bearbeiten!"
    Public Const HMsgFehlProgAbbruch As String = "Programmabbruch !"
    Public Const HMsgFehlKeineZeileMarkiert As String = "Keine Zeile für die Anzeige markiert !"
    Public Const HMsgFehlKeineZeilenDruck As String = "Keine Zeilen zum Druck vorhanden !"

    ' Formular Ersatz Fo6 Fehlermeldung
    Public HFehlText As String
    ' Für Fehler-Kennzeichen und Zusatz-Ausgaben in der Messagebox bei fehlender Variabler 
    Public HSubFehlerText1 As String
    ''' <summary>
    ''' HFehlKz and HSatzGefunden start False. Being shared, a True left by one check stays until
    ''' some routine resets it, so each check has to clear the flag before it starts.
    ''' </summary>
    Public HFehlKz As Boolean
    Public HSatzGefunden As Boolean
    '
    ' Fehlerkennzeichen der Prüfroutinen
    Public HFehlKzSubEhtPruefenAllg As Boolean 'H6climn.vb
    Public HFehlKzSubEhtPruefenStM As Boolean
    Public HFehlKzSubEhtPruefenZ15 As Boolean
    Public HFehlKzSubEhtPruefenPers As Boolean
    Public HFehlKzSubZahlVergleichObj As Boolean

    ' Für Druck Überschrift (Alle Tabellen) und Schlusszeile
    Public HProgBez As String 'z. Bsp. Formular / Tabelle
    Public HMeTextProgBezAnw As String 'für messagebox Ausgabe

    ' für H6DSYS-System-Satz
    Public H6DSysSatz As TypeH6DSys
    Public HSysSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes
    ''' <summary>
    ''' The colour parts are Integers. Color.FromArgb(r, g, b) throws ArgumentException when any
    ''' part lies outside 0 to 255, so values read back from the record must stay in that range.
    ''' </summary>
    Public HSysBsBackColorR As Integer 'Fester Hintergrund nach eigener Wahl
    Public HSysBsBackColorG As Integer
    Public HSysBsBackColorB As Integer

    ' eine Zeile = fontsize+2
    <VBFixedString(20)> Public HSysBsFontNameListe As String 'String Listenschriftart
    Public HSysBsFontSizeListe As Single 'Single Listenschriftgröße
    Public HSysBsFontBoldListe As Boolean 'Boolean Listenschriftstärke
    Public HSysBsFontItalicListe As Boolean 'Boolean Listenschriftstärke
    <VBFixedString(20)> Public HSysBsFontNameFelder As String
    Public HSysBsFontSizeFelder As Single
    Public HSysBsFontBoldFelder As Boolean
    Public HSysBsFontItalicFelder As Boolean
    <VBFixedString(20)> Public HSysBsFontNameHinweise As String
    Public HSysBsFontSizeHinweise As Single
    Public HSysBsFontBoldHinweise As Boolean
    Public HSysBsFontItalicHinweise As Boolean

    ''' <summary>
    ''' The print font follows the same name, size, bold and italic pattern as the three screen
    ''' fonts above. In the record it takes 28 bytes: 20 for the name, 4 for the Single and 2 for
    ''' each Boolean.
    ''' </summary>
    <VBFixedString(20)> Public HSysDruFontName As String
    Public HSysDruFontSize As Single
    Public HSysDruFontBold As Boolean 'Boolean Druckfontstärke
    Public HSysDruFontItalic As Boolean
    ' Druckränder (nach H6Mein Menüpunkt Schriften)
    Public HSysDruRandLinks As Single
    Public HSysDruRandRechts As Single
    Public HSysDruRandUnten As Single
    Public HSysDruRandOben As Single
    ' Font der Menüs für Label, GB und kleinere Fenster
    ' In BuchungCommon, BsController, StammController, H6DarstellenCommon,
    ' H6Mein
    <VBFixedString(20)> Public HSysBsFontNameMenus As String
    ''' <summary>
    ''' The menu font size is stored as eight characters of text. When read back from the record it
    ''' arrives padded with blanks to that width, and turning it into a number depends on the
    ''' current culture's decimal separator.
    ''' </summary>
    <VBFixedString(8)> Public HSysBsFontSizeStringMenus As String 'Menüschriftgröße für Label, GB und kleinere Fenster
    Public HSysBsFontBoldMenus As Boolean 'Menüschrift-dick
    Public HSysBsFontItalicMenus As Boolean
    Public HSysFrei1 As String
    ''' <summary>
    ''' HDruckenLandscape and HSysBsFontSizeMenus have no field in TypeH6DSys, so they are not part
    ''' of the stored system record and start fresh in each run.
    ''' </summary>
    Public HDruckenLandscape As Boolean 'D6Anw System Druckausrichtung
    Public HSysBsFontSizeMenus As Decimal ' FontSizeString als Decimal 

    Public DNr6Sys As Integer 'Dateinummer Systemdaten
    ''' <summary>
    ''' TypeH6DSys adds up to exactly 4096 bytes. The same rule, fields plus filler equals the
    ''' length constant, holds for the other six record types.
    ''' </summary>
    Public Const HSys6SatzLen As Integer = 4096
    ' Wird zum Testen einmal die H6DAnw-Datei oder die H6DSys-Datei gelöscht
    ' wird sie beim nächstmaligen "Start" automatisch angelegt
    Public Const H6DSysDateiname As String = "H6DSYS"

    '
    ' Für H6Datensysanw H6Loadsys H6LoadAnw
    '
    Public H6DAnwSatz As TypeH6DAnw
    Public HAnwSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes

    ''' <summary>
    ''' The record widths are 40 for each name line, 5 for PLZ, 30 for Ort, 35 for street and phone,
    ''' 8 each for WEGBez and BkNk, and 40 for the e-mail. Text written into the record beyond those
    ''' widths is lost.
    ''' </summary>
    Public HAnwName1 As String
    Public HAnwName2 As String
    Public HAnwPLZ As String
    Public HAnwOrt As String
    Public HAnwStr As String
    Public HAnwTel As String
    Public HAnwWEGBez As String
    Public HAnwBkNk As String

    Public HAnwEMail As String
    ''' <summary>
    ''' Both Booleans take two bytes each in the user record. They start False.
    ''' </summary>
    Public HAnwDruBriefbogen As Boolean 'Boolean
    Public HAnwDruZeitJN As Boolean
    Public HAnwName3 As String
    Public HAnwName4 As String
    Public HAnwFrei1 As String
    ''' <summary>
    ''' H6AnwNr has no counterpart in TypeH6DAnw and lives only in memory.
    ''' </summary>
    Public H6AnwNr As Short 'Nummerierung interne Array-Position

    Public DNr6Anw As Integer 'Nummerierung Datei6-H6DANW.1 bei mehreren Sätzen
    Public Const H6DAnwDateiname As String = "H6DANW."
    ''' <summary>
    ''' TypeH6DAnw adds up to exactly 1024 bytes; the tally is at the structure.
    ''' </summary>
    Public Const H6AnwSatzLen As Integer = 1024

    ' Für Benennung, Abkürzung der Konten 
    ' Anschriftbezug 7-stellig
    ' Anschriftbezug 2-stellig
    ' Anschriftbezug voll gemäß Wohnungseigentümer
    Public HTextBkOderNk7St As String
    Public HTextBkOderNk2St As String
    Public HTextBkOderNkVoll As String

    '
    ' Für H6DTestsys-TestSatz
    '
    Public H6DTestSatz As TypeH6DTest
    Public HTestDate As Date
    Public HTestFrei1 As String

    Public DNr6Test As Integer
    ''' <summary>
    ''' HTestDateiname is a variable with an initial value, not a Const like the other file names,
    ''' so code can point it at another file at run time.
    ''' </summary>
    Public HTestDateiname As String = "H6DStat0946"
    ''' <summary>
    ''' TypeH6DTest takes 8 bytes for the Date plus 1992 filler characters, exactly 2000.
    ''' </summary>
    Public Const HTest6SatzLen As Integer = 2000
    '
    ' H6DObj Hausdaten
    '
    Public H6DObjSatz As TypeH6DObj
    Public HObjSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes
    Public HObjEM As String 'E = Eigentümer, M = Mietobjekt
    Public HObjStr As String 'Anschrift bei Eigentumswohnungen Straße
    Public HObjPLZ As String 'Anschrift bei Eigentumswohnungen PLZ
    Public HObjOrt As String 'Anschrift bei Eigentumswohnungen Ort
    Public HObjEigen1 As String 'Anschrift Eigentümer Ansprechpartner Name 1
    Public HObjEigen2 As String 'Anschrift Eigentümer Ansprechpartner Name 2
    Public HObjEigenLand As String 'Wohnungseigentümer Land
    Public HObjEigenStr As String 'Wohnungseigentümer Straße
    Public HObjEigenPLZ As String 'Wohnungseigentümer PLZ
    Public HObjEigenOrt As String 'Wohnungseigentümer Ort
    ''' <summary>
    ''' The six HObjl fields are text stored in ten-character record fields, exactly the length of a
    ''' day.month.year text with a four-digit year. Order comparisons need Dates, not these strings.
    ''' </summary>
    Public HObjlNKAbr As String 'Abrechnungsdatum letzte Abrechnung
    Public HObjlHzAbr As String 'Abrechnungsdatum letzte Abrechnung Heizung
    Public HObjlSich As String 'Anstehender Termin Prüfung Sicherheitseinrichtung
    Public HObjlSoll As String 'Abrechnungsdatum letzte Verprobung
    Public HObjlLast As String 'Abrechnungsdatum letzte Laster
    Public HObjlZahl As String ' Abrechnungsdatum letzte Zahl
    Public HObjUstIdNr As String 'Umsatzsteuer-Identifikationsnummer (früher Nr beim Finanzamt)
    Public HObjBem01 As String 'Bemerkungen Text 01 Stichwort ab 01.01.2022
    Public HObjTermi01 As String 'Anstehender Termin am Stichwort (Bem01)
    Public HObjBem02 As String 'Bemerkungen Text 02 Stichwort ab 01.01.2022
    Public HObjTermi02 As String
    Public HObjBem03 As String 'Bemerkungen Text 03 Stichwort ab 01.01.2022
    Public HObjTermi03 As String
    Public HObjBem04 As String 'Bemerkungen Text 04 Stichwort ab 01.01.2022
    Public HObjTermi04 As String
    Public HObjBem05 As String 'Bemerkungen Text 05 Stichwort ab 01.01.2022
    Public HObjTermi05 As String
    Public HObjBem06 As String 'Bemerkungen Text 06 Stichwort ab 01.01.2022
    Public HObjTermi06 As String
    ' Für leeres Feld /"/" Euro
    Public HObjWaehr4 As String
    ''' <summary>
    ''' Six bank blocks share one layout. Each takes 103 bytes in the record: 16 for ObjBkAnf, 30
    ''' for Bez, 8 for BLZ, 10 for Kto, 27 for KtoInh, 2 for the Boolean and 10 for the five Short
    ''' record numbers.
    ''' </summary>
    Public HObjBkAnf1 As Decimal
    Public HObjBkBez1 As String
    Public HObjBkBLZ1 As String
    Public HObjBkKto1 As String
    Public HObjBkKtoInh1 As String
    Public HObjBevBank1JN As Boolean
    ''' <summary>
    ''' The AltZahl record numbers are Short, so values above 32767 cannot be stored. HEhtSatzNr and
    ''' HZalSatzNr are Integer; copying one of them here needs CShort, which throws
    ''' OverflowException when the value is too large.
    ''' </summary>
    Public HObjBk1AltZahl1SatzNr As Short 'Satznummer Kto
    Public HObjBk1AltZahl2SatzNr As Short
    Public HObjBk1AltZahl3SatzNr As Short
    Public HObjBk1AltZahl4SatzNr As Short
    Public HObjBk1AltZahl5SatzNr As Short
    Public HObjBkAnf2 As Decimal
    Public HObjBkBez2 As String
    Public HObjBkBLZ2 As String
    Public HObjBkKto2 As String
    Public HObjBkKtoInh2 As String
    Public HObjBevBank2JN As Boolean
    Public HObjBk2AltZahl1SatzNr As Short
    Public HObjBk2AltZahl2SatzNr As Short
    Public HObjBk2AltZahl3SatzNr As Short
    Public HObjBk2AltZahl4SatzNr As Short
    Public HObjBk2AltZahl5SatzNr As Short
    Public HObjBkAnf3 As Decimal
    Public HObjBkBez3 As String
    Public HObjBkBLZ3 As String
    Public HObjBkKto3 As String
    Public HObjBkKtoInh3 As String
    Public HObjBevBank3JN As Boolean
    Public HObjBk3AltZahl1SatzNr As Short
    Public HObjBk3AltZahl2SatzNr As Short
    Public HObjBk3AltZahl3SatzNr As Short
    Public HObjBk3AltZahl4SatzNr As Short
    Public HObjBk3AltZahl5SatzNr As Short
    Public HObjBkAnf4 As Decimal
    Public HObjBkBez4 As String
    Public HObjBkBLZ4 As String
    Public HObjBkKto4 As String
    Public HObjBkKtoInh4 As String
    Public HObjBevBank4JN As Boolean
    Public HObjBk4AltZahl1SatzNr As Short
    Public HObjBk4AltZahl2SatzNr As Short
    Public HObjBk4AltZahl3SatzNr As Short
    Public HObjBk4AltZahl4SatzNr As Short
    Public HObjBk4AltZahl5SatzNr As Short
    Public HObjBkAnf5 As Decimal
    Public HObjBkBez5 As String
    Public HObjBkBLZ5 As String
    Public HObjBkKto5 As String
    Public HObjBkKtoInh5 As String
    Public HObjBevBank5JN As Boolean
    Public HObjBk5AltZahl1SatzNr As Short
    Public HObjBk5AltZahl2SatzNr As Short
    Public HObjBk5AltZahl3SatzNr As Short
    Public HObjBk5AltZahl4SatzNr As Short
    Public HObjBk5AltZahl5SatzNr As Short
    Public HObjBkAnf6 As Decimal
    Public HObjBkBez6 As String
    Public HObjBkBLZ6 As String
    Public HObjBkKto6 As String
    Public HObjBkKtoInh6 As String
    Public HObjBevBank6JN As Boolean
    Public HObjBk6AltZahl1SatzNr As Short
    Public HObjBk6AltZahl2SatzNr As Short
    Public HObjBk6AltZahl3SatzNr As Short
    Public HObjBk6AltZahl4SatzNr As Short
    Public HObjBk6AltZahl5SatzNr As Short
    ''' <summary>
    ''' Four pairs, each a 15-character name and a Decimal amount, taking 31 bytes per pair in the
    ''' record.
    ''' </summary>
    Public HObjRueckBez1 As String
    Public HObjRueckAnf1 As Decimal
    Public HObjRueckBez2 As String
    Public HObjRueckAnf2 As Decimal
    Public HObjRueckBez3 As String
    Public HObjRueckAnf3 As Decimal
    Public HObjRueckBez4 As String
    Public HObjRueckAnf4 As Decimal
    ''' <summary>
    ''' The house totals are Decimal, not Integer, so areas such as HObjQM can carry fractions. Each
    ''' takes 16 bytes in the record.
    ''' </summary>
    Public HObjEhtAnz As Decimal
    Public HObjGarAnz As Decimal
    Public HObjQM As Decimal
    Public HObjNFl As Decimal
    Public HObjStpAnz As Decimal
    ''' <summary>
    ''' GA1 to GA5 each combine a Decimal, a 12-character name and an 8-character short name, 36
    ''' bytes per group. Their numbering matches KGA1 to KGA5 (codes 10 to 14) and HEhtGA1 to
    ''' HEhtGA5.
    ''' </summary>
    Public HObjGA1 As Decimal
    Public HObjGA1Name As String
    Public HObjGA1Kurz As String
    Public HObjGA2 As Decimal
    Public HObjGA2Name As String
    Public HObjGA2Kurz As String
    Public HObjGA3 As Decimal
    Public HObjGA3Name As String
    Public HObjGA3Kurz As String
    Public HObjGA4 As Decimal
    Public HObjGA4Name As String
    Public HObjGA4Kurz As String
    Public HObjGA5 As Decimal
    Public HObjGA5Name As String
    Public HObjGA5Kurz As String
    ''' <summary>
    ''' The eight short labels are 8 characters each. Their suffixes match the meter fields HEhtZ1Nr
    ''' to HEhtZ5Nr and the codes KZaehl1 to KZaehl5 (22 to 26) and KZaehl123 to KZaehl345 (61 to
    ''' 63).
    ''' </summary>
    Public HObjKBezZ1 As String
    Public HObjKBezZ2 As String
    Public HObjKBezZ3 As String
    Public HObjKBezZ4 As String
    Public HObjKBezZ5 As String
    Public HObjKBezZ123 As String
    Public HObjKBezZ234 As String
    Public HObjKBezZ345 As String
    ''' <summary>
    ''' Zus1 to Zus7 each pair a Decimal with an 8-character label, 24 bytes per pair. The numbering
    ''' matches KZus1 to KZus7 (15 to 21) and HEhtZus1 to HEhtZus7.
    ''' </summary>
    Public HObjZus1 As Decimal
    Public HObjKBezZus1 As String
    Public HObjZus2 As Decimal
    Public HObjKBezZus2 As String
    Public HObjZus3 As Decimal
    Public HObjKBezZus3 As String
    Public HObjZus4 As Decimal
    Public HObjKBezZus4 As String
    Public HObjZus5 As Decimal
    Public HObjKBezZus5 As String
    Public HObjZus6 As Decimal
    Public HObjKBezZus6 As String
    Public HObjZus7 As Decimal
    Public HObjKBezZus7 As String
    Public HObjMahnUeb As String
    Public HObjIhrAnsprechDruJN As Boolean
    Public HObjIhrAnsprechZ1 As String
    Public HObjIhrAnsprechZ2 As String
    Public HObjIhrAnsprechZ3 As String
    ''' <summary>
    ''' R1 to R4 each carry a Decimal amount and a Short code, once for Alt and once for WPla. That
    ''' is 48 bytes per number in the record.
    ''' </summary>
    Public HObjR1AltBetr As Decimal
    Public HObjR2AltBetr As Decimal
    Public HObjR3AltBetr As Decimal
    Public HObjR4AltBetr As Decimal
    Public HObjR1AltVer As Short
    Public HObjR2AltVer As Short
    Public HObjR3AltVer As Short
    Public HObjR4AltVer As Short
    Public HObjR1WPlaBetr As Decimal
    Public HObjR2WPlaBetr As Decimal
    Public HObjR3WPlaBetr As Decimal
    Public HObjR4WPlaBetr As Decimal
    Public HObjR1WPlaVer As Short
    Public HObjR2WPlaVer As Short
    Public HObjR3WPlaVer As Short
    Public HObjR4WPlaVer As Short
    ''' <summary>
    ''' The MText, TextAbr and TextWPla lines are stored in 70-character record fields. Longer text
    ''' loses its tail when written.
    ''' </summary>
    Public HObjMText1 As String
    Public HObjMText2 As String
    Public HObjMText3 As String
    Public HObjMText4 As String
    Public HObjMText5 As String
    Public HObjTextAbrZ1 As String
    Public HObjTextAbrZ2 As String
    Public HObjTextAbrZ3 As String
    Public HObjTextAbrZ4 As String
    Public HObjTextWPlaZ1 As String
    Public HObjTextWPlaZ2 As String
    Public HObjTextWPlaZ3 As String
    Public HObjTextWPlaZ4 As String
    Public HObjEigenTele1 As String
    Public HObjEigenTele2 As String
    Public HObjEigenHandy1 As String
    Public HObjEigenHandy2 As String
    'Neu 2022
    Public HObjBem07 As String 'Bemerkungen Text 07 Stichwort ab 01.01.2022
    Public HObjTermi07 As String
    Public HObjBem08 As String 'Bemerkungen Text 08 Stichwort ab 01.01.2022
    Public HObjTermi08 As String
    Public HObjBem09 As String 'Bemerkungen Text 09 Stichwort ab 01.01.2022
    Public HObjTermi09 As String
    Public HObjBem10 As String 'Bemerkungen Text 10 Stichwort ab 01.01.2022
    Public HObjTermi10 As String
    Public HObjBem11 As String 'Bemerkungen Text 11 Stichwort ab 01.01.2022
    Public HObjTermi11 As String
    Public HObjBem12 As String 'Bemerkungen Text 12 Stichwort ab 01.01.2022
    Public HObjTermi12 As String
    Public HObjBem13 As String 'Bemerkungen Text 13 Stichwort ab 01.01.2022
    Public HObjTermi13 As String
    Public HObjBem14 As String 'Bemerkungen Text 14 Stichwort ab 01.01.2022
    Public HObjTermi14 As String
    Public HObjBem15 As String 'Bemerkungen Text 15 Stichwort ab 01.01.2022
    Public HObjTermi15 As String
    Public HObjBem16 As String 'Bemerkungen Text 16 Stichwort ab 01.01.2022
    Public HObjTermi16 As String
    ''' <summary>
    ''' IBAN fields take 30 characters and BIC fields 20 in the record, one pair for each of the six
    ''' bank blocks.
    ''' </summary>
    Public HObjBkIBAN1 As String
    Public HObjBkBIC1 As String
    Public HObjBkIBAN2 As String
    Public HObjBkBIC2 As String
    Public HObjBkIBAN3 As String
    Public HObjBkBIC3 As String
    Public HObjBkIBAN4 As String
    Public HObjBkBIC4 As String
    Public HObjBkIBAN5 As String
    Public HObjBkBIC5 As String
    Public HObjBkIBAN6 As String
    Public HObjBkBIC6 As String
    Public HObjFrei1 As String

    ''' <summary>
    ''' ZObj1 and ZObj2 are Integer counts that start at 0 and persist until recounted.
    ''' </summary>
    Public ZObj1 As Integer 'Anzahl Obj-Sätze bis zum Eigentümer
    Public ZObj2 As Integer '                bis zum Mieter
    ' Nr Variable

    Public DNr6Obj As Integer
    ''' <summary>
    ''' TypeH6DObj adds up to exactly 6000 bytes; the tally is at the structure.
    ''' </summary>
    Public Const HObj6SatzLen As Integer = 6000
    ''' <summary>
    ''' H6ObjNr has no record field; it is a Short position kept only in memory.
    ''' </summary>
    Public H6ObjNr As Short 'Nummerierung int Array-Position
    '
    ' für H6DKtosys Hausdaten Eigentümerkonten 
    '
    Public H6DKtoSatz As TypeH6DKto
    Public HVKtoSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes
    ''' <summary>
    ''' The record field VKtoKurz is 15 characters wide and VKtoBem 28. When these texts are written
    ''' into the record, only that many characters are kept.
    ''' </summary>
    Public HVKtoKurz As String ' Bisherige Konto-Namen-Max 25St
    ''' <summary>
    ''' HVKtoVer is a Short, as are TVKtoVer, TVerArt and the K processing constants, whose values
    ''' run from 1 to 63.
    ''' </summary>
    Public HVKtoVer As Short 'Flag für Hausverarbeitung
    Public HVKtoE1M2 As Short 'Flag für Strom/Gas
    ''' <summary>
    ''' HVKtoAlt, HVKtoWPla and HVKtoMwStProz are Decimal and take 16 bytes each in the account
    ''' record.
    ''' </summary>
    Public HVKtoAlt As Decimal 'Abr Vorjahres-Saldo
    Public HVKtoWPla As Decimal 'WPla Vorjahres-Saldo (1.1.1) PlaS-Datei
    Public HVKtoMwStProz As Decimal 'MwSt-Prozentsatz aktuell
    Public HVKtoBem As String 'Bisherige Konto-Namen-Max 25St
    Public HVKtoFrei1 As String
    Public HVKtoNr As Short 'Nummerierung int Array-Position
    Public DNr6VKto As Integer 'VKto-Satz Anzahl bei mehreren Sätzen
    ''' <summary>
    ''' TypeH6DKto adds up to exactly 500 bytes; the tally is at the structure.
    ''' </summary>
    Public Const HVKto6SatzLen As Integer = 500
    Public HVKtoSatzNr As Integer

    ' Für Ehten-Konten 
    Public HVKtoMwStProzAllg As Decimal 'HVKtoMwStProz allg für alle Kontoarten NachKomma1
    ''' <summary>
    ''' ZVKto1, ZVKtoVer and IndVKtoAnf are Short counters. That is enough for the 0 to 99 range of
    ''' the TVKto arrays and the 0 to 63 range of the TVer arrays.
    ''' </summary>
    Public ZVKto1 As Short 'Nummerierung Array-Position
    Public ZVKtoVer As Short 'Nummerierung Verarbeitungsart
    Public IndVKtoAnf As Short 'Anfangswert IndVkto durch Wiederholungsanweisung
    '
    ' Aufrufstruktur Ehtkonto-Verarbeitungsart H6Verarbeiten
    '
    Public HTVKtoGeladen As Boolean
    ''' <summary>
    ''' Equals the upper bound of TVerText, TVerTK8 and TVerArt, whose indices run 0 to 63. The
    ''' processing codes below reach 63 with KZaehl345. A code above 63 needs this constant
    ''' raised; the three arrays take their bound from it.
    ''' </summary>
    Public Const KVerMax As Short = 63 'Anzahl möglicher Verarbeitungsarten (VerMner+1 in Excel)
    Public HTVKtoMwStProz As Decimal
    Public HTVKtoBem As String
    ' Tabellen der Verarbeitungsarten und Ehten-Konten
    Public TVerText(KVerMax) As String
    Public TVerTK8(KVerMax) As String
    Public TVerArt(KVerMax) As Short
    ''' <summary>
    ''' The TVKto arrays have upper bound 99, so each has 100 slots, indices 0 to 99. That covers
    ''' every account number 1 to 99 that HMsgFehlKontoNr names; index 0 also exists and starts at
    ''' the default.
    ''' </summary>
    Public TVKto51(99) As Boolean
    Public TVKtoKurz(99) As String
    Public TVKtoVer(99) As Short
    Public TVKtoE1M2(99) As Short
    Public TVKtoAlt(99) As Decimal
    Public TVKtoWPla(99) As Decimal
    Public TVKtoMwStProz(99) As Decimal
    Public TVKtoBem(99) As String
    ''' <summary>
    ''' TVKtoAbr2(99, 2) is two-dimensional: 100 rows by 3 columns, 300 Decimals, with column
    ''' indices 0 to 2.
    ''' </summary>
    Public TVKtoAbr2(99, 2) As Decimal
    Public TVKtoAbr3(99) As Decimal
    Public TVKtoAbrL(99) As Decimal
    ''' <summary>
    ''' TVKtoEht(104, 500) has 105 × 501 = 52,605 Decimal elements at 16 bytes each, about 842 KB.
    ''' It is allocated once at module initialization and kept for the process. Its first dimension
    ''' goes five beyond the 0 to 99 of the other TVKto arrays.
    ''' </summary>
    Public TVKtoEht(104, 500) As Decimal
    ' Für Verarbeitungsart der einzelnen Ehten-Konten
    Public Const KEhtAnz As Short = 1
    Public Const KGarAnz As Short = 2
    Public Const KQM As Short = 3
    Public Const KNFl As Short = 4
    ''' <summary>
    ''' KPers1 to KPers3 match the three person groups of the unit record (Pers1a to Pers1c, Pers2a
    ''' to Pers2c, Pers3a to Pers3c). KProz1 and KProz2 match EhtProz1 and EhtProz2.
    ''' </summary>
    Public Const KPers1 As Short = 5
    Public Const KPers2 As Short = 6
    Public Const KPers3 As Short = 7
    Public Const KProz1 As Short = 8
    Public Const KProz2 As Short = 9
    Public Const KGA1 As Short = 10
    Public Const KGA2 As Short = 11
    Public Const KGA3 As Short = 12
    Public Const KGA4 As Short = 13
    Public Const KGA5 As Short = 14
    Public Const KZus1 As Short = 15
    Public Const KZus2 As Short = 16
    Public Const KZus3 As Short = 17
    Public Const KZus4 As Short = 18
    Public Const KZus5 As Short = 19
    Public Const KZus6 As Short = 20
    Public Const KZus7 As Short = 21
    Public Const KZaehl1 As Short = 22
    Public Const KZaehl2 As Short = 23
    Public Const KZaehl3 As Short = 24
    Public Const KZaehl4 As Short = 25
    Public Const KZaehl5 As Short = 26
    Public Const KManA As Short = 27
    Public Const KStpAnz As Short = 28
    ''' <summary>
    ''' KAusl, KEinV, KEinA and KKaut take 30 to 33. KKaut shares its name stem with the deposit
    ''' fields HEhtKautAkt and ZalKaut.
    ''' </summary>
    Public Const KAusl As Short = 30
    Public Const KEinV As Short = 31
    Public Const KEinA As Short = 32
    Public Const KKaut As Short = 33
    Public Const KOhne As Short = 40
    ''' <summary>
    ''' The ZiErtr/RueckE pairs interleave only for 1 to 3 (41/42, 43/44, 45/46). Set 4 sits at
    ''' 54/55, and KSoErtr4 at 56 after KSoErtr1 to KSoErtr3 at 51 to 53. So no formula such as 39 +
    ''' 2 × n gives the code for index n: n = 4 yields 47, which has no constant. Use the named
    ''' constants.
    ''' </summary>
    Public Const KZiErtr1 As Short = 41
    Public Const KRueckE1 As Short = 42
    Public Const KZiErtr2 As Short = 43
    Public Const KRueckE2 As Short = 44
    Public Const KZiErtr3 As Short = 45
    Public Const KRueckE3 As Short = 46
    Public Const KUmb As Short = 48
    Public Const KPriv As Short = 49
    Public Const KSoErtr1 As Short = 51
    Public Const KSoErtr2 As Short = 52
    Public Const KSoErtr3 As Short = 53
    Public Const KZiErtr4 As Short = 54
    Public Const KRueckE4 As Short = 55
    Public Const KSoErtr4 As Short = 56
    Public Const KZaehl123 As Short = 61
    Public Const KZaehl234 As Short = 62
    Public Const KZaehl345 As Short = 63
    '
    Public ZFrei As Integer
    Public ZZahl61 As Integer
    Public ZZahl62 As Integer
    Public ZSoll63 As Integer
    Public ZSoll64 As Integer
    Public ZUnklar As Integer

    '
    ' H6DEhtsys Ehtdatei Struktur gemäß Haus6-Konzept
    ' Größe = 10000
    '
    Public H6DEhtSatz As TypeH6DEht
    Public HEhtSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes

    ''' <summary>
    ''' HEhtNr1 and HEhtNr2 are Short, like ZalEhtNr1 and ZalEhtNr2 in the payment record, so unit
    ''' numbers move between the two without conversion.
    ''' </summary>
    Public HEhtNr1 As Short
    Public HEhtNr2 As Short
    Public HEhtLage As String
    ''' <summary>
    ''' HEhtArt is an Integer and takes four bytes in the record. The labels HEhtArt0 to HEhtArt3
    ''' carry the suffixes 0 to HEhtArtMax.
    ''' </summary>
    Public HEhtArt As Integer 'Ehtart Zahl, integer ab 18.06.2022
    Public HEhtLeerJN As Boolean
    Public HEhtEM As String
    Public HEhtName1 As String
    Public HEhtName2 As String
    Public HEhtStr As String
    Public HEhtLand As String
    Public HEhtPLZ As String
    Public HEhtOrt As String
    Public HEhtAnrede1 As String
    Public HEhtAnrede2 As String
    Public HEhtTele1 As String
    Public HEhtTele2 As String
    Public HEhtHandy1 As String
    Public HEhtHandy2 As String
    Public HEhtEMail1 As String
    Public HEhtEMail2 As String
    Public HEhtAlphaCode As String
    ''' <summary>
    ''' HEhtVBeg and HEhtVEnd are stored as 10-character text. HEhtDatumVBegDate and
    ''' HEhtDatumVEndDate hold Date forms as separate fields, and nothing in this module keeps the
    ''' two in step.
    ''' </summary>
    Public HEhtVBeg As String
    Public HEhtVEnd As String
    Public HEhtEVermJN As Boolean
    Public HEhtEVermMKurz As String
    Public HEhtMVermEKurz As String
    Public HEhtBem1 As String
    Public HEhtTermi1 As String
    Public HEhtBem2 As String
    Public HEhtTermi2 As String
    Public HEhtLastLfdJN As Boolean
    Public HEhtLastAbrJN As Boolean
    ''' <summary>
    ''' HEhtLast0405 maps to a two-character record field, so only two characters survive a write.
    ''' </summary>
    Public HEhtLast0405 As String
    Public HEhtLastBkBez As String
    Public HEhtBkBLZ As String
    Public HEhtBkKto As String
    Public HEhtLastBkInh As String
    Public HEhtMahnJN As Boolean
    ''' <summary>
    ''' The mortgage fee, deposit and running advance amounts are Decimal. In the record they take
    ''' 16 bytes each, with two-byte Boolean flags between the groups.
    ''' </summary>
    Public HEhtMahnGeb As Decimal
    Public HEhtKautAkt As Decimal
    Public HEhtEVNK As Decimal
    Public HEhtEVHz As Decimal
    Public HEhtELNK As Decimal
    Public HEhtELHz As Decimal
    Public HEhtESondUm As Decimal
    Public HEhtEGewerbeVStJN As Boolean
    Public HEhtMVKGSMiete As Decimal
    Public HEhtMVNK As Decimal
    Public HEhtMVHz As Decimal
    Public HEhtMLNK As Decimal
    Public HEhtMLHz As Decimal
    Public HEhtMUmlAusf As Decimal
    Public HEhtMGewerbeMwStJN As Boolean
    ''' <summary>
    ''' Five rent periods share one layout. Von and Bis are 7-character text, followed by three
    ''' Decimal amounts (K, G, S), 62 bytes per period in the record.
    ''' </summary>
    Public HEhtMMiete1Von As String
    Public HEhtMMiete1Bis As String
    Public HEhtMKMiete1 As Decimal
    Public HEhtMGMiete1 As Decimal
    Public HEhtMSMiete1 As Decimal
    Public HEhtMMiete2Von As String
    Public HEhtMMiete2Bis As String
    Public HEhtMKMiete2 As Decimal
    Public HEhtMGMiete2 As Decimal
    Public HEhtMSMiete2 As Decimal
    Public HEhtMMiete3Von As String
    Public HEhtMMiete3Bis As String
    Public HEhtMKMiete3 As Decimal
    Public HEhtMGMiete3 As Decimal
    Public HEhtMSMiete3 As Decimal
    Public HEhtMMiete4Von As String
    Public HEhtMMiete4Bis As String
    Public HEhtMKMiete4 As Decimal
    Public HEhtMGMiete4 As Decimal
    Public HEhtMSMiete4 As Decimal
    Public HEhtMMiete5Von As String
    Public HEhtMMiete5Bis As String
    Public HEhtMKMiete5 As Decimal
    Public HEhtMGMiete5 As Decimal
    Public HEhtMSMiete5 As Decimal
    ''' <summary>
    ''' The unit's shares are Decimal so they can hold fractions. Their names match the house totals
    ''' HObjEhtAnz to HObjGA5 and the running sums HEhtSuEhtAnz to HEhtSuGA5.
    ''' </summary>
    Public HEhtEhtAnz As Decimal
    Public HEhtGarAnz As Decimal
    Public HEhtQM As Decimal
    Public HEhtNFl As Decimal
    Public HEhtStpAnz As Decimal
    Public HEhtProz1 As Decimal
    Public HEhtProz2 As Decimal
    Public HEhtGA1 As Decimal
    Public HEhtGA2 As Decimal
    Public HEhtGA3 As Decimal
    Public HEhtGA4 As Decimal
    Public HEhtGA5 As Decimal
    ''' <summary>
    ''' Each of the five meter blocks holds a 10-character number as text plus a Decimal start
    ''' reading and end reading, 42 bytes per block.
    ''' </summary>
    Public HEhtZ1Nr As String
    Public HEhtZ1Anf As Decimal
    Public HEhtZ1End As Decimal
    Public HEhtZ2Nr As String
    Public HEhtZ2Anf As Decimal
    Public HEhtZ2End As Decimal
    Public HEhtZ3Nr As String
    Public HEhtZ3Anf As Decimal
    Public HEhtZ3End As Decimal
    Public HEhtZ4Nr As String
    Public HEhtZ4Anf As Decimal
    Public HEhtZ4End As Decimal
    Public HEhtZ5Nr As String
    Public HEhtZ5Anf As Decimal
    Public HEhtZ5End As Decimal
    ''' <summary>
    ''' Nine person blocks, 1a to 3c, each hold a Decimal count and two 10-character date texts, 36
    ''' bytes per block.
    ''' </summary>
    Public HEhtPers1aAnz As Decimal
    Public HEhtPers1aBeg As String
    Public HEhtPers1aEnd As String
    Public HEhtPers1bAnz As Decimal
    Public HEhtPers1bBeg As String
    Public HEhtPers1bEnd As String
    Public HEhtPers1cAnz As Decimal
    Public HEhtPers1cBeg As String
    Public HEhtPers1cEnd As String
    Public HEhtPers2aAnz As Decimal
    Public HEhtPers2aBeg As String
    Public HEhtPers2aEnd As String
    Public HEhtPers2bAnz As Decimal
    Public HEhtPers2bBeg As String
    Public HEhtPers2bEnd As String
    Public HEhtPers2cAnz As Decimal
    Public HEhtPers2cBeg As String
    Public HEhtPers2cEnd As String
    Public HEhtPers3aAnz As Decimal
    Public HEhtPers3aBeg As String
    Public HEhtPers3aEnd As String
    Public HEhtPers3bAnz As Decimal
    Public HEhtPers3bBeg As String
    Public HEhtPers3bEnd As String
    Public HEhtPers3cAnz As Decimal
    Public HEhtPers3cBeg As String
    Public HEhtPers3cEnd As String
    Public HEhtZus1 As Decimal
    Public HEhtZus2 As Decimal
    Public HEhtZus3 As Decimal
    Public HEhtZus4 As Decimal
    Public HEhtZus5 As Decimal
    Public HEhtZus6 As Decimal
    Public HEhtZus7 As Decimal
    ''' <summary>
    ''' Ten deposit history blocks hold a one-character KZ, a 10-character date text, a Decimal
    ''' amount and a Short bank number, 29 bytes per block.
    ''' </summary>
    Public HEhtKautAlt01KZ As String
    Public HEhtKautAlt01Dat As String
    Public HEhtKautAlt01Betr As Decimal
    Public HEhtKautAlt01Bank As Short
    Public HEhtKautAlt02KZ As String
    Public HEhtKautAlt02Dat As String
    Public HEhtKautAlt02Betr As Decimal
    Public HEhtKautAlt02Bank As Short
    Public HEhtKautAlt03KZ As String
    Public HEhtKautAlt03Dat As String
    Public HEhtKautAlt03Betr As Decimal
    Public HEhtKautAlt03Bank As Short
    Public HEhtKautAlt04KZ As String
    Public HEhtKautAlt04Dat As String
    Public HEhtKautAlt04Betr As Decimal
    Public HEhtKautAlt04Bank As Short
    Public HEhtKautAlt05KZ As String
    Public HEhtKautAlt05Dat As String
    Public HEhtKautAlt05Betr As Decimal
    Public HEhtKautAlt05Bank As Short
    Public HEhtKautAlt06KZ As String
    Public HEhtKautAlt06Dat As String
    Public HEhtKautAlt06Betr As Decimal
    Public HEhtKautAlt06Bank As Short
    Public HEhtKautAlt07KZ As String
    Public HEhtKautAlt07Dat As String
    Public HEhtKautAlt07Betr As Decimal
    Public HEhtKautAlt07Bank As Short
    Public HEhtKautAlt08KZ As String
    Public HEhtKautAlt08Dat As String
    Public HEhtKautAlt08Betr As Decimal
    Public HEhtKautAlt08Bank As Short
    Public HEhtKautAlt09KZ As String
    Public HEhtKautAlt09Dat As String
    Public HEhtKautAlt09Betr As Decimal
    Public HEhtKautAlt09Bank As Short
    Public HEhtKautAlt10KZ As String
    Public HEhtKautAlt10Dat As String
    Public HEhtKautAlt10Betr As Decimal
    Public HEhtKautAlt10Bank As Short
    ''' <summary>
    ''' The ManAAbr amounts are 99 separate B/V field pairs, not an array, so code that selects pair
    ''' n must name the field itself. In the record they take 198 × 16 = 3168 bytes.
    ''' </summary>
    Public HEhtManAAbrB01 As Decimal
    Public HEhtManAAbrV01 As Decimal
    Public HEhtManAAbrB02 As Decimal
    Public HEhtManAAbrV02 As Decimal
    Public HEhtManAAbrB03 As Decimal
    Public HEhtManAAbrV03 As Decimal
    Public HEhtManAAbrB04 As Decimal
    Public HEhtManAAbrV04 As Decimal
    Public HEhtManAAbrB05 As Decimal
    Public HEhtManAAbrV05 As Decimal
    Public HEhtManAAbrB06 As Decimal
    Public HEhtManAAbrV06 As Decimal
    Public HEhtManAAbrB07 As Decimal
    Public HEhtManAAbrV07 As Decimal
    Public HEhtManAAbrB08 As Decimal
    Public HEhtManAAbrV08 As Decimal
    Public HEhtManAAbrB09 As Decimal
    Public HEhtManAAbrV09 As Decimal
    Public HEhtManAAbrB10 As Decimal
    Public HEhtManAAbrV10 As Decimal
    Public HEhtManAAbrB11 As Decimal
    Public HEhtManAAbrV11 As Decimal
    Public HEhtManAAbrB12 As Decimal
    Public HEhtManAAbrV12 As Decimal
    Public HEhtManAAbrB13 As Decimal
    Public HEhtManAAbrV13 As Decimal
    Public HEhtManAAbrB14 As Decimal
    Public HEhtManAAbrV14 As Decimal
    Public HEhtManAAbrB15 As Decimal
    Public HEhtManAAbrV15 As Decimal
    Public HEhtManAAbrB16 As Decimal
    Public HEhtManAAbrV16 As Decimal
    Public HEhtManAAbrB17 As Decimal
    Public HEhtManAAbrV17 As Decimal
    Public HEhtManAAbrB18 As Decimal
    Public HEhtManAAbrV18 As Decimal
    Public HEhtManAAbrB19 As Decimal
    Public HEhtManAAbrV19 As Decimal
    Public HEhtManAAbrB20 As Decimal
    Public HEhtManAAbrV20 As Decimal
    Public HEhtManAAbrB21 As Decimal
    Public HEhtManAAbrV21 As Decimal
    Public HEhtManAAbrB22 As Decimal
    Public HEhtManAAbrV22 As Decimal
    Public HEhtManAAbrB23 As Decimal
    Public HEhtManAAbrV23 As Decimal
    Public HEhtManAAbrB24 As Decimal
    Public HEhtManAAbrV24 As Decimal
    Public HEhtManAAbrB25 As Decimal
    Public HEhtManAAbrV25 As Decimal
    Public HEhtManAAbrB26 As Decimal
    Public HEhtManAAbrV26 As Decimal
    Public HEhtManAAbrB27 As Decimal
    Public HEhtManAAbrV27 As Decimal
    Public HEhtManAAbrB28 As Decimal
    Public HEhtManAAbrV28 As Decimal
    Public HEhtManAAbrB29 As Decimal
    Public HEhtManAAbrV29 As Decimal
    Public HEhtManAAbrB30 As Decimal
    Public HEhtManAAbrV30 As Decimal
    Public HEhtManAAbrB31 As Decimal
    Public HEhtManAAbrV31 As Decimal
    Public HEhtManAAbrB32 As Decimal
    Public HEhtManAAbrV32 As Decimal
    Public HEhtManAAbrB33 As Decimal
    Public HEhtManAAbrV33 As Decimal
    Public HEhtManAAbrB34 As Decimal
    Public HEhtManAAbrV34 As Decimal
    Public HEhtManAAbrB35 As Decimal
    Public HEhtManAAbrV35 As Decimal
    Public HEhtManAAbrB36 As Decimal
    Public HEhtManAAbrV36 As Decimal
    Public HEhtManAAbrB37 As Decimal
    Public HEhtManAAbrV37 As Decimal
    Public HEhtManAAbrB38 As Decimal
    Public HEhtManAAbrV38 As Decimal
    Public HEhtManAAbrB39 As Decimal
    Public HEhtManAAbrV39 As Decimal
    Public HEhtManAAbrB40 As Decimal
    Public HEhtManAAbrV40 As Decimal
    Public HEhtManAAbrB41 As Decimal
    Public HEhtManAAbrV41 As Decimal
    Public HEhtManAAbrB42 As Decimal
    Public HEhtManAAbrV42 As Decimal
    Public HEhtManAAbrB43 As Decimal
    Public HEhtManAAbrV43 As Decimal
    Public HEhtManAAbrB44 As Decimal
    Public HEhtManAAbrV44 As Decimal
    Public HEhtManAAbrB45 As Decimal
    Public HEhtManAAbrV45 As Decimal
    Public HEhtManAAbrB46 As Decimal
    Public HEhtManAAbrV46 As Decimal
    Public HEhtManAAbrB47 As Decimal
    Public HEhtManAAbrV47 As Decimal
    Public HEhtManAAbrB48 As Decimal
    Public HEhtManAAbrV48 As Decimal
    Public HEhtManAAbrB49 As Decimal
    Public HEhtManAAbrV49 As Decimal
    Public HEhtManAAbrB50 As Decimal
    Public HEhtManAAbrV50 As Decimal
    Public HEhtManAAbrB51 As Decimal
    Public HEhtManAAbrV51 As Decimal
    Public HEhtManAAbrB52 As Decimal
    Public HEhtManAAbrV52 As Decimal
    Public HEhtManAAbrB53 As Decimal
    Public HEhtManAAbrV53 As Decimal
    Public HEhtManAAbrB54 As Decimal
    Public HEhtManAAbrV54 As Decimal
    Public HEhtManAAbrB55 As Decimal
    Public HEhtManAAbrV55 As Decimal
    Public HEhtManAAbrB56 As Decimal
    Public HEhtManAAbrV56 As Decimal
    Public HEhtManAAbrB57 As Decimal
    Public HEhtManAAbrV57 As Decimal
    Public HEhtManAAbrB58 As Decimal
    Public HEhtManAAbrV58 As Decimal
    Public HEhtManAAbrB59 As Decimal
    Public HEhtManAAbrV59 As Decimal
    Public HEhtManAAbrB60 As Decimal
    Public HEhtManAAbrV60 As Decimal
    Public HEhtManAAbrB61 As Decimal
    Public HEhtManAAbrV61 As Decimal
    Public HEhtManAAbrB62 As Decimal
    Public HEhtManAAbrV62 As Decimal
    Public HEhtManAAbrB63 As Decimal
    Public HEhtManAAbrV63 As Decimal
    Public HEhtManAAbrB64 As Decimal
    Public HEhtManAAbrV64 As Decimal
    Public HEhtManAAbrB65 As Decimal
    Public HEhtManAAbrV65 As Decimal
    Public HEhtManAAbrB66 As Decimal
    Public HEhtManAAbrV66 As Decimal
    Public HEhtManAAbrB67 As Decimal
    Public HEhtManAAbrV67 As Decimal
    Public HEhtManAAbrB68 As Decimal
    Public HEhtManAAbrV68 As Decimal
    Public HEhtManAAbrB69 As Decimal
    Public HEhtManAAbrV69 As Decimal
    Public HEhtManAAbrB70 As Decimal
    Public HEhtManAAbrV70 As Decimal
    Public HEhtManAAbrB71 As Decimal
    Public HEhtManAAbrV71 As Decimal
    Public HEhtManAAbrB72 As Decimal
    Public HEhtManAAbrV72 As Decimal
    Public HEhtManAAbrB73 As Decimal
    Public HEhtManAAbrV73 As Decimal
    Public HEhtManAAbrB74 As Decimal
    Public HEhtManAAbrV74 As Decimal
    Public HEhtManAAbrB75 As Decimal
    Public HEhtManAAbrV75 As Decimal
    Public HEhtManAAbrB76 As Decimal
    Public HEhtManAAbrV76 As Decimal
    Public HEhtManAAbrB77 As Decimal
    Public HEhtManAAbrV77 As Decimal
    Public HEhtManAAbrB78 As Decimal
    Public HEhtManAAbrV78 As Decimal
    Public HEhtManAAbrB79 As Decimal
    Public HEhtManAAbrV79 As Decimal
    Public HEhtManAAbrB80 As Decimal
    Public HEhtManAAbrV80 As Decimal
    Public HEhtManAAbrB81 As Decimal
    Public HEhtManAAbrV81 As Decimal
    Public HEhtManAAbrB82 As Decimal
    Public HEhtManAAbrV82 As Decimal
    Public HEhtManAAbrB83 As Decimal
    Public HEhtManAAbrV83 As Decimal
    Public HEhtManAAbrB84 As Decimal
    Public HEhtManAAbrV84 As Decimal
    Public HEhtManAAbrB85 As Decimal
    Public HEhtManAAbrV85 As Decimal
    Public HEhtManAAbrB86 As Decimal
    Public HEhtManAAbrV86 As Decimal
    Public HEhtManAAbrB87 As Decimal
    Public HEhtManAAbrV87 As Decimal
    Public HEhtManAAbrB88 As Decimal
    Public HEhtManAAbrV88 As Decimal
    Public HEhtManAAbrB89 As Decimal
    Public HEhtManAAbrV89 As Decimal
    Public HEhtManAAbrB90 As Decimal
    Public HEhtManAAbrV90 As Decimal
    Public HEhtManAAbrB91 As Decimal
    Public HEhtManAAbrV91 As Decimal
    Public HEhtManAAbrB92 As Decimal
    Public HEhtManAAbrV92 As Decimal
    Public HEhtManAAbrB93 As Decimal
    Public HEhtManAAbrV93 As Decimal
    Public HEhtManAAbrB94 As Decimal
    Public HEhtManAAbrV94 As Decimal
    Public HEhtManAAbrB95 As Decimal
    Public HEhtManAAbrV95 As Decimal
    Public HEhtManAAbrB96 As Decimal
    Public HEhtManAAbrV96 As Decimal
    Public HEhtManAAbrB97 As Decimal
    Public HEhtManAAbrV97 As Decimal
    Public HEhtManAAbrB98 As Decimal
    Public HEhtManAAbrV98 As Decimal
    Public HEhtManAAbrB99 As Decimal
    Public HEhtManAAbrV99 As Decimal
    ''' <summary>
    ''' The 99 ManAWPla amounts are separate Decimal fields as well, 99 × 16 = 1584 bytes in the
    ''' record.
    ''' </summary>
    Public HEhtManAWPla01 As Decimal
    Public HEhtManAWPla02 As Decimal
    Public HEhtManAWPla03 As Decimal
    Public HEhtManAWPla04 As Decimal
    Public HEhtManAWPla05 As Decimal
    Public HEhtManAWPla06 As Decimal
    Public HEhtManAWPla07 As Decimal
    Public HEhtManAWPla08 As Decimal
    Public HEhtManAWPla09 As Decimal
    Public HEhtManAWPla10 As Decimal
    Public HEhtManAWPla11 As Decimal
    Public HEhtManAWPla12 As Decimal
    Public HEhtManAWPla13 As Decimal
    Public HEhtManAWPla14 As Decimal
    Public HEhtManAWPla15 As Decimal
    Public HEhtManAWPla16 As Decimal
    Public HEhtManAWPla17 As Decimal
    Public HEhtManAWPla18 As Decimal
    Public HEhtManAWPla19 As Decimal
    Public HEhtManAWPla20 As Decimal
    Public HEhtManAWPla21 As Decimal
    Public HEhtManAWPla22 As Decimal
    Public HEhtManAWPla23 As Decimal
    Public HEhtManAWPla24 As Decimal
    Public HEhtManAWPla25 As Decimal
    Public HEhtManAWPla26 As Decimal
    Public HEhtManAWPla27 As Decimal
    Public HEhtManAWPla28 As Decimal
    Public HEhtManAWPla29 As Decimal
    Public HEhtManAWPla30 As Decimal
    Public HEhtManAWPla31 As Decimal
    Public HEhtManAWPla32 As Decimal
    Public HEhtManAWPla33 As Decimal
    Public HEhtManAWPla34 As Decimal
    Public HEhtManAWPla35 As Decimal
    Public HEhtManAWPla36 As Decimal
    Public HEhtManAWPla37 As Decimal
    Public HEhtManAWPla38 As Decimal
    Public HEhtManAWPla39 As Decimal
    Public HEhtManAWPla40 As Decimal
    Public HEhtManAWPla41 As Decimal
    Public HEhtManAWPla42 As Decimal
    Public HEhtManAWPla43 As Decimal
    Public HEhtManAWPla44 As Decimal
    Public HEhtManAWPla45 As Decimal
    Public HEhtManAWPla46 As Decimal
    Public HEhtManAWPla47 As Decimal
    Public HEhtManAWPla48 As Decimal
    Public HEhtManAWPla49 As Decimal
    Public HEhtManAWPla50 As Decimal
    Public HEhtManAWPla51 As Decimal
    Public HEhtManAWPla52 As Decimal
    Public HEhtManAWPla53 As Decimal
    Public HEhtManAWPla54 As Decimal
    Public HEhtManAWPla55 As Decimal
    Public HEhtManAWPla56 As Decimal
    Public HEhtManAWPla57 As Decimal
    Public HEhtManAWPla58 As Decimal
    Public HEhtManAWPla59 As Decimal
    Public HEhtManAWPla60 As Decimal
    Public HEhtManAWPla61 As Decimal
    Public HEhtManAWPla62 As Decimal
    Public HEhtManAWPla63 As Decimal
    Public HEhtManAWPla64 As Decimal
    Public HEhtManAWPla65 As Decimal
    Public HEhtManAWPla66 As Decimal
    Public HEhtManAWPla67 As Decimal
    Public HEhtManAWPla68 As Decimal
    Public HEhtManAWPla69 As Decimal
    Public HEhtManAWPla70 As Decimal
    Public HEhtManAWPla71 As Decimal
    Public HEhtManAWPla72 As Decimal
    Public HEhtManAWPla73 As Decimal
    Public HEhtManAWPla74 As Decimal
    Public HEhtManAWPla75 As Decimal
    Public HEhtManAWPla76 As Decimal
    Public HEhtManAWPla77 As Decimal
    Public HEhtManAWPla78 As Decimal
    Public HEhtManAWPla79 As Decimal
    Public HEhtManAWPla80 As Decimal
    Public HEhtManAWPla81 As Decimal
    Public HEhtManAWPla82 As Decimal
    Public HEhtManAWPla83 As Decimal
    Public HEhtManAWPla84 As Decimal
    Public HEhtManAWPla85 As Decimal
    Public HEhtManAWPla86 As Decimal
    Public HEhtManAWPla87 As Decimal
    Public HEhtManAWPla88 As Decimal
    Public HEhtManAWPla89 As Decimal
    Public HEhtManAWPla90 As Decimal
    Public HEhtManAWPla91 As Decimal
    Public HEhtManAWPla92 As Decimal
    Public HEhtManAWPla93 As Decimal
    Public HEhtManAWPla94 As Decimal
    Public HEhtManAWPla95 As Decimal
    Public HEhtManAWPla96 As Decimal
    Public HEhtManAWPla97 As Decimal
    Public HEhtManAWPla98 As Decimal
    Public HEhtManAWPla99 As Decimal
    ''' <summary>
    ''' The ELRueck and EVRueck values exist twice. Text forms are stored in 10-character record
    ''' fields, and the Decimal fields HEhtELRueck1 to HEhtEVRueck4 further down have no record
    ''' counterpart. Only the text is stored, so the numbers must come from it after a read and go
    ''' back into it before a write.
    ''' </summary>
    Public HEhtStringELRueck1 As String
    Public HEhtStringELRueck2 As String
    Public HEhtStringELRueck3 As String
    Public HEhtStringELRueck4 As String
    '*************************************************
    ' Für Mieter 3
    Public HEhtStringEVRueck1 As String
    Public HEhtStringEVRueck2 As String
    Public HEhtStringEVRueck3 As String
    Public HEhtStringEVRueck4 As String
    Public HEhtLastBkIBAN As String
    Public HEhtLastBkBIC As String
    Public HEhtFrei1 As String

    Public HEhtELRueck1 As Decimal
    Public HEhtELRueck2 As Decimal
    Public HEhtELRueck3 As Decimal
    Public HEhtELRueck4 As Decimal
    Public HEhtEVRueck1 As Decimal
    Public HEhtEVRueck2 As Decimal
    Public HEhtEVRueck3 As Decimal
    Public HEhtEVRueck4 As Decimal
    ''' <summary>
    ''' HEhtErfAend has no field in TypeH6DEht, so it is never stored in the unit record.
    ''' </summary>
    Public HEhtErfAend As String

    '
    '
    Public DNr6Eht As Integer
    ''' <summary>
    ''' TypeH6DEht adds up to exactly 10000 bytes; the tally is at the structure.
    ''' </summary>
    Public Const HEht6SatzLen As Integer = 10000
    Public HEhtSatzNr As Integer
    ''' <summary>
    ''' HEhtSatzNr and HEhtSatzAnz are Integer, while ZEhtNr1, ZEhtNr2 and the other unit counters
    ''' below are Short. Moving a count into those Short fields needs CShort.
    ''' </summary>
    Public HEhtSatzAnz As Integer 'Anzahl aller Ehten im Objekt

    Public HEhtDatumVBegDate As Date
    Public HEhtDatumVEndDate As Date

    Public ZEhtNr1 As Short 'Nummerierung Array-Position der Eht-Stammdaten Bei Wiederholung
    Public ZEhtNr2 As Short
    Public IndWoh1 As Short 'Anfangspunkt Arbeitsschritte mit Wohnungen
    Public IndEhtAnf As Short 'Anfangs- und Endwert Ehts
    Public ZEht1 As Short 'Anzahl Treppenhäuser zwischen zwei Ehtnummern bei Wiederholungsschleife

    ''' <summary>
    ''' Each label is exactly eight characters including trailing blanks, so all four print at the
    ''' same width. Their suffixes run from 0 to HEhtArtMax.
    ''' </summary>
    Public Const HEhtArt0 As String = "Wohnung " '8 Zeichen
    Public Const HEhtArt1 As String = "Garage  "
    Public Const HEhtArt2 As String = "Stellpl."
    Public Const HEhtArt3 As String = "Gewerbe "
    Public Const HEhtArtMax As Integer = 3 'Anzahl Ehtarten0-3
    ' Für Betriebskosten : Summe Eht
    Public HEhtSu1 As Decimal
    Public HEhtSu2 As Decimal
    Public HEhtSu3 As Decimal
    Public HEhtSu4 As Decimal
    Public HEhtSu5 As Decimal
    Public HEhtSu6 As Decimal
    Public HEhtSu7 As Decimal
    Public HEhtSu8 As Decimal

    ' Für Ehten, 10.02.2022
    Public HEhtAnzE As Short 'Anzahl Ehts Eigentümer-Ausgabe
    Public HEhtAnzM As Short 'Anzahl Ehts Mieter-Ausgabe

    ' Für Abrechnung von - bis am 01.02.2023 hinzugefügt (gemäß Neu)
    Public HAbMoLfdMieteMMJJJJ As String 'lfdMieteMMJJJJ Kurz MMJJJJ der Felder EhtM von -bis
    Public HEhtMLKMiete As Decimal 'lfd Kaltmiete aus Mietfeld lt. laufendem Monat
    Public HEhtMLGSMiete As Decimal 'lfd Gewerbe-Staffelmiete aus Mietfeld lt. laufendem Monat (inkl MwSt)

    ' Für Erfassung FKonto 12
    'HZwSaldoMiete = Monatsmiete = HEhtSuMKMiete + HEhtSuMVNK + HEhtSuMGSMiete + HEhtSuMVHz
    Public HEhtSuENK As Decimal
    Public HEhtSuERueck1 As Decimal
    Public HEhtSuERueck2 As Decimal
    Public HEhtSuERueck3 As Decimal
    Public HEhtSuERueck4 As Decimal
    Public HEhtSuERueck1234 As Decimal
    Public HEhtSuMKMiete As Decimal
    Public HEhtSuMGSMiete As Decimal
    Public HEhtSuMNK As Decimal
    Public HEhtSuEMHz As Decimal
    Public HEhtSuKaut As Decimal
    Public HEhtSuEhtAnz As Decimal
    Public HEhtSuQM As Decimal
    Public HEhtSuNFl As Decimal
    Public HEhtSuGarAnz As Decimal
    Public HEhtSuStpAnz As Decimal
    Public HEhtSuGA1 As Decimal
    Public HEhtSuGA2 As Decimal
    Public HEhtSuGA3 As Decimal
    Public HEhtSuGA4 As Decimal
    Public HEhtSuGA5 As Decimal
    Public HEhtSuProz1 As Decimal
    Public HEhtSuProz2 As Decimal
    Public HEhtSuZus1 As Decimal
    Public HEhtSuZus2 As Decimal
    Public HEhtSuZus3 As Decimal
    Public HEhtSuZus4 As Decimal
    Public HEhtSuZus5 As Decimal
    Public HEhtSuZus6 As Decimal
    Public HEhtSuZus7 As Decimal
    '
    ' Zahlungen
    '
    Public H6DZalSatz As TypeH6DZal
    Public HZalSKZ As String 'D-Satzkennzeichen zur Identifizierung des Datensatzes
    Public HZalVKtoNr As Short 'EhtKontoNr

    Public HZalText1 As String
    Public HZalText2 As String
    Public HZalText3 As String
    ''' <summary>
    ''' HZalAus and HZalAusVSt are Decimal amounts. HZalAusV, like the other Boolean fields ending
    ''' in V, takes two bytes in the record and starts False.
    ''' </summary>
    Public HZalAus As Decimal 'für Kaution/Betriebskostenausweisung
    Public HZalAusVSt As Decimal 'für Betriebskostenausweisung lt. Umlage-Schlüssel für Eigentümer
    Public HZalAusV As Boolean
    Public HZalEhtNr1 As Short 'Nr-von
    Public HZalEhtNr2 As Short '    -Nr bis
    Public HZalENK As Decimal 'Eigentümer Abrechnung Netto-Kaltmiete
    Public HZalENKV As Boolean '  "                  "   verbleibt
    Public HZalEHz As Decimal ' "                  Heiz-Vorauszahlungs
    Public HZalEHzV As Boolean '  "                  "   verbleibt
    ''' <summary>
    ''' HZalMKMiete, HZalMGSMiete and HZalMMwSt are separate Decimal fields in the payment record.
    ''' Nothing in this module derives one from another.
    ''' </summary>
    Public HZalMKMiete As Decimal 'Mieter Abrechnung Kaltmiete/Gewerbestaffelmiete
    Public HZalMGSMiete As Decimal 'Mieter Abrechnung Gewerbestaffelmiete (inkl. 19% MwSt)
    Public HZalMKGSMieteV As Boolean '  "                  "   verbleibt
    Public HZalMNK As Decimal '  "                  Netto-Kaltmiete
    Public HZalMNKV As Boolean '  "                  "   verbleibt
    Public HZalMHz As Decimal '  "                  Heiz-Vorauszahlungs
    Public HZalMHzV As Boolean '  "                  "   verbleibt
    Public HZalMMwSt As Decimal 'Mieter Abrechnung Gewerbestaffelmiete 19% MwSt-Anteil
    Public HZalAusl As Decimal '  "                  Auslagen
    Public HZalAuslV As Boolean '  "                  "   verbleibt
    Public HZalKaut As Decimal '  "                  Kaution
    ''' <summary>
    ''' HZalKESt and HZalSoli are Decimal amounts stored in the payment record, 16 bytes each.
    ''' </summary>
    Public HZalKESt As Decimal ' fZiErtr neu ab 01.01.24
    Public HZalSoli As Decimal ' fSoErtr neu ab 01.01.24
    ''' <summary>
    ''' HZalDat maps to a 10-character record field and HZalAbMo to a 7-character one. The Date
    ''' forms HZalDatumDate and HZalAbMoDate further down are separate fields.
    ''' </summary>
    Public HZalDat As String 'Verarbeitung Zahlung, für Erfassung Zahlung
    Public HZalAbMo As String
    ''' <summary>
    ''' HZalBk is a Short, matching ZalBk and the Short bank numbers in the unit record.
    ''' </summary>
    Public HZalBk As Short
    Public HZalArbeit2 As Decimal
    Public HZalArbeit3 As Decimal
    Public HZalArbeit4 As Decimal
    ''' <summary>
    ''' As with the unit record, the Abgeltung and ERueck values are stored only as 10-character
    ''' text. The Decimal fields HZalAbgeltung to HZalERueck4 further down have no counterpart in
    ''' TypeH6DZal.
    ''' </summary>
    Public HZalStringAbgeltung As String
    Public HZalStringERueck1 As String
    Public HZalStringERueck2 As String
    Public HZalStringERueck3 As String
    Public HZalStringERueck4 As String

    Public HZalFrei1 As String
    Public HZalAbgeltung As Decimal
    Public HZalERueck1 As Decimal
    Public HZalERueck2 As Decimal
    Public HZalERueck3 As Decimal
    Public HZalERueck4 As Decimal
    '
    Public DNr6Zal As Integer
    ''' <summary>
    ''' TypeH6DZal adds up to exactly 500 bytes; the tally is at the structure.
    ''' </summary>
    Public Const HZal6SatzLen As Integer = 500
    Public HZalSatzNr As Integer
    ''' <summary>
    ''' HZalSatzNr and HZalSatzAnz are Integer, so payment counts are not limited by Short the way
    ''' the house record's AltZahl record numbers are.
    ''' </summary>
    Public HZalSatzAnz As Integer 'Anzahl aller zul. Eht-Konten im Haus
    '
    ' Formulares Fo6 Fehlermeldung H6Kl1Fo3St oder H6Kl1St Fo2St
    Public HZalText2oder3 As String

    ' Für Ehtkonten in Hauskto bzw Daten Eht an beiden SubStellen
    'und K6Kl1Fo5St.vb/K6Kl1St Fo6St 
    Public IndZal As Short
    Public IndZalAnf As Integer
    Public IndZalEnd As Integer
    ''' <summary>
    ''' HZalPrAllg starts False and, being shared, keeps the last value set by any routine.
    ''' </summary>
    Public HZalPrAllg As Boolean

    Public HZalDatumDate As Date
    Public HZalAbMoDate As Date

    ' ------   Satzstrukturen   ----

    Public Structure TypeH6DAnw
        <VBFixedString(5)> Public AnwSKZ As String
        <VBFixedString(40)> Public AnwName1 As String
        <VBFixedString(40)> Public AnwName2 As String
        <VBFixedString(5)> Public AnwPLZ As String
        <VBFixedString(30)> Public AnwOrt As String
        <VBFixedString(35)> Public AnwStr As String
        <VBFixedString(35)> Public AnwTel As String
        <VBFixedString(8)> Public AnwWEGBez As String
        <VBFixedString(8)> Public AnwBkNk As String
        <VBFixedString(40)> Public AnwEMail As String
        Public AnwDruBriefbogen As Boolean
        Public AnwDruZeitJN As Boolean
        <VBFixedString(40)> Public AnwName3 As String
        <VBFixedString(40)> Public AnwName4 As String
        ''' <summary>
        ''' Adding or widening a field before this filler requires shrinking it by the same number
        ''' of bytes. For example, a new Boolean leaves 692. Otherwise the record length changes and
        ''' existing files are read misaligned.
        ''' </summary>
        <VBFixedString(694)> Public AnwFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DEht adds up to 10000 bytes. The fields through EhtLastBkInh take 769; amounts and
    ''' flags run to 983; rent periods add 310; shares 192; meters 210; persons 324; Zus 112;
    ''' deposits 290; ManAAbr 3168; ManAWPla 1584; texts 80; IBAN and BIC 50; filler 2697.
    ''' </summary>
    Public Structure TypeH6DEht
        <VBFixedString(5)> Public EhtSKZ As String
        Public EhtNr1 As Short
        Public EhtNr2 As Short
        <VBFixedString(15)> Public EhtLage As String
        ''' <summary>
        ''' EhtArt takes four bytes as an Integer. Declaring it Short would shift every later field
        ''' by two bytes against files already written.
        ''' </summary>
        Public EhtArt As Integer
        Public EhtLeerJN As Boolean
        <VBFixedString(1)> Public EhtEM As String
        <VBFixedString(35)> Public EhtName1 As String
        <VBFixedString(35)> Public EhtName2 As String
        <VBFixedString(35)> Public EhtStr As String
        <VBFixedString(3)> Public EhtLand As String
        <VBFixedString(5)> Public EhtPLZ As String
        <VBFixedString(30)> Public EhtOrt As String
        <VBFixedString(50)> Public EhtAnrede1 As String
        <VBFixedString(50)> Public EhtAnrede2 As String
        <VBFixedString(25)> Public EhtTele1 As String
        <VBFixedString(25)> Public EhtTele2 As String
        <VBFixedString(25)> Public EhtHandy1 As String
        <VBFixedString(25)> Public EhtHandy2 As String
        <VBFixedString(50)> Public EhtEMail1 As String
        <VBFixedString(50)> Public EhtEMail2 As String
        <VBFixedString(10)> Public EhtAlphaCode As String
        <VBFixedString(10)> Public EhtVBeg As String
        <VBFixedString(10)> Public EhtVEnd As String
        Public EhtEVermJN As Boolean
        <VBFixedString(30)> Public EhtEVermMKurz As String
        <VBFixedString(30)> Public EhtMVermEKurz As String
        <VBFixedString(51)> Public EhtBem1 As String
        <VBFixedString(10)> Public EhtTermi1 As String
        <VBFixedString(51)> Public EhtBem2 As String
        <VBFixedString(10)> Public EhtTermi2 As String
        Public EhtLastLfdJN As Boolean
        Public EhtLastAbrJN As Boolean
        <VBFixedString(2)> Public EhtLast0405 As String
        <VBFixedString(30)> Public EhtLastBkBez As String
        <VBFixedString(8)> Public EhtBkBLZ As String
        <VBFixedString(10)> Public EhtBkKto As String
        <VBFixedString(27)> Public EhtLastBkInh As String
        Public EhtMahnJN As Boolean
        Public EhtMahnGeb As Decimal
        Public EhtKautAkt As Decimal
        Public EhtEVNK As Decimal
        Public EhtEVHz As Decimal
        Public EhtELNK As Decimal
        Public EhtELHz As Decimal
        Public EhtESondUm As Decimal
        Public EhtEGewerbeVStJN As Boolean
        Public EhtMVKGSMiete As Decimal
        Public EhtMVNK As Decimal
        Public EhtMVHz As Decimal
        Public EhtMLNK As Decimal
        Public EhtMLHz As Decimal
        Public EhtMUmlAusf As Decimal
        Public EhtMGewerbeMwStJN As Boolean
        ''' <summary>
        ''' The 7-character Von/Bis texts of the five rent periods; longer text is cut to seven
        ''' characters when the record is written.
        ''' </summary>
        <VBFixedString(7)> Public EhtMMiete1Von As String
        <VBFixedString(7)> Public EhtMMiete1Bis As String
        Public EhtMKMiete1 As Decimal
        Public EhtMGMiete1 As Decimal
        Public EhtMSMiete1 As Decimal
        <VBFixedString(7)> Public EhtMMiete2Von As String
        <VBFixedString(7)> Public EhtMMiete2Bis As String
        Public EhtMKMiete2 As Decimal
        Public EhtMGMiete2 As Decimal
        Public EhtMSMiete2 As Decimal
        <VBFixedString(7)> Public EhtMMiete3Von As String
        <VBFixedString(7)> Public EhtMMiete3Bis As String
        Public EhtMKMiete3 As Decimal
        Public EhtMGMiete3 As Decimal
        Public EhtMSMiete3 As Decimal
        <VBFixedString(7)> Public EhtMMiete4Von As String
        <VBFixedString(7)> Public EhtMMiete4Bis As String
        Public EhtMKMiete4 As Decimal
        Public EhtMGMiete4 As Decimal
        Public EhtMSMiete4 As Decimal
        <VBFixedString(7)> Public EhtMMiete5Von As String
        <VBFixedString(7)> Public EhtMMiete5Bis As String
        Public EhtMKMiete5 As Decimal
        Public EhtMGMiete5 As Decimal
        Public EhtMSMiete5 As Decimal
        Public EhtEhtAnz As Decimal
        Public EhtGarAnz As Decimal
        Public EhtQM As Decimal
        Public EhtNFl As Decimal
        Public EhtStpAnz As Decimal
        Public EhtProz1 As Decimal
        Public EhtProz2 As Decimal
        Public EhtGA1 As Decimal
        Public EhtGA2 As Decimal
        Public EhtGA3 As Decimal
        Public EhtGA4 As Decimal
        Public EhtGA5 As Decimal
        <VBFixedString(10)> Public EhtZ1Nr As String
        Public EhtZ1Anf As Decimal
        Public EhtZ1End As Decimal
        <VBFixedString(10)> Public EhtZ2Nr As String
        Public EhtZ2Anf As Decimal
        Public EhtZ2End As Decimal
        <VBFixedString(10)> Public EhtZ3Nr As String
        Public EhtZ3Anf As Decimal
        Public EhtZ3End As Decimal
        <VBFixedString(10)> Public EhtZ4Nr As String
        Public EhtZ4Anf As Decimal
        Public EhtZ4End As Decimal
        <VBFixedString(10)> Public EhtZ5Nr As String
        Public EhtZ5Anf As Decimal
        Public EhtZ5End As Decimal
        Public EhtPers1aAnz As Decimal
        <VBFixedString(10)> Public EhtPers1aBeg As String
        <VBFixedString(10)> Public EhtPers1aEnd As String
        Public EhtPers1bAnz As Decimal
        <VBFixedString(10)> Public EhtPers1bBeg As String
        <VBFixedString(10)> Public EhtPers1bEnd As String
        Public EhtPers1cAnz As Decimal
        <VBFixedString(10)> Public EhtPers1cBeg As String
        <VBFixedString(10)> Public EhtPers1cEnd As String
        Public EhtPers2aAnz As Decimal
        <VBFixedString(10)> Public EhtPers2aBeg As String
        <VBFixedString(10)> Public EhtPers2aEnd As String
        Public EhtPers2bAnz As Decimal
        <VBFixedString(10)> Public EhtPers2bBeg As String
        <VBFixedString(10)> Public EhtPers2bEnd As String
        Public EhtPers2cAnz As Decimal
        <VBFixedString(10)> Public EhtPers2cBeg As String
        <VBFixedString(10)> Public EhtPers2cEnd As String
        Public EhtPers3aAnz As Decimal
        <VBFixedString(10)> Public EhtPers3aBeg As String
        <VBFixedString(10)> Public EhtPers3aEnd As String
        Public EhtPers3bAnz As Decimal
        <VBFixedString(10)> Public EhtPers3bBeg As String
        <VBFixedString(10)> Public EhtPers3bEnd As String
        Public EhtPers3cAnz As Decimal
        <VBFixedString(10)> Public EhtPers3cBeg As String
        <VBFixedString(10)> Public EhtPers3cEnd As String
        Public EhtZus1 As Decimal
        Public EhtZus2 As Decimal
        Public EhtZus3 As Decimal
        Public EhtZus4 As Decimal
        Public EhtZus5 As Decimal
        Public EhtZus6 As Decimal
        Public EhtZus7 As Decimal
        <VBFixedString(1)> Public EhtKautAlt01KZ As String
        <VBFixedString(10)> Public EhtKautAlt01Dat As String
        Public EhtKautAlt01Betr As Decimal
        Public EhtKautAlt01Bank As Short
        <VBFixedString(1)> Public EhtKautAlt02KZ As String
        <VBFixedString(10)> Public EhtKautAlt02Dat As String
        Public EhtKautAlt02Betr As Decimal
        Public EhtKautAlt02Bank As Short
        <VBFixedString(1)> Public EhtKautAlt03KZ As String
        <VBFixedString(10)> Public EhtKautAlt03Dat As String
        Public EhtKautAlt03Betr As Decimal
        Public EhtKautAlt03Bank As Short
        <VBFixedString(1)> Public EhtKautAlt04KZ As String
        <VBFixedString(10)> Public EhtKautAlt04Dat As String
        Public EhtKautAlt04Betr As Decimal
        Public EhtKautAlt04Bank As Short
        <VBFixedString(1)> Public EhtKautAlt05KZ As String
        <VBFixedString(10)> Public EhtKautAlt05Dat As String
        Public EhtKautAlt05Betr As Decimal
        Public EhtKautAlt05Bank As Short
        <VBFixedString(1)> Public EhtKautAlt06KZ As String
        <VBFixedString(10)> Public EhtKautAlt06Dat As String
        Public EhtKautAlt06Betr As Decimal
        Public EhtKautAlt06Bank As Short
        <VBFixedString(1)> Public EhtKautAlt07KZ As String
        <VBFixedString(10)> Public EhtKautAlt07Dat As String
        Public EhtKautAlt07Betr As Decimal
        Public EhtKautAlt07Bank As Short
        <VBFixedString(1)> Public EhtKautAlt08KZ As String
        <VBFixedString(10)> Public EhtKautAlt08Dat As String
        Public EhtKautAlt08Betr As Decimal
        Public EhtKautAlt08Bank As Short
        <VBFixedString(1)> Public EhtKautAlt09KZ As String
        <VBFixedString(10)> Public EhtKautAlt09Dat As String
        Public EhtKautAlt09Betr As Decimal
        Public EhtKautAlt09Bank As Short
        <VBFixedString(1)> Public EhtKautAlt10KZ As String
        <VBFixedString(10)> Public EhtKautAlt10Dat As String
        Public EhtKautAlt10Betr As Decimal
        Public EhtKautAlt10Bank As Short
        ''' <summary>
        ''' The 198 ManAAbr fields take 3168 bytes, the largest block in the record.
        ''' </summary>
        Public EhtManAAbrB01 As Decimal
        Public EhtManAAbrV01 As Decimal
        Public EhtManAAbrB02 As Decimal
        Public EhtManAAbrV02 As Decimal
        Public EhtManAAbrB03 As Decimal
        Public EhtManAAbrV03 As Decimal
        Public EhtManAAbrB04 As Decimal
        Public EhtManAAbrV04 As Decimal
        Public EhtManAAbrB05 As Decimal
        Public EhtManAAbrV05 As Decimal
        Public EhtManAAbrB06 As Decimal
        Public EhtManAAbrV06 As Decimal
        Public EhtManAAbrB07 As Decimal
        Public EhtManAAbrV07 As Decimal
        Public EhtManAAbrB08 As Decimal
        Public EhtManAAbrV08 As Decimal
        Public EhtManAAbrB09 As Decimal
        Public EhtManAAbrV09 As Decimal
        Public EhtManAAbrB10 As Decimal
        Public EhtManAAbrV10 As Decimal
        Public EhtManAAbrB11 As Decimal
        Public EhtManAAbrV11 As Decimal
        Public EhtManAAbrB12 As Decimal
        Public EhtManAAbrV12 As Decimal
        Public EhtManAAbrB13 As Decimal
        Public EhtManAAbrV13 As Decimal
        Public EhtManAAbrB14 As Decimal
        Public EhtManAAbrV14 As Decimal
        Public EhtManAAbrB15 As Decimal
        Public EhtManAAbrV15 As Decimal
        Public EhtManAAbrB16 As Decimal
        Public EhtManAAbrV16 As Decimal
        Public EhtManAAbrB17 As Decimal
        Public EhtManAAbrV17 As Decimal
        Public EhtManAAbrB18 As Decimal
        Public EhtManAAbrV18 As Decimal
        Public EhtManAAbrB19 As Decimal
        Public EhtManAAbrV19 As Decimal
        Public EhtManAAbrB20 As Decimal
        Public EhtManAAbrV20 As Decimal
        Public EhtManAAbrB21 As Decimal
        Public EhtManAAbrV21 As Decimal
        Public EhtManAAbrB22 As Decimal
        Public EhtManAAbrV22 As Decimal
        Public EhtManAAbrB23 As Decimal
        Public EhtManAAbrV23 As Decimal
        Public EhtManAAbrB24 As Decimal
        Public EhtManAAbrV24 As Decimal
        Public EhtManAAbrB25 As Decimal
        Public EhtManAAbrV25 As Decimal
        Public EhtManAAbrB26 As Decimal
        Public EhtManAAbrV26 As Decimal
        Public EhtManAAbrB27 As Decimal
        Public EhtManAAbrV27 As Decimal
        Public EhtManAAbrB28 As Decimal
        Public EhtManAAbrV28 As Decimal
        Public EhtManAAbrB29 As Decimal
        Public EhtManAAbrV29 As Decimal
        Public EhtManAAbrB30 As Decimal
        Public EhtManAAbrV30 As Decimal
        Public EhtManAAbrB31 As Decimal
        Public EhtManAAbrV31 As Decimal
        Public EhtManAAbrB32 As Decimal
        Public EhtManAAbrV32 As Decimal
        Public EhtManAAbrB33 As Decimal
        Public EhtManAAbrV33 As Decimal
        Public EhtManAAbrB34 As Decimal
        Public EhtManAAbrV34 As Decimal
        Public EhtManAAbrB35 As Decimal
        Public EhtManAAbrV35 As Decimal
        Public EhtManAAbrB36 As Decimal
        Public EhtManAAbrV36 As Decimal
        Public EhtManAAbrB37 As Decimal
        Public EhtManAAbrV37 As Decimal
        Public EhtManAAbrB38 As Decimal
        Public EhtManAAbrV38 As Decimal
        Public EhtManAAbrB39 As Decimal
        Public EhtManAAbrV39 As Decimal
        Public EhtManAAbrB40 As Decimal
        Public EhtManAAbrV40 As Decimal
        Public EhtManAAbrB41 As Decimal
        Public EhtManAAbrV41 As Decimal
        Public EhtManAAbrB42 As Decimal
        Public EhtManAAbrV42 As Decimal
        Public EhtManAAbrB43 As Decimal
        Public EhtManAAbrV43 As Decimal
        Public EhtManAAbrB44 As Decimal
        Public EhtManAAbrV44 As Decimal
        Public EhtManAAbrB45 As Decimal
        Public EhtManAAbrV45 As Decimal
        Public EhtManAAbrB46 As Decimal
        Public EhtManAAbrV46 As Decimal
        Public EhtManAAbrB47 As Decimal
        Public EhtManAAbrV47 As Decimal
        Public EhtManAAbrB48 As Decimal
        Public EhtManAAbrV48 As Decimal
        Public EhtManAAbrB49 As Decimal
        Public EhtManAAbrV49 As Decimal
        Public EhtManAAbrB50 As Decimal
        Public EhtManAAbrV50 As Decimal
        Public EhtManAAbrB51 As Decimal
        Public EhtManAAbrV51 As Decimal
        Public EhtManAAbrB52 As Decimal
        Public EhtManAAbrV52 As Decimal
        Public EhtManAAbrB53 As Decimal
        Public EhtManAAbrV53 As Decimal
        Public EhtManAAbrB54 As Decimal
        Public EhtManAAbrV54 As Decimal
        Public EhtManAAbrB55 As Decimal
        Public EhtManAAbrV55 As Decimal
        Public EhtManAAbrB56 As Decimal
        Public EhtManAAbrV56 As Decimal
        Public EhtManAAbrB57 As Decimal
        Public EhtManAAbrV57 As Decimal
        Public EhtManAAbrB58 As Decimal
        Public EhtManAAbrV58 As Decimal
        Public EhtManAAbrB59 As Decimal
        Public EhtManAAbrV59 As Decimal
        Public EhtManAAbrB60 As Decimal
        Public EhtManAAbrV60 As Decimal
        Public EhtManAAbrB61 As Decimal
        Public EhtManAAbrV61 As Decimal
        Public EhtManAAbrB62 As Decimal
        Public EhtManAAbrV62 As Decimal
        Public EhtManAAbrB63 As Decimal
        Public EhtManAAbrV63 As Decimal
        Public EhtManAAbrB64 As Decimal
        Public EhtManAAbrV64 As Decimal
        Public EhtManAAbrB65 As Decimal
        Public EhtManAAbrV65 As Decimal
        Public EhtManAAbrB66 As Decimal
        Public EhtManAAbrV66 As Decimal
        Public EhtManAAbrB67 As Decimal
        Public EhtManAAbrV67 As Decimal
        Public EhtManAAbrB68 As Decimal
        Public EhtManAAbrV68 As Decimal
        Public EhtManAAbrB69 As Decimal
        Public EhtManAAbrV69 As Decimal
        Public EhtManAAbrB70 As Decimal
        Public EhtManAAbrV70 As Decimal
        Public EhtManAAbrB71 As Decimal
        Public EhtManAAbrV71 As Decimal
        Public EhtManAAbrB72 As Decimal
        Public EhtManAAbrV72 As Decimal
        Public EhtManAAbrB73 As Decimal
        Public EhtManAAbrV73 As Decimal
        Public EhtManAAbrB74 As Decimal
        Public EhtManAAbrV74 As Decimal
        Public EhtManAAbrB75 As Decimal
        Public EhtManAAbrV75 As Decimal
        Public EhtManAAbrB76 As Decimal
        Public EhtManAAbrV76 As Decimal
        Public EhtManAAbrB77 As Decimal
        Public EhtManAAbrV77 As Decimal
        Public EhtManAAbrB78 As Decimal
        Public EhtManAAbrV78 As Decimal
        Public EhtManAAbrB79 As Decimal
        Public EhtManAAbrV79 As Decimal
        Public EhtManAAbrB80 As Decimal
        Public EhtManAAbrV80 As Decimal
        Public EhtManAAbrB81 As Decimal
        Public EhtManAAbrV81 As Decimal
        Public EhtManAAbrB82 As Decimal
        Public EhtManAAbrV82 As Decimal
        Public EhtManAAbrB83 As Decimal
        Public EhtManAAbrV83 As Decimal
        Public EhtManAAbrB84 As Decimal
        Public EhtManAAbrV84 As Decimal
        Public EhtManAAbrB85 As Decimal
        Public EhtManAAbrV85 As Decimal
        Public EhtManAAbrB86 As Decimal
        Public EhtManAAbrV86 As Decimal
        Public EhtManAAbrB87 As Decimal
        Public EhtManAAbrV87 As Decimal
        Public EhtManAAbrB88 As Decimal
        Public EhtManAAbrV88 As Decimal
        Public EhtManAAbrB89 As Decimal
        Public EhtManAAbrV89 As Decimal
        Public EhtManAAbrB90 As Decimal
        Public EhtManAAbrV90 As Decimal
        Public EhtManAAbrB91 As Decimal
        Public EhtManAAbrV91 As Decimal
        Public EhtManAAbrB92 As Decimal
        Public EhtManAAbrV92 As Decimal
        Public EhtManAAbrB93 As Decimal
        Public EhtManAAbrV93 As Decimal
        Public EhtManAAbrB94 As Decimal
        Public EhtManAAbrV94 As Decimal
        Public EhtManAAbrB95 As Decimal
        Public EhtManAAbrV95 As Decimal
        Public EhtManAAbrB96 As Decimal
        Public EhtManAAbrV96 As Decimal
        Public EhtManAAbrB97 As Decimal
        Public EhtManAAbrV97 As Decimal
        Public EhtManAAbrB98 As Decimal
        Public EhtManAAbrV98 As Decimal
        Public EhtManAAbrB99 As Decimal
        Public EhtManAAbrV99 As Decimal
        Public EhtManAWPla01 As Decimal
        Public EhtManAWPla02 As Decimal
        Public EhtManAWPla03 As Decimal
        Public EhtManAWPla04 As Decimal
        Public EhtManAWPla05 As Decimal
        Public EhtManAWPla06 As Decimal
        Public EhtManAWPla07 As Decimal
        Public EhtManAWPla08 As Decimal
        Public EhtManAWPla09 As Decimal
        Public EhtManAWPla10 As Decimal
        Public EhtManAWPla11 As Decimal
        Public EhtManAWPla12 As Decimal
        Public EhtManAWPla13 As Decimal
        Public EhtManAWPla14 As Decimal
        Public EhtManAWPla15 As Decimal
        Public EhtManAWPla16 As Decimal
        Public EhtManAWPla17 As Decimal
        Public EhtManAWPla18 As Decimal
        Public EhtManAWPla19 As Decimal
        Public EhtManAWPla20 As Decimal
        Public EhtManAWPla21 As Decimal
        Public EhtManAWPla22 As Decimal
        Public EhtManAWPla23 As Decimal
        Public EhtManAWPla24 As Decimal
        Public EhtManAWPla25 As Decimal
        Public EhtManAWPla26 As Decimal
        Public EhtManAWPla27 As Decimal
        Public EhtManAWPla28 As Decimal
        Public EhtManAWPla29 As Decimal
        Public EhtManAWPla30 As Decimal
        Public EhtManAWPla31 As Decimal
        Public EhtManAWPla32 As Decimal
        Public EhtManAWPla33 As Decimal
        Public EhtManAWPla34 As Decimal
        Public EhtManAWPla35 As Decimal
        Public EhtManAWPla36 As Decimal
        Public EhtManAWPla37 As Decimal
        Public EhtManAWPla38 As Decimal
        Public EhtManAWPla39 As Decimal
        Public EhtManAWPla40 As Decimal
        Public EhtManAWPla41 As Decimal
        Public EhtManAWPla42 As Decimal
        Public EhtManAWPla43 As Decimal
        Public EhtManAWPla44 As Decimal
        Public EhtManAWPla45 As Decimal
        Public EhtManAWPla46 As Decimal
        Public EhtManAWPla47 As Decimal
        Public EhtManAWPla48 As Decimal
        Public EhtManAWPla49 As Decimal
        Public EhtManAWPla50 As Decimal
        Public EhtManAWPla51 As Decimal
        Public EhtManAWPla52 As Decimal
        Public EhtManAWPla53 As Decimal
        Public EhtManAWPla54 As Decimal
        Public EhtManAWPla55 As Decimal
        Public EhtManAWPla56 As Decimal
        Public EhtManAWPla57 As Decimal
        Public EhtManAWPla58 As Decimal
        Public EhtManAWPla59 As Decimal
        Public EhtManAWPla60 As Decimal
        Public EhtManAWPla61 As Decimal
        Public EhtManAWPla62 As Decimal
        Public EhtManAWPla63 As Decimal
        Public EhtManAWPla64 As Decimal
        Public EhtManAWPla65 As Decimal
        Public EhtManAWPla66 As Decimal
        Public EhtManAWPla67 As Decimal
        Public EhtManAWPla68 As Decimal
        Public EhtManAWPla69 As Decimal
        Public EhtManAWPla70 As Decimal
        Public EhtManAWPla71 As Decimal
        Public EhtManAWPla72 As Decimal
        Public EhtManAWPla73 As Decimal
        Public EhtManAWPla74 As Decimal
        Public EhtManAWPla75 As Decimal
        Public EhtManAWPla76 As Decimal
        Public EhtManAWPla77 As Decimal
        Public EhtManAWPla78 As Decimal
        Public EhtManAWPla79 As Decimal
        Public EhtManAWPla80 As Decimal
        Public EhtManAWPla81 As Decimal
        Public EhtManAWPla82 As Decimal
        Public EhtManAWPla83 As Decimal
        Public EhtManAWPla84 As Decimal
        Public EhtManAWPla85 As Decimal
        Public EhtManAWPla86 As Decimal
        Public EhtManAWPla87 As Decimal
        Public EhtManAWPla88 As Decimal
        Public EhtManAWPla89 As Decimal
        Public EhtManAWPla90 As Decimal
        Public EhtManAWPla91 As Decimal
        Public EhtManAWPla92 As Decimal
        Public EhtManAWPla93 As Decimal
        Public EhtManAWPla94 As Decimal
        Public EhtManAWPla95 As Decimal
        Public EhtManAWPla96 As Decimal
        Public EhtManAWPla97 As Decimal
        Public EhtManAWPla98 As Decimal
        Public EhtManAWPla99 As Decimal
        <VBFixedString(10)> Public EhtStringELRueck1 As String
        <VBFixedString(10)> Public EhtStringELRueck2 As String
        <VBFixedString(10)> Public EhtStringELRueck3 As String
        <VBFixedString(10)> Public EhtStringELRueck4 As String
        <VBFixedString(10)> Public EhtStringEVRueck1 As String
        <VBFixedString(10)> Public EhtStringEVRueck2 As String
        <VBFixedString(10)> Public EhtStringEVRueck3 As String
        <VBFixedString(10)> Public EhtStringEVRueck4 As String
        <VBFixedString(30)> Public EhtLastBkIBAN As String
        <VBFixedString(20)> Public EhtLastBkBIC As String
        ''' <summary>
        ''' The filler of 2697 characters closes the unit record at 10000 bytes. A new field must be
        ''' taken out of it, for example 16 for a Decimal, leaving 2681.
        ''' </summary>
        <VBFixedString(2697)> Public EhtFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DKto adds up to 5 for VKtoSKZ, 15 for VKtoKurz, 2 + 2 for the two Shorts, 3 × 16 for
    ''' the Decimals, 28 for VKtoBem and 400 of filler, exactly 500 = HVKto6SatzLen.
    ''' </summary>
    Public Structure TypeH6DKto
        <VBFixedString(5)> Public VKtoSKZ As String
        <VBFixedString(15)> Public VKtoKurz As String
        Public VKtoVer As Short
        Public VKtoE1M2 As Short
        Public VKtoAlt As Decimal
        Public VKtoWPla As Decimal
        Public VKtoMwStProz As Decimal
        <VBFixedString(28)> Public VKtoBem As String
        ''' <summary>
        ''' The 400-character filler closes the account record. Any new field must be taken out of
        ''' it to keep the 500-byte length.
        ''' </summary>
        <VBFixedString(400)> Public VKtoFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DObj reaches 645 bytes up to ObjWaehr4. The six bank blocks add 618 (1263). Rueck,
    ''' totals, GA, labels and Zus bring it to 1879. Texts, R amounts and phones reach 3143, remarks
    ''' 07 to 16 reach 3753, IBAN and BIC 4053, and the 1947-character filler makes 6000.
    ''' </summary>
    Public Structure TypeH6DObj
        <VBFixedString(5)> Public ObjSKZ As String
        <VBFixedString(1)> Public ObjEM As String
        <VBFixedString(30)> Public ObjStr As String
        <VBFixedString(5)> Public ObjPLZ As String
        <VBFixedString(30)> Public ObjOrt As String
        <VBFixedString(30)> Public ObjEigen1 As String
        <VBFixedString(30)> Public ObjEigen2 As String
        <VBFixedString(3)> Public ObjEigenLand As String
        <VBFixedString(30)> Public ObjEigenStr As String
        <VBFixedString(5)> Public ObjEigenPLZ As String
        <VBFixedString(30)> Public ObjEigenOrt As String
        <VBFixedString(10)> Public ObjlNKAbr As String
        <VBFixedString(10)> Public ObjlHzAbr As String
        <VBFixedString(10)> Public ObjlSich As String
        <VBFixedString(10)> Public ObjlSoll As String
        <VBFixedString(10)> Public ObjlLast As String
        <VBFixedString(10)> Public ObjlZahl As String
        <VBFixedString(16)> Public ObjUStIdNr As String
        <VBFixedString(51)> Public ObjBem01 As String
        <VBFixedString(10)> Public ObjTermi01 As String
        <VBFixedString(51)> Public ObjBem02 As String
        <VBFixedString(10)> Public ObjTermi02 As String
        <VBFixedString(51)> Public ObjBem03 As String
        <VBFixedString(10)> Public ObjTermi03 As String
        <VBFixedString(51)> Public ObjBem04 As String
        <VBFixedString(10)> Public ObjTermi04 As String
        <VBFixedString(51)> Public ObjBem05 As String
        <VBFixedString(10)> Public ObjTermi05 As String
        <VBFixedString(51)> Public ObjBem06 As String
        <VBFixedString(10)> Public ObjTermi06 As String
        <VBFixedString(4)> Public ObjWaehr4 As String
        ''' <summary>
        ''' One bank block takes 103 bytes: Decimal 16, Bez 30, BLZ 8, Kto 10, KtoInh 27, Boolean 2
        ''' and five Shorts 10. The next five blocks repeat this layout in the same order.
        ''' </summary>
        Public ObjBkAnf1 As Decimal
        <VBFixedString(30)> Public ObjBkBez1 As String
        <VBFixedString(8)> Public ObjBkBLZ1 As String
        <VBFixedString(10)> Public ObjBkKto1 As String
        <VBFixedString(27)> Public ObjBkKtoInh1 As String
        Public ObjBevBank1JN As Boolean
        Public ObjBk1AltZahl1SatzNr As Short
        Public ObjBk1AltZahl2SatzNr As Short
        Public ObjBk1AltZahl3SatzNr As Short
        Public ObjBk1AltZahl4SatzNr As Short
        Public ObjBk1AltZahl5SatzNr As Short
        Public ObjBkAnf2 As Decimal
        <VBFixedString(30)> Public ObjBkBez2 As String
        <VBFixedString(8)> Public ObjBkBLZ2 As String
        <VBFixedString(10)> Public ObjBkKto2 As String
        <VBFixedString(27)> Public ObjBkKtoInh2 As String
        Public ObjBevBank2JN As Boolean
        Public ObjBk2AltZahl1SatzNr As Short
        Public ObjBk2AltZahl2SatzNr As Short
        Public ObjBk2AltZahl3SatzNr As Short
        Public ObjBk2AltZahl4SatzNr As Short
        Public ObjBk2AltZahl5SatzNr As Short
        Public ObjBkAnf3 As Decimal
        <VBFixedString(30)> Public ObjBkBez3 As String
        <VBFixedString(8)> Public ObjBkBLZ3 As String
        <VBFixedString(10)> Public ObjBkKto3 As String
        <VBFixedString(27)> Public ObjBkKtoInh3 As String
        Public ObjBevBank3JN As Boolean
        Public ObjBk3AltZahl1SatzNr As Short
        Public ObjBk3AltZahl2SatzNr As Short
        Public ObjBk3AltZahl3SatzNr As Short
        Public ObjBk3AltZahl4SatzNr As Short
        Public ObjBk3AltZahl5SatzNr As Short
        Public ObjBkAnf4 As Decimal
        <VBFixedString(30)> Public ObjBkBez4 As String
        <VBFixedString(8)> Public ObjBkBLZ4 As String
        <VBFixedString(10)> Public ObjBkKto4 As String
        <VBFixedString(27)> Public ObjBkKtoInh4 As String
        Public ObjBevBank4JN As Boolean
        Public ObjBk4AltZahl1SatzNr As Short
        Public ObjBk4AltZahl2SatzNr As Short
        Public ObjBk4AltZahl3SatzNr As Short
        Public ObjBk4AltZahl4SatzNr As Short
        Public ObjBk4AltZahl5SatzNr As Short
        Public ObjBkAnf5 As Decimal
        <VBFixedString(30)> Public ObjBkBez5 As String
        <VBFixedString(8)> Public ObjBkBLZ5 As String
        <VBFixedString(10)> Public ObjBkKto5 As String
        <VBFixedString(27)> Public ObjBkKtoInh5 As String
        Public ObjBevBank5JN As Boolean
        Public ObjBk5AltZahl1SatzNr As Short
        Public ObjBk5AltZahl2SatzNr As Short
        Public ObjBk5AltZahl3SatzNr As Short
        Public ObjBk5AltZahl4SatzNr As Short
        Public ObjBk5AltZahl5SatzNr As Short
        Public ObjBkAnf6 As Decimal
        <VBFixedString(30)> Public ObjBkBez6 As String
        <VBFixedString(8)> Public ObjBkBLZ6 As String
        <VBFixedString(10)> Public ObjBkKto6 As String
        <VBFixedString(27)> Public ObjBkKtoInh6 As String
        Public ObjBevBank6JN As Boolean
        Public ObjBk6AltZahl1SatzNr As Short
        Public ObjBk6AltZahl2SatzNr As Short
        Public ObjBk6AltZahl3SatzNr As Short
        Public ObjBk6AltZahl4SatzNr As Short
        Public ObjBk6AltZahl5SatzNr As Short
        <VBFixedString(15)> Public ObjRueckBez1 As String
        Public ObjRueckAnf1 As Decimal
        <VBFixedString(15)> Public ObjRueckBez2 As String
        Public ObjRueckAnf2 As Decimal
        <VBFixedString(15)> Public ObjRueckBez3 As String
        Public ObjRueckAnf3 As Decimal
        <VBFixedString(15)> Public ObjRueckBez4 As String
        Public ObjRueckAnf4 As Decimal
        Public ObjEhtAnz As Decimal
        Public ObjGarAnz As Decimal
        Public ObjQM As Decimal
        Public ObjNFl As Decimal
        Public ObjStpAnz As Decimal
        Public ObjGA1 As Decimal
        <VBFixedString(12)> Public ObjGA1Name As String
        <VBFixedString(8)> Public ObjGA1Kurz As String
        Public ObjGA2 As Decimal
        <VBFixedString(12)> Public ObjGA2Name As String
        <VBFixedString(8)> Public ObjGA2Kurz As String
        Public ObjGA3 As Decimal
        <VBFixedString(12)> Public ObjGA3Name As String
        <VBFixedString(8)> Public ObjGA3Kurz As String
        Public ObjGA4 As Decimal
        <VBFixedString(12)> Public ObjGA4Name As String
        <VBFixedString(8)> Public ObjGA4Kurz As String
        Public ObjGA5 As Decimal
        <VBFixedString(12)> Public ObjGA5Name As String
        <VBFixedString(8)> Public ObjGA5Kurz As String
        <VBFixedString(8)> Public ObjKBezZ1 As String
        <VBFixedString(8)> Public ObjKBezZ2 As String
        <VBFixedString(8)> Public ObjKBezZ3 As String
        <VBFixedString(8)> Public ObjKBezZ4 As String
        <VBFixedString(8)> Public ObjKBezZ5 As String
        <VBFixedString(8)> Public ObjKBezZ123 As String
        <VBFixedString(8)> Public ObjKBezZ234 As String
        <VBFixedString(8)> Public ObjKBezZ345 As String
        Public ObjZus1 As Decimal
        <VBFixedString(8)> Public ObjKBezZus1 As String
        Public ObjZus2 As Decimal
        <VBFixedString(8)> Public ObjKBezZus2 As String
        Public ObjZus3 As Decimal
        <VBFixedString(8)> Public ObjKBezZus3 As String
        Public ObjZus4 As Decimal
        <VBFixedString(8)> Public ObjKBezZus4 As String
        Public ObjZus5 As Decimal
        <VBFixedString(8)> Public ObjKBezZus5 As String
        Public ObjZus6 As Decimal
        <VBFixedString(8)> Public ObjKBezZus6 As String
        Public ObjZus7 As Decimal
        <VBFixedString(8)> Public ObjKBezZus7 As String
        <VBFixedString(18)> Public ObjMahnUeb As String
        Public ObjIhrAnsprechDruJN As Boolean
        <VBFixedString(30)> Public ObjIhrAnsprechZ1 As String
        <VBFixedString(30)> Public ObjIhrAnsprechZ2 As String
        <VBFixedString(30)> Public ObjIhrAnsprechZ3 As String
        Public ObjR1AltBetr As Decimal
        Public ObjR2AltBetr As Decimal
        Public ObjR3AltBetr As Decimal
        Public ObjR4AltBetr As Decimal
        Public ObjR1AltVer As Short
        Public ObjR2AltVer As Short
        Public ObjR3AltVer As Short
        Public ObjR4AltVer As Short
        Public ObjR1WPlaBetr As Decimal
        Public ObjR2WPlaBetr As Decimal
        Public ObjR3WPlaBetr As Decimal
        Public ObjR4WPlaBetr As Decimal
        Public ObjR1WPlaVer As Short
        Public ObjR2WPlaVer As Short
        Public ObjR3WPlaVer As Short
        Public ObjR4WPlaVer As Short
        <VBFixedString(70)> Public ObjMText1 As String
        <VBFixedString(70)> Public ObjMText2 As String
        <VBFixedString(70)> Public ObjMText3 As String
        <VBFixedString(70)> Public ObjMText4 As String
        <VBFixedString(70)> Public ObjMText5 As String
        <VBFixedString(70)> Public ObjTextAbrZ1 As String
        <VBFixedString(70)> Public ObjTextAbrZ2 As String
        <VBFixedString(70)> Public ObjTextAbrZ3 As String
        <VBFixedString(70)> Public ObjTextAbrZ4 As String
        <VBFixedString(70)> Public ObjTextWPlaZ1 As String
        <VBFixedString(70)> Public ObjTextWPlaZ2 As String
        <VBFixedString(70)> Public ObjTextWPlaZ3 As String
        <VBFixedString(70)> Public ObjTextWPlaZ4 As String
        <VBFixedString(25)> Public ObjEigenTele1 As String
        <VBFixedString(25)> Public ObjEigenTele2 As String
        <VBFixedString(25)> Public ObjEigenHandy1 As String
        <VBFixedString(25)> Public ObjEigenHandy2 As String
        <VBFixedString(51)> Public ObjBem07 As String
        <VBFixedString(10)> Public ObjTermi07 As String
        <VBFixedString(51)> Public ObjBem08 As String
        <VBFixedString(10)> Public ObjTermi08 As String
        <VBFixedString(51)> Public ObjBem09 As String
        <VBFixedString(10)> Public ObjTermi09 As String
        <VBFixedString(51)> Public ObjBem10 As String
        <VBFixedString(10)> Public ObjTermi10 As String
        <VBFixedString(51)> Public ObjBem11 As String
        <VBFixedString(10)> Public ObjTermi11 As String
        <VBFixedString(51)> Public ObjBem12 As String
        <VBFixedString(10)> Public ObjTermi12 As String
        <VBFixedString(51)> Public ObjBem13 As String
        <VBFixedString(10)> Public ObjTermi13 As String
        <VBFixedString(51)> Public ObjBem14 As String
        <VBFixedString(10)> Public ObjTermi14 As String
        <VBFixedString(51)> Public ObjBem15 As String
        <VBFixedString(10)> Public ObjTermi15 As String
        <VBFixedString(51)> Public ObjBem16 As String
        <VBFixedString(10)> Public ObjTermi16 As String
        <VBFixedString(30)> Public ObjBkIBAN1 As String
        <VBFixedString(20)> Public ObjBkBIC1 As String
        <VBFixedString(30)> Public ObjBkIBAN2 As String
        <VBFixedString(20)> Public ObjBkBIC2 As String
        <VBFixedString(30)> Public ObjBkIBAN3 As String
        <VBFixedString(20)> Public ObjBkBIC3 As String
        <VBFixedString(30)> Public ObjBkIBAN4 As String
        <VBFixedString(20)> Public ObjBkBIC4 As String
        <VBFixedString(30)> Public ObjBkIBAN5 As String
        <VBFixedString(20)> Public ObjBkBIC5 As String
        <VBFixedString(30)> Public ObjBkIBAN6 As String
        <VBFixedString(20)> Public ObjBkBIC6 As String
        ''' <summary>
        ''' The 1947-character filler closes the house record at 6000 bytes. Enlarging it or
        ''' anything before it shifts the layout against stored files.
        ''' </summary>
        <VBFixedString(1947)> Public ObjFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DSys has a 5-character SKZ and three 4-byte colour Integers (17 bytes). Four font
    ''' groups of 28 bytes follow (129), then four Single margins (145) and the menu font with its
    ''' 8-character size text and two Booleans (177). The 3919-character filler makes 4096.
    ''' </summary>
    Public Structure TypeH6DSys
        <VBFixedString(5)> Public SysSKZ As String
        Public SysBsBackColorR As Integer
        Public SysBsBackColorG As Integer
        Public SysBsBackColorB As Integer
        <VBFixedString(20)> Public SysBsFontNameListe As String
        Public SysBsFontSizeListe As Single
        Public SysBsFontBoldListe As Boolean
        Public SysBsFontItalicListe As Boolean
        <VBFixedString(20)> Public SysBsFontNameFelder As String
        Public SysBsFontSizeFelder As Single
        Public SysBsFontBoldFelder As Boolean
        Public SysBsFontItalicFelder As Boolean
        <VBFixedString(20)> Public SysBsFontNameHinweise As String
        Public SysBsFontSizeHinweise As Single
        Public SysBsFontBoldHinweise As Boolean
        Public SysBsFontItalicHinweise As Boolean
        <VBFixedString(20)> Public SysDruFontName As String
        Public SysDruFontSize As Single
        Public SysDruFontBold As Boolean
        Public SysDruFontItalic As Boolean
        Public SysDruRandLinks As Single
        Public SysDruRandRechts As Single
        Public SysDruRandUnten As Single
        Public SysDruRandOben As Single
        <VBFixedString(20)> Public SysBsFontNameMenus As String
        <VBFixedString(8)> Public SysBsFontSizeStringMenus As String
        Public SysBsFontBoldMenus As Boolean
        Public SysBsFontItalicMenus As Boolean
        ''' <summary>
        ''' SysFrei1 pads the system record to HSys6SatzLen. A new setting must be taken out of it,
        ''' for example 4 bytes for a Single, leaving 3915.
        ''' </summary>
        <VBFixedString(3919)> Public SysFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DTest is the only record type here without a leading SKZ field; it begins directly
    ''' with an 8-byte Date.
    ''' </summary>
    Public Structure TypeH6DTest
        Public TestDate As Date
        <VBFixedString(1992)> Public TestFrei1 As String
    End Structure

    ''' <summary>
    ''' TypeH6DZal adds up to 500 bytes. The fields through ZalSoli take 278; ZalDat and ZalAbMo add
    ''' 17 (295), ZalBk 2 (297) and the three Arbeit Decimals 48 (345). The five 10-character texts
    ''' add 50 (395), and the 105-character filler makes 500.
    ''' </summary>
    Public Structure TypeH6DZal
        <VBFixedString(5)> Public ZalSKZ As String
        Public ZalVKtoNr As Short
        <VBFixedString(15)> Public ZalText1 As String
        <VBFixedString(15)> Public ZalText2 As String
        <VBFixedString(15)> Public ZalText3 As String
        Public ZalAus As Decimal
        Public ZalAusVSt As Decimal
        Public ZalAusV As Boolean
        Public ZalEhtNr1 As Short
        Public ZalEhtNr2 As Short
        Public ZalENK As Decimal
        Public ZalENKV As Boolean
        Public ZalEHz As Decimal
        Public ZalEHzV As Boolean
        Public ZalMKMiete As Decimal
        Public ZalMGSMiete As Decimal
        Public ZalMKGSMieteV As Boolean
        Public ZalMNK As Decimal
        Public ZalMNKV As Boolean
        Public ZalMHz As Decimal
        Public ZalMHzV As Boolean
        Public ZalMMwSt As Decimal
        Public ZalAusl As Decimal
        Public ZalAuslV As Boolean
        Public ZalKaut As Decimal
        Public ZalKESt As Decimal
        Public ZalSoli As Decimal
        ''' <summary>
        ''' ZalDat is 10 characters and ZalAbMo 7, so a longer text is cut to those widths when the
        ''' record is written.
        ''' </summary>
        <VBFixedString(10)> Public ZalDat As String
        <VBFixedString(7)> Public ZalAbMo As String
        Public ZalBk As Short
        Public ZalArbeit2 As Decimal
        Public ZalArbeit3 As Decimal
        Public ZalArbeit4 As Decimal
        <VBFixedString(10)> Public ZalStringAbgeltung As String
        <VBFixedString(10)> Public ZalStringERueck1 As String
        <VBFixedString(10)> Public ZalStringERueck2 As String
        <VBFixedString(10)> Public ZalStringERueck3 As String
        <VBFixedString(10)> Public ZalStringERueck4 As String
        ''' <summary>
        ''' The 105-character filler closes the payment record at 500 bytes. A new Decimal field
        ''' would leave 89.
        ''' </summary>
        <VBFixedString(105)> Public ZalFrei1 As String
    End Structure

End Module
