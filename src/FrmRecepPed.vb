' A Windows Forms form class that declares its controls as event-bound fields, keeps a few private
' values for its own logic, and imports two user32 functions. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base form
' cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRecepPed
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents Label16 As Label
    Friend WithEvents UdmV As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents btnHistorial As Button
    Friend WithEvents btnDelReg As Button
    Friend WithEvents btnAddReg As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Estatus As TextBox
    Friend WithEvents BtnSubTotal As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnRecalc As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents TotalB As TextBox
    Friend WithEvents TotalFactura As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents NoReq As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CboBusRecep As ComboBox
    Friend WithEvents btnMinimizar As PictureBox
    Friend WithEvents BtnHojas As Button

    Private varMensaje As String
    Private Ds As DataSet
    Private VarPorRec As Double = 0
    Private VarNoOC As Integer
    Public save As Boolean = False
    ''' <summary>
    ''' Dim at class level makes PassReg private, like the fields above.
    ''' </summary>
    Dim PassReg As Boolean
#Region "APIS"
    ''' <summary>
    ''' Declared as Sub, so any value SendMessage returns is discarded.
    ''' </summary>
    Private Declare Sub SendMessage Lib "user32.Dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    Private Declare Sub ReleaseCapture Lib "user32.Dll" Alias "ReleaseCapture" ()

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block still calls the base Dispose if components.Dispose throws.
        Try
            ' The container is disposed only on an explicit dispose call, not during finalization,
            ' and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
