' Declares the fields of a Windows Forms form: controls held WithEvents, a few flags and strings
' for form state, and two user32 imports. The constructor sets up the controls before anything
' else. Dispose releases the components container and then always hands off to the base form.
Imports System.Drawing.Printing
Imports System.Security.Policy
Imports Microsoft.Reporting.WinForms
Imports System.Net.Mail
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRequisicion
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses bind to these controls; each field stays
    ''' Nothing until the controls are created.
    ''' </summary>
    Friend WithEvents Label17 As Label
    Friend WithEvents PrioridadLin As ComboBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TipoMov As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents CboPre As ComboBox
    Friend WithEvents NombrePre As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents MotivoPre As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents CboAut As ComboBox
    Friend WithEvents MotivoAut As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents ClaveAut As TextBox
    Friend WithEvents NombreAut As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Total As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Moneda As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Notas As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents CboBusReq As ComboBox
    Friend WithEvents Estatus As ComboBox
    Friend WithEvents Label38 As Label
    Friend WithEvents AdminCompras As TextBox
    Friend WithEvents BtnDuplicar As Button
    Friend WithEvents BtnHistorial As Button
    Friend WithEvents Label39 As Label
    Friend WithEvents Descripcion As ComboBox
    Friend WithEvents Id As TextBox
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents BtnSum As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnProcesar As Button
    Friend WithEvents BtnCatMotivos As PictureBox

    ''' <summary>
    ''' Public, so code outside the form can read or set it; it starts False.
    ''' </summary>
    Public save As Boolean = False
    ''' <summary>
    ''' Untouched, PassReg is False and the two strings are Nothing, not empty.
    ''' </summary>
    Dim PassReg As Boolean
    Dim varMensaje As String
    Dim BuzonCompleto As String
    Dim VarActivoCorreo As Boolean = False

    ''' <summary>
    ''' Declared as a Sub, so the native return value is discarded.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="ReleaseCapture")>
    Private Shared Sub ReleaseCapture()
    End Sub

    ''' <summary>
    ''' Declared as a Sub as well, so no reply to the message is read.
    ''' </summary>
    <DllImport("user32.Dll", EntryPoint:="SendMessage")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so the control fields are set before any use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, or no components were created, the container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
