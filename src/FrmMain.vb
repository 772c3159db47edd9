' Main application form: a designer-generated partial class that holds its buttons and a panel as
' event-bound fields, plus two user32 imports. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before the base Form
' cleans up.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the form bind to these controls' events.
    ''' </summary>
    Friend WithEvents BtnCas As Button
    Friend WithEvents PanelEmpleados As Panel
    Friend WithEvents BtnEmpCatEmp As Button
    Friend WithEvents BtnEmpleados As Button
    Friend WithEvents BtnITConfig As Button
    Friend WithEvents BtnITControlAcc As Button
    Friend WithEvents BtnMisc5 As Button
    Friend WithEvents BtnMisc4 As Button
    Friend WithEvents BtnMisc3 As Button
    Friend WithEvents BtnMisc2 As Button
    Friend WithEvents BtnCASSemAnual As Button
    Friend WithEvents BtnCASCheqsGlob As Button
    Friend WithEvents BtnCASAcreditaHor As Button
    Friend WithEvents BtnCASRegDir As Button
    Friend WithEvents BtnCASHorasTrab As Button
    Friend WithEvents BtnEmpEQP As Button
    Friend WithEvents BtnEmpGafetes As Button
    Friend WithEvents BtnEmpIncidencias As Button
    Friend WithEvents BtnEmpVacaciones As Button
    Friend WithEvents BtnEmpAntiguedad As Button
    Friend WithEvents BtnEmpHistoEmp As Button
    Friend WithEvents BtnCXP5 As Button
    Friend WithEvents BtnCXP4 As Button
    Friend WithEvents BtnCXP3 As Button
    Friend WithEvents BtnCXP2 As Button
    Friend WithEvents BtnMaquinaria As Button
    Friend WithEvents btnClientes As Button
    Friend WithEvents BtnProductos As Button
    Friend WithEvents BtnSalidaMP As Button
    Friend WithEvents btnInvMP As Button
    Friend WithEvents BtnRecepMP As Button
    Friend WithEvents BtnBoms As Button
    Friend WithEvents btnSecuenciaOp As Button
    Friend WithEvents btnInspProc As Button
    Friend WithEvents BtnHistoPackL As Button
    Friend WithEvents BtnHistDetOC As Button
    Friend WithEvents BtnHistOC As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents BtnCatArt As Button
    Friend WithEvents BtnCatProve As Button
    Friend WithEvents BtnSugCompras As Button
    Friend WithEvents BtnInventario As Button

    Private sw As Integer
    Private sh As Integer

    ''' <summary>
    ''' Win32 ReleaseCapture releases mouse capture from the window in the current thread that holds
    ''' it.
    ''' </summary>
    <DllImport("user32.Dll")>
    Private Shared Sub ReleaseCapture()
    End Sub


    ''' <summary>
    ''' Declared as a Sub, so no message result reaches the caller; wParam and lParam are passed as
    ''' 32-bit integers.
    ''' </summary>
    <DllImport("user32.Dll")>
    Private Shared Sub SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32)
    End Sub

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent runs, so any code added here that
    ''' touches controls must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may be Nothing, hence the check. When disposing is False the call comes
            ' from the finalizer, and managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so the base Form still disposes its handle and child
            ' controls if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
