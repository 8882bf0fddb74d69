' Holds the private state of a Windows Forms form whose class is declared Partial, so members in
' other files of the same class share these fields. No field has an initializer: each Boolean
' starts False, each numeric field 0, and each String, ListViewItem and IEnumerator reference
' Nothing until some member assigns it.
<CompilerServices.DesignerGenerated()> _
Partial Friend Class H5PAbr4
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Private HAnzeigeTOP As Short
    Private HAnzeigeRueck1 As Boolean
    Private HAnzeigeRueck2 As Boolean
    Private HAnzeigeRueck3 As Boolean
    Private HAnzeigeRueck4 As Boolean

    ''' <summary>
    ''' Each Boolean flag from here to HDruLohnAnt has a matching Integer field below with the same
    ''' suffix after HDruZZ, so changing one group means changing its partner.
    ''' </summary>
    Private HDruHausgeldJN As Boolean
    Private HDruNKAbrJN As Boolean
    Private HDruRueck1 As Boolean
    Private HDruRueck2 As Boolean
    Private HDruRueck3 As Boolean
    Private HDruRueck4 As Boolean
    Private HDruIhreEinzJN As Boolean
    Private HDruLohnAnt As Boolean
    ''' <summary>
    ''' These Integer counters start at 0 and are not reset by any code in this file.
    ''' </summary>
    Private HDruZZHausgeld As Integer
    Private HDruZZNKAbr As Integer
    Private HDruZZRueck1 As Integer
    Private HDruZZRueck2 As Integer
    Private HDruZZRueck3 As Integer
    Private HDruZZRueck4 As Integer
    Private HDruZZIhreEinz As Integer
    Private HDruZZLohnAnt As Integer
    Private HDruWeiter As Boolean
    Private HDruBlattkopf As Boolean


    ''' <summary>
    ''' These strings stay Nothing until assigned, so string operations that need an instance fail
    ''' on them before then.
    ''' </summary>
    Private HUebMonateVonBis As String
    Private HTextUebHausgeldAbrVonBis As String
    Private HTextUebNKAbrVonBis As String

    ''' <summary>
    ''' HRechNr is a Long, giving it a wider range than the Integer counters above.
    ''' </summary>
    Private HRechNr As Long

    ''' <summary>
    ''' These fields are held as String rather than Date, so any ordering done with them follows
    ''' string comparison, not calendar order.
    ''' </summary>
    Private HSORTVonDatumRueck1234String As String
    Private HSORTBisDatumRueck1234String As String
    Private HSORTDatumIhreEinz As String

    ''' <summary>
    ''' These ListViewItem references start as Nothing; members must assign them before reading
    ''' their properties.
    ''' </summary>
    Private LVItemEhtNr As ListViewItem

    Private LVItemHausgeld As ListViewItem
    Private LVItemNKAbr As ListViewItem
    Private LVItemRueck1 As ListViewItem
    Private LVItemRueck2 As ListViewItem
    Private LVItemRueck3 As ListViewItem
    Private LVItemRueck4 As ListViewItem
    Private LVItemIhreEinzEM As ListViewItem

    Private LVItemLohnAnt As ListViewItem
    Private LVItemZus As ListViewItem

    Private HListViewEhtNrHoeheVoll As Short
    Private HListViewEhtNrHoeheKlein As Short
    Private HListViewEhtNrMaxAnz As Short
    ''' <summary>
    ''' A fresh IEnumerator sits before its first element, so MoveNext must return True before
    ''' Current is read.
    ''' </summary>
    Private EnumEhtNr As System.Collections.IEnumerator

    Private HTextSpalte1 As String
    Private HTextTK8 As String
    Private HAnzeigeZusZaehler As Short


    ''' <summary>
    ''' Money-like totals use Decimal, which avoids binary floating-point rounding when values are
    ''' summed.
    ''' </summary>
    Private HWKGSMiete As Decimal
    Private HWAuslGut As Decimal
    Private Hilf10 As Integer
    Private HWAntRe As Decimal
    Private HWAntReVSt As Decimal
    Private HWSuAbrAusgaben As Decimal
    Private HWSuAbrBetrag As Decimal
    Private HWSuAbrVorSt As Decimal
    Private H35aArt As Short
    Private HSuLohnanteileAusgaben As Decimal
    Private HSuLohnanteileLohnanteil As Decimal
    Private HSuLohnanteileIhrAnteil As Decimal
    Private HArbeitIhrAnteil As Decimal

    '*** Ehtangaben für Zusatzbuchungen ***
    Private HWohAbrTT As Integer
    Private HEhtSuPers1TT As Decimal 'nur Service 1:  Haus/Grund/Tel=Pers 1 ohne TT;  Wohnung(Strom/Hzg/Wasser)=ZaehlStand-Pers1
    Private HEhtSuPers2TT As Decimal 'nur Service 1: 'FW-Tag-gesamt-Pers; ohne OrtsTag!
    Private HEhtSuPers3TT As Decimal 'nur Service 1: 'FW-ortsTag-gesamt-Pers;
    ''' <summary>
    ''' Whole-number counts are kept as Integer, unlike the Decimal sums around them.
    ''' </summary>
    Private HEhtPers1aTT As Integer
    Private HEhtPers1bTT As Integer
    Private HEhtPers1cTT As Integer
    Private HEhtPers2aTT As Integer
    Private HEhtPers2bTT As Integer
    Private HEhtPers2cTT As Integer 'Tage Ort
    Private HEhtPers3aTT As Integer
    Private HEhtPers3bTT As Integer
    Private HEhtPers3cTT As Integer 'Tage Ort
    ''' <summary>
    ''' Each Anf field is paired with an End field of the same Z number, and the Z123, Z234 and Z345
    ''' pairs follow the same pattern.
    ''' </summary>
    Private HEhtSuZ1Anf As Decimal
    Private HEhtSuZ1End As Decimal  'Haus Grunds Tel
    Private HEhtSuZ2Anf As Decimal
    Private HEhtSuZ2End As Decimal
    Private HEhtSuZ3Anf As Decimal
    Private HEhtSuZ3End As Decimal
    Private HEhtSuZ4Anf As Decimal
    Private HEhtSuZ4End As Decimal  'Strom Zaehlstand
    Private HEhtSuZ5Anf As Decimal  'Hzg-WasserFW-Wohung 
    Private HEhtSuZ5End As Decimal
    Private HEhtSuZ123Anf As Decimal
    Private HEhtSuZ123End As Decimal
    Private HEhtSuZ234Anf As Decimal
    Private HEhtSuZ234End As Decimal
    Private HEhtSuZ345Anf As Decimal
    Private HEhtSuZ345End As Decimal
    '***********

    Private HWEinzELNKHz As Decimal
    ''' <summary>
    ''' Four parallel Decimal fields, numbered 1 to 4 like the other Rueck groups in this class.
    ''' </summary>
    Private HWEinzELRueck1 As Decimal
    Private HWEinzELRueck2 As Decimal
    Private HWEinzELRueck3 As Decimal
    Private HWEinzELRueck4 As Decimal

    Private HWEinzMLNKHz As Decimal 'Nebenkosten ohne MwSt
    Private HWEinzMLNKHzMwSt As Decimal
    Private HAbr4RueckEnd1 As Decimal
    Private HAbr4RueckEnd2 As Decimal
    Private HAbr4RueckEnd3 As Decimal
    Private HAbr4RueckEnd4 As Decimal

    ''' <summary>
    ''' HEhtMonateAnzahl starts at 0, so any division by it before assignment would raise an
    ''' exception.
    ''' </summary>
    Private HEhtMonateAnzahl As Integer

End Class
