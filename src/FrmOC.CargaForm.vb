' Loads one purchase order by number into the form's controls, asking for access first unless it
' was already granted in this session. The row is read with a parameterized query. Its status then
' decides which buttons and fields stay editable. Database errors are shown in a message box and
' do not propagate to the caller. The Dispose override releases the designer components before the
' base form.
Imports System.Data.SqlClient

Partial Public Class FrmOC
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms

    Public Sub CargaForm(ByVal VarNoPO As String)

        ' Once access has been granted, PassReg stays True, so later calls skip frmAcceso and go
        ' straight to loading.
        If PassReg = False Then
            VarOpcion = "Operación en OC"
            frmAcceso.ShowDialog()
        Else
            VarClaveOK = True
        End If

        ' VarClaveOK is whatever the modal dialog left it as, or True when the dialog was skipped.
        If VarClaveOK = True Then
            PassReg = True

            Dim cnn As New SqlConnection(cstring)
            Dim consulta As String
            consulta = "SELECT * FROM OC WHERE NoPO=@NoPO"

            Try
                Dim ExReader As SqlDataReader
                Dim mComando = New SqlCommand(consulta, cnn)
                ' A Nothing order number is sent as an empty string rather than a null parameter.
                mComando.Parameters.AddWithValue("@NoPO", If(VarNoPO, ""))

                cnn.Open()
                ExReader = mComando.ExecuteReader

                ' Only the first matching row is read. When no row matches, the controls and
                ' buttons keep their previous state.
                If ExReader.HasRows Then
                    ExReader.Read()

                    NoReg.Text = ExReader("NoReg")
                    NoPO.Text = ExReader("NoPO")
                    NoWO.Text = ExReader("NoWO")
                    Responsable.Text = ExReader("Responsable")
                    DescripcionP.Text = ExReader("DescripcionP")
                    PDF.Text = ExReader("PDF")
                    Planta.Text = ExReader("Planta")
                    POInt.Checked = ExReader("Int")
                    FechaCapt.Value = ExReader("FechaCapt")
                    FechaOC.Value = ExReader("FechaOC")
                    FechaEnt.Value = ExReader("FechaEnt")
                    NombreC.Text = ExReader("NombreC")
                    SucursalCte.Text = ExReader("SucursalCte")


                    DatosCliente.Text = ExReader("DatosCliente")
                    MetodoEnvio.Text = ExReader("MetodoEnvio")
                    SucursalCteEnvio.Text = ExReader("SucursalCteEnvio")
                    DatosClienteEnvio.Text = ExReader("DatosClienteEnvio")
                    Condiciones.Text = ExReader("Condiciones")
                    Estatus.Text = ExReader("Estatus")
                    Moneda.Text = ExReader("Moneda")

                    ' FormatCurrency uses the current culture with two decimals; under a US
                    ' culture, 1234.5 becomes "$1,234.50".
                    SubTotal.Text = FormatCurrency(ExReader("SubTotal"), 2)
                    PrcIva.Text = ExReader("PrcIva")
                    IVA.Text = FormatCurrency(ExReader("IVA"), 2)
                    Gastos.Text = FormatCurrency(ExReader("Gastos"), 2)
                    Total.Text = FormatCurrency(ExReader("Total"), 2)

                    PiezasOrd.Text = ExReader("PiezasOrd")
                    Lotes.Text = ExReader("Lotes")
                    CantFinal.Text = ExReader("CantFinal")
                    Scrap.Text = ExReader("Scrap")
                    Retrabajo.Text = ExReader("Retrabajo")
                    Disponible.Text = ExReader("Disponible")
                    Embarcado.Text = ExReader("Embarcado")

                    ReqCompra.Checked = ExReader("ReqCompra")
                    OcCompra.Text = ExReader("OcCompra")

                    Capturo.Text = ExReader("Capturo")


                    CargarDGV()

                    ' Any status other than "EN ESPERA" makes the order read-only: delete and save
                    ' are disabled and BloquearOC(True) is called. Printing is allowed in both
                    ' branches.
                    If Estatus.Text <> "EN ESPERA" Then
                        BtnEliminar.Enabled = False
                        BtnGrabar.Enabled = False
                        btnImprimir.Enabled = True

                        BloquearOC(True)
                    Else
                        BtnEliminar.Enabled = True
                        BtnGrabar.Enabled = True
                        btnImprimir.Enabled = True

                        BloquearOC(False)
                        ' These four are disabled after BloquearOC(False), so they end up disabled
                        ' whatever that call does to them.
                        Responsable.Enabled = False
                        Planta.Enabled = False
                        Descripcion.Enabled = False
                        NoWO.Enabled = False
                    End If

                    ' NoPO stays disabled and BtnPOCamb enabled either way. Only BtnPOInt depends
                    ' on the Int flag.
                    If POInt.Checked = True Then
                        BtnPOInt.Enabled = False
                        NoPO.Enabled = False
                        BtnPOCamb.Enabled = True

                    Else
                        BtnPOInt.Enabled = True
                        NoPO.Enabled = False
                        BtnPOCamb.Enabled = True
                    End If
                End If

                ExReader.Close()
                mComando.Dispose()
                cnn.Close()

            Catch ex As Exception
                ' The full exception text, including the stack trace, is shown. After that the
                ' Finally block still closes the connection.
                MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Finally
                ' Closing an already closed SqlConnection is harmless, so this also covers the
                ' normal path.
                cnn.Close()
            End Try
        Else
            MsgBox("Contraseña incorrecta o usuario no autorizado", MsgBoxStyle.Information, "Mensaje del Sistema")
        End If

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose. The base Dispose runs in every
            ' case because it is in the Finally block.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
