Partial Class H5PObj1
    Inherits System.Windows.Forms.Form

    Public WithEvents TxtObj1Tab4Bem01 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem04 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem16 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem15 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem14 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem13 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem12 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem11 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem10 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem09 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem08 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem07 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem06 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab4Bem05 As System.Windows.Forms.TextBox
    Friend WithEvents DTPObj1Tab4Termi16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi09 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi08 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi07 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi06 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi05 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTPObj1Tab4Termi04 As System.Windows.Forms.DateTimePicker
    Friend WithEvents LblObj1Tab0ObjNr2 As System.Windows.Forms.Label
    Public WithEvents TxtObj1Tab0RueckBez2 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckBez3 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckBez4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckAnf4 As System.Windows.Forms.TextBox
    Public WithEvents TxtObj1Tab0RueckAnf3 As System.Windows.Forms.TextBox
End Class
