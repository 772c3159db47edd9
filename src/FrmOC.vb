' Shows one purchase-order record from table OC in a borderless window and controls how far it can
' be edited. On load it fills the lookup combos and the order search combo. It then either loads
' the record picked from the history screen, through the global OCFromHist and NoRegOC values, or
' starts blank and locked. ActualizarForm copies one row into the controls, loads the grid, and
' unlocks editing only while the status is "EN ESPERA". The public save flag stops the window from
' closing while an order is in process.
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOC
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While True, the close button shows a warning and keeps the window open; nothing shown here
    ''' sets it.
    ''' </summary>
    Public save As Boolean = False

    Dim PassReg As Boolean
    Dim VarNoOT As Integer

    Private components As System.ComponentModel.IContainer

    Private Declare Sub ReleaseCapture Lib "user32.Dll" Alias "ReleaseCapture" ()
    Private Declare Sub SendMessage Lib "user32.Dll" Alias "SendMessage" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PanelBarraTitulo_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelBarraTitulo.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub

        ' Capture is released first so the following system command can take over the mouse and
        ' move the window.
        ReleaseCapture()
        ' WM_SYSCOMMAND with SC_MOVE plus HTCAPTION makes Windows drag the form as if its title
        ' bar were grabbed, since the borderless form has no real caption.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)

    End Sub

    Private Sub lblEmpresa_MouseMove(sender As Object, e As MouseEventArgs) Handles lblEmpresa.MouseMove
        If e.Button <> MouseButtons.Left Then Exit Sub

        ReleaseCapture()
        ' Same drag behaviour, so grabbing the company label also moves the window.
        SendMessage(Me.Handle, &H112&, &HF012&, 0)

    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click

        If save = True Then
            MsgBox("Atención! Hay una Orden de compra en proceso, Guarda o Cancela para continuar.", MsgBoxStyle.Information)
        Else
            Me.Close()
            CerrarFormulario()
        End If

    End Sub

    Private Sub btnMinimizar_Click(sender As Object, e As EventArgs) Handles btnMinimizar.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FrmOC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PassReg = False

        ' Lets the form receive key events before the focused control does.
        Me.KeyPreview = True


        ' The combos are filled before any record is loaded, so their lists are already populated
        ' when ActualizarForm sets their text.
        LlenarCombo(Responsable, "CatResponsable", "Concepto", "Concepto")
        LlenarCombo(NombreC, "Clientes", "RazonSoc", "RazonSoc")
        LlenarCombo(NoParte, "Productos", "NoParte", "NoParte")
        LlenarCombo(Planta, "CatPlantas", "Concepto", "Concepto")


        ' Each search entry displays the PO number and client name joined by an asterisk, for
        ' example "123*Cliente", and keeps NoPO as its value.
        TwoColCombo(CboBusOC, "OC", "NoPO", "CONCAT(NoPO, '*',NombreC) AS DisplayText")


        If GlobalVariables.OCFromHist Then
            ' The flag is reset so the next opening of the form starts blank.
            GlobalVariables.OCFromHist = False
            ' Fields are cleared before loading so that nothing from a previous order remains when
            ' the row is missing.
            LimpiarCampos(Me)
            ActualizarForm(GlobalVariables.NoRegOC)
        Else
            BloquearOC(True)
            LimpiarCampos(Me)
        End If


    End Sub
    Public Sub ActualizarForm(NoReg As Integer)
        Me.NoReg.Text = NoReg

        Dim Cnx As SqlClient.SqlConnection
        Dim Cmd As SqlClient.SqlCommand
        Dim Dr As SqlClient.SqlDataReader
        Dim Str As String

        Cnx = New SqlClient.SqlConnection(GlobalVariables.cstring)

        ' NoReg is an Integer, so the query text contains only a number.
        Str = "SELECT * FROM OC WHERE NoReg=" & NoReg

        Try
            Cmd = New SqlClient.SqlCommand(Str, Cnx)
            Cnx.Open()
            Dr = Cmd.ExecuteReader
            ' When no row matches, the cleared controls stay as they are and only NoReg shows the
            ' requested number.
            If Dr.HasRows Then
                Dr.Read()
                ' Columns are assigned directly, so a NULL in any column throws, jumps to Catch,
                ' and leaves the fields after it unfilled.
                Me.NoPO.Text = Dr("NoPO")
                Me.NoWO.Text = Dr("NoWO")
                Me.Responsable.Text = Dr("Responsable")
                Me.DescripcionP.Text = Dr("DescripcionP")
                Me.PDF.Text = Dr("PDF")
                Me.Planta.Text = Dr("Planta")
                Me.POInt.Checked = Dr("Int")
                Me.FechaCapt.Value = Dr("FechaCapt")
                Me.FechaOC.Value = Dr("FechaOC")
                Me.FechaEnt.Value = Dr("FechaEnt")
                Me.NombreC.Text = Dr("NombreC")
                Me.SucursalCte.Text = Dr("SucursalCte")
                Me.DatosCliente.Text = Dr("DatosCliente")
                Me.MetodoEnvio.Text = Dr("MetodoEnvio")
                Me.SucursalCteEnvio.Text = Dr("SucursalCteEnvio")
                Me.DatosClienteEnvio.Text = Dr("DatosClienteEnvio")
                Me.Condiciones.Text = Dr("Condiciones")
                Me.Estatus.Text = Dr("Estatus")
                Me.Moneda.Text = Dr("Moneda")
                ' Money columns are shown with two decimals in the current culture's currency
                ' format.
                Me.SubTotal.Text = FormatCurrency(Dr("SubTotal"), 2)
                Me.PrcIva.Text = Dr("PrcIva")
                Me.IVA.Text = FormatCurrency(Dr("IVA"), 2)
                Me.Gastos.Text = FormatCurrency(Dr("Gastos"), 2)
                Me.Total.Text = FormatCurrency(Dr("Total"), 2)
                Me.PiezasOrd.Text = Dr("PiezasOrd")
                Me.Lotes.Text = Dr("Lotes")
                Me.CantFinal.Text = Dr("CantFinal")
                Me.Scrap.Text = Dr("Scrap")
                Me.Retrabajo.Text = Dr("Retrabajo")
                Me.Disponible.Text = Dr("Disponible")
                Me.Embarcado.Text = Dr("Embarcado")
                Me.ReqCompra.Checked = Dr("ReqCompra")
                Me.OcCompra.Text = Dr("OcCompra")
                Me.Capturo.Text = Dr("Capturo")

                CargarDGV()


                ' Any status other than "EN ESPERA" makes the order read-only, leaving only
                ' printing available.
                If Me.Estatus.Text <> "EN ESPERA" Then
                    Me.BtnEliminar.Enabled = False
                    Me.BtnGrabar.Enabled = False
                    Me.btnImprimir.Enabled = True

                    BloquearOC(True)
                Else
                    Me.BtnEliminar.Enabled = True
                    Me.BtnGrabar.Enabled = True
                    Me.btnImprimir.Enabled = True

                    ' The form is unlocked as a whole, then these four fields are locked again, so
                    ' they stay fixed even on an editable order.
                    BloquearOC(False)
                    Me.Responsable.Enabled = False
                    Me.Planta.Enabled = False
                    Me.Descripcion.Enabled = False
                    Me.NoWO.Enabled = False
                End If



                ' NoPO is disabled in both branches; they differ only in whether BtnPOInt stays
                ' available, which is when the order is not yet internal.
                If Me.POInt.Checked Then
                    Me.BtnPOInt.Enabled = False
                    Me.NoPO.Enabled = False
                    Me.BtnPOCamb.Enabled = True
                Else
                    Me.BtnPOInt.Enabled = True
                    Me.NoPO.Enabled = False
                    Me.BtnPOCamb.Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        Finally
            ' Dr and Cmd can be Nothing if the failure came before they were assigned, so each is
            ' checked before closing.
            If Dr IsNot Nothing Then Dr.Close()
            If Cmd IsNot Nothing Then Cmd.Dispose()
            Cnx.Close()
        End Try

    End Sub

End Class
