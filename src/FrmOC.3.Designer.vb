Partial Class FrmOC
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label25 As Label
    Friend WithEvents CantFinal As TextBox
    Friend WithEvents Scrap As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents ActTotal As Button
    Friend WithEvents Lotes As TextBox
    Friend WithEvents BtnSum As Button
    Friend WithEvents BtnEliminar As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Linea As System.Windows.Forms.TextBox
    Friend WithEvents TotalProd As System.Windows.Forms.TextBox
    Friend WithEvents Precio As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Cantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Descripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents NoParte As System.Windows.Forms.ComboBox
    Friend WithEvents btnCatResponsable As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents FechaReq As DateTimePicker
    Friend WithEvents Label34 As Label
    Friend WithEvents Revision As TextBox
    Friend WithEvents UDM As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents BtnPOCamb As PictureBox
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Responsable As ComboBox
    Friend WithEvents NombreC As ComboBox
    Friend WithEvents btnCatPlanta As PictureBox
    Friend WithEvents ReqCompra As CheckBox
    Friend WithEvents OcCompra As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents CboBusOC As ComboBox
    Friend WithEvents Label27 As Label
End Class
