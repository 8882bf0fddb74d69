' Appends one row to ListViewAnzeige from the current H-field values, filling 31 columns in a
' fixed order. Columns 1 to 20 carry values with empty spacer subitems between them, and columns
' 21 to 30 hold "Ab" sort keys built from the same values. Amounts and texts pass through the
' SubSort helpers, whose results come back in shared output fields that are read immediately after
' each call. Any exception reports the error, closes files and ends the program.
Imports System
Imports Microsoft.Win32
Imports HAUS6Test.H5PALLG
Imports HAUS6Test.H5PALLG2
Imports HAUS6Test.H5PKonst
Imports HAUS6Test.H5PKonst2
Partial Friend Class H5PMwSt
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

#End Region

    ''' <summary>
    ''' The H-fields for the row must be set before this call, and afterwards LVItemAnzeige refers
    ''' to the newly added row.
    ''' </summary>
    Private Sub SubListViewAnzeigeAufbauText23()
        'ListviewAnzeige - Aufbau - in allen FormLoad-Routinen ähnlich
        'Stand: 04.06.2015
200:
        ' The label 200 above is what Err().Erl reports in the handler for a failure anywhere in
        ' this block.
        Try
            'die Items "überspringen" - "echte" Spaltenüberschriften dazwischen
            '1. Spalte
            LVItemAnzeige = ListViewAnzeige.Items.Add(HZwZalDatSortAuf)
            '2. Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '3. Spalte
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAuf)
            '4. Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '5. Spalte
            LVItemAnzeige.SubItems.Add(HZalText2oder3)
            '6. Spalte
            HSortBetrAuf = Hilf2
            ' SubSortBetrAuf leaves its result in HSortBetrAusgabeStr, so the Add on the next line
            ' must come before any other SubSortBetr call overwrites it.
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            '7. Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '8.Spalte
            HSortBetrAuf = HZalMMwSt
            SubSortBetrAuf(HSortBetrAuf)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            '9.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '10.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '11.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '12.Spalte
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAuf)
            '13.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '14.Spalte
            LVItemAnzeige.SubItems.Add(HGewBkIBAN)
            '15.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '16.Spalte
            HFunAnz1 = HZalVKtoNr
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            '17.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '18.Spalte
            LVItemAnzeige.SubItems.Add(TVKtoKurz(HZalVKtoNr))
            '19.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '20.Spalte
            LVItemAnzeige.SubItems.Add(HZalText1)
            '21.Spalte
            LVItemAnzeige.SubItems.Add(HZwZalDatSortAb)
            '22.Spalte
            LVItemAnzeige.SubItems.Add(HZwZalAbMoSortAb)
            '23.Spalte
            HSortAlphaFeldAbVorgabe = HZalText1
            ' Input goes in through HSortAlphaFeldAbVorgabe, set just above, and the result comes
            ' back in HSortAlphaFeldAbAusgabe.
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            '24.Spalte
            HSortBetrAb = Hilf2
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            '25.Spalte
            HSortBetrAb = HZalMMwSt
            SubSortBetrAb(HSortBetrAb)
            LVItemAnzeige.SubItems.Add(HSortBetrAusgabeStr)
            '26.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)
            '27.Spalte
            LVItemAnzeige.SubItems.Add(HZwZalEhtNr12SortAb)
            '28.Spalte
            LVItemAnzeige.SubItems.Add(HZwIBANSortAb)
            '29.Spalte
            HFunAnz1 = 100 - HZalVKtoNr
            ' Subtracting from 100 reverses the order: account numbers 7 and 12 give 93 and 88, so
            ' the higher number yields the smaller key.
            LVItemAnzeige.SubItems.Add(FunAnz3N(HFunAnz1))
            '30.Spalte
            HSortAlphaFeldAbVorgabe = TVKtoKurz(HZalVKtoNr)
            ' This reuses the field pair from column 23, which is harmless because that earlier
            ' output is already stored in its column.
            SubSortAlphaFeldAb()
            LVItemAnzeige.SubItems.Add(HSortAlphaFeldAbAusgabe)
            '31.Spalte
            LVItemAnzeige.SubItems.Add(vbNullString)

        Catch ex As Exception
            ' Erl returns the most recent line label, which is 200 because this method has no
            ' other label.
            HSubFehlerText1 = "Fehler in der Routine " & Me.Name & ".SubListViewAnzeigeAufbauText23 !" & vbNewLine _
                & "Fehlerzeile = " & Err().Erl
            ' FileClose without arguments closes every file opened with FileOpen, and End stops
            ' the whole application, so the caller never resumes.
            SubFehlermeldung()
            '..aber alles geht weiter
            'Dateien schliessen
            FileClose()
            'und Ende - da sollte man nicht mehr weitermachen
            End
            'danach gehts auch nicht weiter - oder?!
        End Try
    End Sub

End Class
