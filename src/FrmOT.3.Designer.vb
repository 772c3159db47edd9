Partial Class FrmOT
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnEliminar As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents FechaEm As DateTimePicker
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents PDF As WebBrowser
    Friend WithEvents Label28 As Label
    Friend WithEvents RegsDisp As ComboBox
    Friend WithEvents NoParte As TextBox
    Friend WithEvents Master As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Descripcion As TextBox
    Friend WithEvents NoPacking As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents BtnAddOper As Button
    Friend WithEvents btnGrande As Button
    Friend WithEvents Label29 As Label
    Friend WithEvents CboBusOT As ComboBox
    Friend WithEvents CantProd As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
End Class
