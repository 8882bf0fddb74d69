Partial Class H5PEht1
    Inherits System.Windows.Forms.Form

    Friend WithEvents LblEht1Tab0LeerJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0VEndHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0VBegHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0AlphaCodeHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab0Termi1Hilfe As System.Windows.Forms.Label

    Friend WithEvents LblEht1Tab1MVKGSMieteHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EGewerbeVStJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MahnGebHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELRueck1Hilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1ELNKHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1EVNKHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MahnJNHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MVNKHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MLNKHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MUmlAusfHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MStMieteHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab1MGewerbeMwStJNHilfe As System.Windows.Forms.Label

    Friend WithEvents LblEht1Tab2UebEhtHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebObjSuHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebZ15VerbrauchHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebObjSuAnteileHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebZ15BezHilfe As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab2UebEhtAnteileHilfe As System.Windows.Forms.Label

    Friend WithEvents LblEht1Tab3UebPers1Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Anz As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers1Schl As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Bis As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Von As System.Windows.Forms.Label
    Friend WithEvents LblEht1Tab3UebPers3Anz As System.Windows.Forms.Label
End Class
