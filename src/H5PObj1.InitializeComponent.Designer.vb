Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. 
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblObj1Tab0PLZ = New System.Windows.Forms.Label
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuObj1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckerschrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuObj1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMwSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonObj1Sp = New System.Windows.Forms.Button
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.TxtObj1Tab0RueckBez2 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0Ueb1 = New System.Windows.Forms.Label
        Me.TxtObj1Tab0RueckBez3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckBez4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckAnf4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckAnf3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckAnf2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckAnf1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0RueckBez1 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0R1234Hilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0Ueb3R1234Anf = New System.Windows.Forms.Label
        Me.LblObj1Tab0Ueb3R1234Bez = New System.Windows.Forms.Label
        Me.LblObj1Tab0ObjNr2 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenHandy12 = New System.Windows.Forms.Label
        Me.TxtObj1Tab0EigenHandy1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenHandy2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenTele2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenTele1 = New System.Windows.Forms.TextBox
        Me.LblObj1Tab0EigenTele12 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EMHilfe = New System.Windows.Forms.Label
        Me.PanelObj1Tab0EM = New System.Windows.Forms.Panel
        Me.RadioObj1Tab0M = New System.Windows.Forms.RadioButton
        Me.RadioObj1Tab0E = New System.Windows.Forms.RadioButton
        Me.LblObj1Tab0UStIdNrHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0Ort = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenOrt = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenPLZ = New System.Windows.Forms.Label
        Me.LblObj1Tab0ObjNrHilfe = New System.Windows.Forms.Label
        Me.DTPObj1Tab0lNKAbr = New System.Windows.Forms.DateTimePicker
        Me.LblObj1Tab0ObjNr = New System.Windows.Forms.Label
        Me.LblObj1Tab0Str = New System.Windows.Forms.Label
        Me.LblObj1Tab0Eigen1 = New System.Windows.Forms.Label
        Me.LblObj1Tab0Eigen2 = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenLand = New System.Windows.Forms.Label
        Me.LblObj1Tab0lNKAbr = New System.Windows.Forms.Label
        Me.LblObj1Tab0lNKAbrHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab0EigenStr = New System.Windows.Forms.Label
        Me.LblObj1Tab0UStIdNr = New System.Windows.Forms.Label
        Me.TxtObj1Tab0ObjNr = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Str = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0PLZ = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Ort = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Eigen1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0Eigen2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenLand = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenPLZ = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenOrt = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0EigenStr = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab0UStIdNr = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab1Ueb2 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3BkBIC = New System.Windows.Forms.Label
        Me.TxtObj1Tab1BkBIC6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBIC5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBIC4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBIC3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBIC2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBIC1 = New System.Windows.Forms.TextBox
        Me.ButtonObj1Tab1Journal6 = New System.Windows.Forms.Button
        Me.ButtonObj1Tab1Journal5 = New System.Windows.Forms.Button
        Me.ButtonObj1Tab1Journal4 = New System.Windows.Forms.Button
        Me.ButtonObj1Tab1Journal3 = New System.Windows.Forms.Button
        Me.ButtonObj1Tab1Journal2 = New System.Windows.Forms.Button
        Me.ButtonObj1Tab1Journal1 = New System.Windows.Forms.Button
        Me.LblObj1Tab1Ueb3KtoAnfHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3BevBkHilfe = New System.Windows.Forms.Label
        Me.CheckObj1Tab1BevBk6 = New System.Windows.Forms.CheckBox
        Me.CheckObj1Tab1BevBk5 = New System.Windows.Forms.CheckBox
        Me.CheckObj1Tab1BevBk4 = New System.Windows.Forms.CheckBox
        Me.CheckObj1Tab1BevBk3 = New System.Windows.Forms.CheckBox
        Me.CheckObj1Tab1BevBk2 = New System.Windows.Forms.CheckBox
        Me.CheckObj1Tab1BevBk1 = New System.Windows.Forms.CheckBox
        Me.LblObj1Tab1Ueb3KtoAnf = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3KtoInh = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat1 = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3BevBk = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3BkBez = New System.Windows.Forms.Label
        Me.LblObj1Tab1Ueb3BkIBAN = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat2 = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat3 = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat4 = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat5 = New System.Windows.Forms.Label
        Me.LblObj1Tab1BkAnfDat6 = New System.Windows.Forms.Label
        Me.TxtObj1Tab1BkBez1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBez2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBez3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBez4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBez5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkBez6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkIBAN6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkAnf6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab1BkKtoInh2 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab2Ueb2 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2KBezZ15 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb3GA15ObjSuHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2KBezZ15Hilfe = New System.Windows.Forms.Label
        Me.LblOBj1Tab2StpAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2GarAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2NFlHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2QMHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2EhtAnzHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab2EhtAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab2QM = New System.Windows.Forms.Label
        Me.LblObj1Tab2NFl = New System.Windows.Forms.Label
        Me.LblObj1Tab2GarAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab2StpAnz = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ1 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ2 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ3 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ4 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ5 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ123 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ234 = New System.Windows.Forms.Label
        Me.LblObj1Tab2KBezZ345 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb3 = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb3GA15Bez = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb3GA15Kurzbez = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb3GA15ObjSu = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2AbrSchl = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2Zaehler = New System.Windows.Forms.Label
        Me.LblObj1Tab2Ueb2ObjSu = New System.Windows.Forms.Label
        Me.TxtObj1Tab2EhtAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2QM = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2NFl = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GarAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2StpAnz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ123 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ234 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2KBezZ345 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA1Name = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA1Kurz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA2Name = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA2Kurz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA3Name = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA3Kurz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA4Name = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA4Kurz = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA5Name = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab2GA5Kurz = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab3Ueb2 = New System.Windows.Forms.Label
        Me.LblObj1Tab3Ueb1 = New System.Windows.Forms.Label
        Me.LblObj1Tab3ZusAllgHilfe = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus1 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus2 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus3 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus4 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus5 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus6 = New System.Windows.Forms.Label
        Me.LblObj1Tab3KBezZus7 = New System.Windows.Forms.Label
        Me.LblObj1Tab3Ueb3Zus17Bez = New System.Windows.Forms.Label
        Me.LblObj1Tab3Ueb3Zus17ObjSu = New System.Windows.Forms.Label
        Me.TxtObj1Tab3KBezZus1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3KBezZus7 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus1 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus2 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus3 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus4 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus5 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus6 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab3Zus7 = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.LblObj1Tab4Ueb2 = New System.Windows.Forms.Label
        Me.LblObj1Tab4Ueb1 = New System.Windows.Forms.Label
        Me.DTPObj1Tab4Termi16 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi15 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi14 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi13 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi12 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi11 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi10 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi09 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi08 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi07 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi06 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi05 = New System.Windows.Forms.DateTimePicker
        Me.DTPObj1Tab4Termi04 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab4Bem16 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem15 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem14 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem13 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem12 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem11 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem10 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem09 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem08 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem07 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem06 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem05 = New System.Windows.Forms.TextBox
        Me.TxtObj1Tab4Bem04 = New System.Windows.Forms.TextBox
        Me.DTPObj1Tab4Termi03 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab4Bem03 = New System.Windows.Forms.TextBox
        Me.DTPObj1Tab4Termi02 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab4Bem02 = New System.Windows.Forms.TextBox
        Me.DTPObj1Tab4Termi01 = New System.Windows.Forms.DateTimePicker
        Me.TxtObj1Tab4Bem01 = New System.Windows.Forms.TextBox
        Me.LblObj1SpEnde = New System.Windows.Forms.Label
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.LblListViewObjNrHilfe = New System.Windows.Forms.Label
        Me.ButtonObj1Abbruch = New System.Windows.Forms.Button
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.PanelObj1Tab0EM.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblObj1Tab0PLZ
        '
        Me.LblObj1Tab0PLZ.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblObj1Tab0PLZ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0PLZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblObj1Tab0PLZ.ForeColor = System.Drawing.Color.Black
        Me.LblObj1Tab0PLZ.Location = New System.Drawing.Point(7, 111)
        Me.LblObj1Tab0PLZ.Name = "LblObj1Tab0PLZ"
        Me.LblObj1Tab0PLZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblObj1Tab0PLZ.Size = New System.Drawing.Size(140, 18)
        Me.LblObj1Tab0PLZ.TabIndex = 8
        Me.LblObj1Tab0PLZ.Text = "Haus PLZ "
        Me.LblObj1Tab0PLZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuObj1Erf, Me.MnuObj1Loe, Me.MnuObj1DruStart, Me.MnuAnzEhtSuAbr, Me.MnuObj1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 26)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(878, 26)
        Me.MenuStrip2.TabIndex = 51
        '
        'MnuObj1Erf
        '
        Me.MnuObj1Erf.Name = "MnuObj1Erf"
        Me.MnuObj1Erf.Size = New System.Drawing.Size(112, 22)
        Me.MnuObj1Erf.Text = "Haus erfassen"
        Me.MnuObj1Erf.ToolTipText = "Hier erfassen ein neues Objekt mit den Angaben, die für das ganze Haus gelten.  "
        '
        'MnuObj1Loe
        '
        Me.MnuObj1Loe.Name = "MnuObj1Loe"
        Me.MnuObj1Loe.Size = New System.Drawing.Size(108, 22)
        Me.MnuObj1Loe.Text = "Haus löschen"
        Me.MnuObj1Loe.ToolTipText = "Haus löschen, wenn keine Buchungen mehr gespeichert sind."
        '
        'MnuObj1DruStart
        '
        Me.MnuObj1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator1, Me.Druckerschrift, Me.ToolStripSeparator4, Me.Druckvorschau, Me.ToolStripSeparator5, Me.Drucken})
        Me.MnuObj1DruStart.Name = "MnuObj1DruStart"
        Me.MnuObj1DruStart.Size = New System.Drawing.Size(110, 22)
        Me.MnuObj1DruStart.Text = "Haus drucken"
        Me.MnuObj1DruStart.ToolTipText = "einfache Druckausgabe der EIngaben für das Haus"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(183, 6)
        '
        'Druckerschrift
        '
        Me.Druckerschrift.Name = "Druckerschrift"
        Me.Druckerschrift.Size = New System.Drawing.Size(186, 26)
        Me.Druckerschrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 22)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        Me.MnuAnzEhtSuAbr.ToolTipText = "Verteilerschlüssel anzeigen"
        '
        'MnuObj1Ende
        '
        Me.MnuObj1Ende.Name = "MnuObj1Ende"
        Me.MnuObj1Ende.Size = New System.Drawing.Size(54, 22)
        Me.MnuObj1Ende.Text = "Ende"
        Me.MnuObj1Ende.ToolTipText = "Programm für Haus-Stammdaten beenden"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(885, 26)
        Me.MenuStrip1.TabIndex = 52
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator35, Me.MnuStVKto, Me.ToolStripSeparator2, Me.MnuStEht, Me.ToolStripSeparator3, Me.MnuStAnw, Me.ToolStripSeparator7, Me.MnuStAnz, Me.ToolStripSeparator8, Me.MnuStTermigO, Me.ToolStripSeparator11, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 22)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator18, Me.MnuBuchSollO, Me.ToolStripSeparator17, Me.MnuBuchSollm, Me.ToolStripSeparator16, Me.MnuBuchSollKaut, Me.ToolStripSeparator44, Me.MnuBuchZahl, Me.ToolStripSeparator15, Me.MnuBuchLoe, Me.ToolStripSeparator12, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 22)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator29, Me.MnuAusEinzM, Me.ToolStripSeparator28, Me.MnuAusEinzE, Me.ToolStripSeparator36, Me.MnuAusAusl, Me.ToolStripSeparator27, Me.MnuAusKaut, Me.ToolStripSeparator26, Me.MnuAusObjAu, Me.ToolStripSeparator25, Me.MnuAusEinUeb, Me.ToolStripSeparator24, Me.MnuAusVorSt, Me.ToolStripSeparator23, Me.MnuAusMwSt, Me.ToolStripSeparator22, Me.MnuAusKonto, Me.ToolStripSeparator21, Me.MnuAusSaldogO, Me.ToolStripSeparator20, Me.MnuAusSaldoaO, Me.ToolStripSeparator19, Me.MnuAusMahn, Me.ToolStripSeparator6, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 22)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMwSt
        '
        Me.MnuAusMwSt.Name = "MnuAusMwSt"
        Me.MnuAusMwSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMwSt.Text = "MnuAusMwSt"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr, Me.ToolStripSeparator32, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 22)
        Me.MnuAbr.Text = "MnuAbr"
        '
        'MnuAbrManA
        '
        Me.MnuAbrManA.Name = "MnuAbrManA"
        Me.MnuAbrManA.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrManA.Text = "MnuAbrManA"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrAbr
        '
        Me.MnuAbrAbr.Name = "MnuAbrAbr"
        Me.MnuAbrAbr.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrAbr.Text = "MnuAbrAbr"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator34, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 22)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator10, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 22)
        Me.MnuAnsicht.Text = "Ansicht"
        '
        'MnuAnsichtBsBackColor
        '
        Me.MnuAnsichtBsBackColor.Name = "MnuAnsichtBsBackColor"
        Me.MnuAnsichtBsBackColor.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsBackColor.Text = "Hintergrundfarbe für alle Bildschirme"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontFelder
        '
        Me.MnuAnsichtBsFontFelder.Name = "MnuAnsichtBsFontFelder"
        Me.MnuAnsichtBsFontFelder.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontFelder.Text = "Bildschirmschrift für alle Felder"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ButtonObj1Sp
        '
        Me.ButtonObj1Sp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonObj1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonObj1Sp.ForeColor = System.Drawing.Color.Black
        Me.ButtonObj1Sp.Location = New System.Drawing.Point(317, 653)
        Me.ButtonObj1Sp.Name = "ButtonObj1Sp"
        Me.ButtonObj1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonObj1Sp.Size = New System.Drawing.Size(97, 22)
        Me.ButtonObj1Sp.TabIndex = 2
        Me.ButtonObj1Sp.Text = "&speichern"
        Me.ButtonObj1Sp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonObj1Sp.UseVisualStyleBackColor = False
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl.Controls.Add(Me.TabPage0)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.ItemSize = New System.Drawing.Size(42, 27)
        Me.TabControl.Location = New System.Drawing.Point(0, 80)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 2
        Me.TabControl.Size = New System.Drawing.Size(911, 567)
        Me.TabControl.TabIndex = 1
        '
        'TabPage0
        '
        Me.TabPage0.AutoScroll = True
        Me.TabPage0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckBez2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ueb1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckBez3)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckBez4)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckAnf4)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckAnf3)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckAnf2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckAnf1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0RueckBez1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0R1234Hilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ueb3R1234Anf)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ueb3R1234Bez)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNr2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenHandy12)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenHandy1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenHandy2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenTele2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenTele1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenTele12)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EMHilfe)
        Me.TabPage0.Controls.Add(Me.PanelObj1Tab0EM)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0UStIdNrHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenOrt)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenPLZ)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNrHilfe)
        Me.TabPage0.Controls.Add(Me.DTPObj1Tab0lNKAbr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0ObjNr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Str)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Eigen1)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0Eigen2)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenLand)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0lNKAbr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0lNKAbrHilfe)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0EigenStr)
        Me.TabPage0.Controls.Add(Me.LblObj1Tab0UStIdNr)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0ObjNr)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Str)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Eigen1)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0Eigen2)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenLand)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenPLZ)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenOrt)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0EigenStr)
        Me.TabPage0.Controls.Add(Me.TxtObj1Tab0UStIdNr)
        Me.TabPage0.ForeColor = System.Drawing.Color.Black
        Me.TabPage0.Location = New System.Drawing.Point(4, 31)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(903, 532)
        Me.TabPage0.TabIndex = 0
        Me.TabPage0.Text = "Allgemein "
        '
        'TxtObj1Tab0RueckBez2
        '
        Me.TxtObj1Tab0RueckBez2.AcceptsReturn = True
        Me.TxtObj1Tab0RueckBez2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckBez2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckBez2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckBez2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckBez2.Location = New System.Drawing.Point(7, 426)
        Me.TxtObj1Tab0RueckBez2.MaxLength = 15
        Me.TxtObj1Tab0RueckBez2.Name = "TxtObj1Tab0RueckBez2"
        Me.TxtObj1Tab0RueckBez2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckBez2.Size = New System.Drawing.Size(228, 26)
        Me.TxtObj1Tab0RueckBez2.TabIndex = 29
        '
        'LblObj1Tab0Ueb1
        '
        Me.LblObj1Tab0Ueb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblObj1Tab0Ueb1.Location = New System.Drawing.Point(-1, 0)
        Me.LblObj1Tab0Ueb1.Name = "LblObj1Tab0Ueb1"
        Me.LblObj1Tab0Ueb1.Size = New System.Drawing.Size(717, 23)
        Me.LblObj1Tab0Ueb1.TabIndex = 603
        Me.LblObj1Tab0Ueb1.Text = "LblObj1Tab0Ueb1"
        Me.LblObj1Tab0Ueb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtObj1Tab0RueckBez3
        '
        Me.TxtObj1Tab0RueckBez3.AcceptsReturn = True
        Me.TxtObj1Tab0RueckBez3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckBez3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckBez3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckBez3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckBez3.Location = New System.Drawing.Point(8, 456)
        Me.TxtObj1Tab0RueckBez3.MaxLength = 15
        Me.TxtObj1Tab0RueckBez3.Name = "TxtObj1Tab0RueckBez3"
        Me.TxtObj1Tab0RueckBez3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckBez3.Size = New System.Drawing.Size(227, 26)
        Me.TxtObj1Tab0RueckBez3.TabIndex = 31
        '
        'TxtObj1Tab0RueckBez4
        '
        Me.TxtObj1Tab0RueckBez4.AcceptsReturn = True
        Me.TxtObj1Tab0RueckBez4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckBez4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckBez4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckBez4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckBez4.Location = New System.Drawing.Point(9, 478)
        Me.TxtObj1Tab0RueckBez4.MaxLength = 15
        Me.TxtObj1Tab0RueckBez4.Name = "TxtObj1Tab0RueckBez4"
        Me.TxtObj1Tab0RueckBez4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckBez4.Size = New System.Drawing.Size(226, 26)
        Me.TxtObj1Tab0RueckBez4.TabIndex = 33
        '
        'TxtObj1Tab0RueckAnf4
        '
        Me.TxtObj1Tab0RueckAnf4.AcceptsReturn = True
        Me.TxtObj1Tab0RueckAnf4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckAnf4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckAnf4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckAnf4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckAnf4.Location = New System.Drawing.Point(324, 475)
        Me.TxtObj1Tab0RueckAnf4.MaxLength = 0
        Me.TxtObj1Tab0RueckAnf4.Name = "TxtObj1Tab0RueckAnf4"
        Me.TxtObj1Tab0RueckAnf4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckAnf4.Size = New System.Drawing.Size(108, 26)
        Me.TxtObj1Tab0RueckAnf4.TabIndex = 34
        Me.TxtObj1Tab0RueckAnf4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab0RueckAnf3
        '
        Me.TxtObj1Tab0RueckAnf3.AcceptsReturn = True
        Me.TxtObj1Tab0RueckAnf3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckAnf3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckAnf3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckAnf3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckAnf3.Location = New System.Drawing.Point(324, 456)
        Me.TxtObj1Tab0RueckAnf3.MaxLength = 0
        Me.TxtObj1Tab0RueckAnf3.Name = "TxtObj1Tab0RueckAnf3"
        Me.TxtObj1Tab0RueckAnf3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckAnf3.Size = New System.Drawing.Size(108, 26)
        Me.TxtObj1Tab0RueckAnf3.TabIndex = 32
        Me.TxtObj1Tab0RueckAnf3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab0RueckAnf2
        '
        Me.TxtObj1Tab0RueckAnf2.AcceptsReturn = True
        Me.TxtObj1Tab0RueckAnf2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckAnf2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckAnf2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckAnf2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckAnf2.Location = New System.Drawing.Point(323, 426)
        Me.TxtObj1Tab0RueckAnf2.MaxLength = 0
        Me.TxtObj1Tab0RueckAnf2.Name = "TxtObj1Tab0RueckAnf2"
        Me.TxtObj1Tab0RueckAnf2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtObj1Tab0RueckAnf2.Size = New System.Drawing.Size(108, 26)
        Me.TxtObj1Tab0RueckAnf2.TabIndex = 30
        Me.TxtObj1Tab0RueckAnf2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtObj1Tab0RueckAnf1
        '
        Me.TxtObj1Tab0RueckAnf1.AcceptsReturn = True
        Me.TxtObj1Tab0RueckAnf1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtObj1Tab0RueckAnf1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtObj1Tab0RueckAnf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtObj1Tab0RueckAnf1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtObj1Tab0RueckAnf1.Location = New System.Drawing.Point(324, 400)
        Me.TxtObj1Tab0RueckAnf1.MaxLength = 0
        Me.TxtObj1Tab0RueckAnf1.Name = "TxtObj1Tab0RueckAnf1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
