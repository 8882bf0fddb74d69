Partial Friend Class H5PEht1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtEht1Tab2Z3Anf As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z2Anf As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z1Anf As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z5Nr As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z4Nr As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z3Nr As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z2Nr As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Z1Nr As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Proz2 As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2Proz1 As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2StpAnz As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2GarAnz As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2NFl As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2QM As System.Windows.Forms.TextBox

    Public WithEvents TxtEht1Tab2EhtAnz As System.Windows.Forms.TextBox

    Public WithEvents LblEht1Tab2ObjSuProz2 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuProz1 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2GA5 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2GA4 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2GA3 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2GA2 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2GA1 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGA5 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGA4 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGA3 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGA2 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGA1 As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2UebObjSuAnteile As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2UebEhtAnteile As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuStpAnz As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuGarAnz As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuNFl As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuQM As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2ObjSuEhtAnz As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2UebObjSu As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2UebEht As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2Z5Verbrauch As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2Z4Verbrauch As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2Z3Verbrauch As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2Z2Verbrauch As System.Windows.Forms.Label

    Public WithEvents LblEht1Tab2Z1Verbrauch As System.Windows.Forms.Label

End Class
