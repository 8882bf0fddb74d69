Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.MnuEht1Erf = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1Loe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1DruStart = New System.Windows.Forms.ToolStripMenuItem
        Me.SeiteEinrichten = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.DruckerSchrift = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.Druckvorschau = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.Drucken = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzEhtSuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1Anzeige = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnzStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnzEhtKtoAuszug = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuEht1Ende = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MnuSt = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuStObj = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStVKto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStEht = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnw = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStAnz = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStTermigO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuStWordgO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuch = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuBuchSolla = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollm = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchSollKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchZahl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAus = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAusJour = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinzE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusAusl = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKaut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusObjAu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusEinUeb = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVorSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMWSt = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldogO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusSaldoaO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusMahn = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAusVermo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAbrManA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrAbr = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAbrWPla = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSich = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSichSich1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuSichSich2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsicht = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuAnsichtBsBackColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontFelder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuAnsichtBsFontMenus = New System.Windows.Forms.ToolStripMenuItem
        Me.ButtonEht1Sp = New System.Windows.Forms.Button
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage0 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab0Ueb1 = New System.Windows.Forms.Label
        Me.PanelEht1Tab0LeerJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab0LeerN = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab0LeerJ = New System.Windows.Forms.RadioButton
        Me.LblEht1Tab0Termi1Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0AlphaCodeHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0VEndHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0VBegHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0LeerJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtArtHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1Hilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab0Handy2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab0EMail1 = New System.Windows.Forms.Label
        Me.TxtEht1Tab0EMail2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab0EMail2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Ort = New System.Windows.Forms.Label
        Me.LblEht1Tab0PLZ = New System.Windows.Forms.Label
        Me.DTPEht1Tab0Termi2 = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0Termi1 = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0VEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab0VBeg = New System.Windows.Forms.DateTimePicker
        Me.LblEht1Tab0Name1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Name2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Str = New System.Windows.Forms.Label
        Me.LblEht1Tab0Land = New System.Windows.Forms.Label
        Me.LblEht1Tab0Anrede1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Anrede2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Tele12 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Handy12 = New System.Windows.Forms.Label
        Me.LblEht1Tab0AlphaCode = New System.Windows.Forms.Label
        Me.LblEht1Tab0VBeg = New System.Windows.Forms.Label
        Me.LblEht1Tab0VEnd = New System.Windows.Forms.Label
        Me.LblEht1Tab0Bem1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0Bem2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0LeerJN = New System.Windows.Forms.Label
        Me.LblEht1Tab0Lage = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtArt = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2 = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr2b = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1 = New System.Windows.Forms.Label
        Me.LblEht1Tab0EhtNr1b = New System.Windows.Forms.Label
        Me.TxtEht1Tab0Name1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Name2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Str = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Land = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0PLZ = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Ort = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Anrede1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Anrede2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Tele1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Tele2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Handy1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0EMail1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0AlphaCode = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Bem1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Bem2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0Lage = New System.Windows.Forms.TextBox
        Me.CboEht1Tab0EhtArt = New System.Windows.Forms.ComboBox
        Me.TxtEht1Tab0EhtNr2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab0EhtNr1 = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab1ELSummeText = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELSummeBetr = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVSummeBetr = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVSummeText = New System.Windows.Forms.Label
        Me.LblEht1Tab1Ueb1 = New System.Windows.Forms.Label
        Me.PanelEht1Tab1MGewerbeMwStJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1MGewerbeMwStN = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1MGewerbeMwStJ = New System.Windows.Forms.RadioButton
        Me.PanelEht1Tab1EGewerbeVStJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1EGewerbeVStN = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1EGewerbeVStJ = New System.Windows.Forms.RadioButton
        Me.PanelEht1Tab1MahnJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1MahnJ = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1MahnN = New System.Windows.Forms.RadioButton
        Me.PanelEht1Tab1LastAbrJN = New System.Windows.Forms.Panel
        Me.RadioEht1Tab1LastAbrN = New System.Windows.Forms.RadioButton
        Me.RadioEht1Tab1LastAbrJ = New System.Windows.Forms.RadioButton
        Me.TxtEht1Tab1LastBkInh = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkInh = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkBIC = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkBIC = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkIBAN = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkIBAN = New System.Windows.Forms.Label
        Me.TxtEht1Tab1LastBkBez = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1LastBkBez = New System.Windows.Forms.Label
        Me.LblEht1Tab1LastAbrJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1LastAbrJN = New System.Windows.Forms.Label
        Me.TxtEht1Tab1EVRueck4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1EVRueck3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1EVRueck2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1EVRueck3 = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVRueck2 = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVRueck4 = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVRueck1Hilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab1EVRueck1 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1EVRueck1 = New System.Windows.Forms.Label
        Me.TxtEht1Tab1ELRueck4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1ELRueck3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1ELRueck2 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1ELRueck4 = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELRueck3 = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELRueck2 = New System.Windows.Forms.Label
        Me.LblEht1Tab1MVNKHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MLNKHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MUmlAusfHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MStMieteHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MGewerbeMwStJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MVKGSMieteHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1EGewerbeVStJNHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MahnGebHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELRueck1Hilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELNKHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVNKHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab1MahnJNHilfe = New System.Windows.Forms.Label
        Me.DTPEht1Tab1MMiete5Bis = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete5Von = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete4Bis = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete4Von = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete3Bis = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete3Von = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete2Bis = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete2Von = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete1Bis = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab1MMiete1Von = New System.Windows.Forms.DateTimePicker
        Me.TxtEht1Tab1MUmlAusf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MLNK = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MSMiete5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MSMiete4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MSMiete3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MSMiete2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MSMiete1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MGMiete5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MGMiete4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MGMiete3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MGMiete2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MGMiete1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MKMiete5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MKMiete4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MKMiete3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MKMiete2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MKMiete1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MVNK = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MVKGSMiete = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1ELRueck1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1ELNK = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1EVNK = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab1MahnGeb = New System.Windows.Forms.TextBox
        Me.LblEht1Tab1MUmlAusf = New System.Windows.Forms.Label
        Me.LblEht1Tab1MLNK = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete5Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete4Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete3Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete2Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete1Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete5Von = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete4Von = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete3Von = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete2Von = New System.Windows.Forms.Label
        Me.LblEht1Tab1MMiete1Von = New System.Windows.Forms.Label
        Me.LblEht1Tab1MSMiete = New System.Windows.Forms.Label
        Me.LblEht1Tab1MGMiete = New System.Windows.Forms.Label
        Me.LblEht1Tab1MKMiete = New System.Windows.Forms.Label
        Me.LblEht1Tab1MStMiete = New System.Windows.Forms.Label
        Me.LblEht1Tab1MVNK = New System.Windows.Forms.Label
        Me.LblEht1Tab1MGewerbeMwStJN = New System.Windows.Forms.Label
        Me.LblEht1Tab1MVKGSMiete = New System.Windows.Forms.Label
        Me.LblEht1Tab1EGewerbeVStJN = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELRueck1 = New System.Windows.Forms.Label
        Me.LblEht1Tab1ELNK = New System.Windows.Forms.Label
        Me.LblEht1Tab1EVNK = New System.Windows.Forms.Label
        Me.LblEht1Tab1MahnGeb = New System.Windows.Forms.Label
        Me.LblEht1Tab1MahnJN = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab2Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebBezAnteileHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebBezAnteile = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebAbrSchlHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebAbrSchl = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEhtAnteileHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15BezHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15VerbrauchHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSuAnteileHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEhtHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSuHilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab2GA5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GA4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GA3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GA2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GA1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z5End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1End = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z5Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1Anf = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z5Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z4Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z3Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z2Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Z1Nr = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Proz2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2Proz1 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2StpAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2GarAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2NFl = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2QM = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab2EhtAnz = New System.Windows.Forms.TextBox
        Me.LblEht1Tab2ObjSuProz2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuProz1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2GA5 = New System.Windows.Forms.Label
        Me.LblEht1Tab2GA4 = New System.Windows.Forms.Label
        Me.LblEht1Tab2GA3 = New System.Windows.Forms.Label
        Me.LblEht1Tab2GA2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2GA1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGA5 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGA4 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGA3 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGA2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGA1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSuAnteile = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEhtAnteile = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuStpAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuGarAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuNFl = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuQM = New System.Windows.Forms.Label
        Me.LblEht1Tab2ObjSuEhtAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebObjSu = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebEht = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z5Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z4Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z3Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z2Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z1Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Verbrauch = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z5Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z4Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z3Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z2Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Z1Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15End = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Anf = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Nr = New System.Windows.Forms.Label
        Me.LblEht1Tab2UebZ15Bez = New System.Windows.Forms.Label
        Me.LblEht1Tab2Proz2 = New System.Windows.Forms.Label
        Me.LblEht1Tab2Proz1 = New System.Windows.Forms.Label
        Me.LblEht1Tab2StpAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2GarAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab2NFl = New System.Windows.Forms.Label
        Me.LblEht1Tab2QM = New System.Windows.Forms.Label
        Me.LblEht1Tab2EhtAnz = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab3Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1BisHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1SchlHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers3Schl = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers2Schl = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Bis = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Von = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Anz = New System.Windows.Forms.Label
        Me.LblEht1Tab3UebPers1Schl = New System.Windows.Forms.Label
        Me.DTPEht1Tab3Pers3cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers3aBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers2aBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1cEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1bEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1aEnd = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1cBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1bBeg = New System.Windows.Forms.DateTimePicker
        Me.DTPEht1Tab3Pers1aBeg = New System.Windows.Forms.DateTimePicker
        Me.TxtEht1Tab3Pers3cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers3bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers3aAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers2aAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1cAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1bAnz = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab3Pers1aAnz = New System.Windows.Forms.TextBox
        Me.LblEht1Tab3Pers3cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers3bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers3aAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers2aAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1cAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1bAnz = New System.Windows.Forms.Label
        Me.LblEht1Tab3Pers1aAnz = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.LblEht1Tab4Ueb1 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2ObjSuHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2EhtHilfe = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2ObjBezHilfe = New System.Windows.Forms.Label
        Me.TxtEht1Tab4Zus7 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus6 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus5 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus4 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus3 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus2 = New System.Windows.Forms.TextBox
        Me.TxtEht1Tab4Zus1 = New System.Windows.Forms.TextBox
        Me.LblEht1Tab4Ueb2ObjBez = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus7 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus4 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus6 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus5 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus3 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus2 = New System.Windows.Forms.Label
        Me.LblEht1Tab4ObjSuZus1 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus7 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus6 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus5 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus4 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus3 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus2 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Zus1 = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2ObjSu = New System.Windows.Forms.Label
        Me.LblEht1Tab4Ueb2Eht = New System.Windows.Forms.Label
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.LblEht1SpEnde = New System.Windows.Forms.Label
        Me.ListViewEhtNr = New System.Windows.Forms.ListView
        Me.ListViewObjNr = New System.Windows.Forms.ListView
        Me.ButtonEht1Abbruch = New System.Windows.Forms.Button
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuBuchAltDatLoe = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.PanelEht1Tab0LeerJN.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PanelEht1Tab1MGewerbeMwStJN.SuspendLayout()
        Me.PanelEht1Tab1EGewerbeVStJN.SuspendLayout()
        Me.PanelEht1Tab1MahnJN.SuspendLayout()
        Me.PanelEht1Tab1LastAbrJN.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuEht1Erf, Me.MnuEht1Loe, Me.MnuEht1DruStart, Me.MnuAnzEhtSuAbr, Me.MnuEht1Anzeige, Me.MnuEht1Ende})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 28)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.ShowItemToolTips = True
        Me.MenuStrip2.Size = New System.Drawing.Size(1036, 28)
        Me.MenuStrip2.TabIndex = 286
        '
        'MnuEht1Erf
        '
        Me.MnuEht1Erf.Name = "MnuEht1Erf"
        Me.MnuEht1Erf.Size = New System.Drawing.Size(142, 24)
        Me.MnuEht1Erf.Text = "Wohnung erfassen"
        '
        'MnuEht1Loe
        '
        Me.MnuEht1Loe.Name = "MnuEht1Loe"
        Me.MnuEht1Loe.Size = New System.Drawing.Size(142, 24)
        Me.MnuEht1Loe.Text = "Wohnung  löschen"
        '
        'MnuEht1DruStart
        '
        Me.MnuEht1DruStart.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeiteEinrichten, Me.ToolStripSeparator5, Me.DruckerSchrift, Me.ToolStripSeparator6, Me.Druckvorschau, Me.ToolStripSeparator40, Me.Drucken})
        Me.MnuEht1DruStart.Name = "MnuEht1DruStart"
        Me.MnuEht1DruStart.Size = New System.Drawing.Size(140, 24)
        Me.MnuEht1DruStart.Text = "Wohnung drucken"
        '
        'SeiteEinrichten
        '
        Me.SeiteEinrichten.Name = "SeiteEinrichten"
        Me.SeiteEinrichten.Size = New System.Drawing.Size(186, 26)
        Me.SeiteEinrichten.Text = "Seite einrichten"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(183, 6)
        '
        'DruckerSchrift
        '
        Me.DruckerSchrift.Name = "DruckerSchrift"
        Me.DruckerSchrift.Size = New System.Drawing.Size(186, 26)
        Me.DruckerSchrift.Text = "Druckerschrift"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(183, 6)
        '
        'Druckvorschau
        '
        Me.Druckvorschau.Name = "Druckvorschau"
        Me.Druckvorschau.Size = New System.Drawing.Size(186, 26)
        Me.Druckvorschau.Text = "Druckvorschau"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(183, 6)
        '
        'Drucken
        '
        Me.Drucken.Name = "Drucken"
        Me.Drucken.ShowShortcutKeys = False
        Me.Drucken.Size = New System.Drawing.Size(186, 26)
        Me.Drucken.Text = "drucken"
        '
        'MnuAnzEhtSuAbr
        '
        Me.MnuAnzEhtSuAbr.Name = "MnuAnzEhtSuAbr"
        Me.MnuAnzEhtSuAbr.Size = New System.Drawing.Size(197, 24)
        Me.MnuAnzEhtSuAbr.Text = "Verteilerschlüssel anzeigen"
        '
        'MnuEht1Anzeige
        '
        Me.MnuEht1Anzeige.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnzStObj, Me.ToolStripSeparator42, Me.MnuAnzEhtKtoAuszug})
        Me.MnuEht1Anzeige.Name = "MnuEht1Anzeige"
        Me.MnuEht1Anzeige.Size = New System.Drawing.Size(289, 24)
        Me.MnuEht1Anzeige.Text = "Stammdaten und Kontoauszug anzeigen"
        '
        'MnuAnzStObj
        '
        Me.MnuAnzStObj.Name = "MnuAnzStObj"
        Me.MnuAnzStObj.Size = New System.Drawing.Size(309, 26)
        Me.MnuAnzStObj.Text = "Objekt-Stammdaten anzeigen"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(306, 6)
        '
        'MnuAnzEhtKtoAuszug
        '
        Me.MnuAnzEhtKtoAuszug.Name = "MnuAnzEhtKtoAuszug"
        Me.MnuAnzEhtKtoAuszug.Size = New System.Drawing.Size(309, 26)
        Me.MnuAnzEhtKtoAuszug.Text = "Kontoauszug der Einheit anzeigen"
        '
        'MnuEht1Ende
        '
        Me.MnuEht1Ende.Name = "MnuEht1Ende"
        Me.MnuEht1Ende.Size = New System.Drawing.Size(54, 24)
        Me.MnuEht1Ende.Text = "Ende"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSt, Me.MnuBuch, Me.MnuAus, Me.MnuAbr, Me.MnuSich, Me.MnuAnsicht})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(945, 28)
        Me.MenuStrip1.TabIndex = 287
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuSt
        '
        Me.MnuSt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuStObj, Me.ToolStripSeparator7, Me.MnuStVKto, Me.ToolStripSeparator8, Me.MnuStEht, Me.ToolStripSeparator37, Me.MnuStAnw, Me.ToolStripSeparator10, Me.MnuStAnz, Me.ToolStripSeparator11, Me.MnuStTermigO, Me.ToolStripSeparator14, Me.MnuStWordgO})
        Me.MnuSt.Name = "MnuSt"
        Me.MnuSt.Size = New System.Drawing.Size(63, 24)
        Me.MnuSt.Text = "MnuSt"
        '
        'MnuStObj
        '
        Me.MnuStObj.Name = "MnuStObj"
        Me.MnuStObj.Size = New System.Drawing.Size(183, 26)
        Me.MnuStObj.Text = "MnuStObj"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStVKto
        '
        Me.MnuStVKto.Name = "MnuStVKto"
        Me.MnuStVKto.Size = New System.Drawing.Size(183, 26)
        Me.MnuStVKto.Text = "MnuStVKto"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStEht
        '
        Me.MnuStEht.Name = "MnuStEht"
        Me.MnuStEht.Size = New System.Drawing.Size(183, 26)
        Me.MnuStEht.Text = "MnuStEht"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnw
        '
        Me.MnuStAnw.Name = "MnuStAnw"
        Me.MnuStAnw.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnw.Text = "MnuStAnw"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStAnz
        '
        Me.MnuStAnz.Name = "MnuStAnz"
        Me.MnuStAnz.Size = New System.Drawing.Size(183, 26)
        Me.MnuStAnz.Text = "MnuStAnz"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStTermigO
        '
        Me.MnuStTermigO.Name = "MnuStTermigO"
        Me.MnuStTermigO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStTermigO.Text = "MnuStTermigO"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(180, 6)
        '
        'MnuStWordgO
        '
        Me.MnuStWordgO.Name = "MnuStWordgO"
        Me.MnuStWordgO.Size = New System.Drawing.Size(183, 26)
        Me.MnuStWordgO.Text = "MnuStWordgO"
        '
        'MnuBuch
        '
        Me.MnuBuch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuBuchSolla, Me.ToolStripSeparator15, Me.MnuBuchSollO, Me.ToolStripSeparator16, Me.MnuBuchSollm, Me.ToolStripSeparator17, Me.MnuBuchSollKaut, Me.ToolStripSeparator46, Me.MnuBuchZahl, Me.ToolStripSeparator18, Me.MnuBuchLoe, Me.ToolStripSeparator3, Me.MnuBuchAltDatLoe})
        Me.MnuBuch.Name = "MnuBuch"
        Me.MnuBuch.Size = New System.Drawing.Size(82, 24)
        Me.MnuBuch.Text = "MnuBuch"
        '
        'MnuBuchSolla
        '
        Me.MnuBuchSolla.Name = "MnuBuchSolla"
        Me.MnuBuchSolla.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSolla.Text = "MnuBuchSolla"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollO
        '
        Me.MnuBuchSollO.Name = "MnuBuchSollO"
        Me.MnuBuchSollO.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollO.Text = "MnuBuchSollO"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollm
        '
        Me.MnuBuchSollm.Name = "MnuBuchSollm"
        Me.MnuBuchSollm.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollm.Text = "MnuBuchSollm"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchSollKaut
        '
        Me.MnuBuchSollKaut.Name = "MnuBuchSollKaut"
        Me.MnuBuchSollKaut.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchSollKaut.Text = "MnuBuchSollKaut"
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchZahl
        '
        Me.MnuBuchZahl.Name = "MnuBuchZahl"
        Me.MnuBuchZahl.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchZahl.Text = "MnuBuchZahl"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(213, 6)
        '
        'MnuBuchLoe
        '
        Me.MnuBuchLoe.Name = "MnuBuchLoe"
        Me.MnuBuchLoe.Size = New System.Drawing.Size(216, 26)
        Me.MnuBuchLoe.Text = "MnuBuchLoe"
        '
        'MnuAus
        '
        Me.MnuAus.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAusJour, Me.ToolStripSeparator22, Me.MnuAusEinzM, Me.ToolStripSeparator38, Me.MnuAusEinzE, Me.ToolStripSeparator23, Me.MnuAusAusl, Me.ToolStripSeparator24, Me.MnuAusKaut, Me.ToolStripSeparator25, Me.MnuAusObjAu, Me.ToolStripSeparator26, Me.MnuAusEinUeb, Me.ToolStripSeparator27, Me.MnuAusVorSt, Me.ToolStripSeparator28, Me.MnuAusMWSt, Me.ToolStripSeparator29, Me.MnuAusKonto, Me.ToolStripSeparator30, Me.MnuAusSaldogO, Me.ToolStripSeparator31, Me.MnuAusSaldoaO, Me.ToolStripSeparator32, Me.MnuAusMahn, Me.ToolStripSeparator2, Me.MnuAusVermo})
        Me.MnuAus.Name = "MnuAus"
        Me.MnuAus.Size = New System.Drawing.Size(74, 24)
        Me.MnuAus.Text = "MnuAus"
        '
        'MnuAusJour
        '
        Me.MnuAusJour.Name = "MnuAusJour"
        Me.MnuAusJour.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusJour.Text = "MnuAusJour"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzM
        '
        Me.MnuAusEinzM.Name = "MnuAusEinzM"
        Me.MnuAusEinzM.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzM.Text = "MnuAusEinzM"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinzE
        '
        Me.MnuAusEinzE.Name = "MnuAusEinzE"
        Me.MnuAusEinzE.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinzE.Text = "MnuAusEinzE"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusAusl
        '
        Me.MnuAusAusl.Name = "MnuAusAusl"
        Me.MnuAusAusl.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusAusl.Text = "MnuAusAusl"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKaut
        '
        Me.MnuAusKaut.Name = "MnuAusKaut"
        Me.MnuAusKaut.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKaut.Text = "MnuAusKaut"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusObjAu
        '
        Me.MnuAusObjAu.Name = "MnuAusObjAu"
        Me.MnuAusObjAu.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusObjAu.Text = "MnuAusObjAu"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusEinUeb
        '
        Me.MnuAusEinUeb.Name = "MnuAusEinUeb"
        Me.MnuAusEinUeb.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusEinUeb.Text = "MnuAusEinUeb"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVorSt
        '
        Me.MnuAusVorSt.Name = "MnuAusVorSt"
        Me.MnuAusVorSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVorSt.Text = "MnuAusVorSt"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMWSt
        '
        Me.MnuAusMWSt.Name = "MnuAusMWSt"
        Me.MnuAusMWSt.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMWSt.Text = "MnuAusMWSt"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusKonto
        '
        Me.MnuAusKonto.Name = "MnuAusKonto"
        Me.MnuAusKonto.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusKonto.Text = "MnuAusKonto"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldogO
        '
        Me.MnuAusSaldogO.Name = "MnuAusSaldogO"
        Me.MnuAusSaldogO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldogO.Text = "MnuAusSaldogO"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusSaldoaO
        '
        Me.MnuAusSaldoaO.Name = "MnuAusSaldoaO"
        Me.MnuAusSaldoaO.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusSaldoaO.Text = "MnuAusSaldoaO"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusMahn
        '
        Me.MnuAusMahn.Name = "MnuAusMahn"
        Me.MnuAusMahn.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusMahn.Text = "MnuAusMahn"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
        '
        'MnuAusVermo
        '
        Me.MnuAusVermo.Name = "MnuAusVermo"
        Me.MnuAusVermo.Size = New System.Drawing.Size(195, 26)
        Me.MnuAusVermo.Text = "MnuAusVermo"
        '
        'MnuAbr
        '
        Me.MnuAbr.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAbrManA, Me.ToolStripSeparator33, Me.MnuAbrAbr, Me.ToolStripSeparator34, Me.MnuAbrWPla})
        Me.MnuAbr.Name = "MnuAbr"
        Me.MnuAbr.Size = New System.Drawing.Size(74, 24)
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
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(173, 6)
        '
        'MnuAbrWPla
        '
        Me.MnuAbrWPla.Name = "MnuAbrWPla"
        Me.MnuAbrWPla.Size = New System.Drawing.Size(176, 26)
        Me.MnuAbrWPla.Text = "MnuAbrWPla"
        '
        'MnuSich
        '
        Me.MnuSich.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSichSich1, Me.ToolStripSeparator4, Me.MnuSichSich2})
        Me.MnuSich.Name = "MnuSich"
        Me.MnuSich.Size = New System.Drawing.Size(77, 24)
        Me.MnuSich.Text = "MnuSich"
        '
        'MnuSichSich1
        '
        Me.MnuSichSich1.Name = "MnuSichSich1"
        Me.MnuSichSich1.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich1.Text = "MnuSichSich1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(172, 6)
        '
        'MnuSichSich2
        '
        Me.MnuSichSich2.Name = "MnuSichSich2"
        Me.MnuSichSich2.Size = New System.Drawing.Size(175, 26)
        Me.MnuSichSich2.Text = "MnuSichSich2"
        '
        'MnuAnsicht
        '
        Me.MnuAnsicht.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuAnsichtBsBackColor, Me.ToolStripSeparator9, Me.MnuAnsichtBsFontFelder, Me.ToolStripSeparator1, Me.MnuAnsichtBsFontMenus})
        Me.MnuAnsicht.Name = "MnuAnsicht"
        Me.MnuAnsicht.Size = New System.Drawing.Size(69, 24)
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(327, 6)
        '
        'MnuAnsichtBsFontMenus
        '
        Me.MnuAnsichtBsFontMenus.Name = "MnuAnsichtBsFontMenus"
        Me.MnuAnsichtBsFontMenus.Size = New System.Drawing.Size(330, 26)
        Me.MnuAnsichtBsFontMenus.Text = "Bildschirmschrift für alle Menus"
        '
        'ButtonEht1Sp
        '
        Me.ButtonEht1Sp.BackColor = System.Drawing.Color.White
        Me.ButtonEht1Sp.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonEht1Sp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonEht1Sp.Location = New System.Drawing.Point(379, 634)
        Me.ButtonEht1Sp.Name = "ButtonEht1Sp"
        Me.ButtonEht1Sp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonEht1Sp.Size = New System.Drawing.Size(115, 30)
        Me.ButtonEht1Sp.TabIndex = 237
        Me.ButtonEht1Sp.Text = "speichern"
        Me.ButtonEht1Sp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButtonEht1Sp.UseVisualStyleBackColor = False
        '
        'TabControl
        '
        Me.TabControl.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl.Controls.Add(Me.TabPage0)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.ItemSize = New System.Drawing.Size(42, 27)
        Me.TabControl.Location = New System.Drawing.Point(33, 104)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(929, 524)
        Me.TabControl.TabIndex = 2
        '
        'TabPage0
        '
        Me.TabPage0.AutoScroll = True
        Me.TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Ueb1)
        Me.TabPage0.Controls.Add(Me.PanelEht1Tab0LeerJN)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Termi1Hilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0AlphaCodeHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VEndHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VBegHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0LeerJNHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtArtHilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr2Hilfe)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EhtNr1Hilfe)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0Handy2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EMail1)
        Me.TabPage0.Controls.Add(Me.TxtEht1Tab0EMail2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0EMail2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Ort)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0PLZ)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0Termi2)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0Termi1)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0VEnd)
        Me.TabPage0.Controls.Add(Me.DTPEht1Tab0VBeg)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Name1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Name2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Str)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Land)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Anrede1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Anrede2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Tele12)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Handy12)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0AlphaCode)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VBeg)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0VEnd)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Bem1)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0Bem2)
        Me.TabPage0.Controls.Add(Me.LblEht1Tab0LeerJN)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub

End Class
